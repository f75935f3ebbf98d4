Option Strict Off
Option Explicit On
' Lề trang in (Format > Page Format > Margins): sets the report margins gTopM, gBottomM, gLeftM and
' gRightM (twips) that the print forms apply when their flag is 1; Portrait/Landscape sit beside it.
Public Class frmReportMargins

    Private Sub frmReportMargins_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        nudTop.Value = Math.Min(Math.Max(gTopM, 0), nudTop.Maximum)
        nudBottom.Value = Math.Min(Math.Max(gBottomM, 0), nudBottom.Maximum)
        nudLeft.Value = Math.Min(Math.Max(gLeftM, 0), nudLeft.Maximum)
        nudRight.Value = Math.Min(Math.Max(gRightM, 0), nudRight.Maximum)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        gTopM = CInt(nudTop.Value)
        gBottomM = CInt(nudBottom.Value)
        gLeftM = CInt(nudLeft.Value)
        gRightM = CInt(nudRight.Value)
        Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub
End Class

Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
' DEM & DET (frmInbound > Print > Report DEM & DET, modal): the demurrage/detention lines of the selected
' inbound bill (gBillInboundID, gBillNoInBound), typed one a row: from, to, container type, containers,
' days, amount in USD, DEM or DET, remarks. Print prints the selected lines with frmReportDEMDET, which
' reads them from dgdDet.
Public Class frmDEMInBound

    Private Sub frmDEMInBound_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblBill.Text = "Bill : " & gBillNoInBound
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            dgdDet.EndEdit()
            ' The empty row for a new line is no line to print.
            If dgdDet.NewRowIndex >= 0 Then dgdDet.Rows(dgdDet.NewRowIndex).Selected = False
            If dgdDet.SelectedRows.Count = 0 Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            VB6.ShowForm(frmReportDEMDET, VB6.FormShowConstants.Modal, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class

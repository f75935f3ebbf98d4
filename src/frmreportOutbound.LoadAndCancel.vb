' Fills the txtsale list with sale names from the database when the form loads, and closes the
' form when Cancel is clicked.
Imports Microsoft.Office.Interop
Imports CrystalDecisions
Imports CrystalDecisions.Shared

Partial Public Class frmreportOutbound
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Any exception raised while closing is caught and ignored, so Cancel never shows an error.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmreportOutbound_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Clearing first means the list holds only the names this query returns.
            Me.txtsale.Items.Clear()
            ' Only rows with Continued=1 appear; load failures are shown to the user, and the form still
            ' opens.
            loadDataToObject(Me.txtsale, "Select salename From sale where Continued=1 ", "salename", "salename")
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try

    End Sub

#End Region
    
End Class

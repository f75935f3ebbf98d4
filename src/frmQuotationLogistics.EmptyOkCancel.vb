' Adds OK and Cancel button click handlers, which run no code, to one part of a Windows Forms form
' class.
Partial Class frmQuotationLogistics
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

End Class

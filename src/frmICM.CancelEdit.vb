Partial Public Class frmICM
    Inherits System.Windows.Forms.Form

#Region "Khai bao bien"
#Region "Public methods and procedures"
#End Region

#End Region

#Region "Controls Handle"
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            'gan hinh thai ban dau la binh thuong

            'Cho Tabcontrol nam o vi tri ban dau
            fraUpdate.Visible = False

            Call ReFormat()

            'Load tinh trang cac nut len menu
            Call SetMenu(True)
            ' Set the status before reText, which receives it to update the labels for normal
            ' mode.
            mStatus = "Normal"
            Call reText(mStatus)
            ' The customer list becomes usable again only after editing has been left.
            dgdCustomer.Enabled = True
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class

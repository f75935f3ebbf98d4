' A form that the code opens or reads and the sources don't hold. A menu reaches it (frmMain Payment › Công nợ hàng nhập › Danh sách khách hàng chưa thanh toán),
' so another issue writes it in full; its rows open their detail view through ViewChitiet.
Public Class FrmCongnoIBKháchHangChuaThanhToanChoCongTy
    Inherits System.Windows.Forms.Form

    ''' <summary>Shows the detail of debt line blId (gBl_IdChitiet) of agencyName (gAgencyNameChitiet).</summary>
    Friend Sub ViewChitiet(ByVal blId As String, ByVal agencyName As String)
        gBl_IdChitiet = blId
        gAgencyNameChitiet = agencyName
        ShowForm(frmViewChitietKhachhangChuaThanhToanChoCty, 0, Me)
    End Sub
End Class

' A form that the code opens or reads and the sources don't hold. A menu reaches it (frmMain Payment › Công nợ hàng xuất › Danh sách đã thu tiền),
' so another issue writes it in full; its rows open their detail view through ViewChitiet.
Public Class frmCongnoManagementDaTra
    Inherits System.Windows.Forms.Form

    ''' <summary>Shows the detail of debt line blId (gBl_IdChitiet) of agencyName (gAgencyNameChitiet), in VND or USD.</summary>
    Friend Sub ViewChitiet(ByVal blId As String, ByVal agencyName As String, ByVal vnd As Boolean)
        gBl_IdChitiet = blId
        gAgencyNameChitiet = agencyName
        If vnd Then ShowForm(FrmviewChitietKHDTTvnd, 0, Me) Else ShowForm(frmViewChitietKHDTT, 0, Me)
    End Sub
End Class

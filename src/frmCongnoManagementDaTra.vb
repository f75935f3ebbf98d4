Option Strict Off
Option Explicit On
' Danh sách đã thu tiền (frmMain Payment › Công nợ hàng xuất): the debt list of frmCongnoDanhSach for
' outbound lines the customer owed and has paid (pricedebit, thanhtoan = 1); its rows open frmViewChitietKHDTT (USD) / FrmviewChitietKHDTTvnd (VND).
Public Class frmCongnoManagementDaTra
    Inherits frmCongnoDanhSach

    Public Sub New()
        MyBase.New(False, True, True, Function() frmViewChitietKHDTT, Function() FrmviewChitietKHDTTvnd)
        Me.Text = "Danh sách đã thu tiền"
    End Sub
End Class

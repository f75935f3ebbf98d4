Option Strict Off
Option Explicit On
' Danh sách chưa thu tiền (frmMain Payment › Công nợ hàng xuất): the debt list of frmCongnoDanhSach for
' outbound lines the customer owes and has not paid (pricedebit, thanhtoan = 0); its rows open frmViewChitietKHCTT (USD) / frmViewChitietKHCTTVND (VND).
Public Class FrmCongnoManagement
    Inherits frmCongnoDanhSach

    Public Sub New()
        MyBase.New(False, True, False, Function() frmViewChitietKHCTT, Function() frmViewChitietKHCTTVND)
        Me.Text = "Danh sách chưa thu tiền"
    End Sub
End Class

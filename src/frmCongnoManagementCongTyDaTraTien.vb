Option Strict Off
Option Explicit On
' Danh sách đã trả tiền (frmMain Payment › Công nợ hàng xuất): the debt list of frmCongnoDanhSach for
' outbound lines the company owed and has paid (pricecredit, thanhtoan = 1); its rows open frmViewChitietCongTyDaTraTien (USD) / frmViewChitietCongTyDaTraTienVND (VND).
Public Class frmCongnoManagementCongTyDaTraTien
    Inherits frmCongnoDanhSach

    Public Sub New()
        MyBase.New(False, False, True, Function() frmViewChitietCongTyDaTraTien, Function() frmViewChitietCongTyDaTraTienVND)
        Me.Text = "Danh sách đã trả tiền"
    End Sub
End Class

Option Strict Off
Option Explicit On
' Danh sách chưa trả tiền (frmMain Payment › Công nợ hàng xuất): the debt list of frmCongnoDanhSach for
' outbound lines the company owes and has not paid (pricecredit, thanhtoan = 0); its rows open frmViewChitietCongTyChuaTraTien.
Public Class frmCongnoManagementKHchuaTraTien
    Inherits frmCongnoDanhSach

    Public Sub New()
        MyBase.New(False, False, False, Function() frmViewChitietCongTyChuaTraTien, Nothing)
        Me.Text = "Danh sách chưa trả tiền"
    End Sub
End Class

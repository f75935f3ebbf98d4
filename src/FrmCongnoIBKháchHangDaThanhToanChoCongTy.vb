Option Strict Off
Option Explicit On
' Danh sách khách hàng đã thanh toán (frmMain Payment › Công nợ hàng nhập): the debt list of frmCongnoDanhSach for
' inbound lines the customer owed and has paid (pricedebit, thanhtoan = 1); its rows open frmViewChitietKhachhangDaThanhToanChoCtyVND.
Public Class FrmCongnoIBKháchHangDaThanhToanChoCongTy
    Inherits frmCongnoDanhSach

    Public Sub New()
        MyBase.New(True, True, True, Nothing, Function() frmViewChitietKhachhangDaThanhToanChoCtyVND)
        Me.Text = "Danh sách khách hàng đã thanh toán"
    End Sub
End Class

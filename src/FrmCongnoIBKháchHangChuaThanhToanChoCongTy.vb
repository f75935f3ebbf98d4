Option Strict Off
Option Explicit On
' Danh sách khách hàng chưa thanh toán (frmMain Payment › Công nợ hàng nhập): the debt list of frmCongnoDanhSach for
' inbound lines the customer owes and has not paid (pricedebit, thanhtoan = 0); its rows open frmViewChitietKhachhangChuaThanhToanChoCty.
Public Class FrmCongnoIBKháchHangChuaThanhToanChoCongTy
    Inherits frmCongnoDanhSach

    Public Sub New()
        MyBase.New(True, True, False, Function() frmViewChitietKhachhangChuaThanhToanChoCty, Nothing)
        Me.Text = "Danh sách khách hàng chưa thanh toán"
    End Sub
End Class

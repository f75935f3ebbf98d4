Option Strict Off
Option Explicit On
' Danh sách công ty chưa thanh toán cho khách hàng (frmMain Payment › Công nợ hàng nhập): the debt list of frmCongnoDanhSach for
' inbound lines the company owes the customer and has not paid (pricecredit, thanhtoan = 0); its rows open frmViewChitietCongtyChuaThanhToanChoKhachhangVND.
Public Class FrmCongnoIBCongtyChuaThanhToanChoKhachHang
    Inherits frmCongnoDanhSach

    Public Sub New()
        MyBase.New(True, False, False, Nothing, Function() frmViewChitietCongtyChuaThanhToanChoKhachhangVND)
        Me.Text = "Danh sách công ty chưa thanh toán cho khách hàng"
    End Sub
End Class

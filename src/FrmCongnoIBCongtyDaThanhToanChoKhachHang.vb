Option Strict Off
Option Explicit On
' Danh sách công ty đã thanh toán cho khách hàng (frmMain Payment › Công nợ hàng nhập): the debt list of frmCongnoDanhSach for
' inbound lines the company owed the customer and has paid (pricecredit, thanhtoan = 1); its rows open frmViewChitietCongtyDaThanhToanChoKhachhang (USD) / frmViewChitietCongtyDaThanhToanChoKhachhangVND (VND).
Public Class FrmCongnoIBCongtyDaThanhToanChoKhachHang
    Inherits frmCongnoDanhSach

    Public Sub New()
        MyBase.New(True, False, True, Function() frmViewChitietCongtyDaThanhToanChoKhachhang, Function() frmViewChitietCongtyDaThanhToanChoKhachhangVND)
        Me.Text = "Danh sách công ty đã thanh toán cho khách hàng"
    End Sub
End Class

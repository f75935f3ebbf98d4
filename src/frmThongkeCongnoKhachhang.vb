Option Strict Off
Option Explicit On
' Báo cáo công nợ khách hàng (Prepaid) (frmCongno › Thống kê (Excel) › Báo cáo Công nợ Khách hàng › Prepaid): the debts of CongnoKH (the customer to the company) that are not collect, through frmThongkeExcel.
Public Class frmThongkeCongnoKhachhang
    Inherits frmThongkeExcel

    Public Sub New()
        MyBase.New("Báo cáo công nợ khách hàng (Prepaid)", "CongnoKH", False)
    End Sub
End Class

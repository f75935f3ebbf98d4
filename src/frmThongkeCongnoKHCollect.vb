Option Strict Off
Option Explicit On
' Báo cáo công nợ khách hàng (Collect) (frmCongno › Thống kê (Excel) › Báo cáo Công nợ Khách hàng › Collect): the debts of CongnoKH (the customer to the company) that are collect, through frmThongkeExcel.
Public Class frmThongkeCongnoKHCollect
    Inherits frmThongkeExcel

    Public Sub New()
        MyBase.New("Báo cáo công nợ khách hàng (Collect)", "CongnoKH", True)
    End Sub
End Class

Option Strict Off
Option Explicit On
' Báo cáo công nợ hãng tàu (Collect) (frmCongno › Thống kê (Excel) › Báo cáo Công nợ Hãng tàu › Collect): the debts of CongnoHT (the company to the shipping line) that are collect, through frmThongkeExcel.
Public Class frmThongkeCongnoHTCollect
    Inherits frmThongkeExcel

    Public Sub New()
        MyBase.New("Báo cáo công nợ hãng tàu (Collect)", "CongnoHT", True)
    End Sub
End Class

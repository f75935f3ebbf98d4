Option Strict Off
Option Explicit On
' Báo cáo công nợ hãng tàu (Prepaid) (frmCongno › Thống kê (Excel) › Báo cáo Công nợ Hãng tàu › Prepaid): the debts of CongnoHT (the company to the shipping line) that are not collect, through frmThongkeExcel.
Public Class frmThongkeCongNo
    Inherits frmThongkeExcel

    Public Sub New()
        MyBase.New("Báo cáo công nợ hãng tàu (Prepaid)", "CongnoHT", False)
    End Sub
End Class

Option Strict Off
Option Explicit On
' Báo cáo công nợ Handling (frmCongno › Thống kê (Excel) › Báo cáo Công nợ Handling): the debts of congnohandling (handling fees), through frmThongkeExcel.
Public Class frmThongkeCongnoHandling
    Inherits frmThongkeExcel

    Public Sub New()
        MyBase.New("Báo cáo công nợ Handling", "congnohandling", Nothing)
    End Sub
End Class

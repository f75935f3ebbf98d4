Option Strict Off
Option Explicit On
' Báo cáo công nợ Com. Cus. (frmCongno › Thống kê (Excel) › Báo cáo Công nợ Com. Cus.): the debts of CongnoCommissionCus (commissions to customers), through frmThongkeExcel.
Public Class frmCongnoComCus
    Inherits frmThongkeExcel

    Public Sub New()
        MyBase.New("Báo cáo công nợ Com. Cus.", "CongnoCommissionCus", Nothing)
    End Sub
End Class

Option Strict Off
Option Explicit On
' Báo cáo công nợ Com. Sale (Carrier) (frmCongno › Thống kê (Excel) › Báo cáo Công nợ Com. Sale (Carrier)): the debts of CongnoCommissionsale (commissions from the carriers to sales), through frmThongkeExcel.
Public Class FrmCongnoComSale
    Inherits frmThongkeExcel

    Public Sub New()
        MyBase.New("Báo cáo công nợ Com. Sale (Carrier)", "CongnoCommissionsale", Nothing)
    End Sub
End Class

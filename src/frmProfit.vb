Option Strict Off
Option Explicit On
' Profit (frmCongno › Thống kê (Excel) › Profit): per booking (ContainerOutBoundNotify, BookingDate within
' From/To) and currency (unit), the selling freight (FreightSale.freightsale), the buying freight (freight)
' and the customer commission (commisioncus) of its freight lines, and the profit sale - buy - commission;
' Excel writes them with a total line per currency through frmThongkeExcel.
Public Class frmProfit
    Inherits frmThongkeExcel

    Public Sub New()
        MyBase.New("Profit", "", Nothing)
        SumColumns = New String() {"sale", "buy", "commission", "profit"}
    End Sub

    Protected Overrides Function Query(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return ReadParams("SELECT n.fileno, n.BookingNo, cu.company, n.BookingDate, f.unit AS currency, " & _
            "SUM(CAST(f.freightsale AS float)) AS sale, SUM(CAST(f.freight AS float)) AS buy, SUM(ISNULL(f.commisioncus, 0)) AS commission, " & _
            "SUM(CAST(f.freightsale AS float)) - SUM(CAST(f.freight AS float)) - SUM(ISNULL(f.commisioncus, 0)) AS profit " & _
            "FROM (FreightSale f INNER JOIN ContainerOutBoundNotify n ON n.ContainerOutBoundNotifyId = f.ContainerOutBoundNotifyId) " & _
            "LEFT JOIN customer cu ON cu.customer_id = n.customer_id " & _
            "WHERE f.continued = 1 AND n.continued = 1 AND n.BookingDate >= @p0 AND n.BookingDate < @p1 " & _
            "GROUP BY n.fileno, n.BookingNo, cu.company, n.BookingDate, f.unit ORDER BY n.fileno, f.unit", fromDate, toDate)
    End Function
End Class

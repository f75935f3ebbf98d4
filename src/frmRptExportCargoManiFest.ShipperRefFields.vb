Partial Public Class frmRptExportCargoManiFest
    ' Shipper reference texts for the ShipperREFH / ShipperREFC report objects, each item
    ' followed by ", " (the load drops the last separator).
    Private Shipper_H As String = ""
    Private Shipper_C As String = ""
End Class

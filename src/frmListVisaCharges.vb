Option Strict Off
Option Explicit On
' Danh mục phí visa (List > Items): the code list of frmListVisaCode on visa_charges, its items by service group
' (nhomdichvu, the service name that Services Client filters the debit/credit charges by).
Public Class frmListVisaCharges
    Inherits frmListVisaCode

    Public Sub New()
        MyBase.New("frmListVisaCharges", "visa_charges", "chargesid", "tenphi", "Tên phí (Item)", "Items", "nhomdichvu", "Nhóm dịch vụ (Service)")
    End Sub
End Class

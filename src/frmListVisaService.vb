Option Strict Off
Option Explicit On
' Danh mục dịch vụ visa (List > Service): the code list of frmListVisaCode on visa_service, its services and the
' template file that Print > Debit opens for each (filename, without ".xls").
Public Class frmListVisaService
    Inherits frmListVisaCode

    Public Sub New()
        MyBase.New("frmListVisaService", "visa_service", "serviceid", "filename", "File name (template)", "Service", "ServiceName", "Service")
    End Sub
End Class

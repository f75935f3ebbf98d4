''' <summary>
''' Must keep this name and namespace to merge with the designer partial.
''' </summary>
Public Class frmVisaReportgeneral

End Class

Option Strict Off
Option Explicit On
' Danh mục quốc tịch (List > National): the code list of frmListVisaCode on visa_quoctich, which the visa screens' nationality combos read.
Public Class frmlistQuoctich
    Inherits frmListVisaCode

    Public Sub New()
        MyBase.New("frmlistQuoctich", "visa_quoctich", "visa_quocte", "tentienganh", "Tên tiếng Anh", "National (Quốc tịch)")
    End Sub
End Class

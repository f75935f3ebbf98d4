Option Strict Off
Option Explicit On
' Danh mục cơ quan phát hành thị thực (List > visa issuing offices): the code list of frmListVisaCode on visa_coquanphathanhthithuc, read by the noinhanthithuc combos.
Public Class frmlistCoquanphathanhthithuc
    Inherits frmListVisaCode

    Public Sub New()
        MyBase.New("frmlistCoquanphathanhthithuc", "visa_coquanphathanhthithuc", "visa_coquanphathanhthithuc", "tencoquanphathanhthithuc", "Tên cơ quan", "Cơ quan phát hành thị thực")
    End Sub
End Class

Option Strict Off
Option Explicit On
' Danh mục mục đích nhập cảnh (List > purposes of entry): the code list of frmListVisaCode on visa_mucdichnhapcanh.
Public Class frmlistMucdichnhapcanh
    Inherits frmListVisaCode

    Public Sub New()
        MyBase.New("frmlistMucdichnhapcanh", "visa_mucdichnhapcanh", "visa_mucdichnhapcanh", "tenmucdichnhapcanh", "Mục đích", "Mục đích nhập cảnh")
    End Sub
End Class

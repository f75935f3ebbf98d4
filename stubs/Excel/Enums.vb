' Stand-in for Microsoft Excel's enumerations (COM, Microsoft.Office.Interop.Excel): the members the program names,
' with Excel's values.
Namespace Microsoft.Office.Interop.Excel

    Public Enum XlFixedFormatType
        xlTypePDF = 0
        xlTypeXPS = 1
    End Enum

    Public Enum XlFixedFormatQuality
        xlQualityStandard = 0
        xlQualityMinimum = 1
    End Enum

    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
        xlShared = 2
        xlExclusive = 3
    End Enum

    Public Enum XlFileFormat
        xlOpenXMLWorkbook = 51
        xlExcel8 = 56
    End Enum

End Namespace

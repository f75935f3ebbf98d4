' Stand-in for Microsoft Excel's Application and Workbooks (COM, Microsoft.Office.Interop.Excel): no Excel runs;
' workbooks live in memory (NPOI) and are read from and written to real .xls/.xlsx files.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application
        Private mVisible As Boolean
        Public ReadOnly Property Workbooks As Workbooks
        Public Property ScreenUpdating As Boolean = True
        Public Property DisplayAlerts As Boolean = True
        ''' <summary>The file last handed to the user (Visible = True, or a PDF exported to be opened).</summary>
        Public Property ShownFile As String

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        ' With no Excel to show, making it visible (and quitting while visible) writes each open workbook with unsaved
        ' changes to a file in the temp folder, and says where each open workbook is.
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If value Then ShowAll()
            End Set
        End Property

        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return If(Workbooks.Count = 0, Nothing, Workbooks(Workbooks.Count))
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return If(ActiveWorkbook Is Nothing, Nothing, ActiveWorkbook.ActiveSheet)
            End Get
        End Property

        Public Sub Quit()
            If mVisible Then ShowAll()
            Workbooks.Close()
        End Sub

        Private Sub ShowAll()
            For Each wb As Workbook In Workbooks.ToArray()
                If wb.WasShown Then Continue For
                wb.WasShown = True
                If Not wb.Saved OrElse wb.FullName = "" Then
                    Dim dir = Folder
                    Directory.CreateDirectory(dir)
                    Dim name = Path.GetFileNameWithoutExtension(wb.Name) & "-" & Now.ToString("yyyyMMdd-HHmmssfff") & If(wb.IsXlsx, ".xlsx", ".xls")
                    wb.WriteFile(Path.Combine(dir, name), wb.IsXlsx)
                    Shown(Path.Combine(dir, name))
                Else
                    Shown(wb.FullName)
                End If
            Next
        End Sub

        ' Where shown workbooks are written: the temp folder's Excel.
        Friend Shared ReadOnly Property Folder As String
            Get
                Return Path.Combine(Path.GetTempPath(), "Excel")
            End Get
        End Property

        Friend Sub Shown(file As String)
            ShownFile = file
            Console.WriteLine("Excel: shown as " & file)
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Implements IEnumerable
        Private ReadOnly mApp As Application
        Private ReadOnly mList As New List(Of Workbook)

        Friend Sub New(app As Application)
            mApp = app
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return mApp
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Workbook
            Get
                If TypeOf Index Is String Then Return mList.Find(Function(w) String.Equals(w.Name, Index, StringComparison.OrdinalIgnoreCase))
                Return mList(CInt(Index) - 1)
            End Get
        End Property

        ' A new workbook with one sheet, or a copy of the template file given.
        Public Function Add(Optional Template As Object = Nothing) As Workbook
            Dim wb As Workbook
            If TypeOf Template Is String Then
                wb = Workbook.Load(Me, CStr(Template))
                wb.FullName = ""
            Else
                wb = New Workbook(Me, New NPOI.HSSF.UserModel.HSSFWorkbook(), "")
                wb.Book.CreateSheet("Sheet1")
            End If
            wb.Name = "Book" & (mList.Count + 1)
            mList.Add(wb)
            Return wb
        End Function

        ' Reads the file (.xls or .xlsx, told apart by content); a missing file throws as in Excel.
        Public Function Open(Filename As String, Optional UpdateLinks As Object = Nothing, Optional [ReadOnly] As Object = Nothing) As Workbook
            Dim wb = Workbook.Load(Me, Filename)
            mList.Add(wb)
            Return wb
        End Function

        Public Sub Close()
            mList.Clear()
        End Sub

        Friend Sub Remove(wb As Workbook)
            mList.Remove(wb)
        End Sub

        Friend Function ToArray() As Workbook()
            Return mList.ToArray()
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

End Namespace

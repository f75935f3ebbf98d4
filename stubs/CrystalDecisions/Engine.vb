' Stand-in for Crystal Reports (CrystalDecisions.CrystalReports.Engine): a report document that keeps
' what the program gives it (report name, text objects, data tables, page settings, log-on) so the
' viewer can show it and write it to a file. It renders no .rpt layout; a missing .rpt does not stop it.
Imports System.Data
Imports System.IO
Imports System.Text
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private ReadOnly _reportDefinition As New ReportDefinition
        Private ReadOnly _printOptions As New PrintOptions
        Private ReadOnly _database As New Database
        Private _fileName As String = ""
        Private ReadOnly _logOn As New ConnectionInfo

        ''' <summary>Raised by Refresh, so a viewer showing this report shows it again.</summary>
        Friend Event Refreshed As EventHandler

        ''' <summary>Records the report's file and name; the file itself is not read.</summary>
        Public Sub Load(ByVal filename As String)
            _fileName = If(filename, "")
        End Sub

        ''' <summary>Lets go of the loaded report; the stand-in keeps no file or print job open for it.</summary>
        Public Sub Close()
            _fileName = ""
        End Sub

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return _reportDefinition
            End Get
        End Property

        Public ReadOnly Property PrintOptions As PrintOptions
            Get
                Return _printOptions
            End Get
        End Property

        Public ReadOnly Property Database As Database
            Get
                Return _database
            End Get
        End Property

        ''' <summary>Keeps what was set; tells a viewer to show the report again.</summary>
        Public Sub Refresh()
            RaiseEvent Refreshed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Keeps the rows (a DataTable, or each table of a DataSet) as the report's data.</summary>
        Public Sub SetDataSource(ByVal dataSet As Object)
            _database.Tables.Clear()
            If TypeOf dataSet Is DataSet Then
                For Each t As DataTable In CType(dataSet, DataSet).Tables
                    _database.Tables.Add(New Table(t))
                Next
            ElseIf TypeOf dataSet Is DataTable Then
                _database.Tables.Add(New Table(CType(dataSet, DataTable)))
            End If
        End Sub

        Public Sub SetDatabaseLogon(ByVal user As String, ByVal password As String, ByVal server As String, ByVal database As String)
            _logOn.UserID = user
            _logOn.Password = password
            _logOn.ServerName = server
            _logOn.DatabaseName = database
        End Sub

        ''' <summary>The file name without folder and ".rpt", or the class name of a typed report.</summary>
        Friend ReadOnly Property ReportName As String
            Get
                If _fileName = "" Then Return Me.GetType().Name
                Dim n As String = _fileName.Substring(Math.Max(_fileName.LastIndexOf("\"c), _fileName.LastIndexOf("/"c)) + 1)
                If n.EndsWith(".rpt", StringComparison.OrdinalIgnoreCase) Then n = n.Substring(0, n.Length - 4)
                Return n
            End Get
        End Property

        ''' <summary>The report name and each shown text object as "Name: Text".</summary>
        Friend Function ContentText() As String
            Dim sb As New StringBuilder
            sb.Append(ReportName).Append(vbCrLf).Append(vbCrLf)
            For Each o As ReportObject In _reportDefinition.ReportObjects.All
                If Not o.ObjectFormat.EnableSuppress AndAlso o.Text <> "" Then
                    sb.Append(o.Name).Append(": ").Append(o.Text.TrimEnd()).Append(vbCrLf)
                End If
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Writes what the report holds (text, page settings, data rows) to a UTF-8 text file.</summary>
        Friend Sub WriteTo(ByVal path As String)
            Dim sb As New StringBuilder(ContentText())
            sb.Append(vbCrLf).Append("Paper: ").Append(_printOptions.PaperSize.ToString()).Append(", ") _
              .Append(_printOptions.PaperOrientation.ToString()).Append(", margins ") _
              .Append(_printOptions.PageMargins.ToString()).Append(vbCrLf)
            For Each t As Table In _database.Tables
                sb.Append(vbCrLf).Append(t.Name).Append(vbCrLf)
                Dim cells As New List(Of String)
                For Each c As DataColumn In t.Data.Columns
                    cells.Add(c.ColumnName)
                Next
                sb.Append(String.Join(vbTab, cells)).Append(vbCrLf)
                For Each r As DataRow In t.Data.Rows
                    cells.Clear()
                    For Each v As Object In r.ItemArray
                        cells.Add(Convert.ToString(v))
                    Next
                    sb.Append(String.Join(vbTab, cells)).Append(vbCrLf)
                Next
            Next
            File.WriteAllText(path, sb.ToString(), Encoding.UTF8)
        End Sub
    End Class

    ''' <summary>Base of the typed report classes that the report designer generates.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String = ""
    End Class

    Public Class ReportDefinition
        Private ReadOnly _reportObjects As New ReportObjects
        Private ReadOnly _sections As New Sections

        Public ReadOnly Property ReportObjects As ReportObjects
            Get
                Return _reportObjects
            End Get
        End Property

        Public ReadOnly Property Sections As Sections
            Get
                Return _sections
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The report's objects by name (case-insensitive). The .rpt is not read, so an object is made
    ''' as a TextObject at its first lookup and the same one is handed back afterwards.
    ''' </summary>
    Public Class ReportObjects
        Private ReadOnly _byName As New Dictionary(Of String, ReportObject)(StringComparer.OrdinalIgnoreCase)
        Friend ReadOnly All As New List(Of ReportObject)

        Default Public ReadOnly Property Item(ByVal index As Object) As ReportObject
            Get
                Dim name As String = CStr(index)
                Dim o As ReportObject = Nothing
                If Not _byName.TryGetValue(name, o) Then
                    o = New TextObject(name)
                    _byName.Add(name, o)
                    All.Add(o)
                End If
                Return o
            End Get
        End Property
    End Class

    Public MustInherit Class ReportObject
        Private ReadOnly _name As String
        Private ReadOnly _objectFormat As New ObjectFormat

        Protected Sub New(ByVal name As String)
            _name = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        ''' <summary>
        ''' On the base type because the program, built with Option Infer On, sets Text on locals
        ''' inferred as ReportObject.
        ''' </summary>
        Public Overridable Property Text As String = ""

        Public ReadOnly Property ObjectFormat As ObjectFormat
            Get
                Return _objectFormat
            End Get
        End Property

        ''' <summary>Size and place in twips; the program pads text up to Width and stacks boxes by Top + Height.</summary>
        Public Property Top As Integer
        Public Property Width As Integer = 2000
        Public Property Height As Integer = 250
    End Class

    Public Class TextObject
        Inherits ReportObject

        Friend Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
    End Class

    Public Class FieldObject
        Inherits ReportObject

        Friend Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
    End Class

    Public Class ObjectFormat
        ''' <summary>A suppressed object is not shown or written.</summary>
        Public Property EnableSuppress As Boolean
    End Class

    ''' <summary>Sections by index, made at first lookup.</summary>
    Public Class Sections
        Private ReadOnly _list As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Do While _list.Count <= index
                    _list.Add(New Section("Section" & (_list.Count + 1)))
                Loop
                Return _list(index)
            End Get
        End Property
    End Class

    Public Class Section
        Private ReadOnly _name As String

        Friend Sub New(ByVal name As String)
            _name = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property
    End Class

    Public Class PrintOptions
        Private _pageMargins As New PageMargins

        Public Property PaperOrientation As PaperOrientation = PaperOrientation.DefaultPaperOrientation
        Public Property PaperSize As PaperSize = PaperSize.DefaultPaperSize

        ''' <summary>A copy of the margins; changes take effect through ApplyPageMargins.</summary>
        Public ReadOnly Property PageMargins As PageMargins
            Get
                Return _pageMargins.Copy()
            End Get
        End Property

        Public Sub ApplyPageMargins(ByVal margins As PageMargins)
            _pageMargins = margins.Copy()
        End Sub
    End Class

    Public Class Database
        Private ReadOnly _tables As New Tables

        Public ReadOnly Property Tables As Tables
            Get
                Return _tables
            End Get
        End Property
    End Class

    ''' <summary>The report's tables: one per data table given to SetDataSource.</summary>
    Public Class Tables
        Inherits List(Of Table)
    End Class

    Public Class Table
        Private ReadOnly _data As DataTable
        Private _logOnInfo As New TableLogOnInfo

        Friend Sub New(ByVal data As DataTable)
            _data = data
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _data.TableName
            End Get
        End Property

        Friend ReadOnly Property Data As DataTable
            Get
                Return _data
            End Get
        End Property

        Public ReadOnly Property LogOnInfo As TableLogOnInfo
            Get
                Return _logOnInfo
            End Get
        End Property

        Public Sub ApplyLogOnInfo(ByVal logOnInfo As TableLogOnInfo)
            _logOnInfo = logOnInfo
        End Sub
    End Class

End Namespace

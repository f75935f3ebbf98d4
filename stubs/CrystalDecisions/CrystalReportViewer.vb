' Stand-in for Crystal Reports (CrystalDecisions.Windows.Forms.CrystalReportViewer): a user control
' that shows the report it is given (its name, shown text objects, data tables in grids) and writes
' it to a text file beside the program from its "Print to file" button.
Imports System.IO
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly _toolBar As New ToolStrip
        Private ReadOnly _printButton As New ToolStripButton("Print to file")
        Private ReadOnly _status As New ToolStripLabel
        Private ReadOnly _split As New SplitContainer
        Private ReadOnly _text As New TextBox
        Private ReadOnly _tabs As New TabControl
        Private _reportSource As Object

        ' Settings the form designers give; kept only.
        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean = True
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property ShowTextSearchButton As Boolean = True

        Public Sub New()
            _text.Multiline = True
            _text.ReadOnly = True
            _text.TabStop = False
            _text.BackColor = System.Drawing.SystemColors.Window
            _text.ScrollBars = ScrollBars.Vertical
            _text.Dock = DockStyle.Fill
            _tabs.Dock = DockStyle.Fill
            _split.Orientation = Orientation.Horizontal
            _split.Dock = DockStyle.Fill
            _split.Panel1.Controls.Add(_text)
            _split.Panel2.Controls.Add(_tabs)
            _split.Panel2Collapsed = True
            _printButton.Enabled = False
            _toolBar.Items.Add(_printButton)
            _toolBar.Items.Add(_status)
            Controls.Add(_split)
            Controls.Add(_toolBar)
            AddHandler _printButton.Click, AddressOf PrintButton_Click
        End Sub

        ''' <summary>The ReportDocument to show, or Nothing to clear the view.</summary>
        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(ByVal value As Object)
                Dim old As ReportDocument = TryCast(_reportSource, ReportDocument)
                If old IsNot Nothing Then RemoveHandler old.Refreshed, AddressOf Report_Refreshed
                _reportSource = value
                Dim doc As ReportDocument = TryCast(value, ReportDocument)
                If doc IsNot Nothing Then AddHandler doc.Refreshed, AddressOf Report_Refreshed
                ShowReport()
            End Set
        End Property

        Public Overrides Sub Refresh()
            ShowReport()
            MyBase.Refresh()
        End Sub

        Private Sub Report_Refreshed(ByVal sender As Object, ByVal e As EventArgs)
            ShowReport()
        End Sub

        Private Sub ShowReport()
            Dim doc As ReportDocument = TryCast(_reportSource, ReportDocument)
            _tabs.TabPages.Clear()
            _status.Text = ""
            _printButton.Enabled = doc IsNot Nothing
            If doc Is Nothing Then
                _text.Text = ""
                _split.Panel2Collapsed = True
                Return
            End If
            _text.Text = doc.ContentText()
            For Each t As Table In doc.Database.Tables
                Dim grid As New DataGridView
                grid.Dock = DockStyle.Fill
                grid.ReadOnly = True
                grid.AllowUserToAddRows = False
                grid.DataSource = t.Data
                Dim page As New TabPage(If(t.Name = "", "Data", t.Name) & " (" & t.Data.Rows.Count & ")")
                page.Controls.Add(grid)
                _tabs.TabPages.Add(page)
            Next
            _split.Panel2Collapsed = _tabs.TabPages.Count = 0
        End Sub

        ''' <summary>Writes the report to "name.txt" beside the program.</summary>
        Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim doc As ReportDocument = TryCast(_reportSource, ReportDocument)
            If doc Is Nothing Then Return
            Dim fileName As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, doc.ReportName & ".txt")
            Try
                doc.WriteTo(fileName)
                _status.Text = "Written: " & fileName
            Catch ex As Exception
                _status.Text = ex.Message
            End Try
        End Sub

    End Class

End Namespace

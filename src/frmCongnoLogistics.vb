' Partial form class that declares the grid columns, tabs, filter controls and total boxes the
' form shows, plus form-level totals and counters that live as long as the form instance. The
' constructor builds the controls, and Dispose tears them down. Every WithEvents field can be
' wired to handlers through Handles clauses. The Double fields start at zero for each new form and
' keep their values until the form is disposed.
Imports System.Data.DataSet
Imports Microsoft.Office.Interop.Excel
Imports System.Globalization.CultureInfo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCongnoLogistics
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run before anything touches the WithEvents fields, because they
    ''' stay Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, meaning Dispose was called
        ' explicitly and not by the finalizer. The container can be Nothing when no designer
        ' component needed it, so the null check guards that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both the explicit and the finalizer path, so the form's own
        ' resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These columns share the suffix 3 and belong to one grid. Friend lets other code in the
    ''' assembly read or reorder them directly.
    ''' </summary>
    Friend WithEvents bl_id3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tenkhachhang3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FileNo3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billno3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billnophu3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents date_of_issue3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleName3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditNo3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerIDCredit3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemsCredit3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CURRENCYCredit3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CONTAINER_TYPECredit3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityCredit3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitPriceCredit3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PricetruocthueCredit3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taxpriceCredit3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceCredit3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoteCredit3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The statement grid uses the column fields declared below it, and renaming one breaks any
    ''' code that indexes the grid by column name.
    ''' </summary>
    Friend WithEvents dgdStatement As System.Windows.Forms.DataGridView
    Friend WithEvents Customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ref As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Master As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents House As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ETD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VesselVoy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DebitVND As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditVND As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents curr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The check boxes and the two date pickers work together as filter inputs, and they are
    ''' independent fields, so nothing here forces dtpFrom to precede dtpto.
    ''' </summary>
    Friend WithEvents chkFromTo As System.Windows.Forms.CheckBox
    Friend WithEvents chkThanhtoan As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtpto As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboagencyname As System.Windows.Forms.ComboBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents TXTSUMUSD As System.Windows.Forms.TextBox
    Friend WithEvents TXTSUMVND As System.Windows.Forms.TextBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents dgdTotal As System.Windows.Forms.DataGridView
    Friend WithEvents customer_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents debit_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents debitvnd_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents credit_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents creditvnd_ As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' The field initializer runs before the constructor body, so the DataSet already exists when
    ''' InitializeComponent runs. It is Public, so code outside the form can replace it.
    ''' </summary>
    Public dsdataBookingInfor As DataSet = New DataSet
    ''' <summary>
    ''' The t1 and t2 pairs and their i variants are separate Double accumulators. Because they are
    ''' Double, sums of decimal amounts can pick up binary rounding, such as 0.1 + 0.2 giving
    ''' 0.30000000000000004.
    ''' </summary>
    Dim t1usd, t1vnd, t2usd, t2vnd As Double
    Dim t1usdi, t1vndi, t2usdi, t2vndi As Double
    Dim rowS As Integer
    ''' <summary>
    ''' The explicit 0 matches the Integer default, so the initializer changes nothing.
    ''' </summary>
    Dim thanhtoan As Integer = 0
    Dim TongDebitUSDOB As Double
    Dim TongDebitVNDOB As Double
    Dim TongCreditUSDOB As Double
    Dim TongCreditVNDOB As Double

    ''' <summary>
    ''' This set mirrors the four OB totals, and code that updates one set should update the other
    ''' in step.
    ''' </summary>
    Dim TongDebitUSDIB As Double
    Dim TongDebitVNDIB As Double
    Dim TongCreditUSDIB As Double
    Dim TongCreditVNDIB As Double
End Class

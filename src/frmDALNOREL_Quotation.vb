' Declares the controls and private state of a DotNetBar Office2007Form: tab panels with their tab
' items, text boxes, labels, buttons, two data grids and many grid columns, plus status strings,
' identifiers, a list, a DataTable and SQL text fragments. The imports bring ADODB, Crystal
' Reports engine types and the ClsMain and DALNOREL helpers into scope for the rest of this
' partial class. Every control field is declared WithEvents, so handlers can attach through
' Handles clauses, and assigning a new control to one of these fields moves those handlers to the
' new instance.
Imports ADODB
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine

Imports ClsMain
Imports ClsMain.clsMain
Imports DALNOREL.clsDALNORELCommon


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDALNOREL_Quotation
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer

    Friend WithEvents EmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Friend scope lets any code in the same assembly read or replace these controls directly, not
    ''' just this form.
    ''' </summary>
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text columns for one record list; approve is the only checkbox column in this run, so its
    ''' cells carry a check state while the others are edited as text.
    ''' </summary>
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents khachhangid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents origin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ngay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents destination As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Carrier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Validity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents transportMode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Commodity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScheduleTransit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Payment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents continued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserUpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateUpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Tab panels and tab items are declared in pairs sharing a number; keep a pair together when
    ''' adding or removing a tab.
    ''' </summary>
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents txtPOL As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' A second run of text columns, separate from the first, so a column name here such as Valid
    ''' or POL can share a meaning with a text box elsewhere without being the same object.
    ''' </summary>
    Friend WithEvents LCLSeaFreightID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuotationID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DEst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OceanFreightPerCBMorTON As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Frequency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Route As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TerminalPort As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Valid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remarksLCL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtFrequency As System.Windows.Forms.TextBox
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtValid As System.Windows.Forms.TextBox
    Friend WithEvents txtTransitPort As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTransitTime As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' Generic designer names such as DataGridView2 and TextBox9 carry no meaning of their own; the
    ''' designer-set properties decide what each one shows.
    ''' </summary>
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' String state fields start as Nothing until assigned, and VB's = operator treats Nothing as
    ''' equal to an empty string, so such tests cannot tell an unset field from a cleared one.
    ''' </summary>
    Private mStatus As String
    Private mStatusCharge As String
    Private mFilter As String
    ''' <summary>
    ''' Public fields let other forms set or read these values directly, with no property code to
    ''' check or react to an assignment.
    ''' </summary>
    Public blnUpdated As Boolean
    Public mID As String
    Public mCID As String
    Private mCode As String
    ''' <summary>
    ''' An ArrayList stores its items as Object, so each read needs a cast, and the field stays
    ''' Nothing until a list is created for it.
    ''' </summary>
    Private ListDepartment As ArrayList
    ''' <summary>
    ''' Public so callers can hand in or read back a table; it is Nothing until something assigns
    ''' it.
    ''' </summary>
    Public oTable As DataTable
    Private mStatusEq As String
    Private mEquipID As String
    ''' <summary>
    ''' An Integer field starts at 0 before any code changes it.
    ''' </summary>
    Private nEquip As Integer

    ''' <summary>
    ''' Column list of 15 fields with no FROM clause; the trailing space lets a FROM and table name
    ''' be appended directly, and any code reading the result by position must follow this column
    ''' order.
    ''' </summary>
    Private Const strOfficeSelect As String = "SELECT ID,manhanvien,hoten,gioitinh,namsinh,diachi,chucvu,bophan,nguoiquanly,ghichu, Editable, Continued, Approve, UserUpdate, DateUpdate "
    ''' <summary>
    ''' The leading space keeps the ORDER BY from running into the preceding clause when
    ''' concatenated; rows come back with hoten sorted descending.
    ''' </summary>
    Private Const strOfficeOrder1 As String = " ORDER BY hoten Desc "
    ''' <summary>
    ''' Same leading-space rule; sorting dateupdate descending puts the most recently updated rows
    ''' first when that column holds dates.
    ''' </summary>
    Private Const strOfficeOrder2 As String = " ORDER BY dateupdate Desc "
End Class

' Declares the fields of a designer-generated Windows Forms form: two data grids with parallel
' sets of credit and debit columns, text boxes for totals, profit and searches, a grouped pair of
' radio buttons with from/to combo boxes and OK/Exit buttons, plus data-access state and SQL
' fragments. The controls are declared WithEvents, so handlers elsewhere in the class can bind to
' them with Handles clauses. The Excel and VB aliases keep interop and legacy Visual Basic names
' apart from same-named .NET types.
Imports Excel = Microsoft.Office.Interop.Excel
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuotationLogistics
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Six read-only-by-convention totals boxes come in pairs, one per currency suffix; nothing
    ''' here links them, so any code that fills one of a pair should fill its partner too.
    ''' </summary>
    Friend WithEvents txtprofitvnd As System.Windows.Forms.TextBox
    Friend WithEvents txtprofitusd As System.Windows.Forms.TextBox
    Friend WithEvents txttongchiVND As System.Windows.Forms.TextBox
    Friend WithEvents txttongchiUSD As System.Windows.Forms.TextBox
    Friend WithEvents txttongthuVND As System.Windows.Forms.TextBox
    Friend WithEvents txttongthuUSD As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    ''' <summary>
    ''' Each find text box sits beside a button (Button5, Button6), and neither pair is wired up in
    ''' these declarations.
    ''' </summary>
    Friend WithEvents txtfindCus As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents txtfindCus1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds a sum over the selected grid rows, as its name suggests; its value is text, so it must
    ''' be parsed before any arithmetic.
    ''' </summary>
    Friend WithEvents txtsumSelect As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The credit and debit grids use column sets whose members match by name apart from the
    ''' _credit1 or _debit1 suffix.
    ''' </summary>
    Friend WithEvents dgdCreditGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents dgddebitGrid1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' These declarations set no display order; the order comes from the grid's own column
    ''' collection.
    ''' </summary>
    Friend WithEvents logisticsfreightid_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents logisticsid_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customerid_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents company_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemid_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Item_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents currency_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents containertype_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantity_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unitprice_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pricetruocthue_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tigia_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pricenotaxvnd_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taxprice_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pricethue_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents price_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents note_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Has no suffixed twin in the debit set, where the generically named
    ''' DataGridViewTextBoxColumn1 is declared at the same point, so matching columns across grids
    ''' by name will not find a debit paycheck column.
    ''' </summary>
    Friend WithEvents paycheck_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Os_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngay_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngayhoadon_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents logisticsfreightid_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents logisticsid_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customerid_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents company_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemid_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Item_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents currency_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents containertype_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantity_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unitprice_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pricetruocthue_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tigia_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pricenotaxvnd_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taxprice_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pricethue_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents price_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents note_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Os_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngay_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngayhoadon_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Radio buttons in one GroupBox are mutually exclusive, so checking chkbill clears chkFreight
    ''' and the reverse.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkbill As System.Windows.Forms.RadioButton
    Friend WithEvents chkFreight As System.Windows.Forms.RadioButton
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents cboTo As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cmdExitCopy As System.Windows.Forms.Button
    Friend WithEvents cmdOKCopy As System.Windows.Forms.Button
    ''' <summary>
    ''' Paired with cboTo as the source and target of a copy, together with the OK and Exit buttons.
    ''' </summary>
    Friend WithEvents cbofrom As System.Windows.Forms.ComboBox
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "declare variable"
    Public FileName As String
    ''' <summary>
    ''' Recordset from the ADODB COM library; it stays Nothing until assigned and should be closed
    ''' once it is done with.
    ''' </summary>
    Dim rsPortList As ADODB.Recordset
    ''' <summary>
    ''' Dim at class level makes these String fields Private; each starts as Nothing, not an empty
    ''' string.
    ''' </summary>
    Dim mStatus As String
    Dim mFilter As String
    Dim mStatusRate As String
    Dim mStatusRateCredit As String
    ''' <summary>
    ''' Starts as False and is Public, so a caller can read it after the form closes.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' In VB.NET all four names in this one declaration take the trailing As String.
    ''' </summary>
    Public mQuotationId, mRateId, mRateCreditId, mRateDetailId As String
    Public oTable As DataTable
    Public ds As DataSet
#End Region

#Region " OTHER"
    Dim oTblEquip As DataTable
    Private otblHinh As DataTable
#End Region

#Region "Service String"
    ''' <summary>
    ''' The trailing spaces let a FROM clause be appended directly without merging tokens.
    ''' </summary>
    Private Const strServiceSelect As String = "SELECT *  "

    ''' <summary>
    ''' The leading space lets each ORDER BY clause follow a WHERE or FROM clause directly; the two
    ''' orders differ only in the sort column, and both are descending.
    ''' </summary>
    Private Const strServiceOrder1 As String = " ORDER BY ServiceName  Desc "
    Private Const strServiceOrder2 As String = " ORDER BY UpdateTime Desc "
#End Region


End Class

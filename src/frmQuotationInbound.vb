' Designer-side partial of a Windows Forms window that declares its controls and the shared state
' its other partial code works with. Two DataGridViews, one per side, have parallel column fields
' suffixed _credit1 and _debit1. The form also has USD/VND total and profit text boxes, two search
' boxes with buttons, and a from/to copy panel with OK and exit buttons. An ADO recordset, ID and
' status strings, DataTables, a DataSet and SQL fragment constants sit at class level, so every
' method in the class shares one copy of each.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuotationInbound
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as IContainer, which is IDisposable, so components registered in it can be disposed
    ''' together by disposing the container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses bind to these controls, and assigning a new
    ''' instance to a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtprofitvnd As System.Windows.Forms.TextBox
    Friend WithEvents txtprofitusd As System.Windows.Forms.TextBox
    Friend WithEvents txttongchiVND As System.Windows.Forms.TextBox
    Friend WithEvents txttongchiUSD As System.Windows.Forms.TextBox
    Friend WithEvents txttongthuVND As System.Windows.Forms.TextBox
    Friend WithEvents txttongthuUSD As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents txtfindCus As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents txtfindCus1 As System.Windows.Forms.TextBox
    Friend WithEvents dgdCreditGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents dgddebitGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtsumSelect As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The credit grid gets 20 column fields here, from inboundfreightid through ngayhoadon. The
    ''' debit set below has 21, with DataGridViewTextBoxColumn1 between note and Os, so the two
    ''' grids do not line up one to one past the note column.
    ''' </summary>
    Friend WithEvents inboundfreightid_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents inboundid_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents paycheck_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Os_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngay_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngayhoadon_credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Debit columns follow the credit order name for name up to note_debit1, so code that pairs
    ''' the grids by position must allow for the extra column.
    ''' </summary>
    Friend WithEvents inboundfreightid_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents inboundid_debit1 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkbill As System.Windows.Forms.RadioButton
    Friend WithEvents chkFreight As System.Windows.Forms.RadioButton
    Friend WithEvents Label89 As System.Windows.Forms.Label
    ''' <summary>
    ''' cbofrom and cboTo feed the copy action that cmdOKCopy and cmdExitCopy sit beside, together
    ''' with the chkbill and chkFreight choice.
    ''' </summary>
    Friend WithEvents cboTo As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cmdExitCopy As System.Windows.Forms.Button
    Friend WithEvents cmdOKCopy As System.Windows.Forms.Button
    Friend WithEvents cbofrom As System.Windows.Forms.ComboBox

    Public FileName As String
    ''' <summary>
    ''' An ADODB recordset is a COM object, so its lifetime and closing are handled apart from the
    ''' .NET controls above.
    ''' </summary>
    Private rsPortList As ADODB.Recordset
    ''' <summary>
    ''' One As String clause in a multi-name Dim types all four names as String, and Dim at class
    ''' level makes them Private; each starts as Nothing.
    ''' </summary>
    Dim mStatus, mFilter, mStatusRate, mStatusRateCredit As String
    ''' <summary>
    ''' Starts False until some method in the class sets it.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' All four IDs are Public Strings that start as Nothing, so other code can read or preset them
    ''' before the form uses them.
    ''' </summary>
    Public mQuotationId, mRateId, mRateCreditId, mRateDetailId As String
    Public oTable As DataTable
    Public ds As DataSet
    Private oTblEquip As DataTable
    Private otblHinh As DataTable
    ''' <summary>
    ''' The fragments are meant to be joined as strServiceSelect &amp; fromClause &amp;
    ''' strServiceOrder1 or strServiceOrder2, giving "SELECT *  &lt;from clause&gt; ORDER BY
    ''' ServiceName  Desc ". The trailing spaces here and the leading space in each ORDER BY keep
    ''' tokens from running together.
    ''' </summary>
    Private Const strServiceSelect As String = "SELECT *  "
    Private Const strServiceOrder1 As String = " ORDER BY ServiceName  Desc "
    ''' <summary>
    ''' Sorts newest UpdateTime first, while strServiceOrder1 sorts by ServiceName in descending
    ''' order.
    ''' </summary>
    Private Const strServiceOrder2 As String = " ORDER BY UpdateTime Desc "

End Class

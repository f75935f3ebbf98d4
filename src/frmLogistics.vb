' Declares, as one Partial part of the frmLogistics form class, the form's controls and the state
' shared by the form's other code. The controls fall into two near-parallel sets of item and
' customer combo boxes, quantity, unit, price, tax, currency and remarks text boxes and check
' boxes, one set suffixed "debit" and one "credit", plus a DataGridView and a context menu with
' add, edit and delete items. Every control field is Friend WithEvents, so methods in other parts
' of the class that use Handles clauses receive these controls' events. The remaining fields hold
' status strings, record IDs, data tables, an ADO recordset and a fragment of SQL text. These
' fields live on the form instance and stay set between calls, and the Public ones can be read or
' written by code outside the form.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLogistics
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because of WithEvents, assigning a new control to one of these fields moves its
    ''' Handles-bound handlers to the new object; Friend lets any code in the same assembly reach
    ''' the control directly.
    ''' </summary>
    Friend WithEvents Label230 As System.Windows.Forms.Label
    Friend WithEvents txtexdebit As System.Windows.Forms.TextBox
    Friend WithEvents Label231 As System.Windows.Forms.Label
    Friend WithEvents Label232 As System.Windows.Forms.Label
    Friend WithEvents chkosdebit As System.Windows.Forms.CheckBox
    Friend WithEvents Label234 As System.Windows.Forms.Label
    Friend WithEvents Label235 As System.Windows.Forms.Label
    Friend WithEvents txtunitpricedebit As System.Windows.Forms.TextBox
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents txtquantitydebit As System.Windows.Forms.TextBox
    Friend WithEvents txtremarksdebit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricedebit As System.Windows.Forms.TextBox
    Friend WithEvents cbocusdebit As System.Windows.Forms.ComboBox
    Friend WithEvents txttaxdebit As System.Windows.Forms.TextBox
    Friend WithEvents txtunitdebit As System.Windows.Forms.TextBox
    Friend WithEvents cboitemdebit As System.Windows.Forms.ComboBox
    Friend WithEvents Label237 As System.Windows.Forms.Label
    Friend WithEvents Label238 As System.Windows.Forms.Label
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents Label240 As System.Windows.Forms.Label
    Friend WithEvents txtpricenotaxdebit As System.Windows.Forms.TextBox
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents txtcurrdebit As System.Windows.Forms.TextBox
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents dgddebitGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents txtpricenotaxvndcredit As System.Windows.Forms.TextBox
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents txtinvoicenocredit As System.Windows.Forms.TextBox
    Friend WithEvents txtinvoicecredit As System.Windows.Forms.TextBox
    Friend WithEvents chkpaycredit As System.Windows.Forms.CheckBox
    Friend WithEvents txtpricetaxcredit As System.Windows.Forms.TextBox
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents cmdcancel_credit As System.Windows.Forms.Button
    Friend WithEvents cmdok_credit As System.Windows.Forms.Button
    Friend WithEvents cmdnguoccredit As System.Windows.Forms.Button
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents txtexcredit As System.Windows.Forms.TextBox
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents chkoscredit As System.Windows.Forms.CheckBox
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents txtunitpricecredit As System.Windows.Forms.TextBox
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents txtquantitycredit As System.Windows.Forms.TextBox
    Friend WithEvents txtremarkscredit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricecredit As System.Windows.Forms.TextBox
    Friend WithEvents cbocuscredit As System.Windows.Forms.ComboBox
    Friend WithEvents txttaxcredit As System.Windows.Forms.TextBox
    Friend WithEvents txtunitcredit As System.Windows.Forms.TextBox
    Friend WithEvents cboitemcredit As System.Windows.Forms.ComboBox
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents txtpricenotaxcredit As System.Windows.Forms.TextBox
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents cboops As System.Windows.Forms.ComboBox
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents txtsumSelect As System.Windows.Forms.TextBox
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents txtsumSelect1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Public and uninitialised, so it reads 0 until some code assigns it.
    ''' </summary>
    Public vitri As Integer
    ''' <summary>
    ''' Nothing until a recordset is assigned, so any use must come after that assignment.
    ''' </summary>
    Dim rsPortList As ADODB.Recordset
    ''' <summary>
    ''' These status strings start as Nothing; VB's = operator treats Nothing as equal to "", so a
    ''' test like mStatus = "" is True before any assignment.
    ''' </summary>
    Dim mStatus As String
    Dim mFilter As String
    Dim mStatusHinh As String 'status hình
    Dim mStatusTheodoi As String
    ''' <summary>
    ''' Starts False and is Public, so code outside the form can read it after the form closes.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' These Public ID strings can be set from outside before the form is shown; until then they
    ''' are Nothing.
    ''' </summary>
    Public mID As String
    Public mLogisticsID As String
    Public mHinhID As String
    Public mDebitID As String
    Public mCreditID As String
    Public mTheodoiid As String
    Dim mStatusContainer As String

    Dim mStatusDebit As String
    Dim mStatusCredit As String

    Dim mLogisticsContainerID As String
    Dim mLogisticsdebitID As String
    Dim mOutcreditID As String
    ''' <summary>
    ''' Public Integer that defaults to 0.
    ''' </summary>
    Public mFlag As Integer
    Public mText1 As String ' dùng cho copy from
    Public mText2 As String
    ''' <summary>
    ''' Each DataTable and the DataSet stays Nothing until assigned.
    ''' </summary>
    Dim oTblEquip As DataTable
    Dim otblHinh As DataTable
    Public oTable As DataTable
    Public ds As DataSet
    ''' <summary>
    ''' Mdown starts False and X and Y start at 0.
    ''' </summary>
    Private Mdown As Boolean
    Private X As Integer
    Private Y As Integer
    ''' <summary>
    ''' The select text ends with a space and the order text begins with one, so whatever is joined
    ''' between them stays separated: strCarrierSelect &amp; "FROM t" &amp; strCarrierOrder1 gives
    ''' "SELECT * FROM t ORDER BY shippingline  ".
    ''' </summary>
    Private Const strCarrierSelect As String = "SELECT * "
    Private Const strCarrierOrder1 As String = " ORDER BY shippingline  "
End Class

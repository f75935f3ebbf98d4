' Declares the fields of a Windows Forms form: grid columns, text boxes, combo boxes, buttons,
' radio buttons, tab pages and context menus, plus form-level state and two SQL text constants.
' The credit and debit control groups mirror each other name for name, and each differs only by
' its suffix. Class-level strings come in status and ID pairs for several areas of the form. All
' of these are shared by every part of the partial class. The import gives Excel interop types the
' short alias excel within this file.
Imports excel = Microsoft.Office.Interop.Excel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInbound
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These twelve grid columns run from MBL to DateUpdate. Eleven are text columns and one,
    ''' Approve, is a checkbox column. WithEvents lets methods handle their events through Handles
    ''' clauses that name these fields.
    ''' </summary>
    Friend WithEvents MBL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Shipper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Consignee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Notify As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents continued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents editable As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Approve cells draw a tick box instead of text, so their Value holds a checked state rather
    ''' than a typed string.
    ''' </summary>
    Friend WithEvents Approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserUpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateUpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents cboCantruDeCre As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The identifier uses non-ASCII letters, which VB allows. Any Handles clause or reference must
    ''' repeat the exact spelling, diacritics included.
    ''' </summary>
    Friend WithEvents CấnTrừDeCreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtMBL As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ThToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XóaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Despite the chk prefix, these four are RadioButtons, not CheckBoxes. With the default
    ''' AutoCheck, checking one clears any sibling that shares the same parent container.
    ''' </summary>
    Friend WithEvents chkair As System.Windows.Forms.RadioButton
    Friend WithEvents chkconsol As System.Windows.Forms.RadioButton
    Friend WithEvents chklcl As System.Windows.Forms.RadioButton
    Friend WithEvents chkfcl As System.Windows.Forms.RadioButton
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EManifestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' CHKVND and CHKUSd are also RadioButtons, so the same parent-container exclusivity applies to
    ''' them.
    ''' </summary>
    Friend WithEvents CHKVND As System.Windows.Forms.RadioButton
    Friend WithEvents CHKUSd As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' From here through dgdCreditGrid, the credit fields mirror the debit fields declared after
    ''' TabPage12. Both sides have the same fourteen text boxes in the same order, then matching
    ''' buttons, checkboxes and combo boxes. The counterpart of any credit control is found by
    ''' swapping the credit suffix for debit.
    ''' </summary>
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents Label49 As System.Windows.Forms.Label
    ''' <summary>
    ''' These fourteen text boxes expose only Text strings. A price, quantity or tax typed here must
    ''' be parsed before any arithmetic, and an empty box yields an empty string rather than zero.
    ''' </summary>
    Friend WithEvents txtNoCredit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricenotaxvndcredit As System.Windows.Forms.TextBox
    Friend WithEvents txtinvoicenocredit As System.Windows.Forms.TextBox
    Friend WithEvents txtinvoicecredit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricetaxcredit As System.Windows.Forms.TextBox
    Friend WithEvents txtexcredit As System.Windows.Forms.TextBox
    Friend WithEvents txtunitpricecredit As System.Windows.Forms.TextBox
    Friend WithEvents txtquantitycredit As System.Windows.Forms.TextBox
    Friend WithEvents txtremarkscredit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricecredit As System.Windows.Forms.TextBox
    Friend WithEvents txttaxcredit As System.Windows.Forms.TextBox
    Friend WithEvents txtunitcredit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricenotaxcredit As System.Windows.Forms.TextBox
    Friend WithEvents txtcurrcredit As System.Windows.Forms.TextBox
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents chkpaycredit As System.Windows.Forms.CheckBox
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents cmdcancel_credit As System.Windows.Forms.Button
    Friend WithEvents cmdok_credit As System.Windows.Forms.Button
    Friend WithEvents cmdnguoccredit As System.Windows.Forms.Button
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Label252 As System.Windows.Forms.Label
    Friend WithEvents chkoscredit As System.Windows.Forms.CheckBox
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents cbocuscredit As System.Windows.Forms.ComboBox
    Friend WithEvents cboitemcredit As System.Windows.Forms.ComboBox
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Label262 As System.Windows.Forms.Label
    Friend WithEvents Label263 As System.Windows.Forms.Label
    ''' <summary>
    ''' dgdCreditGrid is the only DataGridView inside the credit block.
    ''' </summary>
    Friend WithEvents dgdCreditGrid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The debit block starts here and mirrors the credit block above, field for field.
    ''' </summary>
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtNoDebit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricenotaxvnddebit As System.Windows.Forms.TextBox
    Friend WithEvents txtinvoicenodebit As System.Windows.Forms.TextBox
    Friend WithEvents txtinvoicedebit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricetaxdebit As System.Windows.Forms.TextBox
    Friend WithEvents txtexdebit As System.Windows.Forms.TextBox
    Friend WithEvents txtunitpricedebit As System.Windows.Forms.TextBox
    Friend WithEvents txtquantitydebit As System.Windows.Forms.TextBox
    Friend WithEvents txtremarksdebit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricedebit As System.Windows.Forms.TextBox
    Friend WithEvents txttaxdebit As System.Windows.Forms.TextBox
    Friend WithEvents txtunitdebit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricenotaxdebit As System.Windows.Forms.TextBox
    Friend WithEvents txtcurrdebit As System.Windows.Forms.TextBox
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents chkpaydebit As System.Windows.Forms.CheckBox
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents cmdcancel_debit As System.Windows.Forms.Button
    Friend WithEvents cmdok_debit As System.Windows.Forms.Button
    ''' <summary>
    ''' The cmdnguoc buttons exist on both sides: cmdnguocdebit here and cmdnguoccredit in the
    ''' credit block.
    ''' </summary>
    Friend WithEvents cmdnguocdebit As System.Windows.Forms.Button
    Friend WithEvents Label230 As System.Windows.Forms.Label
    Friend WithEvents Label231 As System.Windows.Forms.Label
    Friend WithEvents Label232 As System.Windows.Forms.Label
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents chkosdebit As System.Windows.Forms.CheckBox
    Friend WithEvents Label234 As System.Windows.Forms.Label
    Friend WithEvents Label235 As System.Windows.Forms.Label
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents cbocusdebit As System.Windows.Forms.ComboBox
    Friend WithEvents cboitemdebit As System.Windows.Forms.ComboBox
    Friend WithEvents Label237 As System.Windows.Forms.Label
    Friend WithEvents Label238 As System.Windows.Forms.Label
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents Label240 As System.Windows.Forms.Label
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents cboPOL As System.Windows.Forms.ComboBox
    Friend WithEvents cbopodCode As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cboquotationNo As System.Windows.Forms.ComboBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The date fields next to dgdcashloan, txtDateOfLoan and txtdateOfRepayment, are plain
    ''' TextBoxes. Dates arrive as free text, so any conversion has to handle malformed input.
    ''' </summary>
    Friend WithEvents dgdcashloan As System.Windows.Forms.DataGridView
    Friend WithEvents txtPurposes As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtdateOfRepayment As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cbocurrency As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtDateOfLoan As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtCapital As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtCashLoanDetails As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txtlower As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents cmdcancelCashloan As System.Windows.Forms.Button
    Friend WithEvents cmdOKcashLoan As System.Windows.Forms.Button
    ''' <summary>
    ''' ContextMenuStrip7 is declared with its own Add, Edit and Delete items. The numbered
    ''' suffixes, 4, 6 and 5, keep them distinct from the similar items listed with
    ''' ContextMenuStrip3, 4 and 5.
    ''' </summary>
    Friend WithEvents ContextMenuStrip7 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Column1 through Column9 have generic names. Code that reads their cells by these names
    ''' depends on the designer keeping them.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExportExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents HistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' One statement declares three menu item fields, so all three share the Friend access, the
    ''' WithEvents modifier and the ToolStripMenuItem type.
    ''' </summary>
    Friend WithEvents FormLableInBoundToolStripMenuItem, ReportDEMDETToolStripMenuItem, DischargedListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents cboops As System.Windows.Forms.ComboBox
    Friend WithEvents Label169 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtsumSelect and txtsumSelect1 are plain text boxes, so any total shown in them is set as a
    ''' string.
    ''' </summary>
    Friend WithEvents txtsumSelect As System.Windows.Forms.TextBox
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents txtsumSelect1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' vitri is Public and starts at 0. Other forms can read or overwrite it directly, with no
    ''' validation.
    ''' </summary>
    Public vitri As Integer
    ''' <summary>
    ''' Dim at class level makes these fields Private. Each string starts as Nothing, and VB's =
    ''' operator treats Nothing as equal to "". For example, mStatus = "" is True before any
    ''' assignment.
    ''' </summary>
    Dim mStatus As String
    Dim mFilter As String
    ''' <summary>
    ''' The status strings pair with ID strings: Hinh with mHinhID, Container with
    ''' mInboundContainerID, Theodoi with mTheodoiid, CashLoan with mCashLoanID, Debit with mdebitID
    ''' and Credit with mCreditID. A status change for one area should be kept consistent with its
    ''' own ID.
    ''' </summary>
    Dim mStatusHinh As String
    Dim mHinhID As String
    Dim mStatusContainer As String
    Dim mInboundContainerID As String
    Dim mStatusTheodoi As String
    Dim mStatusCashLoan As String
    Dim mStatusDebit As String
    Dim mStatusCredit As String
    Dim mdebitID As String
    Dim mCreditID As String
    Dim mTheodoiid As String
    Dim mCashLoanID As String
    ''' <summary>
    ''' blnUpdated is Public and starts False, so another form can read it after this one closes.
    ''' </summary>
    Public blnUpdated As Boolean

    ''' <summary>
    ''' mInboundID and oTable are Public and start as Nothing. Anything reading oTable before it is
    ''' assigned must check for Nothing first, or a member access will throw a
    ''' NullReferenceException.
    ''' </summary>
    Public mInboundID As String
    Public oTable As DataTable
#Region " Routines, Functions"
    Dim X, Y As Integer


#End Region

    ''' <summary>
    ''' strCarrierSelect ends in a space and strCarrierOrder1 starts with one, so they can be joined
    ''' straight onto other SQL text. For example, strCarrierSelect &amp; "FROM t" &amp;
    ''' strCarrierOrder1 gives "SELECT * FROM t ORDER BY shippingline  ".
    ''' </summary>
    Private Const strCarrierSelect As String = "SELECT * "
    ''' <summary>
    ''' The trailing spaces do nothing in SQL. Anything appended after this constant, such as a sort
    ''' direction, still needs a leading space or the words would run together.
    ''' </summary>
    Private Const strCarrierOrder1 As String = " ORDER BY shippingline  "

End Class

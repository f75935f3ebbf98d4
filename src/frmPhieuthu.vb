' Declares the state and designer-created controls of a Windows Forms window that works with
' phieuthu records. Query text is built from a fixed SELECT column list plus one of two ORDER BY
' suffixes. Results can be held in an ADODB recordset or in a DataSet and DataTable pair, and
' shown in DataGridView columns that follow the selected fields. The constructor builds every
' control through InitializeComponent, and Dispose releases the components container before
' handing off to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPhieuthu
    Inherits System.Windows.Forms.Form
    Public strQuery As String
    Dim loaiCus As Integer
    Private billIBID As String
    Private billID As String
    Private BillOBID As String
    Private logisticsID As String
    ''' <summary>
    ''' Created with the form but not opened here, so it has no rows until a query is run on it.
    ''' </summary>
    Private rsShipperList As New ADODB.Recordset
    Private mStatus As String
    Private mFilter As String

    Private sott As String
    Private solonnhat As String

    Public blnUpdated As Boolean
    Public mPhieuthuId As String
    ''' <summary>
    ''' Holds only the column list, with no FROM or WHERE, and ends with a space so a FROM clause
    ''' can be appended directly. Phieuthu.customer_id and the later phieuthu columns are
    ''' table-qualified, so they stay unambiguous if a joined table has columns of the same names.
    ''' </summary>
    Private Const strCustomerTaxSelect As String = "SELECT PhieuthuID, Phieuthu.customer_id, Company, Address , TaxCode, Sophieuthu,TKNo,tkCo,Ngay,pttt,noidung,sotien,currency,chungtu,billno,nguoinoptien,  phieuthu.approve,phieuthu.editable,phieuthu.continued,phieuthu.userid,phieuthu.updatetime "
    ''' <summary>
    ''' The leading space lets this be appended straight after the FROM or WHERE text. Desc puts the
    ''' highest Sophieuthu first.
    ''' </summary>
    Private Const strCustomerTaxOrder1 As String = " ORDER BY Sophieuthu  Desc "
    ''' <summary>
    ''' This is the alternative sort, which puts the most recently updated rows first.
    ''' </summary>
    Private Const strCustomerTaxOrder2 As String = " ORDER BY phieuthu.UpdateTime Desc "
    ''' <summary>
    ''' Both amounts start at zero, so reading them before any calculation gives 0 rather than an
    ''' error.
    ''' </summary>
    Private giatruocthue As Double = 0
    Private giasauthue As Double = 0
    Public oTable As System.Data.DataTable
    ''' <summary>
    ''' Created on construction, so ds is never Nothing. oTable stays Nothing until it is assigned.
    ''' </summary>
    Public ds As New System.Data.DataSet
    Public BillnumberIN As String

#Region "Windows Form Designer generated code "
	''' <summary>
	''' InitializeComponent creates every WithEvents control, so none of the control fields may be
	''' used before this call finishes.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit Dispose call, not on the finalizer
		' path.
		If Disposing Then
			' components can be Nothing when the designer adds no component that needs it, so it
			' is checked first.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs whether or not Disposing is set, so the base Form always frees its own window
		' resources.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents txtTigia As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cmdget As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ReviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtnoidungthu As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dgdCus As System.Windows.Forms.DataGridView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cboBank As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' This first grid column set mirrors the SELECT list. It adds Bank, MethodPayment, Tigia and
    ''' CheckPrint, and their binding cannot be inferred from the constant.
    ''' </summary>
    Friend WithEvents PhieuthuID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Address As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sophieuthu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TKNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TKCo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ngay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Chungtu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents noidung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MethodPayment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BillNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sotien As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tigia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nguoinoptien As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Continued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UpdateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' RadioButtons that share a parent container are mutually exclusive, so at most one of these
    ''' three can be checked at a time.
    ''' </summary>
    Friend WithEvents CHKMTGBN As System.Windows.Forms.RadioButton
    Friend WithEvents CHKVCGBN As System.Windows.Forms.RadioButton
    Friend WithEvents CHKPC As System.Windows.Forms.RadioButton
    Friend WithEvents CheckPrint As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' These debit-suffixed columns form a second line-item layout with its own currency, rate, tax
    ''' and before- and after-tax price fields, separate from the receipt columns above.
    ''' </summary>
    Friend WithEvents PayCheckDebit As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents blib_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerIDdebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Itemsdebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CURRENCYdebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CONTAINER_TYPEdebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantitydebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tigiadebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitPriceDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taxpricedebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pricetruocthuedebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pricedebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Notedebit As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region 
End Class

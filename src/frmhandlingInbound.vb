' Holds the designer-side declarations for a Windows Forms form built on the DevComponents
' Office2007Form base: the controls for a grid of inbound handling charges and their edit boxes,
' plus the form's own state fields. The constructor calls InitializeComponent before the form is
' used, and Dispose releases the designer's component container before handing off to the base
' class. The remaining fields keep an ADODB recordset, status and filter strings, public values
' other code may read or set, SQL fragments for a select sorted by newest update, and a DataSet
' with a DataTable reference.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmhandlingInbound
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The control fields below are declared without New, so they are Nothing until assigned;
    ''' construction goes through InitializeComponent first for that reason.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose, not during finalization, and only
        ' if it exists; skipping the Nothing check would throw when no component needed it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the base form's own cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new instance to one of
    ''' them moves its handlers to that instance.
    ''' </summary>
    Friend WithEvents cmdView As System.Windows.Forms.Button
    Friend WithEvents cmdAuto As System.Windows.Forms.Button
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtremarksCredit As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtPriceDebitTruocthue As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtTaxPricedebit As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtPriceCreditTruocThue As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtTaxPriceCredit As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents handlinginboundID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents blib_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BLib_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ngay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ref As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents agencyname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charge_Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Checkprint, checkthanhtoan and approve are checkbox columns and hold Boolean cell values,
    ''' while the other columns here are text.
    ''' </summary>
    Friend WithEvents Checkprint As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PriceDebitTruocThue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxPriceDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents priceDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceCreditTruocthue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxPriceCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarksCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents checkthanhtoan As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ngaythanhtoan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chungtuthanhtoan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Soptpc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents continued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents userid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents updatetime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUnit As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNo As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtngay As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This grid is separate from the charge columns above and carries the single column so.
    ''' </summary>
    Friend WithEvents dgdNumber As System.Windows.Forms.DataGridView
    Friend WithEvents so As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Each form instance creates its own recordset at construction, before the constructor body
    ''' runs.
    ''' </summary>
    Private rsPortList As ADODB.Recordset = New ADODB.RecordsetClass
    Private mStatus As String
    Private mFilter As String
    ''' <summary>
    ''' These fields are Public so code outside the form can read or set them.
    ''' </summary>
    Public blnUpdated As Boolean
    Public frmCommissionInbound As String
    Public mHandlingInboundId As String
    ''' <summary>
    ''' The select fragment is only the keyword and needs a column list appended; the order fragment
    ''' starts with a space so it can be concatenated directly and sorts newest updatetime first.
    ''' </summary>
    Private Const strCarrierSelect As String = "SELECT  "
    Private Const strCarrierOrder1 As String = " ORDER BY handlingInbound.updatetime  desc"
    ''' <summary>
    ''' ds exists from construction, while oTable stays Nothing until assigned.
    ''' </summary>
    Public oTable As DataTable
    Public ds As New DataSet
End Class

' A partial Windows Forms class, derived from the DotNetBar Office2007Form, that holds the
' designer-side declarations for a sea booking form. It declares the text boxes, labels, tab and
' group panels, buttons, a vessel/voyage combo box and the grid columns, one per booking field. It
' also keeps form-level query state: an ADODB recordset, a DataSet and table, equipment counters,
' and constant SELECT and ORDER BY fragments that are meant to be joined into one query string.
' The constructor runs InitializeComponent so the controls exist before any other code touches
' them.
Imports VB = Microsoft.VisualBasic
Imports ADODB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DALNOREL_BookingSea
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True), not from
        ' the finalizer. The Nothing check covers a form whose components container was never
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on both paths, whether or not the components container
        ' existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses; each text
    ''' box pairs with a nearby label.
    ''' </summary>
    Friend WithEvents txtVent As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtAgriculture As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtFreshAirExchange As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtFreightCharge As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtReturnFull As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents txtShipperConfirmation As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtSpecialRequirement As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' Grid columns mirror the booking fields in order, ending with editable, continued, approve,
    ''' UserUpdate and DateUpdate for record status and audit.
    ''' </summary>
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SHIPPER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CONSIGNEE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NOTIFYPARTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PONUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SERVICECONTRACTNUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SERVICEENQUIRED As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SCACCODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VESSELVOY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ETD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PORTOFLOADING As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PORTOFDISCHARGE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLACEOFDELIVERY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SERVICEINQUIRED As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CARGORECEIPTMODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VOLUMENUMBEREQUIPMENTTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COMMODITY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NUMBERTYPEOFPACKAGE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GROSSWEIGHTMEASUREMENT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REEFERSHIPMENTFORREEFER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FRESHAIREXCHANGEREQUIREMENTS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ventilation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AGRICULTURESHIPMENTS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents STUFFINGPLACE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RETUNRFULLCONTAINER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FREIGHTCHARGES As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SPECIALREQUIREMENTS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SHIPPERCONFIRMATION As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents continued As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box column, so its cells hold Boolean values rather than text like the other
    ''' columns.
    ''' </summary>
    Friend WithEvents approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserUpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateUpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboVesselVoy As System.Windows.Forms.ComboBox

#Region "Public declaration"
    ''' <summary>
    ''' Created once with the form and reused, so each query must close or replace the previous
    ''' result before opening another.
    ''' </summary>
    Dim rsOfficeList As Recordset = New Recordset
    Dim mStatus, mFilter As String
    ''' <summary>
    ''' Public fields, so code outside the form can read or set them, for example after the form
    ''' closes.
    ''' </summary>
    Public blnUpdated As Boolean
    Public mID As String
    Private mCode As String
    Dim ListDepartment As ArrayList
    ''' <summary>
    ''' The SELECT list has no FROM clause and ends with a space, so a FROM and WHERE part can be
    ''' appended directly, e.g. strOfficeSelect &amp; a FROM clause &amp; strOfficeOrder2 gives "...
    ''' DateUpdate FROM ... ORDER BY dateupdate Desc ".
    ''' </summary>
    Const strOfficeSelect As String = "SELECT ID,manhanvien,hoten,gioitinh," & _
                                        "namsinh,diachi,chucvu,bophan,nguoiquanly,ghichu, Editable, Continued, Approve, UserUpdate, DateUpdate "

    ''' <summary>
    ''' Both order fragments begin with a space so they join safely to the end of a query; the
    ''' second puts the most recently updated rows first.
    ''' </summary>
    Const strOfficeOrder1 As String = " ORDER BY hoten Desc "
    Const strOfficeOrder2 As String = " ORDER BY dateupdate Desc "
   
    ''' <summary>
    ''' oTable is Nothing until assigned, while ds starts as an empty DataSet.
    ''' </summary>
    Public oTable As DataTable
    Public ds As DataSet = New DataSet
    Dim mStatusEq As String
    Dim mEquipID As String
    ''' <summary>
    ''' nEquip starts at 0, and oTblEquip starts as an empty table with no columns.
    ''' </summary>
    Dim nEquip As Integer
    Dim oTblEquip As DataTable = New DataTable

#End Region

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because until then every
    ''' control field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class

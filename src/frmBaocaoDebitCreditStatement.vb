' A partial Windows Forms window class that declares a combo box, an "all" check box, the columns
' of a credit grid, and fields for a dataset, USD and VND running totals and six SQL strings kept
' in the class. The constructor runs InitializeComponent, and Dispose frees the designer's
' component container before the base form cleans up.
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.ComponentModel
Imports Excel = Microsoft.Office.Interop.Excel 'add microsoft Excel 12.0 Object library in Menu-Project-add Reference
Imports CrystalDecisions.Windows.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBaocaoDebitCreditStatement
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are WithEvents, so any handler in the class that names one of them in a Handles
    ''' clause is attached or detached whenever the field is assigned.
    ''' </summary>
    Friend WithEvents cboloaihinhdichvu As System.Windows.Forms.ComboBox
    Friend WithEvents chkall As System.Windows.Forms.CheckBox
    Friend WithEvents debitcreditid_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents serviceclientid_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clientid_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents company_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chargeid_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Item_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents currency_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents containertype_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantity_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unitprice_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pricetruocthue_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tigia_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pricenotaxvnd_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taxprice_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pricethue_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents price_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents note_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Both of these are check box columns, so their cells hold Boolean values rather than text
    ''' like the other columns.
    ''' </summary>
    Friend WithEvents paycheck_credit As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Os_credit As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ngay_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngayhoadon_credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents debitcredit As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' The dataset is created empty along with the form and is Public, so code outside the form can
    ''' read or fill it.
    ''' </summary>
    Public dsdataBookingInfor As New DataSet
    ''' <summary>
    ''' The Double totals in these lines are not initialised, so Visual Basic sets each one to 0.
    ''' </summary>
    Dim t1usd, t1vnd, t2usd, t2vnd As Double
    Dim t1usdi, t1vndi, t2usdi, t2vndi As Double
    Dim rowS As Integer
    Dim thanhtoan As Integer = 0
    Dim TongDebitUSDOB, TongDebitVNDOB, TongCreditUSDOB, TongCreditVNDOB As Double
    Dim TongDebitUSDIB, TongDebitVNDIB, TongCreditUSDIB, TongCreditVNDIB As Double
    ''' <summary>
    ''' The query strings stay Nothing until something assigns them.
    ''' </summary>
    Dim sqloutdebit, sqloutcredit, sqlindebit, sqlincredit, sqllogdebit, sqllogcredit As String

    ''' <summary>
    ''' InitializeComponent must run first, because until it does, every control field above is
    ''' still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Nothing check covers a form with no container components, and the disposing test
        ' keeps a finalizer call from touching managed objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form still releases its own handle and
        ' controls.
        MyBase.Dispose(disposing)
    End Sub
End Class

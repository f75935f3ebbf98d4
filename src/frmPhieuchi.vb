' Declares the fields, SQL fragments and controls of a Windows form that works with ADODB
' recordsets and Crystal Reports. Private fields hold working strings and flags. Public fields
' (strQuery, blnUpdated, mPhieuchiId, oTable, ds, BillnumberIN) let other code pass values in or
' read results. The constructor builds the base Form and then the controls. Dispose releases the
' components container before the base class cleans up.
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmPhieuchi
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    Public strQuery As String
    Dim loaiCus As Integer
    ''' <summary>
    ''' In VB.NET the As clause covers every name in the list, so billIBID is a String as well, not
    ''' an Object.
    ''' </summary>
    Dim billIBID, billID As String
    Dim BillobID As String
    Dim logisticsID, solonnhat As String
    ''' <summary>
    ''' As New creates an empty Recordset when the form object is built, so the field starts
    ''' non-Nothing but holds no rows until it is opened.
    ''' </summary>
    Dim rsShipperList As New ADODB.Recordset
    ''' <summary>
    ''' All three names are Strings, for the same reason as billIBID above.
    ''' </summary>
    Dim mStatus, mFilter, SOTT As String
    Public blnUpdated As Boolean
    Public mPhieuchiId As String
    Private giatruocthue As Double = 0
    Private giasauthue As Double = 0
    Public oTable As System.Data.DataTable
    ''' <summary>
    ''' As New gives the form an empty DataSet from the start, so tables can be added without a
    ''' Nothing check.
    ''' </summary>
    Public ds As New DataSet
    Public BillnumberIN As String
    ''' <summary>
    ''' The column list has no FROM or WHERE part, so it becomes a runnable query only after that
    ''' text is appended, followed by one of the ORDER BY constants below.
    ''' </summary>
    Const strCustomerTaxSelect As String = "SELECT PhieuchiID, Phieuchi.customer_id, Company, Address , TaxCode, Sophieuchi,TKNo,tkCo,Ngay,pttt,noidung,sotien,currency,chungtu,billno,nguoinoptien,  Phieuchi.approve,Phieuchi.editable,Phieuchi.continued,Phieuchi.userid,Phieuchi.updatetime "
    ''' <summary>
    ''' Each ORDER BY fragment begins with a space so it can be concatenated straight onto the query
    ''' text; this one puts the highest Sophieuchi first.
    ''' </summary>
    Const strCustomerTaxOrder1 As String = " ORDER BY SoPhieuchi  Desc "
    ''' <summary>
    ''' Puts the most recently updated Phieuchi rows first.
    ''' </summary>
    Const strCustomerTaxOrder2 As String = " ORDER BY Phieuchi.UpdateTime Desc "

    Public Sub New()
        ' The base Form must be set up before InitializeComponent assigns the controls, which stay
        ' Nothing until then.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call; on finalization, managed objects
        ' such as components must not be touched.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base Form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents o9 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents PhieuchiID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Address As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sophieuchi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sohd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mblcarrier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TKNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TKCo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ngay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Chungtu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents noidung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BillNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MethodPayment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sotien As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tigia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nguoinoptien As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thoihanhoantamung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngaydi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngayve As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents loai As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Continued As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Approve is the only check-box column in the grid; every other column shows text.
    ''' </summary>
    Friend WithEvents Approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UpdateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents oRef As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtvesselVoy As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
#End Region
End Class

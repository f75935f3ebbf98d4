' Declares the designer-managed controls and the form-level state of a partial form class built on
' an Office2007Form base. The grid columns, menu item, text boxes and labels are Friend WithEvents
' fields, so any partial part of the class can attach handlers to them with Handles clauses.
' Assigning a new instance to any of these fields moves those handlers to the new object. The
' remaining fields hold state shared by every member of the class across its partial parts. Public
' fields among them can also be read and changed by any code that holds a reference to the form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' FR20 through UpdateTime are column objects only; Friend makes each one reachable from any
    ''' code in the same assembly, not just from this form.
    ''' </summary>
    Friend WithEvents FR20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents W20FR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FR40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents W40FR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CBM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WCBM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SpecialEquipment As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' LocalCargo through SlotExchange, and later Delay, Approve and Editable, are checkbox
    ''' columns, whose cells hold a Boolean-style value by default rather than text, so code reading
    ''' them must not treat them like the text columns around them.
    ''' </summary>
    Friend WithEvents LocalCargo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents EmptyMoving As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SOC As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TransiteCargo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FOBCargo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SlotExchange As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ShippingMarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descriptionOfGood As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxWMainPort As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxWLocal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmptyContainerPlace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NgayCapCont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PackingWay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomsLiquiDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FullReturnContainerPlace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gio1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AMPM1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateClosing1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gio2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AMPM2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateClosing2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GioBD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AMPMBD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirstSendDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SecondSendDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ThirdSendDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents limitedBooking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContactUs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReMarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SpecialRemarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SupplyOrderPlace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentTerm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BookingDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BookingPerson As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Delay As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents lockOrder As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' The container and seal columns come in four numbered pairs, cont1 with Seal1 through Cont4
    ''' with Seal4, and their names differ in letter case from pair to pair.
    ''' </summary>
    Friend WithEvents cont1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Seal1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cont2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents seal2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cont3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Seal3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cont4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Seal4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Editable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UpdateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Being WithEvents, this menu item's Click event can be handled by a Handles clause in any
    ''' partial part of the class.
    ''' </summary>
    Friend WithEvents BookingALVARAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These text boxes and the labels between them are separate from the grid columns above.
    ''' </summary>
    Friend WithEvents txtplaceofreceipt As System.Windows.Forms.TextBox
    Friend WithEvents txtdelivery As System.Windows.Forms.TextBox
    Friend WithEvents txtOTC As System.Windows.Forms.TextBox
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents txtDFC As System.Windows.Forms.TextBox
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents txtDFP As System.Windows.Forms.TextBox
    Friend WithEvents Label132 As System.Windows.Forms.Label

#Region " Declared variables "
    ' biến xác định việc xử lý chuột trên khung chia Grid và Data
    ''' <summary>
    ''' A local or parameter named x in any method of this class hides this field within that
    ''' method; the field starts at 0.
    ''' </summary>
    Private x As Integer
    ''' <summary>
    ''' Like x, y is a plain Integer that starts at 0 and is visible to every partial part of the
    ''' class.
    ''' </summary>
    Private y As Integer

    ' biến index của combo booking
    ' biến rsContainerOutboundNotifyList : chứa dữ liệu của Grid
    ' Biến chỉ trạng thái thêm mới , xóa hay sửa
    Public mStatus As String
    ''' <summary>
    ''' mFilter is Public and starts as Nothing until some code assigns it, so readers must allow
    ''' for Nothing.
    ''' </summary>
    Public mFilter As String
    ''' <summary>
    ''' blnUpdated starts False; being Public, any form holding this instance can set or clear it,
    ''' not just this class.
    ''' </summary>
    Public blnUpdated As Boolean
    ' Biến chứa ID cũ và ID mới : dùng trong trường hợp insert vào database
    ' Biến chứa BOOKINGID
    ''' <summary>
    ''' Private, yet visible to every Partial part of frmContainerOutBoundNotify, not just this
    ''' file; the String starts as Nothing.
    ''' </summary>
    Private CustomerID As String
    ''' <summary>
    ''' Vessel_id, like CustomerID, starts as Nothing, so calling a String method on it before it is
    ''' assigned raises a NullReferenceException.
    ''' </summary>
    Private Vessel_id As String
    ' Biến chứa dòng mouse right click ở Grid
    Private RowCopy As DataRow
    ''' <summary>
    ''' Wait starts at 0 and, being Private, can be changed only by code inside this class.
    ''' </summary>
    Private Wait As Integer
    ''' <summary>
    ''' Dim at class level declares a Private field, so dtp has the same access as Wait and starts
    ''' False.
    ''' </summary>
    Dim dtp As Boolean
    ''' <summary>
    ''' oTable starts as Nothing; being Public, any code holding the form can assign or replace it,
    ''' so members of this class should check it before reading rows.
    ''' </summary>
    Public oTable As DataTable

#End Region
End Class

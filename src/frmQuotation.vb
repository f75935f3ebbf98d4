' Declares the fields of a Windows Form for quotations: grid columns, labels, text boxes, buttons,
' a menu item, combo boxes and radio buttons, plus public and private state for quotation and rate
' identifiers and constant SQL text fragments. Declaring the controls WithEvents lets methods bind
' to their events through Handles clauses.
Imports ADODB
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning any of these WithEvents column fields moves Handles-bound event handlers over to
    ''' the new column object.
    ''' </summary>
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
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtsumSelect As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents txtfindCus As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents txtfindCus1 As System.Windows.Forms.TextBox
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents cboTo As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cmdExitCopy As System.Windows.Forms.Button
    Friend WithEvents cmdOKCopy As System.Windows.Forms.Button
    Friend WithEvents cbofrom As System.Windows.Forms.ComboBox
    Friend WithEvents chkbill As System.Windows.Forms.RadioButton
    Friend WithEvents chkFreight As System.Windows.Forms.RadioButton

    Public FileName As String
    Private mStatus As String
    Private mFilter As String
    Private mStatusRate As String
    Private mStatusRateCredit As String ' dùng để update rate cost credit
    ''' <summary>
    ''' Starts as False, like every Boolean field, until some code sets it.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' These identifiers are held as strings, so an unset one is Nothing rather than an empty
    ''' string or zero.
    ''' </summary>
    Public mQuotationId As String
    Public mRateId As String
    Public mRateCreditId As String
    Public mRateDetailId As String
    ''' <summary>
    ''' Stays Nothing until a DataTable is assigned, so it should be checked before use.
    ''' </summary>
    Public oTable As DataTable

#Region "Constant"
    ''' <summary>
    ''' Trailing spaces let a FROM clause be appended directly without running the words together.
    ''' </summary>
    Const strServiceSelect As String = "SELECT *  "
#End Region

    Private X As Integer
    Private Y As Integer

    '---Sort tree
    Const strServiceOrder1 As String = " ORDER BY ServiceName  Desc "
    ''' <summary>
    ''' Both ORDER BY fragments begin with a space so they can be appended straight after other
    ''' clauses. This one lists rows by UpdateTime, newest first. The previous one sorts by
    ''' ServiceName in descending order.
    ''' </summary>
    Const strServiceOrder2 As String = " ORDER BY UpdateTime Desc "

End Class

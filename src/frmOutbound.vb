' Declares the controls and form-level state of the outbound form: grid columns for credit
' approval with the updating user and date, image-record columns, date pickers, row and work-type
' inputs, buttons and a view context menu. It also holds an ADO recordset, status and ID strings
' named for containers, debits, credits, packages, cash loans and visas, and public flags and text
' fields that other code can read or set. Drawing members come in two parallel sets: positions,
' sizes, brushes and pens, plus a PictureBox array.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports ADODB
Imports System.io
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOutbound
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses, and Friend exposes
    ''' them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents Approvecredit As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents userupdatecredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dateupdatecredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents view As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hinhID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents blob_idHinh As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so inside this form this column field hides the
    ''' imported System.IO.Path class, and Path calls here need the IO.Path qualifier.
    ''' </summary>
    Friend WithEvents path As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtngaypsPhiCredit As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtngaypsPhi As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents txtrow2 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents cborow3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtrow1 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents txtlamviectai As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents cboloaicv As System.Windows.Forms.ComboBox
    Friend WithEvents txtngaycv As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents cbopax As System.Windows.Forms.ComboBox

    Public vitri As Integer
    ''' <summary>
    ''' This is a COM ADO recordset, not an ADO.NET object, and it is Nothing until assigned.
    ''' </summary>
    Dim rsPortList As ADODB.Recordset
    Dim mStatus As String
    Dim mFilter As String
    Dim mStatusHinh As String
    Dim mStatuspackage As String
    Public blnUpdated As Boolean
    Public mID As String
    Public mServiceClientID As String
    Public mHinhID As String
    Public mdebitid As String
    Public mCreditId As String
    Public mLogisticsID As String
    Public mStatusTheodoi As String
    Public mStatusCashLoan As String
    Public mStatusVisa As String
    Private mStatusContainer As String
    Private mStatusDebit As String
    Private mStatusCredit As String
    Private mOutboundContainerID As String
    Private mOutbounddebitID As String
    Private mOutcreditID As String
    Private mTheodoiid As String
    Private mOutboundPackageID As String
    Private mCashLoanID As String
    Private mVisaID As String
    Public mFlag As Integer
    Public mText1 As String
    Public mText2 As String
    Public ds As DataSet
    Dim Mdown As Boolean
    ''' <summary>
    ''' In Visual Basic .NET the As clause applies to every name in the list, so both X and Y are
    ''' Integer.
    ''' </summary>
    Dim X, Y As Integer
  
    ''' <summary>
    ''' Both constants keep spaces at their edges, so concatenating them with other SQL fragments
    ''' keeps the words separated.
    ''' </summary>
    Const strCarrierSelect As String = "SELECT * "
    Const strCarrierOrder1 As String = " ORDER BY shippingline  "
    Public pcx As Integer

    ''' <summary>
    ''' Because it is declared without bounds, the array is Nothing until ReDim or an assignment
    ''' gives it elements.
    ''' </summary>
    Public pcarray() As PictureBox
    Public xp, yp, wid, hgt As Integer
    Public xp1, yp1, wid1, hgt1 As Integer
    ''' <summary>
    ''' Brush is abstract, so these fields accept any concrete brush, such as a SolidBrush.
    ''' </summary>
    Public mau, mau1 As Brush
    Public maupen, maupen1 As Pen

End Class

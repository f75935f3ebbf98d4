' Declares the controls and shared state of a Windows Forms screen for handling outbound records:
' a menu strip of actions, a grid of charge columns, a number and date text box pair, and a second
' grid with one column. The public fields let another form read or set the selected id, the update
' flag and the loaded data. The constructor runs the designer setup, and Dispose releases the
' designer's component container.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmHandlingOutbound_new
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring each control WithEvents lets event handlers with Handles clauses bind to it
    ''' directly.
    ''' </summary>
    Friend WithEvents cmdOK As Button
    Friend WithEvents MenuStrip As MenuStrip
    Friend WithEvents smnuSearch As ToolStripMenuItem
    Friend WithEvents smnuAdd As ToolStripMenuItem
    Friend WithEvents smnuEdit As ToolStripMenuItem
    Friend WithEvents smnudelete As ToolStripMenuItem
    Friend WithEvents smnuExportExcel As ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DebitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CreditToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents smnuExit As ToolStripMenuItem
    ''' <summary>
    ''' Checkprint, checkthanhtoan and approve are check box columns; every other grid column holds
    ''' text.
    ''' </summary>
    Friend WithEvents handlingoutboundID As DataGridViewTextBoxColumn
    Friend WithEvents bl_id As DataGridViewTextBoxColumn
    Friend WithEvents blh_no As DataGridViewTextBoxColumn
    Friend WithEvents hbl As DataGridViewTextBoxColumn
    Friend WithEvents No As DataGridViewTextBoxColumn
    Friend WithEvents Ngay As DataGridViewTextBoxColumn
    Friend WithEvents agencyname As DataGridViewTextBoxColumn
    Friend WithEvents Charge_Code As DataGridViewTextBoxColumn
    Friend WithEvents quantity As DataGridViewTextBoxColumn
    Friend WithEvents Unit As DataGridViewTextBoxColumn
    Friend WithEvents Checkprint As DataGridViewCheckBoxColumn
    Friend WithEvents PriceDebitTruocThue As DataGridViewTextBoxColumn
    Friend WithEvents TaxPriceDebit As DataGridViewTextBoxColumn
    Friend WithEvents priceDebit As DataGridViewTextBoxColumn
    Friend WithEvents PriceCreditTruocthue As DataGridViewTextBoxColumn
    Friend WithEvents TaxPriceCredit As DataGridViewTextBoxColumn
    Friend WithEvents PriceCredit As DataGridViewTextBoxColumn
    Friend WithEvents tax As DataGridViewTextBoxColumn
    Friend WithEvents Remarks As DataGridViewTextBoxColumn
    Friend WithEvents RemarksCredit As DataGridViewTextBoxColumn
    Friend WithEvents Currency As DataGridViewTextBoxColumn
    Friend WithEvents checkthanhtoan As DataGridViewCheckBoxColumn
    Friend WithEvents ngaythanhtoan As DataGridViewTextBoxColumn
    Friend WithEvents chungtuthanhtoan As DataGridViewTextBoxColumn
    Friend WithEvents Soptpc As DataGridViewTextBoxColumn
    Friend WithEvents editable As DataGridViewTextBoxColumn
    Friend WithEvents continued As DataGridViewTextBoxColumn
    Friend WithEvents approve As DataGridViewCheckBoxColumn
    Friend WithEvents userid As DataGridViewTextBoxColumn
    Friend WithEvents updatetime As DataGridViewTextBoxColumn
    Friend WithEvents Button1 As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents txtNo As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtngay As TextBox
    Friend WithEvents dgdNumber As DataGridView
    Friend WithEvents so As DataGridViewTextBoxColumn

    ''' <summary>
    ''' The recordset is created at declaration, so it is never Nothing once the form exists.
    ''' </summary>
    Dim rsPortList As ADODB.Recordset = New ADODB.RecordsetClass

    ''' <summary>
    ''' Both strings start as Nothing until code assigns them.
    ''' </summary>
    Dim mStatus As String
    Dim mFilter As String

    ''' <summary>
    ''' blnUpdated starts False, so it reads True only after code sets it.
    ''' </summary>
    Public blnUpdated As Boolean
    Public frmCommissionOutbound As String
    Public mHandlingOutboundId As String
    ''' <summary>
    ''' oTable stays Nothing until assigned, while ds is created with the form and is always
    ''' available.
    ''' </summary>
    Public oTable As System.Data.DataTable
    Public ds As New System.Data.DataSet


    ''' <summary>
    ''' The trailing space lets a column list be appended directly after SELECT.
    ''' </summary>
    Const strCarrierSelect As String = "SELECT  "

    ''' <summary>
    ''' The leading space keeps the clause separate when appended to a query, and desc puts the most
    ''' recently updated rows first.
    ''' </summary>
    Const strCarrierOrder1 As String = " ORDER BY handlingoutbound.updatetime  desc"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, and only if the container
        ' was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class

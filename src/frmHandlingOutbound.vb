' Holds the designer-side half of a DotNetBar Office 2007-styled form: grid column fields, an
' ADODB recordset, shared state fields and two SQL text fragments, plus construction and disposal.
' The constructor calls InitializeComponent, and Dispose releases the components container before
' the base form cleans up.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmHandlingOutbound
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these columns' events.
    ''' </summary>
    Friend WithEvents TaxPriceCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckPrint As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarksCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents continued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckThanhToan As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ngayThanhToan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChungtuThanhToan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SoPTPC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents userid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents updatetime As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Created with New at declaration, so the recordset object exists before any code opens it.
    ''' </summary>
    Private rsPortList As New ADODB.Recordset
    Dim mStatus As String
    Dim mFilter As String
    Public blnUpdated As Boolean

    Public mHandlingOutboundId As String
    Public oTable As DataTable
    Public ds As New DataSet
    Public AllBill As String
    Const strCarrierSelect As String = "SELECT  "
    ''' <summary>
    ''' The ORDER BY text sorts handlingoutbound rows by updatetime, newest first. It begins with a
    ''' space so it can be concatenated onto preceding query text without merging words.
    ''' </summary>
    Const strCarrierOrder1 As String = " ORDER BY handlingoutbound.updatetime  desc"

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when no components were added, so the check avoids a null call.
        ' When disposing is False, the finalizer is running and managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released.
        MyBase.Dispose(disposing)
    End Sub
End Class

' Defines part of a tax invoice form: disposal of its designer component container, its per-form
' state fields, and SQL fragments for reading tax invoice rows. The SELECT constant has no FROM
' clause, so it is only a column list meant to be joined with a table clause and one of the two
' ORDER BY constants.
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports System.Data.SqlClient
Imports System.Data
Imports System.IO.StringReader
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports
Imports System.Drawing.Printing.PrintDocument
Imports System.ComponentModel
Imports System.Threading
Imports System.ComponentModel.Design
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTaxInvoice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing when the designer added no components, and it is
        ' only released on explicit disposal, not from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in every case, whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Mdown As Boolean = False
    Private X As Integer
    Private Y As Integer
    Dim rsShipperList As New ADODB.Recordset
    Dim mStatus As String
    Dim mFilter As String
    Public blnUpdated As Boolean
    Public mTaxInvoiceId As String
    Public oTable As DataTable
    Public ds As New DataSet
    Public BillnumberIN As String
    ''' <summary>
    ''' Columns shared with a joined table are qualified with taxinvoice to avoid ambiguity.
    ''' </summary>
    Const strCustomerTaxSelect As String = "SELECT TaxinvoiceId, taxinvoice.customer_id, Company, Address " _
 & ", TaxCode,Exchange, serialNo,billnumber,InvoiceNo, VAT,VATShow,[Dateinvoice],chungtu,MethodPayment,directorSign,customerSign " _
 & ",huy,lydohuy" _
 & ",  taxinvoice.approve,taxinvoice.editable,taxinvoice.continued,taxinvoice.userid,taxinvoice.updatetime "
    Const strCustomerTaxOrder1 As String = " ORDER BY SerialNo  Desc "
    ''' <summary>
    ''' Alternative sort that lists the most recently updated invoices first, instead of by serial
    ''' number.
    ''' </summary>
    Const strCustomerTaxOrder2 As String = " ORDER BY taxinvoice.UpdateTime Desc "
    Dim masterbill As String

    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist before any other code uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class

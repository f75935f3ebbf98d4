' Declares a Windows Forms window whose controls include a summary grid, date-range pickers,
' branch and agency combo boxes, checkboxes and a web browser, plus form-level state: a public
' DataSet, running Double totals and SQL text fields. The constructor builds the controls and
' Dispose releases the component container before handing off to the base form.
Imports Microsoft.VisualBasic.Compatibility
Imports DALNOREL.NguyenTac
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmGraphOutbound
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txttong2 As System.Windows.Forms.TextBox
    Friend WithEvents txttong1 As System.Windows.Forms.TextBox
    Friend WithEvents dgdGrid_Sum As System.Windows.Forms.DataGridView
    Friend WithEvents txtFreezeCol As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbobranch As System.Windows.Forms.ComboBox
    Friend WithEvents chkFromTo As System.Windows.Forms.CheckBox
    Friend WithEvents chkThanhtoan As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtpto As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboagencyname As System.Windows.Forms.ComboBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' These typed columns pair debit and credit amounts, each with three figures, alongside
    ''' customer, company and month columns.
    ''' </summary>
    Friend WithEvents customerid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Month As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thanhtiendebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tienthuedebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tongtiendebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thanhtiencredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tienthuecredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tongtienCredit As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Public and created with the form, so other code can read or fill it without a null check.
    ''' </summary>
    Public dsdataBookingInfor As New DataSet
    ''' <summary>
    ''' Double fields start at 0 and persist across calls, so any accumulation into them carries
    ''' over unless reset.
    ''' </summary>
    Dim t1usd, t1vnd, t2usd, t2vnd As Double
    Dim t1usdi, t1vndi, t2usdi, t2vndi As Double
    Dim rowS As Integer
    ''' <summary>
    ''' Starts at 0 when the form is created.
    ''' </summary>
    Dim thanhtoan As Integer = 0
    Dim TongDebitUSDOB, TongDebitVNDOB, TongCreditUSDOB, TongCreditVNDOB As Double
    Dim TongDebitUSDIB, TongDebitVNDIB, TongCreditUSDIB, TongCreditVNDIB As Double
    Dim sqloutdebit, sqloutcredit, sqlindebit, sqlincredit, sqllogdebit, sqllogcredit As String

    ''' <summary>
    ''' InitializeComponent must run before any control field is used; until then those fields are
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips the container when it was never created, and nothing is disposed on the
        ' finalizer path where disposing is False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base Form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class

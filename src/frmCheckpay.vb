Imports System.Data.SqlClient
Imports System.String
Imports Microsoft.Office
Imports System.Runtime.InteropServices.Marshal
Imports System.Reflection.Missing
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCheckpay
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents NoteCredit2IB As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Public and created with the form, so an empty DataSet exists before any code fills it and is
    ''' reachable from outside the form.
    ''' </summary>
    Public dsdataBookingInfor As New DataSet
    ''' <summary>
    ''' Double fields start at 0 without an initializer; only thanhtoan states its zero explicitly.
    ''' </summary>
    Dim t1usd As Double
    Dim t1vnd As Double
    Dim t2usd As Double
    Dim t2vnd As Double
    Dim t1usdi As Double
    Dim t1vndi As Double
    Dim t2usdi As Double
    Dim t2vndi As Double
    Dim rowS As Integer
    Dim thanhtoan As Integer = 0
    Dim TongDebitUSDOB As Double
    Dim TongDebitVNDOB As Double
    Dim TongCreditUSDOB As Double
    Dim TongCreditVNDOB As Double
    Dim TongDebitUSDIB As Double
    Dim TongDebitVNDIB As Double
    Dim TongCreditUSDIB As Double
    Dim TongCreditVNDIB As Double

    ''' <summary>
    ''' InitializeComponent runs first because it creates the controls the form's other members
    ''' refer to.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added none; managed objects are released only
        ' when disposing is True.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class

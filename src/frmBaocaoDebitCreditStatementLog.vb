' A Windows Forms window that holds an agency combo box, a cancel button and USD and VND sum text
' boxes, plus Double totals for debit and credit amounts; its constructor builds the controls, and
' Dispose releases the designer's component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBaocaoDebitCreditStatementLog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, managed components are left alone; the Nothing check covers a
        ' form without container components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in either case.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboagencyname As System.Windows.Forms.ComboBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents TXTSUMUSD As System.Windows.Forms.TextBox
    Friend WithEvents TXTSUMVND As System.Windows.Forms.TextBox

    Public dsdataBookingInfor As New DataSet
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
    ''' <summary>
    ''' These totals start at zero, the Visual Basic default for Double fields.
    ''' </summary>
    Dim TongDebitUSDOB As Double
    Dim TongDebitVNDOB As Double

    Dim TongCreditUSDOB As Double
    Dim TongCreditVNDOB As Double

    Dim TongDebitUSDIB As Double
    Dim TongDebitVNDIB As Double

    Dim TongCreditUSDIB As Double
    Dim TongCreditVNDIB As Double

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents controls exist before use.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class

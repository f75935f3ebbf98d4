' Partial designer-side definition of a Windows Form whose constructor builds its controls, whose
' Dispose override releases the designer component container, and which declares a shared DataSet
' plus Double and Integer fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckPayLog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before any control on the form is touched, since it creates
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal and when a container exists; the
        ' finalizer path skips them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases so the form's own handle is freed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents creditvnd_ As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Khai bao bien"

    ''' <summary>
    ''' Created with the form, so it is never Nothing when first read.
    ''' </summary>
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
    ''' <summary>
    ''' Set to 0 explicitly; the other numeric fields also start at 0 by default.
    ''' </summary>
    Dim thanhtoan As Integer = 0
    Dim TongDebitUSDOB As Double
    Dim TongDebitVNDOB As Double
    Dim TongCreditUSDOB As Double
    Dim TongCreditVNDOB As Double
    Dim TongDebitUSDIB As Double
    Dim TongDebitVNDIB As Double
    Dim TongCreditUSDIB As Double
    Dim TongCreditVNDIB As Double

#End Region

End Class

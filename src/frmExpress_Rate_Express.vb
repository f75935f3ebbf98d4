' Partial Windows Forms class that declares a form's controls and a form-level file name, builds
' the form in its constructor, and releases its component container when the form is disposed.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility.VB6
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class frmExpress_Rate_Express
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    ''' <summary>
    ''' The text boxes come in sets of three sharing a suffix (6, 7, 8 and E), each set having a
    ''' from, a to and a percent box.
    ''' </summary>
    Friend WithEvents txtpercent8 As System.Windows.Forms.TextBox
    Friend WithEvents txtto8 As System.Windows.Forms.TextBox
    Friend WithEvents txtpercent7 As System.Windows.Forms.TextBox
    Friend WithEvents txtfrom8 As System.Windows.Forms.TextBox
    Friend WithEvents txtto7 As System.Windows.Forms.TextBox
    Friend WithEvents txtfrom7 As System.Windows.Forms.TextBox
    Friend WithEvents txtpercent6 As System.Windows.Forms.TextBox
    Friend WithEvents txtto6 As System.Windows.Forms.TextBox
    Friend WithEvents txtfrom6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents prbExport As System.Windows.Forms.ProgressBar
    Friend WithEvents txtpercentE As System.Windows.Forms.TextBox
    Friend WithEvents txttoE As System.Windows.Forms.TextBox
    Friend WithEvents txtfromE As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents cbotile As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button

    ''' <summary>
    ''' Declared at form level, so its value lasts for the form's lifetime rather than for a single
    ''' call.
    ''' </summary>
    Dim FileName As String

    ''' <summary>
    ''' InitializeComponent runs first so the designer setup is done before anything else touches
    ''' the WithEvents control fields.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose, and the Nothing check guards
        ' against a container that was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases so the form's own resources are still released.
        MyBase.Dispose(disposing)
    End Sub
End Class

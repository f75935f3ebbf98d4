' Declares the form's shared state (an ADODB recordset, two DataTables, a DataSet, and public flag
' and text values), a constructor that calls InitializeComponent, and disposal of the components
' container.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32


Partial Public Class frmCourierDocumnet
    Inherits System.Windows.Forms.Form

#Region "Khai bao bien su dung"

    Dim rsPortList As New ADODB.Recordset
    Public mFlag As Integer = 0
    Public mText1 As String = ""
    Public mText2 As String = ""
    Dim oTblEquip As DataTable = New DataTable
    Dim otblHinh As DataTable = New DataTable
    Public ds As New DataSet
    Dim Mdown As Boolean = False
    Dim trongluong As Double = 0
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on an explicit Dispose call; when disposing is
        ' False, only the base class cleanup runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class

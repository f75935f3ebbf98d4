' Builds the form through its designer setup, releases designer components on disposal, and holds
' form-level state: an ADO recordset, a dataset, two data tables and public flag and text values.
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmInbound
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True; the null check covers a form that
        ' has no designer components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base dispose always runs, whether or not components were released.
        MyBase.Dispose(disposing)
    End Sub

    Private rsPortList As ADODB.Recordset = New ADODB.RecordsetClass
#End Region

    Public mFlag As Integer = 0
    Public mText1 As String = ""
    Public mText2 As String = ""
    Public ds As New DataSet
    Private Mdown As Boolean = False
    Private oTblEquip As New DataTable()
    Private otblHinh As New DataTable()

End Class

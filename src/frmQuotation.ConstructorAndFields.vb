' Declares fields shared by the form's partial class files, plus a constructor and Dispose that
' build and release the designer components.
Imports System.Data.OleDb
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports


Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private rsPortList As ADODB.Recordset = New ADODB.RecordsetClass
    Public ds As New DataSet
    Dim oTblEquip As New DataTable
    Dim otblHinh As New DataTable
    Dim Mdown As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run here so the designer's controls exist before other code uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container may be Nothing, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

End Class

Imports System
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Management

Partial Public Class frmLogistics
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region
End Class

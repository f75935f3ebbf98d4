#Region " Imports "

Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Windows.Forms
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

#End Region

Partial Public Class frmFreightTariff
    Inherits System.Windows.Forms.Form

End Class

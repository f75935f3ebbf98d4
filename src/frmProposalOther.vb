' Declares form-level state (status and filter text, an update flag, a record id) and SQL
' fragments for selecting charge rows, sorted by code or by newest update.
Imports dotnetCharting.WinForms
Imports DALNOREL.DALNORELDiagram
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DALNOREL.ModuleAPI
Imports DALNOREL.ModModuleFunction
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProposalOther
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private mStatus As String
    Private mFilter As String
    Public blnUpdated As Boolean
    ''' <summary>
    ''' The trailing space keeps any text appended to the select list separated from it.
    ''' </summary>
    Const strChargeSelect = "SELECT Charge_ID, Charge_CODE, Charge , Approve, Continued, Editable, UserId, Updatetime "
    Const strChargeOrder1 = " ORDER BY Charge_CODE  "
    ''' <summary>
    ''' Descending order puts the most recently updated rows first.
    ''' </summary>
    Const strChargeOrder2 = " ORDER BY UpdateTime Desc "
    Public m_id As String


End Class

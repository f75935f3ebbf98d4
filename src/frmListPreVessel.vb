' Designer-generated part of a Windows form that holds the state for a pre-vessel list: an ADODB
' recordset, status and filter strings, public result fields, a dataset and fixed SQL text, along
' with construction and disposal.
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports ADODB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmListPreVessel
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Parameters"
    Dim rsPreVesselList As New ADODB.Recordset
    Dim mStatus As String
    Dim mFilter As String
    Public blnUpdated As Boolean
    Public mPreVesselId As String
    Public oTable As DataTable
    Public ds As New DataSet
    ''' <summary>
    ''' Holds only the column list, so a FROM clause and one of the ORDER BY constants below must be
    ''' appended to it.
    ''' </summary>
    Private Const strPreVesselSelect As String = "SELECT PRE_VESSEL_ID, PRE_VESSEL_CODE, PRE_VESSEL , PRE_VESSEL_VOYAGE , NATIONALITY , CALL_SIGN , BUILD , CLASS , PUMP_CAPACITY , SDWT, GRT, NRT, LOA, BM, DRAFT, TEL, FAX, TELEX, MOBILE, EMAIL, Approve, Continued, Editable, UserId, Updatetime "
    ''' <summary>
    ''' There are two alternative sort orders: highest code first, or most recently updated first.
    ''' </summary>
    Private Const strPreVesselOrder1 As String = " ORDER BY PRE_VESSEL_CODE  Desc "
    Private Const strPreVesselOrder2 As String = " ORDER BY UpdateTime Desc "
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not during finalization, and only
        ' when the container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class

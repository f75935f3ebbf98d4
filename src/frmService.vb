' Declares the shared part of a Windows form: grid column fields, form-level state, SQL text
' fragments, construction and disposal. The constructor has the designer build the controls, and
' Dispose releases the designer's component container before handing off to the base Form. Public
' fields and the DataSet are reachable from outside the form, so other code can read or set them.
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmService
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These grid columns are declared WithEvents, so event handlers in the class can attach to
    ''' them with Handles clauses.
    ''' </summary>
    Friend WithEvents Agency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PODName1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShippingLine1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GP20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GP40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HC40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HC45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RF20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RF40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RH40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OT20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OT40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FR20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FR40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CBM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Min As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents a45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d250 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d300 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d500 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d1000 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Editable1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Approve1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Continued1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserId1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Updatetime1 As System.Windows.Forms.DataGridViewTextBoxColumn

    Public FileName As String
    ''' <summary>
    ''' This recordset is created when the form is constructed, so it is never Nothing while the
    ''' form exists.
    ''' </summary>
    Private rsPortList As New ADODB.Recordset
    Dim mStatus As String
    Dim mFilter As String
    Dim mStatusRate As String
    Public blnUpdated As Boolean
    Public mServiceId As String
    Public mRateId As String
    Public mRateDetailId As String
    ''' <summary>
    ''' oTable and ds are public, so code outside the form can reach the same table and DataSet the
    ''' form holds.
    ''' </summary>
    Public oTable As DataTable
    Public ds As New DataSet

    ''' <summary>
    ''' The SELECT fragment still needs FROM and any WHERE text after it, and one of the two ORDER
    ''' BY constants must come last. The first sorts by ServiceName and the second by UpdateTime,
    ''' both descending.
    ''' </summary>
    Const strServiceSelect As String = "SELECT *  "
    Const strServiceOrder1 As String = " ORDER BY ServiceName  Desc "
    Const strServiceOrder2 As String = " ORDER BY UpdateTime Desc "

    ''' <summary>
    ''' InitializeComponent must run before any code touches the form's controls, because it is what
    ''' creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is True, the call came from an explicit Dispose and the container is
        ' released. The container can be Nothing if the designer added no components to it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the Form's own resources are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub

End Class

' Designer-generated part of a form that shows charge records in a grid whose columns come in
' 20/40 pairs, plus an approval checkbox column, user and update-time columns, and a search box
' with a button. It also holds the form's data state: an ADODB recordset and a DataSet created
' with the form, public fields other code can set or read, and SQL fragments for building a charge
' query. The constructor builds the controls, and Dispose releases the designer's component
' container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProposalFCL
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each charge amount column is declared twice, with suffix 20 and 40. WithEvents lets handlers
    ''' attach to a column through Handles clauses.
    ''' </summary>
    Friend WithEvents _2surrender20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2surrender40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2thc20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2thc40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2ebs20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2ebs40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2customsFee20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2customsFee40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2billFee20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2billFee40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3numberofctnr20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3numberofctnr40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3customs20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3customs40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3delivery20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3delivery40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3lift20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3lift40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3cleaningfee20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3cleaningfee40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3thc20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3thc40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3cic20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3cic40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents handling20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents handling40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents do20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents do40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomsFee20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomsFee40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Continued As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Approve is the only checkbox column here, so its cell values are check states rather than
    ''' text.
    ''' </summary>
    Friend WithEvents Approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UpdateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtfind As System.Windows.Forms.TextBox

    Private ChargeLanh As Boolean = False
    Private index As Integer = 0
    ''' <summary>
    ''' The recordset is created with the form but stays closed until code opens it.
    ''' </summary>
    Private rsChargeList As New ADODB.Recordset
    ''' <summary>
    ''' These public fields are how other forms pass values in or read results back.
    ''' </summary>
    Public blnUpdated As Boolean
    Private mStatus As String
    Private mFilter As String
    Public m_id As String
    Public ds As New DataSet
    ''' <summary>
    ''' This holds only the column list, with no FROM, WHERE or ORDER BY. Callers must append those.
    ''' Its trailing space and the leading space of each order constant keep the joined SQL tokens
    ''' apart.
    ''' </summary>
    Private Const strChargeSelect As String = "SELECT Charge_ID, Charge_CODE, Charge , Approve, Continued, Editable, UserId, Updatetime "

    ''' <summary>
    ''' There are two sort choices: by charge code ascending, or by newest update first.
    ''' </summary>
    Private Const strChargeOrder1 As String = " ORDER BY Charge_CODE  "
    Private Const strChargeOrder2 As String = " ORDER BY UpdateTime Desc "


    ''' <summary>
    ''' InitializeComponent must run before any control field is used, since it creates them.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so managed components are
        ' left alone. The Nothing check covers forms with no designer components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class

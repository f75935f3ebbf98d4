' Designer-side declaration of the main window, an Office2007Form subclass holding menu items, a
' timer, a tooltip, a rich text box and shared data fields. The constructor builds the controls
' through InitializeComponent, and Dispose releases the designer's component container before
' handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmMain
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared Public and without WithEvents, so other code can reach it, but its events cannot be
    ''' bound with Handles clauses.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class attach to these menu items;
    ''' the names, including the Vietnamese ones, are kept as they stand.
    ''' </summary>
    Friend WithEvents AlarmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Because it is WithEvents, a Tick handler can be bound with Handles.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents QContainerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChargeDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents frmAdmin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DebitCreditStatementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteModifyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListThongbao As System.Windows.Forms.RichTextBox
    Friend WithEvents ShipmentFollowDOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModifyTableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NationalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CơQuanPhátHànhThịThựcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MụcĐíchNhậpCảnhToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents reportsoluongkhach As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LợiNhuậnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCongvan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThêmCôngVănToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThêmKháchVàoCôngVănToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TJToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Nothing here assigns a value, so this and ds stay Nothing until other code sets them.
    ''' </summary>
    Public otable As DataTable
    Public ds As DataSet

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this member by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed parts are released only when Disposing is True; the base call below runs either
        ' way.
        If Disposing Then
            ' Guards against components being Nothing when no component needed the container.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

End Class

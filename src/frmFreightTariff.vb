' Declares the controls and working fields of a freight tariff form organised under region
' prefixes (EUR, WUS, AME, AUS, CAN) and a tab page per region code. For each region prefix there
' are rate inputs for seven container sizes (20GP, 40GP, 40HC, 45HC, 20RF, 40RF, 40RH), POL and
' POD inputs, a date picker, a market code box and action buttons. A menu strip offers Insert,
' Edit, Delete and Exit, and an EUR grid lists rates with user, update time and approval columns.
' One private set of string fields, not one per region, holds a status and a copy of each tariff
' value, so whichever region is being worked on shares them.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFreightTariff
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents on every control lets methods elsewhere in this partial class attach to its
    ''' events with Handles clauses; Friend exposes the control to any code in the same assembly.
    ''' </summary>
    Friend WithEvents grpWUSTariff As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' The WUS rate boxes are numbered TextBox1 to TextBox7 rather than named by container size, so
    ''' which box holds which rate is fixed only by layout and by the handlers that read them.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' WUS and AME take POD and POL from combo boxes, while AUS, CAN and the second WUS set use
    ''' plain text boxes, so code reading these values must treat the two control types differently.
    ''' </summary>
    Friend WithEvents cboWUSPOD As System.Windows.Forms.ComboBox
    Friend WithEvents cboWUSPOL As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' The picker yields a DateTime, whereas the private dtpDate field below holds text, so a
    ''' conversion is needed when the value is copied across.
    ''' </summary>
    Friend WithEvents dtpWUSDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents txtWUSMarketCode As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' Only an OK button is declared for this WUS set and for AME; AUS and CAN each also declare a
    ''' Cancel button.
    ''' </summary>
    Friend WithEvents cmdWUSOk As System.Windows.Forms.Button
    Friend WithEvents grpAMETariff As System.Windows.Forms.GroupBox
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    ''' <summary>
    ''' AME repeats the WUS pattern with numbered boxes TextBox83 to TextBox89 for its seven
    ''' container rates.
    ''' </summary>
    Friend WithEvents TextBox83 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox84 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox85 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox86 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox87 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox88 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox89 As System.Windows.Forms.TextBox
    Friend WithEvents cboAMEPOD As System.Windows.Forms.ComboBox
    Friend WithEvents cboAMEPOL As System.Windows.Forms.ComboBox
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents dtpAMEDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox90 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox91 As System.Windows.Forms.TextBox
    Friend WithEvents txtAMEMarketCode As System.Windows.Forms.TextBox
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents cmdAMEOk As System.Windows.Forms.Button
    ''' <summary>
    ''' The four menu items are the entry points for inserting, editing and deleting tariff rows and
    ''' for closing the form; their handlers are what read the region inputs.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents InsertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Eleven region tab pages are declared for TabControl1, but rate inputs exist here only for
    ''' EUR, WUS, AME, AUS and CAN; EUS, AFR, IND, MED, SEA, CHI and Mid have no input fields of
    ''' their own.
    ''' </summary>
    Friend WithEvents TabEUS As System.Windows.Forms.TabPage
    Friend WithEvents TabAFR As System.Windows.Forms.TabPage
    Friend WithEvents TabIND As System.Windows.Forms.TabPage
    Friend WithEvents TabMED As System.Windows.Forms.TabPage
    Friend WithEvents TabSEA As System.Windows.Forms.TabPage
    Friend WithEvents TabCHI As System.Windows.Forms.TabPage
    Friend WithEvents TabMid As System.Windows.Forms.TabPage
    Friend WithEvents TabAUS As System.Windows.Forms.TabPage
    Friend WithEvents TabCan As System.Windows.Forms.TabPage
    Friend WithEvents TabWUS As System.Windows.Forms.TabPage
    Friend WithEvents TabEUR As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Only EUR is given a grid in these declarations; its columns are the EURGP20 to EURApprove
    ''' fields below.
    ''' </summary>
    Friend WithEvents dgdEUR As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' Each of AUS, CAN, EUR and WUS has a second group box alongside its tariff group, so a
    ''' region's inputs may be split across two containers.
    ''' </summary>
    Friend WithEvents AUSFraupdate As System.Windows.Forms.GroupBox
    Friend WithEvents grpAUSTariff As System.Windows.Forms.GroupBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' The AUS rate boxes are declared from 40RH down to 20GP, the reverse of the container order
    ''' used by the private fields, so declaration order cannot be relied on to map boxes to sizes.
    ''' </summary>
    Friend WithEvents AUStxt40RH As System.Windows.Forms.TextBox
    Friend WithEvents AUStxt40RF As System.Windows.Forms.TextBox
    Friend WithEvents AUStxt20RF As System.Windows.Forms.TextBox
    Friend WithEvents AUStxt45HC As System.Windows.Forms.TextBox
    Friend WithEvents AUStxt40HC As System.Windows.Forms.TextBox
    Friend WithEvents AUStxt40GP As System.Windows.Forms.TextBox
    Friend WithEvents AUStxt20GP As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents AUSdtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents AUStxtPOD As System.Windows.Forms.TextBox
    Friend WithEvents AUStxtPOL As System.Windows.Forms.TextBox
    Friend WithEvents AUStxtMarketCode As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents cmdAUSCancel As System.Windows.Forms.Button
    Friend WithEvents cmdAUSOk As System.Windows.Forms.Button
    Friend WithEvents CANFraupdate As System.Windows.Forms.GroupBox
    Friend WithEvents grpCANTariff As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    ''' <summary>
    ''' The CAN rate boxes carry the same size suffixes as AUS and EUR, so code copying a region's
    ''' rates can match them by suffix.
    ''' </summary>
    Friend WithEvents CANtxt40RH As System.Windows.Forms.TextBox
    Friend WithEvents CANtxt40RF As System.Windows.Forms.TextBox
    Friend WithEvents CANtxt20RF As System.Windows.Forms.TextBox
    Friend WithEvents CANtxt45HC As System.Windows.Forms.TextBox
    Friend WithEvents CANtxt40HC As System.Windows.Forms.TextBox
    Friend WithEvents CANtxt40GP As System.Windows.Forms.TextBox
    Friend WithEvents CANtxt20GP As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents CANdtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents CANtxtPOD As System.Windows.Forms.TextBox
    Friend WithEvents CANtxtPOL As System.Windows.Forms.TextBox
    Friend WithEvents CANtxtMarketCode As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cmdCANCancel As System.Windows.Forms.Button
    Friend WithEvents cmdCANOk As System.Windows.Forms.Button
    ''' <summary>
    ''' This second WUS set duplicates date, POD, POL and market code inputs with the named prefix
    ''' style, alongside dtpWUSDate, cboWUSPOD, cboWUSPOL and txtWUSMarketCode in the numbered set.
    ''' </summary>
    Friend WithEvents WUSFraupdate As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents WUSdtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents WUStxtPOD As System.Windows.Forms.TextBox
    Friend WithEvents WUStxtPOL As System.Windows.Forms.TextBox
    Friend WithEvents WUStxtMarketCode As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents EURFraupdate As System.Windows.Forms.GroupBox
    Friend WithEvents grpEURTariff As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EURtxt40RH As System.Windows.Forms.TextBox
    Friend WithEvents EURtxt40RF As System.Windows.Forms.TextBox
    Friend WithEvents EURtxt20RF As System.Windows.Forms.TextBox
    Friend WithEvents EURtxt45HC As System.Windows.Forms.TextBox
    Friend WithEvents EURtxt40HC As System.Windows.Forms.TextBox
    Friend WithEvents EURtxt40GP As System.Windows.Forms.TextBox
    Friend WithEvents EURtxt20GP As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The grid columns follow the container order 20GP, 40GP, 40HC, 45HC, 20RF, 40RF, 40RH, then
    ''' the user, the update time and an approval flag.
    ''' </summary>
    Friend WithEvents EURGP20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EURGP40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EURHC40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EURHC45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EURRF20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EURRF40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EURRH40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EURUserID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EURUpdateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box column, so each row's approval is a true or false cell value rather than text.
    ''' </summary>
    Friend WithEvents EURApprove As System.Windows.Forms.DataGridViewCheckBoxColumn

#Region "Variables"
    ''' <summary>
    ''' Status of the form as a free string; its permitted values are set wherever it is assigned,
    ''' so comparisons against it must use exactly those strings.
    ''' </summary>
    Private mStatus As String
    ''' <summary>
    ''' Holds the tariff date as text, so any date arithmetic or database parameter needs it parsed
    ''' back into a date first.
    ''' </summary>
    Private dtpDate As String
    ''' <summary>
    ''' VB identifiers are case-insensitive, so this field can be referenced as txtPOL as well.
    ''' </summary>
    Private txtPOl As String
    Private txtPOD As String
    ''' <summary>
    ''' The seven rate fields mirror the seven container suffixes on the text boxes and grid
    ''' columns; being strings, they carry no numeric check, and an empty box yields an empty string
    ''' rather than zero.
    ''' </summary>
    Private txt20GP As String
    Private txt40GP As String
    Private txt40HC As String
    Private txt45HC As String
    Private txt20RF As String
    Private txt40RF As String
    ''' <summary>
    ''' These fields are Private and single-valued, so switching between regions overwrites them;
    ''' whoever relies on them must repopulate them from the active region's controls first.
    ''' </summary>
    Private txt40RH As String

#End Region
End Class

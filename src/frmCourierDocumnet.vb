' Declares the fields of a Windows Forms window: the controls it holds and a set of form-level
' state variables that its other partial parts work with. Each control is a Friend WithEvents
' field, so handlers that use Handles clauses elsewhere in the partial class attach to whatever
' control the field currently holds, and code anywhere in the assembly can reach it. The controls
' include a DataGridView whose columns are typed fields, a context menu with its items, and groups
' of text boxes named in kg and price pairs for a debit side and a credit side. The state fields
' come after the controls. Public ones can be read and set by any code holding a reference to the
' form, and Dim ones stay private to the class. Nothing here assigns them, so they start at their
' type defaults. The Imports make OleDb, SqlClient, classic ADODB and Office interop types
' available by short name in this file only.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ADODB
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCourierDocumnet
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes reassigning any of these fields move its Handles-bound handlers from the
    ''' old control to the new one. Setting a field to Nothing detaches them, and a later
    ''' event-driven call that touches the field will then throw.
    ''' </summary>
    Friend WithEvents txtCuocphicredit As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtzoneCredit As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbopriceCredit As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboPricedebit As System.Windows.Forms.ComboBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents txtETD As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dtpETD As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtnoidi As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The grid's columns are the DataGridView column fields declared further down. Code that reads
    ''' cells by column name depends on those names staying as declared.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' AddToolStripMenuItem, EditToolStripMenuItem, DeleteToolStripMenuItem,
    ''' PrintToolStripMenuItem, ExportToolStripMenuItem and the Debit, Credit and FormBill items are
    ''' separate fields. Each one needs its own handler.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents DebitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormBillToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents chkclose As System.Windows.Forms.CheckBox
    Friend WithEvents cbomahang As System.Windows.Forms.ComboBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbokhachhangDebit As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtnhacungcap As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cbokhachhangcredit As System.Windows.Forms.ComboBox
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' chkBangke and chkDebitnote are RadioButtons despite the chk prefix, so they are not
    ''' CheckBoxes. With AutoCheck on and a shared parent container, checking one clears the other.
    ''' Code should read Checked on them rather than expect CheckState.
    ''' </summary>
    Friend WithEvents chkBangke As System.Windows.Forms.RadioButton
    Friend WithEvents chkDebitnote As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The kg and price boxes run in pairs numbered 1 to 8 plus a fix pair, with a parallel set
    ''' suffixed credit. Code that walks them has to name each field, because no array or collection
    ''' groups them.
    ''' </summary>
    Friend WithEvents txtKgfix As System.Windows.Forms.TextBox
    Friend WithEvents txtpriceFix As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp1 As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep6 As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp6 As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep5 As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp5 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The fourth price box is spelled ttpricep4, as is ttpricep4credit later, so a search for
    ''' txtpricep4 will not find either.
    ''' </summary>
    Friend WithEvents ttpricep4 As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp4 As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep3 As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp3 As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep2 As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp2 As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep1 As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep8 As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp8 As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep7 As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp7 As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep8credit As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp8credit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep7credit As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp7credit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep6credit As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp6credit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep5credit As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp5credit As System.Windows.Forms.TextBox
    Friend WithEvents ttpricep4credit As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp4credit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep3credit As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp3credit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep2credit As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp2credit As System.Windows.Forms.TextBox
    Friend WithEvents txtpricep1credit As System.Windows.Forms.TextBox
    Friend WithEvents txtkgp1credit As System.Windows.Forms.TextBox
    Friend WithEvents txtpriceFixcredit As System.Windows.Forms.TextBox
    Friend WithEvents txtKgfixcredit As System.Windows.Forms.TextBox
    ''' <summary>
    ''' txtfixkg, txtfixPrice, txtfixkgCredit and txtfixpricecredit are separate from txtKgfix,
    ''' txtpriceFix, txtKgfixcredit and txtpriceFixcredit. The two groups differ only in word order
    ''' and casing, so check the exact name before editing.
    ''' </summary>
    Friend WithEvents txtfixkg As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The four RadioButtons declared here pair off with the fix boxes around them only through the
    ''' layout set elsewhere, and their names give no grouping. Find a button's parent container
    ''' before assuming which others it excludes.
    ''' </summary>
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents txtfixpricecredit As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents txtfixPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtfixkgCredit As System.Windows.Forms.TextBox
    Friend WithEvents txtcur As System.Windows.Forms.TextBox
    Friend WithEvents txtcom As System.Windows.Forms.TextBox
    Friend WithEvents txttilecom As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtprofit As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cboSale As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each column field is a typed column object. Its Name, rather than its HeaderText, is what
    ''' grid code would use to index cells.
    ''' </summary>
    Friend WithEvents courierid As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The check-box columns are checkprint, pay, paycredit, close_ and Approve. Their cells hold
    ''' Boolean values, or DBNull when bound to empty data, so casting a cell value straight to
    ''' Boolean can fail on new or unbound rows.
    ''' </summary>
    Friend WithEvents checkprint As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents khachangid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents khachhangvatid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngayps As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents khachhang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents khachhangvat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HAWB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MAWB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nhacungcap As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents loaihang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mahang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents noidi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents noiden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sokien As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents trongluongcan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents trongluongdo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mathang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngaynhan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gionhan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents etd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nguoinhan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ghichu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents othersDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents zoneDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ManualDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CuocDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents phuPhiPhantramDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents phuPhiDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdminPhanTramDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdminDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vatPhanTramDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vATDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amountdebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents othersCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents zoneCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ManualCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cuocCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents phuphiPhantramCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents phuPhiCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vatphanTramCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vatCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tilecom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Com As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents profit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents salename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pay As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Details As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents date_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paycredit As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents detailsCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents datecredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents close_ As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CONTINUED As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dateupdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents userupdate As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Public and Integer, so it starts at 0 until a caller or this form sets it. Zero is
    ''' indistinguishable from an unset value.
    ''' </summary>
    Public vitri As Integer
    ''' <summary>
    ''' Dim at class level is Private. mStatus, mFilter and mStatusHinh start as Nothing, so a
    ''' comparison against a literal is False until some code assigns them.
    ''' </summary>
    Dim mStatus As String
    Dim mFilter As String
    Dim mStatusHinh As String
    ''' <summary>
    ''' Starts False. Any code that holds the form can read it after the form closes to learn
    ''' whether it was set, as long as the form object itself is still referenced.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' The three public IDs are Strings and start as Nothing, not as an empty string. Callers that
    ''' set them before showing the form must do so before any handler reads them.
    ''' </summary>
    Public mCourierID As String
    Public mOutboundID As String
    Public mHinhID As String
    ''' <summary>
    ''' mStatusContainer, mStatusDebit and mStatusCredit are private strings kept apart from
    ''' mStatus, so each can hold its own value independently.
    ''' </summary>
    Dim mStatusContainer As String
    Dim mStatusDebit As String
    Dim mStatusCredit As String
    ''' <summary>
    ''' Private ID strings beside the public ones. They start as Nothing, and no other class can set
    ''' them directly.
    ''' </summary>
    Dim mOutboundContainerID As String
    Dim mOutbounddebitID As String
    Dim mOutcreditID As String
    ''' <summary>
    ''' Fully qualified because this file does not import System.Data. It stays Nothing until
    ''' assigned, so callers must check it before reading Rows or Columns.
    ''' </summary>
    Public oTable As System.Data.DataTable
    ''' <summary>
    ''' In VB.NET one As clause applies to every name in the list, so X and Y are both Integer and
    ''' both start at 0.
    ''' </summary>
    Dim X, Y As Integer
End Class

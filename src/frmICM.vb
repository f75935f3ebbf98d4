' Declares the controls, grid columns and state fields of frmICM, a Windows Forms form. The
' DesignerGenerated attribute marks the class as designer-managed, and the class is Partial, so
' every field here is shared by all parts of frmICM. The controls are text boxes, check boxes,
' labels, tab pages, a customer combo box, OK and Cancel buttons, and text-box columns for a
' DataGridView. Alongside them sit private working state (a flag, an index, an ADO recordset,
' status and filter strings) and three Public members (blnUpdated, mICMid, ds) that other code
' holding the form can read or replace.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmICM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for the form's non-visual components; as a class field it is Nothing until
    ''' something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Every control field is declared WithEvents, so a Handles clause naming one is wired through
    ''' the field itself: assigning a different control to the field detaches the handlers from the
    ''' old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    ''' <summary>
    ''' Tab pages on the form; the number in each name does not set its position in any tab control.
    ''' </summary>
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The txta, txte, txtf, chkb and chkf controls use a letter-plus-number naming scheme, and
    ''' their declaration order does not follow the numbers, so find a field by its name rather than
    ''' its position in this list.
    ''' </summary>
    Friend WithEvents txtf11 As System.Windows.Forms.TextBox
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents chkf8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents chkf7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    ''' <summary>
    ''' Buttons for confirming or abandoning the form; what each does is decided by whatever
    ''' handlers are attached to their events.
    ''' </summary>
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    ''' <summary>
    ''' Combo box for choosing a customer; the lblChargeCode label below it is an ordinary field and
    ''' carries no behaviour of its own.
    ''' </summary>
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents lblChargeCode As System.Windows.Forms.Label
    ''' <summary>
    ''' VB identifiers are case-insensitive, so code that writes txtb27 or chkb54 resolves to TXTB27
    ''' and CHKB54. Declaring a second field that differs only in letter case would not compile.
    ''' </summary>
    Friend WithEvents TXTB27 As System.Windows.Forms.TextBox
    Friend WithEvents CHKB54 As System.Windows.Forms.CheckBox
    Friend WithEvents txta5 As System.Windows.Forms.TextBox
    Friend WithEvents txta4 As System.Windows.Forms.TextBox
    Friend WithEvents txta3 As System.Windows.Forms.TextBox
    Friend WithEvents txta2 As System.Windows.Forms.TextBox
    Friend WithEvents txta13 As System.Windows.Forms.TextBox
    Friend WithEvents txta12 As System.Windows.Forms.TextBox
    Friend WithEvents txta11 As System.Windows.Forms.TextBox
    Friend WithEvents txta10 As System.Windows.Forms.TextBox
    Friend WithEvents txta9 As System.Windows.Forms.TextBox
    Friend WithEvents txta8 As System.Windows.Forms.TextBox
    Friend WithEvents txta7 As System.Windows.Forms.TextBox
    Friend WithEvents txta6 As System.Windows.Forms.TextBox
    Friend WithEvents txta20 As System.Windows.Forms.TextBox
    Friend WithEvents txta19 As System.Windows.Forms.TextBox
    Friend WithEvents txta18 As System.Windows.Forms.TextBox
    Friend WithEvents txta17 As System.Windows.Forms.TextBox
    Friend WithEvents txta16 As System.Windows.Forms.TextBox
    Friend WithEvents txta15 As System.Windows.Forms.TextBox
    Friend WithEvents txta14 As System.Windows.Forms.TextBox
    Friend WithEvents txta21 As System.Windows.Forms.TextBox
    Friend WithEvents txta28 As System.Windows.Forms.TextBox
    Friend WithEvents txta27 As System.Windows.Forms.TextBox
    Friend WithEvents txta26 As System.Windows.Forms.TextBox
    Friend WithEvents txta25 As System.Windows.Forms.TextBox
    Friend WithEvents txta24 As System.Windows.Forms.TextBox
    Friend WithEvents txta23 As System.Windows.Forms.TextBox
    Friend WithEvents txta30 As System.Windows.Forms.TextBox
    Friend WithEvents txta29 As System.Windows.Forms.TextBox
    Friend WithEvents txta33 As System.Windows.Forms.TextBox
    Friend WithEvents txta32 As System.Windows.Forms.TextBox
    Friend WithEvents txta31 As System.Windows.Forms.TextBox
    Friend WithEvents txta34 As System.Windows.Forms.TextBox
    Friend WithEvents txta37 As System.Windows.Forms.TextBox
    Friend WithEvents txta36 As System.Windows.Forms.TextBox
    Friend WithEvents txta35 As System.Windows.Forms.TextBox
    Friend WithEvents txta38 As System.Windows.Forms.TextBox
    Friend WithEvents txta44 As System.Windows.Forms.TextBox
    Friend WithEvents txta43 As System.Windows.Forms.TextBox
    Friend WithEvents txta42 As System.Windows.Forms.TextBox
    Friend WithEvents txta41 As System.Windows.Forms.TextBox
    Friend WithEvents txta40 As System.Windows.Forms.TextBox
    Friend WithEvents txta39 As System.Windows.Forms.TextBox
    Friend WithEvents txta48 As System.Windows.Forms.TextBox
    Friend WithEvents txta47 As System.Windows.Forms.TextBox
    Friend WithEvents txta46 As System.Windows.Forms.TextBox
    Friend WithEvents txta45 As System.Windows.Forms.TextBox
    Friend WithEvents txta49 As System.Windows.Forms.TextBox
    Friend WithEvents txta51 As System.Windows.Forms.TextBox
    Friend WithEvents txta50 As System.Windows.Forms.TextBox
    Friend WithEvents txta52 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The capitalised prefix is cosmetic; a reference to txta53 reaches this same field.
    ''' </summary>
    Friend WithEvents TXTa53 As System.Windows.Forms.TextBox
    Friend WithEvents chkb2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkb1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkb7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkb6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkb5 As System.Windows.Forms.CheckBox
    Friend WithEvents txte23 As System.Windows.Forms.TextBox
    Friend WithEvents txte14 As System.Windows.Forms.TextBox
    Friend WithEvents txte5 As System.Windows.Forms.TextBox
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents txte49 As System.Windows.Forms.TextBox
    Friend WithEvents txte40 As System.Windows.Forms.TextBox
    Friend WithEvents txte31 As System.Windows.Forms.TextBox
    Friend WithEvents txte22 As System.Windows.Forms.TextBox
    Friend WithEvents txte13 As System.Windows.Forms.TextBox
    Friend WithEvents txte4 As System.Windows.Forms.TextBox
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents txte48 As System.Windows.Forms.TextBox
    Friend WithEvents txte39 As System.Windows.Forms.TextBox
    Friend WithEvents txte30 As System.Windows.Forms.TextBox
    Friend WithEvents txte21 As System.Windows.Forms.TextBox
    Friend WithEvents txte12 As System.Windows.Forms.TextBox
    Friend WithEvents txte3 As System.Windows.Forms.TextBox
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents txte47 As System.Windows.Forms.TextBox
    Friend WithEvents txte38 As System.Windows.Forms.TextBox
    Friend WithEvents txte29 As System.Windows.Forms.TextBox
    Friend WithEvents txte20 As System.Windows.Forms.TextBox
    Friend WithEvents txte11 As System.Windows.Forms.TextBox
    Friend WithEvents txte2 As System.Windows.Forms.TextBox
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents txte46 As System.Windows.Forms.TextBox
    Friend WithEvents txte37 As System.Windows.Forms.TextBox
    Friend WithEvents txte28 As System.Windows.Forms.TextBox
    Friend WithEvents txte19 As System.Windows.Forms.TextBox
    Friend WithEvents txte10 As System.Windows.Forms.TextBox
    Friend WithEvents txte1 As System.Windows.Forms.TextBox
    Friend WithEvents txtf6 As System.Windows.Forms.TextBox
    Friend WithEvents txtf5 As System.Windows.Forms.TextBox
    Friend WithEvents txtf4 As System.Windows.Forms.TextBox
    Friend WithEvents txtf3 As System.Windows.Forms.TextBox
    Friend WithEvents txtf2 As System.Windows.Forms.TextBox
    Friend WithEvents txtf1 As System.Windows.Forms.TextBox
    Friend WithEvents chkf9 As System.Windows.Forms.CheckBox
    Friend WithEvents txtf10 As System.Windows.Forms.TextBox
    Friend WithEvents txtf12 As System.Windows.Forms.TextBox
    Friend WithEvents txtdateICM As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtICMNo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' CHKB32 and chkb34 are distinct fields because their numbers differ, not because of their
    ''' letter case.
    ''' </summary>
    Friend WithEvents txtb33 As System.Windows.Forms.TextBox
    Friend WithEvents txtb34 As System.Windows.Forms.TextBox
    Friend WithEvents CHKB32 As System.Windows.Forms.CheckBox
    Friend WithEvents chkb34 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' DataGridView text-box columns; each field is one column object that can be added to a grid's
    ''' Columns collection. The names customerid and customer_id are separate identifiers because
    ''' the underscore counts, so each is a separate column.
    ''' </summary>
    Friend WithEvents icmid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customerid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customer_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents icmno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents salename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dateicm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MainCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tilecom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sotaikhoan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents phuphicourier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnglishName As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The column fields a1, A2, a4 and a5 are distinct from the text boxes txta1…txta5. Because of
    ''' case-insensitivity, a new member named a2 would collide with A2.
    ''' </summary>
    Friend WithEvents a1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents A2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents a4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents a5 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' A class-level Dim is Private, so this flag is reachable only from inside frmICM, and it
    ''' starts as False.
    ''' </summary>
    Dim ChargeLanh As Boolean
    ''' <summary>
    ''' Private integer that starts at 0 until assigned.
    ''' </summary>
    Dim index As Integer
    ''' <summary>
    ''' ADODB.Recordset is a COM ADO object. The field starts as Nothing, so any use of it needs an
    ''' instance assigned first, or the member access throws a NullReferenceException.
    ''' </summary>
    Dim rsChargeList As ADODB.Recordset

    ''' <summary>
    ''' Private status and filter strings; both start as Nothing until assigned.
    ''' </summary>
    Dim mStatus As String
    Dim mFilter As String
    ''' <summary>
    ''' Public, so code outside the form can read this flag after the form is used; it starts as
    ''' False.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' Public string that outside code can read or set on the form instance; it starts as Nothing.
    ''' </summary>
    Public mICMid As String

    ''' <summary>
    ''' Public DataSet field; it is Nothing until assigned, and because it is a public field, any
    ''' holder of the form can replace the reference.
    ''' </summary>
    Public ds As DataSet

End Class

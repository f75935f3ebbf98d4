' Declares the fields of a Windows Forms form: menu items, a text box, text and check-box
' DataGridView columns, and private and public string, DataSet and array state. Nothing here runs
' logic, and no field has an initializer, so each starts as Nothing.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCongno
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and Friend makes them
    ''' reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents AddToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtCCVND As System.Windows.Forms.TextBox
    Friend WithEvents CongnoCommissionCusID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCcontaineroutboundnotifyid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCbl_no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCsotien As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCloaitiente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCtigia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCngay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCsohoadon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCCollect As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCdathanhtoan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCnguoi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ccContinued As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Unlike the text columns above, this and ccApprove are check-box columns, so their cells show
    ''' a tick box instead of text.
    ''' </summary>
    Friend WithEvents ccEditable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ccApprove As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ccUserupdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ccUpdateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BáoCáoCôngNợHandlingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BáoCáoCôngNợComCusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BáoCáoCôngNợComSaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#End Region
    Dim mStatus As String
    Dim mFilter As String
    ''' <summary>
    ''' In VB.NET the trailing As String applies to every name in the list, so all three are String;
    ''' the same holds for the multi-name declarations below.
    ''' </summary>
    Dim tarrif, sale, Special As String
    Dim tarrif1, sale1, Special1 As String

    Dim mStatusF, mStatusHT, mStatusKH, mStatusHF, mStatusCS, mStatusCC, mSViewCC As String
    Dim mFreightSaleID As String

    Dim mCongNoHTID, mCongNoKHID, mCongnoHFID, mCongnoCSID, mCongnoCCID As String

    Dim mBookingNoId As String
    Dim mBillHangtau As String

    ''' <summary>
    ''' Class-level Dim is Private, so only this class sees this DataSet, unlike the Public oTable
    ''' further down.
    ''' </summary>
    Dim oTableF As DataSet
    Dim userupdateTarrif, userupdateSale, userupdatespecial As String

    Dim dateUpdateTarrif, dateUpdateSale, dateupdatespecial As String
    ''' <summary>
    ''' Both names are Public String fields, settable by any code holding the form.
    ''' </summary>
    Public mContainerOutboundNotifyId, khachhang As String

    Public mbillNo As String
    Public mfileNo As String
    Public oTable As DataSet
    ''' <summary>
    ''' Declared without bounds, so the array stays Nothing until it is assigned or sized with
    ''' ReDim.
    ''' </summary>
    Dim Rfileno() As String
End Class

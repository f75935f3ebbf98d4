' Edit, soft-delete, search and lookup handlers for a grid of outbound freight and charge rows.
' QueryPort loads the rows into dgdPort through a SqlClient adapter, using criteria built by
' MakeQueryPort. Editing checks the current row's Approve and Editable flags and the user's right,
' then copies that row into the fraUpdate editor through RefreshData and sets mStatus to "Edit".
' Deleting sets the row's continued flag to 0 through ADODB and then reloads the grid with the
' last search filter kept in mFilter. The bill, booking and debit handlers query related tables to
' fill the editor's fields and the debit group box.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data.Sql
Imports VB = Microsoft.VisualBasic
Imports adodb
Imports System.Text.RegularExpressions
Imports DevComponents.DotNetBar
Partial Public Class frmHandlingOutbound
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Refuses the row if it is approved, marked not editable, or the user lacks the "Delete" right
    ''' on this form; the three checks run in that order and each shows the same message. A null or
    ''' DBNull flag passes its check. Nothing is removed: the row keeps its record and only its
    ''' continued column becomes 0.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo PROC_ERR
        Dim rs As New ADODB.Recordset
        If Not IsNothing(dgdPort.Item("Approve", index).Value) AndAlso Not IsDBNull(dgdPort.Item("Approve", index).Value) Then
            If CBool(dgdPort.Item("Approve", index).Value) Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If

        If Not IsNothing(dgdPort.Item("Editable", index).Value) AndAlso Not IsDBNull(dgdPort.Item("Editable", index).Value) Then
            If Not dgdPort.Item("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If

        If Not UserRightForm.UserRight("frmhandlingoutbound", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If

        Dim Msg As String
        Dim d As String
        ' The prompt names the row's AgencyName; a confirmation other than OK leaves the database
        ' untouched.
        Msg = "Delete the Agency : " & dgdPort.Item("AgencyName", index).Value.ToString

        Dim got As Integer = ConfirmMessage(True, Msg)
        If got <> vbOK Then Exit Sub
        ' Single quotes in the id are doubled so the value stays inside the SQL string literal.
        d = "Select * from handlingoutbound where handlingoutboundid= '" & Replace(dgdPort.Item("handlingoutboundid", index).Value.ToString, "'", "''") & "'"

        ' The last argument 1 is adCmdText, so d runs as a SQL statement. The dynamic cursor with
        ' optimistic locking lets the fetched field be written back with Update.
        rs.Open(d, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
        ' Assumes the select found a row; with no row, writing the field raises an error and
        ' control goes to PROC_ERR.
        rs.Fields("continued").Value = 0
        rs.Update()
        rs.Requery()
        rs.Close()
        ' Set only after a successful update; a failure jumps to PROC_ERR before reaching here.
        blnUpdated = True
PROC_EXIT:
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
        ' Closes the recordset that was left open when the error struck.
        CloseRecordset(rs)
    End Sub

    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Enters edit mode for the current row. The selection and row-count checks come before any
    ''' flag is read, so an empty grid or missing selection only shows a message.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo PROC_ERR
        Dim index As Integer
        Dim status As Boolean
        Dim countRecordSelected As Integer
        QueryBillmaster()
        QueryAgency()

        ' Counts rows in the Selected state; the edit itself still works on CurrentRow, not on the
        ' selection.
        countRecordSelected = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If countRecordSelected = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If

        ' cmdOK is enabled even if the approval or rights check below then refuses the edit.
        cmdOK.Enabled = True

        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", 48)
            Exit Sub
        End If
        Dim approve As Boolean
        index = dgdPort.CurrentRow.Index
        If index >= 0 Then
            ' A null Approve or Editable value is treated as allowed, as in DeleteRow.
            approve = Not IsDBNull(dgdPort.Item("Approve", index).Value) AndAlso CBool(dgdPort.Item("Approve", index).Value)
            status = IsDBNull(dgdPort.Item("Editable", index).Value) OrElse dgdPort.Item("Editable", index).Value
            ' All four conditions must hold: the form must not already be in Add or Edit mode, the
            ' row must not be approved, it must be editable, and the user must hold the "Edit"
            ' right.
            If mStatus = "Normal" And (Not approve) And (status) And UserRightForm.UserRight("frmHandlingOutbound", "Edit") Then
                ' ReFormat, called next, resets the grid height unless the form is minimized, so
                ' this 306 only stands in that case.
                dgdPort.Height = 306
                ' Disabling the grid pins the row being edited; QueryPort enables it again on the
                ' next reload.
                dgdPort.Enabled = False
                fraUpdate.Visible = True
                Call ReFormat()
                SetMenu(False)
                ' The row id is kept so later code can tell which record the editor holds.
                mHandlingOutboundId = dgdPort.Item("handlingoutboundid", index).Value.ToString
                mStatus = "Edit"
                Call reText(mStatus)
                RefreshData(index)
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            End If
        End If
PROC_EXIT:
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Sets the caption for "Normal", "Edit" or "Add"; any other value leaves the caption as it
    ''' was.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then 'for normal
            Me.Text = "Freight & Charges (Outbound) "
        ElseIf mStatus = "Edit" Then 'for edit
            Me.Text = "Freight & Charges (Outbound) -> Edit."
        ElseIf mStatus = "Add" Then 'for add
            Me.Text = "Freight & Charges (Outbound) -> Add."
        End If
    End Sub
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo PROC_ERR

        Me.Close()

PROC_EXIT:
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' argCriteria goes to MakeQueryPort with index; a Nothing criteria falls back to ("", 1).
    ''' location chooses the row to select after the reload.
    ''' </summary>
    Private Sub QueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo PROC_ERR
        Dim cnDG As SqlConnection = New SqlConnection(strconnDG)
        Dim dsPort As DataSet = New DataSet()
        Dim strQuery As String
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryPort("", 1)
        Else
            strQuery = MakeQueryPort(argCriteria, index)
        End If

        Dim da As SqlDataAdapter
        Dim dCMD As SqlCommand = New SqlCommand(strQuery, cnDG)

        da = New SqlDataAdapter(dCMD)
        Cursor = Cursors.WaitCursor
        ' The connection is opened just for the fill and disposed right after; the error path
        ' disposes it too, so it is closed whichever way the method leaves.
        cnDG.Open()
        da.Fill(dsPort, "PortList")
        cnDG.Dispose()
        ' oTable keeps a reference to the same freshly loaded table the grid is bound to.
        oTable = dsPort.Tables(0)
        dgdPort.DataSource = dsPort.Tables("PortList")
        ' Re-enables the grid that smnuEdit_Click disabled while editing.
        If dgdPort.Enabled = False Then
            dgdPort.Enabled = True
        End If
        Cursor = Cursors.Default
        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)
        End If
        ' The row numbers are written after binding, since a new data source replaces the previous
        ' rows.
        InsertAutoNumberToGrid(dgdPort)

        ' Only rows 1 to RowCount-1 are selected this way; for example with 10 rows, location 5
        ' moves to row 5's Charge_Code cell, while 0 or 10 leaves the grid's own current cell.
        If location > 0 And location < dgdPort.RowCount Then
            dgdPort.CurrentCell = dgdPort.Item("Charge_Code", location)
        End If

PROC_EXIT:
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
        If cnDG IsNot Nothing Then cnDG.Dispose()

    End Sub
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo PROC_ERR
        MenuStrip.Enabled = argVisible
PROC_EXIT:
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub UpdateFrame()
        On Error GoTo PROC_ERR
PROC_EXIT:
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Lays the form out under frmMain's menu and toolbar and sizes the grid. For example, with
    ''' frmMain 800 high, a 24 menu and a 25 toolbar, Top is 67 and Height is 800-10-67 = 723.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo PROC_ERR
        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 10
        ' Above 610 wide, with fraUpdate hidden, the grid gets 723-60-40 = 623; with it visible,
        ' the frame's height plus 35 is taken instead of 40. Narrower forms keep 50 more pixels
        ' below the grid.
        If Me.Width > 610 Then
            dgdPort.Height = Me.Height - 60 - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40)
        Else
            dgdPort.Height = Me.Height - 110 - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40)
        End If

        ' The editor frame sits directly under the grid, so it moves whenever the grid height
        ' changes.
        fraUpdate.Top = dgdPort.Height + dgdPort.Top
        txtPort.Width = Me.Width - 300
        ' The find button stays 10 pixels to the right of the search box, which widens with the
        ' form.
        cmdFind.Left = txtPort.Left + txtPort.Width + 10
PROC_EXIT:
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub dgdPort_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo PROC_ERR
PROC_EXIT:
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        On Error GoTo PROC_ERR
        InsertAutoNumberToGrid(dgdPort)
PROC_EXIT:
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub dgdPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    ''' <summary>
    ''' Text that matches no item exactly resets the box to its first item and shows that item's
    ''' Value. Needs at least one item, since SelectedIndex 0 fails on an empty list.
    ''' </summary>
    Private Sub cboFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        If cboFind.FindStringExact(cboFind.Text) = -1 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = CType(cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub
    ''' <summary>
    ''' Copies the row's columns into the editor controls. Errors stop the copy at the failing
    ''' field, and the remaining controls keep their earlier values.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo PROC_ERR
        cbobillmaster.Text = dgdPort.Item("bl_no", index).Value.ToString()

        cboagencyname.Text = dgdPort.Item("agencyname", index).Value.ToString()
        txttax.Text = dgdPort.Item("tax", index).Value.ToString

        txtPrice.Text = dgdPort.Item("pricedebit", index).Value.ToString
        txtpricecredit.Text = dgdPort.Item("pricecredit", index).Value.ToString

        cbocurr.Text = dgdPort.Item("currency", index).Value.ToString
        cbocharge.Text = dgdPort.Item("charge_code", index).Value.ToString()
        txtDate.Text = dgdPort.Item("ngaythanhtoan", index).Value.ToString()
        txtDoc.Text = dgdPort.Item("chungtuthanhtoan", index).Value.ToString()
        txtSoPTPC.Text = dgdPort.Item("soptpc", index).Value.ToString()
        ' The value is turned to text before CBool, so only text CBool accepts, such as "True",
        ' "False" or a number, converts; a DBNull gives "" and raises an error.
        chkPayment.Checked = CBool(dgdPort.Item("checkthanhtoan", index).Value.ToString())
        chkprint.Checked = CBool(dgdPort.Item("checkprint", index).Value.ToString())
        txtremarks.Text = dgdPort.Item("remarks", index).Value.ToString()
        txtRemarksCredit.Text = dgdPort.Item("remarkscredit", index).Value.ToString()
        txtShow.Text = dgdPort.Item("show", index).Value.ToString

        ' Payment number, document and date fields are enabled only for rows marked as paid.
        If chkPayment.Checked = True Then ShowPay(True) Else ShowPay(False)
        ' Clears the price view grid that cmdView_Click fills, so it does not show another bill's
        ' prices.
        dgdview.DataSource = Nothing
        txtPriceDebitTruocthue.Text = dgdPort.Item("PriceDebitTruocthue", index).Value.ToString
        txtTaxPriceDebit.Text = dgdPort.Item("TaxPriceDebit", index).Value.ToString
        txtPriceCreditTruocthue.Text = dgdPort.Item("PriceCReditTruocthue", index).Value.ToString
        txtTaxPricecredit.Text = dgdPort.Item("taxpriceCredit", index).Value.ToString
PROC_EXIT:
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListPort_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
    End Sub

    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = Me.Name
            ' Shows frmFilter modally (style 1), so strQuery is read only after it closes.
            ' gNameForm is set first with this form's name.
            Microsoft.VisualBasic.Compatibility.VB6.Support.ShowForm(frmFilter, 1, Me)
            ' "Cancel" in strQuery means no search; the grid and mFilter then stay as they were.
            If frmFilter.strQuery <> "Cancel" Then
                ' mFilter is kept so a later delete reloads the grid with the same criteria.
                mFilter = frmFilter.strQuery
                Call QueryPort("  " & mFilter)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdPort.RowCount > 0 Then
                ' The menu is disabled while exporting and re-enabled on both success and failure.
                SetMenu(False)
                ExportExecel(dgdPort, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            SetMenu(True)
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtPort_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPort.KeyDown
        Try
            ' Enter in the search box runs the same handler as clicking cmdFind.
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                cmdFind.PerformClick()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtPortCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub UpdateOrverWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo PROC_ERR
PROC_EXIT:
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub
    Private Sub SelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgdPort.SelectedRows.Count > 0 Then
            Dim index As Integer = dgdPort.CurrentRow.Index

            ' SearchCombo runs before the form closes; nothing happens when no row is selected.
            SearchCombo()
            Me.Close()
        End If
    End Sub
    Public Sub QueryShippingline()
    End Sub

    Private Sub cboService_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' True only for one or more digits with nothing else: "123" passes, while "", "12a" and "-5"
    ''' fail. .NET's \d also matches digits of other scripts.
    ''' </summary>
    Shared Function CheckNumber(ByVal number As String) As Boolean
        Dim r As New Regex("^\d+$")
        Dim m As Match = r.Match(number)
        CheckNumber = m.Success
    End Function

    Private Sub dgdPort_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdPort.CellContentClick
        On Error GoTo PROC_ERR
        Dim colCurrent, rowCurrent As Integer
        Dim pos As Point
        Dim sortColumn As Integer
        If dgdPort.RowCount = 0 Then
            Exit Sub
        End If
        rowCurrent = dgdPort.CurrentRow.Index
        colCurrent = e.ColumnIndex
        sortColumn = e.RowIndex
        ' Clicks on a header row or header column carry a negative index and are ignored.
        If colCurrent < 0 Or e.RowIndex < 0 Then Exit Sub
        pos = dgdPort.CurrentCellAddress
        ' ApprovePort runs only for a click in the Approve column on the current row. Header
        ' clicks have row index -1 and were already rejected.
        If UCase(dgdPort.Columns(colCurrent).Name) = "APPROVE" And pos.Y = rowCurrent Then
            ApprovePort()
        End If
PROC_EXIT:
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Reloads the grid with only the rows sharing the clicked row's bl_id. mFilter is not changed,
    ''' so a later delete reloads with the previous search.
    ''' </summary>
    Private Sub dgdPort_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdPort.CellContentDoubleClick
        Dim rowcurrent As Integer
        Dim DetailID As String
        rowcurrent = dgdPort.CurrentRow.Index
        DetailID = dgdPort.Item("bl_id", rowcurrent).Value.ToString
        QueryPort(" and handlingoutbound.bl_id='" & Replace(DetailID, "'", "''") & "'")
    End Sub

    Private Sub dgdPort_ColumnHeaderMouseClick1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdPort.ColumnHeaderMouseClick
        InsertAutoNumberToGrid(dgdPort)
    End Sub

    ''' <summary>
    ''' Looks up the typed house bill among active bills to fill txtAgencyfromBill. It also copies
    ''' the bill number into txtShow, which the SelectedIndexChanged handler below does not do.
    ''' </summary>
    Private Sub cbobillmaster_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobillmaster.Leave
        If cbobillmaster.Text = "" Then
            Exit Sub
        End If
        Dim sqlst As String
        Dim ds As New DataSet
        Dim agencyname As String
        Dim dsAgency As New DataSet
        sqlst = " select agencyname from billoflading_house where blh_no ='" & Replace(cbobillmaster.Text.Trim, "'", "''") & "' and continued=1 "
        ds = ReadDataSet(sqlst)
        If ds.Tables(0).Rows.Count > 0 Then
            agencyname = ds.Tables(0).Rows(0).Item("agencyname").ToString.Trim
        Else
            agencyname = ""
        End If
        If agencyname = "" Then
            txtAgencyfromBill.Text = ""
        Else
            ' Only the text before the first line break of the bill's agency name is searched,
            ' e.g. "first line" + CRLF + "second line" searches for "first line".
            Dim parts() As String = agencyname.Split(vbCrLf)
            Dim header As String = parts(0)
            ' A LIKE '%...%' match; when several agencies match, the first returned row is used. A
            ' % or _ in the name acts as a wildcard.
            sqlst = " select agency_id,agencyname from agency where agencyname like '%" & Replace(header.Trim, "'", "''") & "%'"
            dsAgency = ReadDataSet(sqlst)
            If dsAgency.Tables(0).Rows.Count > 0 Then
                txtAgencyfromBill.Text = dsAgency.Tables(0).Rows(0).Item("agencyname").ToString
            Else
                txtAgencyfromBill.Text = ""
                DisplayMessage(True, " Bill này không có Agency hay chưa nhập vào.", "", 48)
            End If


        End If
        txtShow.Text = cbobillmaster.Text
    End Sub

    ''' <summary>
    ''' Same lookup as cbobillmaster_Leave, run when a listed bill is picked instead of typed.
    ''' </summary>
    Private Sub cbobillmaster_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobillmaster.SelectedIndexChanged
        If cbobillmaster.Text = "" Then
            Exit Sub
        End If
        Dim sqlst As String
        Dim ds As New DataSet
        Dim agencyname As String
        Dim dsAgency As New DataSet
        sqlst = " select agencyname from billoflading_house where blh_no ='" & Replace(cbobillmaster.Text.Trim, "'", "''") & "' and continued=1 "
        ds = ReadDataSet(sqlst)
        If ds.Tables(0).Rows.Count > 0 Then
            agencyname = ds.Tables(0).Rows(0).Item("agencyname").ToString.Trim
        Else
            agencyname = ""
        End If
        If agencyname = "" Then
            txtAgencyfromBill.Text = ""
        Else
            Dim parts() As String = agencyname.Split(vbCrLf)
            Dim header As String = parts(0)
            sqlst = " select agency_id,agencyname from agency where agencyname like '%" & Replace(header.Trim, "'", "''") & "%'"
            dsAgency = ReadDataSet(sqlst)
            If dsAgency.Tables(0).Rows.Count > 0 Then
                txtAgencyfromBill.Text = dsAgency.Tables(0).Rows(0).Item("agencyname").ToString
            Else
                txtAgencyfromBill.Text = ""
                DisplayMessage(True, " Bill này không có Agency hay chưa nhập vào.", "", 48)
            End If


        End If
    End Sub

    ''' <summary>
    ''' Runs DeleteRow for each selected row, so each row is checked and confirmed on its own.
    ''' Afterwards the grid is always reloaded with mFilter, even when no row was selected.
    ''' </summary>
    Private Sub smnudelete_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnudelete.Click
        Dim countPort As Integer
        Dim index As Integer

        countPort = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If countPort > 0 Then
            For index = 0 To countPort - 1
                Call DeleteRow(dgdPort.SelectedRows.Item(index).Index)
            Next
        End If
        QueryPort(mFilter)
    End Sub
    ''' <summary>
    ''' Enables or disables the payment number, document and date fields together.
    ''' </summary>
    Public Sub ShowPay(ByVal b As Boolean)
        txtSoPTPC.Enabled = b
        txtDoc.Enabled = b
        txtDate.Enabled = b
    End Sub
    Private Sub chkPayment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPayment.CheckedChanged

        If chkPayment.Checked = True Then ShowPay(True) Else ShowPay(False)

    End Sub

    ''' <summary>
    ''' Both this and CheckedChanged fire on a toggle, so ShowPay runs twice with the same argument.
    ''' </summary>
    Private Sub chkPayment_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPayment.CheckStateChanged
        If chkPayment.Checked = True Then ShowPay(True) Else ShowPay(False)
    End Sub

    ''' <summary>
    ''' Finds the active notification for the booking number and loads its active freightSale rows
    ''' into dgdview as a price reference.
    ''' </summary>
    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        Try
            Dim dsContainerno As New DataSet
            Dim dsPrice As New DataSet
            Dim sqlst As String
            dgdview.DataSource = Nothing
            QueryBillmaster()
            sqlst = " select containerOutboundNotifyID from containeroutboundnotify where bookingno='" & Replace(cboBooking.Text.Trim, "'", "''") & "' and continued=1 "
            dsContainerno = ReadDataSet(sqlst)
            If dsContainerno.Tables(0).Rows.Count > 0 Then
                ' An empty id on the found notification is treated as an unfinished bill: the
                ' message is shown and both combos are cleared.
                If dsContainerno.Tables(0).Rows(0).Item("containerOutboundNotifyID").ToString = "" Then
                    DisplayMessage(True, "Số Bill này chưa hoàn thành., Xin vui lòng kiểm tra lại.", "", 48)
                    cboCus.Text = ""
                    cbobillmaster.Text = ""

                    cbobillmaster.Items.Clear()
                    cboCus.Items.Clear()
                    Exit Sub
                Else
                    sqlst = "select ChargeCode,Unit,Kind,PriceCreditTruocthue,TaxPriceCredit,Freight,Payterm,Note,PriceDebitTruocthue,TaxPriceDebit,FreightSale,PaytermSale,note1,tax,ServiceTermPOL,ServiceTermPOD,Remarks,RemarksCredit,UserUpdateTarrif,DateUpdateTarrif,UserUpdateSale,DateUpdateSale from freightSale where ContainerOutboundNotifyID='" & Replace(dsContainerno.Tables(0).Rows(0).Item("containerOutboundNotifyID").ToString, "'", "''") & "' and continued=1 "
                    dsPrice = ReadDataSet(sqlst)
                    ' A notification with no freight rows gets the "not priced" message and is
                    ' cleared the same way.
                    If dsPrice.Tables(0).Rows.Count > 0 Then
                        dgdview.DataSource = dsPrice.Tables(0)
                    Else
                        DisplayMessage(True, "Số Bill chưa được ghi giá., Xin vui lòng kiểm tra lại.", "", 48)
                        cboCus.Text = ""
                        cbobillmaster.Text = ""

                        cbobillmaster.Items.Clear()
                        cboCus.Items.Clear()
                        Exit Sub
                    End If
                End If

            End If
            ' txtShow takes the bill text before the combo is cleared on the next lines.
            txtShow.Text = cbobillmaster.Text
            InsertAutoNumberToGrid(dgdview)
            cboCus.Text = ""
            cbobillmaster.Text = ""

            cbobillmaster.Items.Clear()
            cboCus.Items.Clear()
            ' A booking with no active notification reaches this branch with an empty dgdview and
            ' gets the "check booking" message. A found one reloads the bill and agency lists for
            ' that notification id.
            If dsContainerno.Tables(0).Rows.Count > 0 Then
                QueryBillmaster(dsContainerno.Tables(0).Rows(0).Item("containerOutboundNotifyID").ToString)
                QueryAgency(dsContainerno.Tables(0).Rows(0).Item("containerOutboundNotifyID").ToString)
            Else
                DisplayMessage(True, "Xin kiểm tra số Booking/ LOT.", "", 48)
                Exit Sub
            End If

        Catch ex As Exception
            ' Inside Try, Err.Description holds the caught exception's message.
            DisplayMessage(True, Err.Description, "", 48)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Prepares the debit panel for the current row's bill: fills txtBillNoIn from the house bill,
    ''' stores the bill id in gBillInDebit, and lists agencies for the combo.
    ''' </summary>
    Private Sub DebitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebitToolStripMenuItem.Click
        Dim countPort As Integer
        Dim index As Integer
        countPort = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If countPort = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        If dgdPort.RowCount = 0 Then
            Exit Sub
        End If
        Dim dsBillhouse As New DataSet
        Dim sqlst, sqlst1 As String
        Dim dsCus As New DataSet
        index = dgdPort.CurrentRow.Index
        sqlst = " select blh_no from billoflading_house where blh_id='" & Replace(dgdPort.Item("bl_id", index).Value.ToString, "'", "''") & "' and continued=1 "
        dsBillhouse = ReadDataSet(sqlst)
        If dsBillhouse.Tables(0).Rows.Count > 0 Then
            txtBillNoIn.Text = dsBillhouse.Tables(0).Rows(0).Item("blh_no").ToString
        Else
            txtBillNoIn.Text = ""
        End If
        gBillInDebit = dgdPort.Item("bl_id", index).Value.ToString()
        ' Lists each agency once, only from active, printed rows that carry a debit but no credit.
        sqlst1 = "select distinct AgencyName from handlingOutbound where bl_id= '" & Replace(dgdPort.Item("bl_id", index).Value.ToString, "'", "''") & "' and checkprint=1 and continued=1 and pricedebit<>0 and pricecredit=0  order by agencyname "
        dsCus = ReadDataSet(sqlst1)
        ' With no such agency the panel stays hidden, though txtBillNoIn and gBillInDebit have
        ' already been set.
        If dsCus.Tables(0).Rows.Count = 0 Then Exit Sub
        cboCustomerIn.DataSource = dsCus.Tables(0).DefaultView
        cboCustomerIn.DisplayMember = "agencyname"
        cboCustomerIn.ValueMember = "agencyname"
        cboCustomerIn.Refresh()
        gBillInDebit = dgdPort.Item("bl_id", index).Value.ToString()
        ' Takes the name shown after binding, which is the first agency in alphabetical order.
        gCusIdInDebit = cboCustomerIn.Text
        GroupBoxInDebit.Visible = True
    End Sub

End Class

' Loads lookup lists, fills edit controls from grid rows, and runs the menu actions of the
' quotation form for search, export, add, edit, delete and approve. Values flow from cells of
' dgdPort and of the debit and credit rate grids into text boxes and combos by column name. Writes
' go straight to the database through ADODB commands and recordsets on the shared connection
' string strconn, after which Query with mFilter or queryrate reloads the grids. The strings
' mStatusRate and mStatusRateCredit hold the editing mode: rate actions proceed only from "Normal"
' and move it to "Add" or "Edit", and UserRightForm.UserRight gates them. Most handlers catch
' errors themselves, reporting them in a message box or dropping them.
Imports ADODB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class frmQuotationInbound
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Docks the form under the main window's menu and toolbar at full width, then splits its
    ''' height between dgdPort and TabControl1, which sits directly below the grid.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo L0
        ' A minimized form has no usable size, so the layout is left alone until it is restored.
        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height() - 10 - Me.Top
        Me.Width = frmMain.Width - 8
        dgdPort.Width = Me.Width - 35
        ' Example: a form 800 wide and 600 high with a visible tab control 200 high gives the grid
        ' 600 - 80 - 235 = 285; with the tab control hidden it gets 600 - 80 - 40 = 480.
        If Me.Width > 610 Then

            dgdPort.Height = Me.Height - 80 - IIf(TabControl1.Visible, TabControl1.Height + 35, 40)
        Else
            dgdPort.Height = Me.Height - 110 - IIf(TabControl1.Visible, TabControl1.Height + 5, 40)
        End If
        TabControl1.Width = Me.Width - 30
        ' The tab control is placed from the grid's new height, so this must follow the height
        ' assignment above.
        TabControl1.Top = dgdPort.Height + dgdPort.Top

        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub dgdPort_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub dgdPort_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        On Error GoTo L0
        InsertAutoNumberToGrid(dgdPort)
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' The Delete key removes every selected row of dgdPort through DeleteRow, then reloads the
    ''' grid with the saved filter.
    ''' </summary>
    Private Sub dgdPort_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim i As Integer
        ' The selection count is taken once, before any row is deleted.
        Dim intRowSelected As Integer = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then 'Kiem tra mot phim nao do duoc nhan xuong
            'Type the keycode you want for deleting row 
            If intRowSelected > 0 Then
                Dim builder As New System.Text.StringBuilder
                For i = 0 To intRowSelected - 1

                    ' Each pass reads the grid index of the i-th selected row and hands it to
                    ' DeleteRow.
                    DeleteRow(dgdPort.SelectedRows.Item(i).Index)
                Next

            End If
            ' The reload runs on every Delete keypress, including when no row was selected.
            Query("  " & mFilter, 1, 0)
        End If
    End Sub
    ''' <summary>
    ''' Copies the quotation header of the row at index into the header controls. CStr throws on a
    ''' DBNull cell, and like a missing column or a bad index, that jumps to L0 and leaves the
    ''' remaining controls unchanged.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo L0
        cbocus.Text = CStr(dgdPort("customer", index).Value())
        txtquotationNo.Text = CStr(dgdPort("quotationno", index).Value())
        txtterms.Text = CStr(dgdPort("terms", index).Value())
        txtvaliddate.Text = CStr(dgdPort("validdate", index).Value())
        cboType.Text = CStr(dgdPort("type", index).Value())
        cboPortOfLoading.Text = CStr(dgdPort("pol", index).Value())
        cboPortOfUnLoading.Text = CStr(dgdPort("pod", index).Value())
        txtTransittime.Text = CStr(dgdPort("transittime", index).Value())
        cboTransitPort.Text = CStr(dgdPort("transitport", index).Value())
        cboShippingLines.Text = CStr(dgdPort("shippingline", index).Value())
        cboSalename.Text = CStr(dgdPort("salename", index).Value())
        txtFrequency.Text = CStr(dgdPort("frequency", index).Value())
        txtremarks.Text = CStr(dgdPort("remarks", index).Value())
        txtroutingcode.Text = CStr(dgdPort("routing", index).Value())

        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' The port, customer, sale and charge lists each come from one query, and that query is loaded
    ''' into every combo that needs the list, so the combos on one side always share the same items.
    ''' </summary>
    Public Sub QueryCombo()
        Try
            Dim strid, strtext, strCombo As String
            strtext = "Port"
            strid = "Port_ID"
            ' Only ports with Continued=1 are listed, in descending order of name.
            strCombo = "Select Port_ID,Port From Port where Continued=1 Order By Port desc"
            loadDataToObject(cboPortOfUnLoading, strCombo, strid, strtext)
            loadDataToObject(cboPortOfLoading, strCombo, strid, strtext)
            loadDataToObject(cboTransitPort, strCombo, strid, strtext)

            ' The customer, sale and charge combos are emptied before loading; the three port
            ' combos are handed to loadDataToObject without a clear here.
            cbocus.Items.Clear()

            cbocusdebit.Items.Clear()
            cbocuscredit.Items.Clear()
            strtext = "company"
            strid = "customer_id"
            strCombo = "Select customer_id,company From customer  where continued=1 order by company "
            loadDataToObject(cbocus, strCombo, strid, strtext)
            loadDataToObject(cbocusdebit, strCombo, strid, strtext)
            loadDataToObject(cbocuscredit, strCombo, strid, strtext)
            cboSalename.Items.Clear()
            strtext = "salename"
            strid = "sale_id"
            strCombo = "Select sale_id,salename From sale order by salename "
            loadDataToObject(cboSalename, strCombo, strid, strtext)
            cboitemcredit.Items.Clear()
            cboitemdebit.Items.Clear()
            strid = "charge_id"
            strtext = "charge_code"
            strCombo = "Select charge_id,charge_code From charge order by charge_code "
            loadDataToObject(cboitemdebit, strCombo, strid, strtext)
            loadDataToObject(cboitemcredit, strCombo, strid, strtext)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Starts editing a debit rate: an empty debit grid only shows a notice, a negative index does
    ''' nothing, and otherwise, in Normal mode with the Edit right, it stores the row's id in
    ''' mRateId, switches to Edit, fills the debit fields and enables them.
    ''' </summary>
    Private Sub RefreshDatarate(ByVal index As Integer)
        Try
            If dgddebitGrid.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", 48)
                Exit Sub
            End If
            If index >= 0 Then
                ' VB's And evaluates both sides, so the rights check runs even when the mode is
                ' not Normal.
                If mStatusRate = "Normal" And UserRightForm.UserRight("mnuquotation", "Edit") Then
                    cmdok_debit.Enabled = True
                    mRateId = CStr(dgddebitGrid("inboundfreightID_debit", index).Value.ToString())

                    ' The state changes before the fields are filled, so a failure in the
                    ' fill still leaves the form in Edit.
                    mStatusRate = "Edit"
                    RefreshDatadebitgrid(index)

                    cbocusdebit.Enabled = True
                    cboitemdebit.Enabled = True
                    txtcurrdebit.Enabled = True
                    txtunitdebit.Enabled = True
                    txtquantitydebit.Enabled = True
                    txtunitpricedebit.Enabled = True
                    txtpricenotaxdebit.Enabled = True
                    txtexdebit.Enabled = True
                    txttaxdebit.Enabled = True
                    txtpricetaxdebit.Enabled = True
                    txtpricedebit.Enabled = True
                    txtremarksdebit.Enabled = True
                    chkosdebit.Enabled = True
                    chkpaydebit.Enabled = True
                    txtinvoicedebit.Enabled = True
                    txtinvoicenodebit.Enabled = True
                    cbovitri.Enabled = True
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                End If
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try

    End Sub
    ''' <summary>
    ''' Mirrors RefreshDatarate for the credit grid, using mRateCreditId and mStatusRateCredit, so
    ''' debit and credit editing keep separate modes; cbovitri is enabled by both sides.
    ''' </summary>
    Private Sub RefreshDatarateCredit(ByVal index As Integer)
        Try
            If dgdCreditGrid.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", 48)
                Exit Sub
            End If
            If index >= 0 Then
                If mStatusRateCredit = "Normal" And UserRightForm.UserRight("mnuquotation", "Edit") Then
                    cmdok_credit.Enabled = True
                    mRateCreditId = CStr(dgdCreditGrid("inboundfreightID_credit", index).Value.ToString())
                    mStatusRateCredit = "Edit"
                    ' The credit mode is already Edit before the fill, so an error in
                    ' RefreshDataCreditgrid still leaves the credit side in Edit.
                    RefreshDataCreditgrid(index)
                    cbocuscredit.Enabled = True
                    cboitemcredit.Enabled = True
                    txtcurrcredit.Enabled = True
                    txtunitcredit.Enabled = True
                    txtquantitycredit.Enabled = True
                    txtunitpricecredit.Enabled = True
                    txtpricenotaxcredit.Enabled = True
                    txtexcredit.Enabled = True
                    txttaxcredit.Enabled = True
                    txtpricetaxcredit.Enabled = True
                    txtpricecredit.Enabled = True
                    txtremarkscredit.Enabled = True
                    chkoscredit.Enabled = True
                    chkpaycredit.Enabled = True
                    txtinvoicecredit.Enabled = True
                    txtinvoicenocredit.Enabled = True
                    cbovitri.Enabled = True
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                End If
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try

    End Sub
    ''' <summary>
    ''' Copies the credit row at index into the credit controls; RefreshDatarateCredit calls it
    ''' after checking the row count, mode and rights.
    ''' </summary>
    Private Sub RefreshDataCreditgrid(ByVal index As Integer)
        Try
            ' Any failing column ends the fill through the Catch, which reports it, leaving the
            ' remaining credit fields with stale values.
            cbocuscredit.Text = dgdCreditGrid("company_credit", index).Value.ToString
            cboitemcredit.Text = dgdCreditGrid("item_credit", index).Value.ToString
            txtcurrcredit.Text = dgdCreditGrid("currency_credit", index).Value.ToString
            txtunitcredit.Text = dgdCreditGrid("containertype_credit", index).Value.ToString
            txtquantitycredit.Text = dgdCreditGrid("quantity_credit", index).Value.ToString
            txtunitpricecredit.Text = dgdCreditGrid("unitprice_credit", index).Value.ToString
            txtpricenotaxcredit.Text = dgdCreditGrid("pricetruocthue_credit", index).Value.ToString
            txtpricenotaxvndcredit.Text = dgdCreditGrid("pricenotaxvnd_credit", index).Value.ToString
            txtexcredit.Text = dgdCreditGrid("tigia_credit", index).Value.ToString
            txttaxcredit.Text = dgdCreditGrid("taxprice_credit", index).Value.ToString
            txtpricetaxcredit.Text = dgdCreditGrid("pricethue_credit", index).Value.ToString
            txtpricecredit.Text = dgdCreditGrid("price_credit", index).Value.ToString
            txtremarkscredit.Text = dgdCreditGrid("note_credit", index).Value.ToString
            ' CBool on an empty string throws, so a null flag is read as unchecked before
            ' the conversion.
            chkoscredit.Checked = System.Convert.ToString(dgdCreditGrid("Os_credit", index).Value) <> "" AndAlso CBool(System.Convert.ToString(dgdCreditGrid("Os_credit", index).Value))
            ' Example: a stored "True" or "1" checks the box, "False" or "0" clears it, and a
            ' DBNull cell becomes "" and clears it without calling CBool.
            chkpaycredit.Checked = System.Convert.ToString(dgdCreditGrid("paycheck_credit", index).Value) <> "" AndAlso CBool(System.Convert.ToString(dgdCreditGrid("paycheck_credit", index).Value))
            txtinvoicecredit.Text = dgdCreditGrid("ngay_credit", index).Value.ToString
            txtinvoicenocredit.Text = dgdCreditGrid("ngayhoadon_credit", index).Value.ToString
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub

    ''' <summary>
    ''' Copies the debit row at index into the debit controls, column by column in the same order as
    ''' the credit fill; the first failing column ends the fill through the Catch.
    ''' </summary>
    Private Sub RefreshDatadebitgrid(ByVal index As Integer)
        Try
            cbocusdebit.Text = dgddebitGrid("company_debit", index).Value.ToString
            cboitemdebit.Text = dgddebitGrid("item_debit", index).Value.ToString
            txtcurrdebit.Text = dgddebitGrid("currency_debit", index).Value.ToString
            txtunitdebit.Text = dgddebitGrid("containertype_debit", index).Value.ToString
            txtquantitydebit.Text = dgddebitGrid("quantity_debit", index).Value.ToString
            txtunitpricedebit.Text = dgddebitGrid("unitprice_debit", index).Value.ToString
            txtpricenotaxdebit.Text = dgddebitGrid("pricetruocthue_debit", index).Value.ToString
            txtpricenotaxvnddebit.Text = dgddebitGrid("pricenotaxvnd_debit", index).Value.ToString
            txtexdebit.Text = dgddebitGrid("tigia_debit", index).Value.ToString
            txttaxdebit.Text = dgddebitGrid("taxprice_debit", index).Value.ToString
            txtpricetaxdebit.Text = dgddebitGrid("pricethue_debit", index).Value.ToString
            txtpricedebit.Text = dgddebitGrid("price_debit", index).Value.ToString
            txtremarksdebit.Text = dgddebitGrid("note_debit", index).Value.ToString
            ' CBool on an empty string throws, so a null Os or paycheck value is read as
            ' unchecked before the conversion.
            chkosdebit.Checked = System.Convert.ToString(dgddebitGrid("Os_debit", index).Value) <> "" AndAlso CBool(System.Convert.ToString(dgddebitGrid("Os_debit", index).Value))
            chkpaydebit.Checked = System.Convert.ToString(dgddebitGrid("paycheck_debit", index).Value) <> "" AndAlso CBool(System.Convert.ToString(dgddebitGrid("paycheck_debit", index).Value))
            txtinvoicedebit.Text = dgddebitGrid("ngay_debit", index).Value.ToString
            txtinvoicenodebit.Text = dgddebitGrid("ngayhoadon_debit", index).Value.ToString

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    Private Sub frmListPort_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub
    ''' <summary>
    ''' Shows frmFilter modally after recording this form's name in gNameForm; any result other than
    ''' "Cancel" becomes mFilter, which the Delete key, the Approve click and this search all reuse
    ''' for their reloads.
    ''' </summary>
    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = Me.Name
            VB6.ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                Query("  " & mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' The menu is disabled while the export runs; the Catch turns it back on so a failed export
    ''' does not leave it disabled. An empty grid exports nothing.
    ''' </summary>
    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdPort.RowCount > 0 Then
                SetMenu(False)
                ExportExecel(dgdPort, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
            SetMenu(True)
        End Try
    End Sub
    ''' <summary>
    ''' Hands the current row's Port_ID and Port_Code to SearchCombo through gSearchID and
    ''' gSearchCode, then closes the form; the gate counts selected rows but the values come from
    ''' CurrentRow.
    ''' </summary>
    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgdPort.SelectedRows.Count > 0 Then
            Dim index As Integer = dgdPort.CurrentRow.Index
            gSearchID = dgdPort("Port_ID", index).Value.ToString
            gSearchCode = dgdPort("Port_Code", index).Value.ToString
            SearchCombo()
            Me.Close()
        End If
    End Sub

    Private Sub UpdateOrverWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo L0
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Calls SearchCombo and closes without setting gSearchID or gSearchCode, so SearchCombo sees
    ''' whatever those held before.
    ''' </summary>
    Private Sub SelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgdPort.SelectedRows.Count > 0 Then
            Dim index As Integer = dgdPort.CurrentRow.Index
            SearchCombo()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fills the given combo with Port_Code as the key and a "Port-Port_Code" display text, limited
    ''' to ports with Continued=1 in ascending order; for example a port "A" with code "B" shows as
    ''' "A-B".
    ''' </summary>
    Public Sub QueryPort(ByRef combo)
        On Error GoTo L0
        Dim strid, strtext, strCombo As String
        strtext = "Port"
        strid = "Port_Code"
        strCombo = "Select Port_Code,Port + '-' + Port_Code as Port From Port where Continued=1 Order By Port "
        loadDataToObject(combo, strCombo, strid, strtext)


        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Loads every shipping line, with no Continued filter, into cboShippingLines by name.
    ''' </summary>
    Public Sub QueryShippingline()
        On Error GoTo L0
        Dim strid, strtext, strCombo As String


        strtext = "shippingline"
        strid = "shippinglineid"
        strCombo = "Select shippinglineid, shippingline From shippingline  Order By shippingline"
        loadDataToObject(cboShippingLines, strCombo, strid, strtext)

        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub ImportFromExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo L0
        Exit Sub
L0:
    End Sub
    ''' <summary>
    ''' Flips the Approve flag of the Service row that matches the Serviceid of dgdPort's current
    ''' row.
    ''' </summary>
    Public Sub Approveservice()
        On Error GoTo L0
        Dim index As Integer = dgdPort.CurrentRow.Index
        Dim Rs As Recordset = New Recordset
        ' Approval is refused when the row is not marked Editable or the user lacks the Approve
        ' right on "mnupricing"; both sides are evaluated.
        If Not dgdPort("Editable", index).Value Or Not UserRightForm.UserRight("mnupricing", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        Dim strsql As String
        Dim intapprove As Boolean
        ' Single quotes in the id are doubled so the value stays inside the SQL string literal.
        strsql = "Select * from Service where ServiceID = '" & Replace(dgdPort("Serviceid", index).Value.ToString, "'", "''") & "'"
        Rs.Open(strsql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        ' The stored value is read and inverted, so True becomes False and False becomes True;
        ' when no row matches, reading Fields at end of file raises an error and control goes to
        ' L0.
        intapprove = CBool(Not Rs.Fields("Approve").Value)
        ' Update with a field name and value writes the change at once through the optimistic lock
        ' of the dynamic cursor.
        Rs.Update("Approve", intapprove)
        Rs.Close()
        Exit Sub
L0:
        DisplayMessage(True, Err.Description, "", 48)
        ' The error path skips the normal Close, so the recordset is closed here through the
        ' module helper.
        Module_CSCL.CloseRecordset(Rs)
    End Sub
    ''' <summary>
    ''' A click in the Approve column toggles approval and then reloads dgdPort with the saved
    ''' filter.
    ''' </summary>
    Private Sub dgdPort_CellContentClick_1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo L0

        If dgdPort.RowCount = 0 Then Exit Sub
        Dim index, indexcol, indexrow As Integer
        index = dgdPort.CurrentRow.Index
        indexcol = e.ColumnIndex
        indexrow = e.RowIndex
        ' Clicks on the row header carry a column index of -1 and are ignored.
        If indexcol < 0 Then
            Exit Sub
        End If


        ' Approval runs only when the clicked cell is on the current row, since Approveservice
        ' works from CurrentRow rather than from the clicked row.
        If dgdPort.Columns(indexcol).Name = "Approve" And dgdPort.CurrentCellAddress.Y = index Then
            Approveservice()
            Query("  " & mFilter, 1, 0)
        End If
        Exit Sub
L0:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles AddToolStripMenuItem.Click
        Try
            If mQuotationId = "{00000000-0000-0000-0000-000000000000}" Then
                DisplayMessage(True, "Sorry, Xin kiểm tra lại thông tin bảng báo giá.", "", 48)
                Exit Sub
            End If
            ' Adding is allowed only from Normal mode with the Add right; otherwise a notice is
            ' shown and nothing changes.
            If mStatusRate = "Normal" And UserRightForm.UserRight("mnuquotation", "Add") Then
                ' The quotation grid is locked while a rate is added, and the tab control is shown
                ' before ReFormat so the grid shrinks to make room for it.
                dgdPort.Enabled = False
                TabControl1.Visible = True
                ReFormat()
                SetMenu(False)
                ' The rate id is reset and the mode set to Add before reTextrate, which receives
                ' the new mode.
                mRateId = "{00000000-0000-0000-0000-000000000000}"
                mStatusRate = "Add"
                reTextrate(mStatusRate)
                cmdok_debit.Enabled = True
                cbocusdebit.Enabled = True
                cboitemdebit.Enabled = True
                txtcurrdebit.Enabled = True
                txtunitdebit.Enabled = True
                txtquantitydebit.Enabled = True
                txtunitpricedebit.Enabled = True
                txtpricenotaxdebit.Enabled = True
                txtexdebit.Enabled = True
                txttaxdebit.Enabled = True
                txtpricetaxdebit.Enabled = True
                txtpricedebit.Enabled = True
                txtremarksdebit.Enabled = True
                chkosdebit.Enabled = True
                chkpaydebit.Enabled = True
                txtinvoicedebit.Enabled = True
                txtinvoicenodebit.Enabled = True
                cbovitri.Enabled = True
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Phải Đựơc Cầp Quyền"), "", 48)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Edits the debit grid's current row; with no current row the exception is dropped by the
    ''' empty Catch and nothing happens.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles EditToolStripMenuItem.Click
        Try
            Dim index As Integer = Me.dgddebitGrid.CurrentRow.Index
            If index >= 0 Then
                If mStatusRate = "Normal" And UserRightForm.UserRight("mnuquotation", "Edit") Then
                    ' The combos are reloaded before the fields are filled, so the texts copied
                    ' from the row can match their items.
                    QueryCombo()
                    TabControl1.Visible = True
                    mRateId = (CStr(dgddebitGrid("inboundfreightid_debit", index).Value.ToString()))

                    ' RefreshDatarate is called while the mode is still Normal so it passes its
                    ' own mode check; it sets Edit itself, and the next line sets it again.
                    RefreshDatarate(index)
                    mStatusRate = "Edit"
                    reTextrate(mStatusRate)
                    cmdok_debit.Enabled = True
                Else
                    DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", 48)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes each selected debit row through Deleterowdebit, which confirms every row on its own,
    ''' then reloads the rates with queryrate.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles DeleteToolStripMenuItem.Click
        Try
            Dim index As Integer
            Try
                If dgddebitGrid.Rows.Count = 0 Then
                    Exit Sub
                End If
                ' With no selected row the user is asked to pick one and nothing is deleted.
                Dim intRowSelected As Integer = dgddebitGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
                If intRowSelected = 0 Then
                    DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
                    Exit Sub
                End If
                If intRowSelected > 0 Then
                    Dim builder As New System.Text.StringBuilder
                    For index = 0 To intRowSelected - 1
                        Call Deleterowdebit(dgddebitGrid.SelectedRows.Item(index).Index)
                    Next
                End If
                Call queryrate()

            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one debit rate after a rights check and a confirmation naming its item; tong runs
    ''' whether the row was deleted, refused or cancelled, but not after an error.
    ''' </summary>
    Public Sub Deleterowdebit(ByVal index As Integer)
        On Error GoTo L0
        Dim strSQL As String
        Dim Rs As Recordset = New Recordset
        Dim cmd As Command
        cmd = New Command
        If UserRightForm.UserRight("mnuquotation", "Delete") = False Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        Else
            Dim msg As String
            msg = String.Concat("Delete the Debit: ", dgddebitGrid("item_debit", index).Value.ToString)
            ' Only a ConfirmMessage result of 1 runs the delete.
            If ConfirmMessage(True, msg) = 1 Then
                cmd.let_ActiveConnection(strconn)
                ' The id's single quotes are doubled so the value stays inside the SQL string
                ' literal.
                cmd.CommandText = "delete from inboundfreight where inboundfreightid= '" & Replace(dgddebitGrid("inboundfreightid_debit", index).Value.ToString, "'", "''") & "' "
                cmd.Execute(, , CommandTypeEnum.adCmdText)
            End If
        End If
        tong()

        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

End Class

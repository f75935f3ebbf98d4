' Code for the form that lists receipt records in dgdTaxInvoice and edits them, driven by its grid
' events and menu items. Layout follows frmMain: ReFormat fills the space under its menu and
' toolbar and stacks fraUpdate below the grid. New and Change Detail move mStatus from "Normal" to
' "Add" or "Edit", show fraUpdate, call SetMenu(False) and fill the entry controls, either with
' defaults or from the current row through RefreshData. Approve, delete, filter and refresh
' actions reload the grid through QueryShipper, usually with the filter kept in mFilter. Customer,
' tax code and bill number lookups query the database with ReadDataSet and fill the related boxes;
' errors go to DisplayMessage or msgErr instead of propagating.
Imports System.Text
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class frmPhieuthu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sizes the form to fill frmMain below its menu and toolbar, then fits the grid so that
    ''' fraUpdate sits right under it. Nothing changes while the form is minimized.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo Error_Handling
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8
        dgdTaxInvoice.Width = Me.Width - 40
        If Me.Width > 610 Then
            ' The space kept below the grid depends on fraUpdate.Visible, so callers must set that
            ' flag before calling here. For example, a height of 600 on a wide form with a visible
            ' 200-high panel gives a grid height of 600 - 100 - 235 = 265.
            dgdTaxInvoice.Height = Me.Height - 100 - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40)
        Else
            dgdTaxInvoice.Height = Me.Height - 130 - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40)
        End If
        ' The panel's top is placed at the grid's bottom edge.
        fraUpdate.Top = dgdTaxInvoice.Height + dgdTaxInvoice.Top
        'Tim kiem
        txtShipper.Width = Me.Width - 300
        ' cmdFind is placed 10 pixels to the right of the search box, using the width set on the
        ' line above.
        cmdFind.Left = txtShipper.Left + txtShipper.Width + 10
        txtShipper.Width = Me.Width - 297
        Exit Sub
Error_Handling:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' Approval happens only when the click lands in the Approve column of the row that is already
    ''' current. The grid is then reloaded with mFilter, and that row's index is passed along.
    ''' </summary>
    Private Sub dgdShipper_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdTaxInvoice.CellContentClick
        On Error GoTo Error_Handling

        Dim tmpIndexRow As Integer
        Dim tmpIndextCol As Integer
        Dim tmpRowIndex As Integer
        If dgdTaxInvoice.RowCount = 0 Then Exit Sub
        tmpIndexRow = dgdTaxInvoice.CurrentRow.Index
        tmpIndextCol = e.ColumnIndex
        tmpRowIndex = e.RowIndex
        ' Clicks in the row header report ColumnIndex -1 and are ignored.
        If tmpIndextCol < 0 Then Exit Sub
        If dgdTaxInvoice.Columns(tmpIndextCol).Name = "Approve" And tmpRowIndex = tmpIndexRow Then
            ApproveShipper()
            QueryShipper(mFilter, 1, tmpIndexRow)
        End If
        Exit Sub
Error_Handling:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    Private Sub dgdShipper_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdTaxInvoice.CellContentDoubleClick


    End Sub

    ''' <summary>
    ''' A header click can reorder the rows, so the number column is rewritten by
    ''' InsertAutoNumberToGrid afterwards.
    ''' </summary>
    Private Sub dgdShipper_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdTaxInvoice.ColumnHeaderMouseClick
        On Error GoTo Error_Handling
        InsertAutoNumberToGrid(dgdTaxInvoice)
        Exit Sub
Error_Handling:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' No error handler here, so an exception from DeleteRow or QueryShipper leaves this handler.
    ''' </summary>
    Private Sub dgdShipper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdTaxInvoice.KeyDown
        Dim tmpEnd As Integer
        Dim i As Integer
        ' The count is taken before any deletion, and each selected row is passed to DeleteRow in
        ' SelectedRows order.
        tmpEnd = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            If tmpEnd > 0 Then
                Dim sb As New StringBuilder
                For i = 0 To tmpEnd - 1
                    DeleteRow(dgdTaxInvoice.SelectedRows(i).Index)
                Next
            End If
            ' The Delete key always reloads the grid, even when nothing was selected. Unlike the
            ' Delete menu item, it reloads with an empty filter rather than mFilter.
            QueryShipper("", 1, 0)
        End If

    End Sub
    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        ' Text that exactly matches no item snaps back to the first item, and the box then shows
        ' that item's Value.
        If cboFind.FindStringExact(cboFind.Text) = -1 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = CType(cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub
    ''' <summary>
    ''' Copies the named cells of grid row index into the entry controls for editing. A missing
    ''' column or a Nothing cell jumps to the handler, leaving the controls after that point
    ''' unchanged.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo Error_Handling
        txtSophieuthu.Text = dgdTaxInvoice.Item("sophieuthu", index).Value.ToString
        txtTKNo.Text = dgdTaxInvoice.Item("tkno", index).Value.ToString
        txtTKco.Text = dgdTaxInvoice.Item("tkco", index).Value.ToString
        ' The cell is turned into a string and then implicitly converted back to a date, so the
        ' conversion follows the current culture.
        dtpDate.Value = dgdTaxInvoice.Item("ngay", index).Value.ToString
        ' The grid holds the customer ID, and FindIDValue maps it to the combo's display text.
        cboCustomer.Text = FindIDValue(cboCustomer, dgdTaxInvoice("Customer_ID", index).Value.ToString)
        txtAddress.Text = dgdTaxInvoice.Item("address", index).Value.ToString
        txtTax.Text = dgdTaxInvoice.Item("taxcode", index).Value.ToString
        cbomethodpayment.Text = dgdTaxInvoice.Item("methodpayment", index).Value.ToString
        txtNguoinoptien.Text = dgdTaxInvoice.Item("nguoinoptien", index).Value.ToString
        txtChungtu.Text = dgdTaxInvoice.Item("chungtu", index).Value.ToString
        txtsotien.Text = dgdTaxInvoice.Item("sotien", index).Value.ToString
        txtnoidungthu.Text = dgdTaxInvoice.Item("noidung", index).Value.ToString
        cboCurrency.Text = dgdTaxInvoice.Item("currency", index).Value.ToString
        cbobillnumber.Text = dgdTaxInvoice.Item("billno", index).Value.ToString
        txtTigia.Text = dgdTaxInvoice.Item("tigia", index).Value.ToString
        cboBank.Text = dgdTaxInvoice.Item("bank", index).Value.ToString
        Exit Sub
Error_Handling:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    Private Sub frmListShipper_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub
    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click

    End Sub
    ''' <summary>
    ''' Menus are disabled during the export and re-enabled on both the success path and the
    ''' exception path.
    ''' </summary>
    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdTaxInvoice.RowCount > 0 Then
                Call SetMenu(False)
                Call ExportExecel(dgdTaxInvoice, Me)
                Call SetMenu(True)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
            Call SetMenu(True)
        End Try
    End Sub
    Private Sub smnutaxinvoivedetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same search as clicking cmdFind.
    ''' </summary>
    Private Sub txtShipper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtShipper.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                cmdFind.PerformClick()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        On Error GoTo Error_Handling
        ' Adding is allowed only from the Normal state and only with the Add right on "smnuother";
        ' otherwise the user gets the access message in the language chosen by gLang.
        If mStatus = "Normal" And UserRightForm.UserRight("smnuother", "Add") Then
            fraUpdate.Visible = True
            ' fraUpdate is made visible before ReFormat so that the layout reserves room for it.
            Call ReFormat()
            Call SetMenu(False)
            mPhieuthuId = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
            txtSophieuthu.Text = ""
            txtTKco.Text = ""
            ' Every entry box is cleared, except that txtTKNo starts as "1111" and txtTigia as
            ' "1".
            txtTKNo.Text = "1111"
            dtpDate.Value = Getdate()
            txtChungtu.Text = ""
            txtnoidungthu.Text = ""
            cboCustomer.Text = ""
            txtAddress.Text = ""
            cbomethodpayment.Text = ""
            txtTax.Text = ""
            txtNguoinoptien.Text = ""
            txtsotien.Text = ""
            cboCurrency.Text = ""
            txttienchu.Text = ""
            cbobillnumber.Text = ""
            txtTigia.Text = "1"
            txtSophieuthu.Text = ""
            ' The bank list is reloaded each time an add begins.
            QueryBank()
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        End If
        Exit Sub
Error_Handling:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            gNameForm = Me.Name
            ' frmFilter runs modally and reports "Cancel" in strQuery when dismissed; otherwise
            ' its query is stored in mFilter and passed on with two leading spaces.
            VB6.ShowForm(frmFilter, VB6.FormShowConstants.Modal, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                QueryShipper("  " + mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        On Error GoTo Error_Handling
        Me.Close()
        Exit Sub
Error_Handling:
        DisplayMessage(True, Err.Description, "", 48)

    End Sub

    Private Sub ChangeDetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDetailToolStripMenuItem.Click
        On Error GoTo Error_Handling
        Dim tmpIndexSelect As Integer
        If dgdTaxInvoice.RowCount = 0 Then Exit Sub
        Dim tmpApprove As Boolean
        Dim tmpEdit As Boolean
        ' Editing needs at least one selected row, but it works on CurrentRow rather than on the
        ' selection.
        tmpIndexSelect = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If tmpIndexSelect = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        Dim tmpIndexRow As Integer
        tmpIndexRow = dgdTaxInvoice.CurrentRow.Index
        If Not tmpIndexRow < 0 Then
            tmpApprove = CBool(dgdTaxInvoice.Item("Approve", tmpIndexRow).Value)
            tmpEdit = CBool(dgdTaxInvoice.Item("Editable", tmpIndexRow).Value)
            ' Editing requires the Normal state, an unapproved row, an Editable flag of True and
            ' the Edit right; any other case shows the access message.
            If mStatus = "Normal" And tmpApprove = False And tmpEdit = True And UserRightForm.UserRight("smnuother", "Edit") Then
                'Change detail
                dgdTaxInvoice.Height = 306
                dgdTaxInvoice.Enabled = False
                fraUpdate.Visible = True
                Call ReFormat()

                Call SetMenu(False)
                ' The record ID is taken from the row before mStatus becomes "Edit", and
                ' RefreshData then loads that row into the controls.
                mPhieuthuId = dgdTaxInvoice.Item("phieuthuid", tmpIndexRow).Value.ToString
                mStatus = "Edit"
                reText(mStatus)
                RefreshData(tmpIndexRow)

            Else
                ' Both branches of the inner IIf yield the same two messages as the access check
                ' in NewToolStripMenuItem_Click.
                DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", 48)
            End If
        End If
        ' QueryBank runs whenever a current row exists, whether or not editing actually started.
        Call QueryBank()
        Exit Sub
Error_Handling:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub DelateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelateToolStripMenuItem.Click
        Dim tmpIndexSelect As Integer
        Dim tmpEnd As Integer
        Dim i As Integer
        tmpIndexSelect = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If tmpIndexSelect = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        ' Each selected row is passed to DeleteRow, and the grid is then reloaded with mFilter
        ' preceded by one space.
        tmpEnd = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If tmpEnd > 0 Then
            Dim sb As New StringBuilder
            For i = 0 To tmpEnd - 1
                DeleteRow(dgdTaxInvoice.SelectedRows(i).Index)
            Next
        End If
        QueryShipper(" " + mFilter, 1, 0)

    End Sub

    ''' <summary>
    ''' Fills the address and tax code from the customer record whose ID matches the selected
    ''' company. Only rows with continued=1 count, and quotes are doubled before the ID goes into
    ''' the SQL text.
    ''' </summary>
    Private Sub cboCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomer.SelectedIndexChanged
        Dim KH_Address As String
        Dim KH_ID, KH_ThueID As String
        Dim dtsKH_THUE As New DataSet
        KH_ID = FindValueID(cboCustomer, cboCustomer.Text)
        Dim str As String = "select * from Customer where Customer_id='" & Replace(KH_ID, "'", "''") & "' and continued=1 "
        dtsKH_THUE = ReadDataSet(str)
        If dtsKH_THUE.Tables(0).Rows.Count > 0 Then
            KH_Address = dtsKH_THUE.Tables(0).Rows(0).Item("Address").ToString
            KH_ThueID = dtsKH_THUE.Tables(0).Rows(0).Item("TaxCode").ToString
        End If

        ' With no matching customer both locals stay Nothing, so both boxes end up empty.
        txtAddress.Text = KH_Address
        txtTax.Text = KH_ThueID
    End Sub

    ''' <summary>
    ''' A key other than a digit, "." or backspace is not blocked; it is replaced with "0", so
    ''' typing "a" inserts a zero.
    ''' </summary>
    Private Sub txtVAT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar.ToString = "." Or e.KeyChar.ToString = "1" Or e.KeyChar.ToString = "2" Or e.KeyChar.ToString = "3" Or e.KeyChar.ToString = "4" Or e.KeyChar.ToString = "5" Or e.KeyChar.ToString = "6" Or e.KeyChar.ToString = "7" Or e.KeyChar.ToString = "8" Or e.KeyChar.ToString = "9" Or e.KeyChar.ToString = "0" Or e.KeyChar.ToString = vbBack Then
            Exit Sub
        Else
            e.KeyChar = "0"
            Exit Sub
        End If
    End Sub
    Private Sub txtVAT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Stores the current row's TaxInvoiceID, its billnumber and this form's name in the shared
    ''' variables gSearchID, BillnumberIN and gSForm, then calls SearchCombo. Nothing happens
    ''' without a selected row.
    ''' </summary>
    Private Sub InputDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputDetailsToolStripMenuItem.Click
        Dim tmpIndexSelect As Integer
        Dim tmpRowIndex As Integer
        tmpIndexSelect = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If tmpIndexSelect = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        If dgdTaxInvoice.SelectedRows.Count > 0 Then
            tmpRowIndex = dgdTaxInvoice.CurrentRow.Index
            gSearchID = dgdTaxInvoice.Item("TaxInvoiceID", tmpRowIndex).Value.ToString
            BillnumberIN = dgdTaxInvoice.Item("billnumber", tmpRowIndex).Value.ToString
            gSForm = Me.Name
            Call SearchCombo()
        End If
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        On Error GoTo Error_Handling
        Dim Index As Integer
        ' The selected-row count only gates the action. The printed record is the current row,
        ' whose trimmed PhieuthuID is stored in gPhieuthuID before a new frmPrintPhieuthu is shown
        ' non-modally.
        Index = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If Index = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        Else
            If dgdTaxInvoice.Rows.Count > 0 Then
                Index = dgdTaxInvoice.CurrentRow.Index
            Else
                Exit Sub
            End If
            gPhieuthuID = dgdTaxInvoice.Item("PhieuthuID", Index).Value.ToString.Trim
            Dim phieuthuPrint As New frmPrintPhieuthu
            phieuthuPrint.Show()

        End If

        Exit Sub
Error_Handling:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' On leaving the tax box, looks up a continued customer by tax code. On a match, the company,
    ''' address and tax code are taken from that record. With no match, the address and tax boxes
    ''' are cleared, because both locals stay Nothing.
    ''' </summary>
    Private Sub txtTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTax.Leave
        Dim name_ID As String
        Dim name_customer As String
        Dim dtsKHCus As New DataSet
        Dim str As String = "select * from Customer where taxcode='" & Replace(txtTax.Text.Trim, "'", "''") & "' and continued=1 "
        dtsKHCus = ReadDataSet(str)
        If dtsKHCus.Tables(0).Rows.Count > 0 Then
            ' name_ID receives the Address field and name_customer receives the TaxCode field,
            ' which then go to txtAddress and txtTax.
            name_ID = dtsKHCus.Tables(0).Rows(0).Item("Address").ToString
            name_customer = dtsKHCus.Tables(0).Rows(0).Item("TaxCode").ToString
            cboCustomer.Text = dtsKHCus.Tables(0).Rows(0).Item("company").ToString
        End If
        txtAddress.Text = name_ID
        txtTax.Text = name_customer
    End Sub

    Private Sub txtTax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTax.TextChanged

    End Sub

    ''' <summary>
    ''' Reloads the bill number, customer and currency lists, and reloads the grid with the current
    ''' mFilter.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        QueryBillnumber()
        QueryCustomer()
        QueryShipper(mFilter, 1, 0)
        QueryCurrency()
    End Sub

    Private Sub StaticiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StaticiToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Finds the customers owed on the chosen bill by searching Debit lines in inboundfreight, then
    ''' outboundfreight, then logisticsfreight; the first table that returns rows is used. loaiCus
    ''' records the match as 1, 3 or 4, or stays 0 if none matches. billIBID, BillOBID or
    ''' logisticsID stores the bill ID from that table's first row.
    ''' </summary>
    Private Sub cmdChon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChon.Click
        On Error GoTo Error_Handling
        Dim dtsKHIB As New DataSet
        Dim strItem As String
        Dim strDisplay As String
        loaiCus = 0
        billIBID = ""
        billID = ""
        BillOBID = ""
        Dim n As Integer = 0
        cboKhachhang.Items.Clear()
        ' An empty bill number leaves cboKhachhang empty and loaiCus at 0.
        If cbobillnumber.Text.Trim = "" Then Exit Sub
        Dim str As String = "select inboundfreightid,customerid,inboundid from inboundfreight where inboundid='" & Replace(FindValueID(cbobillnumber, cbobillnumber.Text.Trim), "'", "''") & "' and debitcredit='Debit' "
        dtsKHIB = ReadDataSet(str)
        If dtsKHIB.Tables(0).Rows.Count > 0 Then
            cboKhachhang.Items.Clear()
            For n = 0 To dtsKHIB.Tables(0).Rows.Count - 1
                strItem = "Customer_ID"
                strDisplay = "company"
                strQuery = "Select customer_id,company from customer  where customer_id='" & Replace(dtsKHIB.Tables(0).Rows(n)("customerid").ToString, "'", "''") & "' "
                ' Each freight line appends its customer to cboKhachhang without clearing it, so a
                ' customer on three Debit lines appears three times.
                loadDataToObjectNoClear(cboKhachhang, strQuery, strItem, strDisplay)
            Next
            loaiCus = 1
            billIBID = dtsKHIB.Tables(0).Rows(0)("inboundid").ToString
        Else
            cboKhachhang.Items.Clear()
            str = "select outboundfreightid,customerid,outboundid from outboundfreight where outboundid='" & Replace(FindValueID(cbobillnumber, cbobillnumber.Text.Trim), "'", "''") & "' and debitcredit='Debit'"
            dtsKHIB = ReadDataSet(str)
            If dtsKHIB.Tables(0).Rows.Count > 0 Then
                cboKhachhang.Items.Clear()
                For n = 0 To dtsKHIB.Tables(0).Rows.Count - 1
                    strItem = "Customer_ID"
                    strDisplay = "company"
                    strQuery = "Select customer_id,company from customer  where customer_id='" & Replace(dtsKHIB.Tables(0).Rows(n)("customerid").ToString, "'", "''") & "' "
                    loadDataToObjectNoClear(cboKhachhang, strQuery, strItem, strDisplay)
                Next
                loaiCus = 3
                BillOBID = dtsKHIB.Tables(0).Rows(0)("outboundid").ToString
            Else
                cboKhachhang.Items.Clear()
                str = "select logisticsfreightid,customerid,logisticsid from logisticsfreight where logisticsid='" & Replace(FindValueID(cbobillnumber, cbobillnumber.Text.Trim), "'", "''") & "' and debitcredit='Debit' "
                dtsKHIB = ReadDataSet(str)
                If dtsKHIB.Tables(0).Rows.Count > 0 Then
                    cboKhachhang.Items.Clear()
                    For n = 0 To dtsKHIB.Tables(0).Rows.Count - 1
                        strItem = "Customer_ID"
                        strDisplay = "company"
                        strQuery = "Select customer_id,company from customer  where customer_id='" & Replace(dtsKHIB.Tables(0).Rows(n)("customerid").ToString, "'", "''") & "' "
                        loadDataToObjectNoClear(cboKhachhang, strQuery, strItem, strDisplay)
                    Next
                    loaiCus = 4
                    logisticsID = dtsKHIB.Tables(0).Rows(0)("logisticsid").ToString
                End If

            End If
        End If
        Exit Sub
Error_Handling:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Rewrites the amount-in-words box from txtsotien in the chosen currency. A non-numeric amount
    ''' makes CDbl fail and shows the error through msgErr.
    ''' </summary>
    Private Sub cboCurrency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedIndexChanged
        On Error GoTo Error_Handling
        If txtsotien.Text = "" Then Exit Sub
        txttienchu.Text = Convert.VNumberToWord(CDbl(txtsotien.Text.ToString), cboCurrency.Text)
        Exit Sub
Error_Handling:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub fraUpdate_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraUpdate.Enter

    End Sub

    Private Sub cbobillnumber_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobillnumber.SelectedIndexChanged

    End Sub
End Class

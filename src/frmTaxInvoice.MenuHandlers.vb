' Handles the menu and control events of the tax invoice form. The mStatus field moves the form
' between "Normal", "Add" and "Edit", and each change is gated by UserRightForm rights. Editing
' loads the selected grid row through RefreshData, which also re-reads the taxinvoice table by
' mTaxInvoiceId, so that id must be set first. Choosing a bill number runs queries against the
' inbound, outbound or logistics tables, depending on the RadioIn, radioOut and chkLogistics
' options. Those queries fill vessel/voyage, masterbill, the debit customer list and VAT. The
' mFilter field is stored by Open and reused by Delete and Refresh, while several globals pass the
' selected invoice to other forms.
Imports ADODB.Command
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frmTaxInvoice
    Inherits Form

    ''' <summary>
    ''' Fills the edit panel from the grid row at index. It then re-reads the extra code fields from
    ''' the taxinvoice table using mTaxInvoiceId rather than index, so the caller must already have
    ''' set mTaxInvoiceId for the same row, as ChangeDetail does. Any exception stops the remaining
    ''' assignments, leaves the fields already set as they are, and shows Err.Description.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        Try
            txtSerialNO.Text = dgdTaxInvoice.Item("serialno", index).Value.ToString
            txtInvoiceNo.Text = dgdTaxInvoice.Item("invoiceno", index).Value.ToString
            ' The cell text is converted implicitly to a Date under the current culture; text that
            ' doesn't parse jumps to the Catch.
            dtpDate.Value = dgdTaxInvoice.Item("dateinvoice", index).Value.ToString
            ' Setting cboCustomer.Text raises cboCustomer_TextChanged, which rewrites txtAddress
            ' and txtTax from the Customer table. The next two lines run after that handler, so
            ' the grid's stored address and tax code are the values that remain.
            cboCustomer.Text = FindIDValue(cboCustomer, dgdTaxInvoice.Item("Customer_ID", index).Value.ToString)
            txtAddress.Text = dgdTaxInvoice.Item("address", index).Value.ToString
            txtTax.Text = dgdTaxInvoice.Item("taxcode", index).Value.ToString
            cbomethodpayment.Text = dgdTaxInvoice.Item("methodpayment", index).Value.ToString
            txtCusSign.Text = dgdTaxInvoice.Item("customersign", index).Value.ToString
            txtDirSign.Text = dgdTaxInvoice.Item("Directorsign", index).Value.ToString
            txtVAT.Text = dgdTaxInvoice.Item("VAT", index).Value.ToString
            txtVATShow.Text = dgdTaxInvoice.Item("VATShow", index).Value.ToString
            txtChungtu.Text = dgdTaxInvoice.Item("chungtu", index).Value.ToString
            txtExchange.Text = dgdTaxInvoice.Item("Exchange", index).Value.ToString
            ' A failure reading vesselvoy is swallowed here so the rest of the row still loads.
            Try
                txtvesselvoy.Text = dgdTaxInvoice.Item("vesselvoy", index).Value.ToString
            Catch ex As Exception
            End Try
            cbobillnumber.Text = dgdTaxInvoice.Item("billnumber", index).Value.ToString
            ' These cells are converted implicitly to Boolean, so a DBNull cell throws and skips
            ' every assignment after this line.
            chkpay.Checked = dgdTaxInvoice.Item("thanhtoan", index).Value
            chkchiho.Checked = dgdTaxInvoice.Item("chiho", index).Value
            Dim dts As New DataSet
            Dim sSql As String
            ' Apostrophes are doubled so an id containing one stays inside the SQL string literal.
            sSql = "select * from taxinvoice where taxinvoiceid='" & Replace(mTaxInvoiceId, "'", "''") & "'"
            dts = ReadDataSet(sSql)
            ' Only the first matching row is read. If there is none, the code combos keep whatever
            ' they showed before.
            If dts.Tables(0).Rows.Count > 0 Then
                cboINT_ID.Text = dts.Tables(0).Rows(0)("int_id").ToString
                cboVender_ID.Text = dts.Tables(0).Rows(0)("vender_id").ToString
                cboDEP_CDE.Text = dts.Tables(0).Rows(0)("dep_cde").ToString
                ' Several column names differ from their control names (pre_cde feeds cboFre_CDE,
                ' xcitc feeds cboXSITC, buss_place feeds cbobus_Place), so match by column when
                ' changing these.
                cboFre_CDE.Text = dts.Tables(0).Rows(0)("pre_cde").ToString
                cboDMBTR.Text = dts.Tables(0).Rows(0)("dmbtr").ToString
                cboXSITC.Text = dts.Tables(0).Rows(0)("xcitc").ToString
                cboIE_flag.Text = dts.Tables(0).Rows(0)("ieflag").ToString
                cboBL_CDE.Text = dts.Tables(0).Rows(0)("bl_cde").ToString
                cboCar_BL_CDE.Text = dts.Tables(0).Rows(0)("car_bl_cde").ToString
                cboIM_cmpcde.Text = dts.Tables(0).Rows(0)("im_cmpcde").ToString
                cboBus_type.Text = dts.Tables(0).Rows(0)("bus_type").ToString
                cboBus_CodeA.Text = dts.Tables(0).Rows(0)("bus_codea").ToString
                cboBus_CodeB.Text = dts.Tables(0).Rows(0)("bus_codeb").ToString
                cboReg_CDE.Text = dts.Tables(0).Rows(0)("reg_cde").ToString
                cboBus_Date.Text = dts.Tables(0).Rows(0)("bus_date").ToString
                cbobus_Place.Text = dts.Tables(0).Rows(0)("buss_place").ToString
                cboPort_cde.Text = dts.Tables(0).Rows(0)("PORT_CDE").ToString
                ' masterbill is form-level state; cbobillnumber_Leave resets and refills it as
                ' well.
                masterbill = dts.Tables(0).Rows(0)("masterbill").ToString
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description)
        End Try
    End Sub

    Private Sub frmListShipper_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
    End Sub

    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
    End Sub

    ''' <summary>
    ''' Exports only when the grid has rows, and disables the menus while ExportExecel runs.
    ''' </summary>
    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdTaxInvoice.RowCount > 0 Then
                SetMenu((False))
                ExportXls.ExportExecel(dgdTaxInvoice, Me)
                SetMenu((True))
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnutaxinvoivedetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Enter in the shipper box reuses the cmdFind button's click handler instead of running a
    ''' search of its own.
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

    ''' <summary>
    ''' Opens a blank edit panel for a new invoice, allowed only from "Normal" status and with the
    ''' Add right. SetMenu(False) and the "Add" status keep other menu actions from starting until
    ''' the edit ends. Fields not cleared here, such as txtVAT, txtChungtu, txtvesselvoy and the
    ''' check boxes, keep whatever they last showed.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        On Error GoTo ErrHandler
        If mStatus = "Normal" And UserRightForm.UserRight("smnuother", "Add") = True Then
            fraUpdate.Visible = True
            ReFormat()
            SetMenu((False))
            ' mTaxInvoiceId is replaced before mStatus changes, so RefreshData-style lookups no
            ' longer point at the previously edited invoice.
            mTaxInvoiceId = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            ' reText runs after mStatus is set, so it sees "Add".
            reText(mStatus)
            txtInvoiceNo.Text = ""
            cboCustomer.Text = ""
            txtAddress.Text = ""
            cbomethodpayment.Text = ""
            txtTax.Text = ""
            txtCusSign.Text = ""
            txtDirSign.Text = ""
            cbobillnumber.Text = ""
            ' txtDirSign is cleared above and then set to the current user's name; this later
            ' assignment is the one that stays.
            txtDirSign.Text = getUserName(strUserId)
            cboINT_ID.Text = ""
            cboVender_ID.Text = ""
            cboDEP_CDE.Text = ""
            cboFre_CDE.Text = ""
            cboDMBTR.Text = ""
            cboXSITC.Text = ""
            cboIE_flag.Text = ""
            cboBL_CDE.Text = ""
            cboCar_BL_CDE.Text = ""
            cboIM_cmpcde.Text = ""
            cboBus_type.Text = ""
            cboBus_CodeA.Text = ""

            cboBus_CodeB.Text = ""
            cboReg_CDE.Text = ""
            cboBus_Date.Text = ""
            cbobus_Place.Text = ""
            ' The debit customer grid stays disabled and empty until a bill is chosen;
            ' cbobillnumber_Leave enables it again.
            dgdCus.Enabled = False
            dgdCus.Rows.Clear()
        Else
            ' gLang "E" picks the English message; any other value picks the Vietnamese one.
            DisplayMessage((True), IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
        End If
        Exit Sub
ErrHandler:
        DisplayMessage((True), Err.Description)
    End Sub

    ''' <summary>
    ''' Shows frmFilter, and unless its strQuery comes back as "Cancel", keeps that query in mFilter
    ''' and reloads the grid with it. Delete and Refresh later reuse the same mFilter.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            gNameForm = Me.Name
            ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                QueryShipper("  " & mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Any error while closing is shown through DisplayMessage instead of being raised.
        On Error GoTo ErrHandler
        Me.Close()
        Exit Sub
ErrHandler:
        DisplayMessage((True), Err.Description)
    End Sub

    ''' <summary>
    ''' Switches to "Edit" for the current row. This needs at least one selected row, "Normal"
    ''' status, Approve false, Editable true and the Edit right; anything else shows the access
    ''' message.
    ''' </summary>
    Private Sub ChangeDetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDetailToolStripMenuItem.Click
        On Error GoTo ErrHandler
        Dim blnapprove As Boolean
        Dim blneditable As Boolean
        Dim numDeleteRow As Integer
        Dim currentStaff As String
        Dim sSql As String
        Dim index As Integer
        numDeleteRow = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If numDeleteRow = 0 Then
            DisplayMessage((True), "Xin chọn 1 dòng dữ liệu để thao tác.")
            Exit Sub
        End If
        If dgdTaxInvoice.RowCount = 0 Then Exit Sub
        ' The selection count above only checks that something is selected; the row edited is
        ' CurrentRow, which may differ from the selected rows.
        index = dgdTaxInvoice.CurrentRow.Index
        If index < 0 Then Exit Sub
        ' Approve and Editable are converted implicitly to Boolean; a DBNull cell raises an error
        ' that goes to ErrHandler.
        blnapprove = dgdTaxInvoice.Item("Approve", index).Value
        blneditable = dgdTaxInvoice.Item("Editable", index).Value
        If mStatus = "Normal" And Not blnapprove And blneditable And UserRightForm.UserRight("smnuother", "Edit") = True Then
            ' The grid is shortened to 306 and disabled so the edit panel shows and the row can't
            ' change during the edit.
            dgdTaxInvoice.Height = 306
            dgdTaxInvoice.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu((False))

            ' Must come before RefreshData, which queries taxinvoice by mTaxInvoiceId.
            mTaxInvoiceId = dgdTaxInvoice.Item("TaxInvoiceID", index).Value.ToString
            mStatus = "Edit" ' Hieu chinh mot dong du lieu
            reText(mStatus)
            RefreshData(index)
        Else
            DisplayMessage((True), IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
        End If
        Exit Sub
ErrHandler:
        DisplayMessage((True), Err.Description)
    End Sub

    ''' <summary>
    ''' Calls DeleteRow for each selected row index in SelectedRows order, then reloads the grid
    ''' with the stored mFilter. The reload runs after the loop, so the grid is rebuilt once, not
    ''' after each delete.
    ''' </summary>
    Private Sub DelateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelateToolStripMenuItem.Click
        Dim numDeleteRow As Integer
        numDeleteRow = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If numDeleteRow = 0 Then
            DisplayMessage((True), "Xin chọn 1 dòng dữ liệu để thao tác.")
            Exit Sub
        End If
        Dim fcount As Integer
        Dim lcount As Integer
        Dim strToDelete As System.Text.StringBuilder
        numDeleteRow = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If numDeleteRow > 0 Then
            strToDelete = New System.Text.StringBuilder()
            For lcount = 0 To numDeleteRow - 1
                DeleteRow(dgdTaxInvoice.SelectedRows(lcount).Index)
            Next
        End If
        QueryShipper(" " & mFilter, 1, 0)
    End Sub

    ''' <summary>
    ''' Maps the shown customer text back to its id with FindValueID and copies that customer's
    ''' Address and TaxCode into the form. An empty id exits with the fields unchanged. If no
    ''' continued=1 customer matches, adrs and masothue stay Nothing and both boxes become empty.
    ''' </summary>
    Private Sub cboCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomer.SelectedIndexChanged
        Dim currentStaff As String
        Dim dts As New DataSet
        Dim adrs, masothue, sSql As String
        currentStaff = FindValueID(cboCustomer, cboCustomer.Text)
        If currentStaff = "" Then Exit Sub
        dts = New DataSet
        sSql = "select * from Customer where Customer_id='" & Replace(currentStaff, "'", "''") & "' and continued=1 "
        dts = ReadDataSet(sSql)
        If dts.Tables(0).Rows.Count > 0 Then
            adrs = dts.Tables(0).Rows(0)("Address").ToString
            masothue = dts.Tables(0).Rows(0)("TaxCode").ToString
        End If
        txtAddress.Text = adrs
        txtTax.Text = masothue
    End Sub

    Private Sub txtVAT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVAT.KeyPress
        ' Only digits, "." and Backspace pass through unchanged. Any other key is replaced by "0"
        ' instead of being dropped, so typing "5a" gives "50". More than one "." is not blocked.
        If e.KeyChar.ToString = "." Or e.KeyChar.ToString = "1" Or e.KeyChar.ToString = "2" Or e.KeyChar.ToString = "3" Or e.KeyChar.ToString = "4" Or e.KeyChar.ToString = "5" Or e.KeyChar.ToString = "6" Or e.KeyChar.ToString = "7" Or e.KeyChar.ToString = "8" Or e.KeyChar.ToString = "9" Or e.KeyChar.ToString = "0" Or e.KeyChar.ToString = ControlChars.Back Then
            Return
        Else
            e.KeyChar = "0"
        End If
    End Sub

    Private Sub txtVAT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVAT.TextChanged

    End Sub

    ''' <summary>
    ''' Puts the selected invoice's TaxInvoiceID, billnumber and this form's name into gSearchID,
    ''' BillnumberIN and gSForm before calling SearchCombo. The row used is CurrentRow, not
    ''' necessarily the first selected row.
    ''' </summary>
    Private Sub InputDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputDetailsToolStripMenuItem.Click
        Dim numDeleteRow As Integer
        numDeleteRow = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If numDeleteRow = 0 Then
            DisplayMessage((True), "Xin chọn 1 dòng dữ liệu để thao tác.")
            Exit Sub
        End If
        If dgdTaxInvoice.SelectedRows.Count > 0 Then
            Dim index As Integer = dgdTaxInvoice.CurrentRow.Index
            gSearchID = dgdTaxInvoice.Item("TaxInvoiceID", index).Value.ToString
            BillnumberIN = dgdTaxInvoice.Item("billnumber", index).Value.ToString
            gSForm = Me.Name
            SearchCombo()
        End If
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Looks up a continued=1 customer by the trimmed tax code. On a match it fills the address and
    ''' tax code and sets cboCustomer.Text to the company, which in turn triggers
    ''' cboCustomer_TextChanged. With no match, adrs and masothuequery stay Nothing, so a tax code
    ''' that matches no customer clears both txtAddress and txtTax.
    ''' </summary>
    Private Sub txtTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTax.Leave
        Dim currentStaff As String
        Dim dts As New DataSet
        Dim sSql As String, adrs, name As String
        Dim masothue, masothuequery As String
        dts = New DataSet
        sSql = "select * from Customer where taxcode='" & Replace(txtTax.Text.Trim, "'", "''") & "' and continued=1 "
        dts = ReadDataSet(sSql)
        If dts.Tables(0).Rows.Count > 0 Then
            adrs = dts.Tables(0).Rows(0)("Address").ToString
            masothuequery = dts.Tables(0).Rows(0)("TaxCode").ToString
            cboCustomer.Text = dts.Tables(0).Rows(0)("company").ToString
        End If
        txtAddress.Text = adrs
        txtTax.Text = masothuequery

    End Sub

    Private Sub txtTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTax.TextChanged

    End Sub

    ''' <summary>
    ''' Reloads the bill list and the customer list before the grid, using mFilter without the
    ''' leading space that Open and Delete add.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        QueryBillnumber()
        QueryCustomer()
        QueryShipper(mFilter, 1, 0)
    End Sub

    Private Sub StaticiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StaticiToolStripMenuItem.Click
        ' Opens the statistics form modelessly through its default instance, so this form stays
        ' usable.
        frmInvoiceStatistics.Show()

    End Sub

    ''' <summary>
    ''' Fills the invoice from the bill typed or chosen in cbobillnumber. masterbill is reset first,
    ''' so it is empty unless a source row supplies it. RadioOther skips everything. The outbound
    ''' and inbound blocks each depend on their radio button, and the logistics block depends on the
    ''' chkLogistics check box. Because chkLogistics is checked independently of the radio buttons,
    ''' the logistics block can run after an inbound or outbound block.
    ''' </summary>
    Private Sub cbobillnumber_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobillnumber.Leave
        Dim dts As New DataSet
        Dim sSql As String
        Dim currentStaff As String
        Dim blobid As String
        Dim cusid As String
        Dim dtscus, dts1, dtsbill, dtschungtu As DataSet
        Dim num As Integer
        masterbill = ""
        If RadioOther.Checked Then
        Else
            cboCus.Items.Clear()
            dgdCus.Enabled = True
            ' txtChungtu already holds the bill text at this point. Below, it is blanked only when
            ' no source option is checked; a bill not found in the chosen table still leaves the
            ' text in place.
            txtChungtu.Text = cbobillnumber.Text
            Dim sSqlbill As String = ""

            dtschungtu = New DataSet
            ' The order In, Out, Logistics decides which single table is checked for txtChungtu
            ' when more than one option is on.
            If RadioIn.Checked Then
                sSqlbill = "select hBL as MBL from inbound where hbl='" & Replace(cbobillnumber.Text, "'", "''") & "' "
            ElseIf radioOut.Checked Then
                sSqlbill = "select MBLMawb as MBL from outbound where MBLMawb='" & Replace(cbobillnumber.Text, "'", "''") & "' "
            ElseIf chkLogistics.Checked Then
                sSqlbill = "select ref as MBL from logistics where ref='" & Replace(cbobillnumber.Text, "'", "''") & "' "
            End If
            If sSqlbill = "" Then
                txtChungtu.Text = ""
            Else
                dtschungtu = ReadDataSet(sSqlbill)
                If dtschungtu.Tables(0).Rows.Count > 0 Then
                    txtChungtu.Text = cbobillnumber.Text
                End If
            End If
            'outbound
            If radioOut.Checked Then
                'outboundid
                sSql = "select * from outbound where mblmawb='" & Replace(cbobillnumber.Text.Trim, "'", "''") & "' and continued=1 "
                ' Only continued=1 outbound rows count. A missing bill shows a message and exits,
                ' leaving cboCus cleared and dgdCus enabled.
                dts1 = ReadDataSet(sSql)
                If dts1.Tables(0).Rows.Count > 0 Then
                    blobid = dts1.Tables(0).Rows(0)("blob_id").ToString
                    Try
                        ' vessel and voyage are joined with "/", so vessel "ABC" with voyage "12"
                        ' gives "ABC/12". A failure here is swallowed and leaves masterbill empty.
                        txtvesselvoy.Text = dts1.Tables(0).Rows(0)("vessel").ToString & "/" & dts1.Tables(0).Rows(0)("voyage").ToString
                        masterbill = dts1.Tables(0).Rows(0)("mblcarrier").ToString
                    Catch ex As Exception
                    End Try
                Else
                    DisplayMessage(True, "Xin kiểm tra lại số Bill.", "", 48)
                    Exit Sub
                End If
                ' Reads the Debit freight lines of this outbound shipment joined to their
                ' customers. These lines feed the cboCus list, keyed by customerid and showing
                ' company.
                sSql = "select * from outboundfreight left join customer on outboundfreight.customerid=customer.customer_id  where outboundid='" & Replace(blobid, "'", "''") & "' and debitcredit='Debit'"
                dtsbill = New DataSet
                dtsbill = ReadDataSet(sSql)
                Dim idcus As String = "customerid"
                Dim namecus As String = "company"
                If dtsbill.Tables(0).Rows.Count > 0 Then
                    cboCus.Items.Clear()
                    loadDataToObjectNoClear(cboCus, sSql, idcus, namecus)
                    ' VAT comes from the first debit line's taxprice only.
                    txtVAT.Text = dtsbill.Tables(0).Rows(0)("taxprice").ToString
                End If
                ' Numbers the rows of dgdCus; only the outbound branch does this.
                InsertAutoNumberToGrid(dgdCus)
            End If

            If RadioIn.Checked Then
                'inboundid
                sSql = "select * from inbound where hbl='" & Replace(cbobillnumber.Text.Trim, "'", "''") & "' and continued=1 "
                dts1 = ReadDataSet(sSql)
                If dts1.Tables(0).Rows.Count > 0 Then
                    ' Inbound rows use the blib_id column for the id and mbl for masterbill,
                    ' unlike the outbound and logistics tables.
                    blobid = dts1.Tables(0).Rows(0)("blib_id").ToString
                    Try
                        txtvesselvoy.Text = dts1.Tables(0).Rows(0)("vessel").ToString & "/" & dts1.Tables(0).Rows(0)("voyage").ToString
                        masterbill = dts1.Tables(0).Rows(0)("mbl").ToString
                    Catch ex As Exception
                    End Try
                Else
                    DisplayMessage(True, "Xin kiểm tra lại số Bill.", "", 48)
                    Exit Sub
                End If
                ' Same debit-customer load as the outbound branch, keyed by inboundid.
                sSql = "select * from inboundfreight left join customer on inboundfreight.customerid=customer.customer_id  where inboundid='" & Replace(blobid, "'", "''") & "' and debitcredit='Debit'"
                dtsbill = New DataSet
                dtsbill = ReadDataSet(sSql)
                Dim idcus As String = "customerid"
                Dim namecus As String = "company"
                If dtsbill.Tables(0).Rows.Count > 0 Then
                    cboCus.Items.Clear()
                    loadDataToObjectNoClear(cboCus, sSql, idcus, namecus)
                    txtVAT.Text = dtsbill.Tables(0).Rows(0)("taxprice").ToString
                End If
            End If
            If chkLogistics.Checked Then
                'logisticid

                sSql = "select * from logistics where ref='" & Replace(cbobillnumber.Text.Trim, "'", "''") & "' and continued=1 "
                dts1 = ReadDataSet(sSql)
                If dts1.Tables(0).Rows.Count > 0 Then
                    Try
                        txtvesselvoy.Text = dts1.Tables(0).Rows(0)("vessel").ToString & "/" & dts1.Tables(0).Rows(0)("voyage").ToString
                        masterbill = dts1.Tables(0).Rows(0)("mblcarrier").ToString
                    Catch ex As Exception
                    End Try
                    ' Read outside the Try, so a vessel/voyage failure still leaves blobid set for
                    ' the freight query.
                    blobid = dts1.Tables(0).Rows(0)("blob_id").ToString
                Else
                    DisplayMessage(True, "Xin kiểm tra lại số Bill.", "", 48)
                    Exit Sub
                End If

                ' Logistics freight is keyed by logisticsid; matching debit customers and the
                ' first taxprice are loaded as in the other branches.
                sSql = "select * from logisticsfreight left join customer on logisticsfreight.customerid=customer.customer_id  where logisticsid='" & Replace(blobid, "'", "''") & "' and debitcredit='Debit'"
                dtsbill = New DataSet
                dtsbill = ReadDataSet(sSql)
                Dim idcus As String = "customerid"
                Dim namecus As String = "company"
                If dtsbill.Tables(0).Rows.Count > 0 Then
                    cboCus.Items.Clear()
                    loadDataToObjectNoClear(cboCus, sSql, idcus, namecus)
                    txtVAT.Text = dtsbill.Tables(0).Rows(0)("taxprice").ToString
                End If
            End If
        End If
    End Sub

    Private Sub cbobillnumber_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobillnumber.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Sets cboCustomer from the debit rows ticked in dgdCus, which must all belong to one
    ''' customer. For example, ticked ids A and A build "A$A$", which becomes "A$A" and then
    ''' ["A","A"]; all match, so A's company is shown. A and B differ, which shows a warning and
    ''' clears the customer. No ticked rows exits silently.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim abc As String = ""
        Dim mid() As String
        Dim i, j, t As Integer
        Dim blnword As Boolean = False
        If dgdCus.Rows.Count > 0 Then
            For i = 0 To dgdCus.Rows.Count - 1
                If dgdCus.Item("checkprint", i).Value = True Then
                    abc = abc & dgdCus.Item("CustomerIDDebit", i).Value.ToString & "$"
                    Try
                        ' Each ticked row overwrites the VAT boxes, so the last ticked row's thue
                        ' is the one kept.
                        txtVAT.Text = dgdCus.Item("thue", i).Value.ToString
                        txtVATShow.Text = dgdCus.Item("thue", i).Value.ToString
                    Catch ex As Exception

                    End Try
                Else

                End If
            Next
            If abc = "" Then
                Exit Sub
            End If
            ' Removes the trailing "$" so Split yields no empty final element.
            abc = abc.Remove(abc.Length - 1, 1)
            mid = abc.Split(CChar("$"))
            ' Compares every pair of ids; a single ticked row skips both loops and counts as one
            ' customer.
            For i = 0 To mid.Length - 2
                For j = i + 1 To mid.Length - 1
                    If mid(i).ToString <> mid(j).ToString Then
                        blnword = True
                    End If
                Next
            Next
            If blnword Then
                DisplayMessage(True, "Lô hàng này có hơn 1 khách hàng cần thu tiền mà bạn đã check .", "", 48)
                cboCustomer.Text = ""
                Exit Sub
            End If
            Dim abcds As New DataSet
            Dim sSql As String
            ' Uses the first id; the check above guarantees the others equal it.
            sSql = " select * from customer where customer_id='" & Replace(mid(0).ToString, "'", "''") & "'"
            abcds = ReadDataSet(sSql)
            If abcds.Tables(0).Rows.Count > 0 Then
                cboCustomer.Text = abcds.Tables(0).Rows(0)("company").ToString
            End If
        Else
            DisplayMessage(True, "Lô hàng này chưa có input freight hay charges .", "", 48)
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as cboCustomer_SelectedIndexChanged. Choosing an item can raise both events, so
    ''' the Customer query may run twice for one selection.
    ''' </summary>
    Private Sub cboCustomer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomer.TextChanged
        Dim currentStaff As String
        Dim dts As New DataSet
        Dim adrs, masothue, sSql As String
        currentStaff = FindValueID(cboCustomer, cboCustomer.Text)
        If currentStaff = "" Then Exit Sub
        dts = New DataSet
        sSql = "select * from Customer where Customer_id='" & Replace(currentStaff, "'", "''") & "' and continued=1 "
        dts = ReadDataSet(sSql)
        If dts.Tables(0).Rows.Count > 0 Then
            adrs = dts.Tables(0).Rows(0)("Address").ToString
            masothue = dts.Tables(0).Rows(0)("TaxCode").ToString
        End If
        txtAddress.Text = adrs
        txtTax.Text = masothue
    End Sub

    Private Sub cbobillnumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobillnumber.TextChanged
        If RadioOther.Checked Then Exit Sub
        ' The whole bill lookup, including its database queries, re-runs only when the text
        ' matches a bill in the list, except when RadioOther is checked.
        If cbobillnumber.FindStringExact(cbobillnumber.Text) < 0 Then Exit Sub
        ' Calls the Leave handler directly, so picking a known bill fills the form without waiting
        ' for focus to leave the combo.
        cbobillnumber_Leave(sender, e)
    End Sub

    Private Sub XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem.Click
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on both the button being checked and the one being unchecked, so
    ''' switching between In and Out can reload the bill list twice.
    ''' </summary>
    Private Sub radioOut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioOut.CheckedChanged
        QueryBillnumber()
    End Sub

    Private Sub RadioIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioIn.CheckedChanged
        QueryBillnumber()
    End Sub

    ''' <summary>
    ''' Runs on both checking and unchecking RadioOther, so either change empties the bill text, the
    ''' bill list and the customer grid.
    ''' </summary>
    Private Sub RadioOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioOther.CheckedChanged
        cbobillnumber.Text = ""
        txtChungtu.Text = ""
        cbobillnumber.Items.Clear()
        dgdCus.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Uses the first selected row (SelectedRows(0)) rather than CurrentRow. It calls
    ''' InsertPhieuthu for that row before opening frmPhieuthu modally, passing the invoice id
    ''' through gSComboBillTaxInvoice. The global is cleared once the dialog closes, so later
    ''' openings of frmPhieuthu don't see it.
    ''' </summary>
    Private Sub XToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem1.Click
        Dim numDeleteRow As Integer
        numDeleteRow = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If numDeleteRow = 0 Then
            DisplayMessage((True), "Xin chọn 1 dòng dữ liệu để thao tác.")
            Exit Sub
        End If
        If dgdTaxInvoice.Rows.Count > 0 Then
            Dim i, index As Integer
            i = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If i > 0 Then
                index = dgdTaxInvoice.SelectedRows(0).Index
                If i > 0 Then
                    InsertPhieuthu(index)
                Else
                    Exit Sub
                End If
                gSFormTaxInvoice = Me.Name
                gSComboBillTaxInvoice = dgdTaxInvoice.Item("taxinvoiceid", index).Value.ToString
                Dim iop As New frmPhieuthu
                iop.ShowDialog(Me)
                gSComboBillTaxInvoice = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as XToolStripMenuItem1_Click without InsertPhieuthu: it opens frmPhieuthu for the first
    ''' selected invoice and then clears gSComboBillTaxInvoice.
    ''' </summary>
    Private Sub XemPhiếuThuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XemPhiếuThuToolStripMenuItem.Click
        Dim numDeleteRow As Integer
        numDeleteRow = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If numDeleteRow = 0 Then
            DisplayMessage((True), "Xin chọn 1 dòng dữ liệu để thao tác.")
            Exit Sub
        End If
        If dgdTaxInvoice.Rows.Count > 0 Then
            Dim i, index As Integer
            i = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If i > 0 Then
                index = dgdTaxInvoice.SelectedRows(0).Index
                If i > 0 Then

                    gSFormTaxInvoice = Me.Name
                    gSComboBillTaxInvoice = dgdTaxInvoice.Item("taxinvoiceid", index).Value.ToString
                    Dim iop As New frmPhieuthu
                    iop.ShowDialog(Me)
                    gSComboBillTaxInvoice = ""
                Else
                    Exit Sub
                End If
            End If
        End If
    End Sub

    Private Sub txtChungtu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChungtu.TextChanged

    End Sub

    ''' <summary>
    ''' Only reveals GroupBox4 once a row is selected; nothing else is changed here.
    ''' </summary>
    Private Sub HủyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HủyToolStripMenuItem.Click
        Dim numDeleteRow As Integer
        numDeleteRow = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If numDeleteRow = 0 Then
            DisplayMessage((True), "Xin chọn 1 dòng dữ liệu để thao tác.")
            Exit Sub
        End If

        GroupBox4.Visible = True
    End Sub

End Class

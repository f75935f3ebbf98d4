' Drives the grid, context-menu and print-panel side of the inbound handling form. QueryPort fills
' dgdPort, and RefreshData copies one grid row into the edit controls. The menu and button
' handlers build SQL strings with SqlQuote, run them through ReadDataSet, and reload the grid with
' mFilter, the last filter chosen. The debit and credit flows must run in order: the menu item
' fills the bill number, the customer combo and the shared globals, then the print button turns
' the combo text into a customer ID before opening the modal report, and the exit button clears
' that state again.
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frmhandlingInbound
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a single-quoted SQL literal, for
    ''' example a'b becomes a''b; every query built in this class passes user or grid text through
    ''' it.
    ''' </summary>
    Private Shared Function SqlQuote(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Docks the form under frmMain's menu and toolbar and sizes it to frmMain with small margins.
    ''' Grid heights depend on a 610 px width threshold and on whether fraUpdate is shown. With
    ''' Height 700 and fraUpdate visible at 100 px, a wide form gives 700-60-135=505 and a narrow
    ''' one gives 700-110-105=485. With fraUpdate hidden the results are 600 and 550.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrHandler
        ' While minimized the form is left as it is; a later call after restore does the layout.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 10
        If Me.Width > 610 Then
            dgdPort.Height = Me.Height - 60 - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40)
            dgdNumber.Height = Me.Height - 60 - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40)
        Else
            dgdPort.Height = Me.Height - 110 - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40)
            dgdNumber.Height = Me.Height - 110 - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40)
        End If
        ' fraUpdate is placed directly under dgdPort, so it moves whenever the grid height changes
        ' above.
        fraUpdate.Top = dgdPort.Height + dgdPort.Top

        ' txtPort takes all but 300 px of the width, and cmdFind follows 10 px to its right, so
        ' the button tracks the text box on every resize.
        txtPort.Width = Me.Width - 300

        cmdFind.Left = txtPort.Left + txtPort.Width + 10
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo ErrHandler
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        On Error GoTo ErrHandler
        Call InsertAutoNumberToGrid(dgdPort)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        ' FindStringExact returns -1 when the typed text matches no item. The combo then falls
        ' back to its first item, so it must hold at least one item or setting SelectedIndex to 0
        ' fails.
        If cboFind.FindStringExact(cboFind.Text) = -1 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = CType(cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub

    ''' <summary>
    ''' Copies the cells of grid row index into the edit controls by column name. Any failure jumps
    ''' to ErrHandler and leaves the later fields unchanged, for example a checkthanhtoan value that
    ''' CBool cannot read. After the copy, the payment fields are enabled or disabled to match the
    ''' row's payment flag.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrHandler
        cbobillmaster.Text = dgdPort.Item("hbl", index).Value.ToString
        cboagencyname.Text = dgdPort.Item("agencyname", index).Value.ToString
        txtUnit.Text = dgdPort.Item("unit", index).Value.ToString
        txtQuantity.Text = dgdPort.Item("quantity", index).Value.ToString
        txtNo.Text = dgdPort.Item("no", index).Value.ToString
        txtngay.Text = dgdPort.Item("ngay", index).Value.ToString
        txtPriceDebitTruocthue.Text = dgdPort.Item("pricedebittruocthue", index).Value.ToString
        txtTaxPricedebit.Text = dgdPort.Item("taxpricedebit", index).Value.ToString
        txtPrice.Text = dgdPort.Item("pricedebit", index).Value.ToString
        txtPriceCreditTruocThue.Text = dgdPort.Item("pricecredittruocthue", index).Value.ToString
        txtTaxPriceCredit.Text = dgdPort.Item("taxpricecredit", index).Value.ToString
        txtpricecredit.Text = dgdPort.Item("pricecredit", index).Value.ToString
        cbocurr.Text = dgdPort.Item("currency", index).Value.ToString
        cbocharge.Text = dgdPort.Item("charge_code", index).Value.ToString
        txtDate.Text = dgdPort.Item("ngaythanhtoan", index).Value.ToString
        txtDoc.Text = dgdPort.Item("chungtuthanhtoan", index).Value.ToString
        txtSoPTPC.Text = dgdPort.Item("soptpc", index).Value.ToString
        chkPayment.Checked = CBool(dgdPort.Item("checkthanhtoan", index).Value.ToString)
        chkprint.Checked = CBool(dgdPort.Item("checkprint", index).Value.ToString)
        txtremarksCredit.Text = dgdPort.Item("remarkscredit", index).Value.ToString
        txtremarks.Text = dgdPort.Item("remarks", index).Value.ToString
        If chkPayment.Checked = True Then
            ShowPay(True)
        Else
            ShowPay(False)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

#Region "Event Menu Context"
    Private Sub frmListPort_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub

    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            ' gNameForm is set before frmFilter opens.
            gNameForm = Me.Name
            Support.ShowForm(frmFilter, 1, Me)
            ' "Cancel" is the value frmFilter leaves when no filter was chosen; otherwise the
            ' filter is kept in mFilter so later reloads, such as the one after a delete, reuse
            ' it.
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                Call QueryPort("  " & mFilter, 1, 0)
                Call QueryPortNumber("  " & mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdPort.RowCount > 0 Then
                ' The menu is disabled for the length of the export and re-enabled both on success
                ' and in the Catch block, so a failed export does not leave it locked.
                Call SetMenu(False)
                Call ExportXls.ExportExecel(dgdPort, Me)
                Call SetMenu(True)
            End If
        Catch ex As Exception
            Call SetMenu(True)
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPort.KeyDown
        Try
            ' Pressing Enter in txtPort runs the same search as clicking cmdFind.
            If e.KeyCode = Keys.Enter Then
                cmdFind.PerformClick()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
    Private Sub txtPortCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub UpdateOrverWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandler
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub SelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgdPort.SelectedRows.Count > 0 Then
            Dim iRow As Integer
            iRow = dgdPort.CurrentRow.Index
            Call SearchCombo()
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

    Shared Function CheckNumber(ByVal number As String) As Boolean

        ' True only when the whole string is one or more digits; an empty string or any sign,
        ' space or decimal point gives False.
        Return System.Text.RegularExpressions.Regex.IsMatch(number, "^\d+$")
    End Function

    Private Sub dgdPort_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdPort.CellContentClick
        On Error GoTo ErrHandler
        If dgdPort.RowCount = 0 Then Exit Sub
        Dim mCol As Integer, iRow As Integer
        Dim bHA As Boolean
        iRow = dgdPort.CurrentRow.Index
        mCol = e.ColumnIndex
        Dim iToado As Integer
        iToado = e.RowIndex

        ' A negative column index means the row header was clicked, a negative row index the
        ' column header, and neither has an action.
        If mCol < 0 Or iToado < 0 Then Exit Sub
        ' The column-name check is case-insensitive through UCase; only the APPROVE column
        ' triggers ApprovePort, and any other column's click does nothing.
        bHA = UCase(dgdPort.Columns(mCol).Name) = "APPROVE"
        If bHA And dgdPort.CurrentCellAddress.Y = iRow Then
            Call ApprovePort()
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub dgdPort_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdPort.CellContentDoubleClick
        Dim strbl_id As String, iRow As Integer

        ' The row is taken from CurrentRow, not e.RowIndex. The grid is then reloaded with only
        ' the handling lines of that row's bill, replacing the current filter view.
        iRow = dgdPort.CurrentRow.Index
        strbl_id = dgdPort.Item("blib_id", iRow).Value.ToString
        Call QueryPort(" and handlinginbound.blib_id='" & SqlQuote(strbl_id) & "'", 1, 0)
    End Sub

    Private Sub dgdPort_ColumnHeaderMouseClick1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdPort.ColumnHeaderMouseClick
        ' Row numbers are rewritten after a header click because the click can reorder the rows.
        Call InsertAutoNumberToGrid(dgdPort)
    End Sub

    ''' <summary>
    ''' On leaving the bill box, finds the agency of the active (continued=1) inbound bill with that
    ''' number and shows the matching agency record in txtAgencyfromBill. An empty box, an unknown
    ''' bill or an empty agency name only clears the display.
    ''' </summary>
    Private Sub cbobillmaster_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobillmaster.Leave
        If cbobillmaster.Text = "" Then Exit Sub
        Dim rst As DataSet = New DataSet
        Dim strsql As String, strAgencyname As String
        Dim rstAgency As DataSet
        strsql = " select agencyname from billofladingib where blib_no ='" & _
        SqlQuote(cbobillmaster.Text.Trim()) & "' and continued=1 "
        rst = ReadDataSet(strsql)
        If rst.Tables(0).Rows.Count > 0 Then
            strAgencyname = rst.Tables(0).Rows(0).Item("agencyname").ToString().Trim()
        Else
            strAgencyname = ""
        End If
        If strAgencyname = "" Then
            txtAgencyfromBill.Text = ""
            Exit Sub
        End If
        rstAgency = New DataSet
        ' The stored agency name can span several lines; only the text before the first carriage
        ' return is used. For "ABC Co" + CR + LF + "Street", the LIKE search is '%ABC Co%', after
        ' Trim has dropped the leftover line feed.
        Dim strAgency() As String = strAgencyname.Split(Chr(13))
        strsql = " select agency_id,agencyname from agency where agencyname like '%" & SqlQuote(strAgency(0).Trim()) & "%'"
        rstAgency = ReadDataSet(strsql)
        If rstAgency.Tables(0).Rows.Count > 0 Then
            ' With several LIKE matches, the first row returned is shown.
            txtAgencyfromBill.Text = rstAgency.Tables(0).Rows(0).Item("agencyname").ToString()
        Else
            txtAgencyfromBill.Text = ""

            Call DisplayMessage(True, " Bill này không có Agency hay chưa nhập vào.", "", 48)

        End If
    End Sub

    Private Sub cbobillmaster_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobillmaster.SelectedIndexChanged

    End Sub


    Private Sub smnudelete_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnudelete.Click
        Dim inum, i As Integer
        ' Each selected row is deleted through DeleteRow by its grid index. The grid is then
        ' reloaded with the saved filter, even when nothing was selected.
        inum = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If inum > 0 Then
            Dim strSql As System.Text.StringBuilder = New System.Text.StringBuilder
            For i = 0 To inum - 1
                Call DeleteRow(dgdPort.SelectedRows(i).Index)
            Next
        End If
        Call QueryPort(mFilter, 1, 0)
    End Sub
    ''' <summary>
    ''' The payment number, document and date fields are editable only while b is True, meaning the
    ''' line is marked as paid.
    ''' </summary>
    Public Sub ShowPay(ByVal b As Boolean)
        txtSoPTPC.Enabled = b
        txtDoc.Enabled = b
        txtDate.Enabled = b
    End Sub



    ''' <summary>
    ''' Both this handler and the CheckStateChanged one apply the same state; running ShowPay twice
    ''' has no further effect.
    ''' </summary>
    Private Sub chkPayment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPayment.CheckedChanged
        If chkPayment.Checked = True Then
            ShowPay(True)
        Else
            ShowPay(False)
        End If
    End Sub

    Private Sub chkPayment_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPayment.CheckStateChanged
        If chkPayment.Checked = True Then
            ShowPay(True)
        Else
            ShowPay(False)
        End If
    End Sub
#Region "DEBIT"
    ''' <summary>
    ''' Prepares the debit print panel for the current row's bill. txtBillNoIn gets the active bill
    ''' number. The customer combo lists the distinct customers whose lines on this bill are
    ''' printable and active and carry a debit price but no credit price.
    ''' </summary>
    Private Sub DebitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebitToolStripMenuItem.Click
        Dim inum As Integer, iRowView As Integer
        inum = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If inum = 0 Then
            Call DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48) : Exit Sub
        Else
            If dgdPort.RowCount = 0 Then Exit Sub
        End If
        iRowView = dgdPort.CurrentRow.Index
        Dim strbl_id As String

        Dim strsql As String = ""
        Dim strbl_no As String
        Dim rst As DataSet = New DataSet
        strsql = " select blib_no from billofladingib where blib_id='" & SqlQuote(dgdPort.Item("blib_id", iRowView).Value.ToString) & "' and continued=1 "
        rst = ReadDataSet(strsql)
        If rst.Tables(0).Rows.Count > 0 Then
            txtBillNoIn.Text = rst.Tables(0).Rows(0).Item("blib_no").ToString()
        Else
            txtBillNoIn.Text = ""
        End If

        ' The bill ID global is set before the customer check, so it stays set even when no
        ' customer qualifies and the panel is not shown.
        gBillInBoundDebit = dgdPort.Item("blib_id", iRowView).Value.ToString

        Dim rstCustomer As DataSet = New DataSet
        Dim colNameKey, colNameValue, strsqlCus As String
        colNameKey = "Customer_id"
        colNameValue = "company"
        strsqlCus = "select distinct customer_id,company " _
        & " from handlingInbound left join customer on customer.customer_id=handlinginbound.customerid where blib_id= '" _
        & SqlQuote(dgdPort.Item("blib_id", iRowView).Value.ToString) & "' and  checkprint=1 and handlingInbound.continued=1 and pricedebit<>0 and pricecredit=0  "
        rstCustomer = ReadDataSet(strsqlCus)
        ' With no qualifying customer the handler stops here: txtBillNoIn is filled but
        ' GroupBoxInDebit stays hidden.
        If rstCustomer.Tables(0).Rows.Count = 0 Then Exit Sub
        Call loadDataToObject(cboCustomerIn, strsqlCus, colNameKey, colNameValue)
        gBillInBoundDebit = dgdPort.Item("blib_id", iRowView).Value.ToString
        ' At this point the global holds the combo's display text; cmdInDebit replaces it with the
        ' ID.
        gCusIdInboundDebit = cboCustomerIn.Text
        GroupBoxInDebit.Visible = True
    End Sub


    Private Sub cmdInDebit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInDebit.Click
        ' All three of bill number, customer text and bill ID must be non-empty, so printing needs
        ' DebitToolStripMenuItem to have run since the last cmdExitDebit.
        If txtBillNoIn.Text = "" Then Exit Sub
        If cboCustomerIn.Text = "" Then Exit Sub
        If gBillInBoundDebit = "" Then Exit Sub
        ' The customer global is reset to the ID that FindValueID finds for the chosen text before
        ' the modal report opens.
        gCusIdInboundDebit = Module_CALTEZA.FindValueID(cboCustomerIn, cboCustomerIn.Text)
        frmRPTDebitCreditcusInbound.ShowDialog()

    End Sub


    Private Sub cmdExitDebit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitDebit.Click
        ' Clears the panel and both globals, so a later print must start again from the Debit menu
        ' item.
        txtBillNoIn.Text = ""
        cboCustomerIn.Text = ""
        gBillInBoundDebit = ""
        gCusIdInboundDebit = ""
        GroupBoxInDebit.Visible = False
    End Sub
#End Region
#Region "CREDIT"

    Private Sub cmdInCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInCredit.Click
        ' Mirrors cmdInDebit for the credit panel and its globals.
        If txtBillNoInCredit.Text = "" Then Exit Sub
        If cboCustomerInCredit.Text = "" Then Exit Sub
        If gBillInboundCredit = "" Then Exit Sub
        gCusIdInboundCredit = Module_CALTEZA.FindValueID(cboCustomerInCredit, cboCustomerInCredit.Text)
        frmRPTDebitCreditcusInboundcredit.ShowDialog()
    End Sub
    ''' <summary>
    ''' Mirrors the debit menu item but selects lines with a credit price and no debit price. A line
    ''' with both prices non-zero therefore appears in neither customer list, and one with both zero
    ''' appears in neither either.
    ''' </summary>
    Private Sub CreditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditToolStripMenuItem.Click
        Dim inum As Integer, iRowView As Integer
        inum = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If inum = 0 Then
            Call DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48) : Exit Sub
        Else
            If dgdPort.RowCount = 0 Then Exit Sub
        End If
        iRowView = dgdPort.CurrentRow.Index
        Dim strbl_id As String

        Dim strsql As String = ""
        Dim strbl_no As String
        Dim rst As DataSet = New DataSet
        strsql = " select blib_no from billofladingib where blib_id='" & SqlQuote(dgdPort.Item("blib_id", iRowView).Value.ToString) & "' and continued=1 "
        rst = ReadDataSet(strsql)
        If rst.Tables(0).Rows.Count > 0 Then
            txtBillNoInCredit.Text = rst.Tables(0).Rows(0).Item("blib_no").ToString()
        Else
            txtBillNoInCredit.Text = ""
        End If

        ' As in the debit flow, this global is already set when the handler exits early because no
        ' customer qualifies.
        gBillInboundCredit = dgdPort.Item("blib_id", iRowView).Value.ToString

        Dim rstCustomer As DataSet = New DataSet
        Dim colNameKey, colNameValue, strsqlCus As String
        colNameKey = "Customer_id"
        colNameValue = "company"
        strsqlCus = "select distinct customer_id,company " _
        & " from handlingInbound left join customer on customer.customer_id=handlinginbound.customerid where blib_id= '" _
        & SqlQuote(dgdPort.Item("blib_id", iRowView).Value.ToString) & "' and  checkprint=1 and handlingInbound.continued=1 and pricecredit<>0 and pricedebit=0  "

        rstCustomer = ReadDataSet(strsqlCus)
        If rstCustomer.Tables(0).Rows.Count = 0 Then Exit Sub
        Call loadDataToObject(cboCustomerInCredit, strsqlCus, colNameKey, colNameValue)
        gBillInboundCredit = dgdPort.Item("blib_id", iRowView).Value.ToString
        ' Holds display text until cmdInCredit resolves it to an ID.
        gCusIdInboundCredit = cboCustomerInCredit.Text
        GroupBoxInCredit.Visible = True

    End Sub
    Private Sub cmdExitCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitCredit.Click
        txtBillNoInCredit.Text = ""
        cboCustomerInCredit.Text = ""
        gBillInboundCredit = ""
        gCusIdInboundCredit = ""
        GroupBoxInCredit.Visible = False
    End Sub
#End Region
    ''' <summary>
    ''' Shows the active freight charges of the bill chosen in cbobillmaster in dgdview, with
    ''' sell-side columns aliased to Sale names. The bill is matched by the ID that FindValueID
    ''' returns, not by the combo text.
    ''' </summary>
    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        Dim rst, rstDetail As DataSet, strsql As String
        Try
            rst = New DataSet
            rstDetail = New DataSet
            strsql = "select Items,Currency,Container_type,Quantity,PricebuyTruocthue,TaxPricebuy,Pricebuy,Notebuy,PricebanTruocthue as PriceSaleTruocthue,taxPriceban as TaxPriceSale,Priceban as Pricesale," _
            & "noteban as Notesale,Remarks,Remarkscredit as [Remarks Credit],userid as UserUpdate,updatetime as TimeUpdate from freight_charge_ib where blib_id= '" _
            & SqlQuote(Module_CALTEZA.FindValueID(cbobillmaster, cbobillmaster.Text)) & "' and freight_charge_ib.continued=1 "
            rstDetail = ReadDataSet(strsql)
            ' An empty result unbinds dgdview instead of binding an empty table, and the row
            ' numbering runs in both cases.
            If rstDetail.Tables(0).Rows.Count > 0 Then
                dgdview.DataSource = rstDetail.Tables(0)
            Else
                dgdview.DataSource = Nothing
            End If
            Call InsertAutoNumberToGrid(dgdview)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub


End Class

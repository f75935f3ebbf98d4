' Handles the debit and credit charge panels of the logistics form. It deletes selected grid rows,
' switches the input controls between read-only and editable, saves a debit charge through an
' ADODB recordset, and recalculates the debit price fields as the user types. Each panel keeps a
' status string, mStatusDebit or mStatusCredit, which moves from "Normal" to "Add" or "Edit" when
' editing starts and back to "Normal" on save or cancel; the add and edit handlers refuse to start
' unless it is "Normal". After a change the matching grid is reloaded from the logisticsfreight
' table, where a debitcredit column separates the two kinds of row.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Data
Imports ADODB
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmLogistics
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes the grid index of each selected debit row to Deleterowdebit, then reloads the debit
    ''' grid once after the loop. Any exception is swallowed without a message.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem2.Click
        Try
            If dgddebitGrid.Rows.Count = 0 Then Exit Sub
            Dim irowcount, i As Integer
            Dim message As New Text.StringBuilder
            ' Counts only highlighted rows, so a grid with data but no selection gets a warning
            ' and nothing is deleted.
            irowcount = dgddebitGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If irowcount = 0 Then
                General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
                Exit Sub
            End If
            If irowcount > 0 Then
                For i = 0 To (irowcount - 1)
                    Deleterowdebit(dgddebitGrid.SelectedRows(i).Index)
                Next
            End If
            Querydebit(0)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Puts the debit panel back to read-only and resets the status to "Normal", which lets a later
    ''' add or edit start. Field values are left as they are. The save handler also calls this after
    ''' a successful write.
    ''' </summary>
    Private Sub cmdcancel_debit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel_debit.Click
        Try
            cbocusdebit.Enabled = False
            cboitemdebit.Enabled = False
            txtcurrdebit.Enabled = False
            txtunitdebit.Enabled = False
            txtquantitydebit.Enabled = False
            txtunitpricedebit.Enabled = False
            txtpricenotaxdebit.Enabled = False
            txtexdebit.Enabled = False
            txttaxdebit.Enabled = False
            txtpricetaxdebit.Enabled = False
            txtpricedebit.Enabled = False
            txtremarksdebit.Enabled = False
            chkosdebit.Enabled = False
            chkpaydebit.Enabled = False
            txtinvoicedebit.Enabled = False
            txtpricenotaxvnddebit.Enabled = False
            txtinvoicenodebit.Enabled = False
            mStatusDebit = "Normal"
            cmdok_debit.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the debit panel as a logisticsfreight row after checking the customer's limit. The
    ''' check compares the amount from tienCongno for the chosen customer against that customer's
    ''' Remarks_Customer column.
    ''' </summary>
    Private Sub cmdok_debit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok_debit.Click
        Dim rs As New ADODB.Recordset
        Try
            Dim dSet As New DataSet
            Dim Sql As String
            Dim strSql As String
            Dim Cr As Double = 0
            Cr = tienCongno(FindValueID(cbocusdebit, cbocusdebit.Text), "A")
            'kiểm tra hạn mức
            strSql = "select * from customer where customer_id = '" & Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") & "'"
            dSet = ReadDataSet(strSql)
            If dSet.Tables(0).Rows.Count > 0 Then
                Try
                    ' The Double is compared with a string, so VB converts the column text to a
                    ' number. If the text is empty or not numeric, the conversion throws, the
                    ' empty Catch skips the limit check, and the save goes on. Example: Cr = 5000
                    ' and Remarks_Customer "4000" show the warning and exit without saving.
                    If Cr >= dSet.Tables(0).Rows(0).Item("Remarks_Customer").ToString Then
                        General.DisplayMessage(True, "Hạn công nợ đã vượt quá.!", "", 48)
                        Exit Sub
                    End If
                Catch
                End Try
            End If

            ' The row is written only in Add or Edit status. In any other status the handler still
            ' resets the panel, reloads the grid and recomputes profit.
            If mStatusDebit = "Add" Or mStatusDebit = "Edit" Then
                Try
                    ' A history copy is taken before the row changes; if it fails, the save still
                    ' proceeds.
                    copyHistory("logisticsfreight", "logisticsfreightid", mDebitID, "history")
                Catch ex As Exception
                End Try

                Sql = "Select * From logisticsfreight Where logisticsfreightid='" & Replace(mDebitID, "'", "''") & "'"

                ' The arguments are the ADO values for a dynamic cursor, optimistic locking and a
                ' text command. When no row matches mDebitID, EOF is true and a new row is
                ' appended with a fresh ID and the parent logistics ID. Otherwise the existing row
                ' is overwritten in place.
                rs.Open(Sql, strconn, 2, 3, 1)
                With rs
                    If rs.EOF Then
                        .AddNew()
                        .Fields("logisticsfreightID").Value = uniqueidentifier.NewId
                        .Fields("logisticsID").Value = ProcessConnect.getID(mLogisticsID)
                    End If
                    ' The customer and item IDs are stored in braced GUID text form.
                    .Fields("customerid").Value = "{" & FindValueID(cbocusdebit, cbocusdebit.Text) & "}"
                    .Fields("itemid").Value = "{" & FindValueID(cboitemdebit, cboitemdebit.Text) & "}"
                    .Fields("currency").Value = txtcurrdebit.Text
                    .Fields("containertype").Value = txtunitdebit.Text
                    .Fields("unitprice").Value = txtunitpricedebit.Text
                    .Fields("quantity").Value = txtquantitydebit.Text
                    .Fields("pricetruocthue").Value = txtpricenotaxdebit.Text
                    .Fields("pricenotaxvnd").Value = txtpricenotaxvnddebit.Text
                    .Fields("taxprice").Value = txttaxdebit.Text
                    .Fields("pricethue").Value = txtpricetaxdebit.Text
                    .Fields("price").Value = txtpricedebit.Text
                    .Fields("note").Value = txtremarksdebit.Text
                    .Fields("os").Value = chkosdebit.Checked
                    .Fields("paycheck").Value = chkpaydebit.Checked
                    .Fields("ngay").Value = txtinvoicedebit.Text
                    .Fields("ngayhoadon").Value = txtinvoicenodebit.Text
                    .Fields("tigia").Value = txtexdebit.Text
                    ' Debit and credit charges share one table; QueryCredit filters on 'Credit',
                    ' so this marker keeps the row in the debit list.
                    .Fields("debitcredit").Value = "Debit"
                End With
                rs.Update()
                rs.Close()
            End If
            ' Order after a save: end editing, reload the debit grid from the database, then
            ' recompute profit from the reloaded data.
            mStatusDebit = "Normal"
            cmdok_debit.Enabled = False
            cmdcancel_debit_Click(sender, e)
            Querydebit(0)

            profit()
        Catch ex As Exception
            ' The status is not reset here, so after an error the panel stays in edit mode and the
            ' user can correct the input and press OK again.
            CloseRecordset(rs)
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' Pre-tax amount = unit price × quantity, rounded to 3 decimals. Example: 12.5 × 4 gives
    ''' 50.000. Non-numeric text makes CDbl throw, which is silently ignored and leaves the
    ''' dependent fields unchanged.
    ''' </summary>
    Private Sub txtunitpricedebit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtunitpricedebit.TextChanged
        Try
            txtpricenotaxdebit.Text = FormatNumber(CDbl(txtunitpricedebit.Text) * CDbl(txtquantitydebit.Text), 3)
            ' The exchange step runs before the tax step so that the local-currency amount is
            ' current when the total is added up.
            txtexdebit_TextChanged(sender, e)
            txttaxdebit_TextChanged(sender, e)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdnguocdebit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnguocdebit.Click
        Try
            Dim price As Double = 0
            Dim taxprice As Double
            Dim pricenotaxvnd As Double
            Dim pricenotax As Double
            Dim unitprice As Double
            Try
                price = txtpricedebit.Text
            Catch ex As Exception
            End Try
            ' Each FormatNumber string is converted back to Double on assignment, so every
            ' intermediate value is rounded to 4 decimals before the next step.
            pricenotaxvnd = FormatNumber(price - (CDbl(txtpricedebit.Text) / (((CDbl(txttaxdebit.Text) / 100) + 1))), 4)
            taxprice = FormatNumber(price - pricenotaxvnd, 4)
            pricenotax = FormatNumber(taxprice / CDbl(txtexdebit.Text), 4)
            unitprice = FormatNumber(pricenotax / CDbl(txtquantitydebit.Text), 4)
            ' Setting this text fires txtunitpricedebit_TextChanged, which rebuilds the pre-tax,
            ' local-currency, tax and total fields from the new unit price. With the example above
            ' that gives 100, 100, 10 and 110 again.
            txtunitpricedebit.Text = FormatNumber(unitprice, 4)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Local-currency pre-tax amount = pre-tax amount × exchange rate, to 3 decimals. Example: 100
    ''' × 23000 = 2,300,000.000. The tax step then runs to refresh the tax and total.
    ''' </summary>
    Private Sub txtexdebit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtexdebit.TextChanged
        Try
            txtpricenotaxvnddebit.Text = FormatNumber(CDbl(txtpricenotaxdebit.Text) * CDbl(txtexdebit.Text), 3)
            txttaxdebit_TextChanged(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txttaxdebit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttaxdebit.TextChanged
        Try
            ' Tax = pre-tax × exchange rate × tax percent / 100. Example: 100 × 23000 × 10 / 100 =
            ' 230,000.
            txtpricetaxdebit.Text = FormatNumber(CDbl(txtpricenotaxdebit.Text) * CDbl(txtexdebit.Text) * CDbl(txttaxdebit.Text) / 100, 3)

            ' The total adds the tax to the local-currency amount that txtexdebit_TextChanged has
            ' already written, so this line depends on that handler running first. Both values are
            ' read back from formatted text with CDbl.
            txtpricedebit.Text = FormatNumber(CDbl(txtpricetaxdebit.Text) + CDbl(txtpricenotaxvnddebit.Text), 3)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Starts a new credit entry: it enables the credit inputs, resets mCreditID and sets the
    ''' status to "Add". Existing field values are not cleared.
    ''' </summary>
    Private Sub AddToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem2.Click
        Try
            Try
                ' Because this uses And rather than AndAlso, UserRight is evaluated even when the
                ' status is not "Normal". Both an active Add/Edit state and a missing Edit right
                ' show the same access message.
                If mStatusCredit = "Normal" And UserRightForm.UserRight("mnuLogistics", "Edit") Then
                    cmdok_credit.Enabled = True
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
                    txtpricenotaxvndcredit.Enabled = True
                    txtinvoicenocredit.Enabled = True
                    mCreditID = "{00000000-0000-0000-0000-000000000000}"
                    mStatusCredit = "Add"
                Else
                    General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This fills the credit inputs from the grid row at index. An exception stops the fill at
    ''' that field and leaves the later fields with their old values.
    ''' </summary>
    Private Sub RefreshDataCreditgrid(ByVal index As Integer)
        Try
            cbocuscredit.Text = dgdCreditGrid.Item("company_Credit", index).Value.ToString
            cboitemcredit.Text = dgdCreditGrid.Item("item_Credit", index).Value.ToString

            txtcurrcredit.Text = dgdCreditGrid.Item("currency_Credit", index).Value.ToString
            txtunitcredit.Text = dgdCreditGrid.Item("containertype_Credit", index).Value.ToString
            txtquantitycredit.Text = dgdCreditGrid.Item("quantity_Credit", index).Value.ToString
            txtunitpricecredit.Text = dgdCreditGrid.Item("unitprice_Credit", index).Value.ToString
            txtpricenotaxcredit.Text = dgdCreditGrid.Item("pricetruocthue_Credit", index).Value.ToString
            txtpricenotaxvndcredit.Text = dgdCreditGrid.Item("pricenotaxvnd_Credit", index).Value.ToString

            txtexcredit.Text = dgdCreditGrid.Item("tigia_Credit", index).Value.ToString
            txttaxcredit.Text = dgdCreditGrid.Item("taxprice_Credit", index).Value.ToString
            txtpricetaxcredit.Text = dgdCreditGrid.Item("pricethue_Credit", index).Value.ToString
            txtpricecredit.Text = dgdCreditGrid.Item("price_Credit", index).Value.ToString
            txtremarkscredit.Text = dgdCreditGrid.Item("note_Credit", index).Value.ToString

            ' AndAlso checks for DBNull before CBool runs, so a null cell leaves the box unchecked
            ' instead of throwing.
            chkoscredit.Checked = Not IsDBNull(dgdCreditGrid.Item("Os_Credit", index).Value) AndAlso CBool(dgdCreditGrid.Item("Os_Credit", index).Value)
            chkpaycredit.Checked = Not IsDBNull(dgdCreditGrid.Item("paycheck_Credit", index).Value) AndAlso CBool(dgdCreditGrid.Item("paycheck_Credit", index).Value)
            ' The bank value is read in its own Try, so a missing column or an unconvertible value
            ' does not stop the two invoice fields below from being filled.
            Try

                chkBank.Checked = dgdCreditGrid.Item("bank", index).Value
            Catch ex As Exception

            End Try
            txtinvoicecredit.Text = dgdCreditGrid.Item("ngay_Credit", index).Value.ToString

            txtinvoicenocredit.Text = dgdCreditGrid.Item("ngayhoadon_Credit", index).Value.ToString
        Catch ex As Exception

        End Try
    End Sub

    Private Sub EditToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem3.Click
        Try
            ' With no rows the handler shows a message and stops, so CurrentRow is never read on
            ' an empty grid.
            If dgdCreditGrid.RowCount = 0 Then Call General.DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", 48) : Exit Sub
            Dim track As Integer
            track = dgdCreditGrid.CurrentRow.Index
            vitri = track
            If track >= 0 Then
                If mStatusCredit = "Normal" And UserRightForm.UserRight("mnuLogistics", "Edit") Then
                    cmdok_credit.Enabled = True
                    ' The row's logisticsfreight ID is recorded before the fields are filled, so
                    ' the edit targets this record.
                    mCreditID = dgdCreditGrid.Item("logisticsfreightID_credit", track).Value.ToString
                    mStatusCredit = "Edit"
                    ' The inputs are filled from the grid row before they are enabled.
                    Call RefreshDataCreditgrid(track)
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
                    chkBank.Enabled = True
                    txtinvoicecredit.Enabled = True
                    txtpricenotaxvndcredit.Enabled = True
                    txtinvoicenocredit.Enabled = True
                Else
                    General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                End If
            End If
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one credit row by its logisticsfreight ID. It needs the Delete right on mnuLogistics
    ''' and a confirmation naming the item, and it copies the row to history first. Any runtime
    ''' error jumps to the err label and shows a message. The grid is not reloaded here; the caller
    ''' does that.
    ''' </summary>
    Public Sub DeleterowCredit(ByVal index As Integer)
        On Error GoTo err
        Dim rs As New ADODB.Recordset
        Dim ComTmp As New ADODB.Command
        If UserRightForm.UserRight("mnuLogistics", "Delete") = False Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
            Exit Sub
        End If
        Dim message As String = "Delete the Credit: " & dgdCreditGrid.Item("item_Credit", index).Value.ToString
        If ConfirmMessage(True, message) = MsgBoxResult.Ok Then
            copyHistory("logisticsfreight", "logisticsfreightid", dgdCreditGrid.Item("logisticsfreightid_credit", index).Value.ToString)
            ComTmp.ActiveConnection = strconn
            ComTmp.CommandText = "delete from logisticsfreight where logisticsfreightid= '" & Replace(dgdCreditGrid.Item("logisticsfreightid_credit", index).Value.ToString, "'", "''") & "' "
            ComTmp.Execute()
        End If
        ' Keeps the success path from falling through into the error handler below.
        Exit Sub
err:    MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Loads the credit rows of the current mLogisticsID. The left joins keep a charge whose
    ''' customer or charge code has no match, with company or item left null.
    ''' </summary>
    Public Sub QueryCredit(Optional ByVal location As Integer = 0)
        Try
            Dim Sqlstring As String = "Select logisticsid,logisticsfreightid,customerid,itemid,company,charge_code as item,currency,containertype,unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia "
            Sqlstring = Sqlstring & " ,logisticsfreight.approve,userupdate,dateupdate,bank" & " From logisticsfreight left join customer on logisticsfreight.customerid=customer.customer_id " _
            & " left join charge on logisticsfreight.itemid=charge.charge_id "
            Sqlstring = Sqlstring & "Where  logisticsid='" & Replace(mLogisticsID, "'", "''") & "'  and debitcredit='Credit'"
            ' The grid is bound to the table stored in oTblEquip, and row numbers are added only
            ' after binding, since they are added to the grid that now holds the data.
            oTblEquip = ReadTable(Sqlstring)
            dgdCreditGrid.DataSource = oTblEquip
            Me.Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdCreditGrid)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' Passes the grid index of each selected credit row to DeleterowCredit and reloads the credit
    ''' grid once after the loop. Exceptions are swallowed.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem3.Click
        Try
            If dgdCreditGrid.Rows.Count = 0 Then Exit Sub
            Dim irowcount, i As Integer
            Dim message As New Text.StringBuilder
            irowcount = dgdCreditGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If irowcount = 0 Then
                General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
                Exit Sub
            End If
            If irowcount > 0 Then
                For i = 0 To (irowcount - 1)
                    DeleterowCredit(dgdCreditGrid.SelectedRows(i).Index)
                Next
            End If
            QueryCredit(0)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Puts the credit panel back to read-only and resets mStatusCredit to "Normal", so Add or Edit
    ''' can start again. Field values are kept.
    ''' </summary>
    Private Sub cmdcancel_credit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel_credit.Click
        Try
            cbocuscredit.Enabled = False
            cboitemcredit.Enabled = False
            txtcurrcredit.Enabled = False
            txtunitcredit.Enabled = False
            txtquantitycredit.Enabled = False
            txtunitpricecredit.Enabled = False
            txtpricenotaxcredit.Enabled = False
            txtexcredit.Enabled = False
            txttaxcredit.Enabled = False
            txtpricetaxcredit.Enabled = False
            txtpricecredit.Enabled = False
            txtremarkscredit.Enabled = False
            chkoscredit.Enabled = False
            chkpaycredit.Enabled = False
            txtinvoicecredit.Enabled = False
            txtpricenotaxvndcredit.Enabled = False
            txtinvoicenocredit.Enabled = False
            mStatusCredit = "Normal"
            cmdok_credit.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

End Class

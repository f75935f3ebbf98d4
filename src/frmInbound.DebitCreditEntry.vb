' Handles entry of debit and credit freight charges for the inbound record held in mInboundID.
' Both kinds are stored as rows of the inboundfreight table and told apart by the debitcredit
' column. The menu and OK handlers share state through mStatusDebit/mStatusCredit ("Normal",
' "Add", "Edit") and mdebitID/mCreditID. Add or Edit enables the controls and sets that state. OK
' then updates the row with that ID, or inserts a new one when none matches. It then calls the
' cancel handler to disable the controls, reloads the grid and calls profit. On the debit side,
' the TextChanged handlers chain unit price into pre-tax, VND, tax and total price, and
' cmdnguocdebit runs that chain in reverse.
Imports ADODB

Partial Public Class frmInbound
    Inherits System.Windows.Forms.Form

#Region "Debit Event"
    ''' <summary>
    ''' Before saving, the customer's outstanding amount from tienCongno is compared with
    ''' Remarks_Customer read as a number. An amount equal to or above that limit blocks the save
    ''' with a warning. Example: outstanding 5,000,000 against a limit "5000000" exits the handler.
    ''' Because Exit Sub also leaves the outer Try, profit is not called in that case.
    ''' </summary>
    Private Sub cmdok_debit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok_debit.Click
        Try
            Dim rs As Recordset
            Dim Ssql As String
            Dim odtboutbound As DataSet
            Try
                rs = New Recordset
                odtboutbound = New DataSet
                Dim tienno As Double
                tienno = 0
                tienno = tienCongno(FindValueID(cbocusdebit, cbocusdebit.Text), "A")
                Ssql = "select * from customer where customer_id = '" & Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") & "'"
                odtboutbound = ReadDataSet(Ssql)
                If odtboutbound.Tables(0).Rows.Count > 0 Then

                    Try
                        ' If Remarks_Customer is empty or not numeric, CDbl throws and the empty
                        ' Catch lets the save go ahead with no limit check.
                        If tienno >= CDbl(odtboutbound.Tables(0).Rows(0)("Remarks_Customer").ToString) Then
                            DisplayMessage(True, "Hạn công nợ đã vượt quá.!", "", MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                    Catch ex As Exception

                    End Try

                End If
                ' Only Add or Edit writes to the database; in any other state the handler just
                ' resets the controls and reloads the grid.
                If mStatusDebit = "Add" Or mStatusDebit = "Edit" Then
                    Try
                        ' Runs before the row is changed, and any exception from it is ignored so
                        ' the save still proceeds.
                        copyHistory("Inboundfreight", "Inboundfreightid", mdebitID, "history")
                    Catch ex As Exception

                    End Try

                    ' When no row has this ID the recordset is at EOF and a new row is added with
                    ' a fresh ID, linked to the current inbound record; otherwise the existing
                    ' row's fields are overwritten.
                    Ssql = "Select * From Inboundfreight Where Inboundfreightid='" & Replace(mdebitID, "'", "''") & "'"
                    ' A dynamic cursor with optimistic locking lets the open recordset be edited
                    ' in place and written back by Update.
                    rs.Open(Ssql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                    With rs
                        If rs.EOF Then
                            .AddNew()
                            .Fields("inboundfreightID").Value = uniqueidentifier.NewId()
                            .Fields("inboundID").Value = ProcessConnect.getID(mInboundID)
                        End If
                        ' The combo's looked-up ID is stored wrapped in braces.
                        .Fields("customerid").Value = "{" + FindValueID(cbocusdebit, cbocusdebit.Text) + "}"
                        .Fields("itemid").Value = "{" + FindValueID(cboitemdebit, cboitemdebit.Text) + "}"
                        .Fields("currency").Value = txtcurrdebit.Text
                        .Fields("containertype").Value = txtunitdebit.Text
                        ' Textbox text is assigned directly and the provider converts it to the
                        ' column type. Non-numeric input makes Update throw, and the Catch below
                        ' shows the error and closes the recordset.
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
                        .Fields("showarrival").Value = chkshowArrival.Checked
                        .Fields("ngay").Value = txtinvoicedebit.Text
                        .Fields("ngayhoadon").Value = txtinvoicenodebit.Text
                        .Fields("tigia").Value = txtexdebit.Text
                        .Fields("debitcredit").Value = "Debit"
                        .Update()
                    End With

                    rs.Close()
                End If
                ' Runs only after a successful save or when no save was needed; a failed save
                ' keeps the Add/Edit state so the user can correct and retry.
                mStatusDebit = "Normal"
                cmdok_debit.Enabled = False
                cmdcancel_debit_Click(sender, e)
                Querydebit()
            Catch ex As Exception
                DisplayMessage(True, Err.Description, "", MessageBoxIcon.Warning)
                CloseRecordset(rs)
            End Try

            ' Called even when the save above failed, since the inner Catch does not leave the
            ' method.
            Call profit()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Disables the debit entry controls and returns to Normal; the values typed in stay in the
    ''' controls.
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
            txtinvoicenodebit.Enabled = False
            mStatusDebit = "Normal"
            cmdok_debit.Enabled = False
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Derives the unit price from the total price, undoing the forward chain. Example with price
    ''' 1100, tax 10, rate 20 and quantity 5: the tax portion is 1100 - 1100/1.1 = 100. That leaves
    ''' 1000 before tax in VND, 1000/20 = 50 in the foreign currency, and 50/5 = 10 as the unit
    ''' price. Writing 10.0000 to txtunitpricedebit fires its TextChanged, which rebuilds 50, 1000,
    ''' 100 and 1100.
    ''' </summary>
    Private Sub cmdnguocdebit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnguocdebit.Click
        Try
            Dim pricebuoc1 As Double = 0
            Dim pricebuoc3 As Double
            Dim pricebuoc4 As Double
            Dim pricebuoc5 As Double
            Dim pricebuoc6 As Double
            'tu `price tinh nguoc lai unitprice
            '1 price
            Try
                ' A non-numeric price leaves pricebuoc1 at 0, but the next step converts the same
                ' text again and throws, so the outer Catch ends the handler with nothing changed.
                pricebuoc1 = CDbl(txtpricedebit.Text)
            Catch ex As Exception

            End Try
            '2 pricenotaxvnd =price-price/(tax/100+1)
            pricebuoc6 = CDbl(FormatNumber(pricebuoc1 - CDbl(txtpricedebit.Text) / (CDbl(txttaxdebit.Text) / 100 + 1), 4))
            '3 pricenotax=price-pricenotaxvnd
            pricebuoc5 = CDbl(FormatNumber(pricebuoc1 - pricebuoc6, 4))
            '4 pricetaxUSd=pricenotax/ty gia
            pricebuoc4 = CDbl(FormatNumber(pricebuoc5 / CDbl(txtexdebit.Text), 4))
            '5 unitprice=pricetaxUSD/quanity
            pricebuoc3 = CDbl(FormatNumber(pricebuoc4 / CDbl(txtquantitydebit.Text), 4))
            'cuoi cung tinh unit price lai tu dong
            'lam tron
            txtunitpricedebit.Text = FormatNumber(pricebuoc3, 4)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rounds the unit price to two decimals when focus leaves. Example: 10.4567 becomes 10.46.
    ''' Reassigning Text fires TextChanged, so the derived fields are recomputed from the rounded
    ''' value.
    ''' </summary>
    Private Sub txtunitpricedebit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtunitpricedebit.Leave
        Try
            txtunitpricedebit.Text = FormatNumber(txtunitpricedebit.Text, 2)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Pre-tax foreign amount = unit price × quantity, e.g. 10 × 5 = 50. The exchange-rate and tax
    ''' steps are then rerun so every derived field follows.
    ''' </summary>
    Private Sub txtunitpricedebit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtunitpricedebit.TextChanged
        Try
            'tinh lai pricetruocthue thay doi theo quanitty la gia ngoai te
            txtpricenotaxdebit.Text = FormatNumber(CDbl(txtunitpricedebit.Text) * CDbl(txtquantitydebit.Text), 3)
            ' txtexdebit_TextChanged itself calls the tax handler, so the tax step runs twice per
            ' change; the result is the same both times.
            Call txtexdebit_TextChanged(sender, e)
            Call txttaxdebit_TextChanged(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' VND pre-tax amount = foreign pre-tax amount × exchange rate, e.g. 50 × 20 = 1000, followed
    ''' by the tax step.
    ''' </summary>
    Private Sub txtexdebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtexdebit.TextChanged
        Try
            'call ex rate o van de
            txtpricenotaxvnddebit.Text = FormatNumber(CDbl(txtpricenotaxdebit.Text) * CDbl(txtexdebit.Text), 3)
            Call txttaxdebit_TextChanged(sender, e)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Tax = pre-tax foreign × rate × tax% / 100, e.g. 50 × 20 × 10 / 100 = 100. Total = tax + the
    ''' VND pre-tax box, e.g. 100 + 1000 = 1100. Tax is rebuilt from the foreign amount and rate,
    ''' not from the VND box, so the two parts agree only once the rate step has run. Any empty or
    ''' non-numeric input throws and leaves the earlier values in place.
    ''' </summary>
    Private Sub txttaxdebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttaxdebit.TextChanged
        Try
            'tinh tax
            txtpricetaxdebit.Text = FormatNumber(CDbl(txtpricenotaxdebit.Text) * CDbl(txtexdebit.Text) * CDbl(txttaxdebit.Text) / 100, 3)
            txtpricedebit.Text = FormatNumber(CDbl(txtpricetaxdebit.Text) + CDbl(txtpricenotaxvnddebit.Text), 3)
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "CreditEvent"
    ''' <summary>
    ''' Starts a new credit entry, but only from Normal state and when the user has Edit rights on
    ''' mnuinbound. Field contents are not cleared, so whatever the controls last held becomes the
    ''' starting values.
    ''' </summary>
    Private Sub AddToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem2.Click
        Try
            'bat cac txt
            Try
                If mStatusCredit = "Normal" And UserRightForm.UserRight("mnuinbound", "Edit") Then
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
                    txtinvoicenocredit.Enabled = True
                    mCreditID = "{00000000-0000-0000-0000-000000000000}"
                    ' The Add status is what lets cmdok_credit_Click write the row.
                    mStatusCredit = "Add"
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MessageBoxIcon.Warning)
                End If

            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try

    End Sub
    'fill du lieu tu form luoi vao form chi tiet

    Private Sub RefreshDataCreditgrid(ByVal index As Integer)
        ' Copies the grid row's cells, by column name, into the credit controls. If a cell fails,
        ' e.g. CBool on an empty Os or paycheck value, copying stops there and the later controls
        ' keep their old values.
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

            chkoscredit.Checked = CBool(dgdCreditGrid.Item("Os_Credit", index).Value.ToString)
            chkpaycredit.Checked = CBool(dgdCreditGrid.Item("paycheck_Credit", index).Value.ToString)
            txtinvoicecredit.Text = dgdCreditGrid.Item("ngay_Credit", index).Value.ToString
            txtinvoicenocredit.Text = dgdCreditGrid.Item("ngayhoadon_Credit", index).Value.ToString
        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Loads the current grid row into the controls for editing and keeps its inboundfreight ID in
    ''' mCreditID for the OK handler. It needs Normal state and Edit rights. The row index is also
    ''' stored in vitri.
    ''' </summary>
    Private Sub EditToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem3.Click
        Dim iRowPosition As Integer
        Try

            If dgdCreditGrid.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' If no row is current, CurrentRow is Nothing and the exception is swallowed, so
            ' nothing happens.
            iRowPosition = dgdCreditGrid.CurrentRow.Index
            vitri = iRowPosition
            If iRowPosition >= 0 Then

                If mStatusCredit = "Normal" And UserRightForm.UserRight("mnuinbound", "Edit") Then

                    cmdok_credit.Enabled = True
                    mCreditID = dgdCreditGrid.Item("inboundfreightID_credit", iRowPosition).Value.ToString
                    mStatusCredit = "Edit"

                    RefreshDataCreditgrid(iRowPosition)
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
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MessageBoxIcon.Warning)
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Deletes every selected credit row one at a time through DeleterowCredit, which checks rights
    ''' and asks for confirmation per row. The grid is rebound only after the loop, so the selected
    ''' indexes stay valid while rows are removed from the database.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem3.Click
        Try
            Dim iNoDel As Integer
            Dim i As Integer
            Dim result As System.Text.StringBuilder
            If dgdCreditGrid.Rows.Count = 0 Then
                Exit Sub
            End If
            'Neu nhieu dong
            iNoDel = dgdCreditGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If iNoDel = 0 Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MessageBoxIcon.Warning)
                Exit Sub
            ElseIf iNoDel > 0 Then

                result = New System.Text.StringBuilder

                For i = 0 To iNoDel - 1
                    DeleterowCredit(dgdCreditGrid.SelectedRows(i).Index)
                Next
            End If
            ' Runs even if some deletions were declined, so the grid always reflects what is in
            ' the database.
            QueryCredit()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads the credit rows of the current inbound record, joining customer and charge to supply
    ''' the company and charge-code names the grid shows. The table is bound to dgdCreditGrid
    ''' through the shared oTblEquip field, then row numbers are added.
    ''' </summary>
    Public Sub QueryCredit(Optional ByVal location As Integer = 0)
        Dim StrSQL As String
        Try
            StrSQL = "Select inboundid,inboundfreightid,customerid,itemid,company,charge_code as item,currency,containertype,unitprice, " + _
                "pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia "
            StrSQL += " , userupdate,dateupdate,inboundfreight.approve From inboundfreight" + _
                " left join customer on inboundfreight.customerid=customer.customer_id  " + _
                "left join charge on inboundfreight.itemid=charge.charge_id "
            ' The quote-doubling keeps an apostrophe in the ID from ending the SQL string literal.
            StrSQL = StrSQL + "Where  inboundid='" & Replace(mInboundID, "'", "''") & "'  and debitcredit='Credit'"
            oTblEquip = ReadTable(StrSQL)
            dgdCreditGrid.DataSource = oTblEquip

            Me.Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdCreditGrid)

        Catch ex As Exception
            MsgBox(MsgErr(Me, ex.Message))
        End Try
    End Sub
    ''' <summary>
    ''' Deletes one credit row by grid index after a Delete-rights check and a confirmation. Any
    ''' runtime error jumps to err_bp, which shows the message instead of raising it to the caller.
    ''' </summary>
    Public Sub DeleterowCredit(ByVal index As Integer)
        On Error GoTo err_bp
        Dim rs As New Recordset, comm As New Command
        If Not UserRightForm.UserRight("mnuinbound", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim Result As MsgBoxResult
        Result = ConfirmMessage(True, "Delete " & "the Credit: " & dgdCreditGrid.Item("item_Credit", index).Value.ToString)
        ' 1 is MsgBoxResult.Ok, so only an OK answer deletes the row.
        If Result = 1 Then
            ' The row is passed to copyHistory before the DELETE runs.
            copyHistory("INboundfreight", "INboundfreightid", dgdCreditGrid.Item("inboundfreightid_credit", index).Value.ToString(), "history")
            ' Assigning a connection string makes the Command open its own connection, which is
            ' closed right after the single statement runs.
            comm.ActiveConnection = strconn
            comm.CommandText = "delete from inboundfreight where inboundfreightid= '" & Replace(dgdCreditGrid.Item("inboundfreightid_credit", index).Value.ToString(), "'", "''") & "' "
            comm.Execute()
            comm.ActiveConnection.Close()
        End If
        Exit Sub
err_bp:
        MsgBox(MsgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Disables the credit entry controls and returns to Normal without clearing their values; this
    ''' is also how a successful save ends.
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
            txtinvoicenocredit.Enabled = False

            mStatusCredit = "Normal"
            cmdok_credit.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the credit entry the same way as the debit OK handler, marking the row "Credit". There
    ''' is no credit-limit check and no showarrival field. Because profit is inside the Try, it is
    ''' skipped when the save fails.
    ''' </summary>
    Private Sub cmdok_credit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok_credit.Click
        Dim rs As New Recordset
        Try
            Dim Ssql As String
            If mStatusCredit = "Add" Or mStatusCredit = "Edit" Then
                Try
                    ' Runs before the row is changed; any exception it raises is ignored so the
                    ' save still proceeds.
                    copyHistory("Inboundfreight", "Inboundfreightid", mCreditID, "history")
                Catch ex As Exception

                End Try

                Ssql = "Select * From inboundfreight Where inboundfreightid='" & Replace(mCreditID, "'", "''") & "'"
                rs.Open(Ssql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                With rs
                    ' No matching row means a new one is inserted under a fresh ID and tied to the
                    ' current inbound record.
                    If rs.EOF Then
                        .AddNew()
                        .Fields("inboundfreightID").Value = uniqueidentifier.NewId()
                        .Fields("inboundID").Value = ProcessConnect.getID(mInboundID)
                    End If
                    .Fields("customerid").Value = "{" + FindValueID(cbocuscredit, cbocuscredit.Text) + "}"
                    .Fields("itemid").Value = "{" + FindValueID(cboitemcredit, cboitemcredit.Text) + "}"
                    .Fields("currency").Value = txtcurrcredit.Text
                    .Fields("containertype").Value = txtunitcredit.Text
                    .Fields("unitprice").Value = txtunitpricecredit.Text
                    .Fields("quantity").Value = txtquantitycredit.Text
                    .Fields("pricetruocthue").Value = txtpricenotaxcredit.Text
                    .Fields("pricenotaxvnd").Value = txtpricenotaxvndcredit.Text
                    .Fields("taxprice").Value = txttaxcredit.Text
                    .Fields("pricethue").Value = txtpricetaxcredit.Text
                    .Fields("price").Value = txtpricecredit.Text
                    .Fields("note").Value = txtremarkscredit.Text
                    .Fields("os").Value = chkoscredit.Checked
                    .Fields("paycheck").Value = chkpaycredit.Checked
                    .Fields("ngay").Value = txtinvoicecredit.Text
                    .Fields("ngayhoadon").Value = txtinvoicenocredit.Text
                    .Fields("tigia").Value = txtexcredit.Text
                    .Fields("debitcredit").Value = "Credit"
                    .Update()
                End With
                rs.Close()
            End If
            mStatusCredit = "Normal"
            cmdok_credit.Enabled = False
            cmdcancel_credit_Click(sender, e)
            QueryCredit()
            Call profit()
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MessageBoxIcon.Warning)
            CloseRecordset(rs)
        End Try
    End Sub

    ''' <summary>
    ''' Rounds the credit unit price to two decimals on leaving the box, e.g. 12.345 becomes 12.35
    ''' (banker's rounding may apply at exact halves); non-numeric text throws and is left as typed.
    ''' </summary>
    Private Sub txtunitpricecredit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtunitpricecredit.Leave
        Try
            txtunitpricecredit.Text = FormatNumber(txtunitpricecredit.Text, 2)
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class

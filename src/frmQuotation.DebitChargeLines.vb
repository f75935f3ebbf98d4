' Manages a quotation's debit and credit charge lines, which are stored together in the
' outboundfreight table and told apart by the debitcredit column. Menu and button handlers delete
' selected rows, save the debit entry panel as an insert or an update, or open the credit panel
' for adding. Each path ends by refreshing the grids through queryrate, queryrateCredit or tong.
' The form-level fields mQuotationId, mRateId, mRateCreditId, mStatusRate and mStatusRateCredit
' are shared across handlers, and the status strings "Normal", "Add" and "Edit" decide whether a
' save or add goes ahead. The debit entry text boxes are chained through TextChanged handlers that
' derive amounts forward from the unit price, while cmdnguocdebit works backwards from a gross
' total.
Imports System.Data
Imports System.Data.OleDb
Imports ADODB

Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Deletes each selected debit row with a separate confirmation per row, then reloads once
    ''' through queryrate. An empty grid or an empty selection exits early, and any exception is
    ''' dropped without a message.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        ' Gọi hàm Delete nằm ngay trong form đang xử lý
        Try
            If dgddebitGrid.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim intK, i As Integer
            Dim str As System.Text.StringBuilder
            ' Counts only the selected rows; the loop passes each selected row's grid index to
            ' Deleterowdebit.
            intK = dgddebitGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            If intK = 0 Then
                General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            ElseIf intK > 0 Then
                str = New System.Text.StringBuilder
                For i = 0 To intK - 1
                    Call Deleterowdebit(dgddebitGrid.SelectedRows(i).Index)
                Next
            End If
            queryrate()
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Checks the Delete right on "mnuquotation" and asks for confirmation naming the row's
    ''' item_debit cell. It then deletes the outboundfreight row whose key is in the row's
    ''' outboundfreightid_debit cell and recomputes totals with tong. Declining the confirmation
    ''' exits before tong runs.
    ''' </summary>
    Sub Deleterowdebit(ByVal index As Integer)
        ' Any runtime error jumps to ErrorHandle, which shows msgErr built from Err.Description.
        On Error GoTo ErrorHandle
        Dim rsTmp As New ADODB.Recordset
        Dim cmd As New ADODB.Command
        If UserRightForm.UserRight("mnuquotation", "Delete") = False Then
            General.DisplayMessage(True, IIf(gLang = "E", vbCrLf & "Sorry, the proccess requires an access rigth to carry out.", vbCrLf & "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim msg As String = "Delete the Debit: " & dgddebitGrid.Item("item_debit", index).Value.ToString
        ' Only an Ok answer proceeds; any other result leaves the database untouched.
        If General.ConfirmMessage(True, msg) = MsgBoxResult.Ok Then

            ' ActiveConnection is given the connection string, so ADO opens its own connection for
            ' this one command.
            cmd.ActiveConnection = strconn
            cmd.CommandText = "delete from outboundfreight where outboundfreightid= ? "
            ' Binds the key to the single ? placeholder as an input varchar of up to 255
            ' characters.
            cmd.Parameters.Append(cmd.CreateParameter("outboundfreightid", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, dgddebitGrid.Item("outboundfreightid_debit", index).Value.ToString))
            cmd.Execute()
        Else
            Exit Sub
        End If
        Call tong()
        ' Stops the normal path from falling through into the error handler label.
        Exit Sub
ErrorHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub
    ''' <summary>
    ''' Mirrors Deleterowdebit for the credit grid, reading the item_credit and
    ''' outboundfreightid_credit cells of dgdCreditGrid. It deletes from the same outboundfreight
    ''' table and then recomputes totals with tong.
    ''' </summary>
    Sub Deleterowcredit(ByVal index As Integer)
        On Error GoTo ErrorHandle

        Dim rsTmp As New ADODB.Recordset
        Dim cmd As New ADODB.Command
        If UserRightForm.UserRight("mnuquotation", "Delete") = False Then
            General.DisplayMessage(True, IIf(gLang = "E", vbCrLf & "Sorry, the proccess requires an access rigth to carry out.", vbCrLf & "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim msg As String = "Delete the Debit: " & dgdCreditGrid.Item("item_credit", index).Value.ToString
        If General.ConfirmMessage(True, msg) = MsgBoxResult.Ok Then

            cmd.ActiveConnection = strconn
            cmd.CommandText = "delete from outboundfreight where outboundfreightid= ? "
            cmd.Parameters.Append(cmd.CreateParameter("outboundfreightid", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, dgdCreditGrid.Item("outboundfreightid_credit", index).Value.ToString))
            cmd.Execute()
        Else
            Exit Sub
        End If
        Call tong()
        Exit Sub
ErrorHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Loads the current quotation's Debit and Credit rows into dgddebitGrid1 and dgdCreditGrid1
    ''' through ReadDataSet. It then sums pricetruocthue and pricenotaxvnd over the rows of
    ''' dgddebitGrid and dgdCreditGrid and writes the four totals and the two differences into the
    ''' summary text boxes. Any exception leaves those boxes unchanged.
    ''' </summary>
    Sub tong()

        Try

            Dim dsdebit As New DataSet
            Dim dscredit As New DataSet
            Dim strdebit, strcredit As String
            Dim tongthuDebitUSD, tongthuDebitVND, tongchiCreditUSD, tongchiCreditVND, tt As Double
            Dim i As Integer
            strdebit = "Select outboundid,outboundfreightid,customerid,itemid,company,charge_code as item,currency,containertype,unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia,vitri "
            strdebit = strdebit + " From outboundfreight left join customer on outboundfreight.customerid=customer.customer_id  left join charge on outboundfreight.itemid=charge.charge_id "
            ' mQuotationId is placed between single quotes in the SQL text, and rows come back
            ' ordered by charge_code.
            strdebit = strdebit + "Where  quotationid='" & mQuotationId & "' " & " and debitcredit='" & "Debit' order by charge_code "

            dsdebit = ReadDataSet(strdebit)
            dgddebitGrid1.DataSource = dsdebit.Tables(0)

            strcredit = "Select outboundid,outboundfreightid,customerid,itemid,company,charge_code as item,currency,containertype,unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia,vitri "

            strcredit = strcredit + " From outboundfreight left join customer on outboundfreight.customerid=customer.customer_id  left join charge on outboundfreight.itemid=charge.charge_id "
            strcredit = strcredit + "Where  quotationid='" & mQuotationId & "' " & " and debitcredit='" & "Credit'  order by charge_code"

            dscredit = ReadDataSet(strcredit)
            dgdCreditGrid1.DataSource = dscredit.Tables(0)
            '--------------ti le---------------------------------------------
            tongthuDebitUSD = 0 : tongthuDebitVND = 0 : tongchiCreditUSD = 0 : tongchiCreditVND = 0
            ' Each cell is converted on its own inside an inner Try, so a blank or non-numeric
            ' cell adds nothing instead of aborting the sum. For example, cells holding 100, empty
            ' and 50.5 give 150.5.
            If dgddebitGrid.RowCount > 0 Then
                For i = 0 To dgddebitGrid.RowCount - 1
                    Try
                        tongthuDebitUSD = tongthuDebitUSD + CDbl(dgddebitGrid.Item("pricetruocthue_debit", i).Value)
                    Catch ex As Exception
                    End Try
                    Try
                        tongthuDebitVND = tongthuDebitVND + CDbl(dgddebitGrid.Item("pricenotaxvnd_debit", i).Value)
                    Catch ex As Exception
                    End Try

                Next
            End If
            If dgdCreditGrid.RowCount > 0 Then

                For i = 0 To dgdCreditGrid.RowCount - 1
                    Try
                        tongchiCreditUSD = tongchiCreditUSD + CDbl(dgdCreditGrid.Item("pricetruocthue_credit", i).Value)
                    Catch ex As Exception
                    End Try

                    Try
                        tongchiCreditVND = tongchiCreditVND + CDbl(dgdCreditGrid.Item("pricenotaxvnd_credit", i).Value)
                    Catch ex As Exception
                    End Try
                Next
            End If

            '---------------------------------------------------------------
            txttongthuUSD.Text = FormatNumber(tongthuDebitUSD.ToString, 2)
            txttongchiUSD.Text = FormatNumber(tongchiCreditUSD.ToString, 2)
            txttongthuVND.Text = FormatNumber(tongthuDebitVND.ToString, 2)
            txttongchiVND.Text = FormatNumber(tongchiCreditVND.ToString, 2)
            ' The USD profit is debit minus credit with two decimals. For example, 1200.5 − 800
            ' gives "400.50", grouped by the current culture's separators.
            txtprofitusd.Text = FormatNumber(tongthuDebitUSD - tongchiCreditUSD, 2)
            ' The VND profit is rounded to whole units. For example, 30,000,000 − 18,500,000 shows
            ' as "11,500,000".
            txtprofitvnd.Text = FormatNumber(tongthuDebitVND - tongchiCreditVND, 0)


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Inserts a copy of the debit entry panel as a new Credit line, but only while mStatusRate is
    ''' "Add"; in any other state it only refreshes the grids and totals. cmdok_debit_Click calls it
    ''' before resetting mStatusRate, so an edited debit line produces no credit copy.
    ''' </summary>
    Sub copy()
        Dim rsTmp As New ADODB.Recordset
        Try
            Dim strSQL As String
            ' Refuses to continue when mQuotationId is empty or equals the all-zero GUID, and asks
            ' the user to reopen the form.
            If mQuotationId = "" Or mQuotationId = "{00000000-0000-0000-0000-000000000000}" Then
                General.DisplayMessage(True, "Sorry, Close and open again.!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If mStatusRate = "Add" Then

                'cho quotation
                strSQL = "Select top 1 * From outboundfreight "
                ' Opens a dynamic, optimistic recordset only to get an updatable cursor for
                ' AddNew; the one fetched row is not changed.
                rsTmp.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                With rsTmp
                    .AddNew()
                    .Fields("outboundfreightID").Value = uniqueidentifier.NewId()
                    .Fields("outboundID").Value = "{00000000-0000-0000-0000-000000000000}"
                    .Fields("quotationID").Value = ProcessConnect.getID(mQuotationId)
                    ' FindValueID maps the combo's text to an id, which is wrapped in braces to
                    ' match the GUID literal format used elsewhere.
                    .Fields("customerid").Value = "{" & FindValueID(cbocusdebit, cbocusdebit.Text) & "}"
                    .Fields("itemid").Value = "{" & FindValueID(cboitemdebit, cboitemdebit.Text) & "}"
                    .Fields("currency").Value = txtcurrdebit.Text
                    .Fields("containertype").Value = txtunitdebit.Text
                    ' Text values are assigned as-is and left to the provider to convert;
                    ' non-numeric text makes Update raise, which lands in the Catch below.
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
                    .Fields("debitcredit").Value = "Credit"
                    .Update()
                End With
                rsTmp.Close()
            End If
            cmdok_debit.Enabled = False
            Call queryrate()
            Call queryrateCredit()
            Call tong()
        Catch ex As Exception
            ' On failure, closes the recordset before showing the error so the cursor is not left
            ' open.
            Module_CSCL.CloseRecordset(rsTmp)
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub
    ''' <summary>
    ''' Saves the debit panel when mStatusRate is "Add" or "Edit". It first copies the current row
    ''' to history (ignoring errors there), then selects by mRateId, updating the row if found or
    ''' adding a new one if none matches. Afterwards it refreshes the grids, offers to copy the line
    ''' to the credit side, resets the status and locks the panel.
    ''' </summary>
    Private Sub cmdok_debit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok_debit.Click
        Dim rsTmp As New ADODB.Recordset

        Try



            Dim strSQL As String

            If mQuotationId = "" Or mQuotationId = "{00000000-0000-0000-0000-000000000000}" Then
                General.DisplayMessage(True, "Sorry, Close and open again.!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If mStatusRate = "Add" Or mStatusRate = "Edit" Then
                Try
                    copyHistory("outboundfreight", "outboundfreightid", mRateId, "history")
                Catch ex As Exception

                End Try
                strSQL = "Select * From outboundfreight Where outboundfreightid= ?"
                Dim cmdSelect As New ADODB.Command
                cmdSelect.ActiveConnection = strconn
                cmdSelect.CommandText = strSQL
                ' Prefixing "" turns a Nothing mRateId into an empty string, so the parameter
                ' value is never Nothing.
                cmdSelect.Parameters.Append(cmdSelect.CreateParameter("outboundfreightid", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, "" & mRateId))
                rsTmp.Open(cmdSelect, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                With rsTmp
                    ' EOF means no row has mRateId. A new key and the quotation link are then set;
                    ' an existing row keeps its keys and only the fields below change.
                    If rsTmp.EOF = True Then
                        'cho quotation
                        .AddNew()
                        .Fields("outboundfreightID").Value = uniqueidentifier.NewId()
                        .Fields("outboundID").Value = "{00000000-0000-0000-0000-000000000000}"
                        .Fields("quotationID").Value = ProcessConnect.getID(mQuotationId)
                    End If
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
                    .Fields("debitcredit").Value = "Debit"
                    .Update()
                End With
                rsTmp.Close()
            End If
            cmdok_debit.Enabled = False
            Call queryrate()
            Call tong()
            Dim smg As String
            smg = "Copy " & cboitemdebit.Text & " to Credit Note ?"
            If General.ConfirmMessage(True, smg) = MsgBoxResult.Ok Then
                copy()
            End If
            mStatusRate = "Normal"
            ' Reuses the cancel handler to disable the debit inputs and the OK button.
            cmdcancel_debit_Click(sender, e)
        Catch ex As Exception
            Module_CSCL.CloseRecordset(rsTmp)
            MsgBox(msgErr(Me, ex.Message, ""))

        End Try



    End Sub

    ''' <summary>
    ''' Leaves the debit panel read-only and sets mStatusRate back to "Normal" without clearing the
    ''' entered text, so the values stay on screen.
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
            txtunitdebit.Enabled = False
            mStatusRate = "Normal"
            cmdok_debit.Enabled = False
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Starts the debit recalculation chain: the pre-tax amount is unit price × quantity with three
    ''' decimals, for example 25 × 4 = "100.000". The exchange-rate and tax handlers then run, and
    ''' the chain relies on CDbl reading back the text that FormatNumber wrote. A blank or
    ''' non-numeric box makes CDbl throw, leaving the dependent boxes as they were.
    ''' </summary>
    Private Sub txtunitpricedebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtunitpricedebit.TextChanged
        Try

            txtpricenotaxdebit.Text = FormatNumber(CDbl(txtunitpricedebit.Text) * CDbl(txtquantitydebit.Text), 3)
            Call txtexdebit_TextChanged(sender, e)
            Call txttaxdebit_TextChanged(sender, e)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The VND pre-tax amount is the pre-tax amount × exchange rate, for example 100 × 25,000 =
    ''' 2,500,000.000, and tax is recomputed after it.
    ''' </summary>
    Private Sub txtexdebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtexdebit.TextChanged
        Try

            txtpricenotaxvnddebit.Text = FormatNumber(CDbl(txtpricenotaxdebit.Text) * CDbl(txtexdebit.Text), 3)
            Call txttaxdebit_TextChanged(sender, e)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The tax is pre-tax amount × rate × tax percent ÷ 100, and the total is the tax plus the VND
    ''' pre-tax amount. For example, 100 × 25,000 × 10 ÷ 100 = 250,000, giving a total of 2,750,000.
    ''' </summary>
    Private Sub txttaxdebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttaxdebit.TextChanged
        Try

            txtpricetaxdebit.Text = FormatNumber(CDbl(txtpricenotaxdebit.Text) * CDbl(txtexdebit.Text) * CDbl(txttaxdebit.Text) / 100, 3)

            txtpricedebit.Text = FormatNumber(CDbl(txtpricetaxdebit.Text) + CDbl(txtpricenotaxvnddebit.Text), 3)
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Works backwards from the gross VND total to a USD unit price. The tax part is raw − raw ÷ (1
    ''' + tax/100); the pre-tax VND is raw minus that part, which is then divided by the exchange
    ''' rate and by the quantity. For example, 2,750,000 at 10% gives a tax part of 250,000, a
    ''' pre-tax amount of 2,500,000, then 100 USD at a rate of 25,000, and a unit price of 25 for a
    ''' quantity of 4.
    ''' </summary>
    Private Sub cmdnguocdebit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnguocdebit.Click
        Try
            Dim raw As Double = 0.0
            Try
                raw = CDbl(txtpricedebit.Text)
            Catch ex As Exception
            End Try
            ' This line parses txtpricedebit again directly, so a non-numeric total still throws
            ' here despite the fallback above, and the outer Catch then leaves every box
            ' unchanged.
            Dim myNumber As Double = CDbl(FormatNumber(raw - (CDbl(txtpricedebit.Text) / (CDbl(txttaxdebit.Text) / 100 + 1)), 4))
            Dim myNumbe As Double = CDbl(FormatNumber(raw - myNumber, 4))
            Dim myNumbeUsd As Double = CDbl(FormatNumber(myNumbe / CDbl(txtexdebit.Text), 4))
            Dim myNumbeUnitPriceUSD As Double = CDbl(FormatNumber(myNumbeUsd / CDbl(txtquantitydebit.Text), 4))

            ' Setting the unit price fires txtunitpricedebit_TextChanged, which rebuilds the
            ' pre-tax, VND, tax and total boxes from it before the rounding below.
            txtunitpricedebit.Text = FormatNumber(myNumbeUnitPriceUSD, 4)
            ' Runs after that recalculation, so the VND boxes end up shown as whole numbers.
            txtpricedebit.Text = FormatNumber(txtpricedebit.Text, 0)
            txtpricenotaxvnddebit.Text = FormatNumber(txtpricenotaxvnddebit.Text, 0)
            txtpricetaxdebit.Text = FormatNumber(txtpricetaxdebit.Text, 0)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtunitdebit.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Opens the credit panel for a new line. This needs a quotation id other than the all-zero
    ''' GUID, mStatusRateCredit equal to "Normal", and the Add right on "mnuquotation". It locks the
    ''' port grid and menus, sets the credit status to "Add", and enables the credit inputs and OK
    ''' button. A failed status check or a failed rights check both show the access-right message.
    ''' </summary>
    Private Sub AddToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem1.Click

        Try

            If mQuotationId = "{00000000-0000-0000-0000-000000000000}" Then
                General.DisplayMessage(True, "Sorry, Xin kiểm tra lại thông tin bảng báo giá.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If mStatusRateCredit = "Normal" And UserRightForm.UserRight("mnuquotation", "Add") = True Then
                dgdPort.Enabled = False
                TabControl1.Visible = True

                ReFormat()
                SetMenu(False)
                mRateCreditId = "{00000000-0000-0000-0000-000000000000}"
                mStatusRateCredit = "Add"
                reTextrate(mStatusRateCredit)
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
                txtunitcredit.Enabled = True


            Else
                General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Phải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
        End Try
    End Sub
End Class

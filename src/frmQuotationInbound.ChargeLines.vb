' Stores an inbound quotation's charge lines through ADODB. The debit panel saves one
' inboundfreight row per charge, and that row can then be copied as a credit row. The credit grid
' supports adding, editing and deleting several rows at once. A chain of TextChanged handlers
' keeps the debit amounts in step: unit price × quantity gives the net, × exchange rate gives the
' VND net, × tax rate gives the tax, and the sum gives the gross. Two reverse buttons run the
' chain backwards from a gross amount. mStatusRate and mStatusRateCredit hold "Normal", "Add" or
' "Edit" and decide which actions run; saves and deletes are followed by queryrate,
' queryrateCredit and tong.
Imports System.Text
Imports ADODB
Partial Public Class frmQuotationInbound
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the inboundfreight record of one credit-grid row after a rights check and a
    ''' confirmation for that row. Errors jump to ErrTrap and are shown rather than raised, so a
    ''' caller looping over rows carries on with the next one.
    ''' </summary>
    Public Sub Deleterowcredit(ByVal index As Integer)
        On Error GoTo ErrTrap
        Dim rptInvoice As Recordset
        rptInvoice = New ADODB.Recordset
        Dim cmdTmp As New ADODB.Command
        ' The Delete right is checked before the prompt, so a user without it sees this message
        ' once per row passed in.
        If UserRightForm.UserRight("mnuquotation", "Delete") = False Then
            DisplayMessage(True, CStr(IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền.")), "", 48)
            Exit Sub
        End If
        ' The prompt says "Debit" but shows the item_credit column of the credit grid at index.
        Dim sMessage As String = "Delete the Debit: " &
            dgdCreditGrid.Item("item_credit", index).Value.ToString()
        If ConfirmMessage(True, sMessage) <> MsgBoxResult.Ok Then
            Exit Sub
        End If
        With cmdTmp
            .ActiveConnection = strConn
            .CommandText = "delete from inboundfreight " & _
            "where inboundfreightid= ? "
            ' The id is bound as a 50-character varchar input parameter instead of being joined
            ' into the SQL text.
            .Parameters.Append(.CreateParameter("inboundfreightid", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 50, _
                dgdCreditGrid.Item("inboundfreightid_credit", index).Value.ToString))
            .Execute(, , CommandTypeEnum.adCmdText)
        End With
        ' Only the totals are recomputed here; DeleteToolStripMenuItem1_Click reloads the grid
        ' afterwards.
        tong()
        Exit Sub
ErrTrap: MsgBox(MsgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Inserts a credit line that copies the debit entry fields as they now stand on the form. Any
    ''' exception is caught and shown as a message.
    ''' </summary>
    Public Sub copy()
        Dim rptInvoice As Recordset = Nothing
        Try
            Dim rsSave As Recordset
            Dim sSQL As String
            rptInvoice = New ADODB.Recordset
            ' Returns with a message while mQuotationId is blank or equals the all-zero GUID, so
            ' no credit row is written without a quotation.
            If mQuotationId = "" Or mQuotationId = "{00000000-0000-0000-0000-000000000000}" Then
                DisplayMessage(True, "Sorry, Close and open again.!", "", 48)
                Exit Sub
            End If
            ' cmdok_debit_Click calls this before it resets mStatusRate, so only a debit saved in
            ' Add mode is copied; after an Edit save the method just reloads.
            If mStatusRate = "Add" Then
                ' A one-row dynamic, optimistic recordset gives an updatable cursor for
                ' AddNew/Update; the row it reads is never changed.
                sSQL = "Select top 1 * From inboundfreight "
                rptInvoice.Open(sSQL, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                rsSave = rptInvoice
                rsSave.AddNew()
                ' The credit row gets its own new id rather than the debit row's, and the same
                ' quotation id through getID.
                rsSave.Fields("inboundfreightID").Value = uniqueidentifier.NewId()
                rsSave.Fields("inboundID").Value = "{00000000-0000-0000-0000-000000000000}"
                rsSave.Fields("quotationID").Value = getID(mQuotationId)
                ' FindValueID's result is wrapped in braces to give the GUID text form the column
                ' takes.
                rsSave.Fields("customerid").Value = "{" & FindValueID(cbocusdebit, cbocusdebit.Text) & "}"
                rsSave.Fields("itemid").Value = "{" & FindValueID(cboitemdebit, cboitemdebit.Text) & "}"
                rsSave.Fields("currency").Value = txtcurrdebit.Text
                rsSave.Fields("containertype").Value = txtunitdebit.Text
                rsSave.Fields("unitprice").Value = txtunitpricedebit.Text
                rsSave.Fields("quantity").Value = txtquantitydebit.Text
                rsSave.Fields("pricetruocthue").Value = txtpricenotaxdebit.Text
                rsSave.Fields("pricenotaxvnd").Value = txtpricenotaxvnddebit.Text
                rsSave.Fields("taxprice").Value = txttaxdebit.Text
                rsSave.Fields("pricethue").Value = txtpricetaxdebit.Text
                rsSave.Fields("price").Value = txtpricedebit.Text
                rsSave.Fields("note").Value = txtremarksdebit.Text
                rsSave.Fields("os").Value = chkosdebit.Checked
                rsSave.Fields("paycheck").Value = chkpaydebit.Checked
                rsSave.Fields("ngay").Value = txtinvoicedebit.Text
                rsSave.Fields("ngayhoadon").Value = txtinvoicenodebit.Text
                rsSave.Fields("tigia").Value = txtexdebit.Text
                ' Apart from the new ids, the fields copied from the debit panel are those the
                ' debit save writes, except vitri; the only changed value is debitcredit.
                rsSave.Fields("debitcredit").Value = "Credit"
                rsSave.Update()
                rsSave = Nothing
                rptInvoice.Close()
            End If
            ' Both grids and the totals are reloaded whether or not a row was inserted.
            cmdok_debit.Enabled = False
            queryrate()
            queryrateCredit()
            tong()
        Catch ex As Exception
            MsgBox(MsgErr(Me, ex.Message, ""))
        Finally
            Module_CSCL.CloseRecordset(rptInvoice)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the debit panel into inboundfreight in Add or Edit mode, reloads, offers a credit
    ''' copy, then returns the panel to read-only Normal.
    ''' </summary>
    Private Sub cmdok_debit_Click(sender As Object, e As EventArgs) Handles cmdok_debit.Click
        Dim rptInvoice As Recordset = Nothing
        Dim sqlsr As String
        Dim sSQL As String
        Try
            rptInvoice = New ADODB.Recordset
            If mStatusRate = "Add" Or mStatusRate = "Edit" Then
                Try
                    ' The history copy is best effort; its failure is ignored so the save still
                    ' happens.
                    copyHistory("inboundfreight", "inboundfreightid", mRateId, "history")
                Catch ex As Exception

                End Try

                ' Looks up mRateId with quotes doubled. When no row matches, the EOF branch adds
                ' one with a new id; otherwise the found row is overwritten field by field.
                sSQL = "Select * From inboundfreight Where inboundfreightid='" & _
                       Replace(mRateId, "'", "''") & "'"
                rptInvoice.Open(sSQL, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                With rptInvoice
                    If rptInvoice.EOF Then
                        .AddNew()
                        .Fields("inboundfreightID").Value = uniqueidentifier.NewId()
                        .Fields("inboundID").Value = "{00000000-0000-0000-0000-000000000000}"
                        .Fields("quotationID").Value = getID(mQuotationId)
                    End If
                    ' Values go in as text and the provider converts them to the column types; a
                    ' text that fails stops before Update and reaches the outer Catch.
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
                    .Fields("vitri").Value = cbovitri.Text
                    .Update()
                End With
                rptInvoice.Close()
            End If
            cmdok_debit.Enabled = False
            queryrate()
            tong()
            sqlsr = "Copy " & cboitemdebit.Text & " to Credit Note ?"
            ' copy must run before mStatusRate becomes "Normal" below, since it inserts only while
            ' the state is still "Add".
            If ConfirmMessage(True, sqlsr) = MsgBoxResult.Ok Then
                copy()
            End If

            mStatusRate = "Normal"
            cmdcancel_debit_Click(sender, e)
        Catch ex As Exception
            MsgBox(MsgErr(Me, ex.Message, ""))
        Finally
            Module_CSCL.CloseRecordset(rptInvoice)
        End Try
    End Sub
    ''' <summary>
    ''' Locks every debit input, resets mStatusRate to "Normal" and disables OK; errors are ignored.
    ''' </summary>
    Private Sub cmdcancel_debit_Click(sender As Object, e As EventArgs) Handles cmdcancel_debit.Click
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
            cbovitri.Enabled = False
            mStatusRate = "Normal"
            cmdok_debit.Enabled = False
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtunitpricedebit_TextChanged(sender As Object, e As EventArgs) Handles txtunitpricedebit.TextChanged
        Try
            ' Net = unit price × quantity, to 3 decimals. A blank or non-numeric box makes CDbl
            ' throw, and the ignored exception leaves the later fields unchanged.
            txtpricenotaxdebit.Text = FormatNumber(CDbl(txtunitpricedebit.Text) * CDbl(txtquantitydebit.Text), 3)
            ' The exchange and tax steps are called directly so the VND net, tax and gross follow
            ' the new net; the tax step therefore runs twice with the same result.
            txtexdebit_TextChanged(sender, e)
            txttaxdebit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtexdebit_TextChanged(sender As Object, e As EventArgs) Handles txtexdebit.TextChanged
        Try
            txtpricenotaxvnddebit.Text = FormatNumber(CDbl(txtpricenotaxdebit.Text) * CDbl(txtexdebit.Text), 3)
            txttaxdebit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txttaxdebit_TextChanged(sender As Object, e As EventArgs) Handles txttaxdebit.TextChanged
        Try
            ' Tax is taken on the VND net. For example, unit 10 and quantity 2 give 20.000; rate
            ' 25000 gives 500,000.000; tax 10 gives 50,000.000 and a gross of 550,000.000.
            txtpricetaxdebit.Text = FormatNumber(CDbl(txtpricenotaxdebit.Text) * CDbl(txtexdebit.Text) * CDbl(txttaxdebit.Text) / 100, 3)
            txtpricedebit.Text = FormatNumber(CDbl(txtpricetaxdebit.Text) + CDbl(txtpricenotaxvnddebit.Text), 3)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Derives the debit unit price backwards from the gross and the tax rate, exchange rate and
    ''' quantity.
    ''' </summary>
    Private Sub cmdnguocdebit_Click(sender As Object, e As EventArgs) Handles cmdnguocdebit.Click
        Dim _price, A, sotien, B, tienthue As Double
        Try
            _price = 0
            ' The fallback to 0 does not help, because the next line parses txtpricedebit again; a
            ' bad value still ends in the ignored Catch with nothing changed.
            Try
                _price = CDbl(txtpricedebit.Text)
            Catch ex As Exception
            End Try
            ' Tax part = gross − gross/(1 + rate/100): 550000 at 10 gives 50000, a net of 500000,
            ' then 500000/25000 = 20 and 20/2 = 10 per unit.
            tienthue = FormatNumber(_price - CDbl(txtpricedebit.Text) / ((CDbl(txttaxdebit.Text) / 100) + 1), 4)
            sotien = FormatNumber(_price - tienthue, 4)
            A = FormatNumber(sotien / CDbl(txtexdebit.Text), 4)
            B = FormatNumber(A / CDbl(txtquantitydebit.Text), 4)
            ' Writing the unit price fires its TextChanged, so the forward chain recomputes the
            ' net, VND net, tax and gross before the three lines below round them to whole
            ' numbers.
            txtunitpricedebit.Text = FormatNumber(B, 4)
            txtpricedebit.Text = FormatNumber(txtpricedebit.Text, 0)
            txtpricenotaxvnddebit.Text = FormatNumber(txtpricenotaxvnddebit.Text, 0)
            txtpricetaxdebit.Text = FormatNumber(txtpricetaxdebit.Text, 0)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbovitri.SelectedIndexChanged
    End Sub
    Private Sub AddToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AddToolStripMenuItem1.Click
        Try
            If mQuotationId = "{00000000-0000-0000-0000-000000000000}" Then
                DisplayMessage(True, "Sorry, Xin kiểm tra lại thông tin bảng báo giá.", "", 48)
                Exit Sub
            End If
            ' Needs both a Normal credit state and the Add right; if either fails, the
            ' access-right message is shown.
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
                ' cbovitri is shared with the debit panel, and cmdcancel_debit_Click disables it
                ' again.
                cbovitri.Enabled = True
            Else
                DisplayMessage(True, CStr(IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Phải Đựơc Cầp Quyền")), "", 48)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub EditToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles EditToolStripMenuItem1.Click
        Try
            ' If CurrentRow is Nothing, the exception is ignored and nothing happens.
            Dim index As Integer = dgdCreditGrid.CurrentRow.Index
            If index >= 0 Then
                If mStatusRateCredit = "Normal" And UserRightForm.UserRight("mnuquotation", "Edit") Then
                    QueryCombo()
                    TabControl1.Visible = True
                    ' mRateCreditId is set from the row before RefreshDatarateCredit loads it and
                    ' the state becomes "Edit".
                    mRateCreditId = dgdCreditGrid.Item("inboundfreightid_Credit", index).Value.ToString()
                    RefreshDatarateCredit(index)
                    mStatusRateCredit = "Edit"
                    reTextrate(mStatusRateCredit)
                    cmdok_credit.Enabled = True
                Else
                    DisplayMessage(True, CStr(IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền.")), "", 48)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DeleteToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem1.Click
        ' Deletec rate Value 
        Try

            If dgdCreditGrid.Rows.Count = 0 Then
                Exit Sub
            End If
            ' Only selected rows are deleted. Each one passes through Deleterowcredit with its own
            ' rights check and confirmation, so declining one skips only that row.
            Dim rowCount As Integer = dgdCreditGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If rowCount = 0 Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
                Exit Sub
            End If
            If rowCount > 0 Then
                Dim sFailureMessage As StringBuilder = New StringBuilder()
                For i As Integer = 0 To rowCount - 1
                    Deleterowcredit(dgdCreditGrid.SelectedRows(i).Index)
                Next i
            End If
            queryrateCredit()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Derives the credit tax rate and unit price from the gross and the tax amount.
    ''' </summary>
    Private Sub cmdnguoccredit_Click(sender As Object, e As EventArgs) Handles cmdnguoccredit.Click
        Dim _price, thue, giatruocthue, A, B As Double
        Try
            _price = CDbl(txtpricecredit.Text)
            thue = CDbl(txtpricetaxcredit.Text)
            A = 0
            B = 0
            giatruocthue = _price - thue
            ' Rate = tax/net × 100, to 2 decimals: a gross of 550000 with tax 50000 gives a net of
            ' 500000 and a rate of 10.00.
            Dim thuesuat As Double = FormatNumber(((_price - giatruocthue) / giatruocthue) * 100, 2)
            txttaxcredit.Text = thuesuat
            txtpricenotaxvndcredit.Text = Math.Round(giatruocthue)
            ' The unit price is built from the tax rounded to a whole number. For example, 50000.4
            ' becomes 50000, giving a net of 500000, then 500000/25000/2 = 10.
            txtpricetaxcredit.Text = (Math.Round(CDbl(txtpricetaxcredit.Text)))
            txtpricenotaxvndcredit.Text = (CDbl(txtpricecredit.Text) - CDbl(txtpricetaxcredit.Text))
            A = (CDbl(txtpricenotaxvndcredit.Text) / CDbl(txtexcredit.Text))
            B = (A / CDbl(txtquantitycredit.Text))
            txtunitpricecredit.Text = B
            ' The last three lines put back the unrounded tax, net and gross. Only the rate and
            ' unit price keep new values, so the shown net (499999.6 in the example) can differ
            ' from the one the unit price came from.
            txtpricetaxcredit.Text = thue
            txtpricenotaxvndcredit.Text = giatruocthue
            txtpricecredit.Text = _price
        Catch ex As Exception
        End Try
    End Sub
End Class

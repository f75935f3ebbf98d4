' Manages the debit and credit charge lines of a quotation, plus port and shipping-line lookups
' and a service approval toggle. Picking a grid row copies its cells into editor controls, and the
' edit controls are enabled only when the status field reads "Normal" and the user holds the
' needed right. mStatusRate and mStatusRateCredit move from "Normal" to "Add" or "Edit" and back,
' and the save handler returns mStatusRate to "Normal". Deletes remove Logisticsfreight rows by
' key after a per-row confirmation. Saves write the debit editor back through an ADODB recordset
' and insert a new row when the key finds no record.
Imports ADODB
Imports DALNOREL.ProcessConnect
Imports System.Text
Imports Microsoft.VisualBasic.Compatibility.VB6.Support

Partial Public Class frmQuotationLogistics
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the credit editor into edit mode for grid row index. A negative index does nothing.
    ''' Otherwise the status must be "Normal" and the user must hold the Edit right on mnuquotation,
    ''' or only the rights message appears. A second call while the status is already "Edit" also
    ''' lands in that message branch.
    ''' </summary>
    Private Sub RefreshDatarateCredit(ByVal index As Integer)
        Try
            ' Checked before index is used, so an empty grid never reaches the cell lookups below.
            If dgdCreditGrid.RowCount = 0 Then
                General.DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If index >= 0 Then
                ' VB's And does not short-circuit, so the rights lookup runs even when the status
                ' is not "Normal".
                If mStatusRateCredit = "Normal" And UserRightForm.UserRight("mnuquotation", "Edit") = True Then

                    cmdok_credit.Enabled = True
                    ' Keeps the row's key so the credit row being edited can be identified after
                    ' the grid selection changes.
                    mRateCreditId = dgdCreditGrid("logisticsfreightID_credit", index).Value.ToString
                    mStatusRateCredit = "Edit"
                    ' Fills the controls before enabling them, so the user never sees editable but
                    ' empty fields.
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
                    General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)

                End If

            End If

        Catch ex As Exception
            ' Inside a Catch block VB also fills Err, so Err.Description carries the caught
            ' exception's message.
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    ''' <summary>
    ''' Copies one credit grid row into the credit controls, cell by cell, through ToString. Any
    ''' exception stops the copy at that cell with no message, and the controls filled before it
    ''' keep their new values. Causes include an index out of range, a missing column, or text such
    ''' as "abc" reaching CBool.
    ''' </summary>
    Private Sub RefreshDataCreditgrid(ByVal index As Integer)
        Try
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
            ' CBool accepts "True"/"False" or numeric text. An empty cell is read as unchecked.
            chkoscredit.Checked = dgdCreditGrid("Os_credit", index).Value.ToString <> "" AndAlso CBool(dgdCreditGrid("Os_credit", index).Value.ToString)
            chkpaycredit.Checked = dgdCreditGrid("paycheck_credit", index).Value.ToString <> "" AndAlso CBool(dgdCreditGrid("paycheck_credit", index).Value.ToString)
            txtinvoicecredit.Text = dgdCreditGrid("ngay_credit", index).Value.ToString
            txtinvoicenocredit.Text = dgdCreditGrid("ngayhoadon_credit", index).Value.ToString
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Debit twin of RefreshDataCreditgrid, reading the _debit columns into the debit controls. A
    ''' failure partway through leaves the same partial fill with no message.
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
            ' Same CBool rule as the credit copy: an empty cell is read as unchecked.
            chkosdebit.Checked = dgddebitGrid("Os_debit", index).Value.ToString <> "" AndAlso CBool(dgddebitGrid("Os_debit", index).Value.ToString)
            chkpaydebit.Checked = dgddebitGrid("paycheck_debit", index).Value.ToString <> "" AndAlso CBool(dgddebitGrid("paycheck_debit", index).Value.ToString)
            txtinvoicedebit.Text = dgddebitGrid("ngay_debit", index).Value.ToString
            txtinvoicenodebit.Text = dgddebitGrid("ngayhoadon_debit", index).Value.ToString
        Catch ex As Exception
        End Try
    End Sub
    Private Sub frmListPort_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
    End Sub

    ''' <summary>
    ''' Shows frmFilter. Its strQuery of "Cancel" leaves the grid as it is. Any other value is kept
    ''' in mFilter, so the later refresh after an approval reuses it, and is passed to Query behind
    ''' two leading spaces.
    ''' </summary>
    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = Me.Name
            ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                Query("  " & mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click

        Try
            ' With no rows there is nothing to export and the menu state is untouched.
            If Me.dgdPort.RowCount > 0 Then
                ' The menu stays disabled during the export. The Catch branch re-enables it too,
                ' so a failed export does not leave the menus locked.
                SetMenu(False)
                ExportXls.ExportExecel(dgdPort, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
            SetMenu(True)
        End Try

    End Sub

    ''' <summary>
    ''' Takes the current row rather than the first selected one. It stores Port_ID and Port_Code in
    ''' gSearchID and gSearchCode, calls SearchCombo, then closes the form.
    ''' </summary>
    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgdPort.SelectedRows.Count > 0 Then
            Dim iIndex As Integer
            iIndex = dgdPort.CurrentRow.Index
            gSearchID = dgdPort("Port_ID", iIndex).Value.ToString
            gSearchCode = dgdPort("Port_Code", iIndex).Value.ToString
            SearchCombo()
            Close()
        End If
    End Sub

    Private Sub UpdateOrverWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo Loi
        Exit Sub
Loi:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Unlike smnuSelect_Click, it calls SearchCombo and closes without setting gSearchID or
    ''' gSearchCode.
    ''' </summary>
    Private Sub SelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgdPort.SelectedRows.Count > 0 Then
            Dim iIndex As Integer
            iIndex = dgdPort.CurrentRow.Index
            SearchCombo()
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Loads only ports with Continued=1, ordered by port name, into the given combo. Port_Code is
    ''' the key field and the display text joins name and code. For example, a port "Alpha" with
    ''' code "AL1" shows as "Alpha-AL1".
    ''' </summary>
    Sub QueryPort(ByRef combo As Object)
        On Error GoTo Loi
        Dim fieldName As String = "Port_Code"
        Dim Query As String
        Dim table As String = "Port"
        Query = "Select Port_Code,Port + '-' + Port_Code as Port From Port where Continued=1 Order By Port "
        loadDataToObject(combo, Query, fieldName, table)
        Exit Sub
Loi:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Loads every shipping line, unfiltered and ordered by name, into cboShippingLines, keyed by
    ''' shippinglineid.
    ''' </summary>
    Sub QueryShippingline()
        On Error GoTo Loi
        Dim fieldName As String = "shippinglineid"
        Dim Query As String
        Dim table As String = "shippingline"
        Query = "Select shippinglineid, shippingline From shippingline  Order By shippingline"
        loadDataToObject(cboShippingLines, Query, fieldName, table)
        Exit Sub
Loi:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub ImportFromExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo Errors
        Exit Sub
Errors:

    End Sub
    ''' <summary>
    ''' Flips the Approve flag of the Service row behind the current dgdPort row. The row's Editable
    ''' cell must be true and the user needs Approve on mnupricing. Any error, including no Service
    ''' row matching, goes to Error1, which shows the message and closes the recordset.
    ''' </summary>
    Public Sub Approveservice()
        On Error GoTo Error1
        Dim index As Integer = dgdPort.CurrentRow.Index
        Dim rs As New ADODB.Recordset
        Dim continued As Boolean
        ' Or evaluates both sides, so the rights lookup always runs. An Editable cell that cannot
        ' convert to Boolean raises an error and lands in Error1.
        If Not dgdPort("Editable", index).Value Or Not UserRightForm.UserRight("mnupricing", "Approve") Then
            General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Single quotes in the id are doubled so they stay inside the SQL string literal.
        Dim strQuery As String = "Select * from Service where ServiceID = '" & Replace(dgdPort("Serviceid", index).Value.ToString, "'", "''") & "'"
        ' ADODB arguments: 2 is a dynamic cursor, 3 is optimistic locking and 1 means the source
        ' is SQL text. The optimistic lock lets the recordset be updated in place.
        rs.Open(strQuery, strconn, 2, 3, 1)
        ' Inverts the stored value: a True flag is written back as False, and False as True.
        continued = Not rs.Fields("Approve").Value
        rs.Update("Approve", continued)
        rs.Close()

        Exit Sub
Error1:
        General.DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        CloseRecordset(rs)
    End Sub
    Private Sub dgdPort_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo Error1
        If dgdPort.RowCount = 0 Then Exit Sub
        Dim index, iColumn, iRow As Integer
        index = dgdPort.CurrentRow.Index
        iColumn = e.ColumnIndex
        iRow = e.RowIndex
        If iColumn < 0 Then Exit Sub
        ' Reacts only to clicks in the "Approve" column. Clicks in other columns or on row
        ' headers, where the column index is negative, are ignored.
        If dgdPort.Columns(iColumn).Name = "Approve" And dgdPort.CurrentCellAddress.Y = index Then
            Approveservice()
            ' Re-runs the last filter so the grid shows the toggled value.
            Query("  " & mFilter, 1, 0)

        End If
        Exit Sub
Error1:
        General.DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        Try
            ' Without a usable quotation id no debit line can be tied to a quotation, so adding
            ' stops here.
            If mQuotationId = "{00000000-0000-0000-0000-000000000000}" Then General.DisplayMessage(True, "Sorry, Xin kiểm tra lại thông tin bảng báo giá.", "", MsgBoxStyle.Exclamation) : Exit Sub
            ' Starting an add locks dgdPort, shows TabControl1, disables the menu and sets the
            ' status to "Add". Exceptions in this handler are swallowed with no message.
            If mStatusRate = "Normal" And UserRightForm.UserRight("mnuquotation", "Add") = True Then
                    dgdPort.Enabled = False
                    TabControl1.Visible = True
                    ReFormat()
                    SetMenu(False)
                    ' The save handler looks the row up by mRateId. When that lookup returns no
                    ' record, it inserts a row with a fresh uniqueidentifier.NewId instead of
                    ' using this value.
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
                    General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Phải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation)
                End If


        Catch ex As Exception


        End Try

    End Sub
    ''' <summary>
    ''' Opens the current debit row for editing. With no current row, CurrentRow.Index throws and
    ''' the Catch swallows it silently.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Dim iIndex As Integer
        Try
            iIndex = dgddebitGrid.CurrentRow.Index
            If iIndex >= 0 Then
                If mStatusRate = "Normal" And UserRightForm.UserRight("mnuquotation", "Edit") = True Then

                    ' The combos are reloaded before RefreshDatarate puts the row's values into
                    ' the controls.
                    QueryCombo()
                    TabControl1.Visible = True
                    mRateId = (dgddebitGrid("Logisticsfreightid_debit", iIndex).Value.ToString)
                    ' Loads the row first. mStatusRate turns "Edit" only afterwards, and
                    ' reTextrate then receives that status.
                    RefreshDatarate(iIndex)
                    mStatusRate = "Edit"
                    reTextrate(mStatusRate)
                    cmdok_debit.Enabled = True
                Else


                    ' Both IIf branches yield the same texts as a single IIf, so the message
                    ' depends only on gLang.
                    General.DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click

        Dim iTotalRows As Integer
        Dim iIndex As Integer
        Dim sbMst As StringBuilder
        Try
            Dim i As Integer
            Try
                If dgddebitGrid.Rows.Count = 0 Then Exit Sub
                ' Counts only selected rows. With rows present but none selected, the user is
                ' asked to pick one.
                iTotalRows = dgddebitGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
                If iTotalRows = 0 Then
                    General.DisplayMessage(True, _
                    "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                If iTotalRows > 0 Then

                    sbMst = New StringBuilder

                    Dim k As Integer = 0
                    ' Indexes SelectedRows by position. The grid is not reloaded until after the
                    ' loop, so each position still points at the same row. Each row gets its own
                    ' confirmation, so three selected rows give three prompts.
                    For iIndex = k To iTotalRows - 1
                        Deleterowdebit(dgddebitGrid.SelectedRows(iIndex).Index)

                    Next
                End If
                ' The refresh runs once after the loop, even when every deletion was declined.
                queryrate()
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Deletes one debit row from Logisticsfreight after a rights check and a confirmation naming
    ''' its item. The check repeats for each call, so a user without the right sees the message once
    ''' per selected row. A ConfirmMessage result other than 1 leaves the row in place. Errors are
    ''' reported through msgErr.
    ''' </summary>
    Public Sub Deleterowdebit(ByVal index As Integer)
        On Error GoTo Loi
        Dim rs As New ADODB.Recordset
        Dim cm As New ADODB.Command
        If UserRightForm.UserRight("mnuquotation", "Delete") = False Then
            General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim str As String
        str = "Delete the Debit: " & dgddebitGrid("item_debit", index).Value.ToString
        If General.ConfirmMessage(True, str) = 1 Then
            Dim strquery As String
            cm.ActiveConnection = strconn
            ' The key's quotes are doubled. Execute option 1 runs the text as a SQL command.
            strquery = "delete from Logisticsfreight where Logisticsfreightid= '" & Replace(dgddebitGrid("Logisticsfreightid_debit", index).Value.ToString, "'", "''") & "' "
            cm.CommandText = strquery
            cm.Execute(, , 1)
        End If
        Exit Sub
Loi:        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Credit twin of Deleterowdebit. It deletes from the same Logisticsfreight table, taking the
    ''' key from the credit grid's Logisticsfreightid_credit column.
    ''' </summary>
    Public Sub Deleterowcredit(ByVal index As Integer)
        On Error GoTo Loi
        Dim rs As New ADODB.Recordset
        Dim cm As New ADODB.Command
        If UserRightForm.UserRight("mnuquotation", "Delete") = False Then
            General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim str As String
        str = "Delete the Credit: " & dgdCreditGrid("item_credit", index).Value.ToString
        If General.ConfirmMessage(True, str) = 1 Then
            Dim strquery As String
            cm.ActiveConnection = strconn
            strquery = "delete from Logisticsfreight where Logisticsfreightid= '" & Replace(dgdCreditGrid("Logisticsfreightid_credit", index).Value.ToString, "'", "''") & "' "
            cm.CommandText = strquery
            cm.Execute(, , 1)


        End If
        Exit Sub
Loi:        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Saves the debit editor. The database is written only when the status is "Add" or "Edit". The
    ''' status reset, cancel handler, grid refresh, tong and the copy-to-credit prompt still run
    ''' otherwise. Errors close the recordset and show msgErr.
    ''' </summary>
    Private Sub cmdok_debit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdok_debit.Click
        Dim rs As New ADODB.Recordset
        Try
            Dim strQuery, strString As String
            If mStatusRate = "Add" Or mStatusRate = "Edit" Then
                ' The history copy is attempted first and its failures are ignored, so an archive
                ' problem never blocks the save.
                Try
                    copyHistory("logisticsfreight", "logisticsfreightid", mRateId, "history")
                Catch ex As Exception

                End Try
                strQuery = "Select * From logisticsfreight Where logisticsfreightid='" & Replace(mRateId, "'", "''") & "'"
                ' Opened with a dynamic cursor and optimistic locking so the row can be added or
                ' changed in place.
                rs.Open(strQuery, strconn, 2, 3, 1)

                With rs
                    ' No row for mRateId means a new line. The key, logisticsID and quotationID
                    ' are set only here, so an edited row keeps its original ids and quotation.
                    If rs.EOF Then
                        .AddNew()
                        .Fields("logisticsfreightID").Value = uniqueidentifier.NewId
                        .Fields("logisticsID").Value = "{00000000-0000-0000-0000-000000000000}"
                        .Fields("quotationID").Value = ProcessConnect.getID(mQuotationId)
                    End If
                    ' The combo's matching id is wrapped in braces to fit the GUID text format of
                    ' the column.
                    .Fields("customerid").Value = "{" & FindValueID(cbocusdebit, cbocusdebit.Text) & "}"
                    .Fields("itemid").Value = "{" & FindValueID(cboitemdebit, cboitemdebit.Text) & "}"
                    .Fields("currency").Value = txtcurrdebit.Text
                    .Fields("containertype").Value = txtunitdebit.Text
                    ' Text boxes are assigned straight to the fields. A value the column cannot
                    ' convert raises an error before Update, and the Catch closes the recordset.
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
                    ' Every row saved here is tagged "Debit", whatever it held before.
                    .Fields("debitcredit").Value = "Debit"
                    .Fields("vitri").Value = cbovitri.Text
                    .Update()
                End With
                rs.Close()
            End If
            mStatusRate = "Normal"
            cmdok_debit.Enabled = False
            ' Resets the editor through the cancel handler, then reloads the grid and runs tong.
            cmdcancel_debit_Click(sender, e)
            queryrate()
            tong()
            strString = "Copy " & cboitemdebit.Text & " to Credit Note ?"
            ' A ConfirmMessage result of 1 runs copy.
            If General.ConfirmMessage(True, strString) = 1 Then
                copy()
            End If
        Catch ex As Exception
            ' On success the recordset is closed after Update. This closes it on failure, and the
            ' menu is left to the message that follows.
            CloseRecordset(rs)
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

End Class

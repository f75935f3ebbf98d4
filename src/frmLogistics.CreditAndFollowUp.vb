' Handles three parts of the logistics form: credit freight lines, rows in the dgdtheodoi grid,
' and switching a dgdHBL record into edit mode. Credit amounts are typed into text boxes whose
' TextChanged handlers call each other to keep net, converted, tax and total amounts consistent;
' cmdok_credit_Click then writes them to logisticsfreight. Rows for dgdtheodoi follow the same
' pattern: a menu item sets mStatusTheodoi to Add or Edit and sets mTheodoiid, and only then does
' cmdoktheodoi_Click write to theodoilohanglogistics. After each save the handler returns to
' Normal, runs the cancel handler and re-queries its grid. State is shared through the form fields
' mStatusCredit, mStatusTheodoi, mCreditID, mTheodoiid, mLogisticsID and vitri.
#Region "Option"
Option Strict Off
Option Explicit On
#End Region


Imports DALNOREL.NewLookUpEdit
Imports VBReport
Imports System.Data.SqlClient

Partial Public Class frmLogistics


    ''' <summary>
    ''' Saves the credit line keyed by mCreditID, but only in Add or Edit mode. A history copy is
    ''' taken first, and a failure there does not stop the save. If the select returns no row, a new
    ''' one is added with a fresh id and the parent logistics id. Otherwise the existing row is
    ''' overwritten. In every mode the handler then resets to Normal, clears the editor and reloads
    ''' the credit grid and profit. On error it shows a message and closes the recordset.
    ''' </summary>
    Private Sub cmdok_credit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok_credit.Click
        Dim rsData As New ADODB.Recordset
        Try
            Dim strSql As String
            If mStatusCredit = "Add" Or mStatusCredit = "Edit" Then
                Try
                    copyHistory("logisticsfreight", "logisticsfreightid", mCreditID, "history")
                Catch ex As Exception
                End Try

                'SELECT 
                strSql = "Select * From logisticsfreight Where logisticsfreightid='" & Replace(mCreditID, "'", "''") & "'"
                rsData.Open(strSql, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                With rsData
                    'Add New
                    If rsData.EOF Then
                        .AddNew()
                        .Fields("logisticsfreightID").Value = uniqueidentifier.NewId
                        .Fields("logisticsID").Value = ProcessConnect.getID(mLogisticsID)
                    End If
                    ' The ids found for the combo boxes' text are wrapped in braces before they
                    ' are stored.
                    .Fields("customerid").Value = "{" & FindValueID(cbocuscredit, cbocuscredit.Text) & "}"
                    .Fields("itemid").Value = "{" & FindValueID(cboitemcredit, cboitemcredit.Text) & "}"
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
                    ' The bank flag is set in its own Try, so a failure on this column does not
                    ' block the other fields or the Update.
                    Try
                        .Fields("bank").Value = chkBank.Checked
                    Catch ex As Exception
                    End Try
                    .Fields("ngay").Value = txtinvoicecredit.Text
                    .Fields("ngayhoadon").Value = txtinvoicenocredit.Text

                    .Fields("tigia").Value = txtexcredit.Text
                    ' This handler always writes the fixed "Credit" marker, which separates these
                    ' rows from other rows in the same table.
                    .Fields("debitcredit").Value = "Credit"
                    .Update()
                End With
                rsData.Close()
            End If
            ' These steps run even when the mode was neither Add nor Edit, so a click always
            ' returns the editor to its idle state.
            mStatusCredit = "Normal"
            cmdok_credit.Enabled = False
            cmdcancel_credit_Click(sender, e)
            QueryCredit(0)
            profit()
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
            CloseRecordset(rsData)
        End Try
    End Sub

    ''' <summary>
    ''' Reformats the unit price to two decimals when the box loses focus. The changed text fires
    ''' txtunitpricecredit_TextChanged, which recalculates the amounts. If the text is not numeric,
    ''' the error is swallowed and the text stays as typed.
    ''' </summary>
    Private Sub txtunitpricecredit_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtunitpricecredit.Leave
        Try
            txtunitpricecredit.Text = FormatNumber(txtunitpricecredit.Text, 2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Starts the forward calculation. Net = unit price × quantity, and the handlers it calls then
    ''' derive the converted net, the tax and the total. For example, unit 10 and quantity 3 give
    ''' 30.000. If either box is empty or not numeric, CDbl throws and the dependent boxes keep
    ''' their old values.
    ''' </summary>
    Private Sub txtunitpricecredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtunitpricecredit.TextChanged
        Try

            txtpricenotaxcredit.Text = FormatNumber(CDbl(txtunitpricecredit.Text) * CDbl(txtquantitycredit.Text), 3)
            txtexcredit_TextChanged(sender, e)
            txttaxcredit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works backwards from the entered total and tax amount to the tax percent and the unit price.
    ''' For example, total 66 and tax 6 give net 60 and tax 10.00%. With exchange rate 2 and
    ''' quantity 3, the unit price is 60 / 2 / 3 = 10. Every Text assignment here fires that box's
    ''' TextChanged chain.
    ''' </summary>
    Private Sub cmdnguoccredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnguoccredit.Click
        Try
            Dim dbltax, dblunitprice, dblquantity, dbl_pricevnd, dblprice, dblprice_notax, dbl_pricevnd_notax, dblprice_tax As Double
            dblprice = CDbl(txtpricecredit.Text)
            dblprice_tax = CDbl(txtpricetaxcredit.Text)
            dblunitprice = 0
            dblquantity = 0
            dbl_pricevnd_notax = dblprice - dblprice_tax
            ' The percent equals the tax amount divided by the net amount. FormatNumber returns
            ' text, which Option Strict Off converts back to Double.
            dbltax = FormatNumber(((dblprice - dbl_pricevnd_notax) / dbl_pricevnd_notax) * 100, 2)

            txttaxcredit.Text = dbltax
            txtpricenotaxvndcredit.Text = Math.Round(dbl_pricevnd_notax)
            txtpricetaxcredit.Text = Math.Round(CDbl(txtpricetaxcredit.Text))
            txtpricenotaxvndcredit.Text = CDbl(txtpricecredit.Text) - CDbl(txtpricetaxcredit.Text)

            ' The net is divided by the exchange rate and then by the quantity to get the unit
            ' price. A quantity or rate of 0 or blank ends in the Catch, leaving the boxes partly
            ' updated.
            dblprice_notax = dbl_pricevnd_notax / CDbl(txtexcredit.Text)
            dbl_pricevnd = dblprice_notax / CDbl(txtquantitycredit.Text)

            ' Setting the unit price fires the forward recalculation, which rewrites the tax and
            ' total boxes. The next three lines put back the values derived above so the entered
            ' total is kept.
            txtunitpricecredit.Text = dbl_pricevnd
            txtpricetaxcredit.Text = dblprice_tax
            txtpricenotaxvndcredit.Text = dbl_pricevnd_notax
            txtpricecredit.Text = dblprice
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Converted net = net × exchange rate. For example, 30 × 2 gives 60.000. It then refreshes the
    ''' tax and total, which depend on the converted net.
    ''' </summary>
    Private Sub txtexcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtexcredit.TextChanged
        Try
            txtpricenotaxvndcredit.Text = FormatNumber(CDbl(txtpricenotaxcredit.Text) * CDbl(txtexcredit.Text), 3)
            txttaxcredit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Tax = net × rate × percent / 100, and total = tax + converted net. For example, 30 × 2 × 10
    ''' / 100 = 6.000, and 6 + 60 gives 66.000.
    ''' </summary>
    Private Sub txttaxcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttaxcredit.TextChanged
        Try
            txtpricetaxcredit.Text = FormatNumber(CDbl(txtpricenotaxcredit.Text) * CDbl(txtexcredit.Text) * CDbl(txttaxcredit.Text) / 100, 3)
            txtpricecredit.Text = FormatNumber(CDbl(txtpricetaxcredit.Text) + CDbl(txtpricenotaxvndcredit.Text), 3)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Right-clicking a cell selects only that row if it is not already selected. A right-click
    ''' inside an existing selection leaves the multi-selection intact. The late-bound
    ''' sender.HitTest works because Option Strict is Off.
    ''' </summary>
    Private Sub dgdHBL_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgdHBL.MouseDown
        Try
            '-- to get Mouse right
            Dim dt As DataGridView.HitTestInfo
            If e.Button = MouseButtons.Right Then
                dt = sender.HitTest(e.X, e.Y)
                If dt.Type = DataGridViewHitTestType.Cell Then
                    If Not (dgdHBL.Rows(dt.RowIndex).Selected) Then
                        dgdHBL.ClearSelection()
                        dgdHBL.Rows(dt.RowIndex).Selected = True
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub


#Region "Theo dõi"

    ''' <summary>
    ''' Opens the dgdtheodoi editor for a new row. This only happens from Normal mode and when the
    ''' user has the Edit right on mnuLogistics; otherwise a rights message is shown.
    ''' </summary>
    Private Sub AddToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem3.Click
        Try
            Try
                If mStatusTheodoi = "Normal" And UserRightForm.UserRight("mnuLogistics", "Edit") Then
                    cmdoktheodoi.Enabled = True
                    cboitems.Enabled = True
                    txtRemarks_theodoi.Enabled = True
                    txtTimer.Enabled = True
                    txtValidUser.Enabled = True
                    ' mTheodoiid is set before the mode becomes Add. cmdoktheodoi_Click uses it as
                    ' the key it looks up, and a lookup that returns no row leads to AddNew there.
                    mTheodoiid = "{00000000-0000-0000-0000-000000000000}"
                    mStatusTheodoi = "Add"
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If

            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the current dgdtheodoi row into the editor for Edit. It requires a non-empty grid,
    ''' Normal mode and the Edit right. If there is no current row, the exception ends in the empty
    ''' Catch.
    ''' </summary>
    Private Sub EditToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem4.Click
        Try
            If dgdtheodoi.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim index As Integer

            index = dgdtheodoi.CurrentRow.Index
            ' vitri keeps the row index in the form-wide field.
            vitri = index
            If index < 0 Then
                Exit Sub
            End If

            If mStatusTheodoi = "Normal" And UserRightForm.UserRight("mnuLogistics", "Edit") Then
                cmdoktheodoi.Enabled = True
                mTheodoiid = dgdtheodoi.Item("theodoilohangid", index).Value.ToString
                mStatusTheodoi = "Edit"
                RefreshDatatheodoigrid(index)
                cboitems.Enabled = True
                txtRemarks_theodoi.Enabled = True
                txtTimer.Enabled = True
                txtValidUser.Enabled = True

            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the grid row's values into the editor controls. The last three columns sit in an
    ''' inner Try, so a missing or unconvertible value there skips only the rest of that group.
    ''' </summary>
    Private Sub RefreshDatatheodoigrid(ByVal index As Integer)
        Try
            cboitems.Text = dgdtheodoi.Item("items", index).Value.ToString
            txtRemarks_theodoi.Text = dgdtheodoi.Item("remarks", index).Value.ToString
            txtTimer.Text = dgdtheodoi.Item("timer", index).Value.ToString
            Try
                txtngaychungtu.Text = dgdtheodoi.Item("ngaychungtu", index).Value.ToString
                txtbangoc.Text = dgdtheodoi.Item("bangoc", index).Value.ToString
                chkinTheodoi.Checked = dgdtheodoi.Item("intheodoi", index).Value
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every selected dgdtheodoi row one at a time, then re-queries the grid once. Each row
    ''' is checked for rights and confirmed separately inside DeleterowTheodoi. When nothing is
    ''' selected, a message is shown and nothing is deleted.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem4.Click
        Try
            Dim total As Integer
            If dgdtheodoi.Rows.Count = 0 Then
                Exit Sub
            End If
            total = dgdtheodoi.Rows.GetRowCount(DataGridViewElementStates.Selected)

            If total = 0 Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If total > 0 Then
                Dim strDeleteID As New System.Text.StringBuilder
                Dim i As Integer
                For i = 0 To total - 1
                    DeleterowTheodoi(dgdtheodoi.SelectedRows(i).Index)
                Next
            End If
            Querytheodoi(0)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one row from theodoilohanglogistics by its grid id after checking the Delete right
    ''' and asking for confirmation. Errors jump to Err_Renamed, which shows the message. The Exit
    ''' Sub before the label keeps that handler from running on success.
    ''' </summary>
    Sub DeleterowTheodoi(ByVal index As Integer)
        On Error GoTo Err_Renamed
        Dim rs As New ADODB.Recordset
        Dim Conn_Exec As New ADODB.Command
        If UserRightForm.UserRight("mnuLogistics", "Delete") = False Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim mdelPathway As String = "Delete the Theo dõi : " & dgdtheodoi.Item("items", index).Value.ToString
        If ConfirmMessage(True, mdelPathway) = System.Windows.Forms.DialogResult.OK Then
            Conn_Exec.let_ActiveConnection(strconn)

            Conn_Exec.CommandText = "delete from theodoilohanglogistics where theodoilohanglogisticsid= '" & Replace(dgdtheodoi.Item("theodoilohangid", index).Value.ToString, "'", "''") & "' "
            Conn_Exec.Execute()

        End If
        Exit Sub
Err_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub

    ''' <summary>
    ''' Writes the editor's row to theodoilohanglogistics in Add or Edit mode. A history copy is
    ''' taken first, and a failure there is ignored. The row is found by mTheodoiid; if the select
    ''' returns no row, a new one is created with a fresh id and the parent logistics id. The editor
    ''' is then reset and the grid reloaded.
    ''' </summary>
    Private Sub cmdoktheodoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdoktheodoi.Click
        Try
            Dim rsData As New ADODB.Recordset
            Try
                Dim strSql As String
                If mStatusTheodoi = "Add" Or mStatusTheodoi = "Edit" Then
                    Try
                        copyHistory("theodoilohanglogistics", "theodoilohanglogisticsid", mTheodoiid, "history")
                    Catch ex As Exception
                    End Try

                    'SELECT 
                    strSql = "Select * From theodoilohanglogistics Where theodoilohanglogisticsid='" & Replace(mTheodoiid, "'", "''") & "'"
                    rsData.Open(strSql, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                    With rsData
                        'Add New
                        If rsData.EOF Then
                            .AddNew()
                            .Fields("theodoilohanglogisticsid").Value = uniqueidentifier.NewId
                            .Fields("logisticsID").Value = ProcessConnect.getID(mLogisticsID)
                        End If
                        .Fields("items").Value = cboitems.Text
                        .Fields("remarks").Value = txtRemarks_theodoi.Text
                        .Fields("timer").Value = txtTimer.Text
                        .Fields("validUser").Value = txtValidUser.Text
                        ' If one of these three fields fails, the ones after it are skipped, but
                        ' Update still runs with the fields already set.
                        Try
                            .Fields("ngaychungtu").Value = txtngaychungtu.Text
                            .Fields("bangoc").Value = txtbangoc.Text
                            .Fields("intheodoi").Value = chkinTheodoi.Checked
                        Catch ex As Exception

                        End Try
                        .Update()
                    End With
                    rsData.Close()
                End If
                mStatusTheodoi = "Normal"
                cmdoktheodoi.Enabled = False

                cmdcanceltheodoi_Click(sender, e)
                Querytheodoi(0)
            Catch ex As Exception
                MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
                CloseRecordset(rsData)
            End Try

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ends the edit by disabling the input boxes and OK button and returning the mode to Normal.
    ''' It is also called after every save.
    ''' </summary>
    Private Sub cmdcanceltheodoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcanceltheodoi.Click
        Try
            cboitems.Enabled = False
            txtRemarks_theodoi.Enabled = False
            txtTimer.Enabled = False

            mStatusTheodoi = "Normal"
            cmdoktheodoi.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboUser with users not marked discontinued. The value column is UsrID, and the display
    ''' column is Usr, aliased as UsrDP to match strGetDisplay.
    ''' </summary>
    Public Sub QueryUserReport()
        Try
            Dim strGetID As String = "usrID"
            Dim strGetDisplay As String
            Dim strSQLS As String
            strGetDisplay = "UsrDP"
            strSQLS = "select UsrID,Usr as UsrDP from UserList where discontinued=0"
            loadDataToObject(Me.cboUser, strSQLS, strGetID, strGetDisplay)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Appends the chosen user plus a comma to txtValidUser. For example, picking A and then B
    ''' gives "A,B,". Repeated picks are appended again.
    ''' </summary>
    Private Sub cmdselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdselect.Click
        Try
            txtValidUser.Text &= cboUser.Text & ","
        Catch ex As Exception

        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Switches the current dgdHBL record into edit mode. This requires Normal mode, the Editable
    ''' flag, the Approve flag off and the View right. A row already in billonline for this id
    ''' blocks the edit and shows its userupdate value. Otherwise a billonline row is inserted, and
    ''' the detail grids are loaded.
    ''' </summary>
    Private Sub EditToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem5.Click
        Try
            Dim dsItem As New DataSet

            If dgdHBL.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim index As Integer
            index = dgdHBL.CurrentRow.Index
            vitri = index
            If index < 0 Then
                Exit Sub
            End If
            Dim bolapprove, boleditable, boltransfer As Boolean
            Dim strSql As String
            bolapprove = CBool(dgdHBL.Item("Approve", index).Value)
            boleditable = CBool(dgdHBL.Item("Editable", index).Value)
            ' By operator precedence this reads (bolapprove = True) = False, so the record must
            ' not be approved.
            If mStatus = "Normal" And bolapprove = True = False And boleditable = True And UserRightForm.UserRight("mnuLogistics", "View") = True Then
                mLogisticsID = dgdHBL.Item("BLOB_ID", index).Value.ToString
                strSql = "select * from billonline where id='" & Replace(mLogisticsID, "'", "''") & "'"
                dsItem = ReadDataSet(strSql)
                If dsItem.Tables(0).Rows.Count > 0 Then
                    DisplayMessage(True, " Sorry,the proccess requires an access rigth to carry out, User:  " + dsItem.Tables(0).Rows(0).Item("userupdate").ToString, "", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                Dim rsAdd As New ADODB.Recordset
                Dim strSQLAdd As String
                'Update Billonline
                strSQLAdd = strCarrierSelect
                strSQLAdd &= "FROM billonline  "
                rsAdd.Open(strSQLAdd, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                Try
                ' The Finally block closes the recordset even if AddNew or Update throws.
                With rsAdd
                    .AddNew()
                    .Fields("editid").Value = uniqueidentifier.NewId
                    .Fields("id").Value = "{" + mLogisticsID + "}"
                    .Update()
                End With
                Finally
                    CloseRecordset(rsAdd)
                End Try
                TabControl1.Enabled = True


                mStatus = "Edit"
                cmdOK.Enabled = True
                dgdHBL.Enabled = False
                reText(mStatus)
                RefreshData(index)
                QueryContainer(0)
                Querydebit(0)
                QueryCredit(0)
                Querytheodoi(0)
                QueryHinhanh(0)
                Querythemhinh(0)
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            End If
            ' Profit is recalculated after either branch, including the rights-refused branch.
            profit()
        Catch ex As Exception

            MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' When focus leaves the debit customer box, the customer is looked up by company name. If the
    ''' first match has a non-empty Remarks_sale, that text is shown as a warning.
    ''' </summary>
    Private Sub cbocusdebit_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocusdebit.Leave
        Try
            Dim dsDI As New DataSet
            Dim strsql As String
            strsql = "select * from customer where company = '" & Replace(cbocusdebit.Text, "'", "''") & "'"
            dsDI = ReadDataSet(strsql)
            If dsDI.Tables(0).Rows.Count > 0 Then
                If dsDI.Tables(0).Rows(0).Item("Remarks_sale").ToString <> "" Then
                    DisplayMessage(True, dsDI.Tables(0).Rows(0).Item("Remarks_sale").ToString, "", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbocusdebit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocusdebit.SelectedIndexChanged

    End Sub
End Class

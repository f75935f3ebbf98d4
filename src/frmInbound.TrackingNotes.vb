' Handles several tabs of the inbound form. Credit prices are recalculated through chained
' TextChanged handlers. A tracking-notes grid runs an add/edit, save, cancel cycle. Opening a
' house bill for edit writes a lock row. Small lookups fill charges, customers and users. The
' tracking cycle depends on shared state: mStatusTheodoi must be "Normal" before Add or Edit can
' start. mTheodoiid holds the key that cmdoktheodoi_Click writes to. mInboundID scopes every
' tracking and cash-loan query. oTblEquip is replaced by each query that reloads a grid.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Reflection.Missing
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports dotnetCharting
Imports System.Threading
Imports System.ComponentModel
Partial Public Class frmInbound
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Price without tax is unit price times quantity, shown with 3 decimals, for example 2.5 × 4
    ''' gives "10.000". Setting txtpricenotaxcredit raises no handler in this file, so the exchange
    ''' and tax handlers are called explicitly to refresh the amounts that depend on it. Non-numeric
    ''' text makes CDbl throw, and the empty Catch leaves the remaining fields as they were.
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
    ''' Works backwards from the total and the tax amount the user typed. With a total of 110 and
    ''' tax of 10, the amount without tax is 100 and the rate is (110-100)/100*100 = 10.00. With an
    ''' exchange rate of 25 and a quantity of 2, the unit price becomes 100/25/2 = 2.
    ''' </summary>
    Private Sub cmdnguoccredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnguoccredit.Click
        Try
            Dim mPriceTaxCredit, mPriceCredit, mPriceNoTaxcredit, mtytax, mUnitPriceVND As Double
            Dim mpricevnd As Double
            mpricevnd = CDbl(txtpricecredit.Text)

            mPriceTaxCredit = CDbl(txtpricetaxcredit.Text)
            mUnitPriceVND = 0
            mPriceCredit = 0
            mPriceNoTaxcredit = mpricevnd - mPriceTaxCredit
            mtytax = CDbl(FormatNumber((mpricevnd - mPriceNoTaxcredit) / mPriceNoTaxcredit * 100, 2))

            txttaxcredit.Text = mtytax
            txtpricenotaxvndcredit.Text = Math.Round(CDbl(mPriceNoTaxcredit))

            ' The tax is rounded first so that the VND amount without tax, and the unit price
            ' derived from it, are based on the rounded tax.
            txtpricetaxcredit.Text = Math.Round(mPriceTaxCredit)
            txtpricenotaxvndcredit.Text = mpricevnd - CDbl(txtpricetaxcredit.Text)
            mUnitPriceVND = CDbl(txtpricenotaxvndcredit.Text) / CDbl(txtexcredit.Text)
            mPriceCredit = mUnitPriceVND / CDbl(txtquantitycredit.Text)
            txtunitpricecredit.Text = mPriceCredit
            txtpricetaxcredit.Text = mPriceTaxCredit
            txtpricenotaxvndcredit.Text = mPriceNoTaxcredit
            txtpricecredit.Text = mpricevnd
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Converts the price without tax with the exchange rate, for example 10 × 25 = "250.000". The
    ''' tax handler is called after this because it reads the VND field that this line has just
    ''' written.
    ''' </summary>
    Private Sub txtexcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtexcredit.TextChanged
        Try
            txtpricenotaxvndcredit.Text = FormatNumber(CDbl(txtpricenotaxcredit.Text) * CDbl(txtexcredit.Text), 3)
            txttaxcredit_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Tax is price × exchange rate × rate / 100, and the total is tax plus the VND amount without
    ''' tax. For example 10 × 25 × 10 / 100 = 25, giving a total of 275.000.
    ''' </summary>
    Private Sub txttaxcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttaxcredit.TextChanged
        Try
            txtpricetaxcredit.Text = FormatNumber((CDbl(txtpricenotaxcredit.Text) * CDbl(txtexcredit.Text) * CDbl(txttaxcredit.Text) / 100), 3)
            txtpricecredit.Text = FormatNumber(CDbl(txtpricetaxcredit.Text) + CDbl(txtpricenotaxvndcredit.Text), 3)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Label238_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label238.Click

    End Sub

    Private Sub txtpricedebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpricedebit.TextChanged

    End Sub

    Private Sub TabPage12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage12.Click

    End Sub

    Private Sub txtKho_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKho.TextChanged

    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Looks up the selected charge by the id that FindValueID returns and sets the quantity to 1.
    ''' The unit price comes from the FCL or LCL tariff column. If both boxes are checked, LCL wins
    ''' because it is assigned second; if neither is checked, the unit price is left as it was.
    ''' </summary>
    Private Sub cboitemdebit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboitemdebit.SelectedIndexChanged
        Try
            Dim otbl As New DataSet
            Dim strsql As String = " select * from charge where charge_id='" & CStr(FindValueID(cboitemdebit, cboitemdebit.Text)).Replace("'", "''") & "'"
            otbl = ReadDataSet(strsql)
            If otbl.Tables(0).Rows.Count > 0 Then
                txtquantitydebit.Text = 1
                If chkfcl.Checked Then
                    txtunitpricedebit.Text = otbl.Tables(0).Rows(0)("tariffFCLib").ToString
                End If
                If chklcl.Checked Then
                    txtunitpricedebit.Text = otbl.Tables(0).Rows(0)("tariffLCLib").ToString
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AddToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem3.Click
        Try

            Try
                ' A new tracking note can only start from the "Normal" state and only for a user
                ' with the Edit right on mnuinbound. Otherwise an access message is shown.
                If mStatusTheodoi = "Normal" And UserRightForm.UserRight("mnuinbound", "Edit") Then
                    cmdoktheodoi.Enabled = True
                    cboitems.Enabled = True
                    txtRemarks_theodoi.Enabled = True
                    txtTimer.Enabled = True
                    txtValidUser.Enabled = True
                    ' The all-zero id matches no stored row, so the save's lookup reaches EOF and
                    ' inserts a new record with a fresh id.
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

    Private Sub EditToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem4.Click
        Try
            If dgdtheodoi.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' vitri records the selected row index for use elsewhere on the form.
            Dim index As Integer = dgdtheodoi.CurrentRow.Index
            vitri = index
            If index >= 0 Then
                If mStatusTheodoi = "Normal" And UserRightForm.UserRight("mnuinbound", "Edit") Then
                    cmdoktheodoi.Enabled = True
                    ' The row's key is kept in mTheodoiid so that cmdoktheodoi_Click reopens and
                    ' updates this same record.
                    mTheodoiid = dgdtheodoi.Item("theodoilohanginboundid", index).Value.ToString()
                    mStatusTheodoi = "Edit"
                    RefreshDatatheodoigrid(index)
                    cboitems.Enabled = True
                    txtRemarks_theodoi.Enabled = True
                    txtTimer.Enabled = True
                    txtValidUser.Enabled = True
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Copies one grid row into the editing controls. The last three columns sit in their own Try,
    ''' so a failure there still leaves the first four fields loaded.
    ''' </summary>
    Private Sub RefreshDatatheodoigrid(ByVal index As Integer)
        Try
            cboitems.Text = dgdtheodoi.Item("items", index).Value.ToString()
            txtRemarks_theodoi.Text = dgdtheodoi.Item("remarks", index).Value.ToString()
            txtTimer.Text = dgdtheodoi.Item("timer", index).Value.ToString()
            txtValidUser.Text = dgdtheodoi.Item("validUser", index).Value.ToString()
            Try
                txtngaychungtu.Text = dgdtheodoi.Item("ngaychungtu", index).Value.ToString()
                txtbangoc.Text = dgdtheodoi.Item("bangoc", index).Value.ToString()
                ' A null in intheodoi fails the Boolean conversion, and the checkbox keeps its
                ' previous state.
                chkinTheodoi.Checked = dgdtheodoi.Item("intheodoi", index).Value
            Catch ex As Exception

            End Try
        Catch ex As Exception
        End Try
    End Sub


    Private Sub DeleteToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem4.Click
        Try
            If dgdtheodoi.Rows.Count = 0 Then Exit Sub


            ' Counts selected rows rather than using the current row, so a multi-row selection
            ' made with the right-click handler below is honoured.
            Dim mRowCount As Integer = dgdtheodoi.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If mRowCount = 0 Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If mRowCount > 0 Then
                Dim DeleteStrSB As New System.Text.StringBuilder

                ' Each row is checked for rights and confirmed individually inside
                ' DeleterowTheodoi. The grid is rebound only once, after the loop, so the indices
                ' taken from SelectedRows still refer to the displayed rows while the loop runs.
                For i As Integer = 0 To mRowCount - 1 'First row 
                    DeleterowTheodoi(dgdtheodoi.SelectedRows(i).Index)
                Next
            End If
            Querytheodoi()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Errors anywhere in this routine jump to ErrMessage and are shown through msgErr. Returning
    ''' early for missing rights or a declined confirmation deletes nothing.
    ''' </summary>
    Public Sub DeleterowTheodoi(ByVal index As Integer)
        On Error GoTo ErrMessage
        Dim rsTmp As New ADODB.Recordset
        Dim cmpTmp As New ADODB.Command
        If Not UserRightForm.UserRight("mnuinbound", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim mdelete As String = "Delete theo dõi : " + dgdtheodoi.Item("items", index).Value.ToString()
        Dim Status As Integer = ConfirmMessage(True, mdelete)
        ' Only a ConfirmMessage result of 1 goes on to delete.
        If Status <> 1 Then Exit Sub


        cmpTmp.ActiveConnection = strconn
        cmpTmp.CommandText = "delete from theodoilohanginbound where theodoilohanginboundid= '" + dgdtheodoi.Item("theodoilohanginboundid", index).Value.ToString().Replace("'", "''") + "' "
        cmpTmp.Execute(, , ADODB.CommandTypeEnum.adCmdText)
        cmpTmp.ActiveConnection.Close()


        Exit Sub
ErrMessage:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Loads the tracking notes for the current inbound, newest dateupdate first. The result
    ''' replaces oTblEquip and becomes the grid's source, and row numbers are then added by
    ''' InsertAutoNumberToGrid.
    ''' </summary>
    Public Sub Querytheodoi(Optional ByVal location As Integer = Nothing)
        Try
            Dim strSql As String

            strSql = "Select inboundid,theodoilohanginboundid,items,remarks,timer,validUser,dateupdate,userupdate,ngaychungtu,bangoc,intheodoi "
            strSql &= " From theodoilohanginbound  "
            strSql &= "Where  inboundid='" & CStr(mInboundID).Replace("'", "''") & "' order by dateupdate desc "
            oTblEquip = ReadTable(strSql)
            dgdtheodoi.DataSource = oTblEquip
            Me.Cursor = Cursors.Default

            InsertAutoNumberToGrid(dgdtheodoi)

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Reads notify rows whose cl2 holds the current inbound id and renames cl1..cl9 to
    ''' column1..column9 for the cash-loan grid. The result also replaces oTblEquip.
    ''' </summary>
    Public Sub QueryCashloan(Optional ByVal location As Integer = Nothing)
        Try
            Dim strSql As String

            strSql = "Select cl1 as column1,cl2 as column2,cl3 as column3,cl4 as column4,cl5 as column5,cl6 as column6,cl7 as column7,cl8 as column8,cl9 as column9 "
            strSql &= " From notify  "
            strSql &= "Where  cl2='" & CStr(mInboundID).Replace("'", "''") & "'  "
            oTblEquip = ReadTable(strSql)
            dgdcashloan.DataSource = oTblEquip
            Me.Cursor = Cursors.Default

            InsertAutoNumberToGrid(dgdcashloan)

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Saves the tracking note being added or edited, then returns the tab to the "Normal" state
    ''' and reloads the grid. If the state is neither Add nor Edit, nothing is written but the reset
    ''' and reload still happen.
    ''' </summary>
    Private Sub cmdoktheodoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdoktheodoi.Click
        Try
            Try
                Dim rsTmp As New ADODB.Recordset
                If mStatusTheodoi = "Add" Or mStatusTheodoi = "Edit" Then
                    Try
                        ' Copies the current record to history before it is changed. A failure
                        ' here is swallowed, so the save still goes ahead.
                        copyHistory("theodoilohanginbound", "theodoilohanginboundid", mTheodoiid, "history")
                    Catch ex As Exception
                    End Try
                    Dim strSql As String
                    strSql = "Select * From theodoilohanginbound Where theodoilohanginboundid='" & CStr(mTheodoiid).Replace("'", "''") & "'"
                    ' Cursor type 2 and lock type 3 are ADO's dynamic cursor and optimistic
                    ' locking, which allow AddNew and Update on this recordset.
                    rsTmp.Open(strSql, strconn, 2, 3, ADODB.CommandTypeEnum.adCmdText)
                    With rsTmp
                        ' EOF means no row has this id, which is the case when starting from Add.
                        ' A new row then gets a fresh id and is linked to the inbound through
                        ' ProcessConnect.getID.
                        If .EOF Then
                            .AddNew()
                            .Fields("theodoilohanginboundid").Value = uniqueidentifier.NewId
                            .Fields("inboundID").Value = ProcessConnect.getID(mInboundID)
                        End If

                        .Fields("items").Value = cboitems.Text
                        .Fields("remarks").Value = txtRemarks_theodoi.Text
                        .Fields("timer").Value = txtTimer.Text
                        .Fields("validuser").Value = txtValidUser.Text
                        ' The three later fields are written in their own Try, so a failure on
                        ' them does not stop the Update of the main fields.
                        Try
                            .Fields("ngaychungtu").Value = txtngaychungtu.Text
                            .Fields("bangoc").Value = txtbangoc.Text
                            .Fields("intheodoi").Value = chkinTheodoi.Checked
                        Catch ex As Exception

                        End Try

                        .Update()

                    End With
                    rsTmp.Close()
                End If
                mStatusTheodoi = "Normal"
                cmdoktheodoi.Enabled = False
                cmdcanceltheodoi_Click(sender, e)
                Querytheodoi()

            Catch ex As Exception
                MsgBox(msgErr(Me, ex.Message, ""))
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Disables the editing controls and returns the tab to the "Normal" state. The save routine
    ''' also calls this after writing.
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
    ''' A right-click on a cell that is not already selected replaces the selection with that row,
    ''' so the context menu acts on it. A right-click inside an existing selection leaves a
    ''' multi-row selection as it is.
    ''' </summary>
    Private Sub dgdHBL_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgdHBL.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim hi As DataGridView.HitTestInfo = sender.HitTest(e.X, e.Y)
                If hi.Type = DataGridViewHitTestType.Cell Then
                    If dgdHBL.Rows(hi.RowIndex).Selected = False Then
                        dgdHBL.ClearSelection()
                        dgdHBL.Rows(hi.RowIndex).Selected = True
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Sub QueryUserReport()
        Try
            Dim valueField As String = "usrID"
            Dim DisplayField As String = "UsrDP"
            ' Only users with discontinued=0 are offered. UsrID is the value and the Usr name is
            ' the display text.
            Dim sqlString As String = "select UsrID,Usr as UsrDP from UserList where discontinued=0"

            loadDataToObject(cboUser, sqlString, valueField, DisplayField)

        Catch EX As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub cmdselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdselect.Click
        Try
            ' Appends the chosen user followed by a comma. Repeated clicks add the name again, and
            ' the list always ends with a comma.
            txtValidUser.Text &= cboUser.Text & ","
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected house bill for editing. It then reloads every dependent tab (images,
    ''' containers, debit, credit, tracking, cash loan) for that bill.
    ''' </summary>
    Private Sub EditToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem5.Click
        Try
            Dim otbl As New DataSet
            If dgdHBL.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim index As Integer = dgdHBL.CurrentRow.Index
            vitri = index
            If index >= 0 Then


                Dim Approved As Boolean = dgdHBL.Item("Approve", index).Value
                Dim Editable As Boolean = dgdHBL.Item("Editable", index).Value

                ' Editing needs Normal state, a bill not approved, marked Editable, and Edit
                ' right. A null in Approve or Editable fails the Boolean conversion and lands in
                ' the Catch.
                If mStatus = "Normal" And Not Approved And Editable And UserRightForm.UserRight("mnuinbound", "Edit") Then
                    mInboundID = dgdHBL.Item("BLIB_ID", index).Value.ToString
                    ' Any existing billonline row for this id means the bill is already open
                    ' elsewhere. The userupdate of that row is shown and editing stops.
                    Dim strsql As String = "select * from billonline where id='" + CStr(mInboundID).Replace("'", "''") + "'"
                    otbl = ReadDataSet(strsql)
                    If otbl.Tables(0).Rows.Count > 0 Then
                        DisplayMessage(True, " Sorry,the proccess requires an access rigth to carry out, User:  " + otbl.Tables(0).Rows(0)("userupdate").ToString, "", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    TabControl1.Enabled = True
                    Dim rsTmp As New ADODB.Recordset
                    Dim sqlStr As String
                    ' Opens the whole billonline query only to append a marker row. Its id is the
                    ' inbound id in braces, which the check above finds on the next attempt.
                    sqlStr = strCarrierSelect
                    sqlStr &= "FROM billonline  "
                    rsTmp.Open(sqlStr, strconn, 2, 3, ADODB.CommandTypeEnum.adCmdText)
                    With rsTmp
                        .AddNew()
                        .Fields("editid").Value = uniqueidentifier.NewId
                        .Fields("id").Value = "{" & mInboundID & "}"
                        .Update()
                    End With
                    rsTmp.Close()


                    cmdOK.Enabled = True
                    cmdOKAll.Enabled = True
                    dgdHBL.Enabled = False

                    ' Switching mStatus to "Edit" and calling reText come before the reloads, and
                    ' the grid is disabled so another row cannot be picked mid-edit.
                    mStatus = "Edit"
                    reText(mStatus)
                    RefreshData(index)
                    QueryHinhanh(0)
                    Querythemhinh(0)
                    QueryContainer(0)
                    Querydebit(0)
                    QueryCredit(0)
                    Querytheodoi()
                    QueryCashloan()
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If
            End If
            ' profit is recalculated even when editing was refused or the bill was locked.
            profit()

        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

   
    ''' <summary>
    ''' When focus leaves the customer box, the first customer whose company matches the text
    ''' exactly is looked up. Any non-empty sales remark for that customer is shown as a warning.
    ''' </summary>
    Private Sub cbocusdebit_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocusdebit.Leave
        Try
            Dim otbl As New DataSet
            Dim strsql As String = "select * from customer where company = '" & cbocusdebit.Text.Replace("'", "''") & "'"
            otbl = ReadDataSet(strsql)
            If otbl.Tables(0).Rows.Count > 0 Then
                If otbl.Tables(0).Rows(0)("Remarks_sale").ToString <> "" Then
                    DisplayMessage(True, otbl.Tables(0).Rows(0)("Remarks_sale").ToString, "", MsgBoxStyle.Exclamation)

                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cbocusdebit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocusdebit.SelectedIndexChanged
        Try
        Catch ex As Exception

        End Try
    End Sub

   
    ''' <summary>
    ''' Copies the shipper chosen in the combo box into the free-text shipper field; the consignee
    ''' and notify buttons below do the same for their own fields.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            txtShipper.Text = cboShipper.Text
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            txtConsignee.Text = cboConsignee.Text
        Catch ex As Exception
        End Try
    End Sub


    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            txtNotify.Text = cboNotify.Text
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refills the shipper customer list with companies whose name contains the search text and
    ''' whose maincode contains the selected code. Only rows with continued=1 are included, sorted
    ''' by company name.
    ''' </summary>
    Private Sub cmdcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcode.Click

        Try
            cboCustomerShipper.Items.Clear()
            cboCustomerShipper.Text = ""
            Dim valueMember As String = "Customer_id"
            Dim DisplayMember As String = "Company"
            Dim sqlString As String = "Select Customer_id,  company From customer " & _
                                             " where company like '%" & txtcode.Text.Trim.Replace("'", "''") & "%' and maincode like '%" & cboSCN.Text.Replace("'", "''") & "%' and continued=1 Order By company"


            loadDataToObject_(cboCustomerShipper, sqlString, valueMember, DisplayMember)
        Catch ex As Exception

        End Try

    End Sub

End Class

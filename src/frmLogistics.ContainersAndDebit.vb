' Runs the container and debit-charge parts of the logistics form: a booking lookup fills the
' voyage boxes, container rows in containerlogistics are added, edited, saved, cancelled and
' deleted, and debit rows in logisticsfreight are edited and listed. Each section is a small state
' machine held in a status field: "Normal", "Add" or "Edit" (mStatusContainer, mStatusDebit,
' mStatus), paired with the ID of the row being worked on. An Add or Edit menu item sets the
' status and ID and unlocks the input boxes. Button49 then writes the container, calls Button50 to
' lock the boxes again, and calls QueryContainer to reload the grid. mLogisticsID, the selected
' bill, filters both grids.
Imports System
Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class frmLogistics
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Copies voyage details from the notify record of the typed booking number into the shipping
    ''' boxes. Only rows with continued = 1 count, and only the first of them is read. Port of
    ''' loading fills both POR and POL, and port of unloading fills both POD and Del.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    Button17.Click
        Try
            ' An empty booking box ends the lookup quietly, so the boxes keep whatever they held.
            If txtBKNo.Text = "" Then Exit Sub

            Dim ds As New DataSet
            Dim qr As String
            ' Single quotes are doubled so a booking number such as O'B stays inside the SQL
            ' literal.
            qr = " select * from containerLogisticsnotify where bookingNo='" & Replace(txtBKNo.Text.Trim, "'", "''") & "' and continued =1 "
            ds = ReadDataSet(qr)
            ' When nothing matches, the boxes are left unchanged and no message is shown.
            If ds.Tables(0).Rows.Count > 0 Then
                txtVessel.Text = ds.Tables(0).Rows(0).Item("carrier").ToString
                txtVoyage.Text = ds.Tables(0).Rows(0).Item("voyNo").ToString
                ' Removes a midnight time from the text form of the date, so a date-only value
                ' shows just its date. This only works when the current culture formats midnight
                ' as exactly this text. Any other time of day stays in the box.
                txtetd.Text = ds.Tables(0).Rows(0).Item("etd").ToString.Replace("12:00:00 AM", "")
                txteta.Text = ds.Tables(0).Rows(0).Item("eta").ToString.Replace("12:00:00 AM", "")
                txtPOR.Text = ds.Tables(0).Rows(0).Item("portofloading").ToString
                txtPOL.Text = ds.Tables(0).Rows(0).Item("portofloading").ToString
                txtPOD.Text = ds.Tables(0).Rows(0).Item("portofUnloading").ToString
                txtDest.Text = ds.Tables(0).Rows(0).Item("destination").ToString
                txtDel.Text = ds.Tables(0).Rows(0).Item("portofUnloading").ToString

            End If


        Catch ex As Exception
            ' Err.Description carries the message of the exception caught here, so a failed query
            ' is reported to the user instead of ending the program.
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the container being added or edited, then returns the section to Normal and reloads
    ''' the grid.
    ''' </summary>
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        Try
            Dim oRsConnect As ADODB.Recordset
            Dim mSQL As String
            oRsConnect = New ADODB.Recordset

            ' In Normal status nothing is written, but the lock-and-reload steps below still run.
            If mStatusContainer = "Add" Or mStatusContainer = "Edit" Then
                Try
                    ' Copies the current row to history before it changes. A failure there is
                    ' swallowed so that the save still goes ahead.
                    copyHistory("containerlogistics", "outboundcontainersid", mLogisticsContainerID, "history")
                Catch ex As Exception

                End Try

                mSQL = "Select * From containerlogistics Where outboundcontainersid='" & Replace(mLogisticsContainerID, "'", "''") & "'"
                ' A dynamic cursor with optimistic locking gives an updatable recordset, which
                ' both AddNew and in-place edits need.
                oRsConnect.Open(mSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                Try
                With oRsConnect
                    ' No matching row means this is an insert with a fresh outboundContainersID.
                    ' Otherwise the first matching row is overwritten in place.
                    If .EOF Then
                        .AddNew()
                        .Fields("outboundContainersID").Value = uniqueidentifier.NewId
                    End If

                    ' Links the container to the logistics record currently selected on the form,
                    ' by passing mLogisticsID through ProcessConnect.getID.
                    .Fields("outboundID").Value = ProcessConnect.getID(mLogisticsID)
                    ' Box text is assigned as is, so conversion to each column's type is left to
                    ' the provider. A bad number makes Update throw, and the outer catch then
                    ' reports it.
                    .Fields("ContainerNo").Value = Me.txtContainerNo1.Text
                    .Fields("containertype").Value = Me.txtType1.Text
                    .Fields("type").Value = Me.txtPackages.Text
                    .Fields("seal").Value = Me.txtSeal1.Text
                    .Fields("sokien").Value = Me.txtsoKien1.Text
                    .Fields("sokg").Value = Me.txtsoKg1.Text
                    .Fields("sokhoi").Value = Me.txtCBM1.Text

                    .Update()

                End With
                Finally
                    ' The recordset is closed even when Update throws. The exception then still
                    ' reaches the outer handler.
                    CloseRecordset(oRsConnect)
                End Try
            End If

            ' Status is reset before Button50 runs, and the grid is reloaded last so the saved row
            ' appears in it.
            mStatusContainer = "Normal"
            Me.Button49.Enabled = False
            Button50_Click(sender, e)
            QueryContainer()

        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels container editing by locking the seven input boxes and resetting the status. The
    ''' text in the boxes is not cleared, and any error is ignored.
    ''' </summary>
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        Try


            Me.txtContainerNo1.Enabled = False
            Me.txtType1.Enabled = False
            Me.txtSeal1.Enabled = False
            Me.txtsoKien1.Enabled = False
            Me.txtPackages.Enabled = False
            Me.txtsoKg1.Enabled = False
            Me.txtCBM1.Enabled = False
            mStatusContainer = "Normal"

            Me.Button49.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Starts adding a container. The check uses the current row of dgdHBL, the bill grid, not of
    ''' the container grid. When that grid has no current row, the resulting exception is swallowed
    ''' and nothing happens.
    ''' </summary>
    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        Try
            Dim row As Integer
            row = dgdHBL.CurrentRow.Index
            If row >= 0 Then
                ' Add mode needs Normal status and the Edit right. A user who is already in Add or
                ' Edit mode gets the same access-right message as one who lacks the right.
                If mStatusContainer = "Normal" And UserRightForm.UserRight("mnuLogistics", "Edit") = True Then
                    Me.Button49.Enabled = True
                    Me.txtContainerNo1.Enabled = True
                    Me.txtType1.Enabled = True
                    Me.txtSeal1.Enabled = True
                    Me.txtsoKien1.Enabled = True
                    Me.txtPackages.Enabled = True
                    Me.txtsoKg1.Enabled = True
                    Me.txtCBM1.Enabled = True

                    mLogisticsContainerID = "{00000000-0000-0000-0000-000000000000}"
                    mStatusContainer = "Add"
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies one container grid row into the input boxes, in the order shown. A bad index or a
    ''' missing column stops the copy at that point, so the later boxes keep their old text.
    ''' </summary>
    Private Sub RefreshDataContainer(ByVal index As Integer)
        Try

            txtContainerNo1.Text = dgdContainers.Item("containerno", index).Value.ToString
            txtType1.Text = dgdContainers.Item("containertype", index).Value.ToString
            txtSeal1.Text = dgdContainers.Item("seal", index).Value.ToString
            txtsoKien1.Text = dgdContainers.Item("sokien", index).Value.ToString
            txtPackages.Text = dgdContainers.Item("type", index).Value.ToString
            txtsoKg1.Text = dgdContainers.Item("sokg", index).Value.ToString
            txtCBM1.Text = dgdContainers.Item("sokhoi", index).Value.ToString

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Starts editing the selected container. The row's ID is stored before the boxes are filled,
    ''' so the next Button49 save updates that row rather than inserting a new one.
    ''' </summary>
    Private Sub EditToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem1.Click
        Try
            ' An empty grid is reported and leaves the status unchanged.
            If dgdContainers.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim row As Integer
            row = dgdContainers.CurrentRow.Index
            ' vitri records the edited row position for use by other code on the form.
            vitri = row
            If row >= 0 Then
                If mStatusContainer = "Normal" And UserRightForm.UserRight("mnuLogistics", "Edit") = True Then
                    Me.Button49.Enabled = True
                    mLogisticsContainerID = dgdContainers.Item("OUTBOUNDContainersID", row).Value.ToString
                    mStatusContainer = "Edit"
                    RefreshDataContainer(row)
                    Me.txtContainerNo1.Enabled = True
                    Me.txtType1.Enabled = True
                    Me.txtSeal1.Enabled = True
                    Me.txtsoKien1.Enabled = True
                    Me.txtPackages.Enabled = True
                    Me.txtsoKg1.Enabled = True
                    Me.txtCBM1.Enabled = True
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every selected container row, one confirmation per row, and then reloads the grid
    ''' once.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem1.Click
        Try
            Dim NoRowSelected, i As Integer
            If Me.dgdContainers.Rows.Count = 0 Then Exit Sub
            ' Only whole selected rows are counted, so a selected cell alone counts as zero.
            NoRowSelected = dgdContainers.Rows.GetRowCount(DataGridViewElementStates.Selected)

            If NoRowSelected = 0 Then
                ' This message is shown in Vietnamese whatever the value of gLang.
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If NoRowSelected > 0 Then
                Dim mID As New Text.StringBuilder
                ' Rows are read by position in SelectedRows. The grid is not rebound until the
                ' loop ends, so those positions keep pointing at the rows that were originally
                ' selected.
                For i = 0 To NoRowSelected - 1
                    Deleterowcontainer(dgdContainers.SelectedRows(i).Index)

                Next i
            End If
            QueryContainer()


        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads the containers of the current mLogisticsID into dgdContainers. The table is kept in
    ''' oTblEquip, which Querydebit also assigns, so that field holds whichever table was loaded
    ''' last.
    ''' </summary>
    Public Sub QueryContainer(Optional ByVal location As Integer = 0)
        Try
            Dim mSQL As String
            mSQL = "Select outboundcontainersid,outboundid,containerno,containertype,type,seal,sokien,sokg,sokhoi "
            mSQL = mSQL + " From Containerlogistics "
            ' With no bill selected, mLogisticsID matches nothing and the grid shows no rows.
            mSQL = mSQL & "Where  outboundID='" & Replace(mLogisticsID, "'", "''") & "'  "

            oTblEquip = ReadTable(mSQL)
            dgdContainers.DataSource = oTblEquip
            Me.Cursor = Cursors.Default
            ' Row numbering is added after binding, because binding replaces the grid's rows.
            InsertAutoNumberToGrid(dgdContainers)

        Catch ex As Exception
            ' A query failure is shown to the user, and the grid keeps its previous data source.
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Deletes one container row after a rights check and a confirmation. The grid is not refreshed
    ''' here; DeleteToolStripMenuItem1_Click reloads it after its loop.
    ''' </summary>
    Public Sub Deleterowcontainer(ByVal index As Integer)
        On Error GoTo Err
        Dim oRsConnect As New ADODB.Recordset
        Dim oCmd As New ADODB.Command

        ' This rights check uses the "frmlogistics" key, while the debit delete checks
        ' "mnuLogistics".
        If UserRightForm.UserRight("frmlogistics", "Delete") = False Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim mMess As String = "Delete the Container: " & dgdContainers.Item("containerNo", index).Value.ToString

        ' A zero result from ConfirmMessage cancels the delete.
        If ConfirmMessage(True, mMess) = 0 Then Exit Sub


        ' The command is given the connection string, so it opens its own connection rather than
        ' sharing one.
        oCmd.let_ActiveConnection(strConn)

        oCmd.CommandText = "delete from containerlogistics where outboundcontainersid= '" & Replace(dgdContainers.Item("outboundContainersID", index).Value.ToString, "'", "''") & "' "
        oCmd.Execute()
        ' Exit Sub keeps the success path from falling into the error handler below.
        Exit Sub
Err:
        ' Any error above, including a bad row index, jumps here, and the delete is not run.
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub txtPricetruComCus1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Puts the selected bill into Edit mode after checking that it is unapproved, editable, not
    ''' held by another user, and that the user has the Edit right. It then claims the bill by
    ''' inserting a billonline row for it.
    ''' </summary>
    Private Sub EditDebitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim ds As New Data.DataSet
            Dim mApprove, mEditable As Boolean, RowIndex As Integer
            Dim mqr As String
            ' An empty bill grid is reported before any row is read.
            If dgdHBL.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            RowIndex = dgdHBL.CurrentRow.Index
            vitri = RowIndex
            If RowIndex >= 0 Then
                ' CBool throws on a null flag, and the outer catch then shows the error.
                mApprove = CBool(dgdHBL.Item("Approve", RowIndex).Value)
                mEditable = CBool(dgdHBL.Item("Editable", RowIndex).Value)
                If mStatus = "Normal" And mApprove = False And mEditable = True And UserRightForm.UserRight("mnuLogistics", "Edit") = True Then
                    ' Changing mLogisticsID here also changes which containers and debits the
                    ' Query methods load later.
                    mLogisticsID = dgdHBL.Item("BLOB_ID", RowIndex).Value.ToString
                    mqr = "select * from billonline where id='" & Replace(mLogisticsID, "'", "''") & "'"
                    ds = ReadDataSet(mqr)
                    ' An existing billonline row means the bill is already held. The message names
                    ' the user stored in its userupdate column.
                    If ds.Tables(0).Rows.Count > 0 Then
                        DisplayMessage(True, " Sorry,the proccess requires an access rigth to carry out, User:  " & ds.Tables(0).Rows(0).Item("userupdate").ToString, "", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    Dim mSQL As String
                    Dim oRsConnect As ADODB.Recordset
                    oRsConnect = New ADODB.Recordset

                    ' strCarrierSelect supplies the column list. The recordset is opened only so
                    ' that AddNew can insert one row.
                    mSQL = strCarrierSelect
                    mSQL = mSQL + "FROM billonline  "
                    oRsConnect.Open(mSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                    Try
                    With oRsConnect
                        .AddNew()
                        .Fields("editid").Value = uniqueidentifier.NewId
                        .Fields("id").Value = "{" & mLogisticsID & "}"
                        .Update()
                    End With
                    Finally
                        ' The recordset is closed even if inserting the lock row fails.
                        CloseRecordset(oRsConnect)
                    End Try
                    TabControl1.Enabled = True

                    Me.cmdOK.Enabled = False
                    ' The bill grid is disabled while editing, so the current row, and with it
                    ' mLogisticsID, cannot change mid-edit.
                    dgdHBL.Enabled = False
                    mStatus = "Edit"
                    ' reText receives the new status so the form's captions can follow it.
                    reText(mStatus)
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same checks and the same billonline lock as EditDebitToolStripMenuItem_Click, and
    ''' then enters the same Edit mode.
    ''' </summary>
    Private Sub EditCreditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim ds As New Data.DataSet
            Dim mApprove, mEditable As Boolean, RowIndex As Integer

            Dim mqr As String
            If dgdHBL.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            RowIndex = dgdHBL.CurrentRow.Index
            vitri = RowIndex
            If RowIndex >= 0 Then
                mApprove = CBool(dgdHBL.Item("Approve", RowIndex).Value)
                mEditable = CBool(dgdHBL.Item("Editable", RowIndex).Value)
                If mStatus = "Normal" And mApprove = False And mEditable = True And UserRightForm.UserRight("mnuLogistics", "Edit") = True Then
                    mLogisticsID = dgdHBL.Item("BLOB_ID", RowIndex).Value.ToString
                    mqr = "select * from billonline where id='" & Replace(mLogisticsID, "'", "''") & "'"
                    ds = ReadDataSet(mqr)
                    If ds.Tables(0).Rows.Count > 0 Then
                        DisplayMessage(True, " Sorry,the proccess requires an access rigth to carry out, User:  " & ds.Tables(0).Rows(0).Item("userupdate").ToString, "", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    Dim mSQL As String
                    Dim oRsConnect As ADODB.Recordset
                    oRsConnect = New ADODB.Recordset

                    mSQL = strCarrierSelect
                    mSQL = mSQL + "FROM billonline  "
                    oRsConnect.Open(mSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                    Try
                    With oRsConnect
                        .AddNew()
                        .Fields("editid").Value = uniqueidentifier.NewId
                        .Fields("id").Value = "{" & mLogisticsID & "}"
                        .Update()
                    End With
                    Finally
                        CloseRecordset(oRsConnect)
                    End Try
                    TabControl1.Enabled = True

                    Me.cmdOK.Enabled = False
                    dgdHBL.Enabled = False
                    mStatus = "Edit"
                    reText(mStatus)
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' Starts adding a debit charge. It unlocks every debit input and the debit OK button and sets
    ''' mStatusDebit to Add. Unlike container Add, it does not look at any grid row.
    ''' </summary>
    Private Sub AddToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem1.Click
        Try
            Try

                ' Add mode needs Normal debit status and the Edit right. In any other case the
                ' access-right message is shown.
                If mStatusDebit = "Normal" And UserRightForm.UserRight("mnuLogistics", "Edit") = True Then
                    cmdok_debit.Enabled = True
                    Me.cbocusdebit.Enabled = True
                    Me.cboitemdebit.Enabled = True
                    Me.txtcurrdebit.Enabled = True
                    Me.txtunitdebit.Enabled = True
                    Me.txtquantitydebit.Enabled = True
                    Me.txtunitpricedebit.Enabled = True
                    Me.txtpricenotaxdebit.Enabled = True
                    Me.txtexdebit.Enabled = True
                    Me.txttaxdebit.Enabled = True
                    Me.txtpricetaxdebit.Enabled = True
                    Me.txtpricedebit.Enabled = True
                    Me.txtremarksdebit.Enabled = True
                    Me.chkosdebit.Enabled = True
                    Me.chkpaydebit.Enabled = True
                    Me.txtinvoicedebit.Enabled = True
                    Me.txtpricenotaxvnddebit.Enabled = True
                    Me.txtinvoicenodebit.Enabled = True
                    mDebitID = "{00000000-0000-0000-0000-000000000000}"
                    mStatusDebit = "Add"
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If

            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Copies one debit grid row into the debit inputs. containertype_debit fills the unit box,
    ''' ngay_debit fills txtinvoicedebit and ngayhoadon_debit fills txtinvoicenodebit.
    ''' </summary>
    Private Sub RefreshDatadebitgrid(ByVal index As Integer)
        Try

            Me.cbocusdebit.Text = dgddebitGrid.Item("company_debit", index).Value.ToString
            Me.cboitemdebit.Text = dgddebitGrid.Item("item_debit", index).Value.ToString
            Me.txtcurrdebit.Text = dgddebitGrid.Item("currency_debit", index).Value.ToString
            Me.txtunitdebit.Text = dgddebitGrid.Item("containertype_debit", index).Value.ToString
            Me.txtquantitydebit.Text = dgddebitGrid.Item("quantity_debit", index).Value.ToString
            Me.txtunitpricedebit.Text = dgddebitGrid.Item("unitprice_debit", index).Value.ToString
            Me.txtpricenotaxdebit.Text = dgddebitGrid.Item("pricetruocthue_debit", index).Value.ToString
            Me.txtpricenotaxvnddebit.Text = dgddebitGrid.Item("pricenotaxvnd_debit", index).Value.ToString
            Me.txtexdebit.Text = dgddebitGrid.Item("tigia_debit", index).Value.ToString
            Me.txttaxdebit.Text = dgddebitGrid.Item("taxprice_debit", index).Value.ToString
            Me.txtpricetaxdebit.Text = dgddebitGrid.Item("pricethue_debit", index).Value.ToString
            Me.txtpricedebit.Text = dgddebitGrid.Item("price_debit", index).Value.ToString
            Me.txtremarksdebit.Text = dgddebitGrid.Item("note_debit", index).Value.ToString
            ' A null flag leaves its box unchecked. Otherwise CBool of the text form needs "True" or
            ' "False". Another value throws, and the catch then leaves the invoice fields below with
            ' their previous text.
            Me.chkosdebit.Checked = Not IsDBNull(dgddebitGrid.Item("Os_debit", index).Value) AndAlso CBool(dgddebitGrid.Item("Os_debit", index).Value.ToString)
            Me.chkpaydebit.Checked = Not IsDBNull(dgddebitGrid.Item("paycheck_debit", index).Value) AndAlso CBool(dgddebitGrid.Item("paycheck_debit", index).Value.ToString)
            Me.txtinvoicedebit.Text = dgddebitGrid.Item("ngay_debit", index).Value.ToString
            Me.txtinvoicenodebit.Text = dgddebitGrid.Item("ngayhoadon_debit", index).Value.ToString
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Starts editing the selected debit row. It stores the row's logisticsfreight ID in mDebitID,
    ''' loads the row into the inputs and unlocks them.
    ''' </summary>
    Private Sub EditToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem2.Click
        Try
            ' An empty debit grid is reported and leaves the debit status unchanged.
            If dgddebitGrid.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim row As Integer
            row = dgddebitGrid.CurrentRow.Index
            vitri = row
            If row >= 0 Then
                If mStatusDebit = "Normal" And UserRightForm.UserRight("mnuLogistics", "Edit") = True Then
                    cmdok_debit.Enabled = True
                    ' The ID is stored before the inputs are filled, so a failure while filling
                    ' them still leaves Edit mode pointed at this row.
                    mDebitID = dgddebitGrid.Item("logisticsfreightID_debit", row).Value.ToString

                    mStatusDebit = "Edit"
                    RefreshDatadebitgrid(row)
                    Me.cbocusdebit.Enabled = True
                    Me.cboitemdebit.Enabled = True
                    Me.txtcurrdebit.Enabled = True
                    Me.txtunitdebit.Enabled = True
                    Me.txtquantitydebit.Enabled = True
                    Me.txtunitpricedebit.Enabled = True
                    Me.txtpricenotaxdebit.Enabled = True
                    Me.txtexdebit.Enabled = True
                    Me.txttaxdebit.Enabled = True
                    Me.txtpricetaxdebit.Enabled = True
                    Me.txtpricedebit.Enabled = True
                    Me.txtremarksdebit.Enabled = True
                    Me.chkosdebit.Enabled = True
                    Me.chkpaydebit.Enabled = True
                    Me.txtinvoicedebit.Enabled = True
                    Me.txtpricenotaxvnddebit.Enabled = True
                    Me.txtinvoicenodebit.Enabled = True

                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Deletes one debit row after a rights check and a confirmation, copying the row to history
    ''' first.
    ''' </summary>
    Public Sub Deleterowdebit(ByVal index As Integer)
        On Error GoTo Err
        Dim oRsConnect As New ADODB.Recordset
        Dim oCmd As New ADODB.Command

        If UserRightForm.UserRight("mnuLogistics", "Delete") = False Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The confirmation names the charge item, so the user sees which charge will be removed.
        Dim mMess As String = "Delete the Debit: " & dgddebitGrid.Item("item_debit", index).Value.ToString

        If ConfirmMessage(True, mMess) = 0 Then Exit Sub
        ' The history copy runs before the delete. If it fails, On Error jumps to the handler and
        ' the row is not deleted.
        copyHistory("logisticsfreight", "logisticsfreightid", dgddebitGrid.Item("logisticsfreightid_DEBIT", index).Value.ToString, "history")

        oCmd.let_ActiveConnection(strConn)

        ' The delete uses the row's logisticsfreight ID, so it removes exactly one charge even
        ' when items repeat.
        oCmd.CommandText = "delete from logisticsfreight where logisticsfreightid= '" & Replace(dgddebitGrid.Item("logisticsfreightid_debit", index).Value.ToString, "'", "''") & "' "
        oCmd.Execute()
        Exit Sub
Err:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Loads the debit charges of mLogisticsID into dgddebitGrid. Customer and charge names come
    ''' from left joins, so a row whose customer or charge is missing still appears, with those
    ''' columns empty.
    ''' </summary>
    Public Sub Querydebit(Optional ByVal location As Integer = 0)
        Try
            Dim mSQL As String
            mSQL = "Select logisticsid,logisticsfreightid,customerid,itemid,company,charge_code as item,currency,containertype,unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia "
            mSQL = mSQL + " ,logisticsfreight.approve,userupdate,dateupdate From  logisticsfreight left join customer on logisticsfreight.customerid=customer.customer_id  left join charge on logisticsfreight.itemid=charge.charge_id "
            ' Only rows marked Debit are loaded, so credit rows stored in the same table are left
            ' out.
            mSQL = mSQL & "Where  logisticsid='" & Replace(mLogisticsID, "'", "''") & "'  and debitcredit='Debit'"
            ' oTblEquip is reassigned here as well, replacing any container table loaded by
            ' QueryContainer.
            oTblEquip = ReadTable(mSQL)
            dgddebitGrid.DataSource = oTblEquip
            Me.Cursor = Cursors.Default
            ' Row numbers are added after each rebind, as in QueryContainer.
            InsertAutoNumberToGrid(dgddebitGrid)

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
End Class

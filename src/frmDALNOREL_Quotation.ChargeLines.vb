' Runs the charge-line side of the DALNOREL quotation form, next to the main quotation grid
' dgdNhanvien. It sizes the form inside frmMain, copies a selected quotation row into the edit
' boxes, and lists, adds, edits, deletes and saves DALNOREL_QuotationDetails rows shown in
' dgdCharge. Charge editing is driven by the shared mStatusCharge state. The Add and Edit items
' move it from "Normal" to "Add" or "Edit", store the target detail id in mCID and lock the grid.
' OK writes through an ADODB recordset and reloads, and OK or Cancel returns the state to
' "Normal". Detail queries are scoped to the quotation held in mID.
Imports ADODB
Imports DevComponents.DotNetBar
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Text

Partial Public Class frmDALNOREL_Quotation
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub SetMenu(ByRef argVisible As Boolean)
        '**************************************************
        'Purpose:   Change appearance of menu
        'Inputs:    argVisible: True - Visible menu; False - Invisible menu
        'Outputs:   Show/Hide menu
        '***************************************************
        On Error GoTo ErrorHandler
        ' Disabling the strip greys out every menu item under it in one step, so callers need not
        ' toggle items one by one.
        MenuStrip.Enabled = argVisible

        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
    End Sub

    Private Sub UpdateFrame()
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Fits this form into frmMain below its menu and toolbar, then splits the remaining height
    ''' between dgdNhanvien and tabUpdate.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrorHandler
        ' A minimized form keeps its layout untouched; sizing resumes on the next call once it is
        ' restored.
        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If
        ' Top adds frmMain's menu and toolbar heights plus an 18 px gap to frmMain.Top, e.g. menu
        ' 24, toolbar 25 and Top 100 give 167.
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18 + frmMain.Top
        Me.Left = frmMain.Left + 4
        Me.Height = frmMain.Height - (frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 40)
        Me.Width = frmMain.Width - 10
        ' With the tab hidden the grid takes the form height less 70. With it shown, the tab
        ' height is also given up, e.g. Height 600 and tab 250 give a grid of 280.
        If tabUpdate.Visible = False Then
            dgdNhanvien.Height = Me.Height - 70
        Else
            dgdNhanvien.Height = Me.Height - tabUpdate.Height - 70
        End If
        dgdNhanvien.Width = frmMain.Width - 8 - 20
        dgdNhanvien.Left = 6
        tabUpdate.Width = Me.Width - 30
        ' The tab is placed 15 px under the grid's bottom, so the grid height must be set before
        ' this line.
        tabUpdate.Top = dgdNhanvien.Bottom + 15

        ' OK and Cancel buttons line up with a text box on each panel, with Cancel 80 px to the
        ' right of its OK.
        cmdOK.Left = txtValidity.Left
        cmdCanCel.Left = txtValidity.Left + 80
        cmdOKCharge.Left = txtDest.Left
        cmdCancelCharge.Left = txtDest.Left + 80

        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Runs ApproveOffice only for clicks in the column named APPROVE (matched case-insensitively
    ''' through ToUpper) on the grid's current row.
    ''' </summary>
    Private Sub dgdOffice_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdNhanvien.CellContentClick
        Dim nCurRow As Integer = dgdNhanvien.CurrentRow.Index
        On Error GoTo ErrorHandler
        Dim nCol As Integer = e.ColumnIndex
        Dim nRow As Integer = e.RowIndex
        ' Row-header clicks report a negative column index and are ignored.
        If nCol < 0 Then Exit Sub
        If dgdNhanvien.Columns.Item(nCol).Name.ToUpper = "APPROVE" And dgdNhanvien.CurrentCellAddress.Y = nCurRow Then
            ApproveOffice()
        End If
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
    End Sub

    Private Sub dgdThietbi_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdNhanvien.ColumnHeaderMouseClick
        InsertAutoNumberToGrid(dgdNhanvien)
    End Sub

    ''' <summary>
    ''' Pressing Delete removes every selected row through DeleteRow and then always reloads the
    ''' grid with an empty filter, even when nothing was selected.
    ''' </summary>
    Private Sub dgdOffice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdNhanvien.KeyDown
        ' The selected count is read once before any deletion, so the loop bound stays fixed while
        ' rows are removed.
        Dim n As Integer = dgdNhanvien.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            '*******XOA CAC NHAN VIEN DANG CHON
            If n > 0 Then
                Dim mstr As New StringBuilder
                Dim m As Integer
                For m = 0 To n - 1
                    DeleteRow(dgdNhanvien.SelectedRows.Item(m).Index)
                Next
            End If
            QueryNhanvien("", 1, 0)
        End If
    End Sub

    ''' <summary>
    ''' Each display menu item flips its own Checked mark and then calls UpdateFrame.
    ''' </summary>
    Private Sub smnuDisplayDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayDepartment.Click
        smnuDisplayDepartment.Checked = Not smnuDisplayDepartment.Checked
        UpdateFrame()
    End Sub

    Private Sub smnuDisplayName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayName.Click
        smnuDisplayName.Checked = Not smnuDisplayName.Checked
        UpdateFrame()
    End Sub

    Private Sub smnuDisplayCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayCode.Click
        smnuDisplayCode.Checked = Not smnuDisplayCode.Checked
        UpdateFrame()
    End Sub
    ''' <summary>
    ''' Clears the origin, destination, validity, transport, schedule, payment and freight boxes.
    ''' Other boxes, such as txtCarrier or txtPOL, keep their text.
    ''' </summary>
    Public Sub empty()
        Me.txtOceanFreightPerCBMorTON.Text = ""
        Me.txtDest.Text = ""
        Me.txtOrigin.Text = ""
        Me.txtOrigin.Text = ""
        Me.txtValidity.Text = ""
        Me.txtTransportMode.Text = ""
        Me.txtScheduleTransit.Text = ""
        Me.txtPayment.Text = ""


    End Sub

    ''' <summary>
    ''' Copies the quotation row at index into the header boxes. The customer combo shows the text
    ''' FindIDValue finds for the row's khachhangid.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrorHandler

        ' A cell whose Value is Nothing raises here or below, and the handler then leaves the
        ' boxes already filled with the new row and the rest with old text.
        txtNo.Text = dgdNhanvien.Item("no", index).Value.ToString.Trim
        txtDate.Text = dgdNhanvien.Item("ngay", index).Value.ToString.Trim
        Me.cboCus.Text = FindIDValue(cboCus, dgdNhanvien.Item("khachhangid", index).Value.ToString.Trim)

        Me.txtOrigin.Text = dgdNhanvien.Item("origin", index).Value.ToString.Trim
        Me.txtDestination.Text = dgdNhanvien.Item("destination", index).Value.ToString.Trim
        Me.txtValidity.Text = dgdNhanvien.Item("validity", index).Value.ToString.Trim
        Me.txtCarrier.Text = dgdNhanvien.Item("carrier", index).Value.ToString.Trim
        Me.txtTransportMode.Text = dgdNhanvien.Item("transportmode", index).Value.ToString.Trim
        Me.txtCommodity.Text = dgdNhanvien.Item("commodity", index).Value.ToString.Trim
        Me.txtScheduleTransit.Text = dgdNhanvien.Item("scheduleTransit", index).Value.ToString.Trim
        Me.txtPayment.Text = dgdNhanvien.Item("payment", index).Value.ToString.Trim

        Exit Sub

ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
    End Sub

    Private Sub frmListOffice_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
    End Sub

    ''' <summary>
    ''' Reloads cboCus from customers with continued=1, ordered by company. Clearing first keeps
    ''' repeated calls from duplicating items.
    ''' </summary>
    Private Sub QueryBranch()

        On Error GoTo ErrorHandler
        cboCus.Items.Clear()
        loadDataToObject(cboCus, "Select customer_id,company From customer where continued=1 order by company ", "customer_id", "company")
        Exit Sub

ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Export is skipped when the grid is empty.
    ''' </summary>
    Private Sub smnuExportEcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportEcel.Click
        Try
            If Me.dgdNhanvien.RowCount > 0 Then
                ExportXls.ExportExecel(Me.dgdNhanvien, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Fills dgdCharge with the detail lines of quotation mID. The detail id is selected twice, the
    ''' second time as QuotationDetailsID, which the edit, delete and save code read back from the
    ''' grid.
    ''' </summary>
    Public Sub QueryGridcharge(Optional ByVal location As Integer = 0)
        Try
            Dim strquery As String
            strquery = "Select dalnorel_quotationdetails.id,dalnorel_quotationdetails.id AS QuotationDetailsID,quotationid,no,item,lcl_cbm,[20dc],[40dc],[20rf],[40rf],[40hc] "
            strquery = strquery & ",POL,Dest,OceanFreightPerCBMorTON,Frequency,TT,Route,TerminalPort,Valid,remarks "
            strquery = strquery & " From DALNOREL_Quotation LEFT JOIN DALNOREL_QuotationDetails on DALNOREL_Quotation.id=DALNOREL_QuotationDetails.QuotationID "
            ' Single quotes in mID are doubled so the value stays inside the SQL string literal.
            strquery = strquery & " Where  DALNOREL_QuotationDetails.QuotationID= '" & Replace(mID, "'", "''") & "' and continued=1 "
            ' The loaded table is kept in oTblEquip and bound directly as the grid's DataSource.
            oTblEquip = ReadTable(strquery)
            dgdCharge.DataSource = oTblEquip

            Cursor = Cursors.Default
            If dgdCharge.RowCount = 0 Then
            End If

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Function CheckDataEquipment() As Boolean
        Try
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Only re-enables the charge OK and Cancel buttons for the row being edited.
    ''' </summary>
    Private Sub Refreshcharge(ByVal index As Integer)
        On Error GoTo ErrorHandler

        cmdOKCharge.Enabled = True
        cmdCancelCharge.Enabled = True
        Exit Sub

ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)

    End Sub

    Private Sub cmdOKEquipment_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub cmdCancelEquipment_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tabUpdate_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabUpdate.TabIndexChanged


    End Sub


    Private Sub cboEquip_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub dgdEquipment_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub ApproveEquipment()
        On Error GoTo ErrorHandler


        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' In Add mode, while mID still equals the fixed GUID, the user is sent back to tab 0 with a
    ''' prompt.
    ''' </summary>
    Private Sub TabItem2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If IsNothing(tabUpdate.SelectedPanel) Then Exit Sub
            If mStatus = "Add" Then
                If mID = "{00000000-0000-0000-0000-000000000000}" Then
                    MsgBox("Input Office")
                    Me.tabUpdate.SelectedTabIndex = 0
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub



    ''' <summary>
    ''' Opens frmFilter and, unless it returns the "Cancel" marker, stores its query in mFilter and
    ''' reloads dgdNhanvien with it.
    ''' </summary>
    Private Sub LọcThôngTinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LọcThôngTinToolStripMenuItem.Click
        Try
            ' gNameForm is set before frmFilter opens so it holds this form's name while the
            ' filter form runs.
            gNameForm = Me.Name
            ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery = "Cancel" Then Exit Sub
            mFilter = frmFilter.strQuery
            QueryNhanvien(" " & " " & mFilter, 1, 0)

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub fraUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraUpdate.Click

    End Sub


    ''' <summary>
    ''' Adding is allowed only from the "Normal" state and with the Add right on mnumarketingsale.
    ''' Otherwise the rights message is shown, even when the block is only due to an Add or Edit
    ''' already in progress.
    ''' </summary>
    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        Try
            If mStatusCharge = "Normal" And UserRightForm.UserRight("mnumarketingsale", "Add") = True Then
                cmdOKCharge.Enabled = True
                cmdCancelCharge.Enabled = True
                nEquip = 0

                ' The grid is locked until OK or Cancel ends the add.
                dgdCharge.Enabled = False
                ' mCID becomes the id that cmdOKCharge_Click_1 looks up, and a lookup that finds
                ' no row makes it insert a new one.
                mCID = "{00000000-0000-0000-0000-000000000000}"
                mStatusCharge = "Add"
            Else
                DisplayMessage(True, "Sorry, the proccess requires an access rigth to carry out.", "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdCancelCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmdOKCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Edit needs a selected row, the "Normal" state and the Edit right. It then stores the row's
    ''' QuotationDetailsID in mCID so the save updates that record.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Try

            Dim n As Integer = dgdCharge.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If (n = 0) Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                If dgdCharge.RowCount = 0 Then
                    DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Dim index As Integer
                index = dgdCharge.CurrentRow.Index
                If index >= 0 Then
                    If mStatusCharge = "Normal" And UserRightForm.UserRight("mnumarketingsale", "Edit") = True Then
                        mCID = dgdCharge.Item("QuotationDetailsID", index).Value.ToString
                        mStatusCharge = "Edit"
                        ' Locking the grid keeps the current row, and so mCID, from changing
                        ' during the edit.
                        dgdCharge.Enabled = False
                        Refreshcharge(index)
                        cmdOKCharge.Enabled = True
                        cmdCancelCharge.Enabled = True

                        cmdOKCharge.Enabled = True
                        cmdCancelCharge.Enabled = True
                    Else
                        DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", _
                                "You must assign access."), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Deletes each selected charge line through DeleteRowcharge, which asks for confirmation once
    ''' per row, then reloads dgdCharge from the database.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim n As Integer = dgdCharge.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If n = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim num_row As Integer = dgdCharge.Rows.GetRowCount(DataGridViewElementStates.[Selected])
        Dim rowbegin As Integer = 0
        If num_row > 0 Then
            Dim i As Integer
            Dim mstr As New StringBuilder
            For i = 0 To num_row - 1
                Call DeleteRowcharge(dgdCharge.SelectedRows(i).Index)
                rowbegin = 1
            Next    'so dong xoa
        End If
        QueryGridcharge(0)
    End Sub
    ''' <summary>
    ''' Deletes one detail line by its QuotationDetailsID after checking the Delete right and
    ''' getting confirmation that names the row's item.
    ''' </summary>
    Sub DeleteRowcharge(ByVal index As Integer)
        On Error GoTo ErrorHandler
        Dim cmdDelete As Command
        Dim rs As New Recordset()
        cmdDelete = New Command()
        ' The right is checked per call, so a multi-row delete without it shows the message once
        ' for each selected row.
        If UserRightForm.UserRight("mnumarketingsale", "Delete") = False Then
            DisplayMessage(True, "Sorry, the proccess requires an access rigth to carry out.", "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim msg As String = "Bạn muốn xóa Item : " & dgdCharge.Item("item", index).Value.ToString()
        Dim ret As Integer = ConfirmMessage(True, msg)
        If ret = MsgBoxResult.Ok Then
            cmdDelete.ActiveConnection = strconn
            ' The id is quote-escaped the same way as in QuotationDetails queries.
            cmdDelete.CommandText = "delete from DALNOREL_QuotationDetails where id= '" & Replace(dgdCharge.Item("QuotationdetailsID", index).Value.ToString, "'", "''") & "' "
            cmdDelete.Execute(, , CommandTypeEnum.adCmdText)
            ' blnUpdated is raised only when a delete actually ran.
            blnUpdated = True
        End If
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Saves the charge boxes into dalnorel_Quotationdetails. The same path serves Add and Edit,
    ''' because it opens the row with id mCID and appends a new one when none exists.
    ''' </summary>
    Private Sub cmdOKCharge_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKCharge.Click
        Dim rsCharge As New Recordset
        Try
            Dim oSqlcharge As String, ods As New DataSet, rsMaster As Recordset, nIndex As Integer = 0
            ' Saving is refused while mID still equals the fixed GUID.
            If mID = "{00000000-0000-0000-0000-000000000000}" Then
                DisplayMessage(True, "Bạn chưa lưu báo giá.!, nên không thể thêm Thông tin cập nhật.", "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If mStatusCharge = "Add" Or mStatusCharge = "Edit" Then
                Dim strSQL As String = "Select * From dalnorel_Quotationdetails Where ID='" & Replace(mCID, "'", "''") & "' "
                ' A dynamic cursor with optimistic locking lets the recordset be edited or
                ' appended to and written with Update.
                rsCharge.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                With rsCharge
                    ' EOF means no row has id mCID, so a new row gets a fresh id from
                    ' uniqueidentifier.NewId. A found row is updated in place.
                    If .EOF Then
                        .AddNew()
                        .Fields("id").Value = uniqueidentifier.NewId()
                    End If

                    ' QuotationID is set on every save from getID(mID), tying the line to the open
                    ' quotation.
                    .Fields("QuotationID").Value = getID(mID)
                    .Fields("POL").Value = Trim(txtPOL.Text)
                    .Fields("Dest").Value = Trim(txtDest.Text)
                    .Fields("OceanFreightPerCBMorTON").Value = Trim(txtOceanFreightPerCBMorTON.Text)
                    .Fields("Frequency").Value = Trim(txtFrequency.Text)
                    .Fields("TT").Value = Trim(txtTransitTime.Text)
                    .Fields("TerminalPort").Value = Trim(txtTransitPort.Text)
                    .Fields("Valid").Value = Trim(txtValid.Text)
                    .Fields("remarks").Value = Trim(txtRemarks.Text)
                    .Update()

                End With

                ' After the write the grid is reloaded, unlocked and OK disabled. On an exception
                ' the state stays "Add" or "Edit" so the user can retry or cancel.
                rsCharge.Close()
                QueryGridcharge(0)
                dgdCharge.Enabled = True
                cmdOKCharge.Enabled = False
                mStatusCharge = "Normal"
            End If
        Catch ex As Exception
            ' The recordset is closed here too, because the failure may happen after Open.
            CloseRecordset(rsCharge)
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' Cancel only unlocks the grid and resets the state. Nothing is written, and the boxes keep
    ''' what was typed.
    ''' </summary>
    Private Sub cmdCancelCharge_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelCharge.Click
        cmdOKCharge.Enabled = False
        dgdCharge.Enabled = True
        mStatusCharge = "Normal"
    End Sub

    ''' <summary>
    ''' Prints the quotation on the current dgdNhanvien row by passing its ID through the global
    ''' gQuotationID to a new, modeless frmPrintQuotation.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        On Error GoTo ErrorHandler
        Dim n As Integer = dgdNhanvien.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If n = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim frm As frmPrintQuotation
        Dim index As Integer
        If dgdNhanvien.Rows.Count > 0 Then
            index = dgdNhanvien.CurrentRow.Index
        Else
            Exit Sub
        End If

        ' gQuotationID is set before the print form is created so the form can read it when it
        ' loads.
        gQuotationID = dgdNhanvien.Item("ID", index).Value.ToString.Trim
        frm = New frmPrintQuotation()
        frm.Show()
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    Private Sub tabUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabUpdate.Click

    End Sub
End Class

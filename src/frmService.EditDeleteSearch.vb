' Lists service records in the dgdPort grid and handles the approve toggle, soft delete, entry
' into edit mode, filtering, Excel export and the loading of lookup combos. Writes go through the
' shared ADO recordset rsPortList, and reads use ADO.NET through QueryPort, queryrate and helper
' loaders. After each approve or delete, QueryPort reloads the grid with the filter kept in
' mFilter. Edit mode is driven by mStatus and mServiceId, and smnuEdit_Click must set mServiceId
' before queryrate runs, because queryrate loads the rate rows for that id.
Option Strict Off
Option Explicit On

Imports ADODB
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frmService
    Inherits System.Windows.Forms.Form

#Region "Declare variables"
    ''' <summary>
    ''' Toggles the Approve flag of the grid's current row. If the row is not Editable or the user
    ''' lacks the "mnupricing" Approve right, it only reloads the grid, so the grid again shows the
    ''' stored value. Otherwise it writes the negated value through rsPortList and reloads the grid.
    ''' </summary>
    Public Sub ApprovePort()
        On Error GoTo ErrHandler
        Dim bStatus As Boolean
        Dim iRow As Integer

        ' Uses CurrentRow, not the clicked cell's row; dgdPort_CellContentClick calls this only
        ' when the two match.
        iRow = dgdPort.CurrentRow.Index
        If dgdPort.Item("Editable", iRow).Value = False Or UserRightForm.UserRight("mnupricing", "Approve") = False Then
            Call General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), , 48)
            QueryPort(mFilter, 1, iRow)
            Exit Sub
        End If
        ' Doubling single quotes keeps the id inside the SQL string literal. The final 1 is the
        ' ADO adCmdText option, so the source is run as plain SQL text.
        rsPortList.Open("Select * from service where serviceId= '" & Replace(dgdPort.Item("serviceID", iRow).Value.ToString, "'", "''") & "'", strconn, _
                    CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)

        ' Negates the stored value: False becomes True and True becomes False.
        bStatus = Not rsPortList.Fields("Approve").Value

        ' Update with a field name and a value writes only that field of the current record.
        rsPortList.Update("Approve", bStatus)

        rsPortList.Close()
        QueryPort(mFilter, 1, iRow)
        Exit Sub
' Closes the shared recordset on failure so that a later Open on rsPortList does not fail because
' it is still open.
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
        CloseRecordset(rsPortList)
    End Sub
    ''' <summary>
    ''' Soft-deletes one service row. The checks run in this order: active rate rows exist, row is
    ''' approved, row is not editable, user lacks the Delete right. Only after all of them pass does
    ''' it ask for confirmation, and it then sets continued to 0 instead of removing the record. It
    ''' does not reload the grid, so the caller refreshes once after all rows are processed.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrHandler
        Dim rs As Recordset
        rs = New Recordset
        Dim bEmpty As Boolean
        Dim sMsg As String
        ' Looks for any active (continued=1) rate detail row that still references this service.
        rs.Open("Select * from ratedetail WHERE serviceid = '" & Replace(dgdPort.Item("serviceId", index).Value.ToString, "'", "''") & "' and continued=1 ", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
        ' EOF right after Open means no row matched. The result is captured before the recordset
        ' is closed.
        bEmpty = rs.EOF

        rs.Close()
        ' For example, a service with one active rate row is refused here, before any rights
        ' check.
        If bEmpty = False Then
            Call General.DisplayMessage(True, IIf(gLang = "E", "Sorry, The Service can not be removed.", "Dich vu này không thể xoá"), , 48)
            Exit Sub
        End If

        If IsNothing(dgdPort.Item("Approve", index)) = False Then
            If dgdPort.Item("Approve", index).Value = True Then
                Call General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Cần Đựơc Cấp Quyền"), , 48)
                Exit Sub
            End If
        End If
        If IsNothing(dgdPort.Item("Editable", index)) = False Then
            If dgdPort.Item("Editable", index).Value = False Then
                Call General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access right to carry out.", "Bạn Cần Đựơc Cấp Quyền"), , 48)
                Exit Sub
            End If
        End If
        If UserRightForm.UserRight("mnupricing", "Delete") = False Then
            Call General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access right to carry out.", "Bạn Cần Đựơc Cấp Quyền"), , 48)
            Exit Sub
        End If
        sMsg = "Delete the Service" & ": " & dgdPort.Item("Servicename", index).Value.ToString
        ' Only an Ok answer goes on; any other result leaves the record untouched.
        If General.ConfirmMessage(True, sMsg) = MsgBoxResult.Ok Then
            rsPortList.Open("Select * from service where serviceId= '" & Replace(dgdPort.Item("serviceID", index).Value.ToString, "'", "''") & "'", strconn, _
                                CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
            ' The record stays in the table. QueryCombo loads only services with Continued=1, so
            ' this one no longer appears in cboService the next time that list is loaded.
            rsPortList.Fields("continued").Value = 0
            rsPortList.Update()
            rsPortList.Requery()
            rsPortList.Close()
            blnUpdated = True
        End If

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Deletes every selected row, each with its own checks and confirmation. The SelectedRows
    ''' indices stay valid during the loop because DeleteRow does not rebind the grid.
    ''' </summary>
    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        Dim iSelRow As Integer
        Dim i As Integer
        Dim strContCode As New System.Text.StringBuilder
        Dim rowcount As Integer

        rowcount = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If rowcount > 0 Then
            For iSelRow = 0 To rowcount - 1
                DeleteRow(dgdPort.SelectedRows(iSelRow).Index)
            Next
        End If
        ' A single reload after the loop shows all the changes at once.
        QueryPort(mFilter, 1)
    End Sub
    ''' <summary>
    ''' Enters edit mode only when mStatus is "Normal", the row is not approved, it is Editable, and
    ''' the user has the Edit right. The steps then run in order: the grid is disabled, TabControl1
    ''' is shown before ReFormat so the layout reserves room for it, the menu is locked, mServiceId
    ''' is stored, and the rate grid is loaded for that id.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrHandler
        If dgdPort.RowCount = 0 Then
            Call General.DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), , 48)
            Exit Sub
        End If

        Dim index As Integer
        Dim sApprove, sIsUpdate As Boolean
        index = dgdPort.CurrentRow.Index
        If index < 0 Then Exit Sub

        sApprove = dgdPort.Item("Approve", index).Value
        sIsUpdate = dgdPort.Item("Editable", index).Value
        If mStatus = "Normal" And sApprove = False And sIsUpdate = True And UserRightForm.UserRight("mnupricing", "Edit") = True Then
            ' ReFormat then recomputes the grid height unless the window is minimized, so this
            ' fixed 306 only stays in that case.
            dgdPort.Height = 306
            dgdPort.Enabled = False
            TabControl1.Visible = True
            ReFormat()
            SetMenu(False)
            ' Must be set before queryrate, which filters the rate rows by this id.
            mServiceId = dgdPort.Item("serviceId", index).Value.ToString
            mStatus = "Edit"
            reText(mStatus)
            RefreshData(index)
            queryrate()
            empty()
        Else
            Call General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , 48)
            Exit Sub
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Loads the active rate rows of mServiceId into dgdrate, joined with their service's name,
    ''' ports and shipping line. Because of the left join, a rate row whose service is missing still
    ''' appears, with empty service columns. Any error is swallowed, and the grid keeps its previous
    ''' source.
    ''' </summary>
    Public Sub queryrate()
        Try
            Dim dsService As New DataSet

            Dim sSQL As String = "select ratedetail.*,servicename,pol_code,pod_code,shippingline from ratedetail left join service on ratedetail.serviceid=service.serviceid WHERE ratedetail.Continued = 1 and  ratedetail.ServiceId ='" & Replace(mServiceId, "'", "''") & "' "


            dsService = ReadDataSet(sSQL)
            dgdrate.DataSource = dsService.Tables(0)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Sets the caption for the given status; any other value leaves the caption unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Service "

        ElseIf mStatus = "Edit" Then
            Me.Text = "Service -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Service -> Add."
        End If
    End Sub
    ''' <summary>
    ''' Same as reText but with the rate captions, for the rate tab.
    ''' </summary>
    Public Sub reTextrate(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Service Rate "

        ElseIf mStatus = "Edit" Then
            Me.Text = "Service  Rate -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Service Rate -> Add."
        End If
    End Sub
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrHandler
        Me.Close()
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

#End Region
#Region "Query Data-base"

    ''' <summary>
    ''' Builds the query with MakeQueryPort, fills a DataSet table named "PortList", keeps it in
    ''' oTable and binds it to the grid, then renumbers the rows. A Nothing criteria falls back to
    ''' an empty criteria and index 1. The grid is re-enabled here, which undoes the disabling done
    ''' on entry to edit mode.
    ''' </summary>
    Private Sub QueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler

        Dim ocn As New SqlConnection(strconnDG)
        Dim oAD As SqlDataAdapter
        Dim oCmd As SqlCommand
        Dim osta As DataSet
        osta = New DataSet
        Dim sQuery As String
        If IsNothing(argCriteria) Then
            sQuery = MakeQueryPort("", 1)
        Else
            sQuery = MakeQueryPort(argCriteria, index)
        End If
        oCmd = New SqlCommand(sQuery, ocn)
        oAD = New SqlDataAdapter(oCmd)

        Cursor = Cursors.WaitCursor
        ocn.Open()
        oAD.Fill(osta, "PortList")
        ocn.Close()
        ' Only one table is filled, so oTable and the grid's DataSource refer to the same
        ' DataTable.
        oTable = osta.Tables(0)
        dgdPort.DataSource = osta.Tables("PortList")
        If dgdPort.Enabled = False Then dgdPort.Enabled = True
        Cursor = Cursors.Default

        If dgdPort.RowCount = 0 Then
            Call General.DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), , 48)
        End If
        Call InsertAutoNumberToGrid(dgdPort)
        Exit Sub
ErrHandler:
        ' Closes the connection if the failure happened after Open, so the connection is not left
        ' open.
        If Not ocn Is Nothing AndAlso ocn.State = ConnectionState.Open Then ocn.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrHandler
        MenuStrip.Enabled = argVisible
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub UpdateFrame()
        On Error GoTo ErrHandler

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))

    End Sub

    ''' <summary>
    ''' Places the form under frmMain's menu and toolbar (plus 18 px) and sizes it to the main form.
    ''' It then fits the grid and places TabControl1 right below it. Example: with a height of 600,
    ''' a width over 610 and the tab visible at a height of 200, the grid height is
    ''' 600-80-(200+35)=285; with the tab hidden it is 600-80-40=480.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrHandler

        ' Leaves the layout alone while the form is minimized.
        If WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If
        Top = My.Forms.frmMain.MainMenu1.Height + My.Forms.frmMain.ToolStrip1.Height + 18
        Left = 0
        Height = My.Forms.frmMain.Height - 10 - Top
        Me.Width = My.Forms.frmMain.Width - 8
        dgdPort.Width = Me.Width - 35
        If Me.Width > 610 Then
            ' Narrow forms take 110 px off but only 5 px of spacing for the tab. With the same
            ' numbers as above, the grid again gets 600-110-(200+5)=285.
            dgdPort.Height = Me.Height - 80 - IIf(TabControl1.Visible = True, TabControl1.Height + 35, 40)
        Else
            dgdPort.Height = Me.Height - 110 - IIf(TabControl1.Visible = True, TabControl1.Height + 5, 40)
        End If

        TabControl1.Width = Me.Width - 30
        ' Puts the tab control directly under the grid's bottom edge.
        TabControl1.Top = dgdPort.Height + dgdPort.Top
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Runs ApprovePort only for a click in the Approve column. A negative column index means the
    ''' row header was clicked, and that is ignored.
    ''' </summary>
    Private Sub dgdPort_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo ErrHandler
        If dgdPort.RowCount = 0 Then Exit Sub
        Dim iCurrentRow, iColumnIndex, i As Integer
        iCurrentRow = dgdPort.CurrentRow.Index
        iColumnIndex = e.ColumnIndex
        i = e.RowIndex
        If iColumnIndex < 0 Then Exit Sub

        ' CurrentCellAddress.Y is the row of the current cell. Requiring it to equal CurrentRow
        ' makes sure ApprovePort acts on the row that was clicked.
        If dgdPort.Columns(iColumnIndex).Name = "Approve" And dgdPort.CurrentCellAddress.Y = iCurrentRow Then
            Call ApprovePort()
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Numbers the rows again after a column header click, which can change the row order.
    ''' </summary>
    Private Sub dgdPort_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        On Error GoTo ErrHandler
        Call InsertAutoNumberToGrid(dgdPort)

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' The Delete key runs the same multi-row delete as the Delete menu item, followed by a single
    ''' reload.
    ''' </summary>
    Private Sub dgdPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim iSelRow As Integer
        Dim rowcount As Integer
        Dim strContCode As New System.Text.StringBuilder
        rowcount = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            If rowcount > 0 Then
                For iSelRow = 0 To rowcount - 1
                    DeleteRow(dgdPort.SelectedRows(iSelRow).Index)
                Next
            End If
            QueryPort(mFilter, 1)
        End If
    End Sub

    ''' <summary>
    ''' If the typed text matches no item exactly, it falls back to the first item and shows that
    ''' item's Value. This needs at least one item, and the items must be PDSAListItemString.
    ''' </summary>
    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        If cboFind.FindStringExact(cboFind.Text) = -1 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = CType(cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen grid row into the edit controls. Under On Error, the first missing column
    ''' or failed conversion stops the filling of all the controls after it.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrHandler

        txtServicename.Text = dgdPort.Item("servicename", index).Value.ToString
        cboPortOfLoading.Text = dgdPort.Item("pol_code", index).Value.ToString
        cboPortOfUnLoading.Text = dgdPort.Item("pod_code", index).Value.ToString
        cboShippingLines.Text = dgdPort.Item("shippingline", index).Value.ToString
        cboType.Text = dgdPort.Item("type", index).Value.ToString
        cboTransitPort.Text = dgdPort.Item("transitport", index).Value.ToString
        txtAreaTs.Text = dgdPort.Item("AreaTs", index).Value.ToString
        cboVIA1.Text = dgdPort.Item("via1", index).Value.ToString
        txtAreaVia1.Text = dgdPort.Item("areav1", index).Value.ToString
        txtCountry.Text = dgdPort.Item("Country", index).Value.ToString
        txtTotalETD.Text = dgdPort.Item("totaletd", index).Value.ToString
        ' With late binding the text is compared with the number 1, so "1" checks the box and any
        ' other numeric text clears it.
        chkrefeer.Checked = IIf(dgdPort.Item("reefer", index).Value.ToString = 1, True, False)
        txtroutingcode.Text = dgdPort.Item("routingcode", index).Value.ToString
        txtremarks.Text = dgdPort.Item("remarks", index).Value.ToString
        txtTerminal.Text = dgdPort.Item("terminal", index).Value.ToString
        txtFrequency.Text = dgdPort.Item("Frequency", index).Value.ToString
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Fills cboService with active services, labelled as name - POD - POL - shipping line, and
    ''' fills cboAgency with all agencies. It then loads every currency into cbounit and selects the
    ''' first one, if there is any. In SQL Server, joining strings with + gives NULL when any part
    ''' is NULL, so such a service gets an empty label.
    ''' </summary>
    Public Sub QueryCombo()
        Dim sKey, sSQL, sCode As String
        Try
            sKey = "ServiceId"
            sCode = "value"
            sSQL = "Select ServiceId,ServiceName + ' - ' + POD_Code + ' - ' + POL_Code + ' - ' + Shippingline as value From Service where Continued=1 "
            loadDataToObject(cboService, sSQL, sKey, sCode)
            'Agency
            sKey = "Agency_ID"
            sCode = "Agencyname"
            sSQL = "Select Agency_ID,AgencyName From Agency  "
            loadDataToObject(cboAgency, sSQL, sKey, sCode)
            Dim ds As DataSet
            sSQL = "Select Currency  from Currency"
            Dim i As Integer
            ds = New DataSet
            ds = ReadDataSet(sSQL)
            cbounit.Items.Clear()
            For i = 0 To ds.Tables(0).Rows.Count - 1
                cbounit.Items.Add(ds.Tables(0).Rows(i).Item("Currency"))
            Next
            If cbounit.Items.Count > 0 Then
                cbounit.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies a rate row from dgdrate into the rate controls; cboService gets the label that
    ''' FindIDValue finds for the row's serviceid1. The four fields wrapped in their own Try are
    ''' skipped on failure, while any other failure ends the method at that point.
    ''' </summary>
    Private Sub RefreshDatarate(ByVal index As Integer)
        Dim lstItem As PDSAListItemString
        Try

            cboService.Text = FindIDValue(cboService, dgdrate.Item("serviceid1", index).Value.ToString)

            ' Converts the text to a date and drops the time. An empty cell makes CDate fail, so
            ' none of the later controls are filled.
            DTPIndate.Value = CDate(dgdrate.Item("Indate", index).Value.ToString).Date
            DTPOutDate.Value = CDate(dgdrate.Item("outdate", index).Value.ToString).Date


            Try
                txtPOL.Text = dgdrate.Item("polname1", index).Value.ToString
            Catch ex As Exception

            End Try
            Try
                txtPOD.Text = dgdrate.Item("podname1", index).Value.ToString
            Catch ex As Exception

            End Try
            Try
                cbounit.Text = dgdrate.Item("currency", index).Value.ToString
            Catch ex As Exception

            End Try
            Try
                txtShippinglines.Text = dgdrate.Item("shippingline1", index).Value.ToString
            Catch ex As Exception

            End Try

            txt20gp.Text = dgdrate.Item("gp20", index).Value.ToString
            txt40gp.Text = dgdrate.Item("gp40", index).Value.ToString
            txt40hc.Text = dgdrate.Item("hc40", index).Value.ToString


            txt45hc.Text = dgdrate.Item("hc45", index).Value.ToString
            txt20rf.Text = dgdrate.Item("rf20", index).Value.ToString
            txt40rf.Text = dgdrate.Item("rf40", index).Value.ToString


            txt40rh.Text = dgdrate.Item("rh40", index).Value.ToString
            txt20ot.Text = dgdrate.Item("ot20", index).Value.ToString
            Txt40ot.Text = dgdrate.Item("ot40", index).Value.ToString
            txt20fr.Text = dgdrate.Item("fr20", index).Value.ToString
            txt40fr.Text = dgdrate.Item("fr40", index).Value.ToString


            txtcbm.Text = dgdrate.Item("cbm", index).Value.ToString


            cboAgency.Text = dgdrate.Item("agency", index).Value.ToString


            txta45.Text = dgdrate.Item("a45", index).Value.ToString

            txtMin.Text = dgdrate.Item("min", index).Value.ToString


            txtd45.Text = dgdrate.Item("d45", index).Value.ToString
            txtd100.Text = dgdrate.Item("d100", index).Value.ToString


            txtd250.Text = dgdrate.Item("d250", index).Value.ToString
            txtd300.Text = dgdrate.Item("d300", index).Value.ToString

            txtd500.Text = dgdrate.Item("d500", index).Value.ToString
            txtd1000.Text = dgdrate.Item("d1000", index).Value.ToString
            TextBox1.Text = dgdrate.Item("remarks1", index).Value.ToString

        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    Private Sub frmListPort_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub
    ''' <summary>
    ''' Shows frmFilter; a strQuery of "Cancel" keeps the current filter. Any other result is stored
    ''' in mFilter, which later reloads after approve and delete reuse, and the grid is queried with
    ''' it.
    ''' </summary>
    Private Sub smnuSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = Me.Name

            Support.ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery = "Cancel" Then

            Else
                mFilter = frmFilter.strQuery
                QueryPort("  " & mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

#Region "ExportXls"
    ''' <summary>
    ''' The menu is locked during the export and unlocked again on both the success path and the
    ''' error path.
    ''' </summary>
    Private Sub smnuExportExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdPort.RowCount > 0 Then
                SetMenu(False)
                Call ExportExecel(dgdPort, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            SetMenu(True)
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Puts the current row's Port_ID and Port_Code into gSearchID and gSearchCode, calls
    ''' SearchCombo, and then closes the form.
    ''' </summary>
    Private Sub smnuSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If dgdPort.SelectedRows.Count > 0 Then
            Dim iRow As Integer
            iRow = dgdPort.CurrentRow.Index
            gSearchID = dgdPort.Item("Port_ID", iRow).Value.ToString
            gSearchCode = dgdPort.Item("Port_Code", iRow).Value.ToString
            SearchCombo()
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Enter in txtPort runs the same action as clicking cmdFind.
    ''' </summary>
    Private Sub txtPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPort.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call cmdFind.PerformClick()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub txtPortCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServicename.TextChanged

    End Sub

    Private Sub UpdateOrverWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandler

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Calls SearchCombo with the current selection and closes the form; it does nothing when no
    ''' row is selected.
    ''' </summary>
    Private Sub SelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectToolStripMenuItem.Click
        If dgdPort.SelectedRows.Count > 0 Then
            Dim iRow As Integer
            iRow = dgdPort.CurrentRow.Index
            SearchCombo()
            Me.Close()
        End If

    End Sub
#End Region
#Region "Combo"
    ''' <summary>
    ''' Fills the given combo with active ports: the key is Port_Code, the display text is
    ''' "Port-Port_Code", and the list is sorted by port name.
    ''' </summary>
    Public Sub QueryPort(ByRef combo As Object)
        On Error GoTo ErrHandler

        Dim sKey, sSQL, sCode As String
        sKey = "Port_Code"
        sCode = "Port"
        sSQL = "Select Port_Code,Port + '-' + Port_Code as Port From Port where Continued=1 Order By Port "
        loadDataToObject(combo, sSQL, sKey, sCode)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Loads every shipping line, with no Continued filter, sorted by name, into cboShippingLines.
    ''' </summary>
    Public Sub QueryShippingline()
        On Error GoTo ErrHandler

        Dim sKey, sSQL, sCode As String
        sKey = "shippinglineid"
        sCode = "shippingline"
        sSQL = "Select shippinglineid, shippingline From shippingline  Order By shippingline"
        loadDataToObject(cboShippingLines, sSQL, sKey, sCode)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
#End Region
End Class

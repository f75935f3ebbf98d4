' Maintains rows of visa_nhacungcap_charges, each tying a customer record to a visa_charges entry
' with USD and VND amounts, exchange, service time and a note, and lists them in the dgdterminal
' grid. mStatus acts as a small state machine: from Normal, Add or Edit disables the grid and menu
' and shows fraUpdate, and cmdOK or cmdCancel returns to Normal. mnhacungcap_chargesID carries the
' key of the edited row from smnuEdit to cmdOK. Grid reads go through SqlClient in QueryTerminal,
' writes and deletes through ADODB commands on strconn, and mFilter keeps the last search criteria
' so most reloads reapply it.
Imports Microsoft.VisualBasic.Compatibility.VB6

Public Class frmApplyItemstoSupplier
    ''' <summary>
    ''' mStatus is one of Normal, Add or Edit, and reText maps it to the caption. mFilter is the
    ''' criteria text from the search form, appended after WHERE 1 = 1 on reload.
    ''' </summary>
    Dim mStatus As String = "Normal", mFilter As String
    ''' <summary>
    ''' Key that cmdOK looks up before writing; reset to this initial value on load and Add, and
    ''' copied from the grid's nhacungcap_chargesID column on Edit.
    ''' </summary>
    Dim mnhacungcap_chargesID As String = "{00000000-0000-0000-0000-000000000000}"
    ''' <summary>
    ''' Used only by ApproveTerminal, which opens and closes it within one call.
    ''' </summary>
    Private rsTerminalList As New ADODB.Recordset
    ''' <summary>
    ''' Reset to False on load and set to True after each save that reaches the end of cmdOK.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' Points at the first table of the DataSet filled by the latest QueryTerminal.
    ''' </summary>
    Public oTable As DataTable
    Public ds As New DataSet

    ''' <summary>
    ''' Leaves Add or Edit without writing: hides the frame, re-lays out, re-enables menu and grid.
    ''' The edit controls keep their text.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrorHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdterminal.Enabled = True

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        On Error GoTo ErrorHandler
        Dim rs As New ADODB.Recordset
        Dim nRow As Integer = 0
        Dim strSql As String
        ' Only Edit records the current row so the reload can return to it; for Add nRow stays 0,
        ' which QueryTerminal treats as no target row.
        If mStatus = "Edit" Then nRow = dgdterminal.CurrentRow.Index
        If (mStatus = "Add") Or (mStatus = "Edit") Then

            strSql = "SELECT * "
            strSql = strSql & "FROM visa_nhacungcap_charges "
            strSql = strSql & "WHERE nhacungcap_chargesID = ?  "
            Dim cmdSelect As New ADODB.Command
            cmdSelect.ActiveConnection = strconn
            cmdSelect.CommandText = strSql
            ' Parameterised lookup by key. If it returns no row, EOF is true and a new row gets a
            ' fresh NewId key; otherwise the matching row is overwritten in place.
            cmdSelect.Parameters.Append(cmdSelect.CreateParameter("nhacungcap_chargesID", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, mnhacungcap_chargesID))
            rs.Open(cmdSelect, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            With rs
                If rs.EOF Then
                    .AddNew()
                    .Fields("nhacungcap_chargesID").Value = uniqueidentifier.NewId
                End If
                ' The combo text is turned into the id FindValueID returns and wrapped in braces,
                ' the same form as mnhacungcap_chargesID.
                .Fields("chargesid").Value = "{" & FindValueID(cbotenphi, cbotenphi.Text) & "}"

                .Fields("nhacungcapid").Value = "{" & FindValueID(cbonhacungcap, cbonhacungcap.Text) & "}"
                .Fields("ghichu").Value = Trim(txtghichu.Text)
                ' Amount texts are assigned as typed; any error on assignment or Update jumps to
                ' ErrorHandler, which leaves mStatus unchanged so the form stays in Add or Edit
                ' for another try.
                .Fields("currencyusd").Value = txtgiatienUSD.Text
                .Fields("currencyVND").Value = txtgiatienVND.Text

                .Fields("exchange").Value = Trim(txttigia.Text)
                .Fields("timeForService").Value = txtthoigiandichvu.Text

                .Update()

            End With
            rs.Close()
            dgdterminal.Enabled = True
            fraUpdate.Visible = False
            ReFormat()
            SetMenu(True)

            ' Reloads with the saved filter and puts the current cell back on nRow.
            QueryTerminal(mFilter, 1, nRow)

            mStatus = "Normal"
            reText(mStatus)
            blnUpdated = True
        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
        ' Closes the recordset after a failure; the frame and menu stay as they were.
        CloseRecordset(rs)
    End Sub

    ''' <summary>
    ''' Initialises state and size, then fills both combos; each pair of fields gives the key column
    ''' and the displayed column to loadDataToObject. The grid is not queried here, so it stays
    ''' empty until a search, save or delete reloads it.
    ''' </summary>
    Private Sub frmTerminal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim strfield1, strsql As String, strfield2 As String
        On Error GoTo ErrorHandler
        mStatus = "Normal"

        blnUpdated = False
        Call SetDefaultGrid(dgdterminal, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

        mnhacungcap_chargesID = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = Cursors.WaitCursor
        fraUpdate.Visible = False
        'gan form size
        If gOptCurProfile <> "CALTEZA_IOB" Then Call objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        ' Size relative to ctrFrmMain; ReFormat below recomputes position and size from frmMain
        ' unless the form is minimized.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)

        Me.Cursor = Cursors.Default
        Me.BackColor = gMaunen
        Me.fraUpdate.BackColor = gMauFra
        ReFormat()
        'load nhacungcap  to cbonhacungcap
        cbonhacungcap.Items.Clear()
        strfield1 = "customer_id"
        strfield2 = "company"
        strsql = "Select  customer_id,company From customer order by company "
        loadDataToObject(cbonhacungcap, strsql, strfield1, strfield2)
        cbotenphi.Items.Clear()
        strfield1 = "chargesid"
        strfield2 = "tenphi"
        strsql = "Select  chargesid,tenphi From visa_charges order by tenphi "
        loadDataToObject(cbotenphi, strsql, strfield1, strfield2)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub frmTerminal_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Builds the grid query. The left joins keep charge rows whose supplier or charge id has no
    ''' match, leaving company or tenphi empty. argCriteria is appended as is after WHERE 1 = 1, so
    ''' it must begin with a connective such as and; index is not read. Example: " and tenphi like
    ''' 'x%'" yields "... WHERE 1 = 1 and tenphi like 'x%' order by company".
    ''' </summary>
    Private Function MakeQueryTerminal(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        Dim strSql As String
        On Error GoTo ErrorHandler
        strSql = " select nhacungcap_chargesID,visa_nhacungcap_charges.nhacungcapid,company,tenphi,visa_nhacungcap_charges.chargesid,currencyUSD,currencyVND,exchange,timeForService,visa_nhacungcap_charges.ghichu  "
        strSql = strSql & " FROM visa_nhacungcap_charges left join customer on customer.customer_id=visa_nhacungcap_charges.nhacungcapid left join visa_charges on visa_nhacungcap_charges.chargesid=visa_charges.chargesid  "
        If Not IsNothing(argCriteria) And argCriteria.Trim <> "" Then strSql = strSql & " WHERE 1 = 1 " & argCriteria
        strSql = strSql & "  order by company "

        ' Return leaves before the handler, so the message below runs only on an error.
        Return strSql

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
        Return strSql
    End Function

    ''' <summary>
    ''' Add starts only from Normal; in any other state the rights message is shown and nothing
    ''' changes.
    ''' </summary>
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrorHandler
        If mStatus = "Normal" Then
            dgdterminal.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            ' Clears an id left by an earlier Edit so it is not reused; cmdOK inserts whenever its
            ' lookup by this id finds no row.
            mnhacungcap_chargesID = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", vbExclamation)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Flips the Approve flag of the Terminal row whose TerminalID matches the current grid row,
    ''' provided that row's Editable cell is true and UserRight grants Approve on frmTerminal;
    ''' otherwise the rights message is shown. Both paths reload the grid with mFilter and return to
    ''' nRow.
    ''' </summary>
    Public Sub ApproveTerminal()
        On Error GoTo ErrorHandler
        Dim strSql As String, blnApproval As Boolean
        Dim nRow As Integer = dgdterminal.CurrentRow.Index

        If Not dgdterminal.Item("Editable", nRow).Value Or Not UserRight("frmTerminal", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cấp Quyền."), "", vbExclamation)
            QueryTerminal(mFilter, 1, nRow)
        Else
            strSql = "Select * from Terminal where TerminalID= ?"
            Dim cmdTerminal As New ADODB.Command
            cmdTerminal.ActiveConnection = strconn
            cmdTerminal.CommandText = strSql
            cmdTerminal.Parameters.Append(cmdTerminal.CreateParameter("TerminalID", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, dgdterminal.Item("TerminalID", nRow).Value.ToString))
            rsTerminalList.Open(cmdTerminal, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Writes the negation of the stored flag, so True becomes False and False becomes
            ' True.
            blnApproval = Not rsTerminalList.Fields("Approve").Value
            rsTerminalList.Update("Approve", blnApproval)
            rsTerminalList.Close()
        End If

        QueryTerminal(mFilter, 1, nRow)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
        CloseRecordset(rsTerminalList)
    End Sub

    ''' <summary>
    ''' Asks for confirmation showing the row's company, then deletes by the row's key; declining
    ''' skips only that row. No reload happens here, so callers refresh afterwards.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrorHandler
        Dim strTitle As String
        Dim Comm As New ADODB.Command
        strTitle = "Delete the Supplier: " & dgdterminal.Item("company", index).Value.ToString
        If ConfirmMessage(True, strTitle) = vbOK Then
            Comm.ActiveConnection = strconn
            Comm.CommandText = "delete from visa_nhacungcap_charges where nhacungcap_chargesid= ? "
            Comm.Parameters.Append(Comm.CreateParameter("nhacungcap_chargesid", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, dgdterminal.Item("nhacungcap_chargesid", index).Value.ToString))
            Comm.Execute(, , ADODB.CommandTypeEnum.adCmdText)
        End If
        Exit Sub

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Deletes each selected row in turn. The grid stays bound to the old data during the loop, so
    ''' each SelectedRows(i).Index still refers to the rows seen before deleting.
    ''' </summary>
    Public Sub smnuDelete_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles smnuDelete.Click
        Dim SelectedRowCount As Integer = 0

        SelectedRowCount = dgdterminal.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If SelectedRowCount > 0 Then

            Dim i As Integer

            For i = 0 To SelectedRowCount - 1

                Call DeleteRow(dgdterminal.SelectedRows(i).Index)

            Next i

        End If
        ' Reloads with mFilter; location defaults to 0, so no row is reselected.
        QueryTerminal(mFilter, 1)
    End Sub

    ''' <summary>
    ''' Enters Edit for the current row after guarding against an empty grid.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrorHandler
        Dim nRow As Integer
        If dgdterminal.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", vbExclamation)
            Exit Sub
        End If
        nRow = dgdterminal.CurrentRow.Index
        If nRow < 0 Then Exit Sub
        If mStatus = "Normal" Then
            ' Fixed height that ReFormat below replaces unless the form is minimized.
            dgdterminal.Height = 306
            dgdterminal.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mnhacungcap_chargesID = dgdterminal.Item("nhacungcap_chargesID", nRow).Value.ToString
            mStatus = "Edit"
            reText(mStatus)
            ' Fills the controls from the grid row; cmdOK later turns the combo texts back into
            ' ids.
            RefreshData(nRow)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' The parameter shadows the field of the same name; a value other than the three states leaves
    ''' the caption unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Price_Supplier "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Price_Supplier -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Price_Supplier -> Add."
        End If

    End Sub

    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrorHandler
        Me.Close()
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Runs MakeQueryTerminal's SQL on strconnDG into a new DataSet table TerminalList, binds it,
    ''' re-enables the grid, warns on zero rows, renumbers, then moves to location. location must be
    ''' 1 to RowCount - 1: with 10 rows, 3 selects the company cell of the fourth row, while 0 or 10
    ''' leaves the selection as binding put it.
    ''' </summary>
    Private Sub QueryTerminal(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim Cnn1 As New SqlClient.SqlConnection(strconnDG)

        Dim da As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim strSql As String
        Dim cmd As SqlClient.SqlCommand
        ' Nothing as criteria is treated as no criteria, giving a query without WHERE.
        If IsNothing(argCriteria) Then
            strSql = MakeQueryTerminal("", 1)
        Else
            strSql = MakeQueryTerminal(argCriteria, index)
        End If

        cmd = New SqlClient.SqlCommand(strSql, Cnn1)
        da = New SqlClient.SqlDataAdapter(cmd)

        Me.Cursor = Cursors.WaitCursor
        Cnn1.Open()

        da.Fill(ds, "TerminalList")
        Cnn1.Close()
        oTable = ds.Tables(0)
        dgdterminal.DataSource = ds.Tables("TerminalList")
        If dgdterminal.Enabled = False Then dgdterminal.Enabled = True
        Me.Cursor = Cursors.Default
        If dgdterminal.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", vbExclamation)
        End If

        InsertAutoNumberToGrid(dgdterminal)
        If location > 0 AndAlso location < dgdterminal.RowCount Then
            dgdterminal.CurrentCell = dgdterminal.Item("company", location)
        End If

        Exit Sub
ErrorHandler:
        ' Closes the connection if opening or filling failed.
        If Cnn1 IsNot Nothing Then Cnn1.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Enables or disables the whole MenuStrip; it is off during Add, Edit and export so no other
    ''' command starts meanwhile.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrorHandler
        MenuStrip.Enabled = argVisible
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Places the form under frmMain's menu and toolbar, fills the rest, then splits the height
    ''' between grid and fraUpdate. Example: height 600, width over 610, frame visible with height
    ''' 150: grid = 600 - 60 - (150 + 35) = 355, and the frame sits at grid top plus 355.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrorHandler
        ' Layout is skipped while minimized, so the sizes stay as they were.
        If WindowState = FormWindowState.Minimized Then Exit Sub

        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0

        Me.Height = (frmMain.Height - 10) - Me.Top
        Me.Width = (frmMain.Width) - 8

        dgdterminal.Width = Me.Width - 20

        If Me.Width > 610 Then
            dgdterminal.Height = (Me.Height - 60) - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40)
        Else
            dgdterminal.Height = (Me.Height - 110) - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40)
        End If

        fraUpdate.Width = Me.Width - 30

        fraUpdate.Top = dgdterminal.Height + dgdterminal.Top
        ' Right-aligns Cancel in the frame and puts OK to its left, 10 apart.
        cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10
        cmdOk.Left = cmdCancel.Left - cmdOk.Width - 10


        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub dgdterminal_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdterminal.CellContentClick
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub dgdterminal_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdterminal.ColumnHeaderMouseClick
        On Error GoTo ErrorHandler
        ' Re-applies InsertAutoNumberToGrid after a header click, which may reorder the rows.
        InsertAutoNumberToGrid(dgdterminal)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))

    End Sub

    ''' <summary>
    ''' Delete key does what smnuDelete does, but reloads with no criteria, so the view drops
    ''' mFilter until the next search or save.
    ''' </summary>
    Private Sub dgdterminal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdterminal.KeyDown
        Dim SelectedRowCount As Integer = 0
        SelectedRowCount = dgdterminal.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            If SelectedRowCount > 0 Then

                Dim i As Integer

                For i = 0 To SelectedRowCount - 1

                    Call DeleteRow(dgdterminal.SelectedRows(i).Index)

                Next i
            End If
            QueryTerminal()
        End If

    End Sub

    ''' <summary>
    ''' Copies the row's cells into the edit controls; the column names must match the select list
    ''' in MakeQueryTerminal, and a missing one is reported by the handler.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrorHandler
        txtghichu.Text = dgdterminal.Item("ghichu", index).Value.ToString
        cbonhacungcap.Text = dgdterminal.Item("company", index).Value.ToString
        cbotenphi.Text = dgdterminal.Item("tenphi", index).Value.ToString
        txtgiatienVND.Text = dgdterminal.Item("currencyVND", index).Value.ToString
        txtgiatienUSD.Text = dgdterminal.Item("currencyuSD", index).Value.ToString
        txttigia.Text = dgdterminal.Item("exchange", index).Value.ToString
        txtthoigiandichvu.Text = dgdterminal.Item("timeForService", index).Value.ToString

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))

    End Sub

    Private Sub frmTerminal_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Move

    End Sub

    ''' <summary>
    ''' gNameForm is set to this form's name before frmFilter opens. strQuery equal to Cancel leaves
    ''' the filter unchanged; any other text becomes mFilter and is applied.
    ''' </summary>
    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = Me.Name
            ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                QueryTerminal("  " & mFilter)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' The menu is disabled while exporting and re-enabled on both the normal and the error path.
    ''' </summary>
    Private Sub ExportExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportExcelToolStripMenuItem.Click
        Try

            If dgdterminal.RowCount > 0 Then
                SetMenu(False)
                ExportXls.ExportExecel(dgdterminal, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
            SetMenu(True)
        End Try
    End Sub

    Private Sub fraUpdate_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraUpdate.Enter

    End Sub
End Class

' Lists the active records of the giayuyquyen table in the dgdMarket grid and lets the user add,
' edit, approve, soft-delete, search, export and print them. Add and Edit share the fraUpdate
' panel and the mStatus field. A menu action sets mStatus, shows the panel and locks the menu.
' cmdOK_Click_1 then validates through CheckData and writes through an ADODB recordset on strconn,
' and OK or Cancel return mStatus to "Normal". Grid reads go through QueryMarket, which uses
' SqlClient on strconnDG and rebuilds the grid after every write or search.
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility.VB6

Public Class frmGiayUyQuyen
    Private MarketLanh As Boolean = False
    ''' <summary>
    ''' Row index of the grid's current row, recorded by dgdMarket_CellContentClick before it checks
    ''' for an Approve click.
    ''' </summary>
    Dim index As Integer = 0
    ''' <summary>
    ''' Shared recordset opened and closed inside ApproveMarket and DeleteRow; their error handlers
    ''' pass it to CloseRecordset so it is not left open after a failure.
    ''' </summary>
    Dim rsMarketList As New ADODB.Recordset
    ''' <summary>
    ''' "Normal", "Add" or "Edit". Menu actions act only in "Normal", and cmdOK_Click_1 saves only
    ''' in "Add" or "Edit".
    ''' </summary>
    Dim mStatus As String
    ''' <summary>
    ''' Filter text restored from user settings on load and replaced by the Search dialog's query,
    ''' which is appended to the grid SQL.
    ''' </summary>
    Dim mFilter As String
    ''' <summary>
    ''' Set True after a successful save or soft delete; nothing in this class reads it back.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' Id of the record being edited. Add resets it to the placeholder id, which the save query
    ''' excludes, so saving from Add always inserts.
    ''' </summary>
    Public mGiayUyQuyenID As String
    Dim mStatusDest As String
    Dim mDestinationID As String
    ''' <summary>
    ''' oTable receives the table that QueryMarket binds to the grid.
    ''' </summary>
    Public oTable, oTableDest As DataTable
    Public ds As New DataSet
    ''' <summary>
    ''' Column names here are the grid column names that RefreshData, ApproveMarket, DeleteRow and
    ''' smnuEdit_Click read cells by (so, ten, Approve, Editable, giayuyquyenID and so on), so
    ''' renaming one breaks those lookups.
    ''' </summary>
    Private Const strMarketSelect As String = _
                 "SELECT GiayuyquyenID, ten,so, customername ,diachi,masothue,billno,billnophu,tu,den,chuyenbay,ngaychuyenbay,trongluong,sokien,loaihang,hethan,weightcharge, Approve, Continued, Editable, UserId, Updatetime "
    Private Const strMarketOrder1 As String = " ORDER BY MarketCode  Desc "
    Private Const strMarketOrder2 As String = " ORDER BY UpdateTime Desc "
    ''' <summary>
    ''' Returns True except in Add mode when the number is blank or already used by an active
    ''' record. Each failed check shows its own message, so both messages can appear. Edit mode is
    ''' not validated.
    ''' </summary>
    Private Function CheckData() As Boolean
        On Error GoTo ErrorHandler
        CheckData = True
        Dim ErrMsg As String = ""
        If mStatus = "Add" Then
            If mStatus = "Add" Then
                If txtso.Text = "" Then
                    CheckData = False
                    DisplayMessage(True, "Số giấy ủy quyền không hợp lệ", "", vbExclamation)
                End If
                Dim str As String
                Dim rs As New ADODB.Recordset
                str = "SELECT * "
                str = str & "FROM giayuyquyen "
                ' Single quotes are doubled so the typed number stays inside the SQL literal. Only
                ' Continued=1 rows count, so the number of a soft-deleted record can be reused.
                str = str & "WHERE so = '" & txtso.Text.Replace("'", "''") & "' And Continued=1"
                ' ADO arguments 2, 3, 1 are a dynamic cursor, optimistic locking and a text
                ' command; the other recordsets in this form open the same way.
                rs.Open(str, strconn, 2, 3, 1)
                If Not rs.EOF Then
                    CheckData = False
                    DisplayMessage(True, "Số giấy ủy quyền đã có, xin chon lại", "", vbExclamation)
                End If
                rs.Close()
            End If
        End If
        If ErrMsg <> "" Then
            DisplayMessage(True, ErrMsg, "", vbExclamation)
        End If
        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Function
    ''' <summary>
    ''' Searches the grid through FindCombo, using txtMarket's text and the column chosen in
    ''' cboFind. It does nothing when either is empty.
    ''' </summary>
    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click

        On Error GoTo ErrorHandler
        Dim mFilter As String
        mFilter = MakeFilter(txtMarket.Text, " ")
        If (txtMarket.Text.Trim = "") Or (FindValueID(cboFind, cboFind.Text.Trim) = "") Then
            Exit Sub
        Else
            FindCombo(txtMarket.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdMarket)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))

    End Sub
    ''' <summary>
    ''' Resets the status fields and selects the placeholder id. It then styles the grid, builds the
    ''' search-column list from the grid and restores the last search column and filter from user
    ''' settings. Finally it fills both combos and sizes the form.
    ''' </summary>
    Private Sub frmListMarket_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler

        mStatus = "Normal"
        mStatusDest = "Normal"
        blnUpdated = False
        mGiayUyQuyenID = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = Cursors.WaitCursor
        'Load the defaults

        SetDefaultGrid(dgdMarket, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        LoadComboFind(cboFind, dgdMarket)
        cboFind.Text = objUserSetting.GetCParm("frmListMarket.cboFind", "Market")
        mFilter = objUserSetting.GetCParm("frmListMarket.mFilter")
        ' Per-form profile settings are read for every profile except the one named here.
        If gOptCurProfile <> "CALTEZA_IOB" Then
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If

        UpdateFrame()

        QueryCombo()
        QueryCombobILL()
        ReFormat()
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = Cursors.Default
        ' ReFormat runs again after the proportional sizing, so the final position and size follow
        ' frmMain's client area unless the form is minimized.
        ReFormat()
        Me.BackColor = gMaunen
        Me.fraUpdate.BackColor = gMauFra
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Private Sub frmListMarket_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Reuses the unwired cmdCancel_Click to re-enable the menu and return mStatus to "Normal" when
    ''' the form closes.
    ''' </summary>
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo errHandler
        cmdCancel_Click(eventSender, eventArgs)
        ReFormat()
        Exit Sub
errHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Selects strMarketSelect's columns from giayuyquyen, keeping active rows plus the
    ''' placeholder-id row. argCriteria is appended unchanged, so it must begin with its own
    ''' connector. The index argument is not used. Because AND binds tighter than OR, appending "
    ''' AND so='X'" narrows only the Continued = 1 branch, and the placeholder-id row still matches.
    ''' </summary>
    Private Function MakeQueryMarket(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        MakeQueryMarket = strMarketSelect
        MakeQueryMarket = MakeQueryMarket & "From giayuyquyen"
        MakeQueryMarket = MakeQueryMarket & " WHERE (giayuyquyenID = '{00000000-0000-0000-0000-000000000000}') "
        MakeQueryMarket = MakeQueryMarket & "OR ("
        MakeQueryMarket = MakeQueryMarket & "Continued = 1 "
        MakeQueryMarket = MakeQueryMarket & ") "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return MakeQueryMarket & argCriteria
        Else
            Return MakeQueryMarket
        End If
        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
        ' On error the partly built SQL is returned, so QueryMarket may still run it.
        Return MakeQueryMarket
    End Function
    ''' <summary>
    ''' Counts every row in the table, soft-deleted ones included, so the number keeps growing after
    ''' deletes. smnuAdd_Click uses it to propose a new record number.
    ''' </summary>
    Function CodeMarket() As Integer
        Dim rs As New ADODB.Recordset
        rs.Open("select Count(*) as CountNo from giayuyquyen ", strconn, 2, 3, 1)
        CodeMarket = rs("CountNo").Value
        rs.Close()
    End Function
    ''' <summary>
    ''' Works only in Normal mode with the Add right. It opens the edit panel, locks the menu, sets
    ''' the placeholder id so the save inserts, and proposes a number.
    ''' </summary>
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrorHandler
        If mStatus = "Normal" And UserRightForm.UserRight("frmListGiayUyquyen", "Add") Then
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mGiayUyQuyenID = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
            txtMarket.Text = txtMarket.Text

            ' Proposed number is "UQ", then the row count, then the four-digit year from
            ' uniqueidentifier.Getdate(); with 41 rows it is "UQ41" followed by that year.
            txtso.Text = "UQ" + CodeMarket().ToString & CDate(uniqueidentifier.Getdate()).Year.ToString

        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Flips the Approve flag of the grid's current row. Rows whose Editable cell is false, or
    ''' users without the Approve right, are refused. The grid is then reloaded.
    ''' </summary>
    Public Sub ApproveMarket()
        On Error GoTo ErrorHandler
        Dim strApprove As String
        Dim blnApprove As Boolean
        Dim index As Integer
        index = dgdMarket.CurrentRow.Index
        If (Not dgdMarket.Item("Editable", index).Value) Or _
            (Not UserRightForm.UserRight("frmgiayuyquyen", "Approve")) Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
            QueryMarket("", 1, index)
        Else
            ' The row is reread by id, so the flag is flipped from its stored value rather than
            ' from the grid cell.
            strApprove = "Select * from giayuyquyen where giayuyquyenID= " & "'" & dgdMarket.Item("giayuyquyenID", index).Value.ToString & "'"

            rsMarketList.Open(strApprove, strconn, 2, 3, 1)
            blnApprove = Not rsMarketList("Approve").Value
            rsMarketList.Update("Approve", blnApprove)
            rsMarketList.Close()
        End If

        ' Location 0 means QueryMarket selects no row, so the selection is not restored after the
        ' toggle.
        QueryMarket("", 1, 0)

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
        CloseRecordset(rsMarketList)
    End Sub
    ''' <summary>
    ''' Soft-deletes one grid row by setting continued to 0, which drops it from MakeQueryMarket's
    ''' Continued = 1 filter. Approved rows, non-editable rows and users without the Delete right
    ''' are refused before the confirmation. The grid is not reloaded here, so callers must requery.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrorHandler

        Dim rs As New ADODB.Recordset
        Dim strSql As String
        ' Each flag is checked only when the grid has a cell for it.
        If Not IsNothing(dgdMarket.Item("Approve", index)) Then
            If dgdMarket.Item("Approve", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
                Exit Sub
            End If
        End If
        If Not IsNothing(dgdMarket.Item("Editable", index)) Then
            If Not dgdMarket.Item("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
                Exit Sub
            End If
        End If
        If Not UserRightForm.UserRight("frmgiayuyquyen", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
            Exit Sub
        End If
        Dim strMessage As String
        strMessage = "Delete the MarketCode: " & dgdMarket.Item("so", index).Value.ToString
        ' Nothing is written unless the user confirms with OK.
        If ConfirmMessage(True, strMessage) = ConfirmDlgButton.OK Then
            strSql = "Select * from giayuyquyen where giayuyquyenID= " & "'" & dgdMarket.Item("giayuyquyenID", index).Value.ToString & "'"
            rsMarketList.Open(strSql, strconn, 2, 3, 1)
            rsMarketList.Fields("continued").Value = 0
            rsMarketList.Update(, )
            rsMarketList.Requery()
            rsMarketList.Close()

            blnUpdated = True
        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
        CloseRecordset(rsMarketList)
    End Sub
    ''' <summary>
    ''' Deletes every selected row through DeleteRow. DeleteRow does not reload the grid, so the
    ''' SelectedRows indexes stay valid through the loop. The grid is reloaded once at the end.
    ''' </summary>
    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        Dim RowsSelected As Integer
        Dim ix As Integer
        RowsSelected = dgdMarket.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If RowsSelected = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", vbExclamation)
            Exit Sub
        End If

        RowsSelected = dgdMarket.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If RowsSelected > 0 Then
            Dim sb As New System.Text.StringBuilder
            For ix = 0 To RowsSelected - 1
                DeleteRow(dgdMarket.SelectedRows.Item(ix).Index)
            Next
        End If

        QueryMarket("", 1, 0)

    End Sub
    ''' <summary>
    ''' Opens the edit panel for the grid's current row, which need not be the selected one. It
    ''' needs Normal mode, an unapproved and editable row, and the Edit right. The grid is disabled
    ''' so the current row cannot change while the panel is open.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrorHandler

        Dim blnApprove, blnEditable As Boolean
        Dim RowsSelected As Integer
        Dim cr As Integer
        RowsSelected = dgdMarket.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If RowsSelected = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", vbExclamation)
            Exit Sub
        End If
        If dgdMarket.Rows.Count > 0 Then
            cr = dgdMarket.CurrentRow.Index
        Else
            Exit Sub
        End If

        If cr < 0 Then Exit Sub
        blnApprove = dgdMarket.Item("Approve", cr).Value
        blnEditable = dgdMarket.Item("Editable", cr).Value
        If mStatus = "Normal" And Not blnApprove And blnEditable And UserRightForm.UserRight("frmgiayuyquyen", "Edit") Then
            ' ReFormat below recomputes the grid height from the now-visible panel, so this height
            ' holds only while the form is minimized.
            dgdMarket.Height = 306
            dgdMarket.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mGiayUyQuyenID = dgdMarket.Item("giayuyquyenID", cr).Value.ToString
            mStatus = "Edit"
            reText(mStatus)

            ' Loads the row into the panel fields. Setting the customer combo text fires its
            ' TextChanged lookup, which refills the address and tax code from the customer table.
            RefreshData(cr)

        Else
            DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", vbExclamation)
        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Sets the window title for the given status; any other value leaves the title unchanged. The
    ''' parameter hides the field of the same name.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Danh sách giấy ủy quyền Hàng không"
        ElseIf mStatus = "Edit" Then
            Me.Text = "Danh sách giấy ủy quyền Hàng không  -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Danh sách giấy ủy quyền Hàng không -> Add."
        End If
    End Sub

    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrorHandler
        mStatus = "Normal"
        Me.Close()
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Runs MakeQueryMarket's SQL through SqlClient into a fresh local DataSet and binds its table
    ''' to the grid and oTable. It re-enables a disabled grid and warns when no rows come back. A
    ''' location greater than 0 selects that row. Rows are renumbered at the end.
    ''' </summary>
    Private Sub QueryMarket(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim YeuCauTruyVan As String
        Dim Conn As SqlClient.SqlConnection
        Conn = New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim da As SqlClient.SqlDataAdapter
        Dim Cmd As SqlClient.SqlCommand
        ' A criteria of Nothing is treated as no criteria.
        If IsNothing(argCriteria) Then
            YeuCauTruyVan = MakeQueryMarket(, 1)
        Else
            YeuCauTruyVan = MakeQueryMarket(argCriteria, index)
        End If
        Conn.Open()
        Cmd = New SqlClient.SqlCommand(YeuCauTruyVan, Conn)
        da = New SqlClient.SqlDataAdapter(Cmd)
        Me.Cursor = Cursors.WaitCursor
        da.Fill(ds, "MarketList")
        Conn.Close()

        oTable = ds.Tables(0)

        dgdMarket.DataSource = ds.Tables("MarketList")
        If dgdMarket.Enabled = False Then dgdMarket.Enabled = True
        Me.Cursor = Cursors.Default

        If dgdMarket.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", vbExclamation)
        End If
        ' Row 0 is never explicitly selected, so callers pass 0 to mean no selection. With 10
        ' rows, location 3 selects row 3 and moves the current cell to its column 1.
        If location > 0 And location < dgdMarket.Rows.Count And dgdMarket.Rows.Count > 0 Then
            dgdMarket.Rows.Item(location).Selected = True
            dgdMarket.CurrentCell = dgdMarket.Rows(location).Cells(1)
        End If
        Call InsertAutoNumberToGrid(dgdMarket)
        Exit Sub
ErrorHandler:
        ' Closes the connection if the fill failed while it was open.
        If Not IsNothing(Conn) Then Conn.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrorHandler

        MenuStrip.Enabled = argVisible

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Private Sub UpdateFrame()
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Places the form under frmMain's menu and tool strip at full width, then divides the height
    ''' between the grid and the edit panel. For a height of 600 and a width over 610, the grid is
    ''' 600-60-(panel height+35) with the panel visible, or 600-60-40=500 with it hidden. The panel
    ''' sits directly under the grid, and OK and Cancel are right-aligned in it.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrorHandler

        ' Sizing is skipped while minimized.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8

        If Me.Width > 610 Then
            dgdMarket.Height = Me.Height - 60 - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40)
        Else
            dgdMarket.Height = Me.Height - 110 - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40)
        End If
        fraUpdate.Width = Me.Width - 30
        fraUpdate.Top = dgdMarket.Height + dgdMarket.Top
        cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10
        cmdOK.Left = cmdCancel.Left - cmdOK.Width - 10

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Toggles approval only for a click in the Approve column on the current row. A column index
    ''' below 0 is not a cell.
    ''' </summary>
    Private Sub dgdMarket_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdMarket.CellContentClick
        index = dgdMarket.CurrentRow.Index
        On Error GoTo ErrorHandler
        Dim ColIndex, RowIndex As Integer
        ColIndex = e.ColumnIndex
        RowIndex = e.RowIndex
        If ColIndex < 0 Then Exit Sub

        If UCase(dgdMarket.Columns(ColIndex).Name) = "APPROVE" And dgdMarket.CurrentCellAddress.Y = index Then
            ApproveMarket()
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Sorting reorders rows, so the row numbers are rewritten after every header click. Errors are
    ''' ignored.
    ''' </summary>
    Private Sub dgdMarket_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdMarket.ColumnHeaderMouseClick
        On Error GoTo ErrorHandler
        Call InsertAutoNumberToGrid(dgdMarket)
        Exit Sub
ErrorHandler:
    End Sub
    ''' <summary>
    ''' The Delete key follows the same path as the Delete menu and reloads the grid even when no
    ''' row is selected.
    ''' </summary>
    Private Sub dgdMarket_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdMarket.KeyDown
        Dim RowsSelected As Integer
        Dim ix As Integer
        RowsSelected = dgdMarket.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If e.KeyCode = Keys.Delete Then
            If RowsSelected > 0 Then
                Dim sb As New System.Text.StringBuilder
                For ix = 0 To RowsSelected - 1
                    DeleteRow(dgdMarket.SelectedRows.Item(ix).Index)
                Next
            End If
            QueryMarket("", 1, 0)
        End If
    End Sub
    ''' <summary>
    ''' Text that matches no search-column entry exactly is replaced by the first entry's value.
    ''' </summary>
    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        If cboFind.FindStringExact(cboFind.Text) = -1 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = CType(cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub
    ''' <summary>
    ''' Copies one grid row into the edit fields by column name. DBNull cells become empty text
    ''' through ToString.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrorHandler
        txtso.Text = dgdMarket.Item("so", index).Value.ToString
        txttieude.Text = dgdMarket.Item("ten", index).Value.ToString
        cboCustomerName.Text = dgdMarket.Item("customername", index).Value.ToString
        txtDiachi.Text = dgdMarket.Item("diachi", index).Value.ToString
        txtmasothue.Text = dgdMarket.Item("masothue", index).Value.ToString
        cbobillno.Text = dgdMarket.Item("billno", index).Value.ToString
        txtbillnophu.Text = dgdMarket.Item("billnophu", index).Value.ToString
        txttu.Text = dgdMarket.Item("tu", index).Value.ToString
        txtden.Text = dgdMarket.Item("den", index).Value.ToString
        txtsochuyenbay.Text = dgdMarket.Item("chuyenbay", index).Value.ToString
        txtNgaychuyenbay.Text = dgdMarket.Item("ngaychuyenbay", index).Value.ToString
        txttrongluong.Text = dgdMarket.Item("trongluong", index).Value.ToString
        txtKien.Text = dgdMarket.Item("sokien", index).Value.ToString
        txtloaihang.Text = dgdMarket.Item("loaihang", index).Value.ToString
        txthethan.Text = dgdMarket.Item("hethan", index).Value.ToString
        txttrongluongtinhcuoc.Text = dgdMarket.Item("weightcharge", index).Value.ToString
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Private Sub frmListMarket_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    ''' <summary>
    ''' Not tied to the button. FormClosed calls it, and unlike cmdCancel_Click_1 it leaves the
    ''' panel's visibility alone.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrorHandler
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdMarket.Enabled = True
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' After ShowForm, a strQuery of "Cancel" leaves the grid as is. Any other text becomes mFilter
    ''' and is appended, after two spaces, to the grid query.
    ''' </summary>
    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = Me.Name
            ShowForm(frmFilter, 1, Me)
            If Not frmFilter.strQuery = "Cancel" Then
                Me.mFilter = frmFilter.strQuery
                QueryMarket("  " & mFilter)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub
    ''' <summary>
    ''' The menu is locked during the export and unlocked again on both success and error.
    ''' </summary>
    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdMarket.RowCount > 0 Then
                Call SetMenu(False)
                Call ExportXls.ExportExecel(dgdMarket, Me)
                Call SetMenu(True)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
            Call SetMenu(True)
        End Try
    End Sub


    ''' <summary>
    ''' Fills cboCustomerName with active customers sorted by company, with Customer_id as the value
    ''' and Company as the shown text.
    ''' </summary>
    Public Sub QueryCombo()
        Try
            Dim ValueField As String
            Dim strSQL As String
            Dim ListField As String


            ValueField = "Customer_id"
            ListField = "Company"
            strSQL = "Select Customer_id, " & " company" & " From customer " & " where continued=1 Order By company"

            loadDataToObject_(Me.cboCustomerName, strSQL, ValueField, ListField)

        Catch Ex As Exception
            MsgBox(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cbobillno with active bill numbers in order, with blib_id as the value.
    ''' </summary>
    Public Sub QueryCombobILL()
        Try
            Dim ValueField As String
            Dim strSQL As String
            Dim ListField As String


            ValueField = "blib_id"
            ListField = "blib_no"
            strSQL = "Select blib_id, " & "blib_no" & " From billofladingib" & " where continued=1 Order By blib_no"

            loadDataToObject_(Me.cbobillno, strSQL, ValueField, ListField)

        Catch Ex As Exception
            MsgBox(Ex)
        End Try
    End Sub


    ''' <summary>
    ''' Saves the edit panel. It looks for the active record with mGiayUyQuyenID, leaving out the
    ''' placeholder id. An Add, or an Edit whose row is no longer active, reaches EOF and inserts a
    ''' row under a new id; otherwise the row is updated in place. All fields are written as their
    ''' raw control text.
    ''' </summary>
    Private Sub cmdOK_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim index As Integer
        On Error GoTo ErrorHandler


        Dim str As String
        Dim rs As New ADODB.Recordset
        Dim mID As String

        If dgdMarket.Rows.Count > 0 Then
            ' The current row index is taken before the save so the reload can select the same
            ' position again.
            index = dgdMarket.CurrentRow.Index
        End If

        If CheckData() Then
            If mStatus = "Add" Or mStatus = "Edit" Then
                str = "SELECT * "
                str = str & "FROM giayuyquyen "
                str = str & "WHERE giayuyquyenID = '" & mGiayUyQuyenID & "' AND giayuyquyenid <> '{00000000-0000-0000-0000-000000000000}' and continued=1 "
                rs.Open(str, strconn, 2, 3, 1)

                With rs
                    If rs.EOF Then
                        .AddNew()
                        .Fields("giayuyquyenID").Value = uniqueidentifier.NewId()
                    End If
                    mID = .Fields("giayuyquyenID").Value
                    .Fields("so").Value = txtso.Text
                    .Fields("ten").Value = txttieude.Text
                    .Fields("customername").Value = cboCustomerName.Text
                    .Fields("diachi").Value = txtDiachi.Text
                    .Fields("masothue").Value = txtmasothue.Text
                    .Fields("billno").Value = cbobillno.Text
                    .Fields("billnophu").Value = txtbillnophu.Text
                    .Fields("tu").Value = txttu.Text
                    .Fields("den").Value = txtden.Text
                    .Fields("chuyenbay").Value = txtsochuyenbay.Text
                    .Fields("ngaychuyenbay").Value = txtNgaychuyenbay.Text
                    .Fields("trongluong").Value = txttrongluong.Text
                    .Fields("sokien").Value = txtKien.Text
                    .Fields("loaihang").Value = txtloaihang.Text
                    .Fields("hethan").Value = txthethan.Text
                    .Fields("weightcharge").Value = txttrongluongtinhcuoc.Text

                    .Update()
                End With
                rs.Close()

                dgdMarket.Enabled = True

                If mStatus = "Edit" Then
                    QueryMarket("", 1, index)
                Else
                    ' MakeQueryMarket ignores the second argument, so both branches run the same
                    ' query.
                    QueryMarket("", 15, index)
                End If

                fraUpdate.Visible = False
                ReFormat()
                SetMenu(True)
                mStatus = "Normal"
                blnUpdated = True

            End If
        End If


        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Hides the panel before ReFormat so the grid gets back the full height. It then unlocks the
    ''' menu and returns to Normal.
    ''' </summary>
    Private Sub cmdCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrorHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdMarket.Enabled = True
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Looks up the first customer whose company contains the typed text, for example "An" matches
    ''' any name containing it. That customer's address and tax code fill the panel. With no match,
    ''' a notice dialog opens.
    ''' </summary>
    Private Sub cboCustomerName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCustomerName.Leave


        Dim dset As New DataSet
        Dim str As String
        str = "select * from customer where company like N'%" & cboCustomerName.Text.Trim.Replace("'", "''") & "%' "
        dset = ReadDataSet(str)
        If dset.Tables(0).Rows.Count > 0 Then
            txtDiachi.Text = dset.Tables(0).Rows(0).Item("address").ToString
            txtmasothue.Text = dset.Tables(0).Rows(0).Item("taxcode").ToString
        Else
            Dim f As New frmThongbao
            f.txtnoidung.Text = "Xin kiểm tra lại dữ liệu khách hàng."
            f.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Same customer lookup, run when a list entry is picked.
    ''' </summary>
    Private Sub cboCustomerName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomerName.SelectedIndexChanged
        Dim dset As New DataSet
        Dim str As String
        str = "select * from customer where company like N'%" & cboCustomerName.Text.Trim.Replace("'", "''") & "%' "
        dset = ReadDataSet(str)
        If dset.Tables(0).Rows.Count > 0 Then
            txtDiachi.Text = dset.Tables(0).Rows(0).Item("address").ToString
            txtmasothue.Text = dset.Tables(0).Rows(0).Item("taxcode").ToString
        Else
            Dim f As New frmThongbao
            f.txtnoidung.Text = "Xin kiểm tra lại dữ liệu khách hàng."
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Skips the lookup while the combo has focus, so typing does not query on every keystroke.
    ''' Text set in code, as RefreshData does, still triggers it.
    ''' </summary>
    Private Sub cboCustomerName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomerName.TextChanged
        If cboCustomerName.Focused Then Exit Sub
        Dim dset As New DataSet
        Dim str As String
        str = "select * from customer where company like N'%" & cboCustomerName.Text.Trim.Replace("'", "''") & "%' "
        dset = ReadDataSet(str)
        If dset.Tables(0).Rows.Count > 0 Then
            txtDiachi.Text = dset.Tables(0).Rows(0).Item("address").ToString
            txtmasothue.Text = dset.Tables(0).Rows(0).Item("taxcode").ToString
        Else
            Dim f As New frmThongbao
            f.txtnoidung.Text = "Xin kiểm tra lại dữ liệu khách hàng."
            f.ShowDialog()
        End If
    End Sub



    Private Sub cbobillno_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobillno.Leave


    End Sub

    Private Sub cbobillno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobillno.SelectedIndexChanged

    End Sub

    Private Sub cbobillno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobillno.TextChanged


    End Sub

    ''' <summary>
    ''' Stores the so value of the first selected row in the global gSo, then opens the print form.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click

        If dgdMarket.Rows.Count = 0 Then Exit Sub

        Dim RowsSelected As Integer

        RowsSelected = dgdMarket.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If RowsSelected = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", vbExclamation)
            Exit Sub
        End If

        Dim f As New frmPrintGiayuyquyen
        Dim index As Integer
        Dim cr As Integer
        gSo = ""
        cr = dgdMarket.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If cr >= 1 Then
            index = dgdMarket.SelectedRows.Item(0).Index
        End If
        gSo = dgdMarket.Item("so", index).Value.ToString

        f.Show()

    End Sub

    ''' <summary>
    ''' Converts a cargo cell to a number. DBNull, Nothing or blank text gives 0, and any other text
    ''' must parse as a Double or the conversion throws.
    ''' </summary>
    Private Function CargoValue(ByVal v As Object) As Double
        If IsDBNull(v) OrElse IsNothing(v) OrElse v.ToString.Trim = "" Then Return 0
        Return CType(v.ToString, Double)
    End Function

    ''' <summary>
    ''' Fills the route, flight, date and goods fields from the active bill whose number matches
    ''' cbobillno. It then totals weight, piece count and chargeable weight over that bill's active
    ''' cargoib rows. An unknown bill number opens a notice dialog instead.
    ''' </summary>
    Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click

        Dim descriptionofgoods As String = ""
        Dim dset, dset1, dset2 As New DataSet
        Dim str As String
        Dim i As Integer
        str = "select * from billofladingIb where blib_no = '" & cbobillno.Text.Trim.Replace("'", "''") & "' and continued=1  "
        dset = ReadDataSet(str)
        Dim sum As Double = 0
        Dim amount As Double = 0
        Dim grossCharge As Double = 0
        If dset.Tables(0).Rows.Count > 0 Then
            txttu.Text = dset.Tables(0).Rows(0).Item("POL").ToString
            txtden.Text = dset.Tables(0).Rows(0).Item("POD").ToString
            txtsochuyenbay.Text = dset.Tables(0).Rows(0).Item("voyage").ToString
            ' Strips the midnight time suffix from the ETA's text form, so a date with no time
            ' shows only its date part.
            txtNgaychuyenbay.Text = dset.Tables(0).Rows(0).Item("ETA").ToString.Replace("12:00:00 AM", "")
            txtloaihang.Text = dset.Tables(0).Rows(0).Item("descriptionofgoods").ToString
            ' descriptionofgoods holds the bill's blib_id, which is the key that cargoib rows
            ' reference.
            str = "select blib_id from billofladingib where blib_no='" & cbobillno.Text.Trim.Replace("'", "''") & "' and continued=1 "
            dset2 = ReadDataSet(str)
            If dset2.Tables(0).Rows.Count > 0 Then
                descriptionofgoods = dset2.Tables(0).Rows(0).Item("blib_id").ToString
            End If
            If descriptionofgoods <> "" Then
                str = "select * from cargoib where blib_id='" & descriptionofgoods & "' and continued=1 "
                dset1 = ReadDataSet(str)
                If dset1.Tables(0).Rows.Count > 0 Then
                    ' Blank values count as 0 in the sums. For cargo rows of 100 and 250 with
                    ' grossunit KG, the weight field shows "350 KG".
                    For i = 0 To dset1.Tables(0).Rows.Count - 1
                        sum = sum + CargoValue(dset1.Tables(0).Rows(i).Item("grossweight"))
                        amount = amount + CargoValue(dset1.Tables(0).Rows(i).Item("amount"))
                        grossCharge = grossCharge + CargoValue(dset1.Tables(0).Rows(i).Item("grosscharge"))
                    Next
                    ' Units come from the first cargo row only, so rows with other units are added
                    ' as if they shared it.
                    txttrongluong.Text = sum.ToString & " " & dset1.Tables(0).Rows(0).Item("grossunit").ToString
                    txtKien.Text = amount.ToString & " " & dset1.Tables(0).Rows(0).Item("kind").ToString
                    txttrongluongtinhcuoc.Text = grossCharge.ToString & " " & dset1.Tables(0).Rows(0).Item("grossunit").ToString
                Else
                    ' A bill with no active cargo shows "0" in all three totals.
                    txttrongluong.Text = "0"
                    txtKien.Text = "0"
                    txttrongluongtinhcuoc.Text = "0"
                End If
            End If

        Else
            Dim f As New frmThongbao
            f.txtnoidung.Text = "Xin kiểm tra lại dữ liệu khách hàng."
            f.ShowDialog()
        End If


    End Sub
End Class

' Windows form for keeping records in the phieuyeucauxe table: a grid lists the rows, and an edit
' frame (fraUpdate) adds or changes one row at a time. Menu handlers set the shared mode in
' mStatus ("Normal", "Add" or "Edit"), show the frame and lock the grid and menu; cmdOK_Click or
' cmdCancel_Click then return the form to "Normal". Writes go through ADODB recordsets and
' commands on strconn, while the grid is refilled through QueryTerminal, which reads with
' ReadDataSet and reapplies the last search text kept in mFilter. The selected row can also be
' written into an Excel template and saved as a new workbook.
Imports ADODB
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Public Class frmPhieuyeucauxe
    ''' <summary>
    ''' Current mode of the form; handlers compare it against the exact strings "Normal", "Add" and
    ''' "Edit", so any other value makes Add, Edit and OK do nothing.
    ''' </summary>
    Dim mStatus As String = "Normal"
    ''' <summary>
    ''' Last criteria text returned by the search dialog, reused on every reload after save or menu
    ''' delete so the grid keeps its filter.
    ''' </summary>
    Dim mFilter As String
    Private Const strTerminalSelect As String = "SELECT TerminalID, Terminalname ,Code,Capacity,Freestorage, ValidOrder,Approve, Continued, Editable, UserId, Updatetime "
    Private Const strTerminalOrder1 As String = " ORDER BY TerminalName  Desc "
    Private Const strTerminalOrder2 As String = " ORDER BY UpdateTime Desc "
    ''' <summary>
    ''' Key of the row being edited; smnuEdit_Click copies it from the grid's id column and
    ''' cmdOK_Click looks the row up by it.
    ''' </summary>
    Dim mTerminalID As String = "{00000000-0000-0000-0000-000000000000}"
    Dim rsTerminalList As New Recordset
    ''' <summary>
    ''' Set to True after a successful save so other code holding this form can tell that data
    ''' changed.
    ''' </summary>
    Public blnUpdated As Boolean
    Public ds As New DataSet

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Cancel discards the frame's text without writing anything, then returns the grid and
        ' menu to Normal mode.
        On Error GoTo ErrorHandler

        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdterminal.Enabled = True

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Saves the frame's fields in Add or Edit mode and does nothing in Normal mode.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        On Error GoTo ErrorHandler
        Dim strSQL As String
        Dim ID As String
        Dim location As Integer
        Dim rs As New Recordset

        location = 0

        ' The grid row is remembered before the reload below replaces the data source, so the same
        ' position can be selected again afterwards.
        If mStatus = "Edit" Then location = dgdterminal.CurrentRow.Index


        If mStatus = "Add" Or mStatus = "Edit" Then
            strSQL = "SELECT * "
            strSQL = strSQL & "FROM phieuyeucauxe "
            strSQL = strSQL & "WHERE id = '" & Replace(mTerminalID, "'", "''") & "' AND id <> '{00000000-0000-0000-0000-000000000000}' "
            ' Dynamic cursor with optimistic locking makes the recordset updatable, which AddNew
            ' and Update below need.
            rs.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            With rs
                ' When the lookup finds no row, a new one is added and gets a fresh id; otherwise
                ' the found row is overwritten in place.
                If .EOF Then
                    .AddNew()
                    .Fields("id").Value = uniqueidentifier.NewId()

                End If
                ID = .Fields("id").Value
                ' Name, position, vehicle type and the three signer fields are trimmed and
                ' upper-cased, while the other fields are stored exactly as typed.
                .Fields("hovaten").Value = UCase(Trim(txthovaten.Text))
                .Fields("chucvu").Value = UCase(Trim(txtchucvu.Text))
                .Fields("bophan").Value = txtbophan.Text
                .Fields("loaixeyeucau").Value = UCase((Trim(txtloaixeyeucau.Text)))
                .Fields("nguoidicung").Value = txtnguoidicung.Text
                .Fields("mucdichsudungxe").Value = txtmucdichsudungxe.Text
                .Fields("giodi").Value = txtgiodi.Text
                .Fields("phutdi").Value = txtphutdi.Text
                .Fields("ngaydi").Value = txtngaydi.Text
                .Fields("giove").Value = txtgiove.Text
                .Fields("phutve").Value = txtphutve.Text
                .Fields("ngayve").Value = txtngayve.Text
                .Fields("hcns").Value = UCase(Trim(txthcns.Text))
                .Fields("truongbophan").Value = UCase(Trim(txttruongbophan.Text))
                .Fields("nguoiyeucau").Value = UCase(Trim(txtnguoiyeucau.Text))
                .Update()
            End With
            rs.Close()
            dgdterminal.Enabled = True
            fraUpdate.Visible = False
            ReFormat()
            SetMenu(True)
            ' Reload with the saved filter and reselect the remembered row; in Add mode location
            ' stays 0, and QueryTerminal ignores 0, so no row is reselected.
            QueryTerminal(mFilter, 1, location)
            mStatus = "Normal"
            blnUpdated = True
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Load resets mode and key, styles the grid through SetDefaultGrid with the shared colours and
    ''' font, and applies colours from the shared settings.
    ''' </summary>
    Private Sub frmTerminal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler

        mStatus = "Normal"
        blnUpdated = False
        SetDefaultGrid(dgdterminal, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        mTerminalID = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = Cursors.WaitCursor

        fraUpdate.Visible = False

        ' Saved layout settings are loaded for this form through objProfile for every profile
        ' except the one named here.
        If gOptCurProfile <> "CALTEZA_IOB" Then
            Call objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        ' These sizes are replaced soon after by ReFormat, which sets Top, Left, Height and Width
        ' from frmMain unless the form is minimized.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)

        Me.Cursor = Cursors.Default
        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra

        ReFormat()

        Exit Sub

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmTerminal_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Builds the grid's SELECT on phieuyeucauxe; the criteria text is appended directly after the
    ''' WHERE clause, so callers must supply a leading space and a joining keyword such as AND.
    ''' </summary>
    Private Function MakeQueryTerminal(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strSQL As String

        strSQL = " select * "
        strSQL = strSQL & " FROM phieuyeucauxe "
        strSQL = strSQL & " WHERE (id <> '{00000000-0000-0000-0000-000000000000}')  "

        ' An empty or Nothing criteria yields the base query alone.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            MakeQueryTerminal = strSQL & argCriteria
        Else
            MakeQueryTerminal = strSQL
        End If

        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Function
    End Function

    ''' <summary>
    ''' Add is allowed only from Normal mode; it locks the grid and menu, shows the frame and resets
    ''' mTerminalID to the same value set at load.
    ''' </summary>
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrorHandler

        If mStatus = "Normal" Then
            dgdterminal.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mTerminalID = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)

        Else
            ' Any mode other than Normal means an edit is already open, and this message is shown
            ' instead.
            DisplayMessage((True), IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Toggles the Approve flag of the current grid row, guarded by that row's Editable cell and
    ''' the user's "Approve" right for "frmTerminal".
    ''' </summary>
    Public Overloads Sub ApproveTerminal()
        On Error GoTo ErrorHandler

        Dim strApprove As String
        Dim ApproveData As Boolean
        Dim index As Integer

        index = dgdterminal.CurrentRow.Index
        'Check right Approve
        'Check editable


        If Not dgdterminal.Item("Editable", index).Value Or Not (UserRightForm.UserRight("frmTerminal", "Approve")) Then
            DisplayMessage((True), IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cấp Quyền."), "", MsgBoxStyle.Exclamation)
            QueryTerminal(mFilter, 1, index)
        Else
            'Read data

            strApprove = "Select * from Terminal where TerminalID= '" & Replace(dgdterminal.Item("TerminalID", index).Value.ToString, "'", "''") & "'"
            rsTerminalList.Open(strApprove, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            ' The stored flag is read and inverted, so each call flips it, for example True
            ' becomes False.
            ApproveData = Not rsTerminalList.Fields("Approve").Value
            rsTerminalList.Update("Approve", ApproveData)
            rsTerminalList.Close()
        End If
        QueryTerminal(mFilter, 1, index)
        Exit Sub

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub
    ''' <summary>
    ''' Deletes one row by its grid id after a confirmation naming the requester; answering anything
    ''' other than OK leaves the row in place.
    ''' </summary>
    Public Overloads Sub DeleteRow(ByVal index As Integer)
        'Delete with check option

        On Error GoTo ErrorHandler
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        Dim cmd As ADODB.Command = New ADODB.Command
        Dim FindString As String
        ' The prompt text is built from the nguoiyeucau cell so the user sees whose request is
        ' about to go.
        FindString = "Xóa phiếu yêu cầu xe của : " + dgdterminal.Item("nguoiyeucau", index).Value.ToString
        If ConfirmMessage((True), FindString) = MsgBoxResult.Ok Then  'Neu nguoi dung chon va to hop  
            cmd.let_ActiveConnection(strconn)
            cmd.CommandText = "delete from phieuyeucauxe where id= '" & Replace(dgdterminal.Item("id", index).Value.ToString, "'", "''") & "' "
            cmd.Execute(, , CommandTypeEnum.adCmdText)
        End If
        Exit Sub


ErrorHandler:

        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Each selected row is confirmed and deleted one at a time through DeleteRow, then the grid is
    ''' reloaded with the current filter.
    ''' </summary>
    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        Dim intCount As Integer
        Dim strUserName As String
        Dim strFields() As String
        Dim strValues() As String
        Dim i As Integer
        intCount = dgdterminal.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If intCount > 0 Then
            Dim sbMv As New System.Text.StringBuilder
            For i = 0 To intCount - 1
                DeleteRow((dgdterminal.SelectedRows(i).Index))
            Next
        End If
        QueryTerminal(mFilter, 1)

    End Sub

    ''' <summary>
    ''' Edit needs at least one row and a current row, and only starts from Normal mode.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrorHandler
        Dim index As Integer

        If dgdterminal.RowCount = 0 Then
            Call DisplayMessage((True), IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        index = dgdterminal.CurrentRow.Index

        If index < 0 Then Exit Sub

        If mStatus = "Normal" Then
            ' This fixed height is overwritten by ReFormat just below, which sizes the grid around
            ' the now visible frame.
            dgdterminal.Height = 306
            dgdterminal.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mTerminalID = dgdterminal.Item("id", index).Value.ToString
            mStatus = "Edit"
            reText(mStatus)

            ' Copies the chosen row into the text boxes so that cmdOK_Click writes back the values
            ' shown.
            RefreshData(index)
        Else
            DisplayMessage((True), IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' The parameter shadows the field of the same name, so the caption follows the argument; an
    ''' unknown value leaves the caption unchanged.
    ''' </summary>
    Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Phiếu yêu cầu xe "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Phiếu yêu cầu xe -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Phiếu yêu cầu xe -> Add."
        End If
    End Sub
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrorHandler
        Me.Close()
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Fills the grid from MakeQueryTerminal and optionally reselects a row; index is only passed
    ''' through to MakeQueryTerminal.
    ''' </summary>
    Private Sub QueryTerminal(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim cnadpt As New SqlClient.SqlConnection(strconnDG)
        Dim dstemp As New DataSet
        Dim strsql As String

        ' A Nothing criteria falls back to the unfiltered query; an empty string ends up there
        ' too, because MakeQueryTerminal treats it the same way.
        If IsNothing(argCriteria) Then
            strsql = MakeQueryTerminal("", 1)
        Else
            strsql = MakeQueryTerminal(argCriteria, index)
        End If


        dstemp = ReadDataSet(strsql)
        dgdterminal.DataSource = dstemp.Tables(0)
        ' Re-enables the grid here because Add and Edit disabled it and this reload ends those
        ' modes.
        If dgdterminal.Enabled = False Then dgdterminal.Enabled = True
        Me.Cursor = Cursors.Default
        If dgdterminal.RowCount = 0 Then
            DisplayMessage((True), IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MsgBoxStyle.Exclamation)
        End If

        ' The row is reselected only when 0 < location < row count; for example, with 5 rows,
        ' location 3 selects the fourth row, while 0 or 5 selects nothing new.
        If location > 0 And location < dgdterminal.Rows.Count And dgdterminal.Rows.Count > 0 Then
            dgdterminal.Rows(location).Selected = True
            ' The current cell is set on column 1 because making a row current needs a cell, not
            ' just a selected row.
            dgdterminal.CurrentCell = dgdterminal.Rows(location).Cells(1)

        End If
        ' Row numbers are written again after each reload because the new data source replaces the
        ' grid's rows.
        InsertAutoNumberToGrid(dgdterminal)
        Exit Sub

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub


    ''' <summary>
    ''' Enables or disables the whole menu bar so no other command can start while the frame is open
    ''' or during an export.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrorHandler

        MenuStrip.Enabled = argVisible

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Fits the form under frmMain's menu and toolbar and splits its height between the grid and
    ''' the edit frame.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrorHandler

        Dim ctrWidth As Integer


        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub ' ko cho resize va move khi minimize man hinh
        End If

        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0

        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8

        'datadgrid
        dgdterminal.Width = Me.Width - 50
        If Me.Width > 610 Then
            ' Example: form 800 wide and 600 high with a 200-high frame visible gives a grid of
            ' 600 - 60 - 235 = 305; with the frame hidden, the grid is 600 - 60 - 40 = 500.
            dgdterminal.Height = Me.Height - 60 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 35, 40)
        Else
            ' At 610 or narrower, a larger fixed margin is used, so a 600-high form with the frame
            ' hidden gets a 450-high grid.
            dgdterminal.Height = Me.Height - 110 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 5, 40)
        End If

        'full update

        fraUpdate.Width = Me.Width - 30
        ' The frame sits directly under the grid, so its position follows the grid height computed
        ' above.
        fraUpdate.Top = dgdterminal.Height + dgdterminal.Top
        'cmdOK
        cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10
        ' The buttons are right-aligned with 10-pixel gaps; for example, a 770-wide frame with
        ' 75-wide buttons puts Cancel at 685 and OK at 600.
        cmdOk.Left = cmdCancel.Left - cmdOk.Width - 10

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' A click on content in a column named Approve, in any letter case, toggles approval, but only
    ''' when the clicked cell is on the grid's current row.
    ''' </summary>
    Private Sub dgdterminal_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdterminal.CellContentClick

        On Error GoTo ErrorHandler
        If dgdterminal.RowCount = 0 Then
            Exit Sub
        End If

        Dim index As Integer
        Dim colIdx As Integer
        Dim rowIdx As Integer
        index = dgdterminal.CurrentRow.Index
        colIdx = e.ColumnIndex
        rowIdx = e.RowIndex

        If colIdx < 0 Then Exit Sub
        If UCase(Me.dgdterminal.Columns(colIdx).Name) = "APPROVE" And dgdterminal.CurrentCellAddress.Y = index Then

            ApproveTerminal()

        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Sorting by a header reorders rows, so the row numbers are rewritten to stay sequential.
    ''' </summary>
    Private Sub dgdterminal_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdterminal.ColumnHeaderMouseClick
        On Error GoTo ErrorHandler

        InsertAutoNumberToGrid(dgdterminal)

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' The Delete key runs the same per-row confirm and delete as the menu, but reloads with no
    ''' criteria, so the grid shows all rows afterwards.
    ''' </summary>
    Private Sub dgdterminal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdterminal.KeyDown
        Dim intCount As Integer
        Dim strUserName As String
        Dim strFields() As String
        Dim strValues() As String
        Dim i As Integer

        intCount = dgdterminal.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            If intCount > 0 Then
                Dim sbMv As New System.Text.StringBuilder
                For i = 0 To intCount - 1
                    DeleteRow((dgdterminal.SelectedRows(i).Index))
                Next
            End If

            QueryTerminal()

        End If
    End Sub
    ''' <summary>
    ''' Loads the grid row's cells into the edit boxes; the columns read here match the fields that
    ''' cmdOK_Click writes, so a save without changes rewrites the same values.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)


        On Error GoTo ErrorHandler
        txthovaten.Text = dgdterminal.Item("hovaten", index).Value.ToString
        txtbophan.Text = dgdterminal.Item("bophan", index).Value.ToString
        txtchucvu.Text = dgdterminal.Item("chucvu", index).Value.ToString
        txtloaixeyeucau.Text = dgdterminal.Item("loaixeyeucau", index).Value.ToString
        txtnguoidicung.Text = dgdterminal.Item("nguoidicung", index).Value.ToString
        txtmucdichsudungxe.Text = dgdterminal.Item("mucdichsudungxe", index).Value.ToString
        txtgiodi.Text = dgdterminal.Item("giodi", index).Value.ToString
        txtphutdi.Text = dgdterminal.Item("phutdi", index).Value.ToString
        txtngaydi.Text = dgdterminal.Item("ngaydi", index).Value.ToString
        txtgiove.Text = dgdterminal.Item("giove", index).Value.ToString
        txtphutve.Text = dgdterminal.Item("phutve", index).Value.ToString
        txtngayve.Text = dgdterminal.Item("ngayve", index).Value.ToString
        txthcns.Text = dgdterminal.Item("hcns", index).Value.ToString
        txttruongbophan.Text = dgdterminal.Item("truongbophan", index).Value.ToString
        txtnguoiyeucau.Text = dgdterminal.Item("nguoiyeucau", index).Value.ToString
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmTerminal_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
    End Sub

    ''' <summary>
    ''' Opens the shared filter dialog as a modal window; its strQuery is "Cancel" when the user
    ''' backs out, and any other text becomes the new filter.
    ''' </summary>
    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = Me.Name
            VB6.ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then

                mFilter = frmFilter.strQuery
                ' Leading spaces keep the filter text from joining onto the closing parenthesis of
                ' the base WHERE clause.
                Call QueryTerminal("  " & mFilter, 1, 0)

            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub

    ''' <summary>
    ''' The menu is disabled during export and enabled again on both success and error.
    ''' </summary>
    Private Sub ExportExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportExcelToolStripMenuItem.Click
        Try
            If dgdterminal.RowCount > 0 Then
                SetMenu(False)
                ExportXls.ExportExecel(dgdterminal, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
            SetMenu(True)
        End Try
    End Sub

    Private Sub txtValidOrder_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtFreeStorage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Errors from export are caught here and not reported further.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Try
            export()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills the phieuyeucauxe.xls template from the application folder with the current grid row,
    ''' and saves it under a new name in the user's documents folder.
    ''' </summary>
    Public Sub export()
        Try
            Dim headArray() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
            Dim ObExcel As Excel.Application
            ObExcel = New Excel.Application
            ' Excel is made visible before the workbook opens, so the user sees the filled form,
            ' and the workbook is left open after saving.
            ObExcel.Visible = True
            Dim exlbooks As Excel.Workbooks
            Dim exlbook As Excel._Workbook
            Dim exlSheets As Excel.Sheets
            Dim exlsheet As Excel._Worksheet
            Dim exlRange As Excel.Range
            Dim i As Integer
            Dim j As Integer
            Dim ds As New DataSet
            Dim k As Integer
            Dim BuffStr As String

            exlbooks = ObExcel.Workbooks
            BuffStr = StartupPath & "\phieuyeucauxe.xls"
            exlbook = exlbooks.Open(BuffStr)
            exlSheets = exlbook.Worksheets
            exlsheet = exlSheets("sheet1")
            ' Without a sheet named sheet1 the Excel instance is closed and nothing is saved.
            If exlsheet Is Nothing Then
                ObExcel.Quit()
                Exit Sub
            Else
                i = 9
                j = 2
                k = 25
                Dim dset As New DataSet

                Dim numbver As Integer = dgdterminal.CurrentRow.Index
                exlsheet.Range("c5").Value2 = dgdterminal.Item("hovaten", numbver).Value.ToString
                exlsheet.Range("c6").Value2 = dgdterminal.Item("chucvu", numbver).Value.ToString
                exlsheet.Range("c7").Value2 = dgdterminal.Item("bophan", numbver).Value.ToString

                exlsheet.Range("c9").Value2 = dgdterminal.Item("loaixeyeucau", numbver).Value.ToString
                exlsheet.Range("c10").Value2 = dgdterminal.Item("nguoidicung", numbver).Value.ToString
                exlsheet.Range("c11").Value2 = dgdterminal.Item("mucdichsudungxe", numbver).Value.ToString

                ' Hour, minute and date are joined into one cell; for example, giodi "8", phutdi
                ' "30" and ngaydi "x" give "8:30    Ngày :x".
                exlsheet.Range("c13").Value2 = dgdterminal.Item("giodi", numbver).Value.ToString & ":" & dgdterminal.Item("phutdi", numbver).Value.ToString & "    " & "Ngày :" & dgdterminal.Item("ngaydi", numbver).Value.ToString
                exlsheet.Range("c14").Value2 = dgdterminal.Item("giove", numbver).Value.ToString & ":" & dgdterminal.Item("phutve", numbver).Value.ToString & "    " & "Ngày :" & dgdterminal.Item("ngayve", numbver).Value.ToString

                ' The three signer names go on one row of the template, in columns B, E and H.
                exlsheet.Range("b19").Value2 = dgdterminal.Item("hcns", numbver).Value.ToString
                exlsheet.Range("e19").Value2 = dgdterminal.Item("nguoiyeucau", numbver).Value.ToString
                exlsheet.Range("h19").Value2 = dgdterminal.Item("truongbophan", numbver).Value.ToString

                ' The second-precision timestamp in the name means each export writes a new file
                ' and leaves the template unchanged.
                BuffStr = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Phieuyeucauxe " & Now.ToString("yyyyMMddHHmmss") & ".xls"
                exlbook.SaveAs(BuffStr, , , , , , Excel.XlSaveAsAccessMode.xlExclusive)

            End If
        Catch exp As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class

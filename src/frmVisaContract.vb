' Lists visa_contract rows joined to customer in a grid and lets the user add, edit, delete,
' approve, filter and export them. A string mode flag moves between "Normal", "Add" and "Edit":
' the add and edit menu handlers lock the grid, show the update panel and disable the menu, and
' cmdOK or cmdCancel return to "Normal". Saving goes through an ADODB recordset keyed by
' mContractID, while reading goes through QueryTerminal, which takes its SQL from
' MakeQueryTerminal, fills a DataSet through SqlClient and rebinds the grid. ReFormat must run
' after the panel's visibility changes, because the grid height is computed from it.
Imports Microsoft.VisualBasic.Compatibility.VB6

Public Class frmVisaContract
    ''' <summary>
    ''' Mode flag; add and edit can only start from "Normal", and reText maps each of the three
    ''' values to the window caption.
    ''' </summary>
    Dim mStatus As String = "Normal"
    ''' <summary>
    ''' Last criteria text returned by frmFilter; it stays Nothing until a search succeeds, and
    ''' QueryTerminal then builds an unfiltered query.
    ''' </summary>
    Dim mFilter As String
    ''' <summary>
    ''' Key that cmdOK looks up before saving; load and add mode reset it to this placeholder, and
    ''' edit mode sets it from the selected row.
    ''' </summary>
    Private mContractID As String = "{00000000-0000-0000-0000-000000000000}"
    ''' <summary>
    ''' Reused by ApproveTerminal, which opens and closes it within each call.
    ''' </summary>
    Dim rsTerminalList As New ADODB.Recordset
    ''' <summary>
    ''' Reset to False on load and set to True after each save made through cmdOK.
    ''' </summary>
    Public blnUpdated As Boolean
    Public oTable As DataTable
    Public ds As New DataSet
    Private Const strTerminalSelect As String = "SELECT chargesID, nhomdichvu ,Code,Capacity,Freestorage, ValidOrder,Approve, " & _
        "Continued, Editable, UserId, Updatetime "
    Private Const strTerminalOrder1 As String = " ORDER BY TerminalName  Desc "
    Private Const strTerminalOrder2 As String = " ORDER BY UpdateTime Desc "

    ''' <summary>
    ''' Leaves add or edit without writing anything; the panel is hidden before ReFormat so that the
    ''' grid gets back its full height.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo Err_
        fraUpdate.Visible = False
        Call ReFormat()
        Call SetMenu(True)
        mStatus = "Normal"
        Call reText(mStatus)
        dgdterminal.Enabled = True

        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Writes the panel fields to the row matching mContractID and then reloads the grid; nothing
    ''' happens unless the form is in Add or Edit mode.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        On Error GoTo Err_
        Dim rs As New ADODB.Recordset
        Dim location As Integer = 0
        Dim strSQL As String
        Dim ID As String


        ' The edited row index lets QueryTerminal reselect it after reloading; in Add mode it
        ' stays 0, which QueryTerminal treats as no selection.
        If mStatus = "Edit" Then
            location = dgdterminal.CurrentRow.Index
        End If

        If mStatus = "Add" Or mStatus = "Edit" Then
            strSQL = "SELECT * "
            strSQL = strSQL & "FROM visa_contract "
            strSQL = strSQL & "WHERE contractID = '" & mContractID & "'  "

            rs.Open(strSQL, strconn, 2, 3, 1)
            With rs

                ' When no row has this key, a new row is started and gets a fresh key here; ID
                ' then holds either the new key or the existing one.
                If .EOF Then
                    .AddNew()
                    .Fields("contractId").Value = uniqueidentifier.NewId
                End If
                ID = .Fields("contractId").Value

                ' The stored client id is the value FindValueID returns for the company text,
                ' wrapped in braces.
                .Fields("clientid").Value = "{" & Module_CALTEZA.FindValueID(cbocongty, cbocongty.Text) & "}"
                .Fields("ghichu").Value = Trim(txtghichu.Text)
                .Fields("sohopdong").Value = txtsohopdong.Text
                .Fields("ngayhopdong").Value = Trim(txtngayhopdong.Text)
                .Fields("namhopdong").Value = cbonamhopdong.Text
                ' If the write fails, Err_ shows the message and closes the recordset, and the
                ' form stays in its current mode with the panel open.
                .Update()
            End With
            rs.Close()

            dgdterminal.Enabled = True
            fraUpdate.Visible = False
            Call ReFormat()
            Call SetMenu(True)
            ' Passing mFilter keeps an active search applied after the save.
            Call QueryTerminal(mFilter, 1, location)
            mStatus = "Normal"

            blnUpdated = True

        End If

        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rs)
    End Sub

    ''' <summary>
    ''' Sets up the mode, grid style and panel, then fills cbocongty with customer companies, using
    ''' customer_id as the value member. Load does not fill the grid.
    ''' </summary>
    Private Sub frmTerminal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        On Error GoTo Err_
        Dim valuemember, textmember, SQL_String As String


        mStatus = "Normal"
        blnUpdated = False

        Call SetDefaultGrid(dgdterminal, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

        mContractID = "{00000000-0000-0000-0000-000000000000}"

        Cursor = Cursors.WaitCursor

        fraUpdate.Visible = False


        If gOptCurProfile <> "CALTEZA_IOB" Then
            Call objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        ' Sizes the form to 90% of the height and 85% of the width of ctrFrmMain (for example 800
        ' high gives 720), but ReFormat then recomputes its size from frmMain.
        Me.Height = CShort((ctrFrmMain.Height) * 0.9)
        Me.Width = CShort((ctrFrmMain.Width) * 0.85)

        Cursor = Cursors.Default

        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra

        Call ReFormat()
        cbocongty.Items.Clear()
        valuemember = "customer_id"

        textmember = "company"
        SQL_String = "Select  customer_id,company From customer order by company "

        loadDataToObject(cbocongty, SQL_String, valuemember, textmember)

        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmTerminal_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize


        On Error GoTo Err_
        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' The left join keeps contracts whose clientid matches no customer, with company left null.
    ''' The criteria go after "WHERE 1 = 1", so they must start with a connector: " AND sohopdong =
    ''' 'X1'" gives "... WHERE 1 = 1  AND sohopdong = 'X1'  order by dateupdate". Blank criteria add
    ''' no WHERE.
    ''' </summary>
    Private Function MakeQueryTerminal(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo Err_
        Dim strSql As String
        strSql = " select contractid,clientid,company,sohopdong,ngayhopdong,namhopdong,ghichu,Userupdate,Dateupdate  "
        strSql &= " FROM visa_contract left join customer on visa_contract.clientid=customer.customer_id "

        ' argCriteria must not be Nothing, because And evaluates both sides; QueryTerminal checks
        ' for this before calling.
        If Not IsNothing(argCriteria) And argCriteria.Trim <> "" Then strSql = strSql & " WHERE 1 = 1 " & argCriteria
        MakeQueryTerminal = strSql & "  order by dateupdate"


        Exit Function
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
        ' On error the SQL built so far is returned without its ORDER BY.
        MakeQueryTerminal = strSql
    End Function

    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo Err_

        If mStatus = "Normal" Then
            dgdterminal.Enabled = False
            fraUpdate.Visible = True
            Call ReFormat()
            Call SetMenu(False)
            ' Clears the key left over from an earlier edit before the panel is used for a new
            ' record.
            mContractID = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            Call reText(mStatus)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' Flips Approve on the Terminal row for the current grid row, but only if that row's Editable
    ''' cell is true and UserRight grants Approve on frmTerminal. The grid must have Editable and
    ''' TerminalID columns, or the error goes to Err_. Either way the grid is then reloaded.
    ''' </summary>
    Public Sub ApproveTerminal()
        On Error GoTo Err_
        Dim values As Boolean
        Dim location As Integer = Me.dgdterminal.CurrentRow.Index
        If (Not (dgdterminal.Item("Editable", location).Value) Or Not (UserRightForm.UserRight("frmTerminal", "Approve"))) Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cấp Quyền."), "", MsgBoxStyle.Exclamation)

            Call QueryTerminal(mFilter, 1, location)

        Else

            Dim Approve As String = "Select * from Terminal where TerminalID= '" & _
                dgdterminal.Item("TerminalID", location).Value.ToString() & "'"
            rsTerminalList.Open(Approve, strconn, 2, 3, 1)
            ' Reads the stored flag and writes its negation, so every call toggles it.
            values = Not rsTerminalList.Fields("Approve").Value

            rsTerminalList.Update("Approve", values)
            rsTerminalList.Close()

        End If

        Call QueryTerminal(mFilter, 1, location)
        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Asks for confirmation showing the row's sohopdong, then deletes the row by contractid. The
    ''' grid is not reloaded here; callers reload after their loop.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo Err_
        Dim rs As New ADODB.Recordset
        Dim cmd As New ADODB.Command
        Dim mTitle As String = "Delete the Contract: " + dgdterminal.Item("sohopdong", index).Value.ToString()
        Dim iret As MsgBoxResult

        iret = ConfirmMessage(True, mTitle)

        If iret = MsgBoxResult.Ok Then
            With cmd
                .ActiveConnection = strconn
                .CommandText = "delete from visa_contract where contractid= '" & dgdterminal.Item("contractid", index).Value.ToString() & "' "
                .Execute(, , 1)
            End With
        End If
        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' Deletes each selected row, asking for confirmation once per row. The grid is rebound only
    ''' after the loop, so the SelectedRows indices stay valid while it runs. This handler has no
    ''' error trap of its own, but DeleteRow has one.
    ''' </summary>
    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        Dim i As Integer
        Dim n As Integer = dgdterminal.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If n > 0 Then
            Dim sbldelete As System.Text.StringBuilder = New System.Text.StringBuilder
            For i = 0 To n - 1 Step 1
                DeleteRow(dgdterminal.SelectedRows(i).Index)
            Next i
        End If

        Call QueryTerminal(mFilter, 1)


    End Sub


    ''' <summary>
    ''' Needs at least one row and a current row, and works only from "Normal"; it loads the current
    ''' row into the panel through RefreshData.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click

        On Error GoTo Err_
        Dim location As Integer

        If dgdterminal.RowCount = 0 Then
            Call DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        location = dgdterminal.CurrentRow.Index

        If location < 0 Then
            Exit Sub
        End If

        If mStatus = "Normal" Then
            ' ReFormat recomputes the grid height just after, so 306 only stays in effect when the
            ' form is minimized and ReFormat exits early.
            dgdterminal.Height = 306
            dgdterminal.Enabled = False
            fraUpdate.Visible = True
            Call ReFormat()
            Call SetMenu(False)
            mContractID = dgdterminal.Item("contractid", location).Value.ToString()
            mStatus = "Edit"
            Call reText(mStatus)
            Call RefreshData(location)
        Else
            Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' The parameter shadows the field of the same name; any other value leaves the caption
    ''' unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Contract "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Contract -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Contract -> Add."
        End If
    End Sub

    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo Err_

        Me.Close()

        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' Fills a new local DataSet, which shadows the public ds field, into a table named
    ''' "TerminalList" and binds the grid to it; oTable is then pointed at the same table. The
    ''' connection is also closed on the error path.
    ''' </summary>
    Private Sub QueryTerminal(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo Err_
        Dim sqlConnect As New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim strSql As String
        If IsNothing(argCriteria) Then
            strSql = MakeQueryTerminal()
        Else
            strSql = MakeQueryTerminal(argCriteria, index)
        End If

        Dim myCommand As New SqlClient.SqlCommand(strSql, sqlConnect)
        Dim myAdapter As New SqlClient.SqlDataAdapter(myCommand)

        Cursor = Cursors.WaitCursor

        sqlConnect.Open()
        myAdapter.Fill(ds, "TerminalList")
        sqlConnect.Close()

        oTable = ds.Tables(0)
        dgdterminal.DataSource = ds.Tables("TerminalList")

        If Not dgdterminal.Enabled Then
            dgdterminal.Enabled = True
        End If

        Cursor = Cursors.Default
        If dgdterminal.RowCount = 0 Then
            Call DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MsgBoxStyle.Exclamation)

        End If
        ' Only positions greater than 0 are reselected, so row 0 never is: with location 3 and 10
        ' rows, row 3 is selected and its cell 1 becomes current.
        If ((location > 0) And (location < dgdterminal.Rows.Count) And (dgdterminal.Rows.Count > 0)) Then
            dgdterminal.Rows(location).Selected = True
            dgdterminal.CurrentCell = dgdterminal.Rows(location).Cells(1)
        End If

        Call InsertAutoNumberToGrid(Me.dgdterminal)
        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
        If sqlConnect IsNot Nothing Then sqlConnect.Close()
    End Sub

    ''' <summary>
    ''' argVisible is passed ByRef but is only read.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo Err_

        MenuStrip.Enabled = argVisible

        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Places the form below frmMain's menu and toolbar at full width, and sizes the grid around
    ''' the panel. Example: height 600, width 800, panel visible and 150 high gives a grid height of
    ''' 600-60-185=355; with the panel hidden it is 600-60-40=500. The panel sits directly under the
    ''' grid, with the buttons right-aligned and 10 px apart.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo Err_
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub


        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18

        Me.Left = 0

        Me.Height = (frmMain.Height) - 10 - Me.Top
        Me.Width = (frmMain.Width) - 8

        dgdterminal.Width = Me.Width - 20

        If Me.Width > 610 Then
            dgdterminal.Height = (Me.Height - 60) - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40)
        Else
            dgdterminal.Height = (Me.Height - 110) - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40)
        End If

        fraUpdate.Width = Me.Width - 30


        fraUpdate.Top = dgdterminal.Height + dgdterminal.Top

        cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10

        cmdOk.Left = cmdCancel.Left - cmdOk.Width - 10

        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    Private Sub dgdterminal_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdterminal.CellContentClick
        On Error GoTo Err_
        Dim columnIndex As Integer
        Dim rowIndex As Integer
        If dgdterminal.RowCount = 0 Then
            Exit Sub
        End If
        Dim location As Integer = Me.dgdterminal.CurrentRow.Index

        columnIndex = e.ColumnIndex
        rowIndex = e.RowIndex
        ' Clicks on the row header arrive with a negative column index and are ignored.
        If columnIndex < 0 Then
            Exit Sub
        End If
        ' Approval toggles only when the clicked column is named Approve, in any letter case, and
        ' the current cell is on the current row.
        If UCase(dgdterminal.Columns(columnIndex).Name) = "APPROVE" And dgdterminal.CurrentCellAddress.Y = location Then
            ApproveTerminal()
        End If

        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdterminal_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdterminal.ColumnHeaderMouseClick
        On Error GoTo Err_
        ' Row numbers are rewritten after a header click, because sorting reorders the rows.
        Call InsertAutoNumberToGrid(Me.dgdterminal)
        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Deletes the selected rows like smnuDelete, but then reloads with empty criteria, so the grid
    ''' shows all contracts whatever mFilter holds.
    ''' </summary>
    Private Sub dgdterminal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdterminal.KeyDown

        Dim i As Integer
        Dim n As Integer = dgdterminal.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            If n > 0 Then
                Dim sbldelete As System.Text.StringBuilder = New System.Text.StringBuilder
                For i = 0 To n - 1 Step 1
                    DeleteRow(dgdterminal.SelectedRows(i).Index)
                Next i
            End If
            Call QueryTerminal("", 1, 0)
        End If
    End Sub
    ''' <summary>
    ''' Copies the grid row into the panel; cbocongty is set by company text, which cmdOK later
    ''' turns back into an id through FindValueID.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo Err_

        txtghichu.Text = dgdterminal.Item("ghichu", index).Value.ToString()
        cbocongty.Text = dgdterminal.Item("company", index).Value.ToString()
        txtsohopdong.Text = dgdterminal.Item("sohopdong", index).Value.ToString()
        txtngayhopdong.Text = dgdterminal.Item("ngayhopdong", index).Value.ToString()
        cbonamhopdong.Text = dgdterminal.Item("namhopdong", index).Value.ToString()

        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub


    Private Sub frmTerminal_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub

    Private Sub smnuSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = Me.Name
            ' frmFilter returns "Cancel" in strQuery when dismissed, and the current filter is
            ' then kept; any other text replaces mFilter and is applied at once.
            ShowForm(frmFilter, 1, Me)

            If Not frmFilter.strQuery = "Cancel" Then
                mFilter = frmFilter.strQuery
                Call QueryTerminal("  " & mFilter, 1)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub

    Private Sub ExportExcelToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportExcelToolStripMenuItem.Click
        Try
            If dgdterminal.RowCount > 0 Then
                ' The menu is disabled during export and enabled again on both the success path
                ' and the error path.
                SetMenu(False)
                Call ExportXls.ExportExecel(dgdterminal, Me)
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

    Private Sub fraUpdate_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraUpdate.Enter

    End Sub
End Class

' Keeps rows of visa_details_contract_charges, each linking a contract from visa_contract to a
' charge from visa_charges with USD and VND amounts, an exchange figure, a service time and a
' note. The grid dgdterminal shows these rows, loaded by QueryTerminal through the SQL that
' MakeQueryTerminal builds, and the fraUpdate panel is the editor. mStatus drives the flow: it is
' Normal until the Add or Edit menu opens the panel, and cmdOK or cmdCancel then closes the panel,
' re-enables the menu and returns to Normal, with cmdOK writing the row and reloading first.
' mFilter, set by the search dialog, is reused by later reloads, and mdetails_contract_chargesID
' holds the key that cmdOK writes to.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Public Class frmApplyItemstoContract
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds Normal, Add or Edit; smnuAdd and smnuEdit open the editor only from Normal, and cmdOK
    ''' writes only in Add or Edit.
    ''' </summary>
    Private mStatus As String = "Normal"
    ''' <summary>
    ''' Extra WHERE text from the search dialog, passed back into QueryTerminal after saves and menu
    ''' deletes so that reloads keep the filter; the Delete key handler reloads without it.
    ''' </summary>
    Private mFilter As String
    ''' <summary>
    ''' Key of the row being edited: smnuEdit sets it from the grid, while Load and smnuAdd reset it
    ''' to this starting constant; cmdOK selects by this key and inserts a new row when nothing
    ''' matches.
    ''' </summary>
    Private mdetails_contract_chargesID As String = "{00000000-0000-0000-0000-000000000000}"
    ''' <summary>
    ''' Reused by ApproveTerminal, which opens and closes it within each call.
    ''' </summary>
    Private rsTerminalList As New ADODB.Recordset

    ''' <summary>
    ''' Cleared on Load and set True after each save in cmdOK; it is public, so other code can read
    ''' whether anything was written.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' Points at the table filled by the latest QueryTerminal call.
    ''' </summary>
    Public oTable As DataTable
    Public ds As New DataSet

    Private Const strTerminalSelect As String = "SELECT chargesID, nhomdichvu ,Code,Capacity,Freestorage, ValidOrder,Approve, Continued, Editable, UserId, Updatetime "
    Private Const strTerminalOrder1 As String = " ORDER BY TerminalName  Desc "
    Private Const strTerminalOrder2 As String = " ORDER BY UpdateTime Desc "


    ''' <summary>
    ''' Throws away the editor's changes without writing anything. The panel is hidden before
    ''' ReFormat runs so that the grid gets back its full height.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles cmdCancel.Click

        On Error GoTo ErrorHandler

        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdterminal.Enabled = True
        Exit Sub
ErrorHandler:
        ' no error is expected in this case!
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles cmdOk.Click
        On Error GoTo ErrorHandler

        Dim rs As New ADODB.Recordset
        Dim strSQL As String
        Dim strmandetails_contract_chargesID As String
        Dim lngLocation As Integer
        ' The row index is kept only for Edit so the reload can reselect that row; for Add it
        ' stays 0, which QueryTerminal treats as no reselection.
        lngLocation = 0
        If mStatus = "Edit" Then
            lngLocation = dgdterminal.CurrentRow.Index
        End If
        ' In the Normal state a click does nothing.
        If mStatus = "Add" Or mStatus = "Edit" Then
            strSQL = "SELECT * "
            strSQL = strSQL + "FROM visa_details_contract_charges "
            strSQL = strSQL + "WHERE details_contract_chargesID = ?  "
            Dim cmdSelect As New ADODB.Command
            cmdSelect.ActiveConnection = strconn
            cmdSelect.CommandText = strSQL
            cmdSelect.Parameters.Append(cmdSelect.CreateParameter("details_contract_chargesID", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, mdetails_contract_chargesID))
            ' Cursor type 2 is a dynamic cursor and lock type 3 is optimistic locking, so the
            ' recordset can be updated. One path serves both Add and Edit: an existing row is
            ' changed in place, and a missing one is added by AddNew.
            rs.Open(cmdSelect, , 2, 3)
            With rs
                If rs.EOF Then
                    .AddNew()
                    rs.Fields("details_contract_chargesId").Value = uniqueidentifier.NewId()
                End If

                ' Read after any AddNew, so it holds either the existing key or the one just
                ' generated.
                strmandetails_contract_chargesID = rs.Fields("details_contract_chargesId").Value


                ' FindValueID maps the combo's visible text back to the ID column loaded in Load,
                ' and the result is wrapped in braces to match the key's GUID text form. For
                ' example, a result X is stored as {X}.
                rs.Fields("chargesid").Value = "{" & FindValueID(cbotenphi, cbotenphi.Text) & "}"
                rs.Fields("contractid").Value = "{" & FindValueID(cbosohopdong, cbosohopdong.Text) & "}"
                rs.Fields("ghichu").Value = Trim(txtghichu.Text)
                ' Amounts are passed as typed text. If a value cannot be converted, control jumps
                ' to the handler, which shows the error and closes the recordset while leaving the
                ' editor open for correction.
                rs.Fields("currencyusd").Value = txtgiatienUSD.Text
                rs.Fields("currencyVND").Value = txtgiatienVND.Text
                rs.Fields("exchange").Value = Trim(txttigia.Text)
                rs.Fields("timeForService").Value = txtthoigiandichvu.Text
                .Update()
            End With
            rs.Close()
            ' The panel is hidden before ReFormat so the grid is sized without it. The grid is
            ' then reloaded with the saved filter and reselects the edited row.
            dgdterminal.Enabled = True
            fraUpdate.Visible = False
            ReFormat()
            SetMenu(True)
            QueryTerminal(mFilter, 1, lngLocation)
            mStatus = "Normal"
            reText(mStatus)
            blnUpdated = True
        End If
        Exit Sub
ErrorHandler:
        ' no error is expected in this case!
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rs)
    End Sub

    ''' <summary>
    ''' Resets state, styles the grid, sizes the form and fills both combos. The combos must be
    ''' filled before any Add or Edit, because cmdOK maps their text back to IDs.
    ''' </summary>
    Private Sub frmTerminal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles MyBase.Load


        On Error GoTo ErrorHandler
        mStatus = "Normal"
        blnUpdated = False

        '-------Set default color and Font
        SetDefaultGrid(dgdterminal, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        mdetails_contract_chargesID = "{00000000-0000-0000-0000-000000000000}"

        Me.Cursor = Cursors.WaitCursor
        fraUpdate.Visible = False


        Dim strColum As String
        Dim strSql As String
        Dim strColumView As String
        ' Saved profile settings are loaded for every profile name except CALTEZA_IOB.
        If gOptCurProfile <> "CALTEZA_IOB" Then
            Call Variable.objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        ' Starts the form at 90% of the main window's height and 85% of its width, so a height of
        ' 800 gives 720. ReFormat, called a few lines below, then resizes the form from frmMain
        ' unless it is minimized.
        Me.Height = CShort(Variable.ctrFrmMain.Height * 0.9)
        Me.Width = CShort(Variable.ctrFrmMain.Width * 0.85)
        Me.Cursor = Cursors.Default
        Me.BackColor = gMaunen

        fraUpdate.BackColor = gMauFra

        ReFormat()

        cbosohopdong.Items.Clear()
        strColumView = "contractid"
        strColum = "sohopdong"
        strSql = "Select  contractid,sohopdong From visa_contract order by sohopdong "
        loadDataToObject(cbosohopdong, strSql, strColumView, strColum)

        cbotenphi.Items.Clear()
        strColumView = "chargesid"
        strColum = "tenphi"
        ' Builds the charge text with the same nhomdichvu, spaced dash and tenphi expression that
        ' the grid query uses, so the text RefreshData copies from the grid matches a combo entry.
        strSql = "Select  chargesid,nhomdichvu + '   -   ' + tenphi as tenphi From visa_charges order by tenphi "
        loadDataToObject(cbotenphi, strSql, strColumView, strColum)

        Exit Sub
ErrorHandler:
        ' no error is expected in this case!
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmTerminal_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        ' no error is expected in this case!
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Left joins keep a details row in the result even when its contract or charge row is missing;
    ''' the names then come back empty. argCriteria is appended right after WHERE 1 = 1, so it has
    ''' to start with a connector: " AND sohopdong = 'A'" gives WHERE 1 = 1 AND sohopdong = 'A'.
    ''' </summary>
    Private Function MakeQueryTerminal(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        '------------Description: Create Query for Grid------------------

        On Error GoTo ErrorHandler

        Dim strQuery As String

        strQuery = " select details_contract_chargesID,visa_details_contract_charges.contractid,sohopdong,nhomdichvu + '   -   ' + tenphi as tenphi,visa_details_contract_charges.chargesid,currencyUSD,currencyVND,exchange,timeForService,visa_details_contract_charges.ghichu,visa_details_contract_charges.Userupdate,visa_details_contract_charges.Dateupdate  "
        strQuery = strQuery + " FROM visa_details_contract_charges left join visa_contract on visa_contract.contractid=visa_details_contract_charges.contractid left join visa_charges on visa_details_contract_charges.chargesid=visa_charges.chargesid  "
        ' And evaluates both sides, so Trim runs even on Nothing; QueryTerminal passes empty text
        ' in that case.
        If Not IsNothing(argCriteria) And argCriteria.Trim <> "" Then strQuery = strQuery & " WHERE 1 = 1 " & argCriteria
        ' Rows are returned with the oldest update first.
        strQuery = strQuery + "  order by visa_details_contract_charges.dateupdate"

        MakeQueryTerminal = strQuery
        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles smnuAdd.Click

        On Error GoTo ErrorHandler

        ' The grid is disabled so the selection cannot change while the editor is open, and the
        ' key is reset so that cmdOK takes the insert path.
        If mStatus = "Normal" Then
            dgdterminal.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mdetails_contract_chargesID = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", vbExclamation)
        End If
        Exit Sub
ErrorHandler:
        ' no error is expected in this case!
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Toggles the Approve flag in the Terminal table for the record whose TerminalID is in the
    ''' current grid row. It does so only when that row is Editable and the user holds the Approve
    ''' right on frmTerminal; otherwise it reports missing rights. In every case the grid is
    ''' reloaded at the same row.
    ''' </summary>
    Public Sub ApproveTerminal()
        Dim blnCurState As Boolean
        Dim lngLocation As Integer

        On Error GoTo ErrorHandler

        lngLocation = dgdterminal.CurrentRow.Index

        If Not dgdterminal("Editable", lngLocation).Value Or Not UserRightForm.UserRight("frmTerminal", "Approve") Then
            'Không có quyền thay đổi xác nhận, đọc lại shipment 
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cấp Quyền."), "", vbExclamation)
            QueryTerminal(mFilter, 1, lngLocation)
        Else
            'Đổi ngược giá trị Approve
            Dim SQLstr As String
            SQLstr = "Select * from Terminal where TerminalID= ?"
            Dim cmdApprove As New ADODB.Command
            cmdApprove.ActiveConnection = strconn
            cmdApprove.CommandText = SQLstr
            cmdApprove.Parameters.Append(cmdApprove.CreateParameter("TerminalID", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, dgdterminal("TerminalID", lngLocation).Value.ToString))
            rsTerminalList.Open(cmdApprove, , 2, 3)
            ' Writes the negation of the stored value, so each call flips it: True becomes False,
            ' and the next call makes it True again.
            blnCurState = Not rsTerminalList.Fields("Approve").Value
            rsTerminalList.Update("Approve", blnCurState)
            rsTerminalList.Close()
        End If

        QueryTerminal(mFilter, 1, lngLocation)

        Exit Sub
ErrorHandler:
        ' no error is expected in this case!
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Deletes one row by the key in grid row index after the user confirms it. The grid is not
    ''' refreshed here, so callers reload it afterwards.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrorHandler

        Dim rs As New ADODB.Recordset
        Dim cmd As New ADODB.Command
        Dim nResponse As Integer

        Dim strMsg As String

        strMsg = "Delete the Contract: " & dgdterminal.Item("sohopdong", index).Value

        nResponse = ConfirmMessage(True, strMsg)

        If nResponse = MsgBoxResult.Ok Then
            cmd.ActiveConnection = strconn
            cmd.CommandText = "delete from visa_details_contract_charges where details_contract_chargesID= ? "
            cmd.Parameters.Append(cmd.CreateParameter("details_contract_chargesID", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, dgdterminal.Item("details_contract_chargesID", index).Value.ToString))
            ' Option 1 runs the command as text.
            cmd.Execute(, , 1)
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Asks about and deletes each selected row one by one, then reloads with the saved filter.
    ''' DeleteRow leaves the grid untouched, so the selected indexes stay valid for the whole loop.
    ''' </summary>
    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        Dim nSelected As Integer = dgdterminal.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If nSelected > 0 Then
            Dim iCell As Integer
            Dim strmess As New System.Text.StringBuilder

            For iCell = 0 To nSelected - 1
                DeleteRow(dgdterminal.SelectedRows(iCell).Index)
            Next
        End If

        QueryTerminal(mFilter)

        Exit Sub
    End Sub
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles smnuEdit.Click

        On Error GoTo ErrorHandler

        Dim lngLocation As Integer

        ' An empty grid has no current row to read, so the method stops here with a message.
        If dgdterminal.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", vbExclamation)
            Exit Sub
        End If
        lngLocation = dgdterminal.CurrentRow.Index
        If lngLocation >= 0 Then
            ' The row's key goes into mdetails_contract_chargesID for cmdOK, and RefreshData
            ' copies the row into the editor fields.
            If mStatus = "Normal" Then
                ' This fixed height only lasts until ReFormat recomputes it two lines later,
                ' unless the form is minimized.
                dgdterminal.Height = 306
                dgdterminal.Enabled = False
                fraUpdate.Visible = True
                ReFormat()
                SetMenu(False)
                mdetails_contract_chargesID = dgdterminal("details_contract_chargesID", lngLocation).Value.ToString
                mStatus = "Edit"
                reText(mStatus)
                RefreshData(lngLocation)
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
            End If
        End If
        Exit Sub
ErrorHandler:
        ' no error is expected in this case!
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' The parameter shadows the field of the same name. Any value other than the three known
    ''' states leaves the title unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Price_Contract "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Price_Contract -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Price_Contract -> Add."
        End If
    End Sub

    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles smnuExit.Click
        On Error GoTo ErrorHandler

        Me.Close()

        Exit Sub
ErrorHandler:
        ' no error is expected in this case!
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' Fills a new DataSet through ADO.NET, binds the grid to its TerminalList table and exposes
    ''' that table in oTable. The index argument is only forwarded to MakeQueryTerminal.
    ''' </summary>
    Private Sub QueryTerminal(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        '------------Description: Create DataSet by Query for Grid------------------

        On Error GoTo ErrorHandler

        Dim strSQL As String                    'SQL statement
        ' Create connection.
        Dim conn As New SqlConnection(strconnDG)
        ' Create a DataSet, to hold Results from the Datadapter
        Dim dsTerminalList As New DataSet
        Dim cmdTerminalList As SqlCommand
        Dim daTerminalList As SqlDataAdapter

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryTerminal("", 1)
        Else
            strSQL = MakeQueryTerminal(argCriteria, index)
        End If

        cmdTerminalList = New SqlCommand(strSQL, conn)
        daTerminalList = New SqlDataAdapter(cmdTerminalList)

        Me.Cursor = Cursors.WaitCursor

        conn.Open()

        daTerminalList.Fill(dsTerminalList, "TerminalList")
        ' The connection is released right after Fill; the filled DataTable does not need it.
        conn.Dispose()
        oTable = dsTerminalList.Tables(0)

        dgdterminal.DataSource = dsTerminalList.Tables("TerminalList")

        ' Re-enables the grid in case an editor or delete left it disabled.
        If dgdterminal.Enabled = False Then
            dgdterminal.Enabled = True
        End If

        Me.Cursor = Cursors.Default
        ' If there are no records in the dataset, show a message box.
        If dgdterminal.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", vbExclamation)
        End If
        ' Reselects a row only when location is from 1 to the row count minus 1; with 3 rows,
        ' location 5 selects nothing, and row 0 keeps the grid's default.
        If location > 0 And location < dgdterminal.Rows.Count And dgdterminal.Rows.Count > 0 Then
            dgdterminal.Rows(location).Selected = True
            dgdterminal.CurrentCell = dgdterminal.Rows(location).Cells(1)
        End If
        'Format Grid
        InsertAutoNumberToGrid(dgdterminal) 'Gan Index cho moi row

        Exit Sub
ErrorHandler:
        ' Error.
        MsgBox(msgErr(Me, Err.Description, ""))
        ' conn is created in its declaration, before any statement that can fail, so it exists
        ' here.
        If conn IsNot Nothing Then conn.Dispose()
    End Sub

    ''' <summary>
    ''' Enables or disables the whole menu strip; editing and export turn it off so that no other
    ''' command runs meanwhile.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrorHandler

        MenuStrip.Enabled = argVisible

        Exit Sub
        '------------Description: Set MainMenu is Enable-----------------------------
        '------------Argument: argVisible As Boolean - True----------------------------
        '------------Force: Private sub of Form------------------------------------
ErrorHandler:
        ' no error is expected in this case!
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Places the form under frmMain's menu and toolbar and splits its height between the grid and
    ''' the panel. With width 1000 and height 700, a visible panel 200 high leaves a grid of
    ''' 700-60-235=405, while a hidden panel gives 700-60-40=600. At widths of 610 or less, 110 is
    ''' reserved instead of 60 and the panel margin is 5.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrorHandler

        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If

        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8

        dgdterminal.Width = Me.Width - 20

        If Me.Width > 610 Then

            dgdterminal.Height = Me.Height - 60 - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40)
        Else
            dgdterminal.Height = Me.Height - 110 - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40)
        End If
        fraUpdate.Width = Me.Width - 30

        ' The panel sits directly under the grid.
        fraUpdate.Top = dgdterminal.Height + dgdterminal.Top

        ' The buttons are right-aligned in the panel with 10 pixel gaps.
        cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10
        cmdOk.Left = cmdCancel.Left - cmdOk.Width - 10
        Exit Sub
ErrorHandler:
        ' no error is expected in this case!
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub dgdterminal_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles dgdterminal.CellContentClick

        On Error GoTo ErrorHandler

        Dim lngLocation As Integer
        Dim lngColumnIndex As Integer
        Dim lngRowIndex As Integer

        If dgdterminal.RowCount = 0 Then Exit Sub

        lngLocation = dgdterminal.CurrentRow.Index
        lngColumnIndex = e.ColumnIndex
        lngRowIndex = e.RowIndex

        'Phan xu ly yeu cau checked

        If lngColumnIndex < 0 Then Exit Sub

        ' Column names are compared in upper case, so any capitalisation of Approve matches, and
        ' only a click on the current row toggles the flag.
        If UCase(dgdterminal.Columns(lngColumnIndex).Name) = "APPROVE" And dgdterminal.CurrentCellAddress.Y = lngLocation Then
            ApproveTerminal()
        End If

        Exit Sub
ErrorHandler:
        ' no error is expected in this case!
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdterminal_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) _
    Handles dgdterminal.ColumnHeaderMouseClick

        On Error GoTo ErrorHandler

        ' Row numbers are rewritten after a header click so they follow the grid's current order.
        InsertAutoNumberToGrid(dgdterminal)
        Exit Sub
ErrorHandler:
        ' no error is expected in this case!
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdterminal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles dgdterminal.KeyDown

        Dim nSelected As Integer = dgdterminal.Rows.GetRowCount(DataGridViewElementStates.Selected)

        ' Works the same way as the Delete menu, but reloads without mFilter.
        If e.KeyCode = Keys.Delete Then
            If nSelected > 0 Then
                Dim iCell As Integer
                Dim strmess As New System.Text.StringBuilder

                For iCell = 0 To nSelected - 1
                    DeleteRow(dgdterminal.SelectedRows(iCell).Index)
                Next
            End If

            QueryTerminal()
        End If
    End Sub


    ''' <summary>
    ''' DBNull cells become empty text through ToString. The combo text is set directly, so cmdOK's
    ''' lookup depends on that text matching a loaded item.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrorHandler


        txtghichu.Text = dgdterminal.Item("ghichu", index).Value.ToString
        cbosohopdong.Text = dgdterminal.Item("sohopdong", index).Value.ToString
        cbotenphi.Text = dgdterminal.Item("tenphi", index).Value.ToString
        txtgiatienVND.Text = dgdterminal.Item("currencyVND", index).Value.ToString
        txtgiatienUSD.Text = dgdterminal.Item("currencyUSD", index).Value.ToString
        txttigia.Text = dgdterminal.Item("exchange", index).Value.ToString
        txtthoigiandichvu.Text = dgdterminal.Item("timeForService", index).Value.ToString
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmTerminal_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
    End Sub

    ''' <summary>
    ''' Shows frmFilter modally, owned by this form. Any strQuery other than Cancel becomes the
    ''' saved filter and is appended after WHERE 1 = 1.
    ''' </summary>
    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = Me.Name
            VB6.ShowForm(My.Forms.frmFilter, 1, Me)
            If My.Forms.frmFilter.strQuery <> "Cancel" Then
                mFilter = My.Forms.frmFilter.strQuery
                QueryTerminal("  " + mFilter)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub ExportExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportExcelToolStripMenuItem.Click
        Try
            ' Nothing happens when the grid is empty.
            If dgdterminal.RowCount > 0 Then
                ' The menu is disabled during the export. If the export throws, the catch
                ' enables the menu again and shows the error.
                SetMenu(False)
                ExportXls.ExportExecel(Me.dgdterminal, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            SetMenu(True)
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub txtValidOrder_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtFreeStorage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub fraUpdate_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraUpdate.Enter

    End Sub

    ''' <summary>
    ''' Sets VND to USD times the rate, rounded to a whole number; 12.5 and 24000 give 300,000 with
    ''' locale grouping. Text that is not numeric makes the multiplication throw, and the empty
    ''' catch leaves VND as it was.
    ''' </summary>
    Private Sub txttigia_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttigia.Leave
        Try
            txtgiatienVND.Text = FormatNumber(txtgiatienUSD.Text * txttigia.Text, 0)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every keystroke in the rate box. Changing USD alone does not recompute VND until the
    ''' rate is edited.
    ''' </summary>
    Private Sub txttigia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttigia.TextChanged
        Try
            txtgiatienVND.Text = FormatNumber(txtgiatienUSD.Text * txttigia.Text, 0)
        Catch ex As Exception
        End Try
    End Sub
End Class

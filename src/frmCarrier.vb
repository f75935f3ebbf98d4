' Shipping line records are kept here: a grid (dgdPort) lists rows read from the shippingline
' table through SqlClient, and a frame (fraUpdate) holds text boxes for adding or editing one row,
' which is saved through an ADODB recordset. The mStatus string drives the mode. The Add and Edit
' menu handlers only act from "Normal"; they disable the grid and menu and show the frame. cmdOK
' writes the row, reloads the grid with the last search criteria and returns to "Normal", while
' cmdCancel returns without writing. mCarrierId carries the id of the edited row from
' smnuEdit_Click to cmdOK_Click.
Imports Microsoft.VisualBasic.Compatibility.VB6

Public Class frmCarrier


    Private rsPortList As New ADODB.Recordset
    ''' <summary>
    ''' Mode string: "Normal", "Add" or "Edit". It is set by the menu handlers and cmdOK/cmdCancel,
    ''' and it gates which actions run.
    ''' </summary>
    Private mStatus As String
    ''' <summary>
    ''' Last criteria text returned by frmFilter. cmdOK passes it back to QueryPort so the reloaded
    ''' grid keeps the current search.
    ''' </summary>
    Private mFilter As String
    ''' <summary>
    ''' False after load and True after a successful save, so a caller can tell whether any record
    ''' was written.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' ShippingLineId used by cmdOK to find the row to overwrite. Add and Load reset it to the same
    ''' constant that the save query excludes, so no row matches and a new one is inserted.
    ''' </summary>
    Public mCarrierId As String
    ''' <summary>
    ''' Refers to the table most recently filled by QueryPort.
    ''' </summary>
    Public oTable As DataTable
    Public ds As New DataSet


#Region "Shipping Lines"

    ''' <summary>
    ''' Shared by the save query and MakeQueryPort. The ORDER BY constant is always appended last,
    ''' so criteria text lands before it.
    ''' </summary>
    Private Const strCarrierSelect As String = "SELECT * "
    Private Const strCarrierOrder1 As String = " ORDER BY shippingline  "
    Public Sub QueryCombo()

        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Function CheckData() As Boolean
        On Error GoTo ErrHandler
        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Function

    ''' <summary>
    ''' Leaves Add/Edit without writing. It is also run when the form closes, so the menu and status
    ''' are restored on that path too.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrHandler
        ' The frame is hidden before ReFormat because ReFormat sizes the grid by
        ' fraUpdate.Visible; in the other order the grid would keep its shorter height.
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdPort.Enabled = True
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Searches the grid column chosen in cboFind for the text in txtPort, which Enter in txtPort
    ''' also triggers. Nothing happens when either the text or the resolved column value is blank.
    ''' </summary>
    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrHandler
        Dim strFilter As String
        strFilter = MakeFilter(txtPort.Text, " ")
        ' VB's And does not short-circuit, so FindValueID runs even when the search text is empty.
        If txtPort.Text.Trim <> "" And (FindValueID(cboFind, cboFind.Text.Trim) <> "") Then

            FindCombo(txtPort.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdPort)


        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Saves the frame's text boxes into the ShippingLine table. It opens an updatable recordset
    ''' for mCarrierId, appends a row when none matches, copies every box into its field, then
    ''' resets the UI and reloads the grid.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        On Error GoTo ErrHandler
        Dim rs As New ADODB.Recordset
        Dim mCurrentRowIndex As Integer
        ' Stays 0 in Add mode. In Edit mode it is the grid row being edited, later handed to
        ' QueryPort as its location argument.
        mCurrentRowIndex = 0
        ' Get CurentIndex Row.
        If mStatus = "Edit" Then
            mCurrentRowIndex = dgdPort.CurrentRow().Index
        End If
        If mStatus = "Add" Or mStatus = "Edit" Then
            Dim strQuery As String
            Dim ContractorId As String
            strQuery = strCarrierSelect
            strQuery = strQuery & "FROM ShippingLine "
            ' Single quotes in the id are doubled. The second condition means the constant id
            ' never matches, so after Add (or Load) the recordset is empty.
            strQuery = strQuery & "WHERE ShippingLineId = '" & Replace(mCarrierId, "'", "''") & "' AND ShippingLineId <> '{00000000-0000-0000-0000-000000000000}' "

            ' Dynamic cursor with optimistic locking lets the row be changed and written back with
            ' Update; option 1 is adCmdText, so the string runs as SQL text.
            rs.Open(strQuery, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
            With rs
                ' EOF means no existing row: a new one is appended and given a fresh id from
                ' uniqueidentifier.NewId before fields are filled.
                If rs.EOF Then
                    .AddNew()
                    .Fields("ShippingLineId").Value = uniqueidentifier.NewId()
                End If

                ContractorId = .Fields("ShippingLineId").Value
                .Fields("Shippingline").Value = txtCarrier.Text
                .Fields("Address").Value = txtAddress.Text
                .Fields("Tel").Value = txtTel.Text
                .Fields("Fax").Value = txtFax.Text

                .Fields("PIC").Value = txtPIC.Text
                .Fields("pos").Value = txtPOS.Text
                .Fields("email").Value = txtemail.Text

                .Fields("pic1").Value = txtpic1.Text
                .Fields("pos1").Value = txtpos1.Text
                .Fields("email1").Value = txtemail1.Text

                .Fields("pic2").Value = txtpic2.Text
                .Fields("pos2").Value = txtpos2.Text
                .Fields("email2").Value = Txtemail2.Text

                .Fields("pic3").Value = txtpic3.Text
                .Fields("pos3").Value = txtpos3.Text
                .Fields("email3").Value = txtemail3.Text

                ' Only remarks is trimmed and upper-cased; every other box is stored exactly as
                ' typed.
                .Fields("remarks").Value = UCase(Trim(txtremarks.Text))


                ' One Update writes either the appended row or the changed one. Any failure jumps
                ' to the handler, skipping the UI reset below.
                .Update()

            End With
            rs.Close()

            dgdPort.Enabled = True
            fraUpdate.Visible = False
            ReFormat()
            SetMenu(True)
            ' Reloads with the current search so the saved change shows under the same filter.
            QueryPort(mFilter, 1, mCurrentRowIndex)
            mStatus = "Normal"
            blnUpdated = True

        End If

        Exit Sub
' On failure the recordset is closed but mStatus and the open frame are left as they were, so the
' user can retry OK or cancel.
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rs)
    End Sub

    ''' <summary>
    ''' Sets "Normal" mode, styles the grid, fills cboFind from the grid's columns and loads the
    ''' saved profile unless the current profile is the named exception. The grid itself is not
    ''' queried here; rows first appear after a search or a save.
    ''' </summary>
    Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        mStatus = "Normal"

        blnUpdated = False
        SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        mCarrierId = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = Cursors.WaitCursor
        fraUpdate.Visible = False
        LoadComboFind(cboFind, dgdPort)
        If gOptCurProfile <> "CALTEZA_IOB" Then
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        UpdateFrame()
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = Cursors.Default

        ' ReFormat replaces the Top, Left, Height and Width set just above with values taken from
        ' frmMain, unless the form is minimized.
        ReFormat()

        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListPort_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrHandler

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Runs the cancel path on close so the shared menu strip is re-enabled and the mode reset.
    ''' </summary>
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrHandler
        cmdCancel_Click(eventSender, eventArgs)


        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Builds "SELECT * FROM shippingline WHERE (id = constant) OR (Continued = 1)", then the
    ''' criteria, then ORDER BY shippingline. With criteria "  AND x" the text is "... OR (Continued
    ''' = 1)   AND x ORDER BY shippingline"; AND binds tighter than OR, so the constant-id row is
    ''' returned whatever x says.
    ''' </summary>
    Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler
        MakeQueryPort = strCarrierSelect
        MakeQueryPort = MakeQueryPort & " FROM shippingline "
        MakeQueryPort = MakeQueryPort + "WHERE (shippinglineid = '{00000000-0000-0000-0000-000000000000}') "
        MakeQueryPort = MakeQueryPort + "OR ("
        MakeQueryPort = MakeQueryPort & "Continued = 1 "
        MakeQueryPort = MakeQueryPort + ") "

        ' Both sides of And are evaluated, so a Nothing criterion would fail at .Trim; QueryPort
        ' passes "" instead of Nothing for that reason.
        If Not IsNothing(argCriteria) And argCriteria.Trim <> "" Then
            MakeQueryPort = MakeQueryPort & argCriteria
        End If
        MakeQueryPort = MakeQueryPort + strCarrierOrder1

        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Returns how many Port rows have a non-null Port_Code (COUNT of a column skips NULLs). There
    ''' is no handler, so errors reach the caller.
    ''' </summary>
    Public Function CodePort() As Integer
        Dim rs As New ADODB.Recordset

        rs.Open("select Count(Port_Code) as CountNo from Port", strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
        CodePort = rs.Fields("CountNo").Value
        rs.Close()

    End Function


    ''' <summary>
    ''' Opens an empty-id Add session only from "Normal"; in any other mode a message is shown and
    ''' nothing changes.
    ''' </summary>
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click

        On Error GoTo ErrHandler

        If mStatus = "Normal" Then
            dgdPort.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mCarrierId = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)

        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", 48)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Public Sub ApprovePort()
        On Error GoTo ErrHandler
        Dim index As Integer
        index = dgdPort.CurrentRow().Index

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrHandler
        Dim rs As New ADODB.Recordset

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Enters Edit mode for the current grid row. It stops on an empty grid or a negative row
    ''' index, captures the row's id for cmdOK and copies its cells into the text boxes.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrHandler
        Dim index As Integer
        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", 48)
            Exit Sub
        End If
        index = dgdPort.CurrentRow().Index
        If index < 0 Then Exit Sub
        If mStatus = "Normal" Then
            ' ReFormat, called two lines later, recomputes dgdPort.Height, so this fixed value
            ' only survives when the form is minimized.
            dgdPort.Height = 306
            dgdPort.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mCarrierId = dgdPort.Item("shippinglineid", index).Value.ToString
            mStatus = "Edit"
            reText(mStatus)
            RefreshData(index)

        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' The parameter shadows the field of the same name; any value other than the three modes
    ''' leaves the caption unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Suppliers "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Suppliers -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Suppliers -> Add."
        End If

    End Sub
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrHandler
        Close()
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Fills a fresh DataSet table "PortList" through SqlClient on strconnDG (not the ADODB strconn
    ''' used for saving), binds it to the grid, re-enables the grid, warns when no rows came back
    ''' and then numbers the rows.
    ''' </summary>
    Private Sub QueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        Dim Con As New SqlClient.SqlConnection(strconnDG)
        Dim dsPort As New DataSet
        Dim adp As SqlClient.SqlDataAdapter
        Dim cmd As SqlClient.SqlCommand
        Dim strSQL As String
        ' Nothing is turned into "" because MakeQueryPort calls Trim on its criteria.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryPort("", 1) ' đưa nội dung chuỗi sql vào biến 
        Else
            strSQL = MakeQueryPort(argCriteria, index)
        End If

        cmd = New SqlClient.SqlCommand(strSQL, Con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Me.Cursor = Cursors.WaitCursor
        Con.Open()
        adp.Fill(dsPort, "PortList")
        Con.Close()
        oTable = dsPort.Tables(0)
        ' Each call binds a new DataSet, so earlier grid edits and sorting state are discarded.
        dgdPort.DataSource = dsPort.Tables("PortList")
        If dgdPort.Enabled = False Then
            dgdPort.Enabled = True
        End If
        Me.Cursor = Cursors.Default
        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)
        End If
        InsertAutoNumberToGrid(dgdPort)
        Exit Sub
ErrHandler:
        Con.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' Enables or disables the whole menu strip, so no menu command can start while the update
    ''' frame is open.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrHandler
        MenuStrip.Enabled = argVisible
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub UpdateFrame()
        On Error GoTo ErrHandler

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Lays the form out against frmMain. Example: Width 1000 and Height 700 with the frame visible
    ''' and 200 high gives a grid of 640 - 235 = 405; with the frame hidden it is 640 - 40 = 600.
    ''' </summary>
    Private Sub ReFormat()

        On Error GoTo ErrHandler
        If WindowState = FormWindowState.Minimized Then Exit Sub
        Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18

        Left = 0
        Height = frmMain.Height - 10 - Me.Top
        Width = frmMain.Width - 10

        ' Forms 610 wide or narrower reserve more space below the grid and less gap above the
        ' frame.
        If Width > 610 Then
            dgdPort.Height = (Height - 60) - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40)
        Else
            dgdPort.Height = (Height - 110) - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40)
        End If

        ' Places the frame directly below the grid, then right-aligns OK and Cancel inside it and
        ' puts Find just after the search box.
        fraUpdate.Top = dgdPort.Height + dgdPort.Top
        txtPort.Width = Me.Width - 300
        cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10
        cmdOK.Left = cmdCancel.Left - cmdOK.Width - 10
        cmdFind.Left = txtPort.Left + txtPort.Width + 10
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo ErrHandler

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        On Error GoTo ErrHandler
        InsertAutoNumberToGrid(dgdPort)

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    ''' <summary>
    ''' Text that matches no item exactly is replaced by the first item's value, so cboFind always
    ''' names a known column for cmdFind.
    ''' </summary>
    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        If cboFind.FindStringExact(cboFind.Text) = -1 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = DirectCast(cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub
    ''' <summary>
    ''' Copies the grid row's cells into the text boxes by column name; DBNull cells become empty
    ''' text. A missing column raises an error, and boxes after it keep their old text.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrHandler
        txtCarrier.Text = dgdPort.Item("Carrier", index).Value.ToString
        txtAddress.Text = dgdPort.Item("Address", index).Value.ToString
        txtFax.Text = dgdPort.Item("Fax", index).Value.ToString
        txtTel.Text = dgdPort.Item("Tel", index).Value.ToString
        txtPIC.Text = dgdPort.Item("pic", index).Value.ToString
        txtPOS.Text = dgdPort.Item("pos", index).Value.ToString
        txtemail.Text = dgdPort.Item("email", index).Value.ToString
        txtpic1.Text = dgdPort.Item("pic1", index).Value.ToString
        txtpos1.Text = dgdPort.Item("pos1", index).Value.ToString
        txtemail1.Text = dgdPort.Item("email1", index).Value.ToString
        txtpic2.Text = dgdPort.Item("pic2", index).Value.ToString
        txtpos2.Text = dgdPort.Item("pos2", index).Value.ToString
        Txtemail2.Text = dgdPort.Item("email2", index).Value.ToString
        txtpic3.Text = dgdPort.Item("pic3", index).Value.ToString
        txtpos3.Text = dgdPort.Item("pos3", index).Value.ToString
        txtemail3.Text = dgdPort.Item("email3", index).Value.ToString
        txtremarks.Text = dgdPort.Item("remarks", index).Value.ToString
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListPort_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move

    End Sub

    ''' <summary>
    ''' Stores this form's name in gNameForm before showing frmFilter. Unless the filter returns
    ''' "Cancel", its text becomes mFilter and the grid is reloaded; the leading spaces keep it
    ''' apart from the closing parenthesis.
    ''' </summary>
    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try

            gNameForm = Me.Name
            ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then

                mFilter = frmFilter.strQuery
                QueryPort("  " & mFilter, 1, 0)

            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' The menu is disabled during export and re-enabled on both the success and error paths.
    ''' </summary>
    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdPort.RowCount > 0 Then
                SetMenu(False)
                ExportExecel(dgdPort, Me)
                SetMenu(True)
            End If

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
            SetMenu(True)
        End Try
    End Sub
    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPort.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                cmdFind.PerformClick()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtPortCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub UpdateOrverWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandler

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Acts only when a row is selected: it calls SearchCombo and then closes the form.
    ''' </summary>
    Private Sub SelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If dgdPort.SelectedRows.Count > 0 Then

            Dim Index As Integer = dgdPort.CurrentRow().Index
            SearchCombo()
            Close()
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Overload that fills a combo with continued ports, using Port_Code as the key and
    ''' "Port-Port_Code" as the text, sorted by port name, through loadDataToObject.
    ''' </summary>
    Public Sub QueryPort(ByRef combo As Object)
        On Error GoTo ErrHandler
        Dim strFldCodeName, strQuery, strTblName As String
        strFldCodeName = "Port_Code"
        strTblName = "Port"
        strQuery = "Select Port_Code,Port + '-' + Port_Code as Port From Port where Continued=1 Order By Port "
        loadDataToObject(combo, strQuery, strFldCodeName, strTblName)

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub QueryShippingline()


    End Sub

    Private Sub cboService_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' True only when the whole string is one or more digits; an empty string fails. In .NET, $
    ''' also matches before a final newline.
    ''' </summary>
    Public Shared Function CheckNumber(ByVal number As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(number, "^\d+$")
    End Function

    Private Sub txtcbm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtemail3.TextChanged

    End Sub

    Private Sub dgdPort_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdPort.CellContentClick

    End Sub

    ''' <summary>
    ''' Runs InsertAutoNumberToGrid again after a header click, which can re-sort the rows;
    ''' QueryPort runs it after each load.
    ''' </summary>
    Private Sub dgdPort_ColumnHeaderMouseClick1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdPort.ColumnHeaderMouseClick
        InsertAutoNumberToGrid(dgdPort)
    End Sub
End Class

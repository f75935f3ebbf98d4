' Shows rows of the actualfreight table in a grid and lets the user add, edit, toggle approval of,
' and soft-delete them. Reads go through QueryCurrency, which takes its SQL from
' MakeQueryCurrency, fills a DataSet over SqlClient with strconnDG and binds it to dgdCurrency.
' Writes go through ADODB recordsets opened with strconn. mStatus ("Normal", "Add", "Edit")
' controls which actions run. Add and Edit show fraUpdate and lock the grid and menu, and cmdOK or
' cmdCancel must then restore them. mhoadonID tells cmdOK which row to update, and mFilter keeps
' the last search so that requeries reapply it.
Imports System.Windows.Forms
Imports ADODB
Imports System.Data.SqlClient
Imports System.Text.Encoding
Public Class frmHoadonvaora
    ''' <summary>
    ''' Add and Edit start only from "Normal", and cmdOK writes only in "Add" or "Edit". cmdOK
    ''' returns the form to "Normal" after a successful save, and cmdCancel always does.
    ''' </summary>
    Dim mStatus As String = "Normal"
    Dim mFilter As String
    ''' <summary>
    ''' Add resets this to the zero GUID, and cmdOK's WHERE clause excludes that value. The lookup
    ''' then finds no row, so the record is inserted rather than updated.
    ''' </summary>
    Dim mhoadonID As String = "{00000000-0000-0000-0000-000000000000}"
    ''' <summary>
    ''' ApproveCurrency and DeleteRow share this recordset, opening and closing it within one call.
    ''' Their error handlers call CloseRecordset on it so that the next Open does not meet an
    ''' already open recordset.
    ''' </summary>
    Dim rsCurrencyList As New ADODB.Recordset()
    Public blnUpdated As Boolean
    Public oTable As DataTable
    Public ds As New DataSet
    Private Const strCurrencyOrder1 As String = " ORDER BY Currency  Desc "
    Private Const strCurrencyOrder2 As String = " ORDER BY UpdateTime Desc "
    ''' <summary>
    ''' Hides the edit panel without writing anything. ReFormat runs after fraUpdate is hidden
    ''' because the grid height depends on that panel's visibility.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrHandler
        fraUpdate.Visible = False
        Call ReFormat()
        Call SetMenu(True)
        mStatus = "Normal"
        Call reText(mStatus)
        dgdCurrency.Enabled = True
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Saves the edit panel into actualfreight, then requeries and puts the selection back on the
    ''' row that was edited.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        Try
            Dim rs As New ADODB.Recordset()
            Dim location As Integer = 0
            If mStatus = "Edit" Then
                ' Only Edit records a position. In Add the location stays 0, and QueryCurrency
                ' selects nothing for 0.
                location = dgdCurrency.CurrentRow.Index
            End If
            If (mStatus = "Add") Or (mStatus = "Edit") Then
                Dim src As String = "SELECT * "
                src = src & "FROM actualfreight "
                ' Doubling single quotes keeps the id inside the SQL string literal.
                src = src & "WHERE hoadonid = '" & Replace(mhoadonID, "'", "''") & "' AND hoadonid <> '{00000000-0000-0000-0000-000000000000}' "
                rs.Open(src, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                With rs
                    If rs.EOF Then
                        .AddNew()
                        .Fields("hoadonid").Value = uniqueidentifier.NewId()  ' cái này chuyển từ select Newid sang C#
                    End If
                    ' Any failure from here to Update goes to the outer Catch before anything is
                    ' written. The form then stays in Add or Edit with the panel open, so the user
                    ' can correct the input and retry.
                    Dim hoadonid As String = .Fields("hoadonid").Value
                    Try
                        ' If this assignment throws, the save continues and stt keeps its previous
                        ' value.
                        .Fields("stt").Value = Me.txtStt.Text
                    Catch ex As Exception
                    End Try
                    .Fields("kihieuhoadon").Value = Me.txtkihieuhoadon.Text
                    .Fields("billno").Value = Me.txtbillno.Text
                    .Fields("sohoadon").Value = Me.txtsohoadon.Text
                    .Fields("tennguoi").Value = Me.txttennguoi.Text
                    .Fields("masothuenguoi").Value = Me.txtmasothuenguoi.Text
                    .Fields("mathang").Value = Me.txtmathang.Text
                    ' Text is assigned as is, so converting it to the column's type is left to the
                    ' provider.
                    .Fields("ngaythangnam").Value = Me.txtngaythangnam.Text
                    .Fields("doanhsochuathue").Value = Me.txtdoanhsochuathue.Text

                    .Fields("thuesuat").Value = Me.txtthuesuat.Text
                    .Fields("thuegtgt").Value = Me.txtthuegtgt.Text
                    .Fields("ghichu").Value = Me.txtghichu.Text
                    .Fields("vao").Value = Me.chkHDVao.Checked
                    .Update()
                End With
                rs.Close()
                dgdCurrency.Enabled = True
                fraUpdate.Visible = False
                Call ReFormat()
                Call SetMenu(True)
                ' mFilter is passed so the requery keeps the current search, and location restores
                ' the selection.
                Call QueryCurrency(mFilter, 1, location)
                mStatus = "Normal"
                blnUpdated = True
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    ''' <summary>
    ''' Resets the mode and the edit target, styles the grid and loads the saved form profile except
    ''' for one profile value. Load itself runs no query.
    ''' </summary>
    Private Sub frmCurrency_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        mStatus = "Normal"
        blnUpdated = False
        SetDefaultGrid(dgdCurrency, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        mhoadonID = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = Cursors.WaitCursor
        fraUpdate.Visible = False
        smnuDelete.Visible = True
        If (gOptCurProfile <> "CALTEZA_IOB") Then
            Call objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        ' These sizes are overwritten by ReFormat a few lines later unless the form is minimized.
        ' CShort raises an overflow above 32767, and the handler reports it.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = Cursors.Default
        ReFormat()
        Me.BackColor = gMaunen
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Private Sub frmCurrency_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrHandler
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Returns rows whose id is the zero GUID or whose Continued flag is 1, with argCriteria
    ''' appended raw after the closing parenthesis. The criteria must begin with a connector. For
    ''' example, "  AND billno='X'" gives "... OR (Continued = 1 )   AND billno='X'". AND binds
    ''' tighter than OR, so the filter narrows only the Continued branch. Rows soft-deleted by
    ''' DeleteRow (Continued = 0) drop out of every query.
    ''' </summary>
    Private Function MakeQueryCurrency(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler
        Dim strSQL As String = "SELECT * "
        MakeQueryCurrency = strSQL
        MakeQueryCurrency = MakeQueryCurrency & " FROM actualfreight "
        MakeQueryCurrency = MakeQueryCurrency & "WHERE (hoadonid = '{00000000-0000-0000-0000-000000000000}') "
        MakeQueryCurrency = MakeQueryCurrency & "OR ("
        MakeQueryCurrency = MakeQueryCurrency & "Continued = 1 "
        MakeQueryCurrency = MakeQueryCurrency & ") "
        ' VB compares Nothing as an empty string, so a Nothing argument just yields the base
        ' query.
        If Not IsNothing(argCriteria) _
                    And argCriteria <> "" Then
            MakeQueryCurrency = MakeQueryCurrency & argCriteria
            Exit Function
        End If
        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Function

    ''' <summary>
    ''' Opens the panel for a new row. The other input boxes are not cleared here, so they keep
    ''' whatever they last showed.
    ''' </summary>
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        Try
            If ((mStatus = "Normal") And UserRight("smnuother", "Add")) Then
                dgdCurrency.Enabled = False
                fraUpdate.Visible = True
                Call ReFormat()
                Call SetMenu(False)
                ' This reset is what makes cmdOK insert instead of update.
                mhoadonID = "{00000000-0000-0000-0000-000000000000}"
                mStatus = "Add"
                Call reText(mStatus)
                Dim ds2 As New DataSet
                Dim strget As String = "select count(*) as dem  from actualfreight where continued=1 "
                ds2 = ReadDataSet(strget)
                Try
                    ' Suggests the next stt as the count of active rows plus one: 12 rows with
                    ' continued=1 gives 13. If the count fails, txtStt keeps its old text.
                    txtStt.Text = (CInt(ds2.Tables(0).Rows(0).Item("dem").ToString()) + 1).ToString
                Catch ex As Exception

                End Try
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", ePmsMsgBoxType.ePMSALERT)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    ''' <summary>
    ''' Flips the Approve flag of the current grid row in the database. The row must be Editable and
    ''' the user must hold the Approve right. The grid is always requeried afterwards, which also
    ''' undoes any checkbox change shown in the grid when the toggle was refused.
    ''' </summary>
    Public Sub ApproveCurrency()
        On Error GoTo ErrHandler
        Dim location As Integer = dgdCurrency.CurrentRow.Index
        ' The Editable cell must hold a Boolean. A DBNull there raises, and the error handler
        ' takes over.
        If Not dgdCurrency.Item("Editable", location).Value Or Not UserRight("frmCurrency", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", ePmsMsgBoxType.ePMSALERT)
            QueryCurrency(mFilter, 1, location)
        Else
            Dim src As String = "Select * from actualfreight where hoadonID= '" _
                                        & Replace(dgdCurrency.Item("hoadonID", location).Value.ToString(), "'", "''") & "'"
            rsCurrencyList.Open(src, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            ' When no row matches, the recordset is at EOF, so reading the field raises and the
            ' handler closes the recordset.
            Dim ToApprove As Boolean = Not (rsCurrencyList.Fields("Approve").Value)
            rsCurrencyList.Update("Approve", ToApprove)
            rsCurrencyList.Close()
        End If
        QueryCurrency(mFilter, 1, location)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
        Call CloseRecordset(rsCurrencyList)
    End Sub
    ''' <summary>
    ''' Soft-deletes one grid row by setting its continued flag to 0 rather than removing it. The
    ''' row must not be approved, must be Editable, the user must hold the Delete right, and the
    ''' confirmation must return 1.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrHandler
        Dim rs As New ADODB.Recordset
        If Not IsNothing(dgdCurrency.Item("Approve", index)) Then
            If dgdCurrency.Item("Approve", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Cần Đựơc Cấp Quyền"), "", ePmsMsgBoxType.ePMSALERT)
                Exit Sub
            End If
        End If
        If Not IsNothing(dgdCurrency.Item("Editable", index)) Then
            If Not dgdCurrency.Item("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access right to carry out.", "Bạn Cần Đựơc Cấp Quyền"), "", ePmsMsgBoxType.ePMSALERT)
                Exit Sub
            End If
        End If
        If UserRight("smnuother", "Delete") = False Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access right to carry out.", "Bạn Cần Đựơc Cấp Quyền"), "", ePmsMsgBoxType.ePMSALERT)
            Exit Sub
        End If
        Dim Msg As String = "Delete the Hóa đơn : " & dgdCurrency.Item("sohoadon", index).Value.ToString()
        If ConfirmMessage(True, Msg) = 1 Then
            ' delete
            Dim src As String = "Select * from actualfreight where hoadonID= '" & Replace(dgdCurrency.Item("hoadonID", index).Value.ToString(), "'", "''") & "'"
            rsCurrencyList.Open(src, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            ' MakeQueryCurrency filters on Continued = 1, so the row disappears from the next
            ' requery.
            rsCurrencyList.Fields("continued").Value = 0 'cờ check
            rsCurrencyList.Update()
            rsCurrencyList.Requery()
            ' White text marks the row as deleted until the caller requeries the grid.
            dgdCurrency.Rows(index).DefaultCellStyle.ForeColor = Color.White
            dgdCurrency.Rows(index).DefaultCellStyle.SelectionForeColor = Color.Blue

            rsCurrencyList.Close()
            blnUpdated = True
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
        Call CloseRecordset(rsCurrencyList)
    End Sub
    ''' <summary>
    ''' Calls DeleteRow once for each selected row, so each one gets its own confirmation, then
    ''' requeries once with mFilter. DeleteRow only restyles rows and does not change the selection,
    ''' so the indices stay valid through the loop.
    ''' </summary>
    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        Dim i As Integer
        Dim rowcount As Integer = dgdCurrency.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If rowcount > 0 Then
            Dim originator As New System.Text.StringBuilder
            For i = 0 To (rowcount - 1)
                DeleteRow(dgdCurrency.SelectedRows.Item(i).Index)
            Next
        End If
        Call QueryCurrency(mFilter, 1)
    End Sub
    ''' <summary>
    ''' Opens the panel for the current row if it is unapproved, Editable and the user holds the
    ''' Edit right. It stores the row's id in mhoadonID so cmdOK updates that row, then copies its
    ''' cells into the inputs.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrHandler
        If dgdCurrency.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", ePmsMsgBoxType.ePMSALERT)
        Else
            Dim Location As Integer = dgdCurrency.CurrentRow.Index
            If Location >= 0 Then
                Dim Approve As Boolean = dgdCurrency.Item("Approve", Location).Value
                Dim Editable As Boolean = dgdCurrency.Item("Editable", Location).Value
                If mStatus = "Normal" And Approve = False And Editable = True And UserRight("smnuother", "Edit") = True Then
                    ' ReFormat recomputes the grid height right after this, based on fraUpdate's
                    ' visibility.
                    dgdCurrency.Height = 306
                    dgdCurrency.Enabled = False
                    fraUpdate.Visible = True
                    Call ReFormat()
                    Call SetMenu(False)
                    mhoadonID = dgdCurrency.Item("hoadonId", Location).Value.ToString()
                    mStatus = "Edit"
                    Call reText(mStatus)
                    RefreshData(Location)
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", ePmsMsgBoxType.ePMSALERT)
                End If
            End If
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' The parameter shadows the field of the same name. Any other value leaves the title
    ''' unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Hóa đơn "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Hóa đơn -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Hóa đơn -> Add."
        End If
    End Sub
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrHandler
        Me.Close()
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from a fresh DataSet and keeps the table in oTable. When location is in
    ''' range it selects that row and makes column 1 current. Row 0 is never selected explicitly
    ''' because the check is location &gt; 0. For example, location 5 with only 3 rows skips
    ''' selection.
    ''' </summary>
    Private Sub QueryCurrency(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        Dim objConn As New SqlConnection(strconnDG)
        Dim dsCurrencyList As New DataSet
        Dim strCurrencyQuery As String
        ' A Nothing criteria and an empty one both produce the base query.
        If IsNothing(argCriteria) Then
            strCurrencyQuery = MakeQueryCurrency()
        Else
            strCurrencyQuery = MakeQueryCurrency(argCriteria, index)
        End If

        Dim objCmd As New SqlCommand(strCurrencyQuery, objConn)
        Dim sdaCurrencyList As New SqlDataAdapter(objCmd)
        Me.Cursor = Cursors.WaitCursor
        objConn.Open()
        sdaCurrencyList.Fill(dsCurrencyList, "CurrencyList")
        objConn.Close()
        oTable = dsCurrencyList.Tables(0)
        dgdCurrency.DataSource = dsCurrencyList.Tables("CurrencyList")
        If Not dgdCurrency.Enabled Then
            dgdCurrency.Enabled = True
        End If
        Me.Cursor = Cursors.Default
        If dgdCurrency.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", ePmsMsgBoxType.ePMSALERT)
        End If
        If (location > 0 And location < dgdCurrency.Rows.Count) And (dgdCurrency.Rows.Count > 0) Then
            dgdCurrency.Rows(location).Selected = True
            dgdCurrency.CurrentCell = dgdCurrency.Rows(location).Cells(1)
        End If
        ' Row numbers are written after binding. The header click handler writes them again after
        ' the grid re-sorts.
        InsertAutoNumberToGrid(dgdCurrency)
        Exit Sub
ErrHandler:
        ' Closes the connection if the error came after Open.
        If Not objConn Is Nothing Then objConn.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' argVisible is only read, so ByRef has no effect on the caller.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrHandler
        MenuStrip.Enabled = argVisible
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Places the form under frmMain's menu and toolbar at full width. The grid then takes the
    ''' remaining height, less room for fraUpdate when it is visible, and the panel sits directly
    ''' below the grid. Example: Me.Height 700, width over 610, panel height 200 and visible gives a
    ''' grid of 700-60-235 = 405. With the panel hidden the grid is 700-60-40 = 600. Callers must
    ''' toggle fraUpdate.Visible before calling this.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrHandler
        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = CInt(frmMain.Height - 10 - Me.Top)
        Me.Width = CInt(frmMain.Width - 8)
        dgdCurrency.Width = CInt(Me.Width - 30)
        If Me.Width > 610 Then
            dgdCurrency.Height = CInt(Me.Height - 60 - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40))
        Else
            dgdCurrency.Height = CInt(Me.Height - 110 - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40))
        End If
        fraUpdate.Width = CInt(Me.Width - 30)
        fraUpdate.Top = CInt(dgdCurrency.Height + dgdCurrency.Top)

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Only a click in the Approve column on the current row toggles approval. A negative column
    ''' index means the row header was clicked.
    ''' </summary>
    Private Sub dgdCurrency_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCurrency.CellContentClick
        On Error GoTo ErrHandler
        If dgdCurrency.RowCount = 0 Then
            Exit Sub
        End If
        Dim location As Integer
        location = dgdCurrency.CurrentRow.Index
        Dim i As Integer
        Dim j As Integer
        i = e.ColumnIndex
        j = e.RowIndex
        If i < 0 Then
            Exit Sub
        End If
        Dim strName As String
        strName = UCase(dgdCurrency.Columns(i).Name)
        If Not strName = "APPROVE" Then
            Exit Sub
        End If
        If Not (dgdCurrency.CurrentCellAddress.Y = location) Then
            Exit Sub
        End If
        Call ApproveCurrency()
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Private Sub dgdCurrency_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdCurrency.ColumnHeaderMouseClick
        On Error GoTo ErrHandler
        InsertAutoNumberToGrid(dgdCurrency)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' The Delete key runs the same loop as smnuDelete_Click, but it requeries with an empty
    ''' criteria. The search filter in mFilter is therefore not reapplied afterwards.
    ''' </summary>
    Private Sub dgdCurrency_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdCurrency.KeyDown
        Dim i As Integer
        Dim rowcount As Integer = dgdCurrency.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            If rowcount > 0 Then
                Dim originator As New System.Text.StringBuilder
                For i = 0 To (rowcount - 1)
                    DeleteRow(dgdCurrency.SelectedRows.Item(i).Index)
                Next
            End If
            QueryCurrency("", 1)
        End If
    End Sub

    ''' <summary>
    ''' Copies one grid row into the edit inputs. Each optional field has its own Try, so a missing
    ''' column or a Nothing value leaves that box unchanged and the rest still load. A failure on
    ''' stt, kihieuhoadon or sohoadon goes to the outer Catch and stops the fill. DBNull cells
    ''' become empty text.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)

        Try
            txtStt.Text = dgdCurrency.Item("stt", index).Value.ToString()
            txtkihieuhoadon.Text = (dgdCurrency.Item("kihieuhoadon", index).Value.ToString())
            txtsohoadon.Text = (dgdCurrency.Item("sohoadon", index).Value.ToString())
            Try
                txtngaythangnam.Text = (dgdCurrency.Item("ngaythangnam", index).Value.ToString())
            Catch ex As Exception
            End Try
            Try
                txtbillno.Text = (dgdCurrency.Item("billno", index).Value.ToString())
            Catch ex As Exception

            End Try
            Try
                txttennguoi.Text = (dgdCurrency.Item("tennguoi", index).Value.ToString())
            Catch ex As Exception
            End Try
            Try
                txtmasothuenguoi.Text = (dgdCurrency.Item("masothuenguoi", index).Value.ToString())
            Catch ex As Exception
            End Try
            Try
                txtmathang.Text = (dgdCurrency.Item("mathang", index).Value.ToString())
            Catch ex As Exception
            End Try
            Try
                txtdoanhsochuathue.Text = (dgdCurrency.Item("doanhsochuathue", index).Value.ToString())
            Catch ex As Exception
            End Try

            Try
                txtthuesuat.Text = (dgdCurrency.Item("thuesuat", index).Value.ToString())
            Catch ex As Exception
            End Try


            Try
                txtthuegtgt.Text = (dgdCurrency.Item("thuegtgt", index).Value.ToString())
            Catch ex As Exception
            End Try
            Try
                txtghichu.Text = (dgdCurrency.Item("ghichu", index).Value.ToString())
            Catch ex As Exception
            End Try
            Try
                ' VB converts the text "True" or "False" to Boolean. Any other text throws and
                ' leaves the checkbox unchanged.
                chkHDVao.Checked = (dgdCurrency.Item("vao", index).Value.ToString())
            Catch ex As Exception
            End Try
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    Private Sub frmCurrency_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move

    End Sub

    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            ' frmFilter is shown modally, and its strQuery is the literal "Cancel" when the user
            ' backs out.
            gNameForm = Me.Name ' luu form cu cua mo de tra ket qua tim kiem
            Microsoft.VisualBasic.Compatibility.VB6.Support.ShowForm(frmFilter, 1, Me)
            If Not (frmFilter.strQuery = "Cancel") Then
                ' mFilter is stored without the padding and passed as is on later requeries.
                mFilter = frmFilter.strQuery
                Call QueryCurrency("  " & mFilter, 1)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' The menu is disabled while the export runs and re-enabled on both success and failure.
    ''' </summary>
    Private Sub ExportExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportExcelToolStripMenuItem.Click
        Try
            If dgdCurrency.RowCount > 0 Then
                Call SetMenu(False)
                ExportExecel(dgdCurrency, Me)
                Call SetMenu(True)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
            Call SetMenu(True)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The date is converted to text using the current culture's format. cmdOK writes that
            ' text to ngaythangnam.
            txtngaythangnam.Text = dtpNgay.Value.Date
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Recomputes thuegtgt as doanhsochuathue times thuesuat / 100, rounded to whole units. For
    ''' example, 1000000 and 10 give 100000, shown with digit grouping. Non-numeric input in either
    ''' box sets 0. This runs only when the rate changes, not when the amount changes.
    ''' </summary>
    Private Sub txtthuesuat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtthuesuat.TextChanged
        Try
            txtthuegtgt.Text = FormatNumber(CType(txtdoanhsochuathue.Text, Double) * (CType(txtthuesuat.Text, Double) / 100), 0)
        Catch ex As Exception
            txtthuegtgt.Text = 0
        End Try
    End Sub
End Class

''' <summary>
''' Edits the detail records of the visa_chitietcongvan table, each tied to a visa_congvan entry and
''' a customer, and lists the records of the congvan chosen in cboCongvan in DataGridView1. The form
''' has three modes, held in mStatus. Button5 (or Button2) clears the inputs for a new record
''' ("Add"). The Edit menu loads the current grid row through RefreshData ("Edit"). cmdOkVisa writes
''' the inputs back through an ADODB recordset, then returns to "Normal" and reloads the grid
''' through Button1_Click. Delete and the Approve checkbox act on grid rows, write straight to the
''' table and then reload the grid the same way.
''' </summary>
Public Class frmCongvan
    ''' <summary>
    ''' Holds "Normal", "Add" or "Edit". cmdOkVisa saves only in Add or Edit, and the Edit menu only
    ''' switches to Edit from Normal.
    ''' </summary>
    Dim mStatus As String
    ''' <summary>
    ''' Key of the record being edited. It is read by the save lookup and by RefreshData, and reset
    ''' to the placeholder literal on load and on Add.
    ''' </summary>
    Public mChitietCongvanID As String
    ''' <summary>
    ''' Each combo is cleared before it is filled, so calling this again does not duplicate items.
    ''' All three loads share one Try, so a failure in an earlier load skips the later ones and
    ''' shows the message.
    ''' </summary>
    Public Sub QueryCombo()
        Try
            cboCustomer.Items.Clear()
            Dim strField As String = "customer_id"
            Dim strSQL As String
            Dim strSQL1 As String
            Dim strColumn As String = "company"
            strSQL = "Select  customer_id,company From customer order by company "
            ' The key column and the display column are passed as a pair. The save later turns the
            ' shown company text back into a key with FindValueID on this same combo.
            loadDataToObject(cboCustomer, strSQL, strField, strColumn)

            cboCongvan.Items.Clear()


            strField = "congvanid"
            strColumn = "socongvan"

            strSQL = "Select  congvanid,socongvan From visa_congvan order by socongvan "
            loadDataToObject(cboCongvan, strSQL, strField, strColumn)
            cboquoctichhiennay.Items.Clear()


            strField = "visa_quocte"
            strColumn = "ma"
            ' ma and tentienganh are joined and aliased back to ma, so strColumn "ma" picks up the
            ' joined text. That joined text is what the save stores in quoctichhiennay.
            strSQL1 = "Select visa_quocte,ma + '-' + tentienganh as ma  from visa_quoctich Order by ma "
            loadDataToObject(cboquoctichhiennay, strSQL1, strField, strColumn)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub frmCongvan_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Starts with no record selected, so a save before any Edit can only create a new row.
            ' Errors during load are swallowed without a message.
            mChitietCongvanID = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Normal"
            QueryCombo()


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Needs a congvan number and does nothing outside Add or Edit. It looks up the record by key,
    ''' creates it if missing, overwrites every mapped field from the inputs, and then resets the
    ''' form and reloads the grid.
    ''' </summary>
    Private Sub cmdOkVisa_Click(sender As System.Object, e As System.EventArgs) Handles cmdOkVisa.Click
        Try
            Dim rsVisa As New ADODB.Recordset
            If cboCongvan.Text = "" Then
                DisplayMessage(True, "Số công văn ?", "", vbExclamation)
                cboCongvan.Focus()
                Exit Sub
            End If

            Dim dsVisa As New DataSet
            If mStatus = "Add" Or mStatus = "Edit" Then
                Dim strSQL As String
                strSQL = "SELECT * "
                strSQL = strSQL & "FROM visa_chitietcongvan "
                ' The extra condition makes the placeholder key set by load and by Add match no
                ' row, so in Add mode the recordset is always empty.
                strSQL = strSQL & "WHERE chitietcongvanid = '" & mChitietCongvanID & "' AND chitietcongvanid <> '{00000000-0000-0000-0000-000000000000}' "
                rsVisa.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                With rsVisa
                    ' EOF means no matching row. In Add this creates the record. In Edit it also
                    ' happens if the row was deleted after it was loaded, and then a new record is
                    ' written.
                    If rsVisa.EOF Then
                        .AddNew()
                        ' A new key is made only for new rows, so an edit keeps its existing key.
                        .Fields("chitietcongvanid").Value = UniqueIdentifier.NewId()
                    End If
                    ' The key found for the shown combo text is wrapped in braces before it is
                    ' stored. The customer key on the next line is stored the same way.
                    .Fields("congvanid").Value = "{" & FindValueID(cboCongvan, cboCongvan.Text) & "}"
                    .Fields("Customerid").Value = "{" & FindValueID(cboCustomer, cboCustomer.Text) & "}"
                    .Fields("hovaten").Value = cbohovaten.Text
                    .Fields("hovatenkhac").Value = txthovatenkhac.Text
                    .Fields("gioitinh").Value = cbogioitinh.Text
                    ' Dates typed into text boxes are stored as text. The two picker dates below
                    ' are stored as dates, with .Date dropping the time part.
                    .Fields("ngaysinh").Value = txtngaysinh.Text
                    .Fields("dungden").Value = txtdungden.Text
                    .Fields("nguoi").Value = cbonguoi.Text
                    .Fields("noisinh").Value = txtnoisinh.Text
                    .Fields("quoctichhiennay").Value = cboquoctichhiennay.Text
                    .Fields("sohochieu").Value = txtsohochieu.Text
                    .Fields("loaihochieu").Value = cboLoaihochieu.Text
                    .Fields("xinnctu").Value = dtpxinNCTu.Value.Date
                    .Fields("xinncden").Value = dtpxinNCden.Value.Date
                    .Fields("nghenghiep").Value = txtnghenghiep.Text
                    .Fields("noilamviec").Value = txtnoilamviec.Text
                    .Fields("lamviectai").Value = txtlamviectai.Text
                    .Fields("dakiemtra").Value = txtdakiemtra.Text
                    .Fields("tinhtrang").Value = txttinhtrang.Text
                    .Fields("ghichu").Value = txtghichucv.Text

                    .Fields("lydoroivietnam").Value = txtlydoroivietnam.Text
                    .Fields("dangdinhcutai").Value = cbodangdinhcutai.Text
                    .Fields("hotenthannhanovn").Value = txthotenthannhanoVN.Text
                    .Fields("diachithannhanovn").Value = txtdiachithannhanoVN.Text
                    .Fields("quanhe").Value = txtquanhe.Text
                    .Fields("suco").Value = txtsuco.Text

                    ' One Update writes either the new row or the changed row. It must come before
                    ' Close, or the changes are lost.
                    .Update()


                    If mStatus = "Add" Then
                        DisplayMessage(True, "Chi tiết công văn đã được thêm mới !", "", vbExclamation)

                    Else
                        DisplayMessage(True, "Chi tiết công văn đã được điều chỉnh !", "", vbExclamation)
                    End If
                End With
                rsVisa.Close()
                ' Turns off the save until Add or Edit is chosen again, then reloads the grid
                ' filtered by the current cboCongvan text, so the saved row shows if it belongs to
                ' that congvan.
                cmdcancelvisa.Enabled = True
                cmdOkVisa.Enabled = False
                mStatus = "Normal"
                reText(mStatus)
                Button1_Click(sender, e)
            End If


        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Try

            ' Same action as Button5: start a new record.
            Button5_Click(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        Try
            ' Button14 hides GroupBox3 and Button4 shows it again.
            GroupBox3.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Try
            GroupBox3.Visible = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Needs a selected row, but the row exported is the current row, which can differ from the
    ''' selection.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Try
            Dim intSelectedCount As Integer
            Dim intSelectedIndex As Integer
            intSelectedCount = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If intSelectedCount = 0 Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", vbExclamation)
                Exit Sub
            End If
            If DataGridView1.Rows.Count > 0 Then
                intSelectedIndex = DataGridView1.CurrentRow.Index
            Else
                Exit Sub
            End If
            If intSelectedIndex >= 0 Then
                If DataGridView1.RowCount > 0 Then
                    intSelectedIndex = DataGridView1.CurrentRow.Index
                End If
                ' The header key congvanid is taken, not the detail key, so the export covers the
                ' whole congvan of that row.
                gPrintCongvanID = DataGridView1.Item("congvanid", intSelectedIndex).Value.ToString.Trim
                frmExportCongvan.Show()

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The parameter shadows the field of the same name. Any value other than the three modes
    ''' leaves the caption unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "1. Chi tiết Công văn"

        ElseIf mStatus = "Edit" Then
            Me.Text = "1. Chi tiết Công văn  -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "1. Chi tiết Công văn -> Add."
        End If

    End Sub
    ''' <summary>
    ''' Returns to Normal without clearing or reloading the inputs. Disabling cmdOkVisa is what
    ''' actually blocks a save.
    ''' </summary>
    Private Sub cmdcancelvisa_Click(sender As System.Object, e As System.EventArgs) Handles cmdcancelvisa.Click
        Try
            Try
                mStatus = "Normal"
                reText(mStatus)


                DataGridView1.Enabled = True
                cmdOkVisa.Enabled = False
                cmdcancelvisa.Enabled = True
            Catch
                ' Only the inner Catch reports an error; the outer one swallows silently.
                DisplayMessage(True, Err.Description, "", vbExclamation)
            End Try
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Lists the detail rows whose congvan number equals the combo text. The left joins keep rows
    ''' that have no matching customer, and their company shows as empty. The grid's column names
    ''' come from this select list, and the other handlers look those names up.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            Dim ds As New DataSet
            Dim sql As String
            ' Single quotes in the combo text are doubled, so O'Neil becomes O''Neil inside the
            ' literal.
            sql = "select chitietcongvanid,visa_chitietcongvan.congvanid,socongvan,ngaycongvan,hovaten,company,dakiemtra,tinhtrang,visa_chitietcongvan.approve,visa_chitietcongvan.userupdate,visa_chitietcongvan.dateupdate,visa_chitietcongvan.ghichu from visa_chitietcongvan left join visa_congvan on visa_congvan.congvanid=visa_chitietcongvan.congvanid left join customer on visa_chitietcongvan.customerid=customer.customer_id where socongvan='" & Replace(Me.cboCongvan.Text.Trim(), "'", "''") & "' "
            ds = ReadDataSet(sql)
            Me.DataGridView1.DataSource = ds.Tables(0)

            ' Runs after binding so the numbering covers the rows just loaded. A failure anywhere
            ' in this method leaves the grid as it was, with no message.
            InsertAutoNumberToGrid(DataGridView1)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Enters Add mode with the placeholder key so the save creates a new row. cboCustomer,
    ''' cboCongvan, cboLoaihochieu, txtsuco and the two date pickers are not cleared, so their
    ''' current values go into the new record.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Try
            mStatus = "Add"
            cmdOkVisa.Enabled = True
            mChitietCongvanID = "{00000000-0000-0000-0000-000000000000}"

            reText(mStatus)

            cbohovaten.Text = ""
            txthovatenkhac.Text = ""
            txthotenthannhanoVN.Text = ""
            txtghichucv.Text = ""
            txtdungden.Text = ""
            txtdiachithannhanoVN.Text = ""
            txtdakiemtra.Text = ""
            txttinhtrang.Text = ""
            txtnoisinh.Text = ""
            txtquanhe.Text = ""
            txtnghenghiep.Text = ""
            txtlamviectai.Text = ""
            txtlydoroivietnam.Text = ""
            txtngaysinh.Text = ""
            txtnoilamviec.Text = ""
            txtsohochieu.Text = ""
            cboquoctichhiennay.Text = ""
            cbonguoi.Text = ""

            cbodangdinhcutai.Text = ""

            cbogioitinh.Text = ""



        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Edit needs, in order: a selected row, an unapproved current row, Normal mode and the Edit
    ''' right. An approved row gets the same "access right" message as a missing right.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Try
            Try
                Dim intSelectedCount As Integer
                Dim intcurrentindex As Integer
                Dim bValue As Boolean
                intSelectedCount = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
                If intSelectedCount = 0 Then
                    DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", vbExclamation)
                    Exit Sub
                End If
                If DataGridView1.Rows.Count > 0 Then
                    intcurrentindex = DataGridView1.CurrentRow.Index
                Else
                    Exit Sub
                End If

                If intcurrentindex >= 0 Then
                    ' A null Approve value makes CBool throw, which the inner Catch reports with
                    ' msgErr.
                    bValue = CBool(DataGridView1.Item("Approve", intcurrentindex).Value)
                    If mStatus = "Normal" And bValue = False And UserRight("frmInsertCongvan", "Edit") Then
                        If DataGridView1.RowCount > 0 Then
                            intcurrentindex = DataGridView1.CurrentRow.Index
                        End If
                        ' The key is taken from the grid row, not from the selection count. It
                        ' drives both RefreshData and the later save.
                        mChitietCongvanID = DataGridView1.Item("chitietcongvanid", intcurrentindex).Value.ToString.Trim
                        cmdOkVisa.Enabled = True
                        mStatus = "Edit"
                        DataGridView1.Enabled = True
                        reText(mStatus)
                        RefreshData(intcurrentindex)
                    Else
                        ' The nested IIf gives the English text only when gLang is "E", and the
                        ' Vietnamese text otherwise.
                        DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", vbExclamation)
                    End If
                End If
            Catch ex As Exception
                MsgBox(msgErr(Me, Err.Description, ""))
            End Try
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills the inputs from the record keyed by mChitietCongvanID; index is only checked for being
    ''' negative. The continued=1 filter means a record without that flag loads nothing, and the
    ''' form stays in Edit with the old input values.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        Dim sql As String

        Try
            If index < 0 Then Exit Sub
            Dim ds As New DataSet
            sql = "select * from visa_chitietcongvan where chitietcongvanid='" & mChitietCongvanID & "' and continued=1 "
            ds = ReadDataSet(sql)
            If ds.Tables(0).Rows.Count > 0 Then
                Try
                    ' The stored customer key goes through FindIDValue with the same combo, the
                    ' reverse of the FindValueID call used when saving.
                    cboCustomer.Text = FindIDValue(cboCustomer, ds.Tables(0).Rows(0).Item("customerid").ToString)
                    cbohovaten.Text = ds.Tables(0).Rows(0).Item("hovaten").ToString
                    txthovatenkhac.Text = ds.Tables(0).Rows(0).Item("hovatenkhac").ToString
                    cbogioitinh.Text = ds.Tables(0).Rows(0).Item("gioitinh").ToString
                    txtngaysinh.Text = ds.Tables(0).Rows(0).Item("ngaysinh").ToString
                    txtdungden.Text = ds.Tables(0).Rows(0).Item("dungden").ToString

                    cbonguoi.Text = ds.Tables(0).Rows(0).Item("nguoi").ToString
                    txtnoisinh.Text = ds.Tables(0).Rows(0).Item("noisinh").ToString
                    cboquoctichhiennay.Text = ds.Tables(0).Rows(0).Item("quoctichhiennay").ToString
                    txtsohochieu.Text = ds.Tables(0).Rows(0).Item("sohochieu").ToString
                    cboLoaihochieu.Text = ds.Tables(0).Rows(0).Item("loaihochieu").ToString
                    ' An empty or unreadable date leaves its picker as it was, and the fields
                    ' after it are still filled.
                    If IsDate(ds.Tables(0).Rows(0).Item("xinnctu").ToString) Then dtpxinNCTu.Value = CDate(ds.Tables(0).Rows(0).Item("xinnctu").ToString)
                    If IsDate(ds.Tables(0).Rows(0).Item("xinncden").ToString) Then dtpxinNCden.Value = CDate(ds.Tables(0).Rows(0).Item("xinncden").ToString)
                    txtnghenghiep.Text = ds.Tables(0).Rows(0).Item("nghenghiep").ToString
                    txtnoilamviec.Text = ds.Tables(0).Rows(0).Item("noilamviec").ToString
                    txtlamviectai.Text = ds.Tables(0).Rows(0).Item("lamviectai").ToString
                    txtdakiemtra.Text = ds.Tables(0).Rows(0).Item("dakiemtra").ToString
                    txttinhtrang.Text = ds.Tables(0).Rows(0).Item("tinhtrang").ToString
                    txtghichucv.Text = ds.Tables(0).Rows(0).Item("ghichu").ToString

                    txtlydoroivietnam.Text = ds.Tables(0).Rows(0).Item("lydoroivietnam").ToString
                    cbodangdinhcutai.Text = ds.Tables(0).Rows(0).Item("dangdinhcutai").ToString
                    txthotenthannhanoVN.Text = ds.Tables(0).Rows(0).Item("hotenthannhanovn").ToString
                    txtdiachithannhanoVN.Text = ds.Tables(0).Rows(0).Item("diachithannhanovn").ToString
                    txtquanhe.Text = ds.Tables(0).Rows(0).Item("quanhe").ToString


                    ' Has its own Try, so a missing suco column does not discard the fields
                    ' already filled. The enclosing Try swallows a failure in any earlier field
                    ' and leaves the later fields unfilled.
                    Try
                        txtsuco.Text = ds.Tables(0).Rows(0).Item("suco").ToString
                    Catch ex As Exception

                    End Try
                Catch ex As Exception

                End Try

            End If
        Catch
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

    ''' <summary>
    ''' Removes every selected row, not just the current one. Each row goes through DeleteRow's own
    ''' approval, right and confirmation checks. The grid is reloaded only after the loop, so the
    ''' row indexes read from SelectedRows stay valid while it runs.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Try
            If DataGridView1.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim intSelectedCount As Integer
            Dim sbSQL As System.Text.StringBuilder
            Dim i As Integer

            ' Cho phep xoa nhieu dong :
            intSelectedCount = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)

            If intSelectedCount > 0 Then
                sbSQL = New System.Text.StringBuilder

                For i = 0 To intSelectedCount - 1
                    DeleteRow(Me.DataGridView1.SelectedRows.Item(i).Index)
                Next
            End If
            Button1_Click(sender, e)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Refuses approved rows first, then users without the Delete right, and deletes only after
    ''' confirmation. Any runtime error jumps to L0 and is shown with msgErr.
    ''' </summary>
    Sub DeleteRow(ByVal index As Integer)

        On Error GoTo L0

        Dim rs As New ADODB.Recordset
        Dim cm As New ADODB.Command
        If Not IsNothing(DataGridView1.Item("Approve", index)) Then
            If CBool(DataGridView1.Item("Approve", index).Value) = True Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
                Exit Sub
            End If
        End If
        If Not UserRight("frmInsertCongvan", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
            Exit Sub
        End If
        Dim msg As String
        ' The confirmation names the person, taken from the row's hovaten, so the user can see
        ' which row is about to go.
        msg = "Xóa khách hàng: " & DataGridView1.Item("hovaten", index).Value.ToString
        If ConfirmMessage(True, msg) = MsgBoxResult.Ok Then
            cm.let_ActiveConnection(strconn)
            ' Deletes by the row's chitietcongvanid. The grid still shows the row until the caller
            ' reloads it.
            cm.CommandText = "delete from visa_chitietcongvan where chitietcongvanid= '" & DataGridView1.Item("chitietcongvanid", index).Value.ToString & "' "
            cm.Execute()
        End If
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
    End Sub


    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Try
            ' Closes the form.
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Toggles the Approve flag of the current row's record in the table; the grid itself is not
    ''' changed here. It needs the Approve right. An error jumps to L0 and is shown with msgErr.
    ''' </summary>
    Sub ApproveIB()
        On Error GoTo L0
        Dim rs As New ADODB.Recordset
        Dim isInactive As Boolean
        Dim index As Integer

        index = DataGridView1.CurrentRow.Index
        If Not UserRight("frmInsertCongvan", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", vbExclamation)
            Exit Sub
        End If
        Dim strSQL As String
        strSQL = "Select * from visa_chitietcongvan where chitietcongvanid = '" & DataGridView1.Item("chitietcongvanid", index).Value.ToString & "'"
        rs.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Reads the stored value and writes back its opposite, so True becomes False and False
        ' becomes True. Two clicks therefore return the flag to where it started.
        isInactive = Not rs.Fields("Approve").Value
        rs.Update("Approve", isInactive)
        rs.Close()
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
    End Sub


    ''' <summary>
    ''' Handles a click on a grid cell.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Try
            If DataGridView1.RowCount = 0 Then Exit Sub
            Dim irow As Integer = DataGridView1.CurrentRow.Index
            Dim icol As Integer = e.ColumnIndex
            Dim irow1 As Integer = e.RowIndex

            ' A negative column index, as on a header, is ignored.
            If icol < 0 Then Exit Sub
            ' Reacts only to the Approve column, matched without regard to case. It also needs the
            ' current cell's row to equal the clicked row, because ApproveIB works on the current
            ' row. The reload that follows shows the flag as stored in the table.
            If UCase(DataGridView1.Columns(icol).Name) = "APPROVE" And DataGridView1.CurrentCellAddress.Y = irow1 Then
                ApproveIB()
                Button1_Click(sender, e)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class

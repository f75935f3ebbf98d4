' Manages the frmCongno grids for booking debts: it copies FreightSale charges from one booking to
' another, and it switches the congnoht (dgdCongNohangTau) and congnokh (dgdCongnoKhachHang) grids
' between Normal, Add and Edit modes. It also soft-deletes debt rows, computes totals while
' amounts and rates are typed, and writes customer debt rows. The mode strings mStatusHT and
' mStatusKH are shared across these handlers and gate editing. mCongNoHTID and mCongNoKHID hold
' the row being edited. The flow is that Add or Edit sets the mode and the ID, locks the grid and
' enables the OK button. The OK button then writes the row, and Cancel or Exit returns everything
' to Normal. After each change the booking grid is requeried with mFilter.
Partial Public Class frmCongno
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends a copy of each live FreightSale row of FromBookingID to ToBookingID. Every copy gets
    ''' a new key, and all other columns are taken over unchanged.
    ''' </summary>
    Public Function CopyFreight(ByVal FromBookingID As String, ByVal ToBookingID As String) As Boolean
        Dim rsFrom As ADODB.Recordset = Nothing, rsTo As ADODB.Recordset = Nothing
        Try
            Dim sSQL As String
            ' Doubling single quotes keeps the ID inside the SQL literal. Only rows with
            ' Continued=1 are copied, so rows already soft-deleted are left behind.
            sSQL = "Select * from FreightSale " & _
                    "Where ContainerOutboundNotifyID='" & Replace(FromBookingID, "'", "''") & "' And Continued=1 "
            rsFrom = New ADODB.Recordset
            ' The final 1 is the ADODB Options value adCmdText, which tells ADO the source is a
            ' SQL statement. The same open pattern is used for every recordset in this file.
            rsFrom.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
            ' False is returned when the source booking has no live charges or the copy fails.
            ' Every other path returns True.
            If rsFrom.EOF Then
                ' This path returns before the Catch block, so the source set has to be closed
                ' here.
                MsgBox("Chưa có Phí")
                rsFrom.Close()
                Return False
            End If
            rsFrom.MoveFirst()
            rsTo = New ADODB.Recordset
            ' The Top 1 query serves only to get an updatable recordset with the FreightSale
            ' column layout. AddNew appends new rows whatever row was fetched.
            sSQL = "Select Top 1 * From FreightSale"
            rsTo.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
            While Not rsFrom.EOF
                With rsTo
                    .AddNew()
                    .Fields("FreightSale_ID").Value = NewId()
                    ' Braces are added here, so ToBookingID is expected without them.
                    ' FromBookingID, by contrast, is matched exactly as passed.
                    .Fields("ContainerOutboundNotifyID").Value = "{" & ToBookingID & "}"
                    Dim i As Integer
                    ' Fields are copied by position, which works because both sets select every
                    ' column of the same table. The two key columns are skipped by their
                    ' upper-cased name, so the values set just above are kept.
                    For i = 0 To rsFrom.Fields.Count - 1
                        If UCase(.Fields(i).Name) = "FREIGHTSALE_ID" Or UCase(.Fields(i).Name) = "CONTAINEROUTBOUNDNOTIFYID" Then
                        Else
                            .Fields(i).Value = rsFrom.Fields(i).Value
                        End If
                    Next i
                    ' Each copy is saved on its own. If a later row fails, the earlier copies stay
                    ' in the table and the function still returns False.
                    .Update()
                End With
                rsFrom.MoveNext()
            End While
            rsTo.Close()
            rsFrom.Close()
        Catch ex As Exception
            ' Inside a Try block, Err.Description carries the same message as the caught
            ' exception.
            DisplayMessage(True, Err.Description, "", 48)
            ' The failure may happen before or after rsTo is opened, so both sets are handed to
            ' CloseRecordset.
            CloseRecordset(rsTo)
            CloseRecordset(rsFrom)
            Return False
        End Try
        Return True
    End Function

    Private Sub cmdOkCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Hides the update frame and puts all three status fields back to Normal before reText, so
    ''' reText redraws for Normal. It then unlocks the congnoht grid, requeries the bookings and
    ''' disables both OK buttons.
    ''' </summary>
    Private Sub cmdExitTag_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any failure jumps to ErrHandler, and the remaining resets after the failing line are
        ' skipped.
        On Error GoTo ErrHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(1)
        mStatusF = "Normal"
        mStatus = "Normal"
        mStatusHT = "Normal"
        reText(mStatusHT)
        dgdCongNohangTau.Enabled = True
        ' Most callers in this file put a space before mFilter; the Refresh menu item passes it
        ' without one.
        QueryContainerOutboundNotify(" " & mFilter, 1, 0)
        cmdOKht.Enabled = False
        cmdOkKH.Enabled = False
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub txtFreightSale_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TXTSpecialFreight_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TXTSpecialFreight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        QueryContainerOutboundNotify(mFilter, 1, 0)
    End Sub
    Private Sub dgdFreight_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdFreight.ColumnHeaderMouseClick
        InsertAutoNumberToGrid(dgdFreight)
    End Sub

    Private Sub CreditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' With no booking rows, no report opens. ShowDialog blocks the form until the report
        ' window closes.
        If dgdContianerOutboundNotify.RowCount = 0 Then Exit Sub
        frmRPTDebitCreditAgent.ShowDialog()
    End Sub

    Private Sub DebitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgdContianerOutboundNotify.RowCount = 0 Then Exit Sub
        frmRPTDebitCreditcus.ShowDialog()
    End Sub
    Private Sub CreditToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditToolStripMenuItem1.Click
        If dgdContianerOutboundNotify.RowCount = 0 Then Exit Sub
        frmRPTDebitCreditAgent.ShowDialog()
    End Sub
    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

    ''' <summary>
    ''' Starts a new congnoht entry by clearing the ID, the amount, the total and the currency. It
    ''' sets mode Add and locks the grid, so the selection cannot change before the entry is saved
    ''' or cancelled.
    ''' </summary>
    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        Try
            ' Reset form

            mCongNoHTID = "{00000000-0000-0000-0000-000000000000}"
            txtsotien.Text = "0"
            txtThanhtien.Text = "0"
            txtloaitiente.Text = ""
            mStatusHT = "Add"
            cmdOKht.Enabled = True
            reText(mStatusHT)
            dgdCongNohangTau.Enabled = False
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub

    ''' <summary>
    ''' Edit is allowed only in Normal mode, which means no add or edit is already open. The row
    ''' must not be approved, must be flagged editable, and the user needs the Edit right. Otherwise
    ''' only the access message appears.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click

        Try

            Dim bApprove As Boolean
            Dim bEditable As Boolean
            Dim i As Integer
            If dgdCongNohangTau.RowCount > 0 Then
                i = dgdCongNohangTau.CurrentRow.Index
            Else
                Exit Sub
            End If
            ' CBool throws on a DBNull cell. That failure is caught below and shown as an error,
            ' not as the access message.
            bApprove = CBool(dgdCongNohangTau.Item("Approve2", i).Value)
            bEditable = CBool(dgdCongNohangTau.Item("Editalbe2", i).Value)
            If mStatusHT = "Normal" And bApprove = False And bEditable = True And UserRight("frmCongNo", "Edit") Then
                cmdOKht.Enabled = True
                mStatusHT = "Edit"
                ' The row's key is kept in mCongNoHTID before ReFreshHT(i) fills the edit fields
                ' from that same row.
                mCongNoHTID = dgdCongNohangTau.Item("CongNohtID", i).Value.ToString
                ReFreshHT(i)
                dgdCongNohangTau.Enabled = False
                reText(mStatusHT)
            Else
                ' Both inner branches are the same, so the English text is shown when gLang is "E"
                ' and the Vietnamese text otherwise.
                DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", _
             "Sorry, the proccess requires an access rigth to carry out.", _
             "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", 48)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' Deletes by setting Continued to 0 on the selected congnoht row rather than removing it. Then
    ''' the debt grid, the booking grid and fCongnoHT are refreshed.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim rs As ADODB.Recordset = Nothing
        Try
            ' CurrentRow is Nothing when the grid is empty or has no current cell.
            If IsNothing(dgdCongNohangTau.CurrentRow) Then
                Exit Sub
            End If
            Dim i As Integer
            i = dgdCongNohangTau.CurrentRow.Index
            ' Deleting asks what editing asks: an entry not approved, marked editable, and the
            ' Edit right on frmCongNo. Otherwise the same access message is shown.
            If CBool(dgdCongNohangTau.Item("Approve2", i).Value) Or Not CBool(dgdCongNohangTau.Item("Editalbe2", i).Value) Or Not UserRight("frmCongNo", "Edit") Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
            Dim sSQL As String
            ' Only a still-live row matches. If the row was already cleared, the set is at EOF,
            ' and assigning the field raises an ADO error, which the Catch shows.
            sSQL = "select * from congnoht where congnohtid='" & Replace(dgdCongNohangTau.Item("congnohtid", i).Value.ToString, "'", "''") & "' And Continued=1"
            rs = New ADODB.Recordset
            rs.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
            rs.Fields("Continued").Value = 0
            rs.Update()
            rs.Close()
            ' The refreshes run only after the update succeeded. Any failure before this point
            ' skips all three.
            QueryGridHT()
            QueryContainerOutboundNotify(" " & mFilter, 1, 0)
            fCongnoHT()
        Catch ex As Exception
            MsgBox(ex.Message)
            CloseRecordset(rs)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the carrier Add for the customer grid, using its own ID, mode, text boxes and OK
    ''' button.
    ''' </summary>
    Private Sub AddToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem1.Click
        Try
            ' Reset form

            mCongNoKHID = "{00000000-0000-0000-0000-000000000000}"
            txtsotienkh.Text = "0"
            txtThanhtienKH.Text = "0"
            txtloaitienKH.Text = ""
            mStatusKH = "Add"
            cmdOkKH.Enabled = True
            reText(mStatusKH)
            dgdCongnoKhachHang.Enabled = False
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the carrier Edit. Note that the customer grid's key column is named CongNohtID1, and
    ''' its value goes into mCongNoKHID.
    ''' </summary>
    Private Sub EditToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem1.Click
        Try

            Dim bApprove As Boolean
            Dim bEditable As Boolean
            Dim i As Integer
            If dgdCongnoKhachHang.RowCount > 0 Then
                i = dgdCongnoKhachHang.CurrentRow.Index
            Else
                Exit Sub
            End If
            bApprove = CBool(dgdCongnoKhachHang.Item("Approve1", i).Value)
            bEditable = CBool(dgdCongnoKhachHang.Item("Editable1", i).Value)
            If mStatusKH = "Normal" And bApprove = False And bEditable = True And UserRight("frmCongNo", "Edit") Then
                cmdOkKH.Enabled = True
                mStatusKH = "Edit"
                mCongNoKHID = dgdCongnoKhachHang.Item("CongNohtID1", i).Value.ToString
                ReFreshKH(i)
                dgdCongnoKhachHang.Enabled = False
                reText(mStatusKH)
            Else
                DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", _
             "Sorry, the proccess requires an access rigth to carry out.", _
             "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", 48)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub DeleteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem1.Click
        Dim rs As ADODB.Recordset = Nothing
        Try
            If IsNothing(dgdCongnoKhachHang.CurrentRow) Then
                Exit Sub
            End If
            Dim i As Integer
            i = dgdCongnoKhachHang.CurrentRow.Index
            ' As for carrier debts, deleting asks what editing asks.
            If CBool(dgdCongnoKhachHang.Item("Approve1", i).Value) Or Not CBool(dgdCongnoKhachHang.Item("Editable1", i).Value) Or Not UserRight("frmCongNo", "Edit") Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
            Dim sSQL As String
            ' The key is read from the grid column congnohtid1 but compared with congnokhid in the
            ' congnokh table.
            sSQL = "select * from congnokh where congnokhid='" & Replace(dgdCongnoKhachHang.Item("congnohtid1", i).Value.ToString, "'", "''") & "' And Continued=1"
            rs = New ADODB.Recordset
            rs.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
            rs.Fields("Continued").Value = 0
            rs.Update()
            rs.Close()
            QueryGridKH()
            QueryContainerOutboundNotify(" " & mFilter, 1, 0)
            fCongnoKH()
        Catch ex As Exception
            MsgBox(ex.Message)
            CloseRecordset(rs)
        End Try
    End Sub

    Private Sub cxtAdd_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cxtAdd.Click

    End Sub

    Private Sub cxtEdit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cxtEdit.Click
    End Sub

    Private Sub DebitToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebitToolStripMenuItem.Click

    End Sub

    Private Sub txtsotien_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsotien.KeyDown

    End Sub

    ''' <summary>
    ''' Accepts only digits, the dot and backspace (Chr(8)), and overwrites KeyChar for every other
    ''' key. A minus sign cannot be typed. Several dots can be typed, and IsNumeric in the
    ''' TextChanged handler then rejects that text, so the total becomes 0.
    ''' </summary>
    Private Sub txtsotien_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsotien.KeyPress
        If e.KeyChar.ToString = "." Or e.KeyChar.ToString = "1" Or e.KeyChar.ToString = "2" Or e.KeyChar.ToString = "3" Or _
                       e.KeyChar.ToString = "4" Or e.KeyChar.ToString = "5" Or e.KeyChar.ToString = "6" Or e.KeyChar.ToString = "7" Or _
                       e.KeyChar.ToString = "8" Or e.KeyChar.ToString = "9" Or e.KeyChar.ToString = "0" Or _
                       e.KeyChar.ToString = Chr(8) Then

        Else
            e.KeyChar = ""
        End If
    End Sub

    Private Sub txtsotien_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsotien.Leave

    End Sub

    ''' <summary>
    ''' Handles changes to both the amount and the rate, so the total follows either box. For
    ''' example, an amount of 12.5 and a rate of 23000 give 287500 before FormatString formats it.
    ''' </summary>
    Private Sub txtsotien_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsotien.TextChanged, txttigia.TextChanged
        Dim ngay, churi As String
        If IsNumeric(txtsotien.Text) And IsNumeric(txttigia.Text) Then
            ' The texts are multiplied through implicit string-to-number conversion. When either
            ' box is empty or not a number, the total shows 0.
            txtThanhtien.Text = FormatString(txtsotien.Text * txttigia.Text)
        Else
            txtThanhtien.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as the amount box.
    ''' </summary>
    Private Sub txttigia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttigia.KeyPress
        If e.KeyChar.ToString = "." Or e.KeyChar.ToString = "1" Or e.KeyChar.ToString = "2" Or e.KeyChar.ToString = "3" Or _
         e.KeyChar.ToString = "4" Or e.KeyChar.ToString = "5" Or e.KeyChar.ToString = "6" Or e.KeyChar.ToString = "7" Or _
         e.KeyChar.ToString = "8" Or e.KeyChar.ToString = "9" Or e.KeyChar.ToString = "0" Or _
         e.KeyChar.ToString = Chr(8) Then
        Else
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Left empty because txtsotien_TextChanged already handles this box's TextChanged event.
    ''' </summary>
    Private Sub txttigia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttigia.TextChanged
    End Sub

    ''' <summary>
    ''' Same key filter, applied to the customer amount box.
    ''' </summary>
    Private Sub txtsotienkh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsotienkh.KeyPress
        If e.KeyChar.ToString = "." Or e.KeyChar.ToString = "1" Or e.KeyChar.ToString = "2" Or e.KeyChar.ToString = "3" Or _
                       e.KeyChar.ToString = "4" Or e.KeyChar.ToString = "5" Or e.KeyChar.ToString = "6" Or e.KeyChar.ToString = "7" Or _
                       e.KeyChar.ToString = "8" Or e.KeyChar.ToString = "9" Or e.KeyChar.ToString = "0" Or _
                       e.KeyChar.ToString = Chr(8) Then
        Else
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Customer total, computed as amount × TextBox9. This handler covers only the amount box, and
    ''' TextBox9_TextChanged repeats the same formula for the rate.
    ''' </summary>
    Private Sub txtsotienkh_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsotienkh.TextChanged
        If IsNumeric(txtsotienkh.Text) And IsNumeric(TextBox9.Text) Then
            txtThanhtienKH.Text = FormatString(txtsotienkh.Text * TextBox9.Text)
        Else
            txtThanhtienKH.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Same key filter, applied to the customer rate box.
    ''' </summary>
    Private Sub TextBox9_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox9.KeyPress
        If e.KeyChar.ToString = "." Or e.KeyChar.ToString = "1" Or e.KeyChar.ToString = "2" Or e.KeyChar.ToString = "3" Or _
                       e.KeyChar.ToString = "4" Or e.KeyChar.ToString = "5" Or e.KeyChar.ToString = "6" Or e.KeyChar.ToString = "7" Or _
                       e.KeyChar.ToString = "8" Or e.KeyChar.ToString = "9" Or e.KeyChar.ToString = "0" Or _
                       e.KeyChar.ToString = Chr(8) Then
        Else
            e.KeyChar = ""
        End If
    End Sub

    Private Sub TextBox9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged
        If IsNumeric(txtsotienkh.Text) And IsNumeric(TextBox9.Text) Then
            txtThanhtienKH.Text = FormatString(txtsotienkh.Text * TextBox9.Text)
        Else
            txtThanhtienKH.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Cancels a customer add or edit. Unlike cmdexitkh, it keeps the update frame visible and does
    ''' not requery the bookings.
    ''' </summary>
    Private Sub cmdcancelkh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancelkh.Click
        On Error GoTo ErrHandler
        ReFormat()
        SetMenu(1)
        mStatusF = "Normal"
        mStatus = "Normal"
        mStatusKH = "Normal"
        reText(mStatusKH)
        dgdCongnoKhachHang.Enabled = True
        cmdOkKH.Enabled = False
        dgdCongnoKhachHang.Enabled = True
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Same as the carrier exit but resets mStatusKH. Both OK buttons are disabled, so an unsaved
    ''' carrier entry is dropped as well.
    ''' </summary>
    Private Sub cmdexitkh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexitkh.Click
        On Error GoTo ErrHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(1)
        mStatusF = "Normal"
        mStatus = "Normal"
        mStatusKH = "Normal"
        reText(mStatusKH)
        dgdCongnoKhachHang.Enabled = True
        QueryContainerOutboundNotify(" " & mFilter, 1, 0)
        cmdOKht.Enabled = False
        cmdOkKH.Enabled = False
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Writes the customer debt row when CheckDataFreight passes and the mode is Add or Edit.
    ''' Otherwise nothing is written, but the mode is still reset below.
    ''' </summary>
    Private Sub cmdOkKH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkKH.Click
        Dim rs1 As New ADODB.Recordset
        Try
            Dim sSQL As String
            Dim acRow As Integer = -1
            If dgdContianerOutboundNotify.RowCount > 0 Then acRow = dgdContianerOutboundNotify.CurrentRow.Index
            If CheckDataFreight() = True And (mStatusKH = "Add" Or mStatusKH = "Edit") Then
                If mStatusKH = "Edit" Then

                End If

                sSQL = "SELECT * "
                sSQL = sSQL & "FROM congnokh "
                ' In Edit mode the lookup finds the row to update in place. When it finds nothing,
                ' the set is at EOF and a new row with a new key is added.
                sSQL = sSQL & "WHERE congnokhid = '" & Replace(Me.mCongNoKHID, "'", "''") & "'"

                rs1.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                With rs1

                    If rs1.EOF Then
                        .AddNew()
                        .Fields("congnokhid").Value = NewId()
                    End If

                    ' Braces are added around the booking ID, as CopyFreight does for its target
                    ' ID.
                    .Fields("ContainerOutBoundNotifyId").Value = "{" & Me.mContainerOutboundNotifyId & "}"
                    ' The texts are converted to the column types by ADO. Text that cannot be
                    ' converted raises an error here or on Update, which the Catch shows.
                    .Fields("sotien").Value = txtsotienkh.Text
                    .Fields("loaitiente").Value = UCase(txtloaitienKH.Text)
                    .Fields("tigia").Value = TextBox9.Text.Trim
                    ' Getdate() is written on every save, so editing an entry also replaces its
                    ' stored date.
                    .Fields("ngay").Value = Getdate()
                    .Fields("nguoi").Value = txtnguoittKH.Text
                    .Fields("bl_no").Value = txtBillNo.Text
                    .Fields("filenokh").Value = txtsofile.Text
                    ' The check boxes are stored as 1 or 0.
                    .Fields("dathanhtoan").Value = IIf(chkDathanhtoanKH.Checked, 1, 0)
                    .Fields("collect").Value = IIf(chkCollectKH.Checked, 1, 0)
                    .Fields("sohoadon").Value = txtHDKH.Text
                    .Update()
                End With
                rs1.Close()
                Me.cmdOkKH.Enabled = False
                Me.dgdCongnoKhachHang.Enabled = True
                ' Both grids are requeried only after a successful write.
                QueryContainerOutboundNotify(" " & mFilter, 1, 0)
                QueryGridKH()
            End If
            ' These resets are skipped when an exception occurs, so Add or Edit mode stays on with
            ' OK enabled and the user can try again. After a failed CheckDataFreight the mode is
            ' still reset, and Add or Edit must be chosen again.
            mStatusKH = "Normal"
            dgdCongnoKhachHang.Enabled = True
            cmdOkKH.Enabled = False
            fCongnoKH()
        Catch ex As Exception
            MsgBox(ex.Message)
            ' This closes rs1 only on the failure path; the normal path closes it after Update.
            CloseRecordset(rs1)
        End Try
    End Sub

    Private Sub ThToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThToolStripMenuItem.Click

    End Sub

    Private Sub BáoCáoCôngNợKháchHàngToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BáoCáoCôngNợKháchHàngToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' The statistics and profit forms open modelessly with Show, unlike the debit and credit
    ''' reports, which open with ShowDialog.
    ''' </summary>
    Private Sub PrapaidToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrapaidToolStripMenuItem.Click
        frmThongkeCongNo.Show()
    End Sub

    Private Sub CollectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollectToolStripMenuItem.Click
        frmThongkeCongnoHTCollect.Show()
    End Sub

    Private Sub PrepaidToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrepaidToolStripMenuItem.Click
        frmThongkeCongnoKhachhang.Show()
    End Sub

    Private Sub CollectToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollectToolStripMenuItem1.Click
        frmThongkeCongnoKHCollect.Show()
    End Sub

    Private Sub ProfitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfitToolStripMenuItem.Click
        frmProfit.Show()
    End Sub

    Private Sub CreditToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditToolStripMenuItem.Click

    End Sub

    Private Sub dgdCongnoKhachHang_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCongnoKhachHang.CellContentClick

    End Sub
End Class

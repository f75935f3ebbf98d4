' Gives the container outbound notify booking form its copy and restore features, plus menu, zoom
' and lookup handlers. Copying runs in two steps, CheckCopyBooking and then CopyBooking. Both read
' the number in txtBookingNoNew and the grid's current row, and CopyBooking clones that row under
' the new number. Restoring puts an old booking back into active use under a new number by
' rewriting the old row in place. Other members share form state: mFilter, glockorder and the
' dataset table ds.Tables("oTableFreight"). Each finished copy or restore reloads the grid through
' QueryContainerOutboundNotify, so the user sees the affected booking.
Imports ADODB
Imports System.Management
Imports System.Windows.Forms.DataGridView
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Decides whether BookingNo can be used as a copy target. It returns True only when no row
    ''' with that number is both Continued=1 and Editable=1. Rows with the number that are
    ''' discontinued or not editable do not block it.
    ''' </summary>
    Public Function CheckCopyBooking(ByVal BookingNo As String) As Boolean
        Try
            Dim strsql As String
            ' The single quote is doubled before the number is put into the literal, so a number
            ' such as AB'1 is sent as 'AB''1' and stays one string value.
            strsql = "select Count(*) From ContainerOutboundNotify Where BookingNo='" & Replace(BookingNo, "'", "''") & "' And Continued=1 and Editable=1"
            Dim tblCount As New DataTable
            tblCount = ReadTable(strsql)
            If tblCount.Rows.Count > 0 Then
                ' Count(*) always gives one row. A count of 0 falls through to True, and a count
                ' of 2, for example, returns False.
                If tblCount.Rows(0).Item(0) > 0 Then
                    Return False
                End If
            End If
            ' When the query throws, the Catch shows the error and the function ends without a
            ' Return, so the caller gets the Boolean default of False and refuses the copy.
            Return True
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function
    ''' <summary>
    ''' Clones one active booking row into a new row that gets a fresh key and the number typed in
    ''' txtBookingNoNew. It returns True once the row is written and the grid is reloaded. It
    ''' returns False when the source row is not found or an exception occurs. The caller is
    ''' expected to have run CheckCopyBooking first; this method does not re-check the new number.
    ''' </summary>
    Public Function CopyBooking(ByVal OldBookingID As String) As Boolean
        Dim oldRecordtSet As ADODB.Recordset = Nothing
        Dim RecordtSet As ADODB.Recordset = Nothing
        Try
            Dim aRow As Integer
            Dim strsql As String
            aRow = Me.dgdContianerOutboundNotify.CurrentRow.Index
            ' The source is looked up by its key, not by booking number, and only while it is
            ' still Continued=1. A discontinued row is therefore never copied.
            strsql = "select * from containerOutboundNotify Where ContainerOutboundNotifyID= '" & Replace(OldBookingID, "'", "''") & "' And Continued=1 "
            oldRecordtSet = New ADODB.Recordset
            oldRecordtSet.Open(strsql, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' No active row has that key, so the method returns False and nothing is inserted.
            If (oldRecordtSet.EOF) Then
                oldRecordtSet.Close()
                Return False
            End If

            RecordtSet = New ADODB.Recordset
            With RecordtSet
                ' The row fetched here is not used as data. Opening the table with an updatable
                ' cursor only provides a recordset with the table's columns, so that AddNew can
                ' append a row.
                strsql = "select Top 1 * from ContainerOutboundNotify"
                .Open(strsql, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                .AddNew()
                ' The key and the booking number are set before the copy loop, and the loop skips
                ' both fields, so these two values are not overwritten by the old row's values.
                .Fields("ContainerOutBoundNotifyId").Value = uniqueidentifier.NewId()

                .Fields("BookingNo").Value = txtBookingNoNew.Text
                ' Fields are matched by position, not by name. This works because both recordsets
                ' come from select * on the same table and so have the same column order. The
                ' names are compared in upper case, so the two skipped fields match whatever case
                ' the database reports.
                For i As Integer = 0 To .Fields.Count - 1
                    If UCase(.Fields(i).Name) = "CONTAINEROUTBOUNDNOTIFYID" Or UCase(.Fields(i).Name) = "BOOKINGNO" Then
                    Else
                        ' Every other column, including Continued, Editable and any status
                        ' columns, is carried over unchanged from the source row.
                        .Fields(i).Value = oldRecordtSet.Fields(i).Value
                    End If
                Next

                ' The new row reaches the database only at Update; an exception before this point
                ' leaves the table unchanged.
                .Update()
                .Close()
                oldRecordtSet.Close()
                ' mFilter is form-level state, so after a copy the form's shared filter points at
                ' the new booking number. The quote is doubled here as in the other queries.
                mFilter = " and bookingno= '" & Replace(txtBookingNoNew.Text, "'", "''") & "' "
                ' Reloads the grid so that it shows only rows with the new booking number, which
                ' makes the copy visible straight away.
                QueryContainerOutboundNotify(mFilter, 1, 0)
            End With
            Return True
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", 48)
            ' On failure the Catch releases both recordsets through CloseRecordset, which covers
            ' the cases where one or both were never opened.
            CloseRecordset(RecordtSet)
            CloseRecordset(oldRecordtSet)
        End Try
    End Function

    ''' <summary>
    ''' Handles OK in the copy panel. The number is validated first, and only then is the source key
    ''' read from the grid's current row and passed to CopyBooking.
    ''' </summary>
    Private Sub cmdOkCopyBooking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkCopyBooking.Click
        Try
            Dim mBookingId As String
            ' When the new number is already used by an active editable booking, or the check
            ' itself failed, the panel stays open so the user can enter another number.
            If Me.CheckCopyBooking(txtBookingNoNew.Text) = False Then
                MsgBox("The new booking No is Invalid or already in database, Input another please")
            Else
                Dim aRow As Integer
                aRow = Me.dgdContianerOutboundNotify.CurrentRow.Index
                ' The source is the row selected in the grid. If no row is current, CurrentRow is
                ' Nothing and the Catch shows the error.
                mBookingId = dgdContianerOutboundNotify.Item("ContainerOutboundNotifyID", aRow).Value.ToString
                CopyBooking(mBookingId)
                ' The panel is hidden after the CopyBooking call whatever that call returns;
                ' CopyBooking reports its own errors.
                Me.grpCopyBooking.Visible = False
            End If
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    Private Sub smnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuPrint.Click

    End Sub

    ''' <summary>
    ''' Puts a number from GetBookingNumberFromDB into the main booking number box and replaces what
    ''' was there.
    ''' </summary>
    Private Sub cmdGetBookingNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetBookingNo.Click
        Try
            Me.txtBookingNo.Text = GetBookingNumberFromDB()
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    Private Sub cmdGetBLNoCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetBLNoCopy.Click
        ' Fills the copy panel's new number box in the same way. This handler has no Try block, so
        ' an exception from the lookup goes on to the caller.
        Me.txtBookingNoNew.Text = GetBookingNumberFromDB()
    End Sub

    Private Sub RealMTContToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RealMTContToolStripMenuItem.Click
        ' A new form instance is created on each click, so repeated clicks open separate windows.
        Dim oForm As New frmRealMTContainer
        oForm.Show()
    End Sub

    Private Sub mnuRealContainerVessel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRealContainerVessel.Click
        Dim oForm As New frmBookingVessel
        oForm.Show()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Shows the restore panel and brings it to the front, so it is not hidden behind other
        ' controls on the form.
        Me.grpRestoreBooking.Visible = True
        Me.grpRestoreBooking.BringToFront()
    End Sub

    Private Sub cmdCancelRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelRestore.Click
        Me.grpRestoreBooking.Visible = False
    End Sub

    ''' <summary>
    ''' Restores a booking by rewriting its existing row in place, not by inserting a copy. The old
    ''' row gets the new number and is marked active and editable again.
    ''' </summary>
    Private Sub cmdOkRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkRestore.Click
        Dim rs As Recordset = Nothing
        Try
            Dim strsql As String
            ' The new number is rejected when any Continued=1 row already uses it. Unlike
            ' CheckCopyBooking, Editable is not checked here.
            strsql = "Select BookingNo from ContainerOutboundNotify Where BookingNo='" & Replace(Me.txtBookingRestoreNewo.Text, "'", "''") & "' And Continued=1"
            Dim tblcheck As New DataTable
            tblcheck = ReadTable(strsql)
            If tblcheck.Rows.Count > 0 Then
                MsgBox("This Booking No. Already Exists, Input Another booking No. ")
                Exit Sub
            End If
            ' The old booking is looked up by number with no Continued filter, so a discontinued
            ' booking can be found and brought back.
            strsql = "Select * from ContaineroutboundNotify Where BookingNo='" & Replace(Me.txtBookingRestoreOldNumber.Text, "'", "''") & "'"
            rs = New Recordset
            rs.Open(strsql, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' When the old number matches no row, the method stops before any change is made.
            If rs.EOF Then
                MsgBox("old Booking No. Invalid")
                rs.Close()
                Exit Sub
            End If
            ' Only the recordset's first row is changed. Any further rows with the same old number
            ' are left as they are.
            With rs
                .Fields("BookingNo").Value = Me.txtBookingRestoreNewo.Text
                ' BC="OK", Continued=1, wait=0 and Editable=1 together put the row back into the
                ' active, editable state that CheckCopyBooking and the grid queries look for.
                .Fields("BC").Value = "OK"
                .Fields("Continued").Value = 1
                .Fields("wait").Value = 0
                .Fields("Editable").Value = 1
                .Update()
            End With
            rs.Close()
            ' The panel is hidden and the grid is filtered to the new number only after Update
            ' succeeds. On an exception the panel stays open.
            grpRestoreBooking.Visible = False
            QueryContainerOutboundNotify(" and BookingNo='" & Replace(Me.txtBookingRestoreNewo.Text, "'", "''") & "'", 1, 0)
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", 48)
            CloseRecordset(rs)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a number from the database to the restore panel's new number box, but only while
    ''' that box has focus. Because of &amp;=, any text already typed stays in front of the appended
    ''' number.
    ''' </summary>
    Private Sub GetBLNoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetBLNoToolStripMenuItem.Click
        Try
            Dim txt As TextBox
            ' txt starts as Nothing and is set only when the box has focus, so the Nothing check
            ' below is how the handler tells that the box does not have focus.
            If Me.txtBookingRestoreNewo.Focused = True Then
                txt = Me.txtBookingRestoreNewo
            End If
            If txt Is Nothing Then
                MsgBox("You Have to Focus The New booking No. Text box")
                Exit Sub
            Else
                txt.Text &= GetBookingNumberFromDB()
            End If

        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    Private Sub BookingDailyListOfContainersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookingDailyListOfContainersToolStripMenuItem.Click
        ' Shows the default instance of the report form, so repeated clicks bring back the same
        ' window rather than opening new ones.
        frmDailyBookingReport1.Show()
    End Sub

    Private Sub BookingMarketDailyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookingMarketDailyToolStripMenuItem.Click
        frmDailyBookingReport2.Show()
    End Sub

    Private Sub BookingSummaryWeekToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookingSummaryWeekToolStripMenuItem.Click
        frmBookingSummaryExcel.Show()
    End Sub

    Private Sub txtServiceContract_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServiceContract.Leave
        ' Each zoom field pairs OpenZoom on double click with CloseZoom when the control loses
        ' focus.
        CloseZoom(Me.txtServiceContract)
    End Sub

    Private Sub txtServiceContract_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtServiceContract.MouseDoubleClick
        OpenZoom(Me.txtServiceContract, 14, 0, 0)
    End Sub

    Private Sub txtServiceContract_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServiceContract.TextChanged
    End Sub

    Private Sub txtBookingOnlineNo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBookingOnlineNo.Leave
        CloseZoom(Me.txtBookingOnlineNo)
    End Sub

    Private Sub txtBookingOnlineNo_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBookingOnlineNo.MouseDoubleClick
        OpenZoom(Me.txtBookingOnlineNo, 14, 0, 0)
    End Sub

    Private Sub txtBookingOnlineEmail_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBookingOnlineEmail.Leave
        CloseZoom(Me.txtBookingOnlineEmail)
    End Sub

    Private Sub txtBookingOnlineEmail_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBookingOnlineEmail.MouseDoubleClick
        OpenZoom(Me.txtBookingOnlineEmail, 14, 0, 0)
    End Sub

    Private Sub txtVIA2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVIA2.Leave
        CloseZoom(Me.txtVIA2)
    End Sub

    Private Sub txtVIA2_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVIA2.MouseDoubleClick
        OpenZoom(Me.txtVIA2, 14, 0, 0)
    End Sub

    Private Sub txtVIA2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVIA2.TextChanged
    End Sub

    Private Sub txtVia3_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVia3.Leave
        CloseZoom(Me.txtVia3)
    End Sub

    Private Sub txtVia3_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVia3.MouseDoubleClick
        OpenZoom(Me.txtVia3, 14, 0, 0)
    End Sub

    Private Sub txtVia3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVia3.TextChanged
    End Sub

    Private Sub txtvia4_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvia4.Leave
        CloseZoom(Me.txtvia4)
    End Sub

    Private Sub txtvia4_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtvia4.MouseDoubleClick
        OpenZoom(Me.txtvia4, 14, 0, 0)
    End Sub

    Private Sub txtvia4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvia4.TextChanged
    End Sub

    Private Sub txtServiceFeeder_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServiceFeeder.Leave
        CloseZoom(Me.txtServiceFeeder)
    End Sub

    Private Sub txtServiceFeeder_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtServiceFeeder.MouseDoubleClick
        OpenZoom(Me.txtServiceFeeder, 14, 0, 0)
    End Sub

    Private Sub txtServiceFeeder_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServiceFeeder.TextChanged
    End Sub

    Private Sub txtTruckCompany_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CloseZoom(Me.txtTruckCompany)
    End Sub

    Private Sub txtTruckCompany_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        OpenZoom(Me.txtTruckCompany, 14, 0, 0)
    End Sub

    Private Sub txtTruckCompany_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtReceiptContainer_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CloseZoom(Me.txtReceiptContainer)
    End Sub

    Private Sub txtReceiptContainer_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        OpenZoom(Me.txtReceiptContainer, 14, 0, 0)
    End Sub

    Private Sub txtReceiptContainer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtCold_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCold.TextChanged
    End Sub

    Private Sub txtVentilation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVentilation.TextChanged
    End Sub

    Private Sub txtSpencialEquipment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSpencialEquipment.TextChanged
    End Sub

    Private Sub txtPackingWay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPackingWay.TextChanged
    End Sub

    Private Sub txtCustomsLiquidate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCustomsLiquidate.TextChanged
    End Sub

    Private Sub txtSoLuong20GP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub cboRepresentative_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRepresentative.Leave
    End Sub

    Private Sub cboRepresentative_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboRepresentative.MouseClick
    End Sub

    Private Sub cboRepresentative_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRepresentative.SelectedIndexChanged
    End Sub

    Private Sub cboCommondity_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCommondity.Leave
        CloseZoom(Me.cboCommondity)
    End Sub

    Private Sub cboCommondity_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboCommondity.MouseClick
        ' The combo boxes open their zoom on a single click and pass three arguments; the text
        ' boxes use a double click and pass four.
        OpenZoom(Me.cboCommondity, 14, 0)
    End Sub

    Private Sub cboCommondity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCommondity.SelectedIndexChanged
    End Sub

    Private Sub cboPortOfUnLoading_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboPortOfUnLoading.MouseClick
        OpenZoom(Me.cboPortOfUnLoading, 14, 0)
    End Sub

    Private Sub cboPortOfUnLoading_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPortOfUnLoading.SelectedIndexChanged
    End Sub

    Private Sub cboDestination_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboDestination.MouseClick
        OpenZoom(Me.cboDestination, 14, 0)
    End Sub

    Private Sub cboDestination_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDestination.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Closes the market zoom and then fills txtRemarks with the booking remarks stored for the
    ''' chosen market.
    ''' </summary>
    Private Sub cboMarket_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMarket.Leave
        Dim strSQL As String
        CloseZoom(Me.cboMarket)
        ' A lookup runs only when the text has at least three characters, because the market code
        ' is read from the first three.
        If cboMarket.Text.Length > 2 Then
            ' The code is the first three characters, trimmed. For example, the text "USA West"
            ' gives the code USA. Only an active market (continued=1) matches.
            strSQL = " Select remarksbooking From market where marketcode='" & Replace(cboMarket.Text.Substring(0, 3).Trim(), "'", "''") & "' and continued=1 "
            Dim tblRemarks As New DataTable
            tblRemarks = ReadTable(strSQL)
            If tblRemarks.Rows.Count > 0 Then
                ' A matching market replaces any remarks typed in txtRemarks. When no market
                ' matches, the remarks are left as they were.
                txtRemarks.Text = tblRemarks.Rows(0).Item("remarksbooking").ToString().Trim()
            End If
        End If

    End Sub

    Private Sub cboMarket_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboMarket.MouseClick
        OpenZoom(Me.cboMarket, 14, 0)
    End Sub

    Private Sub cboMarket_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMarket.SelectedIndexChanged
    End Sub

    Private Sub cboVessel_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVessel.SelectedIndexChanged

    End Sub

    Private Sub smnureportgraphbooking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnureportgraphbooking.Click
        ' On Error GoTo sends any failure in ShowForm to the Err_er label.
        On Error GoTo Err_er
        Support.ShowForm(frmGraphBooking, 0, Me)
        ' Exit Sub keeps normal execution from falling through into the error handler.
        Exit Sub
Err_er:
        ' The error text is passed through msgErr together with this form, and the result is shown
        ' in a message box.
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub ChartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartToolStripMenuItem.Click
        On Error GoTo Err_er
        Support.ShowForm(frmCharting, 0, Me)
        Exit Sub
Err_er:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub fraUpdate_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraUpdate.VisibleChanged
    End Sub

    Private Sub mnubookingwaiting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnubookingwaiting.Click
        On Error GoTo Err_er
        Support.ShowForm(frmBookingWaiting, 0, Me)
        Exit Sub
Err_er:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub CancelContainerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelContainerToolStripMenuItem.Click
        Try
            Dim aRow As Integer
            ' The handler leaves early when the grid is empty or has no current row, so the column
            ' reads below always have a row to read.
            If dgdContianerOutboundNotify.RowCount = 0 Or IsNothing(dgdContianerOutboundNotify.CurrentRow) Then Exit Sub
            aRow = dgdContianerOutboundNotify.CurrentRow.Index
            ' The key and booking number are set on the default instance of
            ' frmCancelBookingContainer before it is shown, so the dialog opens with the selected
            ' booking's values.
            frmCancelBookingContainer.BookingId = dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", aRow).Value.ToString
            frmCancelBookingContainer.WaitBookingNo = dgdContianerOutboundNotify.Item("BookingNo", aRow).Value.ToString
            ' ShowDialog(Me) makes the cancel dialog modal and owned by this form, so this handler
            ' returns only after the dialog closes.
            frmCancelBookingContainer.ShowDialog(Me)
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    Private Sub mnuBookingSummaryWeekChina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBookingSummaryWeekChina.Click
        On Error GoTo Err_er
        Support.ShowForm(frmBookingSummaryExcel_Customize, 0, Me)
        Exit Sub
Err_er:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub
    Private Sub chkCheckOrder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheckOrder.CheckedChanged
        Dim iAllow As Integer

        ' Comparing the Integer result with False means that 0 counts as no Approve right and any
        ' other value counts as having it.
        iAllow = UserRightForm.UserRight("mnuCustomerService", "Approve")
        ' Without the Approve right only the message is shown and glockorder keeps its previous
        ' value; a user's click on the box is set back in chkCheckOrder_Click.
        If iAllow = False Then
            ' gLang chooses the language of the message: "E" gives the English text and any other
            ' value gives the Vietnamese one.
            General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        Else

            ' glockorder is form state read elsewhere: 1 when the box is checked and 0 when it is
            ' not.
            If chkCheckOrder.Checked = True Then
                glockorder = 1
            Else
                glockorder = 0
            End If
        End If
    End Sub

    Private Sub chkCheckOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheckOrder.Click
        ' A click without the Approve right is undone, so the box keeps showing (and saving) the
        ' lock flag. The code's own settings of the box raise no Click.
        If UserRightForm.UserRight("mnuCustomerService", "Approve") = False Then
            ' The handler is detached while the box is flipped back, so the revert does not run
            ' CheckedChanged again. The no-right message is not shown a second time and glockorder
            ' is not touched.
            RemoveHandler chkCheckOrder.CheckedChanged, AddressOf chkCheckOrder_CheckedChanged
            chkCheckOrder.Checked = Not chkCheckOrder.Checked
            AddHandler chkCheckOrder.CheckedChanged, AddressOf chkCheckOrder_CheckedChanged
        End If
    End Sub

    Private Sub mnuReportbookingUS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReportbookingUS.Click
        On Error GoTo Err_er
        Support.ShowForm(frmbookingEWDailyReport, 0, Me)
        Exit Sub
Err_er:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub BookingSummaryMonthToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookingSummaryMonthToolStripMenuItem.Click
        frmBookingSummaryExcelMonth.Show()
    End Sub

    Private Sub cbotranship_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbotranship.SelectedIndexChanged

    End Sub

    Private Sub cmdBookingEDIOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmdBookingEDIDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strsql As String
        ' Marks the EDI records of the current booking as discontinued by setting Continued to 0
        ' rather than deleting them, and only rows still Continued=1 are updated.
        strsql = "Update BookingEDI Set Continued=0 where  ContainerOutBoundNotifyID= @ContainerOutBoundNotifyID And Continued=1"
        Dim cnn As New System.Data.SqlClient.SqlConnection(strConnDG)
        cnn.Open()
        Dim Cmd As System.Data.SqlClient.SqlCommand
        Cmd = New System.Data.SqlClient.SqlCommand(strsql, cnn)

        Cmd.CommandType = CommandType.Text
        Cmd.CommandText = strsql
        ' The key is sent as a parameter, not joined into the SQL text. If
        ' mContainerOutboundNotifyId is Nothing, an empty string is sent instead.
        Cmd.Parameters.AddWithValue("@ContainerOutBoundNotifyID", If(mContainerOutboundNotifyId, ""))
        ' This handler has no Try block, so a failure in Open or ExecuteNonQuery leaves the method
        ' before the close and dispose lines run.
        Cmd.ExecuteNonQuery()
        cnn.Close()
        cnn.Dispose()
        Cmd.Dispose()
        ' Reloads the EDI display for the same booking, so rows that have just been marked
        ' discontinued can be dropped from it.
        RefreshBookingEDI(mContainerOutboundNotifyId)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ClsBookingEDI()
    End Sub

    ''' <summary>
    ''' Loads the active booking row with the given key into the shared table
    ''' ds.Tables("oTableFreight"). QueryContainer fills the same table, so its contents come from
    ''' whichever of the two methods ran last.
    ''' </summary>
    Public Sub QueryContainerType(ByVal BookingID As String)
        Dim cnn_ As System.Data.SqlClient.SqlConnection = Nothing
        Try
            Dim strsql As String

            strsql = "Select * "

            strsql = strsql & " from Containeroutboundnotify "
            strsql = strsql & " where Containeroutboundnotifyid=@BookingID  and continued=1"

            cnn_ = New System.Data.SqlClient.SqlConnection(strconnDG)
            cnn_.Open()
            Dim cmd_ As New System.Data.SqlClient.SqlCommand(strsql, cnn_)
            ' If(BookingID, "") sends an empty string instead of Nothing, so the parameter always
            ' has a value.
            cmd_.Parameters.AddWithValue("@BookingID", If(BookingID, ""))

            Dim Da_ As New System.Data.SqlClient.SqlDataAdapter(cmd_)
            ' Fill adds rows to what a table already holds, so the table is cleared first to keep
            ' rows from an earlier query out of the result.
            If ds.Tables("oTableFreight").Rows.Count > 0 Then ds.Tables("oTableFreight").Rows.Clear()

            ' The table must already exist in ds. Otherwise the lookup fails and the Catch shows
            ' the error text in a message box.
            Da_.Fill(ds.Tables("oTableFreight"))
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            ' Finally disposes the connection on both success and failure. Fill leaves open a
            ' connection that was already opened, so the connection is closed here instead.
            If cnn_ IsNot Nothing Then cnn_.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the active loadingplanforvessel rows for the booking into the same oTableFreight
    ''' table, replacing whatever QueryContainerType or an earlier call put there.
    ''' </summary>
    Public Sub QueryContainer(ByVal BookingID As String)
        Dim cnn_ As System.Data.SqlClient.SqlConnection = Nothing
        Try
            Dim strsql As String

            strsql = "Select * "

            strsql = strsql & " from loadingplanforvessel "
            strsql = strsql & " where Containeroutboundnotifyid=@BookingID and continued=1 "
            cnn_ = New System.Data.SqlClient.SqlConnection(strconnDG)
            cnn_.Open()
            Dim cmd_ As New System.Data.SqlClient.SqlCommand(strsql, cnn_)
            cmd_.Parameters.AddWithValue("@BookingID", If(BookingID, ""))

            Dim Da_ As New System.Data.SqlClient.SqlDataAdapter(cmd_)
            If ds.Tables("oTableFreight").Rows.Count > 0 Then ds.Tables("oTableFreight").Rows.Clear()

            Da_.Fill(ds.Tables("oTableFreight"))
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            If cnn_ IsNot Nothing Then cnn_.Dispose()
        End Try
    End Sub

    Public Sub SetExcelValue()

    End Sub
    Private Sub smnuBookingEDIFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuBookingEDIFormat.Click
        frmExportBookingEDI.Show()
    End Sub

    Private Sub txtBookingOtherRef_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtBookingOtherRef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Returns True when an active booking with exactly this number exists, and False when none
    ''' does. When the query throws, the Catch shows the error and the function returns the default
    ''' value False.
    ''' </summary>
    Public Function CheckBookingRef(ByVal txtObj As String) As Boolean
        Try
            Dim strsql As String
            strsql = "select Top 1 BookingNo From containeroutboundnotify Where bookingno ='" & Replace(txtObj, "'", "''") & "' And Continued=1 "
            Dim tblBooking As New DataTable
            tblBooking = ReadTable(strsql)
            ' Top 1 is enough here, because only whether any row exists matters and not how many
            ' rows there are.
            If tblBooking.Rows.Count = 0 Then Return False Else Return True
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function

    Private Sub txtSoLuong20OT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub chb20OT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub chb40OT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub chb20FR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub chb40FR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub tbcContainer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbcContainer.Click

    End Sub

    Private Sub dgdContianerOutboundNotify_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdContianerOutboundNotify.CellContentClick

    End Sub

    Private Sub dgdContianerOutboundNotify_ColumnHeaderMouseClick1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdContianerOutboundNotify.ColumnHeaderMouseClick
        ' Called on each column header click, after which the grid may be in a new order because
        ' DataGridView sorts automatic columns on header clicks.
        InsertAutoNumberToGrid(dgdContianerOutboundNotify)
    End Sub

    Private Sub txtGio1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtGio1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtGio2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtGio2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tbcGhiChu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbcGhiChu.Click

    End Sub

    Private Sub dtpbd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtgio1_Leave1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtgio1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtgio1_Leave2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgio1.Leave

    End Sub

    Private Sub txtgio1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgio1.SelectedIndexChanged

    End Sub

    Private Sub txtgio2_Leave1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgio2.Leave

    End Sub

    Private Sub txtgio2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgio2.SelectedIndexChanged

    End Sub

    Private Sub SentEmailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SentEmailToolStripMenuItem.Click

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception

        End Try

    End Sub
    Private Sub cmdSent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub SendMailMessage(ByVal from As String, ByVal recepient As String, ByVal bcc As String, ByVal cc As String, ByVal subject As String, ByVal body As String)
    End Sub

    Private Sub cmdBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmdReviewHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub fraCopyPaste_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraCopyPaste.Enter

    End Sub

    Private Sub PieChartsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PieChartsToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub sentEmail_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles sentEmail.Opening

    End Sub
End Class

' Handles the booking menu and toolbar actions of the outbound-booking form: starting a new
' booking, opening a filtered list, revising or changing the selected booking, cancelling or
' delaying it, and filling vessel details. Most actions read the current row of the booking grid
' and use mStatus ("Normal", "Add", "RV") to decide what is allowed. The three check functions at
' the end look up orders, loading plans and bills of lading for that row, and they return False
' while mStatus is "Add". The menu handlers call them before they unlock or cancel a booking.
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Data.SqlClient
Partial Public Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Copy and Paste"
#End Region

    ''' <summary>
    ''' Runs whenever the selected ocean vessel changes. FindValueID turns the shown text into a
    ''' schedule ID, and an empty text or ID stops here. Only an active schedule row (Continued=1)
    ''' fills voyage number, ETD, capacity and slot. If no row matches, the four boxes keep their
    ''' old values. The connection is never opened by hand because SqlDataAdapter.Fill opens and
    ''' closes a closed connection itself.
    ''' </summary>
    Private Sub cboOceanVessel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOceanVessel.SelectedValueChanged
        On Error GoTo ErrHandler
        Dim cnSche As SqlConnection
        Dim dtaScheduler As SqlDataAdapter
        Dim cmdScheduler As SqlCommand
        Dim dstScheduler As DataSet
        Dim dtbScheduler As DataTable
        Dim strSQL, strSharp As String
        If cboOceanVessel.Text = "" Then Exit Sub
        strSharp = FindValueID(cboOceanVessel, cboOceanVessel.Text)
        If strSharp = "" Then Exit Sub
        cnSche = New SqlConnection(strconnDG)
        dstScheduler = New DataSet
        dtbScheduler = New DataTable
        strSQL = "Select MotherVesselNo,OceanETD ,Capacity,Slot "
        strSQL = strSQL & "from MotherSailingSchedule "
        strSQL = strSQL & "Where MotherSailingScheduleID=@MotherSailingScheduleID And MotherSailingSchedule.Continued=1 "
        cmdScheduler = New SqlCommand(strSQL, cnSche)
        cmdScheduler.Parameters.AddWithValue("@MotherSailingScheduleID", strSharp)
        dtaScheduler = New SqlDataAdapter(cmdScheduler)
        dtaScheduler.Fill(dstScheduler, "Vessel")
        dtbScheduler = dstScheduler.Tables(0)
        If dtbScheduler.Rows.Count > 0 Then
            txtOceanVoyNo.Text = dtbScheduler.Rows(0).Item("MotherVesselNo").ToString
            DTPOceanVessel.Text = dtbScheduler.Rows(0).Item("OceanETD").ToString
            txtMotherCapacity.Text = dtbScheduler.Rows(0).Item("Capacity").ToString
            txtMotherSlot.Text = dtbScheduler.Rows(0).Item("Slot").ToString
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' The expiry date always follows the order date by two days, so an order dated on a Monday
    ''' expires on the Wednesday.
    ''' </summary>
    Private Sub dtpOrderDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpOrderDate.ValueChanged
        dtpExpireate.Value = (dtpOrderDate.Value).AddDays(2)
    End Sub

    ''' <summary>
    ''' Needs at least one row in the split-container grid. The current row is saved only if
    ''' checkDate passes; otherwise the user is told to check again and nothing is written.
    ''' </summary>
    Private Sub cmdGetCont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetCont.Click
        If dgdSplitContainer.RowCount = 0 Then Exit Sub
        Dim CurrentRowIndex As Integer = dgdSplitContainer.CurrentRow.Index
        If Not checkDate() Then
            General.DisplayMessage(True, "Please check again!", "", MsgBoxStyle.Exclamation)
        Else
            SaveSplitUpdateData(CurrentRowIndex)
        End If
    End Sub

    Private Sub mnuBookingReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBookingReport.Click
        On Error GoTo ErrHandler

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Function getCusID() As String
        Dim dtTmp As DataTable
        Dim sSQL As String
        ' The file number is the count of all bookings plus one. With 41 rows it
        ' returns "42". Rows whose Continued is not 1 are counted too.
        sSQL = "select count (*) as ID from containeroutboundnotify "
        dtTmp = New DataTable
        dtTmp = ReadTable(sSQL)
        getCusID = CInt(dtTmp.Rows(0).Item(0).ToString) + 1

    End Function

    Private Sub smnuNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuNew.Click
        On Error GoTo ErrHandler
        ' Runs before mStatus becomes "Add", so checkSupply still looks up the grid's current
        ' booking rather than returning False.
        chkDalayLenh.Checked = checkSupply()

        ' A new booking starts only from the idle state and only for users with the Add right on
        ' the customer-service menu; every other case falls through to the access-right message.
        If mStatus = "Normal" And UserRight("mnuCustomerService", "Add") Then
            txtBookingNo.Enabled = True

            fraUpdate.Visible = True
            dgdContianerOutboundNotify.Enabled = True
            ReFormat()
            SetMenu(False)
            smnuPrint.Enabled = True
            mContainerOutboundNotifyId = "{00000000-0000-0000-0000-000000000000}"
            ' From here on, the check functions return False without querying and
            ' txtBookingNo_TextChanged stops toggling controls, because both test for "Add".
            mStatus = "Add"
            glockorder = 0

            dtpBookingDate.Value = GetServerDate()
            reText(mStatus)
            txtBookingNo.Text = txtBookingNo.Text

            ' Fills the file number from getCusID before the user edits anything.
            txtfileno.Text = getCusID()
            chkFirst.Checked = False
            chkSecond.Checked = False
            chkThird.Checked = False
            chkCheckOrder.Checked = False

            ' Setting Checked to False raises no CheckedChanged when the box is already unchecked,
            ' so the handlers are called directly to make sure the controls that depend on the
            ' three boxes are reset.
            chkFirst_CheckedChanged(eventSender, eventArgs)
            chkSecond_CheckedChanged(eventSender, eventArgs)
            chkThird_CheckedChanged(eventSender, eventArgs)


            Call insert()
            ADDEMPTYICD()

            ClsBookingEDI()

        Else

            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)

        End If


        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Sub ClsBookingEDI()

    End Sub

    Private Sub smnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuOpen.Click
        Try
            gNameForm = Me.Name
            ' ShowForm opens the filter form. Its strQuery is compared with "Cancel" to tell a
            ' cancelled filter from a real one, and only a real filter is stored in mFilter and
            ' used to reload the grid.
            ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                QueryContainerOutboundNotify("  " & mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try

    End Sub
    Private Sub smnuExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrHandler
        Me.Close()
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Opens the cancel-log panel for the grid's current booking after warning the user about what
    ''' has already been issued for it.
    ''' </summary>
    Private Sub CancelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCancel.Click

        Dim rCount As Integer = dgdContianerOutboundNotify.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If rCount = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Wait becomes 1 only when both an order and a loading-plan entry exist. With an order but
        ' no loading plan, only the second note is shown and Wait stays 0.
        Wait = 0
        If checkSupply() And checkSupplyContainer() Then

            MsgBox("Note : This Booking Already Supplied Order and Container !")
            Wait = 1
        End If
        If checkSupply() And checkSupplyContainer() = False Then

            MsgBox("Note : This Booking Already Supplied Order !")

        End If
        If dgdContianerOutboundNotify.RowCount = 0 Then Exit Sub
        Dim CurrentRowIndex As Integer
        CurrentRowIndex = dgdContianerOutboundNotify.CurrentRow.Index
        If CurrentRowIndex < 0 Then Exit Sub
        ' The booking number is copied into the cancel-log box. The cancellation itself is left to
        ' the controls in that panel.
        txtBookingCancelLog.Text = dgdContianerOutboundNotify.Item("BookingNo", CurrentRowIndex).Value.ToString
        GroupBoxBookingCancelLog.Visible = True
        GroupBoxBookingCancelLog.BringToFront()

    End Sub

    Private Sub BookingReviceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookingReviceToolStripMenuItem.Click
        Try
            Dim iRowSelected As Integer = 0


            iRowSelected = dgdContianerOutboundNotify.Rows.GetRowCount(DataGridViewElementStates.Selected)

            ' Works only when exactly one grid row is selected; with zero or several rows, nothing
            ' happens.
            If iRowSelected = 1 Then
                Dim rIndex As Integer = dgdContianerOutboundNotify.SelectedRows(0).Index

                Dim cntOutboundNotify As SqlClient.SqlConnection

                cntOutboundNotify = New SqlConnection(strconnDG)
                ' The Using block disposes the connection even if the query throws.
                Using cntOutboundNotify
                cntOutboundNotify.Open()

                ' mIDOLD keeps the ID of the booking being revised so that a later paste can refer
                ' back to it.
                mIDOLD = dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", rIndex).Value.ToString.Trim

                Dim strSQL As String
                strSQL = "Select * from ContainerOutboundNotify "
                strSQL = strSQL & " Where ContainerOutboundNotifyID=@ContainerOutboundNotifyID"
                strSQL = strSQL & " And Continued=1"
                Dim cmd As New SqlClient.SqlCommand(strSQL, cntOutboundNotify)
                cmd.Parameters.AddWithValue("@ContainerOutboundNotifyID", dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", rIndex).Value.ToString.Trim)


                Dim da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(cmd)

                Dim tb As DataTable = New DataTable
                da.Fill(tb)

                ' The whole active row is held in RowCopy and the copy/paste panel is shown with
                ' the old booking number. An inactive or missing booking leaves the panel hidden.
                If tb.Rows.Count > 0 Then
                    RowCopy = tb.Rows(0)
                    fraCopyPaste.Visible = True
                    fraCopyPaste.BringToFront()

                    txtOldBookingNo.Text = dgdContianerOutboundNotify.Item("BookingNo", rIndex).Value.ToString.Trim
                End If
                End Using

            End If

        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub ChangeDetailToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChangeDetailToolStripMenuItem.Click
        On Error GoTo ErrHandler
        Dim bApprove As Boolean
        Dim bEdit As Boolean
        Dim rCount As Integer = dgdContianerOutboundNotify.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If rCount = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Controls are locked first, so a booking that is later refused stays read-only.
        ' EnableControl leaves the booking number box enabled.
        Call EnableControl(False)
        chkDalayLenh.Checked = checkSupply()
        If chkDalayLenh.Checked = True Then

            ' A booking that already has an order only gets a notice here and is not stopped. The
            ' same is true when a bill of lading exists.
            If MsgBox("This Booking was supplied Order, you can view only") = MsgBoxResult.Cancel Then
            End If
        End If
        If checkDoBill() Then
            DisplayMessage(True, "Please contact with Outbound dept.", "", MsgBoxStyle.Exclamation)
        End If


        If dgdContianerOutboundNotify.SelectedRows.Count = 0 Then Exit Sub
        Dim CurrentRowIndex As Integer
        ' oTable must hold rows before the grid's current row is read.
        If oTable.Rows.Count > 0 Then
            CurrentRowIndex = dgdContianerOutboundNotify.CurrentRow.Index
        Else
            Exit Sub
        End If
        If CurrentRowIndex < 0 Then Exit Sub

        ' Approve and Editable come from the grid cells of the current row. A booking marked not
        ' editable stops here with its own message.
        bApprove = dgdContianerOutboundNotify.Item("Approve", CurrentRowIndex).Value
        bEdit = dgdContianerOutboundNotify.Item("Editable", CurrentRowIndex).Value

        If Not bEdit Then
            DisplayMessage(True, "This Booking is not editing!.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Editing needs all of these: idle state, not approved, editable, the Edit right, and a
        ' row whose text is not painted white. An approved or white row falls to the same
        ' access-right message as a missing right.
        If mStatus = "Normal" And bApprove = False And bEdit = True And UserRight("mnuCustomerService", "Edit") And Not dgdContianerOutboundNotify.Rows(CurrentRowIndex).DefaultCellStyle.ForeColor = Color.White Then


            dgdContianerOutboundNotify.Height = 306
            dgdContianerOutboundNotify.Enabled = False

            Call GetCountContainerManagerment()

            ADDEMPTYICD()
            fraUpdate.Visible = True

            ReFormat()
            SetMenu(False)

            mContainerOutboundNotifyId = dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", CurrentRowIndex).Value.ToString
            ' "RV" is the revise state. Because it is neither "Add" nor "Normal", changing the
            ' booking number now unlocks or locks the tabs through txtBookingNo_TextChanged.
            mStatus = "RV"
            reText(mStatus)
            ' The company handler is called directly so that company-dependent lists are loaded
            ' before RefreshData fills the form from the chosen row.
            cboCompany_SelectedValueChanged(eventSender, eventArgs)
            RefreshData(CurrentRowIndex)


            ' The booking date is reset to the server date instead of keeping the stored one.
            dtpBookingDate.Value = GetServerDate()

            chkFirst_CheckedChanged(eventSender, eventArgs)
            chkSecond_CheckedChanged(eventSender, eventArgs)
            chkThird_CheckedChanged(eventSender, eventArgs)

            dtp = True
        Else
            DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If


        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click


    End Sub
    Private Sub mnuReportdaily_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReportdaily.Click
        ' The daily booking report opens only after a successful login; otherwise the click does
        ' nothing.
        If LoginSucceeded Then
            ShowForm(frmRptBooking, 0, Me)

        Else
            Exit Sub
        End If

    End Sub

    Private Sub mnuReportManagement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReportManagement.Click

    End Sub

    Private Sub BookingSummaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookingSummaryToolStripMenuItem.Click

    End Sub

    Private Sub DailyOutboundBookingReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyOutboundBookingReportToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Sets Enabled on the direct children of the three tab pages. A disabled container also blocks
    ''' input to everything inside it. The booking number box is always re-enabled afterwards so the
    ''' user can still type a new number.
    ''' </summary>
    Sub EnableControl(ByVal Value As Boolean)
        Dim c As Control
        Try

            For Each c In tbcCongTy.Controls
                c.Enabled = Value
            Next
            For Each c In tbcContainer.Controls
                c.Enabled = Value
            Next
            For Each c In tbcGhiChu.Controls
                c.Enabled = Value
            Next
            txtBookingNo.Enabled = True
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub txtBookingNo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBookingNo.Leave
        ' CloseZoom on the same box pairs with the OpenZoom call made on double-click.
        CloseZoom(txtBookingNo)
        Dim strSQL As String
        strSQL = CType(txtBookingNo.Text, String).Trim
        If strSQL Like "*R" Then
            strSQL = strSQL.Substring(0, strSQL.Length - 2)
        End If
        If strSQL Like "*R?" Then
            strSQL = strSQL.Substring(0, strSQL.Length - 3)
        End If

    End Sub
    Private Sub txtBookingNo_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBookingNo.MouseDoubleClick
        OpenZoom(txtBookingNo, 14, 0, 0)
    End Sub
    ''' <summary>
    ''' Outside "Add" and "Normal", the tabs stay locked while the typed number matches the grid's
    ''' booking number, ignoring case. For example, grid "bk01" and typed "BK01" stay locked, and
    ''' typing "BK02" unlocks them. Exceptions, such as having no current row, are swallowed.
    ''' </summary>
    Private Sub txtBookingNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBookingNo.TextChanged
        Dim rIndex As Integer
        Try
            If mStatus = "Add" Or mStatus = "Normal" Then Exit Sub
            rIndex = dgdContianerOutboundNotify.CurrentRow.Index

            If UCase(dgdContianerOutboundNotify.Item("BookingNo", rIndex).Value.ToString) = UCase(txtBookingNo.Text) Then
                Call EnableControl(False)
            Else
                Call EnableControl(True)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cboEmptyContainerPlace_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmptyContainerPlace.Leave
    End Sub
    ''' <summary>
    ''' Changing the empty-container place recounts the containers for the new place.
    ''' </summary>
    Private Sub cboEmptyContainerPlace_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmptyContainerPlace.SelectedIndexChanged
        Call GetCountContainerManagerment()
    End Sub
    Sub QueryNextVessel()
        Try
            Dim sSQL As String
            ' The list holds only active schedules. The display text is "Vessel - VoyNo". Because
            ' of the LEFT JOIN, a schedule without a vessel row has a null Vessel, and under SQL
            ' Server's default null concatenation its display text is null.
            sSQL = "select SailingScheduleID as ID, Vessel + ' - ' + VoyNo as Data "
            sSQL = sSQL & "from (SailingSchedule LEFT JOIN Vessel On Vessel.Vessel_ID=SailingSchedule.Vessel_ID ) where SailingSchedule.Continued=1 Order By Vessel,VoyNo"
            Dim dtTmp As New DataTable
            dtTmp = ReadTable(sSQL)
            ' DisplayMember and ValueMember are set before DataSource so the combo binds with the
            ' right columns at once.
            cboNextVessel.DisplayMember = "Data"
            cboNextVessel.ValueMember = "ID"
            cboNextVessel.DataSource = dtTmp
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub DelayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelayToolStripMenuItem.Click
        Try
            ' The next-vessel list is reloaded each time the delay panel opens, so it shows the
            ' schedules as they are now.
            QueryNextVessel()
            grpDelayBooking.SendToBack()
            grpDelayBooking.BringToFront()
            grpDelayBooking.Visible = True
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdCancelDelay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelDelay.Click
        Try

            ' Cancelling only hides the delay panel; nothing is saved.
            grpDelayBooking.Visible = False
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' True when the current booking has an active loading-plan row. In "Add" state, with an empty
    ''' grid, or with no current row, it returns False (the default of a Boolean function).
    ''' </summary>
    Function checkSupplyContainer() As Boolean
        Dim rcsOrder As ADODB.Recordset
        Dim rIndex As Integer
        Dim sSQL As String
        rcsOrder = New ADODB.Recordset
        If mStatus = "Add" Then
            checkSupplyContainer = False
            Exit Function
        End If
        If dgdContianerOutboundNotify.RowCount = 0 Then Exit Function
        rIndex = dgdContianerOutboundNotify.CurrentRow.Index
        If rIndex < 0 Then Exit Function
        ' Any single quote in the ID is doubled so that the value stays inside the SQL string
        ' literal.
        sSQL = "Select * from LOADINGPLANFORVESSEL WHERE ContainerOutBoundNotifyID = '" & Replace(dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", rIndex).Value.ToString.Trim, "'", "''") & "' and continued=1 "
        rcsOrder.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
        ' Only whether a row exists matters: EOF right after Open means no match. The recordset is
        ' closed on both paths.
        If rcsOrder.EOF Then
            rcsOrder.Close()

            checkSupplyContainer = False
            Exit Function
        End If
        rcsOrder.Close()
        checkSupplyContainer = True

    End Function


    ''' <summary>
    ''' True when an active order carries the current row's booking number. The check uses the
    ''' booking number rather than the ID, so it matches orders by that number alone. Table names
    ''' are bracketed because Order is a reserved word in SQL.
    ''' </summary>
    Function checkSupply() As Boolean
        Dim rcsOrder As ADODB.Recordset
        Dim rIndex As Integer
        Dim sSQL As String
        rcsOrder = New ADODB.Recordset
        If mStatus = "Add" Then
            checkSupply = False
            Exit Function
        End If
        If dgdContianerOutboundNotify.RowCount = 0 Then Exit Function
        rIndex = dgdContianerOutboundNotify.CurrentRow.Index
        If rIndex < 0 Then Exit Function
        ' The booking number is trimmed and its quotes doubled in the same way as in
        ' checkSupplyContainer.
        sSQL = "Select Orderno from [Order] WHERE bookingno = '" & Replace(dgdContianerOutboundNotify.Item("Bookingno", rIndex).Value.ToString.Trim, "'", "''") & "' and continued=1 "
        rcsOrder.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
        If rcsOrder.EOF Then
            rcsOrder.Close()

            checkSupply = False
            Exit Function
        End If
        rcsOrder.Close()
        checkSupply = True

    End Function

    ''' <summary>
    ''' True when an active bill of lading references the current booking's ID. The "Add" state, an
    ''' empty grid, or no current row give False. ChangeDetailToolStripMenuItem_Click uses it only
    ''' to show a warning.
    ''' </summary>
    Function checkDoBill() As Boolean
        Dim rcsOrder As ADODB.Recordset
        Dim rIndex As Integer
        Dim sSQL As String
        rcsOrder = New ADODB.Recordset
        If mStatus = "Add" Then
            checkDoBill = False
            Exit Function
        End If
        If dgdContianerOutboundNotify.RowCount = 0 Then Exit Function
        rIndex = dgdContianerOutboundNotify.CurrentRow.Index
        If rIndex < 0 Then Exit Function
        sSQL = "Select ContainerOutBoundNotifyId from [billoflading] WHERE ContainerOutBoundNotifyId = '" & Replace(dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", rIndex).Value.ToString.Trim, "'", "''") & "' and continued=1 "
        rcsOrder.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
        ' No matching row gives False. The recordset is closed before the function returns on
        ' either path.
        If rcsOrder.EOF Then
            rcsOrder.Close()

            checkDoBill = False
            Exit Function
        End If
        rcsOrder.Close()
        checkDoBill = True

    End Function

End Class

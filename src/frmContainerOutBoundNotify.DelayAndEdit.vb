' Event handlers for the booking (container outbound notify) form: delaying a booking onto another
' vessel, entering edit mode, opening report forms, deleting through the cancel log, refreshing
' lookup lists and starting a booking copy. Most handlers act on the grid's current row and read
' form-level state (strConn, mFilter, mStatus, gDepartment, gLang). The delay handler reads the
' selected active record, inserts a copy with a new key and the chosen next vessel, then closes
' the original. Handlers that change data finish by calling QueryContainerOutboundNotify(mFilter,
' 1), so the grid shows the new state.
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports DevComponents.DotNetBar
Partial Public Class frmContainerOutBoundNotify
   Inherits DevComponents.DotNetBar.Office2007Form

#Region "Cmd_click"
   ''' <summary>
   ''' Delays the selected booking. It loads the row only if it is still active (Continued=1), adds
   ''' a new row copying its fields with a new ID, the schedule picked in cboNextVessel and BC "OK",
   ''' then reopens the original and sets it to BC "CL", Continued 0 and Delay 1. The insert and the
   ''' close-out run as two separate updates.
   ''' </summary>
   Private Sub cmdOkDelay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkDelay.Click
      Dim I As Integer
      Dim rsContainerOut As ADODB.Recordset

      Dim strSQL As String

      Dim rsMaXacNhan As ADODB.Recordset

      Try
         If dgdContianerOutboundNotify.RowCount = 0 Or IsNothing(dgdContianerOutboundNotify.CurrentRow) = True Then Exit Sub
         I = dgdContianerOutboundNotify.CurrentRow.Index

         rsContainerOut = New ADODB.Recordset
         rsMaXacNhan = New ADODB.Recordset
         strSQL = "SELECT  * "
         strSQL = strSQL & "FROM ContainerOutBoundNotify "
         ' Single quotes in the grid ID are doubled before the ID goes into the SQL text. The
         ' Continued=1 filter means a booking that is already closed or delayed returns no row.
         strSQL = strSQL & "WHERE  ContainerOutBoundNotifyID= '" & Replace(dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", I).Value.ToString, "'", "''") & "' And Continued=1"
         rsMaXacNhan.Open(strSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
         ' This recordset is opened only to get an updatable cursor on the table for AddNew. The
         ' row that TOP 1 returns is never read.
         strSQL = "select Top 1 * from ContainerOutboundnotify"
         rsContainerOut.Open(strSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
         ' When the selected booking is no longer active, nothing is written. The panel is still
         ' hidden and the grid still reloaded below.
         If rsMaXacNhan.EOF = False Then
            With rsContainerOut
               .AddNew()

               ' The copy gets its own key, so the original can still be found by its old ID in
               ' the second step.
               .Fields("ContainerOutboundNotifyID").Value = uniqueidentifier.NewId
               .Fields("BookingNo").Value = rsMaXacNhan.Fields("BookingNo").Value
               .Fields("Customer_ID").Value = rsMaXacNhan.Fields("Customer_ID").Value
               ' Apart from the key and BC, this is the only value not copied from the original.
               ' The combo's SelectedValue is wrapped in braces, so a value X is stored as "{X}".
               .Fields("SailingScheduleID").Value = "{" + Me.cboNextVessel.SelectedValue.ToString + "}"
               .Fields("Sale_ID").Value = rsMaXacNhan.Fields("Sale_ID").Value
               .Fields("SaleName").Value = rsMaXacNhan.Fields("SaleName").Value
               .Fields("SaleCode").Value = rsMaXacNhan.Fields("SaleCode").Value

               .Fields("Representative").Value = rsMaXacNhan.Fields("Representative").Value
               .Fields("ReceiptContainer").Value = rsMaXacNhan.Fields("ReceiptContainer").Value
               .Fields("ServiceContract").Value = rsMaXacNhan.Fields("ServiceContract").Value
               .Fields("Market_ID").Value = rsMaXacNhan.Fields("Market_ID").Value
               .Fields("Cold").Value = rsMaXacNhan.Fields("Cold").Value
               .Fields("CustomsLiquiDate").Value = rsMaXacNhan.Fields("CustomsLiquiDate").Value
               .Fields("PackingWay").Value = rsMaXacNhan.Fields("PackingWay").Value
               .Fields("SoLuong20GP").Value = rsMaXacNhan.Fields("SoLuong20GP").Value
               .Fields("SoLuong40GP").Value = rsMaXacNhan.Fields("SoLuong40GP").Value
               .Fields("SoLuong40HC").Value = rsMaXacNhan.Fields("SoLuong40HC").Value
               .Fields("SoLuong45HC").Value = rsMaXacNhan.Fields("SoLuong45HC").Value
               .Fields("SoLuong20RF").Value = rsMaXacNhan.Fields("SoLuong20RF").Value
               .Fields("SoLuong40RF").Value = rsMaXacNhan.Fields("SoLuong40RF").Value
               .Fields("SoLuong40RH").Value = rsMaXacNhan.Fields("SoLuong40RH").Value
               .Fields("W20GP").Value = rsMaXacNhan.Fields("W20GP").Value
               .Fields("W40GP").Value = rsMaXacNhan.Fields("W40GP").Value
               .Fields("W40HC").Value = rsMaXacNhan.Fields("W40HC").Value
               .Fields("W45HC").Value = rsMaXacNhan.Fields("W45HC").Value
               .Fields("W20RF").Value = rsMaXacNhan.Fields("W20RF").Value
               .Fields("W40RF").Value = rsMaXacNhan.Fields("W40RF").Value
               .Fields("W40RH").Value = rsMaXacNhan.Fields("W40RH").Value
               .Fields("SpencialEquipment").Value = rsMaXacNhan.Fields("SpencialEquipment").Value
               .Fields("Commondity").Value = rsMaXacNhan.Fields("Commondity").Value
               .Fields("Tranship").Value = rsMaXacNhan.Fields("Tranship").Value
               .Fields("LeavingDate").Value = rsMaXacNhan.Fields("LeavingDate").Value
               .Fields("PortOfUnLoading").Value = rsMaXacNhan.Fields("PortOfUnLoading").Value
               .Fields("Destination").Value = rsMaXacNhan.Fields("Destination").Value
               .Fields("BookingPerson").Value = rsMaXacNhan.Fields("BookingPerson").Value
               .Fields("BookingDate").Value = rsMaXacNhan.Fields("BookingDate").Value
               .Fields("WeekOfYear").Value = rsMaXacNhan.Fields("WeekOfYear").Value
               .Fields("Ventilation").Value = rsMaXacNhan.Fields("Ventilation").Value
               .Fields("EmptyContainerPlace").Value = rsMaXacNhan.Fields("EmptyContainerPlace").Value
               .Fields("Ngaycapcont").Value = rsMaXacNhan.Fields("Ngaycapcont").Value
               .Fields("FullReturnContainerPlace").Value = rsMaXacNhan.Fields("FullReturnContainerPlace").Value
               .Fields("Remarks").Value = rsMaXacNhan.Fields("Remarks").Value
               .Fields("MaxWMainPort").Value = rsMaXacNhan.Fields("MaxWMainPort").Value
               .Fields("MaxWLocal").Value = rsMaXacNhan.Fields("MaxWLocal").Value
               .Fields("ContactUs").Value = rsMaXacNhan.Fields("ContactUs").Value

               'add doi noi dung service contract,local cargo,EmptyMoving,TransiteCargo
               .Fields("ServiceFeeder").Value = rsMaXacNhan.Fields("ServiceFeeder").Value
               .Fields("LocalCargo").Value = rsMaXacNhan.Fields("LocalCargo").Value
               .Fields("EmptyMoving").Value = rsMaXacNhan.Fields("EmptyMoving").Value
               .Fields("TransiteCargo").Value = rsMaXacNhan.Fields("TransiteCargo").Value
               .Fields("SOC").Value = rsMaXacNhan.Fields("SOC").Value
               .Fields("SlotExchange").Value = rsMaXacNhan.Fields("SlotExchange").Value
               .Fields("FOBCargo").Value = rsMaXacNhan.Fields("FOBCargo").Value

               .Fields("PaymentTerm").Value = rsMaXacNhan.Fields("PaymentTerm").Value

               ' A null ADO field comes back as DBNull, whose ToString is empty. A null send date
               ' is therefore written as Nothing, and only a present date is copied over. The same
               ' check is repeated for the second and third send dates.
               If rsMaXacNhan.Fields("FirstSendDate").Value.ToString.Length > 0 Then
                  .Fields("FirstSendDate").Value = rsMaXacNhan.Fields("FirstSendDate").Value
               Else
                  .Fields("FirstSendDate").Value = Nothing
               End If
               If rsMaXacNhan.Fields("SecondSendDate").Value.ToString.Length > 0 Then
                  .Fields("SecondSendDate").Value = rsMaXacNhan.Fields("SecondSendDate").Value
               Else
                  .Fields("SecondSendDate").Value = Nothing
               End If
               If rsMaXacNhan.Fields("ThirdSendDate").Value.ToString.Length > 0 Then
                  .Fields("ThirdSendDate").Value = rsMaXacNhan.Fields("ThirdSendDate").Value
               Else
                  .Fields("ThirdSendDate").Value = Nothing
               End If

               .Fields("SupplyOrderPlace").Value = rsMaXacNhan.Fields("SupplyOrderPlace").Value

               .Fields("Gio1").Value = rsMaXacNhan.Fields("Gio1").Value
               .Fields("Gio2").Value = rsMaXacNhan.Fields("Gio2").Value
               .Fields("AMPM1").Value = rsMaXacNhan.Fields("AMPM1").Value
               .Fields("AMPM2").Value = rsMaXacNhan.Fields("AMPM2").Value
               .Fields("DateClosing1").Value = rsMaXacNhan.Fields("DateClosing1").Value
               .Fields("DateClosing2").Value = rsMaXacNhan.Fields("DateClosing2").Value
               .Fields("GioBD").Value = rsMaXacNhan.Fields("GioBD").Value
               .Fields("AMPMBD").Value = rsMaXacNhan.Fields("AMPMBD").Value
               .Fields("BD").Value = rsMaXacNhan.Fields("BD").Value

               .Fields("TruckCompany").Value = rsMaXacNhan.Fields("TruckCompany").Value
               .Fields("PortOfLoading").Value = rsMaXacNhan.Fields("PortOfLoading").Value

               .Fields("limitedBooking").Value = rsMaXacNhan.Fields("limitedBooking").Value


               ' Marks the new row as the live booking. The original is set to "CL" below.
               .Fields("BC").Value = "OK"
               .Update()
            End With

            ' Both recordsets are closed before rsContainerOut is reused for the second query.
            ' Open on an object that is already open would fail.
            rsMaXacNhan.Close()
            rsContainerOut.Close()


            strSQL = "SELECT  * "
            strSQL = strSQL & "FROM ContainerOutBoundNotify "
            ' Same ID and filter as the first query. The new copy has a different ID, so only the
            ' original matches.
            strSQL = strSQL & "WHERE  ContainerOutBoundNotifyID= '" & Replace(dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", I).Value.ToString, "'", "''") & "' And Continued=1"
            rsContainerOut.Open(strSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rsContainerOut.EOF = False Then
               ' Closing the original with Continued 0 means a repeated delay on the same grid row
               ' finds nothing at the EOF check and adds no second copy.
               rsContainerOut.Fields("BC").Value = "CL"
               rsContainerOut.Fields("Continued").Value = 0
               rsContainerOut.Fields("Delay").Value = 1
               rsContainerOut.Update()
            End If
            rsContainerOut.Close()
         End If

         ' Hides the delay panel and reloads the grid with the current filter, so both the new row
         ' and the closed original show up.
         grpDelayBooking.Visible = False
         QueryContainerOutboundNotify(mFilter, 1)
      Catch ex As Exception
         ' Any ADO or grid error shows its description. Any steps that ran before the failure stay
         ' written.
         General.DisplayMessage(True, Err.Description)
      Finally
         ' Releases both recordsets on every exit path, including after an exception part-way
         ' through the copy.
         If Not rsMaXacNhan Is Nothing Then CloseRecordset(rsMaXacNhan)
         If Not rsContainerOut Is Nothing Then CloseRecordset(rsContainerOut)
      End Try

   End Sub


   ''' <summary>
   ''' Report menus open their form only when gDepartment matches "MANAGEMENT" in any letter case.
   ''' Other users get "Invalid!". The form object is created before the check, whatever the
   ''' outcome.
   ''' </summary>
   Private Sub mnuReportBookingSummaryFeeder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReportBookingSummaryFeeder.Click
      Dim frmBooking As New frmReportBookingSummary

      If (UCase(gDepartment) = "MANAGEMENT") Then
         frmBooking.Show()
      Else
         General.DisplayMessage(True, "Invalid!")
      End If

   End Sub

   Private Sub mnuDailyBookingReportFeeder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDailyBookingReportFeeder.Click
      Dim frmBooking As New frmReportDailyBookingReport

      If (UCase(gDepartment) = "MANAGEMENT") Then
         frmBooking.Show()
      Else
         General.DisplayMessage(True, "Invalid!")
      End If

   End Sub

   ''' <summary>
   ''' The mother-vessel summary and daily reports use the same department check as the feeder
   ''' reports.
   ''' </summary>
   Private Sub mnuReportBookingSummaryMother_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReportBookingSummaryMother.Click
      Dim frmBooking As New frmReportBookingSummary_Mother

      If (UCase(gDepartment) = "MANAGEMENT") Then
         frmBooking.Show()
      Else
         General.DisplayMessage(True, "Invalid!")
      End If

   End Sub


   Private Sub mnuDailyBookingReportMother_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDailyBookingReportMother.Click
      Dim frmBooking As New frmReportDailyBookingReport_Mother

      If (UCase(gDepartment) = "MANAGEMENT") Then
         frmBooking.Show()
      Else
         General.DisplayMessage(True, "Invalid!")
      End If

   End Sub


   ''' <summary>
   ''' Switches the form into edit mode for the current row. The row must be selected, not approved,
   ''' flagged Editable, the form must be in "Normal" status, and the user must have Edit rights on
   ''' mnuCustomerService. Errors from any step jump to Err_Handle.
   ''' </summary>
   Private Sub smnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEdit.Click
      On Error GoTo Err_Handle
      Dim lContainerApproveStatus As Boolean
      Dim lContainerEditStatus As Boolean
      Dim lIndex As Integer
      Dim lSelectRowCount As Integer

      lSelectRowCount = dgdContianerOutboundNotify.Rows.GetRowCount(DataGridViewElementStates.Selected)
      ' Shows a prompt to pick a row when no grid row is selected, and goes no further.
      If lSelectRowCount = 0 Then Call General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.") : Exit Sub

      If dgdContianerOutboundNotify.Rows.Count > 0 Then
         lIndex = dgdContianerOutboundNotify.CurrentRow.Index
      Else
         Exit Sub
      End If
      If lIndex >= 0 Then

         ' The cell values are converted implicitly to Boolean, so a null Approve or Editable cell
         ' raises an error that lands in Err_Handle.
         lContainerApproveStatus = dgdContianerOutboundNotify.Item("Approve", lIndex).Value
         lContainerEditStatus = dgdContianerOutboundNotify.Item("Editable", lIndex).Value

         ' All four conditions must hold. Because mStatus becomes "Edit" below, a second click
         ' while editing takes the no-rights message branch.
         If mStatus = "Normal" And lContainerApproveStatus = False And lContainerEditStatus = True And UserRightForm.UserRight("mnuCustomerService", "Edit") = True Then
            If dgdContianerOutboundNotify.RowCount > 0 Then
               lIndex = dgdContianerOutboundNotify.CurrentRow.Index
            End If

            ' The trimmed ID is kept in mContainerOutboundNotifyId for the edit that follows.
            mContainerOutboundNotifyId = dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", lIndex).Value.ToString.Trim()
            cmdOK.Enabled = True
            ' Order matters: the status is set before ReFormat and SetMenu(False), then Print is
            ' re-enabled after the menus are disabled. RefreshData loads the row's values before
            ' EnableControl(True) unlocks the input controls.
            mStatus = "Edit"
            fraUpdate.Visible = True
            dgdContianerOutboundNotify.Enabled = True
            ReFormat()
            Me.SetMenu(False)
            smnuPrint.Enabled = True
            RefreshData(lIndex)
            EnableControl(True)
         Else
            ' Shows the English text when gLang is "E" and the Vietnamese text otherwise.
            General.DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."))
         End If

      End If
      Exit Sub
Err_Handle:
      MsgBox(msgErr(Me, Err.Description))
  End Sub

#End Region

#Region "Kiem tra du lieu"
   ''' <summary>
   ''' Both branches clear txtContactUs, so leaving the combo always empties the contact field
   ''' whatever place was picked.
   ''' </summary>
   Private Sub cboSupplyOrderPlace_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSupplyOrderPlace.Leave
      If cboSupplyOrderPlace.Text = "OFFICE" Then
         txtContactUs.Text = ""

      Else
         txtContactUs.Text = ""
      End If
   End Sub
   ''' <summary>
   ''' Changing the selection has the same effect as leaving the combo: the contact field is
   ''' cleared.
   ''' </summary>
   Private Sub cboSupplyOrderPlace_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSupplyOrderPlace.SelectedIndexChanged
      If cboSupplyOrderPlace.Text = "OFFICE" Then
         txtContactUs.Text = ""

      Else
         txtContactUs.Text = ""
      End If
   End Sub

   Private Sub dtpLeavingDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpLeavingDate.Leave
      Try
      Catch ex As Exception
         General.DisplayMessage(True, Err.Description)
      End Try
   End Sub

   Private Sub dtpLeavingDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpLeavingDate.ValueChanged

   End Sub


#End Region

#Region "------------Booking Cancel Log------------"

   ''' <summary>
   ''' Only hides the cancel-log panel. No data changes.
   ''' </summary>
   Private Sub cmdCancelBookingcancellog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelBookingcancellog.Click
      Try
         GroupBoxBookingCancelLog.Visible = False
      Catch ex As Exception
         General.DisplayMessage(True, Err.Description)
      End Try
   End Sub


   ''' <summary>
   ''' Deletes the grid's current row through DeleteRow and then reloads the grid with the current
   ''' filter. It does nothing when there is no current row.
   ''' </summary>
   Private Sub cmdBookingCancelLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBookingCancelLog.Click
      Dim lCurrentRowIndex As Integer
      If IsNothing(dgdContianerOutboundNotify.CurrentRow) Then Exit Sub
      lCurrentRowIndex = dgdContianerOutboundNotify.CurrentRow.Index
      If lCurrentRowIndex < 0 Then Exit Sub
      Call DeleteRow(lCurrentRowIndex)
      Call QueryContainerOutboundNotify(mFilter, 1)
   End Sub

#End Region

   Private Sub tbcCongTy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbcCongTy.Click

   End Sub

   ''' <summary>
   ''' The online-booking group is usable only while the checkbox is ticked.
   ''' </summary>
   Private Sub chkBookingOnlineInfo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBookingOnlineInfo.CheckedChanged
      If chkBookingOnlineInfo.Checked = True Then
         grpBookingOnline.Enabled = True
      Else
         grpBookingOnline.Enabled = False
      End If
   End Sub
   ''' <summary>
   ''' Opens the daily booking report through the default form instance, so repeated calls reuse the
   ''' same form.
   ''' </summary>
   Private Sub BookingDailyReport1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      frmDailyBookingReport1.Show()
   End Sub
   ''' <summary>
   ''' Fills cboservice with the services of active mother sailing schedules plus active entries of
   ''' the Service table that are not already among them. UNION also removes duplicates, and the
   ''' list is sorted by service. Value and display are both the service name.
   ''' </summary>
   Public Sub loadService()
      On Error GoTo err_head
      Dim ValueMember As String = "Service"
      Dim strSQL As String
      Dim DisplayMember As String = "Service"

      strSQL = "Select DISTINCT service From MotherSailingSchedule where Continued=1 UNION "
      strSQL &= "SELECT DISTINCT SV.Service From Service SV where Continued=1 AND SV.Service NOT IN(SELECT DISTINCT service From MotherSailingSchedule WHERE Continued=1) Order By service "
      loadDataToObject(cboservice, strSQL, ValueMember, DisplayMember)
      Exit Sub
err_head:
      General.DisplayMessage(True, Err.Description)
   End Sub

   ''' <summary>
   ''' On leaving the service combo, fills cboOceanVessel with the active mother schedules of the
   ''' typed service, joined to their vessel. Each item shows Vessel + "-" + MotherVesselNo, so
   ''' vessel "A" with number "12" appears as "A-12", and its value is MotherSailingScheduleID.
   ''' </summary>
   Private Sub cboservice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboservice.Leave
      On Error GoTo err_head
      Dim ValueMember As String = "MotherSailingScheduleID"
      Dim strSQL As String
      Dim DisplayMember As String = "value"
      strSQL = "Select MotherSailingScheduleID,Vessel + '-' + MotherVesselNo as value "
      ' Quotes in the typed service are doubled before it goes into the SQL. Text that matches no
      ' service leaves the vessel list empty.
      strSQL = strSQL & " From MotherSailingSchedule,vessel where MotherSailingSchedule.MotherVesselID=Vessel.Vessel_ID and  MotherSailingSchedule.Continued=1 and service='" & Replace(Me.cboservice.Text.Trim(), "'", "''") & "' Order By value "
      loadDataToObject(cboOceanVessel, strSQL, ValueMember, DisplayMember)
      Exit Sub
err_head:
      MsgBox(msgErr(Me, Err.Description))
   End Sub
   ''' <summary>
   ''' Opens the market daily booking report through its default form instance.
   ''' </summary>
   Private Sub mnuBookingDailyReportMarket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      frmDailyBookingReport2.Show()
   End Sub

  ''' <summary>
  ''' Opens the booking summary Excel form through its default form instance.
  ''' </summary>
  Private Sub BookingSummaryToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      frmBookingSummaryExcel.Show()
   End Sub

	Private Sub cboCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCompany.SelectedIndexChanged

	End Sub

	''' <summary>
	''' Pressing Escape inside the update frame acts like the Cancel button, passing the key event
	''' on as plain EventArgs.
	''' </summary>
	Private Sub fraUpdate_KeyDown1(ByVal sender As Object, ByVal e As KeyEventArgs) Handles fraUpdate.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                cmdCancel_Click(sender, e)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

   ''' <summary>
   ''' Reloads every lookup source (customers, commodities, empty-container places, markets,
   ''' vessels, sales) and the grid with the current filter.
   ''' </summary>
   Private Sub smnuRefesh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles smnuRefesh.Click
        Call QueryCustomer()
        Call QueryCommondity()
        Call QueryICD(cboEmptyContainerPlace)
        Call QueryMarket()

        Call QueryOceVessel()
        Call QueryVessel()

        Call QueryContainerOutboundNotify(mFilter, 1)
        Call QuerySale()
    End Sub

    ''' <summary>
    ''' Starts a copy of the current booking. The copy panel is brought in front of other controls
    ''' and shown, and the booking number of the current row is filled in as the source.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyToolStripMenuItem.Click
        'Check
        If dgdContianerOutboundNotify.RowCount = 0 Then
            Exit Sub
        End If

        'CopyBooking
        grpCopyBooking.BringToFront()
        grpCopyBooking.Visible = True
        Dim index As Integer
        index = Me.dgdContianerOutboundNotify.CurrentRow.Index
        txtBookingNoOld.Text = CStr(dgdContianerOutboundNotify.Item("BookingNo", index).Value)

    End Sub

   ''' <summary>
   ''' Hides the copy panel without copying anything.
   ''' </summary>
   Private Sub cmdCancelCopyBooking_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdcancelcopybooking.Click
      grpCopyBooking.Visible = False
   End Sub


End Class

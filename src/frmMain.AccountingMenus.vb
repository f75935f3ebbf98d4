' Click handlers for the main window's menu items, declared in a partial part of frmMain, which
' derives from the DotNetBar Office2007Form. The usual handler opens a target form through
' Support.ShowForm, passing 0 and the main form. On Error sends any runtime error to an ErrHandle
' label, which formats it with msgErr and shows it. Several handlers first check the shared
' LoginSucceeded flag and do nothing when it is False. The alarm menu item and Timer1 share state:
' the item's Checked value decides whether each tick reruns the three FrmLogin alarm reports after
' clearing ListThongbao.
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Tree
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmMain
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Typical handler shape: On Error GoTo routes any runtime error raised while opening the form
    ''' to ErrHandle, and the Exit Sub before the label keeps the normal path from falling into the
    ''' message box. frmPhieuthu is named by its class, so VB's default form instance is passed, and
    ''' repeated clicks hand Support.ShowForm that same instance for as long as it is not disposed.
    ''' </summary>
    Private Sub PhiếuThuToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PhiếuThuToolStripMenuItem.Click
        On Error GoTo ErrHandle
        ' Support.ShowForm receives the target form, 0 and this main form; any rule about how the
        ' target is displayed or owned lives in that helper, not here.
        Support.ShowForm(frmPhieuthu, 0, Me)
        Exit Sub
ErrHandle:
        ' msgErr builds the shown text from this form, the error description and an empty third
        ' argument; the error is consumed here and is not passed on to whatever raised the click
        ' event.
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub PhiếuChiToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PhiếuChiToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(frmPhieuchi, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub BookingOrderToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BookingOrderToolStripMenuItem.Click
        On Error GoTo ErrHandle
        ' Without a successful login the click is ignored and no message is shown.
        If LoginSucceeded Then
            ' Unlike the Support.ShowForm handlers, a new frmContainerOutBoundNotify is
            ' constructed on every click and shown modelessly, so repeated clicks open separate
            ' windows.
            Dim frm As New frmContainerOutBoundNotify
            frm.Show()
        End If
        Exit Sub
ErrHandle:
        ' An error while constructing or showing the new form lands here too, whatever the login
        ' state was.
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub AgencyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        On Error GoTo ErrHandle
        Support.ShowForm(frmListAgency, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub TrackingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub AlarmToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AlarmToolStripMenuItem.Click

        ' The list is cleared here regardless of login, whereas Timer1_Tick only clears it when
        ' LoginSucceeded is True.
        ListThongbao.Text = ""
        ' The immediate refresh runs before Checked is flipped, so it sees the old state. Example:
        ' the item is checked and the user clicks to turn alarms off, so this call reruns all
        ' three reports once and then Checked becomes False. If the item is unchecked and the user
        ' turns it on, this call only clears the list, and the reports first run on the next
        ' Timer1 tick.
        Timer1_Tick(sender, e)
        ' The code toggles Checked itself; Timer1_Tick reads this value to decide whether the
        ' reports run.
        If AlarmToolStripMenuItem.Checked Then
            AlarmToolStripMenuItem.Checked = False
        Else
            AlarmToolStripMenuItem.Checked = True

        End If
    End Sub

    ''' <summary>
    ''' The HandlingFee item without a suffix opens the outbound form and the item suffixed 1 opens
    ''' the inbound one; the Commission pair further down maps the other way round.
    ''' </summary>
    Private Sub HandlingFeeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HandlingFeeToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(frmHandlingOutbound_new, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub HandlingFeeToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HandlingFeeToolStripMenuItem1.Click
        On Error GoTo ErrHandle

        Support.ShowForm(frmhandlingInbound, 0, Me)

        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub ProfitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub HandlingComToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HandlingComToolStripMenuItem.Click

        On Error GoTo ErrHandle
        Support.ShowForm(frmCongnoHandling, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub FreightToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FreightToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(frmCongno, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub CôngNợHàngXuấtToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub CôngNợHàngNhậpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub ProfitToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The plain Commission item opens frmCommissionInbound and the suffixed one opens
    ''' frmCommissionOutbound, the reverse of the HandlingFee pair above, so check the menu text
    ''' before changing either target.
    ''' </summary>
    Private Sub CommissionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CommissionToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(frmCommissionInbound, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub CommissionToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CommissionToolStripMenuItem1.Click

        On Error GoTo ErrHandle
        Support.ShowForm(frmCommissionOutbound, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub giayUyQuyenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles giayUyQuyenToolStripMenuItem.Click

        On Error GoTo ErrHandle
        Support.ShowForm(frmGiayUyQuyen, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Each debt-list handler from here down maps one menu item to one default form instance and
    ''' shares the same error path; none of them checks LoginSucceeded, so they open even before
    ''' login.
    ''' </summary>
    Private Sub DanhSáchChưaThuTiềnUSDToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DanhSáchChưaThuTiềnUSDToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(FrmCongnoManagement, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub DanhSáchĐãThuTiềnToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DanhSáchĐãThuTiềnToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(frmCongnoManagementDaTra, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub DanhSáchChưaTrảTiềnToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DanhSáchChưaTrảTiềnToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(frmCongnoManagementKHchuaTraTien, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub DanhSáchĐãTrảTiềnToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DanhSáchĐãTrảTiềnToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(frmCongnoManagementCongTyDaTraTien, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub DanhSáchKháchHàngChưaThanhToánToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DanhSáchKháchHàngChưaThanhToánToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(FrmCongnoIBKháchHangChuaThanhToanChoCongTy, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub DanhSáchKháchHàngĐãThanhToánToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DanhSáchKháchHàngĐãThanhToánToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(FrmCongnoIBKháchHangDaThanhToanChoCongTy, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub DanhSáchKháchHàngCôngTyChưaThanhToánToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DanhSáchKháchHàngCôngTyChưaThanhToánToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(FrmCongnoIBCongtyChuaThanhToanChoKhachHang, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub DanhSáchKháchHàngCôngTyĐãThanhToánToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DanhSáchKháchHàngCôngTyĐãThanhToánToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(FrmCongnoIBCongtyDaThanhToanChoKhachHang, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Runs on each Timer1 interval and is also called directly from AlarmToolStripMenuItem_Click
    ''' with that click's arguments. When logged out it changes nothing, so ListThongbao keeps
    ''' whatever it already held.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If LoginSucceeded Then
            ' Clearing first means text from an earlier round is dropped before the reports are
            ' run again.
            ListThongbao.Text = ""

            ' Checked is read fresh on every tick, so toggling the menu item takes effect from the
            ' next tick without stopping or restarting the timer.
            If AlarmToolStripMenuItem.Checked Then
                ' The three FrmLogin report methods run in the order shown, on the default
                ' FrmLogin instance, only while the alarm item is checked.
                FrmLogin.alarmReportBooking1()
                FrmLogin.alarmReport1()
                FrmLogin.alarmReport_theodoilohang()
            End If
        End If
    End Sub

    Private Sub Ca6ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub CấnTrừCôngNợToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

        On Error GoTo ErrHandle
        Support.ShowForm(frmCantruCongno, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub CấnTrừCôngNợToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs)
        On Error GoTo ErrHandle
        Support.ShowForm(frmCantruCongnoInbound, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub CấnTrừCôngNợNhậpXuấtToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CấnTrừCôngNợNhậpXuấtToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(frmCantruCongnoNhapXuat, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub


    Private Sub mnuListBillOfLadingMaster_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub


    Private Sub ChartToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        On Error GoTo ErrHandle
        Support.ShowForm(frmChartOut, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub ChartToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs)
        On Error GoTo ErrHandle
        Support.ShowForm(frmChartIn, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub GeneralToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' Shows the default frmChartProfitOut instance modelessly; calling Show on a default instance
    ''' that is already open does not create a second window.
    ''' </summary>
    Private Sub ChartingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        frmChartProfitOut.Show()
    End Sub

    Private Sub GeneralFreightToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub ChartingToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs)
        frmChartProfitIn.Show()
    End Sub

    Private Sub mnuMarketingSale_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub SeaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' A new frmThongbao is built on each click, and its txtnoidung text is set before showing.
        ' ShowDialog then blocks input to the main window until the notice is closed.
        Dim frm As New frmThongbao
        frm.txtnoidung.Text = "Chức năng này tùy chọn, vì vậy sẽ được kích hoạt khi có yêu cầu.!"
        frm.ShowDialog()
    End Sub

    Private Sub AirToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Same fixed notice and modal display as the Sea item above.
        Dim frm As New frmThongbao
        frm.txtnoidung.Text = "Chức năng này tùy chọn, vì vậy sẽ được kích hoạt khi có yêu cầu.!"
        frm.ShowDialog()
    End Sub


    Private Sub FreightListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub QContainerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles QContainerToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(frmRPTContainer, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Unlike the inbound bill-number item further down, this one leaves the window caption
    ''' unchanged after opening its form.
    ''' </summary>
    Private Sub InputBillNumberToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InputBillNumberToolStripMenuItem1.Click
        On Error GoTo ErrHandle
        Support.ShowForm(frmInputOutbound, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub BookingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub BookingAir_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub BookingClient_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub QoutationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub


    Private Sub ToToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToToolStripMenuItem.Click
        On Error GoTo ErrHandle
        ' Login-gated: frmTonghopThuchi opens only after a successful login; otherwise the click
        ' is ignored.
        If LoginSucceeded = True Then

            Support.ShowForm(frmTonghopThuchi, 0, Me)
        End If

        Exit Sub
ErrHandle:
        ' This handler reports errors through DisplayMessage with an Exclamation style instead of
        ' a plain MsgBox. The True first argument and empty third argument are passed as given.
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

    End Sub

    Private Sub DocumentToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentToolStripMenuItem.Click
        On Error GoTo ErrHandle
        ' Same login gate: frmInbound opens only once LoginSucceeded is True.
        If LoginSucceeded = True Then

            Support.ShowForm(frmInbound, 0, Me)
        End If
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub InputBillNumberToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InputBillNumberToolStripMenuItem2.Click
        On Error GoTo ErrHandle
        ' The caption update below runs after Support.ShowForm returns, so it reflects whatever
        ' gBillOfLadingNumber holds at that moment.
        Support.ShowForm(frmInputBillInbound, 0, Me)

        ' An empty bill number is replaced in the shared variable itself, not just in the caption,
        ' so later code reading gBillOfLadingNumber sees the placeholder text rather than an empty
        ' string.
        If gBillOfLadingNumber = "" Then gBillOfLadingNumber = "No BillNumber."
        ' Builds the title from server, database, user, department and the upper-cased bill
        ' number. Example: strServer SRV1, strDatabase LOG, strUserName u1, gDepartment IB and
        ' bill abc12 give Logistics - (SRV1 - LOG - u1 - IB - ABC12). An empty bill ends the title
        ' with NO BILLNUMBER.) because the placeholder is upper-cased too.
        Me.Text = "Logistics - (" & Variable.strServer & " - " & Variable.strDatabase & " - " & strUserName & " - " & gDepartment & " - " & UCase(gBillOfLadingNumber) & ")"
        Exit Sub
ErrHandle:
        ' On this path DisplayMessage gets the raw error description plus a fixed source label;
        ' msgErr is not used here.
        DisplayMessage(True, Err.Description, "frmMain:LoadTransaction", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub DocumentToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DocumentToolStripMenuItem1.Click
        On Error GoTo ErrHandle
        If LoginSucceeded = True Then

            Support.ShowForm(frmOutbound, 0, Me)
        End If
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub DetailContainersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        On Error GoTo ErrHandle
        ' Login-gated like the document handlers; with no login the click does nothing.
        If LoginSucceeded = True Then

            Support.ShowForm(frmDetailContainerIB, 0, Me)
        End If
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub DetailsContainerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        On Error GoTo ErrHandle
        If LoginSucceeded = True Then

            Support.ShowForm(frmDetailContainerOB, 0, Me)
        End If
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub SaleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub SaleToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As EventArgs)
        On Error GoTo ErrHandle
        If LoginSucceeded = True Then

            ' frmProfitSaleIN opens only after login; the outbound sale handler below follows the
            ' same gate.
            Support.ShowForm(frmProfitSaleIN, 0, Me)
        End If
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub SaleToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs)
        On Error GoTo ErrHandle
        If LoginSucceeded = True Then

            Support.ShowForm(frmProfitSaleOut, 0, Me)
        End If
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub PricingToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As EventArgs)
        On Error GoTo ErrHandle
        ' Pricing is named by its class, so its default instance is passed, just as with the
        ' frm-prefixed forms.
        Support.ShowForm(Pricing, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub ServiceShippingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        On Error GoTo ErrHandle
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub RateDetailsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RateDetailsToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(frmRateDetail, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub ChargeDetailsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChargeDetailsToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(frmVisaContract, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub ChargeDetailsToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub DocumentToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DocumentToolStripMenuItem2.Click
        On Error GoTo ErrHandle
        ' frmLogistics is opened through the same ShowForm helper, with no login check.
        Support.ShowForm(frmLogistics, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub InsertLcogistToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InsertLcogistToolStripMenuItem.Click
        On Error GoTo ErrHandle
        ' Same open-or-report shape; an error opening frmInsertLogistics is shown through msgErr.
        Support.ShowForm(frmInsertLogistics, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub ReportDoorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        On Error GoTo ErrHandle
        Support.ShowForm(frmReportDoor, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub GeneralToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs)
        On Error GoTo ErrHandle
        Support.ShowForm(frmReportDoorGeneral, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub CôngNợLogisticsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CôngNợLogisticsToolStripMenuItem.Click
        On Error GoTo ErrHandle
        Support.ShowForm(frmCongnoLogistics, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub DebitCreditStatementToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DebitCreditStatementToolStripMenuItem.Click
        On Error GoTo ErrHandle
        ' Last handler in the class; it follows the same open-or-report shape, with no login
        ' check, for frmBaocaoDebitCreditStatement.
        Support.ShowForm(frmBaocaoDebitCreditStatement, 0, Me)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

End Class

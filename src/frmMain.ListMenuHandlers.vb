' Menu click handlers on the main form each open another form or change a report setting. Many of
' them first check the shared LoginSucceeded flag and then pass the target form to ShowForm, along
' with 0 and the main form. Most handlers catch errors with VB-style On Error blocks that pass
' Err.Description through msgErr into a MsgBox; the two help handlers use Try/Catch and
' DisplayMessage instead. Three list handlers add a second gate on the shared gDepartment string,
' and three handlers reset frmImportInboundData.Transit before opening a form. The two orientation
' handlers write the shared gPageSize string and keep their pair of menu checks opposite to each
' other.
Imports DevComponents.DotNetBar
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmMain
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub mnuListBillOfLadingHouseBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' On Error GoTo sends any runtime error raised in the body, including one raised inside
        ' ShowForm, to ErrHandler. The Exit Sub placed before the label keeps the normal path from
        ' falling through into the error display.
        On Error GoTo ErrHandler

        ' When LoginSucceeded is False the click does nothing at all. No message is shown and no
        ' form opens, so a user who is not logged in gets no feedback from this menu item.
        If LoginSucceeded = True Then
            ShowForm(frmListBaseHouse_Cargo, 0, Me)
        End If

        Exit Sub
ErrHandler:
        ' The form and the error text go to msgErr, and whatever string it returns is what MsgBox
        ' displays. The handler then ends without retrying or opening anything else.
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListBillOfLadingHouseCargo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ' Uses the same On Error and LoginSucceeded pattern as the handler above, with the
            ' cargo house list as the target form.
            ShowForm(frmListCargoHouse, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListPreVessel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuListPreVessel.Click

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ' This handler is wired with a Handles clause, so the designer-created
            ' mnuListPreVessel item calls it directly.
            ShowForm(frmListPreVessel, 0, Me)
        End If
        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnunotifyvessel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmNotifyVessel, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuInputContainerOutBoundNotify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuListPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmClient.Click

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ' Opens frmListCustomer, the same form that mnuLisCustomer_Click opens, so any change
            ' to that form affects both menu paths.
            ShowForm(frmListCustomer, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListContainer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmListContainer, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListPackages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ' Whitelist of six departments, built from And-joined inequalities. For example, if
            ' gDepartment is "Accounting", all six comparisons are True, the whole condition is
            ' True, and the user is refused. If it is "Sale", one comparison is False, the
            ' condition is False, and the form opens. Each department name must match exactly for
            ' the user to pass.
            If gDepartment <> "OutBound" And gDepartment <> "Management" And gDepartment <> "Booking" And gDepartment <> "InBound" And gDepartment <> "Sale" And gDepartment <> "Container" Then
                ' When gLang is "E" the English text is shown; any other value gives the
                ' Vietnamese text. The Exit Sub that follows returns before ShowForm, so a refused
                ' user never sees the form.
                Call DisplayMessage(True, IIf(gLang = "E", "Sorry, This shot key is not for you.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
            ShowForm(frmListPackages, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListPayableAt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ' Same six-department whitelist as mnuListPackages_Click. The three copies are
            ' separate, so adding or removing a department means editing each one.
            If gDepartment <> "OutBound" And gDepartment <> "Management" And gDepartment <> "Booking" And gDepartment <> "InBound" And gDepartment <> "Sale" And gDepartment <> "Container" Then
                Call DisplayMessage(True, IIf(gLang = "E", "Sorry, This shot key is not for you.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
            ShowForm(frmListPayAbleAt, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuListCharge.Click

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmListCharge, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListVessel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmListVessel, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListSeal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmListSeal, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListTradeCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ' Third copy of the department whitelist; trade codes get the same access rule as
            ' packages and payable-at lists.
            If gDepartment <> "OutBound" And gDepartment <> "Management" And gDepartment <> "Booking" And gDepartment <> "InBound" And gDepartment <> "Sale" And gDepartment <> "Container" Then
                Call DisplayMessage(True, IIf(gLang = "E", "Sorry, This shot key is not for you.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
            ShowForm(frmTradeCode, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuLisCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmListCustomer, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub smnuBillOfLadingIB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ' Sets Transit to 0 on the shared frmImportInboundData instance before the inbound
            ' list opens, so a value left there by earlier code does not carry over into this
            ' path.
            frmImportInboundData.Transit = 0
            ShowForm(frmListBaseIB, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub smnuCargoInBound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ' Same Transit reset as the bill-of-lading handler, done before the cargo list opens.
            frmImportInboundData.Transit = 0
            ShowForm(frmListCargoIB, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuInputDataBooking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmListBooKingData, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuNotifyVesselOutbound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuReportOrientationPortrait_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReportOrientationPortrait.Click
        ' gPageSize is a shared string rather than a menu state, so any code that reads it sees
        ' exactly the text assigned here.
        gPageSize = "Porttrait"
        Me.mnuReportOrientationPortrait.Checked = True
        ' The two orientation items form a pair that is never both checked. Here Portrait becomes
        ' True, so Landscape is set to Not True, which is False. This handler does not read the
        ' previous state of either item.
        Me.mnuReportOrientationLandscape.Checked = Not (Me.mnuReportOrientationPortrait.Checked)

    End Sub

    Private Sub mnuReportOrientationLandscape_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReportOrientationLandscape.Click
        gPageSize = "Landscape"
        Me.mnuReportOrientationLandscape.Checked = True
        ' Mirror of the portrait handler: Landscape is checked, so Portrait becomes Not True,
        ' which is False. gPageSize is set to "Landscape".
        Me.mnuReportOrientationPortrait.Checked = Not (Me.mnuReportOrientationLandscape.Checked)
    End Sub

    Private Sub mnuInputDataContainers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuInputDataInBound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuCALTEZABookingDailyReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmRptCALTEZABooking, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuBookingSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmRptBookingSumary, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub mnuMonitorUserOnline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMonitorUserOnline.Click

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmMonitorUser, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub mnuGeneralReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        ' Unlike its neighbours, this handler does not test LoginSucceeded before calling
        ' ShowForm.
        ShowForm(frmRptGeneral, 0, Me)

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub smnuInputData_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandler
        ' Resets Transit to 0 on the import form itself immediately before that same form is
        ' shown.
        frmImportInboundData.Transit = 0
        ShowForm(frmImportInboundData, 0, Me)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmListSale, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuMoreAdvanceSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMoreAdvanceSearch.Click

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmAdvanceSearch, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub mnuListMarket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmListMarket, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListAgency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmListAgency, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub mnuInputLoadingPlanForVessel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then

            ShowForm(frmInputLoadingPlanForVessel, 0, Me)

        End If


        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub smnuPriceStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then

            ShowForm(frmPriceStandard, 0, Me)

        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListCommodity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then

            ' The form opened here is frmListCommondity, spelled as it stands, which differs from
            ' the menu item's name.
            ShowForm(frmListCommondity, 0, Me)

        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuTERMINALDEPARTURE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then

            ShowForm(frmBoardingAgent, 0, Me)

        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuUserList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUserList.Click

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ShowForm(frmUserList, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub mnuToolPermission_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuToolPermission.Click

    End Sub

    Private Sub mnuHelpHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' A new frmThongbao is created on each click, so no text or state survives from a
            ' previous help display.
            Dim frm As New frmThongbao
            frm.txtnoidung.Text = " Xin download theo đường dẫn http://vendor.example/ServiceDetail.aspx?sid=14"
            ' ShowDialog blocks until the user closes the dialog, so Dispose runs only after the
            ' dialog has been dismissed.
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            ' Inside a Try/Catch, VB also fills the Err object from the caught exception, so
            ' Err.Description holds the message of ex.
            DisplayMessage(True, Err.Description, "", vbExclamation)
        End Try
    End Sub


    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        ' Has no login check and no error handler, so About opens even before login, and any error
        ' from ShowForm propagates out of the click event.
        ShowForm(About, 0, Me)
    End Sub

    Private Sub mnuReportMargins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReportMargins.Click
        On Error GoTo ErrHandler

        ' Inverted form of the login check: it leaves early instead of wrapping the call, but the
        ' effect is the same as in the other handlers.
        If LoginSucceeded = False Then
            Exit Sub
        End If

        ShowForm(frmReportMargins, 0, Me)

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPayment.Click

    End Sub

    Private Sub menuSaleSurcharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ' Standard pattern: if login has succeeded, open the sale surcharge form through
            ' ShowForm; errors go to the shared MsgBox display.
            ShowForm(frmSaleSerCharge, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub smnuFeederVesselOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then

            ' Feeder and mother vessel menu items open two separate sailing schedule forms that
            ' share the same guard and error path.
            ShowForm(frmListSailingSchedule, 0, Me)
        End If


        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    Private Sub SmnuMotherVesselOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandler

        If LoginSucceeded = True Then

            ShowForm(frmListSailingScheduleMother, 0, Me)
        End If


        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub PUHAIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuInputBillNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuInputContainerOutBoundOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuListShipperIB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuListShipperIB.Click

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then

            ' Unlike the other handlers, this one builds its own frmListShipper instance instead
            ' of passing a form to ShowForm.
            Dim frm As New frmListShipper
            ' ShowDialog(Me) makes the main form the owner and blocks until the list closes.
            ' Dispose then frees this one-off instance.
            frm.ShowDialog(Me)
            frm.Dispose()
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListConsigneeIB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuListConsigneeIB.Click

        On Error GoTo ErrHandler

        If LoginSucceeded = True Then
            ' Consignee list: same login check and On Error handling as the shipper handler above,
            ' but it goes through ShowForm.
            ShowForm(frmListConsignee, 0, Me)
        End If

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub mnuListNotifyIB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuListNotifyIB.Click

        ' This handler has no On Error block, so an exception from ShowForm is not shown through
        ' msgErr and propagates out of the click event.
        If LoginSucceeded = True Then
            ShowForm(frmListNotify, 0, Me)
        End If

    End Sub

    Private Sub ToolStripmenuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripmenuHelp.Click
        Try
            ' HelpNamespace is reassigned on every click to a bare file name with no folder, and
            ' that same value is then passed to Help.ShowHelp.
            Me.HelpProvider1.HelpNamespace = "Huong dan su dung DALNOREL.chm"
            System.Windows.Forms.Help.ShowHelp(Me, Me.HelpProvider1.HelpNamespace)
        Catch ex As Exception
            ' Any failure to open the help file is reported through DisplayMessage rather than
            ' MsgBox, in the same way as the other help handler.
            DisplayMessage(True, Err.Description, "", vbExclamation)
        End Try
    End Sub


    Private Sub mnuPaymentOutBound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandler

        ' Single-line form of the early exit: nothing happens unless login has succeeded.
        If LoginSucceeded = False Then Exit Sub

        ' Payment form opened through ShowForm; errors go to the shared MsgBox display.
        ShowForm(frmPayMent, 0, Me)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


End Class

' Main-form menu handlers open the program's other screens, each through one VB6.ShowForm call
' that passes no data to the screen and reads nothing back from it. Control runs straight from a
' menu click to that call. Where a handler has a Handles clause and opens a screen, an opening
' failure is reported in one of two ways. The rate region shows a plain MsgBox built from msgErr,
' and several of its handlers use On Error GoTo instead of Try. Everywhere else DisplayMessage is
' used with an exclamation style. Three quotation handlers first read the shared LoginSucceeded
' flag and do nothing unless it is True.
Imports DevComponents.DotNetBar
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmMain
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Screens open through VB6.ShowForm with 0 for modeless and Me as owner. The menu stays usable
    ''' while the screen stays above this window and closes with it. An exception while opening is
    ''' shown to the user.
    ''' </summary>
    Private Sub ShipmentFollowUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShipmentFollowUpToolStripMenuItem.Click
        Try
            VB6.ShowForm(frmShipmentFollowUp, 0, Me)
        Catch x As Exception
            ' Inside a Catch block Visual Basic loads the caught exception into the Err object, so
            ' Err.Description carries its message even though x itself is never read.
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub FormMonthlyReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            VB6.ShowForm(frmFormMonthReport, 0, Me)
        Catch x As Exception
        End Try
    End Sub

    Private Sub PaymentApprovalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch x As Exception
        End Try
    End Sub

    Private Sub ShipmentFollowDOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShipmentFollowDOToolStripMenuItem.Click
        Try
            ' The screen shown is frmApplyItemstoContract, not one named after the menu item; the
            ' target is decided only by this argument, so change it here to change what the item
            ' opens.
            VB6.ShowForm(frmApplyItemstoContract, 0, Me)
        Catch x As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub tonghopthuchilohangALVARAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch x As Exception
        End Try
    End Sub

    Private Sub TheoDõiThuChiLôHàngALVARAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TheoDõiThuChiLôHàngALVARAToolStripMenuItem.Click
        Try
            VB6.ShowForm(frmTheoDoiThuChiLoHang, 0, Me)
        Catch x As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub WeeklyReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub WeeklyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub WeeklyReportToHOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub WeeklyReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TheoDõiThuChiLôHàngPaymentALVARAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TheoDõiThuChiLôHàngPaymentALVARAToolStripMenuItem.Click
        Try
            VB6.ShowForm(frmtheodoithuchilohangOutbound, 0, Me)
        Catch x As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub WeeklyReportToHOToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub WeeklyReportToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub DebitCreditStatementALVARAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            VB6.ShowForm(frmdebitCreditALVARA, 0, Me)
        Catch x As Exception
        End Try
    End Sub

    Private Sub TheoDõiThuChiLôHàngPaymentALVARAToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            VB6.ShowForm(frmtheodoithuchilohanglOGISTICS, 0, Me)
        Catch x As Exception
        End Try
    End Sub

    Private Sub SAPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            VB6.ShowForm(frmSAP, 0, Me)
        Catch x As Exception
        End Try
    End Sub

    Private Sub CommissionToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            VB6.ShowForm(frmCommission, 0, Me)
        Catch x As Exception
        End Try
    End Sub

#Region "New Project Modulo"
    ''' <summary>
    ''' Runs only when LoginSucceeded is True; otherwise the click returns without opening a screen
    ''' or showing any message, so the user sees no response at all.
    ''' </summary>
    Private Sub InboundToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InboundToolStripMenuItem2.Click
        If LoginSucceeded = True Then
            Try
                VB6.ShowForm(frmQuotationInbound, 0, Me)
            Catch ex As Exception
                DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' LoginSucceeded is state shared beyond this class; only the three quotation handlers in this
    ''' region consult it, and every other screen here opens whatever its value is.
    ''' </summary>
    Private Sub OutboundToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutboundToolStripMenuItem2.Click
        If LoginSucceeded = True Then
            Try
                VB6.ShowForm(frmQuotation, 0, Me)
            Catch ex As Exception
                DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Uses the same login gate as the inbound and outbound quotation items, so a change to the
    ''' login rule has to be applied to all three to keep them consistent.
    ''' </summary>
    Private Sub LogisticsToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogisticsToolStripMenuItem4.Click
        If LoginSucceeded = True Then
            Try
                VB6.ShowForm(frmQuotationLogistics, 0, Me)
            Catch ex As Exception
                DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

    Private Sub ModifyTableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifyTableToolStripMenuItem.Click
        Try
            ' Unlike the quotation screens just above, opening the modify screen is not gated by
            ' LoginSucceeded.
            VB6.ShowForm(frmModify, 0, Me)
        Catch ex As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToolStripMenuItem.Click
        Try
            ' The Import item opens frmInputDataEmptyContainerIB, and a failure takes the same
            ' msgErr and DisplayMessage path as the rest of this region.
            VB6.ShowForm(frmInputDataEmptyContainerIB, 0, Me)
        Catch ex As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Private Sub OutboundToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            VB6.ShowForm(frmweeklyreportOutbound, 0, Me)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub InboundToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            VB6.ShowForm(frmweeklyreportInbound, 0, Me)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LogisticsToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            VB6.ShowForm(frmweeklyreportLogistics, 0, Me)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub InboundToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            VB6.ShowForm(frmweeklyreportInboundToHO, 0, Me)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OutboundToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutboundToolStripMenuItem4.Click
        Try
            ' In this region's weekly report group, only the outbound and logistics to-HO items
            ' carry Handles clauses and report opening errors to the user.
            VB6.ShowForm(frmweeklyreportOutboundToHO, 0, Me)
        Catch ex As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Private Sub LogisticsToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogisticsToolStripMenuItem6.Click
        Try
            VB6.ShowForm(frmweeklyreportOutboundToHOlogistics, 0, Me)
        Catch ex As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

        End Try
    End Sub
#End Region
#Region "Import Rates to SER1 - SERVER1"
    ''' <summary>
    ''' Like the other rate screens in this region, a failure here is reported to the user.
    ''' </summary>
    Private Sub ImportRatesToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportRatesToolStripMenuItem.Click
        Try
            ' A failure here is reported with MsgBox and OkOnly rather than DisplayMessage, so the
            ' box shows no exclamation icon and only an OK button.
            VB6.ShowForm(frmExpress_Rate_Express, 0, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)

        End Try
    End Sub

    Private Sub ManualRatesToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' On Error GoTo err_ sends any runtime error raised while ShowForm runs to the err_ label,
        ' and Err.Description there holds that error's text, much as in the Try/Catch handlers.
        On Error GoTo err_
        VB6.ShowForm(frmExpress_Edit, 0, Me)
        ' Exit Sub is required here, because without it a successful open would fall through into
        ' err_ and show an error box on every click.
        Exit Sub
err_:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub

    Private Sub QuotationToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo err_
        VB6.ShowForm(frmExpress_Quotation, 0, Me)
        Exit Sub
err_:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub

    Private Sub ModifyToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo err_
        VB6.ShowForm(frmExpressModify, 0, Me)
        Exit Sub
err_:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub

    Private Sub ZoneToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo err_
        VB6.ShowForm(frmExpress_Zone, 0, Me)
        Exit Sub
err_:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub

    Private Sub PortToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo err_
        VB6.ShowForm(frmExpress_port, 0, Me)
        Exit Sub
err_:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub

    Private Sub DocumentToolStripMenuItem3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentToolStripMenuItem3.Click
        ' Follows the same On Error pattern as the manual-rate handlers above, but this one is
        ' bound to DocumentToolStripMenuItem3 by its Handles clause.
        On Error GoTo err_
        VB6.ShowForm(frmCourierDocumnet, 0, Me)
        Exit Sub
err_:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub

    Private Sub frmService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmService.Click

    End Sub

    Private Sub InputToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputToolStripMenuItem.Click
        ' The Input item opens frmOutbound; its error path mirrors the other On Error handlers in
        ' this region, with OkOnly and msgErr.
        On Error GoTo err_
        VB6.ShowForm(frmOutbound, 0, Me)
        Exit Sub
err_:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub

#End Region

    Private Sub NationalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NationalToolStripMenuItem.Click
        Try
            ' From here to the end, every handler that opens a screen reports a failure through
            ' DisplayMessage with an exclamation style.
            VB6.ShowForm(frmlistQuoctich, 0, Me)
        Catch ex As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Private Sub CơQuanPhátHànhThịThựcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CơQuanPhátHànhThịThựcToolStripMenuItem.Click
        Try
            ' The error text comes from msgErr, called with this form, Err.Description and an
            ' empty third argument, the same call every handler in the file makes.
            VB6.ShowForm(frmlistCoquanphathanhthithuc, 0, Me)
        Catch ex As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Private Sub MụcĐíchNhậpCảnhToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MụcĐíchNhậpCảnhToolStripMenuItem.Click
        Try
            VB6.ShowForm(frmlistMucdichnhapcanh, 0, Me)
        Catch ex As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        Try
            VB6.ShowForm(frmSearchVisa, 0, Me)
        Catch ex As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

        End Try
    End Sub

    ''' <summary>
    ''' The method name and the handled control differ, because the Handles clause binds this method
    ''' to reportsoluongkhach; renaming that control means updating this clause, not the method
    ''' name.
    ''' </summary>
    Private Sub SốLượngKháchVisaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reportsoluongkhach.Click
        Try
            VB6.ShowForm(frmReportSoluongkhach, 0, Me)
        Catch ex As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Private Sub LợiNhuậnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LợiNhuậnToolStripMenuItem.Click
        Try
            VB6.ShowForm(frmBaocaoloinhuan, 0, Me)

        Catch ex As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Private Sub CoToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCongvan.Click

    End Sub

    Private Sub ThêmCôngVănToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThêmCôngVănToolStripMenuItem.Click
        Try
            VB6.ShowForm(frmInsertCongvan, 0, Me)
        Catch ex As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Private Sub ThêmKháchVàoCôngVănToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThêmKháchVàoCôngVănToolStripMenuItem.Click
        Try
            VB6.ShowForm(frmCongvan, 0, Me)
        Catch ex As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Private Sub TJToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TJToolStripMenuItem.Click
        Try
            VB6.ShowForm(frmThongkeCongvan, 0, Me)
        Catch ex As Exception
            DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)

        End Try
    End Sub
End Class

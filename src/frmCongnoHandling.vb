Option Strict Off
Option Explicit On
' Công nợ Handling-Commission (Payment menu): the open bookings, as in frmCongno, with Search, Find,
' View and Refresh; Edit opens a booking's debts: its freight lines, the customer's payments
' (congnokh, by file number) and the payments to the shipping line (congnoht, by bill number), with
' what is still owed in USD and VND. A double-click on a payment that is neither approved nor locked
' loads it into its panel, and OK saves it. Thống kê (Excel) opens the same statistics as frmCongno.
Partial Public Class frmCongnoHandling
    Dim mFilter As String = ""
    Dim mContainerOutboundNotifyId, mbillNo, mfileNo, mCongNoHTID, mCongNoKHID As String
    ''' <summary>The freight lines of the booking being edited.</summary>
    Dim mFreight As DataTable

    Private Sub frmCongnoHandling_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetDefaultGrid(dgdContianerOutboundNotify, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdFreight, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            QueryContainerOutboundNotify("")
            LoadComboFind(cboFind, dgdContianerOutboundNotify)
            frmCongno.TickDisplayItems(smnuDisplay, dgdContianerOutboundNotify)
            For Each item As ToolStripMenuItem In smnuDisplay.DropDownItems.OfType(Of ToolStripMenuItem)()
                AddHandler item.Click, Sub(s As Object, a As EventArgs) frmCongno.ShowColumn(CType(s, ToolStripMenuItem), dgdContianerOutboundNotify)
            Next
            cmdOKht.Enabled = False
            cmdOkKH.Enabled = False
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' The bookings that frmCongno lists (open, editable, with a bill), with their freight-line count;
    ''' departments other than these see only the bookings of their own sale code. argCriteria is the
    ''' condition that frmFilter builds, on the same tables.
    ''' </summary>
    Sub QueryContainerOutboundNotify(ByVal argCriteria As String)
        Dim strSQL As String = "SELECT ContainerOutBoundNotify.ContainerOutBoundNotifyId, fileno, ContainerOutBoundNotify.Customer_ID, bl_no, " & _
            "(SELECT COUNT(*) FROM freightsale WHERE freightsale.ContainerOutBoundNotifyId = ContainerOutBoundNotify.ContainerOutBoundNotifyId AND freightsale.continued = 1) AS Quantity, " & _
            "Customer.Company, Customer.Address, Customer.Tel AS Telephone, Customer.Fax, Commondity, ContainerOutBoundNotify.SailingScheduleID, SailingSchedule.Vessel_ID, " & _
            "Vessel.Vessel AS Pre_Vessel, SailingSchedule.VoyNo AS PreVoyNo, Sell_Way, ContainerOutBoundNotify.ServiceContract, mak.Market_ID, mak.Market, Representative, " & _
            "Sale.Sale_ID, Sale.SaleCode, Sale.SaleName, SoLuong20GP, SoLuong40GP, SoLuong40HC, SoLuong45HC, SoLuong20RF, SoLuong40RF, SoLuong40RH, SoLuong20OT, SoLuong40OT, " & _
            "SoLuong20FR, SoLuong40FR, SoLuongCBM, SpencialEquipment, Cold, Ventilation, EmptyContainerPlace, PackingWay, CustomsLiquiDate, ServiceFeeder, LocalCargo, EmptyMoving, " & _
            "TransiteCargo, SOC, SlotExchange, FOBCargo, PaymentTerm, FirstSendDate, SecondSendDate, ThirdSendDate, SupplyDate, ClosingTime, Tranship, LeavingDate, PortOfLoading, " & _
            "PortOfUnLoading, Destination, ContainerOutBoundNotify.Remarks, MaxWMainPort, MaxWLocal, ContactUs, BookingPerson, BookingDate, CloseTime, " & _
            "ContainerOutBoundNotify.Approve, ContainerOutBoundNotify.Continued, ContainerOutBoundNotify.Editable, ContainerOutBoundNotify.UserId, ContainerOutBoundNotify.UpdateTime " & _
            "FROM ((((((ContainerOutBoundNotify LEFT JOIN Customer ON ContainerOutBoundNotify.Customer_ID = Customer.Customer_ID) " & _
            "LEFT JOIN SailingSchedule ON ContainerOutBoundNotify.SailingScheduleID = SailingSchedule.SailingScheduleID) " & _
            "LEFT JOIN Vessel ON Vessel.Vessel_ID = SailingSchedule.Vessel_ID) LEFT JOIN Market mak ON mak.Market_ID = ContainerOutBoundNotify.Market_ID) " & _
            "LEFT JOIN Sale ON Sale.Sale_ID = ContainerOutBoundNotify.Sale_ID) LEFT JOIN billoflading ON ContainerOutBoundNotify.ContainerOutBoundNotifyId = billoflading.ContainerOutBoundNotifyId) " & _
            "WHERE ContainerOutBoundNotify.Continued = 1 AND billoflading.continued = 1 AND ContainerOutBoundNotify.Editable = 1 "
        If Array.IndexOf(New String() {"OUTBOUND", "MANAGEMENT", "BOOKING", "ACCOUNT", "OPERATION", "ACCOUNTING"}, UCase(gDepartment)) < 0 Then
            strSQL &= "AND Sale.SaleCode = (SELECT SALECODE FROM SALE WHERE USR = @p0) "
        End If
        Try
            dgdContianerOutboundNotify.DataSource = ReadParams(strSQL & argCriteria & " ORDER BY fileno DESC", strUserId.Trim)
            InsertAutoNumberToGrid(dgdContianerOutboundNotify)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        QueryContainerOutboundNotify(mFilter)
    End Sub

    ''' <summary>frmFilter builds the condition from frmCongno's filter fields: the list is the same.</summary>
    Private Sub smnuSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = "frmCongno"
            Support.ShowForm(frmFilter, FormShowConstants.Modal, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                QueryContainerOutboundNotify(" " & mFilter)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub txtContainerOutboundNotify_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContainerOutboundNotify.KeyDown
        If e.KeyCode = Keys.Enter Then cmdFind.PerformClick()
    End Sub

    Private Sub cmdFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        If FindValueID(cboFind, cboFind.Text.Trim) <> "" And txtContainerOutboundNotify.Text.Trim <> "" Then
            FindCombo(txtContainerOutboundNotify.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdContianerOutboundNotify)
        End If
    End Sub

    ''' <summary>Opens the chosen booking's debts, unless it is approved or the user may not edit debts.</summary>
    Private Sub smnuEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuEdit.Click
        Try
            If dgdContianerOutboundNotify.CurrentRow Is Nothing Then Exit Sub
            Dim index As Integer = dgdContianerOutboundNotify.CurrentRow.Index
            If CBool(dgdContianerOutboundNotify("Approve", index).Value) Or Not UserRight("frmCongNo", "Edit") Then
                Refuse()
                Exit Sub
            End If
            mContainerOutboundNotifyId = dgdContianerOutboundNotify("ContainerOutBoundNotifyId", index).Value.ToString
            mbillNo = dgdContianerOutboundNotify("BillNo", index).Value.ToString
            mfileNo = dgdContianerOutboundNotify("fileno", index).Value.ToString
            frmCongno.ReFreshData(tab, dgdContianerOutboundNotify, index)
            fraUpdate.Visible = True
            dgdContianerOutboundNotify.Enabled = False
            smnuEdit.Enabled = False
            QueryDebts()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Fills the freight lines and both payment lists of the booking, and what is still owed.</summary>
    Sub QueryDebts()
        mFreight = ReadParams("SELECT * FROM freightsale WHERE continued = 1 AND ContainerOutBoundNotifyId = @p0", mContainerOutboundNotifyId)
        dgdFreight.DataSource = mFreight
        dgdCongNohangTau.DataSource = ReadParams("SELECT * FROM congnoht WHERE continued = 1 AND bl_no = @p0", mbillNo)
        dgdCongnoKhachHang.DataSource = ReadParams("SELECT * FROM congnokh WHERE continued = 1 AND filenokh = @p0", mfileNo)
        ShowBalance("freightsale", dgdCongnoKhachHang, txtsotienKHTra, txtsotienKHNo)
        ShowBalance("freight", dgdCongNohangTau, txtsotienTraHT, txtsotienNoHT)
    End Sub

    ''' <summary>
    ''' Per currency, the freight lines' freightCol (the selling freight for the customer, the bought
    ''' one for the shipping line) less the payments of the list that are ticked paid.
    ''' </summary>
    Private Sub ShowBalance(ByVal freightCol As String, ByVal payments As DataGridView, ByVal txtUSD As TextBox, ByVal txtVND As TextBox)
        For Each cur As String In New String() {"USD", "VND"}
            Dim owed As Double = 0
            For Each r As DataRow In mFreight.Rows
                If UCase(r("unit").ToString) = cur Then owed += Val(r(freightCol).ToString)
            Next
            For Each r As DataRow In CType(payments.DataSource, DataTable).Rows
                If UCase(r("loaitiente").ToString) = cur AndAlso Not IsDBNull(r("dathanhtoan")) AndAlso CBool(r("dathanhtoan")) Then owed -= Val(r("sotien").ToString)
            Next
            CType(IIf(cur = "USD", txtUSD, txtVND), TextBox).Text = cur & " (" & FormatString(owed) & ")"
        Next
    End Sub

    Private Sub Refuse()
        DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>The payment of row e of grid, when it is neither approved nor locked and the user may edit debts.</summary>
    Private Function ChosenPayment(ByVal grid As DataGridView, ByVal e As DataGridViewCellEventArgs) As DataRowView
        If e.RowIndex < 0 OrElse grid.Rows(e.RowIndex).IsNewRow Then Return Nothing
        Dim r As DataRowView = grid.Rows(e.RowIndex).DataBoundItem
        If CBool(r("approve")) Or Not CBool(r("editable")) Or Not UserRight("frmCongNo", "Edit") Then
            Refuse()
            Return Nothing
        End If
        Return r
    End Function

    Private Sub dgdCongNohangTau_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgdCongNohangTau.CellDoubleClick
        Dim r As DataRowView = ChosenPayment(dgdCongNohangTau, e)
        If r Is Nothing Then Exit Sub
        mCongNoHTID = r("congnohtid").ToString
        txtsombl.Text = r("bl_no").ToString
        txtsotien.Text = r("sotien").ToString
        txtloaitiente.Text = r("loaitiente").ToString
        txttigia.Text = r("tigia").ToString
        txtHDHT.Text = r("sohoadon").ToString
        txtnguoitt.Text = r("nguoi").ToString
        chkdathanhtoanHT.Checked = Not IsDBNull(r("dathanhtoan")) AndAlso CBool(r("dathanhtoan"))
        chkCollectHT.Checked = Not IsDBNull(r("collect")) AndAlso CBool(r("collect"))
        dgdCongNohangTau.Enabled = False
        cmdOKht.Enabled = True
    End Sub

    Private Sub dgdCongnoKhachHang_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgdCongnoKhachHang.CellDoubleClick
        Dim r As DataRowView = ChosenPayment(dgdCongnoKhachHang, e)
        If r Is Nothing Then Exit Sub
        mCongNoKHID = r("congnokhid").ToString
        txtsofile.Text = r("filenokh").ToString
        txtsotienkh.Text = r("sotien").ToString
        txtloaitienKH.Text = r("loaitiente").ToString
        TextBox9.Text = r("tigia").ToString
        txtHDKH.Text = r("sohoadon").ToString
        txtnguoittKH.Text = r("nguoi").ToString
        chkDathanhtoanKH.Checked = Not IsDBNull(r("dathanhtoan")) AndAlso CBool(r("dathanhtoan"))
        chkCollectKH.Checked = Not IsDBNull(r("collect")) AndAlso CBool(r("collect"))
        dgdCongnoKhachHang.Enabled = False
        cmdOkKH.Enabled = True
    End Sub

    Private Sub cmdOKht_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOKht.Click
        Try
            ExecParams("UPDATE congnoht SET bl_no = @p0, sotien = @p1, loaitiente = @p2, tigia = @p3, ngay = GETDATE(), nguoi = @p4, sohoadon = @p5, dathanhtoan = @p6, collect = @p7 WHERE congnohtid = @p8", _
                txtsombl.Text, Val(txtsotien.Text), UCase(txtloaitiente.Text), Val(txttigia.Text), txtnguoitt.Text, txtHDHT.Text, IIf(chkdathanhtoanHT.Checked, 1, 0), IIf(chkCollectHT.Checked, 1, 0), mCongNoHTID)
            QueryDebts()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
        cmdCancelhT_Click(sender, e)
    End Sub

    Private Sub cmdOkKH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOkKH.Click
        Try
            ExecParams("UPDATE congnokh SET filenokh = @p0, sotien = @p1, loaitiente = @p2, tigia = @p3, ngay = GETDATE(), nguoi = @p4, sohoadon = @p5, dathanhtoan = @p6, collect = @p7 WHERE congnokhid = @p8", _
                txtsofile.Text, Val(txtsotienkh.Text), UCase(txtloaitienKH.Text), Val(TextBox9.Text), txtnguoittKH.Text, txtHDKH.Text, IIf(chkDathanhtoanKH.Checked, 1, 0), IIf(chkCollectKH.Checked, 1, 0), mCongNoKHID)
            QueryDebts()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
        cmdcancelkh_Click(sender, e)
    End Sub

    Private Sub cmdCancelhT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancelhT.Click
        cmdOKht.Enabled = False
        dgdCongNohangTau.Enabled = True
    End Sub

    Private Sub cmdcancelkh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdcancelkh.Click
        cmdOkKH.Enabled = False
        dgdCongnoKhachHang.Enabled = True
    End Sub

    Private Sub cmdexitkh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdexitkh.Click
        cmdCancelhT_Click(sender, e)
        cmdcancelkh_Click(sender, e)
        fraUpdate.Visible = False
        dgdContianerOutboundNotify.Enabled = True
        smnuEdit.Enabled = True
        QueryContainerOutboundNotify(mFilter)
    End Sub

    ''' <summary>Thành tiền: amount times rate, of each panel.</summary>
    Private Sub txtsotien_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsotien.TextChanged, txttigia.TextChanged, txtsotienkh.TextChanged, TextBox9.TextChanged
        txtThanhtien.Text = FormatString(Val(txtsotien.Text) * Val(txttigia.Text))
        txtThanhtienKH.Text = FormatString(Val(txtsotienkh.Text) * Val(TextBox9.Text))
    End Sub

    Private Sub PrapaidToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrapaidToolStripMenuItem.Click
        frmThongkeCongNo.Show()
    End Sub

    Private Sub CollectToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollectToolStripMenuItem.Click
        frmThongkeCongnoHTCollect.Show()
    End Sub

    Private Sub PrepaidToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrepaidToolStripMenuItem.Click
        frmThongkeCongnoKhachhang.Show()
    End Sub

    Private Sub CollectToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollectToolStripMenuItem1.Click
        frmThongkeCongnoKHCollect.Show()
    End Sub

    Private Sub ProfitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProfitToolStripMenuItem.Click
        frmProfit.Show()
    End Sub

    Private Sub smnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        Me.Close()
    End Sub

End Class

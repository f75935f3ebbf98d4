Partial Public Class frmContainerOutBoundNotify

#Region "Split booking (supply orders in [Order])"
    ' Grid column of dgdSplitContainer and the [Order] column it shows.
    Private ReadOnly mSplitColumns(,) As String = {{"BookingNoOrder", "BookingNo"}, {"OrderNoOrder", "OrderNo"}, {"Daidien", "Daidien"}, {"CMNDOrder", "CMND"}, _
        {"OrderDate", "OrderDate"}, {"ExpireDate", "ExpireDate"}, {"Order20GP", "SoLuong20GP"}, {"Order40GP", "SoLuong40GP"}, {"Order20RF", "SoLuong20RF"}, _
        {"Order40RF", "SoLuong40RF"}, {"Order40HC", "SoLuong40HC"}, {"Order45HC", "SoLuong45HC"}, {"Order40RH", "SoLuong40RH"}}

    ''' <summary>Lists the supply orders already made for the main booking.</summary>
    Private Sub cmdOkData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkData.Click
        Try
            dgdSplitContainer.Rows.Clear()
            For Each r As DataRow In ReadParams("select * from [Order] where BookingNo = @p0 and continued = 1 order by OrderDate", txtMainBookingNo.Text.Trim).Rows
                Dim i As Integer = dgdSplitContainer.Rows.Add()
                For k As Integer = 0 To mSplitColumns.GetUpperBound(0)
                    dgdSplitContainer.Item(mSplitColumns(k, 0), i).Value = r(mSplitColumns(k, 1))
                Next
                dgdSplitContainer.Item("CompanyOrder", i).Value = txtBookingCompany.Text
            Next
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>Saves the supply order typed in the split panel as a new [Order] row of the booking (sub booking no = order no).</summary>
    Private Sub cmdOkSplitBooking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkSplitBooking.Click
        Try
            If txtSubBookingNo.Text.Trim = "" Or Not checkDate() Then
                General.DisplayMessage(True, "Please check again!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If CInt(ScalarParams("select count(*) from [Order] where OrderNo = @p0 and continued = 1", txtSubBookingNo.Text.Trim)) > 0 Then
                General.DisplayMessage(True, "Order No " & txtSubBookingNo.Text.Trim & " already exists.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Not CheckContainerCount() Then Exit Sub
            ExecParams("insert into [Order] (OrderNo,BookingNo,OrderDate,Daidien,CMND,SoLuong20GP,SoLuong40GP,SoLuong40HC,SoLuong45HC,SoLuong20RF,SoLuong40RF,SoLuong40RH,ExpireDate,continued) " & _
                "values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,1)", txtSubBookingNo.Text.Trim, txtMainBookingNo.Text.Trim, dtpOrderDate.Value, _
                txtNguoiDaiDienNhanConatiner.Text, txtCMNDSplit.Text, Val(txtQuanTity20gp.Text), Val(txtQuanTity40GP.Text), Val(txtQuanTity40HC.Text), Val(txtQuanTity45HC.Text), _
                Val(txtQuanTity20RF.Text), Val(txtQuanTity40RF.Text), Val(txtQuanTity40RH.Text), dtpExpireate.Value)
            cmdOkData_Click(sender, e)
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdCancelSplitBooking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelSplitBooking.Click
        fraReportSplitBooking.Visible = False
    End Sub

    Private Sub fraReportSplitBooking_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraReportSplitBooking.VisibleChanged
        If fraReportSplitBooking.Visible Then cmdOkData_Click(sender, e)
    End Sub

    ''' <summary>The clicked order's dates go to the date pickers, for cmdGetCont to change.</summary>
    Private Sub dgdSplitContainer_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdSplitContainer.CellClick, dgdSplitContainer.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim d As Object = dgdSplitContainer.Item("OrderDate", e.RowIndex).Value
        If IsDate(d) Then dtpOrderDate.Value = CDate(d)
        d = dgdSplitContainer.Item("ExpireDate", e.RowIndex).Value
        If IsDate(d) Then dtpExpireate.Value = CDate(d)
    End Sub

    Private Sub mnuBooKingSupplyOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBooKingSupplyOrder.Click
        If dgdContianerOutboundNotify.Rows.Count > 0 Then ShowfraSplit()
    End Sub
#End Region

#Region "Booking revise (copy / paste), cancel, online"
    ''' <summary>Opens the copied booking (RowCopy, from Booking Revice) under the new booking no as a revision: cmdOK saves it and retires the old one.</summary>
    Private Sub cmdOkCopyPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkCopyPaste.Click
        Try
            If RowCopy Is Nothing OrElse dgdContianerOutboundNotify.SelectedRows.Count <> 1 Then Exit Sub
            If txtNewBookingNo.Text.Trim = "" Then txtNewBookingNo.Text = GetBookingNumberFromDB()
            If Not CheckCopyBooking(txtNewBookingNo.Text.Trim) Then
                MsgBox("The new booking No is Invalid or already in database, Input another please")
                Exit Sub
            End If
            If Not (mStatus = "Normal" And UserRightForm.UserRight("mnuCustomerService", "Edit")) Then
                General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
                Exit Sub
            End If
            Dim index As Integer = dgdContianerOutboundNotify.SelectedRows(0).Index
            mContainerOutboundNotifyId = mIDOLD
            mStatus = "RV"
            cmdOK.Enabled = True
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            RefreshData(index)
            EnableControl(True)
            txtBookingNo.Text = txtNewBookingNo.Text.Trim
            reText(mStatus)
            fraCopyPaste.Visible = False
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdCancelCopyPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelCopyPaste.Click
        RowCopy = Nothing
        fraCopyPaste.Visible = False
    End Sub

    ''' <summary>Cancels the current booking (Revised: Continued=0, BC='RD', after its checks) and reloads the list.</summary>
    Private Sub mnuBookingCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBookingCancel.Click
        If dgdContianerOutboundNotify.CurrentRow Is Nothing Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Revised(dgdContianerOutboundNotify.CurrentRow.Index)
        QueryContainerOutboundNotify(mFilter, 1)
    End Sub

    ''' <summary>Lists the bookings that came in online (BOOKINGONLINE).</summary>
    Private Sub mnuViewBookingOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewBookingOnline.Click
        mFilter = " and ContainerOutboundNotify.BookingNo in (select BookingNo from BOOKINGONLINE where continued = 1) "
        QueryContainerOutboundNotify(mFilter, 1, 0)
    End Sub
#End Region

    Private Sub cboOceanVessel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOceanVessel.Leave
        CloseZoom(Me.cboOceanVessel)
    End Sub

    Private Sub cboOceanVessel_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboOceanVessel.MouseDoubleClick
        OpenZoom(Me.cboOceanVessel, 14, 0)
    End Sub

    Private Sub txtContainerOutboundNotify_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContainerOutboundNotify.KeyDown
        If e.KeyCode = Keys.Enter Then cmdFind.PerformClick()
    End Sub

    Private Sub txtDFC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDFC.TextChanged
    End Sub
End Class

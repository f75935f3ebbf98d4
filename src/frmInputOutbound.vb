Option Strict Off
Option Explicit On
' Input Bill Number (Outbound) (frmMain > Outbound > Input Bill Number): starts an outbound shipment by its
' bill number, as frmInputBillNumber does for the master bill at login. OK writes the shipment (outbound,
' with its ETA and ETD (sailingdate), dd-MMM-yyyy as the inbound and logistics ones take them; a chosen
' booking proposes its own), its house bill (billoflading_house) and, when a master bill number is given
' and new, the master bill (BillOfLading); these are the rows that the outbound freight screens and the
' bill prints read. A number
' already entered (as a house or master bill of a shipment) is not written again. Either way it becomes
' the current bill (gBillOfLadingNumber), which the bill prints propose.
Partial Public Class frmInputOutbound
    Private Sub frmInputOutbound_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            loadDataToObject(cboBookingNo, "Select ContainerOutBoundNotifyId,BookingNo from CONTAINEROUTBOUNDNOTIFY where CONTINUED=1 Order By BookingNo", "ContainerOutBoundNotifyId", "BookingNo")
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim billNo As String = UCase(Trim(txtBillNumber.Text)), master As String = UCase(Trim(txtMasterBill.Text))
            If billNo = "" Then
                DisplayMessage(True, "Bạn chưa nhận Số Bill.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If ReadParams("SELECT blob_id FROM outbound WHERE (hblhawb = @p0 OR mblmawb = @p0) AND continued = 1", billNo).Rows.Count = 0 Then
                If txteta.Text.Trim.Length <> 11 Or txtetd.Text.Trim.Length <> 11 Then
                    DisplayMessage(True, "ETD, ETA (dd-MMM-yyyy)", "", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Dim booking As String = FindValueID(cboBookingNo, cboBookingNo.Text)
                Dim bookingId As Object = IIf(booking = "", Nothing, booking), blId As Object = Nothing
                If master <> "" Then
                    blId = ScalarParams("SELECT bl_id FROM BillOfLading WHERE BL_NO = @p0 AND continued = 1", master)
                    If blId Is Nothing Then
                        blId = Guid.NewGuid.ToString
                        ExecParams("INSERT INTO BillOfLading (bl_id, BL_NO, ContainerOutBoundNotifyId, creativeDate, creativeuser, continued) VALUES (@p0, @p1, @p2, @p3, @p4, 1)", blId, master, bookingId, Now, strUserId)
                    End If
                    blId = blId.ToString
                End If
                ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, bl_id, NVOCC_MASTER_BL_NO, ContainerOutBoundNotifyId, shipper, Consignee, continued) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, 1)", _
                    Guid.NewGuid.ToString, billNo, blId, master, bookingId, txtShipper.Text, txtConsignee.Text)
                ExecParams("INSERT INTO outbound (blob_id, hblhawb, mblmawb, shipper, Consignee, eta, sailingdate, continued) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, 1)", _
                    Guid.NewGuid.ToString, billNo, master, txtShipper.Text, txtConsignee.Text, txteta.Text.Trim, txtetd.Text.Trim)
            End If
            gBillOfLadingNumber = billNo
            frmMain.Text = gCompanyE & " - (" & strServer & " - " & strDatabase & " - " & strUserName & " - " & gDepartment & " - " & gBillOfLadingNumber & ")"
            Me.Close()
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>A chosen booking proposes its ETD and ETA (ContainerOutboundNotify), as the logistics screen does from its booking.</summary>
    Private Sub cboBookingNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBookingNo.SelectedIndexChanged
        Try
            If cboBookingNo.SelectedIndex < 0 Then Exit Sub
            Dim rows As DataTable = ReadParams("SELECT etd, eta FROM ContainerOutboundNotify WHERE ContainerOutBoundNotifyId = @p0", cboBookingNo.SelectedItem.ID)
            If rows.Rows.Count > 0 Then
                If Not IsDBNull(rows.Rows(0)("etd")) Then txtetd.Text = CDate(rows.Rows(0)("etd")).ToString("dd-MMM-yyyy")
                If Not IsDBNull(rows.Rows(0)("eta")) Then txteta.Text = CDate(rows.Rows(0)("eta")).ToString("dd-MMM-yyyy")
            End If
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class

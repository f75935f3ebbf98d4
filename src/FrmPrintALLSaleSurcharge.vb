Option Strict Off
Option Explicit On
' Print Sale Surcharge (Vessel) (frmCongno › Print › Print (Vessel)): the sailing (vessel, voyage) of the
' booking frmCongno.mContainerOutboundNotifyId and the bookings on it with their selling freight lines;
' Print opens frmReportSaleSurcharge for the whole sailing (ALL).
Public Class FrmPrintALLSaleSurcharge
    Private mSailingID As String = ""

    Private Sub FrmPrintALLSaleSurcharge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetDefaultGrid(dgdBooking, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            Dim id As String = frmCongno.mContainerOutboundNotifyId
            Dim tb As DataTable = ReadParams("SELECT n.SailingScheduleID, Vessel.vessel, SailingSchedule.VoyNo FROM (ContainerOutBoundNotify n LEFT JOIN SailingSchedule ON SailingSchedule.SailingScheduleID = n.SailingScheduleID) " & _
                "LEFT JOIN Vessel ON Vessel.Vessel_ID = SailingSchedule.Vessel_ID WHERE n.ContainerOutBoundNotifyId = @p0", IIf(id = "", Guid.Empty.ToString, id))
            If tb.Rows.Count = 0 OrElse IsDBNull(tb.Rows(0)("SailingScheduleID")) Then
                lblVessel.Text = "No sailing"
                cmdPrint.Enabled = False
                Exit Sub
            End If
            mSailingID = tb.Rows(0)("SailingScheduleID").ToString
            lblVessel.Text = tb.Rows(0)("vessel").ToString & " V." & tb.Rows(0)("VoyNo").ToString
            dgdBooking.DataSource = ReadParams("SELECT n.BookingNo, n.fileno, cu.company, (SELECT COUNT(*) FROM FreightSale f WHERE f.ContainerOutBoundNotifyId = n.ContainerOutBoundNotifyId AND f.continued = 1) AS Quantity " & _
                "FROM ContainerOutBoundNotify n LEFT JOIN customer cu ON cu.customer_id = n.customer_id WHERE n.continued = 1 AND n.SailingScheduleID = @p0 ORDER BY n.BookingNo", mSailingID)
            InsertAutoNumberToGrid(dgdBooking)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        frmReportSaleSurcharge.ALL = True
        frmReportSaleSurcharge.SailingID = mSailingID
        frmReportSaleSurcharge.BookingID = ""
        frmReportSaleSurcharge.ShowDialog()
    End Sub
End Class

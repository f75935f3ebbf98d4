Option Strict Off
Option Explicit On
' Sale Surcharge (frmCongno › Print › Print (One Only), or Print (Vessel) through FrmPrintALLSaleSurcharge):
' the surcharge header (Surcharge: customer, POL, POD, final destination, commodity, contract, sale) and
' the selling freight lines (FreightSale: charge, currency, freightsale, paytermsale) of the booking
' BookingID, or with ALL of every booking of the sailing SailingID, printed through
' ReportSaleSurcharge.rpt with the vessel, voyage, ETD and the total per currency.
Public Class frmReportSaleSurcharge
    Public ALL As Boolean
    Public SailingID As String
    Public BookingID As String
    ''' <summary>The rows the report was given.</summary>
    Friend Data As DataTable

    Private Sub SetText(ByVal rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal name As String, ByVal text As String)
        rpt.ReportDefinition.ReportObjects(name).Text = text
    End Sub

    Public Sub PrintRpt()
        Try
            Dim full_path As String = System.Windows.Forms.Application.StartupPath & "\ReportSaleSurcharge.rpt"
            If Not System.IO.File.Exists(full_path) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & full_path)
                Exit Sub
            End If
            Dim cryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            cryRpt.Load(full_path)
            Dim strSQL As String = "SELECT n.BookingNo, n.fileno, s.CusName, s.POL, p1.Port AS POD, p3.Port AS FDEST, cm.Commondity, s.ServiceContract, s.SaleCode, " & _
                "f.chargecode, f.unit, CAST(f.freightsale AS float) AS freightsale, f.paytermsale " & _
                "FROM ((((ContainerOutBoundNotify n INNER JOIN FreightSale f ON f.ContainerOutBoundNotifyId = n.ContainerOutBoundNotifyId) " & _
                "LEFT JOIN Surcharge s ON s.ContainerOutBoundNotifyId = n.ContainerOutBoundNotifyId AND s.continued = 1) " & _
                "LEFT JOIN Port p1 ON p1.Port_ID = s.POD_ID) LEFT JOIN Port p3 ON p3.Port_ID = s.FDEST_ID) LEFT JOIN Commondity cm ON cm.Commondity_ID = s.Commondity_ID " & _
                "WHERE n.continued = 1 AND f.continued = 1 AND "
            If ALL Then
                Data = ReadParams(strSQL & "n.SailingScheduleID = @p0 ORDER BY n.BookingNo, f.chargecode", SailingID)
            Else
                Data = ReadParams(strSQL & "n.ContainerOutBoundNotifyId = @p0 ORDER BY f.chargecode", BookingID)
            End If
            Data.TableName = "SaleSurcharge"
            Dim vsl As DataTable = ReadParams("SELECT Vessel.vessel, SailingSchedule.VoyNo, SailingSchedule.etd FROM SailingSchedule LEFT JOIN Vessel ON Vessel.Vessel_ID = SailingSchedule.Vessel_ID WHERE SailingSchedule.SailingScheduleID = @p0", _
                                              IIf(SailingID = "", Guid.Empty.ToString, SailingID))
            If vsl.Rows.Count > 0 Then
                SetText(cryRpt, "txtVessel", vsl.Rows(0)("vessel").ToString & " V." & vsl.Rows(0)("VoyNo").ToString)
                If Not IsDBNull(vsl.Rows(0)("etd")) Then SetText(cryRpt, "txtETD", CDate(vsl.Rows(0)("etd")).ToShortDateString)
            End If
            If Not ALL And Data.Rows.Count > 0 Then
                SetText(cryRpt, "txtBookingNo", Data.Rows(0)("BookingNo").ToString)
                SetText(cryRpt, "txtCustomer", Data.Rows(0)("CusName").ToString)
            End If
            Dim totals As New SortedDictionary(Of String, Double)
            For Each r As DataRow In Data.Rows
                Dim cur As String = UCase(r("unit").ToString)
                If Not totals.ContainsKey(cur) Then totals(cur) = 0
                If Not IsDBNull(r("freightsale")) Then totals(cur) += CDbl(r("freightsale"))
            Next
            Dim total As String = ""
            For Each t As KeyValuePair(Of String, Double) In totals
                total &= IIf(total = "", "", "   ") & t.Key & " " & FormatNumber(t.Value, 2)
            Next
            SetText(cryRpt, "txtTotal", total)
            cryRpt.SetDataSource(Data)
            CrystalReportViewer1.ReportSource = cryRpt
            CrystalReportViewer1.Refresh()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>frmCongno shows the same form again for each print, so each showing builds the report.</summary>
    Private Sub frmReportSaleSurcharge_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Visible Then PrintRpt()
    End Sub
End Class

Option Strict Off
Option Explicit On
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
' The booking reports of frmContainerOutBoundNotify (Processing > Outbound > Booking - Ship Order Number):
' the active bookings (ContainerOutboundNotify) of a period, or the supply orders ([Order]) made for them,
' with customer, market and feeder (SailingSchedule) or mother (MotherSailingSchedule) vessel; their
' container counts grouped; printed through a Crystal report or written to an Excel workbook.
Friend Module Module_BookingReport
    ''' <summary>The container columns the reports count, their header and their TEU.</summary>
    Public ReadOnly BookingContTypes(,) As Object = {{"SoLuong20GP", "20GP", 1}, {"SoLuong40GP", "40GP", 2}, {"SoLuong40HC", "40HC", 2}, _
        {"SoLuong45HC", "45HC", 2}, {"SoLuong20RF", "20RF", 1}, {"SoLuong40RF", "40RF", 2}, {"SoLuong40RH", "40RH", 2}}

    ''' <summary>
    ''' The active bookings booked from dFrom to dTo (whole days), or with supplied = True the supply orders
    ''' ordered in those days with their booking's data; vessel and voyage of the feeder, or of the mother
    ''' vessel when mother = True; only market (name or code) when given. Counts are 0 where empty; TEU added.
    ''' </summary>
    Public Function BookingRows(ByVal dFrom As Date, ByVal dTo As Date, Optional ByVal mother As Boolean = False, _
                                Optional ByVal market As String = "", Optional ByVal supplied As Boolean = False) As DataTable
        Dim q As String = IIf(supplied, "o.", "b.")
        Dim sql As String = "SELECT b.ContainerOutBoundNotifyId, b.BookingNo, " & IIf(supplied, "o.OrderNo, o.OrderDate AS BookingDate, ", "b.BookingDate, ") & _
            "c.company AS Company, m.Market, b.shippingline AS Line, v.vessel AS Vessel, " & _
            IIf(mother, "s.MotherVesselNo AS Voyage, s.OceanETD AS ETD, ", "s.VoyNo AS Voyage, s.etd AS ETD, ") & "b.PortOfUnLoading AS POD, b.Destination"
        For i As Integer = 0 To BookingContTypes.GetUpperBound(0)
            sql &= ", " & q & BookingContTypes(i, 0)
        Next
        sql &= " FROM ((((ContainerOutboundNotify b " & IIf(supplied, "INNER JOIN [Order] o ON o.BookingNo = b.BookingNo AND o.continued = 1) ", ") ") & _
            "LEFT JOIN customer c ON c.customer_id = b.customer_id) LEFT JOIN Market m ON m.Market_ID = b.Market_ID) " & _
            IIf(mother, "LEFT JOIN MotherSailingSchedule s ON s.MotherSailingScheduleID = b.MotherSailingScheduleID) LEFT JOIN Vessel v ON v.Vessel_ID = s.MotherVesselID ", _
                        "LEFT JOIN SailingSchedule s ON s.SailingScheduleID = b.SailingScheduleID) LEFT JOIN Vessel v ON v.Vessel_ID = s.Vessel_ID ") & _
            "WHERE b.continued = 1 AND " & IIf(supplied, "o.OrderDate", "b.BookingDate") & " >= @p0 AND " & IIf(supplied, "o.OrderDate", "b.BookingDate") & " < @p1 " & _
            "AND (@p2 = '' OR m.Market = @p2 OR m.MarketCode = @p2) ORDER BY " & IIf(supplied, "4", "3") & ", 2"
        Dim tb As DataTable = ReadParams(sql, dFrom.Date, dTo.Date.AddDays(1), Trim(market & ""))
        tb.Columns.Add("TEU", GetType(Double))
        For Each r As DataRow In tb.Rows
            Dim teu As Double = 0
            For i As Integer = 0 To BookingContTypes.GetUpperBound(0)
                If IsDBNull(r(BookingContTypes(i, 0))) Then r(BookingContTypes(i, 0)) = 0
                teu += Val(r(BookingContTypes(i, 0)).ToString) * BookingContTypes(i, 2)
            Next
            r("TEU") = teu
        Next
        Return tb
    End Function

    ''' <summary>
    ''' The rows summed by the key columns (e.g. "Market", or "Vessel", "Voyage"): the keys, the number of
    ''' bookings (orders when the rows are orders), each container count and TEU; in the order first met.
    ''' </summary>
    Public Function GroupBookings(ByVal rows As DataTable, ByVal ParamArray keys() As String) As DataTable
        Dim tb As New DataTable("Summary")
        For Each k As String In keys
            tb.Columns.Add(k, GetType(String))
        Next
        tb.Columns.Add("Bookings", GetType(Integer))
        For i As Integer = 0 To BookingContTypes.GetUpperBound(0)
            tb.Columns.Add(BookingContTypes(i, 0), GetType(Double))
        Next
        tb.Columns.Add("TEU", GetType(Double))
        Dim byKey As New Dictionary(Of String, DataRow)
        For Each r As DataRow In rows.Rows
            Dim key As String = ""
            For Each k As String In keys
                key &= r(k).ToString & vbTab
            Next
            Dim g As DataRow = Nothing
            If Not byKey.TryGetValue(key, g) Then
                g = tb.NewRow()
                For Each k As String In keys
                    g(k) = r(k).ToString
                Next
                For c As Integer = keys.Length To tb.Columns.Count - 1
                    g(c) = 0
                Next
                tb.Rows.Add(g)
                byKey.Add(key, g)
            End If
            g("Bookings") += 1
            For c As Integer = keys.Length + 1 To tb.Columns.Count - 1
                g(c) += Val(r(tb.Columns(c).ColumnName).ToString)
            Next
        Next
        Return tb
    End Function

    ''' <summary>Fills a market combo with "ALL" and the active markets.</summary>
    Public Sub LoadMarkets(ByVal cbo As ComboBox)
        cbo.Items.Clear()
        cbo.Items.Add("ALL")
        For Each r As DataRow In ReadParams("SELECT Market FROM Market WHERE continued = 1 ORDER BY Market").Rows
            cbo.Items.Add(r("Market").ToString)
        Next
    End Sub

    ''' <summary>The market filter of a combo: "" for ALL.</summary>
    Public Function MarketOf(ByVal cbo As ComboBox) As String
        Return IIf(UCase(cbo.Text.Trim) = "ALL", "", cbo.Text.Trim)
    End Function

    ''' <summary>
    ''' Loads rptName.rpt beside the program as the other report forms do (a message when it is missing), sets its title and
    ''' period texts and its data, applies the page settings and shows it in the viewer.
    ''' </summary>
    Public Function ShowBookingReport(ByVal viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer, ByVal rptName As String, ByVal title As String, _
                                      ByVal period As String, ByVal data As DataTable) As ReportDocument
        Dim rptFileName As String = Application.StartupPath & "\" & rptName & ".rpt"
        If Not File.Exists(rptFileName) Then
            DisplayMessage(True, "Không có file Report:" & vbNewLine & rptFileName, "", vbExclamation)
            Return Nothing
        End If
        Dim oReport As New ReportDocument
        oReport.Load(rptFileName)
        CType(oReport.ReportDefinition.ReportObjects("txtTitle"), TextObject).Text = title
        CType(oReport.ReportDefinition.ReportObjects("txtPeriod"), TextObject).Text = period
        oReport.SetDataSource(data)
        Dim pm As Object = oReport.PrintOptions.PageMargins
        pm.topMargin = gTopM
        pm.bottomMargin = gBottomM
        pm.leftMargin = gLeftM
        pm.rightMargin = gRightM
        oReport.PrintOptions.ApplyPageMargins(pm)
        If My.Forms.frmMain.mnuReportOrientationPortrait.Checked Then
            oReport.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        Else
            oReport.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
        End If
        viewer.ReportSource = oReport
        viewer.Refresh()
        Return oReport
    End Function

    ''' <summary>
    ''' Writes the grid's visible columns and rows under a title line to an Excel workbook saved as fileName,
    ''' and shows it (the Excel stand-in says where).
    ''' </summary>
    Public Sub WriteBookingExcel(ByVal grid As DataGridView, ByVal title As String, ByVal fileName As String)
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        Dim wb As Object = xl.Workbooks.Add()
        Dim ws As Object = wb.Worksheets(1)
        ws.Cells(1, 1).Value = title
        Dim col As Integer = 0
        For Each c As DataGridViewColumn In grid.Columns
            If c.Visible Then
                col += 1
                ws.Cells(3, col).Value = c.HeaderText
                Dim r As Integer = 4
                For Each row As DataGridViewRow In grid.Rows
                    If Not row.IsNewRow Then
                        Dim v As Object = row.Cells(c.Index).Value
                        If v IsNot Nothing AndAlso Not IsDBNull(v) Then ws.Cells(r, col).Value = IIf(TypeOf v Is Guid OrElse TypeOf v Is Date, v.ToString, v)
                        r += 1
                    End If
                Next
            End If
        Next
        wb.SaveAs(fileName)
        xl.Visible = True
    End Sub
End Module

Imports DALNOREL
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The booking reports, summaries, picker and dialogs that frmContainerOutBoundNotify (Processing > Outbound >
''' Booking - Ship Order Number) opens, each opened through its menu item, on bookings made here.
''' </summary>
Public Class BookingReportTests
    Private Shared ReadOnly Day As New Date(2000 + New Random().Next(40, 90), 3, 11)

    ''' <summary>
    ''' Market MK+u with customer, feeder V+u voyage F+u and mother MV+u voyage M+u; bookings B1+u (2x20GP, 1x40HC)
    ''' and B2+u (1x20GP) booked on Day; supply orders O1+u (1x20GP) and O2+u (1x40HC) of B1 ordered on Day.
    ''' </summary>
    Private Shared Function AddBookings(u As String) As String
        Dim cus = Guid.NewGuid.ToString, mk = Guid.NewGuid.ToString, v = Guid.NewGuid.ToString, mv = Guid.NewGuid.ToString
        Dim ss = Guid.NewGuid.ToString, ms = Guid.NewGuid.ToString, d = Day.ToString("MM/dd/yyyy")
        Scalar("INSERT INTO customer (customer_id, company, continued) VALUES ('" & cus & "', 'Company " & u & "', 1);" &
               "INSERT INTO Market (Market_ID, Market, MarketCode, continued) VALUES ('" & mk & "', 'MK" & u & "', 'C" & u & "', 1);" &
               "INSERT INTO Vessel (Vessel_ID, vessel, continued) VALUES ('" & v & "', 'V" & u & "', 1), ('" & mv & "', 'MV" & u & "', 1);" &
               "INSERT INTO SailingSchedule (SailingScheduleID, Vessel_ID, VoyNo, continued) VALUES ('" & ss & "', '" & v & "', 'F" & u & "', 1);" &
               "INSERT INTO MotherSailingSchedule (MotherSailingScheduleID, MotherVesselID, MotherVesselNo, continued) VALUES ('" & ms & "', '" & mv & "', 'M" & u & "', 1)")
        For Each b In {"B1,2,1", "B2,1,0"}
            Dim p = b.Split(","c)
            Scalar("INSERT INTO ContainerOutboundNotify (ContainerOutBoundNotifyId, BookingNo, fileno, BookingDate, customer_id, Market_ID, SailingScheduleID, MotherSailingScheduleID, SoLuong20GP, SoLuong40HC, Wait, continued, Editable, Approve) " &
                   "VALUES (NEWID(), '" & p(0) & u & "', '" & New Random().Next(1000000) & "', '" & d & "', '" & cus & "', '" & mk & "', '" & ss & "', '" & ms & "', " & p(1) & ", " & p(2) & ", '0', 1, 1, 0)")
        Next
        Scalar("INSERT INTO [Order] (OrderNo, BookingNo, OrderDate, SoLuong20GP, SoLuong40HC, continued) VALUES ('O1" & u & "', 'B1" & u & "', '" & d & "', 1, 0, 1), ('O2" & u & "', 'B1" & u & "', '" & d & "', 0, 1, 1)")
        Return "MK" & u
    End Function

    ''' <summary>frmContainerOutBoundNotify opened from frmMain's menu, its grid on booking B1+u when u is given.</summary>
    Private Shared Function OpenBooking(Optional u As String = "") As frmContainerOutBoundNotify
        Assert.True(Login())
        For Each o In Application.OpenForms.OfType(Of frmContainerOutBoundNotify)().ToList
            o.Close()
        Next
        Dim m As New frmMain
        Answer(Sub() m.BookingOrderToolStripMenuItem.PerformClick())
        Dim n = Application.OpenForms.OfType(Of frmContainerOutBoundNotify)().Last()
        If u <> "" Then Answer(Sub() n.QueryContainerOutboundNotify(" and BookingNo = 'B1" & u & "'", 1, 0))
        Return n
    End Function

    ''' <summary>Clicks a menu item and gives back the form of type T it opened.</summary>
    Private Shared Function Open(Of T As Form)(item As ToolStripItem) As T
        Messages.Clear()
        Answer(Sub() item.PerformClick())
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Runs a report form on Day and the market, and gives back its rows.</summary>
    Private Shared Function Run(f As frmReportDailyBookingReport, market As String) As DataTable
        f.dtpFrom.Value = Day : f.dtpTo.Value = Day : f.cboMarket.Text = market
        Answer(Sub() f.cmdView.PerformClick())
        f.Close()
        Return f.oTable
    End Function

    Private Shared Function Run(f As frmBookingSummaryExcel, market As String) As DataTable
        f.dtpFrom.Value = Day : f.cboMarket.Text = market
        If f.dtpTo.Enabled Then f.dtpTo.Value = Day
        Answer(Sub() f.cmdView.PerformClick())
        f.Close()
        Return f.oTable
    End Function

    <Fact>
    Public Sub DailyBookingReportsListAndSumTheBookingsOfTheDay()
        Dim u = Unique()
        Dim n = OpenBooking()
        Dim market = AddBookings(u)
        Dim department = gDepartment
        gDepartment = "SALE"
        Messages.Clear()
        Answer(Sub() n.mnuDailyBookingReportFeeder.PerformClick())
        Assert.Contains(Messages, Function(x) x.Contains("Invalid!"))
        gDepartment = "MANAGEMENT"

        Dim f = Open(Of frmReportDailyBookingReport)(n.mnuDailyBookingReportFeeder)
        Dim rows = Run(f, market)
        Assert.Equal({"B1" & u, "B2" & u}, rows.Rows.Cast(Of DataRow).Select(Function(r) r("BookingNo").ToString))
        Assert.Equal("V" & u, rows.Rows(0)("Vessel"))
        Assert.Contains("Market: " & market, CType(f.oReport.ReportDefinition.ReportObjects("txtPeriod"), TextObject).Text)
        Assert.Equal("MV" & u, Run(Open(Of frmReportDailyBookingReport_Mother)(n.mnuDailyBookingReportMother), market).Rows(0)("Vessel"))

        Dim s = Run(Open(Of frmReportBookingSummary)(n.mnuReportBookingSummaryFeeder), market).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"V" & u, "F" & u, "2", "3", "1", "5"}, {s("Vessel"), s("Voyage"), s("Bookings"), s("SoLuong20GP"), s("SoLuong40HC"), s("TEU")}.Select(Function(x) x.ToString))
        Assert.Equal("M" & u, Run(Open(Of frmReportBookingSummary_Mother)(n.mnuReportBookingSummaryMother), market).Rows(0)("Voyage"))
        Assert.Equal("Company " & u, Run(Open(Of frmRptBooking)(n.mnuReportdaily), market).Rows.Cast(Of DataRow).Single()("Company"))
        Dim us = Open(Of frmbookingEWDailyReport)(n.mnuReportbookingUS)
        Assert.Equal("US", us.cboMarket.Text)
        Assert.Equal(2, Run(us, "C" & u).Rows.Count)
        gDepartment = department
        n.Close()
    End Sub

    <Fact>
    Public Sub BookingSummariesGoToExcelForTheirPeriod()
        Dim u = Unique()
        Dim n = OpenBooking()
        Dim market = AddBookings(u)
        Dim w = Open(Of frmBookingSummaryExcel)(n.BookingSummaryWeekToolStripMenuItem)
        w.dtpFrom.Value = Day
        Assert.Equal(DayOfWeek.Monday, w.dtpFrom.Value.DayOfWeek)
        Assert.Equal(6, (w.dtpTo.Value.Date - w.dtpFrom.Value.Date).Days)
        w.cboMarket.Text = market
        Answer(Sub() w.cmdView.PerformClick())
        Assert.Equal({market, "2", "5"}, {w.oTable.Rows(0)("Market"), w.oTable.Rows(0)("Bookings"), w.oTable.Rows(0)("TEU")}.Select(Function(x) x.ToString))
        Answer(Sub() w.cmdExcel.PerformClick())
        Dim ws As Object = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(w.ExcelFile).Worksheets(1)
        Assert.Equal({"Market", "20GP", market, "3"}, {ws.Cells(3, 1).Value, ws.Cells(3, 3).Value, ws.Cells(4, 1).Value, ws.Cells(4, 3).Value}.Select(Function(x) x.ToString))
        w.Close()

        Dim m = Open(Of frmBookingSummaryExcelMonth)(n.BookingSummaryMonthToolStripMenuItem)
        m.dtpFrom.Value = Day
        Assert.Equal({1, 31}, {m.dtpFrom.Value.Day, m.dtpTo.Value.Day})
        Assert.Equal(5.0, Run(m, market).Rows(0)("TEU"))
        Assert.Equal("Company " & u, Run(Open(Of frmBookingSummaryExcel_Customize)(n.mnuBookingSummaryWeekChina), market).Rows(0)("Company"))
        Assert.Equal(2, Run(Open(Of frmDailyBookingReport1)(n.BookingDailyListOfContainersToolStripMenuItem), market).Rows.Count)
        Assert.Equal(2, Run(Open(Of frmDailyBookingReport2)(n.BookingMarketDailyToolStripMenuItem), market).Rows(0)("Bookings"))
        n.Close()
    End Sub

    <Fact>
    Public Sub RealContainersSumTheSupplyOrders()
        Dim u = Unique()
        Dim n = OpenBooking()
        Dim market = AddBookings(u)
        Dim r = Run(Open(Of frmRealMTContainer)(n.RealMTContToolStripMenuItem), market).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"B1" & u, "2", "1", "1", "3"}, {r("BookingNo"), r("Bookings"), r("SoLuong20GP"), r("SoLuong40HC"), r("TEU")}.Select(Function(x) x.ToString))
        Assert.Equal("V" & u, Run(Open(Of frmBookingVessel)(n.mnuRealContainerVessel), market).Rows.Cast(Of DataRow).Single()("Vessel"))
        n.Close()
    End Sub

    <Fact>
    Public Sub GraphsSumTheTEUOfEachMonthByMarket()
        Dim u = Unique()
        Dim n = OpenBooking()
        Dim market = AddBookings(u)
        For Each f As frmGraphBooking In {Open(Of frmGraphBooking)(n.smnureportgraphbooking), Open(Of frmCharting)(n.ChartToolStripMenuItem)}
            f.nudYear.Value = Day.Year
            Answer(Sub() f.cmdView.PerformClick())
            Dim r = f.oTable.Rows.Cast(Of DataRow).Single(Function(x) x("Market").ToString = market)
            Assert.Equal({5.0, 5.0}, {CDbl(r("M3")), CDbl(r("Total"))})
            f.Close()
        Next
        n.Close()
    End Sub

    ''' <summary>Runs item's handler while a timer works the modal form of type T it opens.</summary>
    Private Shared Sub OnDialog(Of T As Form)(item As ToolStripItem, work As Action(Of T))
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim p = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Modal)
                                If p Is Nothing Then Exit Sub
                                tm.Stop()
                                work(p)
                            End Sub
        tm.Start()
        item.PerformClick()
        tm.Dispose()
    End Sub

    <Fact>
    Public Sub CancelContainerTakesThemOffTheBooking()
        Dim u = Unique()
        Assert.True(Login())
        AddBookings(u)
        Dim n = OpenBooking(u)
        Dim booked As String = ""
        OnDialog(Of frmCancelBookingContainer)(n.CancelContainerToolStripMenuItem,
            Sub(p)
                booked = p.dgdContainer.Item("Booked", 0).Value.ToString
                p.dgdContainer.Item("CancelQty", 0).Value = 1
                p.cmdOK.PerformClick()
            End Sub)
        Assert.Equal("2", booked)
        Assert.Equal("1", Scalar("SELECT SoLuong20GP FROM ContainerOutboundNotify WHERE BookingNo = 'B1" & u & "'").ToString)
        Assert.Equal("Company " & u, Scalar("SELECT customer FROM BookingCancelLog WHERE BookingNo = 'B1" & u & "'"))
        n.Close()
    End Sub

    <Fact>
    Public Sub ListPortPutsTheChosenPortInTheCombo()
        Dim u = Unique()
        Dim n = OpenBooking()
        Scalar("INSERT INTO port (Port_ID, port_code, port, continued) VALUES (NEWID(), 'P" & u & "', 'Port " & u & "', 1)")
        OnDialog(Of frmListPort)(n.smnuTranship,
            Sub(p)
                p.txtPort.Text = "Port " & u
                p.cmdFind.PerformClick()
                p.cmdSelect.PerformClick()
            End Sub)
        Assert.Equal("P" & u, n.cbotranship.Text)
        n.Close()
    End Sub

    <Fact>
    Public Sub ExportBookingEDIWritesTheMarkedBookings()
        Dim u = Unique()
        Dim n = OpenBooking()
        AddBookings(u)
        Scalar("INSERT INTO BookingEDI (ContainerOutBoundNotifyId, continued) SELECT ContainerOutBoundNotifyId, 1 FROM ContainerOutboundNotify WHERE BookingNo = 'B1" & u & "'")
        Dim f = Open(Of frmExportBookingEDI)(n.smnuBookingEDIFormat)
        f.dtpFrom.Value = Day : f.dtpTo.Value = Day
        f.txtFile.Text = IO.Path.Combine(IO.Path.GetTempPath(), "edi" & u & ".txt")
        Answer(Sub() f.cmdView.PerformClick())
        Answer(Sub() f.cmdExport.PerformClick())
        Dim lines = IO.File.ReadAllLines(f.txtFile.Text)
        Assert.Equal(2, lines.Count(Function(l) l.StartsWith("BookingNo|") OrElse l.Contains(u)))
        Assert.Contains(lines, Function(l) l.StartsWith("B1" & u & "|" & Day.ToString("yyyyMMdd") & "|Company " & u))
        f.Close()
        n.Close()
    End Sub

    <Fact>
    Public Sub DataSupplyReportShowsSuppliedAndRemainingContainers()
        Dim u = Unique()
        Assert.True(Login())
        AddBookings(u)
        Dim n = OpenBooking(u)
        Dim f = Open(Of frmRptDataSupplyContainerNotify)(n.mnuDataSupplyMTCntainer)
        Dim text = Function(name As String) CType(f.oReport.ReportDefinition.ReportObjects(name), TextObject).Text
        Assert.Equal({"B1" & u, "2x20GP; 1x40HC", "1x20GP; 1x40HC", "1x20GP"}, {text("BookingNO"), text("txtBooked"), text("txtSupplied"), text("txtRemain")})
        Assert.Equal(2, f.oTable.Rows.Count)
        f.Close()
        n.Close()
    End Sub

    <Fact>
    Public Sub SupplyPrintShowsABookingNotYetGivenItsDates()
        Dim u = Unique()
        Assert.True(Login())
        AddBookings(u)
        Dim n = OpenBooking(u)
        n.dgdContianerOutboundNotify.Rows(0).Selected = True
        Dim f = Open(Of frmRptSupplyEmptyContainer)(n.smnuSupply)
        Assert.Equal("", String.Join("|", Messages))
        Dim r = CType(f.CrystalReportViewer1.ReportSource, ReportDocument)
        Assert.Equal({"", ""}, {CType(r.ReportDefinition.ReportObjects("DiNgay"), TextObject).Text, CType(r.ReportDefinition.ReportObjects("denNgay"), TextObject).Text})
        f.Close()
        n.Close()
    End Sub

    ''' <summary>The booking request and the booking note of a booking given its return place and customs clearance print the place as the drop-off place.</summary>
    <Fact>
    Public Sub SupplyPrintShowsTheReturnPlaceAsDropOffPlace()
        Dim u = Unique()
        Assert.True(Login())
        AddBookings(u)
        Scalar("UPDATE ContainerOutboundNotify SET FullReturnContainerPlace = 'Place " & u & "', CustomsLiquiDate = 'Clearance " & u & "' WHERE BookingNo = 'B1" & u & "'")
        Dim n = OpenBooking(u)
        n.dgdContianerOutboundNotify.Rows(0).Selected = True
        Dim f = Open(Of frmRptSupplyEmptyContainer)(n.smnuSupply)
        Dim text = Function(name As String) CType(CType(f.CrystalReportViewer1.ReportSource, ReportDocument).ReportDefinition.ReportObjects(name), TextObject).Text
        Assert.Equal({"Place " & u, "Clearance " & u}, {text("NoiHaBai"), text("YeuCauHaRong")})
        f.chkrequest.Checked = False
        Assert.Equal("", Click(f.cmdrefesh))
        Assert.Equal({"Place " & u, "Clearance " & u}, {text("NoiHaBai"), text("YeuCauHaRong")})
        f.Close()
        n.Close()
    End Sub

    ''' <summary>Supply Container Order whose booking can't be read (here the login is refused) shows the error, not only a blank order.</summary>
    <Fact>
    Public Sub SupplyContainerOrderShowsWhyItsBookingWasNotRead()
        Assert.True(Login())
        Dim item = MenuItem(New frmMain().MainMenu1.Items, "frmSupplyContainerOrder")
        WithLoginRefused(Sub() Open(Of frmSupplyContainerOrder)(item).Close())
        Assert.Contains(Messages, Function(m) m.Contains("Login failed"))
    End Sub

    ''' <summary>Supply Container Order whose vessel can't be read either (login refused) shows that error too, after the booking's.</summary>
    <Fact>
    Public Sub SupplyContainerOrderShowsWhyItsVesselWasNotRead()
        Assert.True(Login())
        Dim item = MenuItem(New frmMain().MainMenu1.Items, "frmSupplyContainerOrder")
        WithLoginRefused(Sub() Open(Of frmSupplyContainerOrder)(item).Close())
        Assert.Equal(2, Messages.Where(Function(m) m.Contains("Login failed")).Count)
    End Sub

    ''' <summary>Supply Container Order of a booking with a sailing schedule shows its vessel and voyage; the ETD and close time not yet given are blank; the return place prints as the drop-off place.</summary>
    <Fact>
    Public Sub SupplyContainerOrderShowsTheVesselOfItsScheduleAndTheReturnPlaceAsDropOffPlace()
        Dim u = Unique()
        Assert.True(Login())
        AddBookings(u)
        Scalar("UPDATE ContainerOutboundNotify SET FullReturnContainerPlace = 'Place " & u & "', CustomsLiquiDate = 'Clearance " & u & "' WHERE BookingNo = 'B1" & u & "'")
        gBookingID = Scalar("SELECT ContainerOutBoundNotifyId FROM ContainerOutboundNotify WHERE BookingNo = 'B1" & u & "'").ToString
        Dim f = Open(Of frmSupplyContainerOrder)(MenuItem(New frmMain().MainMenu1.Items, "frmSupplyContainerOrder"))
        Assert.Equal("", String.Join("|", Messages))
        Dim r = CType(f.CrystalReportViewer1.ReportSource, ReportDocument)
        Assert.Equal({"V" & u & " - F" & u, "", "", "Place " & u, "Clearance " & u}, {"XuatTrenTau", "DiNgay", "NgayHetHan", "NoiHaBai", "YeuCauHaRong"}.Select(Function(n) CType(r.ReportDefinition.ReportObjects(n), TextObject).Text))
        f.Close()
    End Sub

    ''' <summary>Booking Waiting lists a cancelled booking; after Restore, closing it requeries the booking list on that booking, not on none ("No data.").</summary>
    <Fact>
    Public Sub BookingWaitingRestoresABooking()
        Dim u = Unique()
        Dim n = OpenBooking()
        AddBookings(u)
        Scalar("UPDATE ContainerOutboundNotify SET continued = 0, Wait = '1', BC = 'CL' WHERE BookingNo = 'B2" & u & "'")
        Dim w = Open(Of frmBookingWaiting)(n.mnubookingwaiting), done = False
        Answer(Sub() w.cmdSearch.PerformClick(), Function(f)
                                                     Dim d = TryCast(f, frmFilter)
                                                     If d Is Nothing OrElse done Then Return False
                                                     done = True
                                                     d.dbcField.SelectedIndex = d.dbcField.FindStringExact("BookingNo")
                                                     d.txtValue.Text = "B2" & u
                                                     d.BeginInvoke(New Action(AddressOf d.cmdOK.PerformClick))
                                                     Return True
                                                 End Function)
        Assert.Equal(1, w.dgdContianerOutboundNotify.RowCount)
        Assert.Equal("", Click(w.cmdrestore))
        Assert.True(CBool(Scalar("SELECT continued FROM ContainerOutboundNotify WHERE BookingNo = 'B2" & u & "'")))
        Assert.Equal("", Click(w.cmdCancel))
        n.Close()
    End Sub
End Class

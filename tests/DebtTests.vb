Imports DALNOREL

''' <summary>
''' Payment's debt screens: the debt lists of Công nợ hàng xuất / hàng nhập and the detail views their rows
''' open, and the Thống kê (Excel), Profit and Sale Surcharge prints of frmCongno.
''' </summary>
Public Class DebtTests
    Public Sub New()
        Assert.True(Login())
        ctrFrmMain = Main
        Messages.Clear()
    End Sub

    Private Shared Sub Line(table As String, bl As String, agency As String, cur As String, debit As Double, credit As Double, paid As Integer)
        ExecParams("INSERT INTO " & table & " (" & IIf(table = "handlingInbound", "blib_id", "bl_id") & ", charge_code, agencyname, currency, pricedebit, pricecredit, thanhtoan) VALUES (@p0, 'THC', @p1, @p2, @p3, @p4, @p5)", bl, agency, cur, debit, credit, paid)
    End Sub

    ''' <summary>A booking of a new customer, with a live bill so that frmCongno lists it.</summary>
    Private Shared Function Booking(u As String, sailing As String, bookingDate As Date) As String
        Dim id = Guid.NewGuid.ToString, cus = Guid.NewGuid.ToString
        ExecParams("INSERT INTO customer (customer_id, company) VALUES (@p0, @p1)", cus, "Cus " & u)
        ExecParams("INSERT INTO ContainerOutBoundNotify (ContainerOutBoundNotifyId, fileno, BookingNo, customer_id, SailingScheduleID, BookingDate) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", id, CStr(CLng("&H" & Left(u, 6))), "BK" & u, cus, sailing, bookingDate)
        ExecParams("INSERT INTO billoflading (bl_id, BL_NO, ContainerOutBoundNotifyId) VALUES (@p0, @p1, @p2)", Guid.NewGuid.ToString, "BL" & u, id)
        Return id
    End Function

    Private Shared Function Freight(booking As String, code As String, cur As String, sale As Double, buy As Double, com As Double) As String
        ExecParams("INSERT INTO FreightSale (ContainerOutBoundNotifyId, chargecode, unit, freightsale, freight, commisioncus, paytermsale) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, 'PREPAID')", booking, code, cur, sale.ToString(Globalization.CultureInfo.InvariantCulture), buy.ToString(Globalization.CultureInfo.InvariantCulture), com)
        Return code
    End Function

    Private Shared Function Congno() As frmCongno
        Dim f = Open(Of frmCongno)(Main.FreightToolStripMenuItem)
        f.QueryContainerOutboundNotify()
        Return f
    End Function

    Private Shared Sub SelectBooking(f As frmCongno, id As String)
        Dim row = f.dgdContianerOutboundNotify.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("ContainerOutBoundNotifyId").Value.ToString = id)
        f.dgdContianerOutboundNotify.CurrentCell = row.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
    End Sub

    <Fact>
    Public Sub EachDebtListShowsItsOwnLinesPerBillAgencyAndCurrency()
        Dim u = Unique(), ob = Guid.NewGuid.ToString, ib = Guid.NewGuid.ToString, agency = "Agent " & u
        ExecParams("INSERT INTO billoflading (bl_id, BL_NO) VALUES (@p0, @p1)", ob, "OB" & u)
        ExecParams("INSERT INTO billofladingib (blib_id, blib_no) VALUES (@p0, @p1)", ib, "IB" & u)
        Line("handlingoutbound", ob, agency, "USD", 100, 0, 0) : Line("handlingoutbound", ob, agency, "USD", 25, 0, 0)
        Line("handlingoutbound", ob, agency, "VND", 50000, 0, 0) : Line("handlingoutbound", ob, agency, "USD", 40, 0, 1)
        Line("handlingoutbound", ob, agency, "USD", 0, 60, 0) : Line("handlingInbound", ib, agency, "USD", 0, 70, 1)
        Line("handlingInbound", ib, agency, "USD", 80, 0, 0)
        Dim rows = Function(item As ToolStripMenuItem, T As Type) As String
                       Answer(Sub() item.PerformClick())
                       Dim f = Application.OpenForms.Cast(Of Form).Single(Function(x) x.GetType Is T)
                       Dim l = CType(f, frmCongnoDanhSach)
                       l.txtAgency.Text = u
                       Answer(Sub() l.cmdFind.PerformClick())
                       Dim s = String.Join(" ", l.dgdCongno.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("bl_no").Value & "/" & r.Cells("currency").Value & "/" & r.Cells("lines").Value & "/" & (r.Cells("pricedebit").Value + r.Cells("pricecredit").Value)))
                       f.Close()
                       Return s
                   End Function
        Assert.Equal("OB" & u & "/USD/2/125 OB" & u & "/VND/1/50000", rows(Main.DanhSáchChưaThuTiềnUSDToolStripMenuItem, GetType(FrmCongnoManagement)))
        Assert.Equal("OB" & u & "/USD/1/40", rows(Main.DanhSáchĐãThuTiềnToolStripMenuItem, GetType(frmCongnoManagementDaTra)))
        Assert.Equal("OB" & u & "/USD/1/60", rows(Main.DanhSáchChưaTrảTiềnToolStripMenuItem, GetType(frmCongnoManagementKHchuaTraTien)))
        Assert.Equal("", rows(Main.DanhSáchĐãTrảTiềnToolStripMenuItem, GetType(frmCongnoManagementCongTyDaTraTien)))
        Assert.Equal("IB" & u & "/USD/1/80", rows(Main.DanhSáchKháchHàngChưaThanhToánToolStripMenuItem, GetType(FrmCongnoIBKháchHangChuaThanhToanChoCongTy)))
        Assert.Equal("IB" & u & "/USD/1/70", rows(Main.DanhSáchKháchHàngCôngTyĐãThanhToánToolStripMenuItem, GetType(FrmCongnoIBCongtyDaThanhToanChoKhachHang)))
        ' The inbound customer-paid list has a VND view only, so a USD line stays out.
        Assert.Equal("", rows(Main.DanhSáchKháchHàngĐãThanhToánToolStripMenuItem, GetType(FrmCongnoIBKháchHangDaThanhToanChoCongTy)))
    End Sub

    <Fact>
    Public Sub ARowOpensTheDetailViewOfItsCurrencyWithItsBill()
        Dim u = Unique(), ob = Guid.NewGuid.ToString
        Line("handlingoutbound", ob, "Agent " & u, "USD", 100, 0, 0) : Line("handlingoutbound", ob, "Agent " & u, "USD", 25, 0, 0)
        Line("handlingoutbound", ob, "Agent " & u, "VND", 50000, 0, 0)
        Dim l = Open(Of FrmCongnoManagement)(Main.DanhSáchChưaThuTiềnUSDToolStripMenuItem)
        l.txtAgency.Text = u
        Answer(Sub() l.cmdFind.PerformClick())
        For Each r As DataGridViewRow In l.dgdCongno.Rows
            l.dgdCongno.CurrentCell = r.Cells("bl_no")
            Answer(Sub() l.cmdView.PerformClick())
            Assert.Equal(ob, gBl_IdChitiet)
            Assert.Equal("Agent " & u, gAgencyNameChitiet)
            Dim v As Form = If(r.Cells("currency").Value = "VND", CType(DALNOREL.My.MyProject.Forms.frmViewChitietKHCTTVND, Form), DALNOREL.My.MyProject.Forms.frmViewChitietKHCTT)
            Assert.True(v.Visible)
            Dim grid = CType(v.Controls.Find("dgdPort", True)(0), DataGridView)
            Assert.Equal(CInt(r.Cells("lines").Value), grid.Rows.Count)
            v.Close()
        Next
        l.Close()
    End Sub

    <Fact>
    Public Sub ThongkeListsTheDebtsOfItsTableAndTermAndTotalsThemInExcel()
        Dim u = Unique(), day = New Date(2100 + New Random().Next(5000), 3, 5), id = Booking(u, Nothing, day)
        For Each v In {New Object() {100.0, "USD", 1, 0}, New Object() {50.0, "USD", 0, 0}, New Object() {1000000.0, "VND", 0, 0}, New Object() {70.0, "USD", 0, 1}}
            ExecParams("INSERT INTO CongnoHT (ContainerOutBoundNotifyId, BL_NO, sohoadon, sotien, loaitiente, tigia, ngay, dathanhtoan, collect) VALUES (@p0, @p1, 'HD', @p2, @p3, 1, @p4, @p5, @p6)", id, "BL" & u, v(0), v(1), day, v(2), v(3))
        Next
        Dim c = Congno()
        For Each item In {c.PrapaidToolStripMenuItem, c.CollectToolStripMenuItem}
            Dim f = Open(Of frmThongkeExcel)(item)
            f.dtpFrom.Value = day.AddDays(-4) : f.dtpTo.Value = day.AddDays(26)
            Answer(Sub() f.cmdView.PerformClick())
            If item Is c.CollectToolStripMenuItem Then
                Assert.IsType(Of frmThongkeCongnoHTCollect)(f)
                Assert.Equal({70.0}, f.dgdThongke.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDbl(r.Cells("sotien").Value)))
            Else
                Assert.IsType(Of frmThongkeCongNo)(f)
                Assert.Equal(3, f.dgdThongke.Rows.Count)
                Assert.Equal("Cus " & u, f.dgdThongke.Rows(0).Cells("company").Value)
                Answer(Sub() f.cmdExcel.PerformClick())
                Dim ws = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(f.ExcelFile).Worksheets(1)
                ' Header on row 4, three rows, then the totals of VND and USD: sotien, dathu, conlai.
                Assert.Equal("Total USD", ws.Cells(8, 1).Value)
                Assert.Equal({150.0, 100.0, 50.0}, {ws.Cells(8, 8).Value, ws.Cells(8, 9).Value, ws.Cells(8, 10).Value})
                Assert.Equal("Total VND", ws.Cells(9, 1).Value)
            End If
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub ProfitIsSaleLessBuyLessCommissionPerBookingAndCurrency()
        Dim u = Unique(), id = Booking(u, Nothing, New Date(2031, 4, 10))
        Freight(id, "OF", "USD", 500, 400, 20) : Freight(id, "THC", "USD", 300, 200, 0) : Freight(id, "DOC", "VND", 1000000, 800000, 0)
        Dim f = Open(Of frmProfit)(Congno().ProfitToolStripMenuItem)
        f.dtpFrom.Value = New Date(2031, 4, 1) : f.dtpTo.Value = New Date(2031, 4, 30)
        Answer(Sub() f.cmdView.PerformClick())
        Dim rows = f.dgdThongke.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("fileno").Value = CStr(CLng("&H" & Left(u, 6))))
        Assert.Equal({"USD 800 600 180", "VND 1000000 800000 200000"}, rows.Select(Function(r) r.Cells("currency").Value & " " & r.Cells("sale").Value & " " & r.Cells("buy").Value & " " & r.Cells("profit").Value))
        f.Close()
    End Sub

    <Fact>
    Public Sub CreditAgentNoteOfANotifyWithNoBillOrCollectFreightIsShown()
        Booking(Unique(), Nothing, New Date(2031, 4, 10))
        Dim notify = Guid.NewGuid.ToString
        ExecParams("INSERT INTO ContainerOutBoundNotify (ContainerOutBoundNotifyId, fileno) VALUES (@p0, @p1)", notify, CStr(CLng("&H" & Left(Unique(), 6))))
        Dim c = Congno(), doc As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        DALNOREL.My.MyProject.Forms.frmSaleSerCharge.mContainerOutboundNotifyId = notify
        Messages.Clear()
        Try
            Answer(Sub() c.CreditToolStripMenuItem1.PerformClick(), Function(d)
                                                                        Dim r = TryCast(d, frmRPTDebitCreditAgent)
                                                                        If r Is Nothing Then Return False
                                                                        doc = r.CrystalReportViewer1.ReportSource
                                                                        r.Close()
                                                                        Return True
                                                                    End Function)
        Finally
            DALNOREL.My.MyProject.Forms.frmSaleSerCharge.mContainerOutboundNotifyId = Nothing
        End Try
        Assert.Equal("", String.Join("|", Messages))
        Assert.Equal("USD 0", doc.ReportDefinition.ReportObjects("txtpaytoevlato").Text)
    End Sub

    <Fact>
    Public Sub SaleSurchargePrintsTheBookingOrEveryBookingOfItsVessel()
        Dim u = Unique(), vessel = Guid.NewGuid.ToString, sailing = Guid.NewGuid.ToString
        ExecParams("INSERT INTO Vessel (Vessel_ID, vessel) VALUES (@p0, @p1)", vessel, "VSL " & u)
        ExecParams("INSERT INTO SailingSchedule (SailingScheduleID, Vessel_ID, VoyNo, etd) VALUES (@p0, @p1, '012E', @p2)", sailing, vessel, New Date(2031, 5, 2))
        Dim a = Booking(u, sailing, New Date(2031, 5, 1)), b = Booking(u & "B", sailing, New Date(2031, 5, 1))
        ExecParams("INSERT INTO Surcharge (ContainerOutBoundNotifyId, BookingNo, CusName, POL) VALUES (@p0, @p1, 'Cus A', 'VNSGN')", a, "BK" & u)
        Freight(a, "OF", "USD", 500, 400, 0) : Freight(a, "THC", "USD", 120, 100, 0) : Freight(b, "OF", "USD", 900, 800, 0)
        Dim c = Congno()
        Assert.True(c.smnuPrint.Visible)
        SelectBooking(c, a)
        Answer(Sub() c.PrintOneOnlyToolStripMenuItem.PerformClick())
        Dim rpt = DALNOREL.My.MyProject.Forms.frmReportSaleSurcharge
        Assert.Equal({"OF", "THC"}, rpt.Data.Rows.Cast(Of DataRow).Select(Function(r) r("chargecode").ToString))
        Dim doc As CrystalDecisions.CrystalReports.Engine.ReportDocument = rpt.CrystalReportViewer1.ReportSource
        Assert.Equal("USD 620.00", doc.ReportDefinition.ReportObjects("txtTotal").Text)
        Assert.Equal("VSL " & u & " V.012E", doc.ReportDefinition.ReportObjects("txtVessel").Text)
        ' Print (Vessel): its dialog lists the bookings of the sailing and prints them all.
        Dim listed As Integer = -1
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim p = Application.OpenForms.OfType(Of FrmPrintALLSaleSurcharge).FirstOrDefault
                               If p Is Nothing Then Exit Sub
                               t.Stop()
                               listed = p.dgdBooking.Rows.Count
                               p.cmdPrint.PerformClick()
                           End Sub
        t.Start()
        SelectBooking(c, b)
        Answer(Sub() c.PrintVesselToolStripMenuItem.PerformClick())
        t.Dispose()
        Assert.Equal(2, listed)
        Assert.Equal(3, rpt.Data.Rows.Count)
        doc = rpt.CrystalReportViewer1.ReportSource
        Assert.Equal("USD 1,520.00", doc.ReportDefinition.ReportObjects("txtTotal").Text)
    End Sub
End Class

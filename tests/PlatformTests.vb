Imports System.IO
Imports DALNOREL

''' <summary>
''' What fails only under Mono and the stand-ins: date pickers given stored dates as text, and the files that
''' the prints save (dollar amounts in workbooks, Windows drive paths, the My Documents\ALVARA folder).
''' </summary>
Public Class PlatformTests

    ''' <summary>Clicks the frmMain menu item of that name and gives back the form of type T it opened.</summary>
    Private Shared Function OpenByMenu(Of T As Form)(name As String) As T
        Assert.True(Login())
        Dim m As New frmMain
        ctrFrmMain = m : Option_Renamed.StartupPath = CurDir() ' as frmMain_Load does
        Answer(Sub() MenuItem(m.MainMenu1.Items, name).PerformClick())
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Runs action (closing its message boxes, and modal forms but keep) and gives back the files the Excel stand-in says it saved.</summary>
    Private Shared Function Saved(action As Action, Optional keep As Form = Nothing) As List(Of String)
        Dim said As New StringWriter, out = Console.Out
        Messages.Clear()
        Console.SetOut(said)
        Try
            Answer(action, Function(f) f Is keep)
        Finally
            Console.SetOut(out)
        End Try
        Return said.ToString.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.StartsWith("Excel: saved as ")).Select(Function(l) l.Substring(16).Trim).ToList
    End Function

    Private Shared Function FirstSheet(file As String) As Object
        Return New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(file).Worksheets(1)
    End Function

    <Fact>
    Public Sub FreightTariffEditShowsTheStoredDatesAndSavesThemBack()
        Dim u = Unique()
        Assert.True(Login())
        Dim market = Scalar("SELECT Market_ID FROM Market WHERE MarketCode = 'AFR'")
        If market Is Nothing Then
            market = Guid.NewGuid
            ExecParams("INSERT INTO Market (Market_ID, Market, MarketCode, continued) VALUES (@p0, 'Africa', 'AFR', 1)", market)
        End If
        ExecParams("INSERT INTO FreightTariff (FreightTariffID, Market_ID, [Date], DateExp, DateREF, TariffREF, POL, POD, GP20, GP40, HC40, HC45, RF20, RF40, RH40, continued, Approve) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, 'VNSGN', 'DEHAM', '1500', '', '', '', '', '', '', 1, 0)",
                   Guid.NewGuid, market, #1/5/2031#, #12/20/2031#, #1/2/2031#, "TR" & u)
        Dim f = OpenByMenu(Of frmFreightTariff)("frmFreightTariff")
        f.TabControl1.SelectedTab = f.TabAFR
        SelectRow(f.dgdAFR, "AFRTariffREF", "TR" & u)
        Messages.Clear()
        Answer(Sub() f.EditToolStripMenuItem.PerformClick())
        Assert.Empty(Messages)
        Assert.Equal(#1/5/2031#, f.AFRdtpDate.Value.Date)
        Assert.Equal(#12/20/2031#, f.AFRdtpDateExp.Value.Date)
        Assert.Equal(#1/2/2031#, f.AFRdtpDateREF.Value.Date)
        Assert.Equal("1500", f.AFRtxt20GP.Text)
        f.AFRtxt20GP.Text = "1550"
        Answer(Sub() f.cmdAFROk.PerformClick())
        Dim saved = ReadParams("SELECT DateExp, GP20 FROM FreightTariff WHERE TariffREF = @p0", "TR" & u).Rows(0)
        Assert.Equal(#12/20/2031#, CDate(saved("DateExp")))
        Assert.Equal("1550", saved("GP20"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ReportOutboundWritesDollarAmountsAsNumbersAndSumsThem()
        Dim u = Unique(), day = New Date(2000 + New Random().Next(40, 90), 5, 7)
        Assert.True(Login())
        Dim cus = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Shipper " & u)
        ExecParams("INSERT INTO outbound (blob_id, ref, mblmawb, sailingdate, customerIDDebit1, pricedebit1, pricedebit2, pricecredit1, continued) VALUES (@p0, @p1, @p2, @p3, @p4, 1200, 300, 350, 1)",
                   Guid.NewGuid, "OB" & u, "MB" & u, day.ToString("MM/dd/yyyy"), cus)
        Dim f = OpenByMenu(Of frmreportOutbound)("frmreportOutbound")
        f.dtpFromETD.Value = day : f.dtpToETD.Value = day
        Dim files = Saved(Sub() f.cmdOk.PerformClick())
        Assert.Empty(Messages)
        Dim sheet = FirstSheet(files.Single())
        Assert.Equal("Shipper " & u, sheet.Range("e2").Value)
        Assert.Equal("$1,500", sheet.Range("i2").Text)
        Assert.Equal(1500.0, sheet.Range("i2").Value)
        Assert.Equal("Sum", sheet.Range("h3").Value)
        Assert.Equal(1500.0, sheet.Range("i3").Value)
        Assert.Equal(350.0, sheet.Range("m3").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub ReportOutboundBySailingDateSplitsUntaxedFreightAndShowsTheCreditInvoiceDate()
        Dim u = Unique(), day = New Date(2000 + New Random().Next(40, 90), 6, 9)
        Assert.True(Login())
        Dim cus = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Shipper " & u)
        ' Freight sold and bought with the tax left empty, the bought freight with its invoice date and a note.
        ExecParams("INSERT INTO outbound (blob_id, ref, mblmawb, sailingdate, customerIDDebit1, itemsdebit1, pricedebit1, itemscredit1, pricecredit1, ngaycredit1, ngayhoadoncredit1, notecredit1, continued) VALUES (@p0, @p1, @p2, @p3, @p4, 'O/F', 1000, 'O/F', 800, '06/02/2071', '06/05/2071', @p5, 1)",
                   Guid.NewGuid, "OB" & u, "MB" & u, day.ToString("MM/dd/yyyy"), cus, "paid by agent " & u)
        Dim f = OpenByMenu(Of frmreportOutbound)("frmreportOutbound")
        f.dtpFromETD.Value = day : f.dtpToETD.Value = day
        Dim files = Saved(Sub() f.cmdOk.PerformClick())
        Assert.Empty(Messages)
        Dim sheet = FirstSheet(files.Single())
        Assert.Equal("MB" & u, sheet.Range("c2").Value)
        Assert.Equal(New Object() {1000.0, 0.0, 800.0}, New Object() {sheet.Range("q2").Value, sheet.Range("r2").Value, sheet.Range("u2").Value})
        Assert.Equal(New Object() {"06/05/2071", "06/02/2071"}, New Object() {sheet.Range("v2").Value, sheet.Range("w2").Value})
        Assert.Equal(New Object() {0.0, 0.0, 0.0, 0.0}, New Object() {sheet.Range("x2").Value, sheet.Range("y2").Value, sheet.Range("ab2").Value, sheet.Range("ac2").Value})
        f.Close()
    End Sub

    <Fact>
    Public Sub ReportOutboundByBillLeavesTheDatesOfAShipmentWithoutThoseChargesEmpty()
        Dim u = Unique()
        Assert.True(Login())
        Dim cus = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Shipper " & u)
        ExecParams("INSERT INTO outbound (blob_id, ref, mblmawb, customerIDDebit1, itemsdebit1, pricedebit1, taxpricedebit1, ngaydebit1, ngayhoadondebit1, itemscredit1, pricecredit1, taxpricecredit1, ngaycredit1, ngayhoadoncredit1, itemscredit2, pricecredit2, taxpricecredit2, ngaycredit2, ngayhoadoncredit2, continued) VALUES (@p0, @p1, @p2, @p3, 'O/F', 1100, 10, '03/01/2031', '03/02/2031', 'THC', 220, 10, '03/03/2031', '03/04/2031', 'O/F', 500, 0, '03/05/2031', '03/06/2031', 1)",
                   Guid.NewGuid, "OA" & u, "MB" & u & "A", cus)
        ExecParams("INSERT INTO outbound (blob_id, ref, mblmawb, customerIDDebit1, pricedebit1, taxpricedebit1, continued) VALUES (@p0, @p1, @p2, @p3, 300, 0, 1)",
                   Guid.NewGuid, "OB" & u, "MB" & u & "B", cus)
        Dim f = OpenByMenu(Of frmreportOutbound)("frmreportOutbound")
        f.txtBillNo.Text = "MB" & u
        Dim files = Saved(Sub() f.cmdOKBill.PerformClick())
        Assert.Empty(Messages)
        Dim sheet = FirstSheet(files.Single())
        Dim a = If(sheet.Range("c2").Value = "MB" & u & "A", 2, 3), b = 5 - a
        Assert.Equal("MB" & u & "B", sheet.Range("c" & b).Value)
        Assert.Equal(New Object() {"03/02/2031", "03/01/2031", "03/04/2031", "03/03/2031"}, New Object() {sheet.Range("s" & a).Value, sheet.Range("t" & a).Value, sheet.Range("ad" & a).Value, sheet.Range("ae" & a).Value})
        For Each col In {"s", "t", "v", "w", "z", "aa", "ad", "ae"}
            Assert.Null(sheet.Range(col & b).Value)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub ReportOutboundByHblSplitsUntaxedFreightAndKeepsEachShipmentsOwnDates()
        Dim u = Unique()
        Assert.True(Login())
        Dim cus = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Shipper " & u)
        ExecParams("INSERT INTO outbound (blob_id, ref, hblhawb, customerIDDebit1, itemsdebit1, pricedebit1, ngaydebit1, ngayhoadondebit1, itemscredit1, pricecredit1, taxpricecredit1, ngaycredit1, ngayhoadoncredit1, continued) VALUES (@p0, @p1, @p2, @p3, 'O/F', 1000, '04/01/2031', '04/02/2031', 'THC', 220, 10, '04/03/2031', '04/04/2031', 1)",
                   Guid.NewGuid, "OA" & u, "HB" & u & "A", cus)
        ExecParams("INSERT INTO outbound (blob_id, ref, hblhawb, customerIDDebit1, pricedebit1, taxpricedebit1, continued) VALUES (@p0, @p1, @p2, @p3, 300, 0, 1)",
                   Guid.NewGuid, "OB" & u, "HB" & u & "B", cus)
        Dim f = OpenByMenu(Of frmreportOutbound)("frmreportOutbound")
        f.txtHBL.Text = "HB" & u
        Dim files = Saved(Sub() f.Button1.PerformClick())
        Assert.Empty(Messages)
        Dim sheet = FirstSheet(files.Single())
        Dim a = If(sheet.Range("i2").Value = 1000.0, 2, 3), b = 5 - a
        Assert.Equal(New Object() {1000.0, 0.0, 0.0}, New Object() {sheet.Range("q" & a).Value, sheet.Range("r" & a).Value, sheet.Range("y" & a).Value})
        Assert.Equal(New Object() {"04/02/2031", "04/01/2031", "04/04/2031", "04/03/2031"}, New Object() {sheet.Range("s" & a).Value, sheet.Range("t" & a).Value, sheet.Range("ad" & a).Value, sheet.Range("ae" & a).Value})
        Assert.Null(sheet.Range("ad" & b).Value)
        Assert.Null(sheet.Range("ae" & b).Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub ReportOutboundByLotAndByCarrierWriteEachShipmentsOwnDatesAndSplitUntaxedFreightAndTheWholeTax()
        Dim u = Unique()
        Assert.True(Login())
        Dim cus = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Shipper " & u)
        ' Freight sold and bought with the tax left empty, and two charges of 5.50 tax each; then a
        ' shipment with no dates and a price with no tax.
        ExecParams("INSERT INTO outbound (blob_id, ref, mblmawb, mblcarrier, customerIDDebit1, itemsdebit1, pricedebit1, itemscredit1, pricecredit1, ngaydebit1, ngaycredit1, ngayhoadoncredit1, notecredit1, itemsdebit2, quantitydebit2, unitpricedebit2, tigiadebit2, taxpricedebit2, itemsdebit3, quantitydebit3, unitpricedebit3, tigiadebit3, taxpricedebit3, continued) VALUES (@p0, @p1, @p2, @p3, @p4, 'O/F', 1000, 'O/F', 800, '06/01/2071', '06/02/2071', '06/05/2071', @p5, 'THC', 1, 55, 1, 10, 'CFS', 1, 55, 1, 10, 1)",
                   Guid.NewGuid, "LOT" & u & "A", "MB" & u & "A", "CR" & u & "A", cus, "paid by agent " & u)
        ExecParams("INSERT INTO outbound (blob_id, ref, mblmawb, mblcarrier, customerIDDebit1, pricedebit1, continued) VALUES (@p0, @p1, @p2, @p3, @p4, 1200, 1)",
                   Guid.NewGuid, "LOT" & u & "B", "MB" & u & "B", "CR" & u & "B", cus)
        Dim f = OpenByMenu(Of frmreportOutbound)("frmreportOutbound")
        f.txtLot.Text = "LOT" & u
        f.txtMBLCarrier.Text = "CR" & u
        For Each button In {f.Button2, f.Button3}
            Dim sheet = FirstSheet(Saved(Sub() button.PerformClick()).Single())
            Assert.Empty(Messages)
            Assert.Equal(New Object() {"MB" & u & "A", "MB" & u & "B"}, New Object() {sheet.Range("c2").Value, sheet.Range("c3").Value})
            Assert.Equal(New Object() {1000.0, 0.0, 800.0}, New Object() {sheet.Range("q2").Value, sheet.Range("r2").Value, sheet.Range("u2").Value})
            Assert.Equal(New Object() {"06/01/2071", "06/05/2071", "06/02/2071"}, New Object() {sheet.Range("t2").Value, sheet.Range("v2").Value, sheet.Range("w2").Value})
            Assert.Equal(11.0, sheet.Range("aw2").Value)
            Assert.Equal("", sheet.Range("s3").Text & sheet.Range("t3").Text & sheet.Range("v3").Text & sheet.Range("w3").Text)
            Assert.Equal(0.0, sheet.Range("y3").Value)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub TongHopThuChiReportSavedToDriveCGoesToTheExcelFolder()
        Dim u = Unique()
        Assert.True(Login())
        Dim cus = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Payer " & u)
        ExecParams("INSERT INTO phieuthu (phieuthuid, sophieuthu, bank, customer_id, ngay, noidung, sotien, tigia, currency, continued) VALUES (@p0, @p1, @p2, @p3, '2031-03-04', 'Thu', 2500000, 1, 'VND', 1)",
                   Guid.NewGuid, "PT" & u, "BANK" & u, cus)
        Dim f = OpenByMenu(Of frmTonghopThuchi)("ToToolStripMenuItem")
        f.cboBank.Text = "BANK" & u
        Messages.Clear()
        Answer(Sub() f.Button1.PerformClick())
        Assert.Empty(Messages)
        Dim files = Saved(Sub() f.cmdBaocao.PerformClick())
        Assert.Empty(Messages)
        Dim file = files.Single()
        Assert.Matches("^thuchi \d+\.xls$", Path.GetFileName(file))
        Assert.Equal(Path.Combine(Path.GetTempPath(), "Excel"), Path.GetDirectoryName(file))
        Dim sheet = FirstSheet(file)
        Assert.Equal("PT" & u, sheet.Range("f3").Value)
        Assert.Equal(2500000.0, sheet.Range("k3").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub DetailQuantityInboundSavesUnderADatedNameInTheExcelFolder()
        Dim u = Unique(), eta = New Date(2000 + New Random().Next(40, 90), 3, 11)
        Assert.True(Login())
        ExecParams("INSERT INTO billofladingib (blib_id, blib_no, consignee, pol, pod, dest, eta, continued) VALUES (@p0, @p1, @p2, 'SHANGHAI', 'HO CHI MINH', 'HCM', @p3, 1)",
                   Guid.NewGuid, "BL" & u, "CONSIGNEE " & u, eta.ToString("MM/dd/yyyy"))
        Dim f = OpenByMenu(Of frmReportDetailQuantityInbound)("frmReportDetailQuantityInbound")
        f.cboshipper.Text = "CONSIGNEE " & u
        f.dtpFrom.Value = eta : f.dtpTo.Value = eta
        Dim files = Saved(Sub() f.cmdOk.PerformClick())
        Assert.Empty(Messages)
        Dim file = files.Single()
        ' c:\Inbound <consignee> <from> <to> <now>.xls, the dates' slashes made dashes.
        Dim d = eta.ToString("MM-dd-yyyy")
        Assert.StartsWith(Path.Combine(Path.GetTempPath(), "Excel", "Inbound CONSIGNEE " & u & " " & d & "   " & d & "  "), file)
        Assert.Equal("BL" & u, FirstSheet(file).Range("a2").Value)
        f.Close()
    End Sub

    ''' <summary>Detail Quantity Inbound run on a day-first machine (en-GB) still finds the bill whose ETA is in the range.</summary>
    <Fact>
    Public Sub DetailQuantityInboundFindsTheBillOnADayFirstMachine()
        Dim u = Unique(), eta = New Date(2000 + New Random().Next(40, 90), 3, 11), culture = Threading.Thread.CurrentThread.CurrentCulture
        Assert.True(Login())
        ExecParams("INSERT INTO billofladingib (blib_id, blib_no, consignee, pol, pod, dest, eta, continued) VALUES (@p0, @p1, @p2, 'SHANGHAI', 'HO CHI MINH', 'HCM', @p3, 1)",
                   Guid.NewGuid, "BL" & u, "CONSIGNEE " & u, eta.ToString("MM/dd/yyyy"))
        Dim f = OpenByMenu(Of frmReportDetailQuantityInbound)("frmReportDetailQuantityInbound")
        f.cboshipper.Text = "CONSIGNEE " & u
        f.dtpFrom.Value = eta : f.dtpTo.Value = eta
        Try
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
            Dim files = Saved(Sub() f.cmdOk.PerformClick())
            Assert.Empty(Messages)
            Assert.Equal("BL" & u, FirstSheet(files.Single()).Range("a2").Value)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        f.Close()
    End Sub

    ''' <summary>A bill query that fails (here the login is refused) shows its error and ends the export, instead of crashing on the missing table.</summary>
    <Fact>
    Public Sub DetailQuantityInboundStopsWhenTheBillQueryFails()
        Dim f = OpenByMenu(Of frmReportDetailQuantityInbound)("frmReportDetailQuantityInbound")
        WithLoginRefused(Sub() Assert.Empty(Saved(Sub() f.cmdOk.PerformClick())))
        Assert.Contains(Messages, Function(m) m.Contains("Login failed"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ArrivalNoticeALVARASavesIntoTheALVARAFolder()
        Dim u = Unique()
        Assert.True(Login())
        ExecParams("INSERT INTO inbound (blib_id, ref, hbl, mbl, shipper, consignee, eta, closefile, continued) VALUES (@p0, @p1, @p2, 'M1', 'Shipper Ltd', 'Consignee Co', '2031-06-03', 'True', 1)",
                   Guid.NewGuid, "R" & u, "H" & u)
        Dim f = OpenByMenu(Of frmInbound)("DocumentToolStripMenuItem")
        SelectRow(f.dgdHBL, "REF", "R" & u)
        Dim files As List(Of String) = Nothing, done = False
        Answer(Sub() f.ArrivalDOToolStripMenuItem.PerformClick(), Function(p As Form)
                                                                     If Not TypeOf p Is frmPrintArrivalDOAuthorizedALVARA Then Return False
                                                                     If done Then Return True
                                                                     done = True
                                                                     Dim print = CType(p, frmPrintArrivalDOAuthorizedALVARA)
                                                                     print.chkHCM.Checked = True
                                                                     files = Saved(Sub() print.Button1.PerformClick(), print)
                                                                     print.Close()
                                                                     Return True
                                                                 End Function)
        Dim documents = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Assert.StartsWith("DALNOREL: File name : " & documents & "\ALVARA\ArrivalDOAuthorized-R" & u & "_", Messages.Single())
        Dim file = files.Single()
        Assert.StartsWith(Path.Combine(documents, "ALVARA", "ArrivalDOAuthorized-R" & u & "_"), file)
        Assert.Equal("R" & u, FirstSheet(file).Range("f9").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub ArrivalNoticeALVARAHaiphongListsEveryContainerAndSavesWithoutAnETA()
        Dim u = Unique(), id = Guid.NewGuid
        Assert.True(Login())
        ExecParams("INSERT INTO inbound (blib_id, ref, hbl, mbl, consignee, eta, closefile, continued) VALUES (@p0, @p1, @p2, 'M1', 'Consignee Co', 'TBA', 'True', 1)", id, "R" & u, "H" & u)
        ExecParams("INSERT INTO containerrepair (inboundid, containerno, containertype, type, sokien) VALUES (@p0, @p1, @p2, @p3, @p4)", id, "CONU0000001", "40HC", "CTNS", 10)
        ExecParams("INSERT INTO containerrepair (inboundid, containerno, containertype, type, sokien) VALUES (@p0, @p1, @p2, @p3, @p4)", id, "CONU0000002", "20DC", "PLTS", 5)
        Dim f = OpenByMenu(Of frmInbound)("DocumentToolStripMenuItem")
        SelectRow(f.dgdHBL, "REF", "R" & u)
        Dim files As List(Of String) = Nothing
        Answer(Sub() f.ArrivalDOToolStripMenuItem.PerformClick(), Function(p As Form)
                                                                     Dim print = TryCast(p, frmPrintArrivalDOAuthorizedALVARA)
                                                                     If print Is Nothing Then Return False
                                                                     If files Is Nothing Then
                                                                         print.chkHCM.Checked = False ' the Haiphong notice
                                                                         files = Saved(Sub() print.Button1.PerformClick(), print)
                                                                         print.Close()
                                                                     End If
                                                                     Return True
                                                                 End Function)
        Dim sheet = FirstSheet(files.Single())
        Assert.Equal("CONU0000001/40HC" & vbLf & "CONU0000002/20DC", sheet.Range("i17").Value)
        Assert.StartsWith("15 CTNS, PLTS" & vbLf, sheet.Range("m17").Value)
        f.Close()
        ' An ETA that is not a date stops the screens that convert every ETA: the shipment goes again.
        ExecParams("DELETE FROM inbound WHERE blib_id = @p0", id)
    End Sub

    <Fact>
    Public Sub PaymentApprovalALVARASavesIntoTheALVARAFolderWithTheAmountInWordsInTheVouchersCurrency()
        Dim u = Unique()
        Assert.True(Login())
        ExecParams("INSERT INTO phieuchi (phieuchiid, sophieuchi, noidung, currency, sotien, tigia, ngay, continued) VALUES (@p0, @p1, 'Chi tam ung', 'USD', 150, 23000, '2031-03-04', 1)",
                   Guid.NewGuid, "PC" & u)
        Dim f = OpenByMenu(Of frmPhieuchi)("PhiếuChiToolStripMenuItem")
        Answer(Sub() f.RefreshToolStripMenuItem.PerformClick())
        SelectRow(f.dgdTaxInvoice, "Sophieuchi", "PC" & u)
        Answer(Sub() f.ALVARAToolStripMenuItem.PerformClick())
        Dim print = Application.OpenForms.OfType(Of FrmPhieutamungALVARA)().Last()
        Dim files = Saved(Sub() print.Button1.PerformClick())
        Assert.Empty(Messages)
        Dim file = files.Single()
        Assert.StartsWith(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "ALVARA", "PaymentApproval-"), file)
        Assert.Equal("PC" & u, FirstSheet(file).Range("a10").Value)
        ' The amount in words is in the voucher's currency.
        Assert.Equal({"USD", "One hundred fifty US dollars"}, {FirstSheet(file).Range("e10").Value, FirstSheet(file).Range("f11").Value})
        Assert.True(IO.File.Exists(Path.ChangeExtension(file, ".pdf")))
        print.Close()
        f.Close()
    End Sub
End Class

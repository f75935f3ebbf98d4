Imports DALNOREL

''' <summary>
''' Processing > Inbound, Logistics and Courier: new shipments, copies, the prints reached from a chosen
''' shipment, the field helpers and the rate import, each opened from frmMain's menu and done through the
''' screens' controls.
''' </summary>
Public Class InboundLogisticsTests
    Public Sub New()
        Assert.True(Login())
        ctrFrmMain = Main
        Messages.Clear()
    End Sub

    Private Shared Function Open(Of T As Form)(item As ToolStripMenuItem) As T
        Answer(Sub() item.PerformClick())
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Clicks item, which shows the print T modally, and gives back what the print writes to file.</summary>
    Private Shared Function PrintModal(Of T As Form)(item As ToolStripMenuItem, reportName As String) As String
        Dim text As String = Nothing
        Messages.Clear()
        Answer(Sub() item.PerformClick(), Function(f As Form)
                                              If Not TypeOf f Is T Then Return False
                                              text = PrintToFile(f.Controls.Find("CrystalReportViewer1", True).Single(), reportName)
                                              f.Close()
                                              Return True
                                          End Function)
        Assert.Equal("", String.Join("|", Messages))
        Return text
    End Function

    ''' <summary>An inbound shipment and its bill (BillOfLadingIB, same id) with one discharged container; frmInbound open on it.</summary>
    Private Shared Function OpenInbound(u As String) As frmInbound
        Dim ib = Guid.NewGuid, ctn = Guid.NewGuid
        ExecParams("INSERT INTO inbound (blib_id, ref, hbl, mbl, vessel, eta, sailingdate, pol, podcode, fcl, lcl, consol, air, closefile, nhanlenh, continued) VALUES (@p0, @p1, @p2, 'M1', 'EVER ACE', '10-Jan-2026', '01-Jan-2026', 'SHANGHAI', '', 1, 0, 0, 0, 0, 0, 1)", ib, "R" & u, "H" & u)
        ExecParams("INSERT INTO billofladingib (blib_id, blib_no, hbl, consignee, vessel, voyage, eta, continued) VALUES (@p0, @p1, @p1, @p2, 'EVER ACE', 'V1', '10-Jan-2026', 1)", ib, "H" & u, "Consignee " & u)
        ExecParams("INSERT INTO container (ctn_id, container_no, ctn_size_type) VALUES (@p0, @p1, '40HC')", ctn, "CONT" & u)
        ExecParams("INSERT INTO cargoib (blib_id, ctn_id, container_type, seal, continued) VALUES (@p0, @p1, '40HC', 'S1', 1)", ib, ctn)
        Dim f = Open(Of frmInbound)(Main.DocumentToolStripMenuItem)
        SelectRow(f.dgdHBL, "HBL", "H" & u)
        Return f
    End Function

    ''' <summary>A logistics shipment; frmLogistics open on it.</summary>
    Private Shared Function OpenLogistics(u As String) As frmLogistics
        ExecParams("INSERT INTO logistics (blob_id, ref, hblhawb, mblmawb, vessel, consignee, description, eta, sailingdate, fcl, lcl, consol, air, closefile, continued) VALUES (@p0, @p1, @p2, @p3, 'WAN HAI 301', 'ALPHA TRADING', 'SPARE PARTS', '12-Jan-2026', '03-Jan-2026', 1, 0, 0, 0, 1, 1)", Guid.NewGuid, "R" & u, "H" & u, "M" & u)
        Dim f = Open(Of frmLogistics)(Main.DocumentToolStripMenuItem2)
        SelectRow(f.dgdHBL, "HBLHAWB", "H" & u)
        Return f
    End Function

    <Fact>
    Public Sub InputBillNumberStartsAnInboundShipmentThatEditCompletes()
        Dim u = Unique()
        Dim f = Open(Of frmInputBillInbound)(Main.InputBillNumberToolStripMenuItem2)
        f.txtBillNumber.Text = "h" & u : f.txtMBL.Text = "M" & u : f.txteta.Text = "10-Mar-2026" : f.txtetd.Text = "01-Mar-2026"
        Assert.Contains("FCL,LCL,Consol", Click(f.cmdOK))
        f.chkfcl.Checked = True
        Click(f.cmdOK)
        Assert.Equal("H" & u, gBillOfLadingNumber)
        Assert.Equal("H" & u, Scalar("SELECT b.blib_no FROM billofladingib b JOIN inbound i ON i.blib_id = b.blib_id WHERE i.hbl = 'H" & u & "'"))
        Dim ib = Open(Of frmInbound)(Main.DocumentToolStripMenuItem)
        SelectRow(ib.dgdHBL, "HBL", "H" & u)
        Click(ib.EditToolStripMenuItem5)
        Assert.Equal("M" & u, ib.txtMBL.Text)
        ib.txtVessel.Text = "EVER ACE"
        Click(ib.cmdOK)
        Assert.Equal("EVER ACE", Scalar("SELECT vessel FROM inbound WHERE hbl = 'H" & u & "'"))
    End Sub

    <Fact>
    Public Sub InsertLogisticsStartsAShipmentTheListShowsOnce()
        Dim u = Unique()
        Dim lg = Open(Of frmLogistics)(Main.DocumentToolStripMenuItem2)
        Dim f = Open(Of frmInsertLogistics)(Main.InsertLcogistToolStripMenuItem)
        f.txtHBLHAWB.Text = "H" & u : f.txtMBLMAWB.Text = "M" & u : f.txteta.Text = "10-Mar-2026" : f.txtetd.Text = "01-Mar-2026"
        Click(f.cmdOK)
        SelectRow(lg.dgdHBL, "HBLHAWB", "H" & u)
        Click(lg.EditToolStripMenuItem5)
        Assert.Equal("M" & u, lg.txtMBLMAWB.Text)
        f = Open(Of frmInsertLogistics)(Main.InsertLcogistToolStripMenuItem)
        f.txtHBLHAWB.Text = "H" & u : f.txteta.Text = "10-Mar-2026" : f.txtetd.Text = "01-Mar-2026"
        Assert.Contains("đã có", Click(f.cmdOK))
        Assert.Equal(1, CInt(Scalar("SELECT count(*) FROM logistics WHERE hblhawb = 'H" & u & "'")))
    End Sub

    <Fact>
    Public Sub InboundCopyTakesTheDetailsButNotTheBillsIdentityOrState()
        Dim u = Unique()
        ExecParams("INSERT INTO inbound (blib_id, ref, hbl, nodebit, continued, closefile, approve) VALUES (@p0, @p1, @p2, 'DN2', 1, 0, 0)", Guid.NewGuid, "R2" & u, "T" & u)
        Dim f = OpenInbound(u)
        ExecParams("UPDATE inbound SET closefile = 1, approve = 1 WHERE hbl = @p0", "H" & u)
        Click(f.CopyFromToolStripMenuItem)
        f.cboCopyHBL.Text = "H" & u : f.cboCopyHBLFrom.Text = "T" & u : f.chkbill.Checked = True
        Click(f.cmdOKCopy)
        Assert.Equal("R2" & u & "|T" & u & "|DN2|EVER ACE|M1", Scalar("SELECT ref + '|' + hbl + '|' + nodebit + '|' + vessel + '|' + mbl FROM inbound WHERE hbl = 'T" & u & "'"))
        Assert.Equal(0, CInt(Scalar("SELECT count(*) FROM inbound WHERE hbl = 'T" & u & "' AND (closefile = 1 OR approve = 1)")))
    End Sub

    <Fact>
    Public Sub LogisticsCopyWithNothingChosenCopiesNothing()
        Dim u = Unique()
        Dim f = OpenLogistics(u)
        Click(f.CopyFromToolStripMenuItem)
        Assert.Equal("", Click(f.cmdOKCopy))
        Assert.Equal("H" & u, Scalar("SELECT hblhawb FROM logistics WHERE ref = 'R" & u & "'"))
    End Sub

    <Fact>
    Public Sub LogisticsFreightOnlyCopyLeavesTheTargetBillAlone()
        Dim u = Unique()
        ExecParams("INSERT INTO logistics (blob_id, ref, hblhawb, mblmawb, vessel, continued, approve, editable) VALUES (@p0, @p1, @p2, @p3, 'YM WISH', 1, 0, 1)", Guid.NewGuid, "R2" & u, "T" & u, "N" & u)
        Dim f = OpenLogistics(u)
        Click(f.CopyFromToolStripMenuItem)
        f.cboCopyHBL.Text = "M" & u : f.cboMBLTo.Text = "N" & u
        f.chkbill.Checked = False : f.chkfreight.Checked = True
        Click(f.cmdOKCopy)
        Assert.Equal("YM WISH", Scalar("SELECT vessel FROM logistics WHERE hblhawb = 'T" & u & "'"))
    End Sub

    <Fact>
    Public Sub LogisticsWithNullFlagsOpensForEditWithItsFields()
        Dim u = Unique()
        ExecParams("INSERT INTO logistics (blob_id, ref, hblhawb, mblmawb, continued, approve, editable) VALUES (@p0, @p1, @p2, @p3, 1, 0, 1)", Guid.NewGuid, "R" & u, "H" & u, "M" & u)
        Dim f = Open(Of frmLogistics)(Main.DocumentToolStripMenuItem2)
        SelectRow(f.dgdHBL, "HBLHAWB", "H" & u)
        Assert.Equal("", Click(f.EditToolStripMenuItem5))
        Assert.Equal("M" & u, f.txtMBLMAWB.Text)
    End Sub

    <Fact>
    Public Sub LogisticsCreditWorkedBackFromTotalAndTaxGivesTheUnitPrice()
        Dim f = OpenLogistics(Unique())
        Click(f.EditToolStripMenuItem5)
        f.TabControl1.SelectedTab = f.TabPage5
        Click(f.AddToolStripMenuItem2)
        f.txtquantitycredit.Text = "2" : f.txtexcredit.Text = "25000" : f.txtunitpricecredit.Text = "10"
        f.txtpricecredit.Text = "1100000" : f.txtpricetaxcredit.Text = "100000"
        Click(f.cmdnguoccredit)
        Assert.Equal(20.0, CDbl(f.txtunitpricecredit.Text))
    End Sub

    <Fact>
    Public Sub CoverSheetPrintsTheChosenLogisticsShipment()
        Dim u = Unique()
        Dim text = PrintModal(Of frmReportBaocaoChiPhiLamHang)(OpenLogistics(u).CoverSheetToolStripMenuItem, "ReportChiPhiLamHang")
        Assert.Contains("txtrefno: R" & u, text)
        Assert.Contains("Consignee_1: ALPHA TRADING", text)
    End Sub

    <Fact>
    Public Sub CoverSheetTotalsALowerCaseUsdCreditAsUsd()
        Dim u = Unique()
        Dim f = OpenLogistics(u)
        ExecParams("UPDATE logistics SET quantityCredit1 = 1, currencyCredit1 = 'usd', pricetruocthueCredit1 = 150, Unitpricecredit1 = 150 WHERE hblhawb = @p0", "H" & u)
        Dim text = PrintModal(Of frmReportBaocaoChiPhiLamHang)(f.CoverSheetToolStripMenuItem, "ReportChiPhiLamHang")
        Assert.Contains("totalUSDVND: Total   VND 0.00  USD 150.00", text)
    End Sub

    <Fact>
    Public Sub BillAirOriginalPrintsTheChosenLogisticsShipment()
        Dim u = Unique()
        Dim text = PrintModal(Of frmPrintBillAIROriginal)(OpenLogistics(u).DOToolStripMenuItem, "rptAirOriginal")
        Assert.Contains("hblhawb: H" & u, text)
        Assert.Contains("mblmawb: M" & u, text)
    End Sub

    <Fact>
    Public Sub DiaryPrintsTheChosenLogisticsShipment()
        Dim u = Unique()
        Dim f = OpenLogistics(u)
        Dim id = f.dgdHBL.CurrentRow.Cells("BLOB_ID").Value.ToString
        ExecParams("INSERT INTO nhatkylohang (blob_id, ngay, noidung, userupdate, dateupdate) VALUES (@p0, '05/01/2026', @p1, 'dbo', GETDATE())", id, "Picked up " & u)
        Dim text = PrintModal(Of frmPrintNhatky)(f.NhatkyToolStripMenuItem, "rptPhieuXNK_Nhatky")
        Assert.Contains("txtref: R" & u, text)
        Assert.Equal("Picked up " & u, Scalar("SELECT noidung FROM tempInNhatKy WHERE blob_id = '" & id & "'"))
    End Sub

    <Fact>
    Public Sub FormLabelPrintsTheChosenInboundBill()
        Dim u = Unique()
        Dim f = OpenInbound(u)
        ' A shipper of two lines prints both.
        ExecParams("UPDATE billofladingib SET shipper = @p0 WHERE blib_no = @p1", "Ship " & u & vbCrLf & "Road " & u, "H" & u)
        Dim text = PrintModal(Of frmFormLableIB)(f.FormLableInBoundToolStripMenuItem, "RptFormLabel")
        Assert.Contains("Consignee_1: Consignee " & u, text)
        Assert.Matches("shipper_1: Ship " & u & " +Road " & u, text)
    End Sub

    ''' <summary>Cấn trừ De/Cre totals every container of the bill, and pays a VND credit balance in VND.</summary>
    <Fact>
    Public Sub CanTruDeCreTotalsEveryContainerAndPaysAVndCreditBalanceInVnd()
        Dim u = Unique(), cus = Guid.NewGuid, charge = Guid.NewGuid
        Dim f = OpenInbound(u)
        Dim id = f.dgdHBL.CurrentRow.Cells("BLIB_ID").Value.ToString
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Cus " & u)
        ExecParams("INSERT INTO charge (charge_id, charge, charge_code, continued) VALUES (@p0, 'Freight', @p1, 1)", charge, "F" & u)
        ExecParams("INSERT INTO inboundfreight (inboundid, customerid, itemid, currency, pricetruocthue, debitcredit) VALUES (@p0, @p1, @p2, 'VND', 100000, 'Debit')", id, cus, charge)
        ExecParams("INSERT INTO inboundfreight (inboundid, customerid, itemid, currency, pricetruocthue, debitcredit) VALUES (@p0, @p1, @p2, 'VND', 250000, 'Credit')", id, cus, charge)
        ExecParams("INSERT INTO containerrepair (inboundid, containerno, sokien, sokg, sokhoi) VALUES (@p0, 'C1', 10, 1000, 5)", id)
        ExecParams("INSERT INTO containerrepair (inboundid, containerno, sokien, sokg, sokhoi) VALUES (@p0, 'C2', 20, 500, 7)", id)
        Assert.Equal("", Click(f.CấnTrừDeCreToolStripMenuItem))
        f.cboCantruDeCre.SelectedIndex = f.cboCantruDeCre.FindStringExact("Cus " & u)
        Dim text As String = Nothing
        Answer(Sub() f.Button16.PerformClick(), Function(w As Form)
                                                    If Not TypeOf w Is frmReportCanTruOut Then Return False
                                                    text = PrintToFile(w.Controls.Find("CrystalReportViewer1", True).Single(), "ReportCantru")
                                                    w.Close()
                                                    Return True
                                                End Function)
        Assert.Equal("", String.Join("|", Messages))
        Assert.Contains("No. Of Pkgs : 30", text)
        Assert.Contains("Gross Weight : 1500", text)
        Assert.Contains("Meas : 12", text)
        Assert.Contains("txtUSD: Pay to Cus " & u & " :  VND 150,000.000", text)
    End Sub

    <Fact>
    Public Sub CreditNoteCountsThePackagesOfEveryContainerWhenOneHasNone()
        Dim u = Unique(), cus = Guid.NewGuid, charge = Guid.NewGuid
        Dim f = OpenInbound(u)
        Dim id = f.dgdHBL.CurrentRow.Cells("BLIB_ID").Value.ToString
        ExecParams("UPDATE inbound SET closefile = 1 WHERE blib_id = @p0", id)
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Cus " & u)
        ExecParams("INSERT INTO charge (charge_id, charge, charge_code, continued) VALUES (@p0, 'Freight', @p1, 1)", charge, "F" & u)
        ExecParams("INSERT INTO inboundfreight (inboundid, customerid, itemid, currency, quantity, unitprice, pricetruocthue, tigia, price, debitcredit) VALUES (@p0, @p1, @p2, 'VND', 1, 100000, 100000, 1, 100000, 'Credit')", id, cus, charge)
        ExecParams("INSERT INTO containerrepair (inboundid, containerno, sokien, sokg) VALUES (@p0, 'C1', 10, 1000)", id)
        ExecParams("INSERT INTO containerrepair (inboundid, containerno, sokien, sokg) VALUES (@p0, 'C2', NULL, 200)", id)
        Assert.Equal("", Click(f.CreditToolStripMenuItem))
        f.cboCusCreditIn.SelectedIndex = f.cboCusCreditIn.FindStringExact("Cus " & u)
        Dim text As String = Nothing
        Answer(Sub() f.Button12.PerformClick(), Function(w As Form)
                                                    If Not TypeOf w Is frmReportCredit Then Return False
                                                    If text IsNot Nothing Then Return True
                                                    text = PrintToFile(w.Controls.Find("CrystalReportViewer1", True).Single(), "ReportCredit")
                                                    ' Its close saves the SOA row and shows a message: closed outside this tick, so the next tick answers it.
                                                    w.BeginInvoke(New MethodInvoker(AddressOf w.Close))
                                                    Return True
                                                End Function)
        Assert.Matches("(?m)^txtamount: No. Of Pkgs : 10\r?$", text)
        Assert.Contains("Gross Weight : 1,200.000", text)
    End Sub

    <Fact>
    Public Sub JobProfitPrintsDepartureByTheLoadingPortAndCountsEveryContainer()
        Dim u = Unique()
        Dim f = OpenInbound(u)
        Dim id = f.dgdHBL.CurrentRow.Cells("BLIB_ID").Value.ToString
        ExecParams("INSERT INTO containerrepair (inboundid, containerno, sokien, sokg) VALUES (@p0, 'C1', 10, 1000)", id)
        ExecParams("INSERT INTO containerrepair (inboundid, containerno, sokien, sokg) VALUES (@p0, 'C2', NULL, 200)", id)
        Dim text = PrintModal(Of frmPrintInboundJobprofit)(f.JobProfitToolStripMenuItem, "ReportJobProfit")
        Assert.Contains("POL: SHANGHAI - ETD", text)
        Assert.Matches("(?m)^txtamount: 10\r?$", text)
    End Sub

    <Fact>
    Public Sub InboundCoverSheetListsTheDebitChargesInItsFeeBox()
        Dim u = Unique(), charge = Guid.NewGuid
        Dim f = OpenInbound(u)
        Dim id = f.dgdHBL.CurrentRow.Cells("BLIB_ID").Value.ToString
        ExecParams("INSERT INTO charge (charge_id, charge, charge_code, continued) VALUES (@p0, @p1, 'THC', 1)", charge, "Handling " & u)
        ExecParams("INSERT INTO inboundfreight (inboundid, itemid, currency, pricetruocthue, debitcredit) VALUES (@p0, @p1, 'USD', '200', 'Debit')", id, charge)
        Dim text = PrintModal(Of frmPrintInboundCoversheet)(f.CoverSheetToolStripMenuItem, "ReportInboundCoversheet")
        Assert.Matches("(?m)^txtphi: Handling " & u & ": USD 200 *\r?$", text)
    End Sub

    <Fact>
    Public Sub LogisticsJobProfitPrintsTheHouseBillAndCountsEveryContainer()
        Dim u = Unique()
        Dim f = OpenLogistics(u)
        Dim id = f.dgdHBL.CurrentRow.Cells("BLOB_ID").Value.ToString
        ExecParams("INSERT INTO containerlogistics (outboundid, containerno, sokien, sokg) VALUES (@p0, 'C1', 20, 3000)", id)
        ExecParams("INSERT INTO containerlogistics (outboundid, containerno, sokien, sokg) VALUES (@p0, 'C2', NULL, 500)", id)
        Dim text = PrintModal(Of frmPrintLogisticsJobprofit)(f.JobProfitToolStripMenuItem, "ReportJobProfit")
        Assert.Contains("txthbl: H" & u, text)
        Assert.Matches("(?m)^POL: .*- ETD", text)
        Assert.Matches("(?m)^txtamount: 20\r?$", text)
    End Sub

    <Fact>
    Public Sub LogisticsDebitNoteTaxesEachLineAtItsOwnRate()
        Dim u = Unique()
        Dim f = OpenLogistics(u)
        Dim id = f.dgdHBL.CurrentRow.Cells("BLOB_ID").Value.ToString
        Dim cus = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "CUS " & u)
        ExecParams("INSERT INTO logisticsfreight (logisticsfreightid, logisticsid, customerid, currency, quantity, unitprice, pricetruocthue, tigia, taxprice, price, debitcredit, os, paycheck) VALUES (@p0, @p1, @p2, 'USD', '1', '100', '100', '25000', '10', 2750000, 'Debit', 0, 0)", Guid.NewGuid, id, cus)
        ExecParams("INSERT INTO logisticsfreight (logisticsfreightid, logisticsid, customerid, currency, quantity, unitprice, pricetruocthue, tigia, taxprice, price, debitcredit, os, paycheck) VALUES (@p0, @p1, @p2, 'USD', '1', '200', '200', '25000', '0', 5000000, 'Debit', 0, 0)", Guid.NewGuid, id, cus)
        Click(f.CreditToolStripMenuItem)
        f.cboCusDebitIn.SelectedIndex = 0
        Dim text As String = Nothing
        Messages.Clear()
        Answer(Sub() f.Button10.PerformClick(), Function(r As Form)
                                                     If Not TypeOf r Is frmReportDebitLogNguyenTe Then Return False
                                                     text = PrintToFile(r.Controls.Find("CrystalReportViewer1", True).Single(), "ReportDebit_logNguyente")
                                                     r.Close()
                                                     Return True
                                                 End Function)
        Assert.Equal("", String.Join("|", Messages))
        Assert.Matches("(?m)^txttienthue[12]: 10\r?$", text)
        Assert.Matches("(?m)^txttienthue[12]: 0\r?$", text)
    End Sub

    <Fact>
    Public Sub InboundDebitNoteInOriginalCurrencyCountsThePackagesOfEveryContainerAndTotalsTwoCurrenciesInVnd()
        Dim u = Unique()
        Dim f = OpenInbound(u)
        Dim id = f.dgdHBL.CurrentRow.Cells("BLIB_ID").Value.ToString
        ExecParams("UPDATE inbound SET closefile = 1 WHERE blib_id = @p0", id)
        Dim cus = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "CUS " & u)
        ExecParams("INSERT INTO inboundfreight (inboundfreightid, inboundid, customerid, currency, quantity, unitprice, pricetruocthue, tigia, taxprice, price, debitcredit, os, paycheck) VALUES (@p0, @p1, @p2, 'USD', '1', '200', '200', '25000', '0', 5000000, 'Debit', 0, 0)", Guid.NewGuid, id, cus)
        ExecParams("INSERT INTO inboundfreight (inboundfreightid, inboundid, customerid, currency, quantity, unitprice, pricetruocthue, tigia, taxprice, price, debitcredit, os, paycheck) VALUES (@p0, @p1, @p2, 'VND', '1', '500000', '500000', '1', '0', 500000, 'Debit', 0, 0)", Guid.NewGuid, id, cus)
        ExecParams("INSERT INTO containerrepair (inboundid, containerno, sokien, sokg) VALUES (@p0, 'C1', 10, 1000)", id)
        ExecParams("INSERT INTO containerrepair (inboundid, containerno, sokien, sokg) VALUES (@p0, 'C2', NULL, 200)", id)
        Click(f.DebitToolStripMenuItem)
        f.cboCusDebitIn.SelectedIndex = 0
        f.CHKUSd.Checked = True
        Dim text As String = Nothing
        Messages.Clear()
        Answer(Sub() f.Button10.PerformClick(), Function(r As Form)
                                                     If Not TypeOf r Is frmReportDebitNguyente Then Return False
                                                     text = PrintToFile(r.Controls.Find("CrystalReportViewer1", True).Single(), "ReportDebitnguyente")
                                                     r.Close()
                                                     Return True
                                                 End Function)
        Assert.Equal("", String.Join("|", Messages))
        Assert.Matches("(?m)^txtamount: No\. Of Pkgs : 10\r?$", text)
        ' Lines in USD and VND are totalled in VND, from their VND amounts.
        Assert.Matches("(?m)^txtDUETO: .*:  VND 5,500,000\.00\r?$", text)
    End Sub

    ''' <summary>Inbound shipment R+u (bill H+u) arriving on day: a USD debit, a VND debit and a USD credit line of customer CUS u.</summary>
    Private Shared Sub InboundWithFreight(u As String, day As Date)
        Dim ib = Guid.NewGuid, cus = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "CUS " & u)
        ExecParams("INSERT INTO inbound (blib_id, ref, hbl, eta, continued) VALUES (@p0, @p1, @p2, @p3, 1)", ib, "R" & u, "H" & u, day.ToString("dd-MMM-yyyy", Globalization.CultureInfo.InvariantCulture))
        For Each line In {"USD,Debit,200,5000000,25000", "VND,Debit,500000,500000,1", "USD,Credit,160,4000000,25000"}
            Dim v = line.Split(","c)
            ExecParams("INSERT INTO inboundfreight (inboundfreightid, inboundid, customerid, currency, debitcredit, pricetruocthue, pricenotaxvnd, tigia) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)", Guid.NewGuid, ib, cus, v(0), v(1), v(2), v(3), v(4))
        Next
    End Sub

    ''' <summary>Processing > Inbound > Payment on day: Ref No., ref R+u chosen, Search; gives back the report's grid.</summary>
    Private Shared Function InboundPayment(u As String, day As Date) As DataGridView
        Dim f = Open(Of frmtheodoithuchilohang)(Main.TheoDõiThuChiLôHàngALVARAToolStripMenuItem)
        f.dtpFrom.Value = day : f.dtpto.Value = day
        Assert.Equal("", Click(f.Button4))
        f.cboMBL.SelectedIndex = f.cboMBL.Items.Cast(Of Object).ToList.FindIndex(Function(i) i.ToString = "R" & u)
        Assert.Equal("", Click(f.Button1))
        Return f.DataGridView1
    End Function

    Private Shared Function RowWith(grid As DataGridView, column As String, value As String) As DataGridViewRow
        Return grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) System.Convert.ToString(r.Cells(column).Value) = value)
    End Function

    <Fact>
    Public Sub InboundPaymentCountsAVndDebitLineAndPassesOverALineWithNoPriceOrRate()
        Dim u = Unique(), day = New Date(2100 + New Random().Next(5000), 1, 10)
        InboundWithFreight(u, day)
        ExecParams("INSERT INTO inboundfreight (inboundfreightid, inboundid, currency, debitcredit, pricetruocthue, pricenotaxvnd, tigia) SELECT @p0, blib_id, 'USD', 'Credit', '', '', '' FROM inbound WHERE ref = @p1", Guid.NewGuid, "R" & u)
        Dim grid = InboundPayment(u, day)
        Dim row = RowWith(grid, "Column4", "GROSS PROFIT")
        Assert.Equal({"40.00", "1,500,000"}, {row.Cells("Column5").Value, row.Cells("Column6").Value})
        grid.FindForm().Close()
    End Sub

    <Fact>
    Public Sub InboundPaymentShowsTheTaxInvoiceNumberOfAnExpenseLine()
        Dim u = Unique(), day = New Date(2100 + New Random().Next(5000), 1, 10)
        InboundWithFreight(u, day)
        ExecParams("INSERT INTO taxinvoice (billnumber, invoiceno) VALUES (@p0, @p1)", "H" & u, "INV" & u)
        Dim grid = InboundPayment(u, day)
        Assert.Equal("INV" & u, RowWith(grid, "Column2", "CUS " & u).Cells("Column3").Value)
        grid.FindForm().Close()
    End Sub

    <Fact>
    Public Sub DischargedListListsTheChosenBillsContainers()
        Dim u = Unique()
        Dim text = PrintModal(Of frmRptDischargeList)(OpenInbound(u).DischargedListToolStripMenuItem, "ReportDischargeList")
        Assert.Contains("CONT" & u, text)
    End Sub

    <Fact>
    Public Sub DemDetPrintsTheLinesChosenForTheBill()
        Dim u = Unique()
        Dim f = OpenInbound(u)
        Dim text As String = Nothing
        Messages.Clear()
        Answer(Sub() f.ReportDEMDETToolStripMenuItem.PerformClick(),
               Function(w As Form)
                   Dim d = TryCast(w, frmDEMInBound)
                   If d Is Nothing Then Return False
                   Assert.Equal("Bill : H" & u, d.lblBill.Text)
                   d.dgdDet.Rows.Add("01/04/2026", "05/04/2026", "40HC", 2, 5, 250, "DEM", "")
                   d.dgdDet.ClearSelection()
                   d.dgdDet.Rows(0).Selected = True
                   ' The print opens over this modal form: a second Answer answers it.
                   Answer(Sub() d.cmdPrint.PerformClick(), Function(r As Form)
                                                               If r Is d Then Return True
                                                               If Not TypeOf r Is frmReportDEMDET Then Return False
                                                               text = PrintToFile(r.Controls.Find("CrystalReportViewer1", True).Single(), "ReportDEMDET_new")
                                                               r.Close()
                                                               Return True
                                                           End Function)
                   d.Close()
                   Return True
               End Function)
        Assert.Contains("BL_NO: H" & u, text)
        Assert.Contains("txtamount1: 250", text)
        Assert.Contains("txtqtt1: 2", text)
    End Sub

    <Fact>
    Public Sub DemDetCountsEveryContainerOfLinesOfOneGroup()
        Dim u = Unique()
        Dim f = OpenInbound(u)
        Dim text As String = Nothing
        Messages.Clear()
        Answer(Sub() f.ReportDEMDETToolStripMenuItem.PerformClick(),
               Function(w As Form)
                   Dim d = TryCast(w, frmDEMInBound)
                   If d Is Nothing Then Return False
                   d.dgdDet.Rows.Add("01/04/2026", "05/04/2026", "40HC", 2, 5, 250, "DEM", "")
                   d.dgdDet.Rows.Add("01/04/2026", "05/04/2026", "40HC", 3, 5, 300, "DEM", "")
                   d.dgdDet.ClearSelection()
                   d.dgdDet.Rows(0).Selected = True
                   d.dgdDet.Rows(1).Selected = True
                   Answer(Sub() d.cmdPrint.PerformClick(), Function(r As Form)
                                                               If r Is d Then Return True
                                                               If Not TypeOf r Is frmReportDEMDET Then Return False
                                                               text = PrintToFile(r.Controls.Find("CrystalReportViewer1", True).Single(), "ReportDEMDET_new")
                                                               r.Close()
                                                               Return True
                                                           End Function)
                   d.Close()
                   Return True
               End Function)
        Assert.Matches("(?m)^txtqtt1: 5\r?$", text)
        Assert.Matches("(?m)^txtamount1: 550\r?$", text)
    End Sub

    <Fact>
    Public Sub PodCodeFillsThePortNameWhenChosen()
        Dim u = Unique()
        ExecParams("INSERT INTO port (port_code, port, show, continued) VALUES (@p0, @p1, '1', 1)", "P" & u.Substring(0, 4), "PORT " & u)
        Dim f = OpenInbound(u)
        Click(f.EditToolStripMenuItem5)
        f.cbopodCode.SelectedIndex = f.cbopodCode.FindStringExact("P" & u.Substring(0, 4))
        Assert.Equal("PORT " & u, f.txtPOD.Text)
    End Sub

    <Fact>
    Public Sub LogisticsPictureAddEnablesTheUploadButton()
        Dim f = OpenLogistics(Unique())
        Click(f.EditToolStripMenuItem5)
        f.TabControl1.SelectedTab = f.TabPage6
        Click(f.ThToolStripMenuItem)
        Assert.True(f.ButtonX2.Enabled)
        Click(f.cmdCancelHinh)
        Assert.False(f.ButtonX2.Enabled)
    End Sub

    <Fact>
    Public Sub EconomyRatesImportEveryRowToTheEndRow()
        Dim u = Unique()
        ExecParams("INSERT INTO shippingline (shippinglineid, shippingline, continued) VALUES (@p0, @p1, 1)", Guid.NewGuid, "PW" & u)
        ExecParams("INSERT INTO express_zone (id, code, pwd) VALUES (@p0, 'A', @p1)", Guid.NewGuid, "PW" & u)
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "rates" & u & ".xlsx")
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        Dim wb = xl.Workbooks.Add()
        Dim ws = wb.Worksheets(1)
        ws.Name = "Sheet1"
        For r = 2 To 4
            ws.Cells(r, 1).Value = r * 0.5 - 0.5 : ws.Cells(r, 2).Value = r * 10
        Next
        wb.SaveAs(path)
        xl.Quit()
        Dim f = Open(Of frmExpress_Rate_Express)(Main.ImportRatesToolStripMenuItem)
        f.txtFileName.Text = path : f.txtSheetName.Text = "Sheet1" : f.cboPwD.Text = "PW" & u : f.cboCurr.Text = "USD"
        f.txtCode.Text = "C" & u : f.TXTCodegiaBan.Text = "S" & u : f.txtDRow.Text = "2" : f.txtDRowEnd.Text = "4"
        Assert.DoesNotContain("not a valid value", Click(f.Button1))
        Assert.Equal(40.0, CDbl(Scalar("SELECT r.price FROM express_rate r JOIN express_zone z ON r.zoneid = z.id WHERE r.code = 'C" & u & "' AND r.weight = 1.5 AND r.price <> 0 AND z.pwd = 'PW" & u & "'")))
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub EconomyRatesImportStoresNoColumnUnderAnotherColumnsZoneAndPricesTheSellingRowPastAnEmptyBand()
        Dim u = Unique()
        ExecParams("INSERT INTO shippingline (shippinglineid, shippingline, continued) VALUES (@p0, @p1, 1)", Guid.NewGuid, "PW" & u)
        ' The tariff has zones A and C; column C (zone B) has no zone row.
        ExecParams("INSERT INTO express_zone (id, code, pwd) VALUES (@p0, 'A', @p1)", Guid.NewGuid, "PW" & u)
        ExecParams("INSERT INTO express_zone (id, code, pwd) VALUES (@p0, 'C', @p1)", Guid.NewGuid, "PW" & u)
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "rates" & u & ".xlsx")
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        Dim wb = xl.Workbooks.Add()
        Dim ws = wb.Worksheets(1)
        ws.Name = "Sheet1"
        ws.Cells(2, 1).Value = 0.5 : ws.Cells(2, 2).Value = 10 : ws.Cells(2, 3).Value = 20 : ws.Cells(2, 4).Value = 30
        wb.SaveAs(path)
        xl.Quit()
        Dim f = Open(Of frmExpress_Rate_Express)(Main.ImportRatesToolStripMenuItem)
        f.txtFileName.Text = path : f.txtSheetName.Text = "Sheet1" : f.cboPwD.Text = "PW" & u : f.cboCurr.Text = "USD"
        f.txtCode.Text = "C" & u : f.TXTCodegiaBan.Text = "S" & u : f.txtDRow.Text = "2" : f.txtDRowEnd.Text = "2"
        ' Weight 0.5 falls in the first selling band (0.5 to 5, times 1.1); the empty last band is not used.
        f.txtFrom.Text = "0.5" : f.txtto.Text = "5" : f.txtpercent.Text = "1.1" : f.txtto2.Text = ""
        Assert.Contains("Import Complete.!", Click(f.Button1))
        Assert.Equal(11.0, CDbl(Scalar("SELECT r.price FROM express_rate r JOIN express_zone z ON r.zoneid = z.id WHERE r.code = 'S" & u & "' AND z.code = 'A' AND z.pwd = 'PW" & u & "'")))
        ' One cost row each for zones A and C (columns B and D); none for the other columns.
        Assert.Equal(2, CInt(Scalar("SELECT count(*) FROM express_rate r JOIN express_zone z ON r.zoneid = z.id WHERE r.code = 'C" & u & "' AND z.pwd = 'PW" & u & "'")))
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub EconomyRatesPerUnitBlockImportedTwiceKeepsOneRowPerWeight()
        Dim u = Unique()
        ExecParams("INSERT INTO shippingline (shippinglineid, shippingline, continued) VALUES (@p0, @p1, 1)", Guid.NewGuid, "PW" & u)
        ExecParams("INSERT INTO express_zone (id, code, pwd) VALUES (@p0, 'A', @p1)", Guid.NewGuid, "PW" & u)
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "rates" & u & ".xlsx")
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        Dim wb = xl.Workbooks.Add()
        Dim ws = wb.Worksheets(1)
        ws.Name = "Sheet1"
        ws.Cells(2, 1).Value = 0.5 : ws.Cells(2, 2).Value = 10
        wb.SaveAs(path)
        xl.Quit()
        Dim f = Open(Of frmExpress_Rate_Express)(Main.ImportRatesToolStripMenuItem)
        f.txtFileName.Text = path : f.txtSheetName.Text = "Sheet1" : f.cboPwD.Text = "PW" & u : f.cboCurr.Text = "USD"
        f.txtCode.Text = "C" & u : f.TXTCodegiaBan.Text = "S" & u : f.txtDRow.Text = "2" : f.txtDRowEnd.Text = "2"
        ' Per. 2: weights 1 and 2 priced from sheet row 2; weight 2 is the block's last ("P2-end").
        f.chk2.Checked = True : f.txtRowPer2.Text = "1" : f.txtRowPerEnd2.Text = "2" : f.txtdongexcel2.Text = "2"
        Assert.Contains("Import Complete.!", Click(f.Button1))
        Assert.Contains("Import Complete.!", Click(f.Button1))
        Assert.Equal(2, CInt(Scalar("SELECT count(*) FROM express_rate r JOIN express_zone z ON r.zoneid = z.id WHERE r.code = 'C" & u & "' AND r.doc LIKE 'P2%' AND z.pwd = 'PW" & u & "'")))
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub CourierFeeStatementConvertsAUsdDocumentToVnd()
        Dim u = Unique()
        Dim cus = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, Customer_Code, continued) VALUES (@p0, @p1, @p2, 1)", cus, "Cus " & u, "C" & u)
        ExecParams("INSERT INTO courierdocument (courierid, ngayps, khachhangid, hawb, cuocdebit, phuphidebit, vatphantramdebit, cur, checkprint, continued, approve, editable, [close]) VALUES (@p0, '01/05/2026', @p1, @p2, 100, 10, 0.1, 'USD', 1, 1, 0, 1, 0)", Guid.NewGuid, cus, "CH" & u)
        Dim f = Open(Of frmCourierDocumnet)(Main.DocumentToolStripMenuItem3)
        f.cbokhachhangDebit.Text = "Cus " & u : f.TextBox2.Text = "01/01/2026" : f.TextBox3.Text = "01/31/2026" : f.chkBangke.Checked = True
        Dim text As String = Nothing
        Answer(Sub() f.Button12.PerformClick(), Function(w As Form)
                                                    If Not TypeOf w Is frmPrintBangkeCourier Then Return False
                                                    text = PrintToFile(w.Controls.Find("CrystalReportViewer1", True).Single(), "ReportbangkeCourier")
                                                    w.Close()
                                                    Return True
                                                End Function)
        Dim rate = tigia("USD", "")
        Assert.Contains("st1: " & FormatNumber(100 * rate, 0), text)
        Assert.Contains("a1: " & FormatNumber(110 * rate, 0), text)
        f.Close()
    End Sub

    <Fact>
    Public Sub CourierDebitSurchargeChangeRecomputesVatAndTotal()
        Dim f = Open(Of frmCourierDocumnet)(Main.DocumentToolStripMenuItem3)
        Click(f.AddToolStripMenuItem)
        f.chkManualDebit.Checked = True
        f.TextBox1.Text = "100" : f.txtphanTramPhuphiDebit.Text = "0.1" : f.txtphanTramPhiAdmin.Text = "0" : f.txtPhanTramVATDebit.Text = "0.1"
        Assert.Equal("121.00", f.txtAmountdebit.Text)
        ' The user types a new surcharge rate and leaves the field.
        f.txtphanTramPhuphiDebit.Text = "0.2"
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtphanTramPhuphiDebit, {EventArgs.Empty})
        Assert.Equal("20.00|12.00|132.00", f.txtphuphiDebit.Text & "|" & f.txtVATdebit.Text & "|" & f.txtAmountdebit.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub CourierSellingRateOfACustomerWithNoCommissionRateGivesNoCommission()
        Dim u = Unique()
        ExecParams("INSERT INTO customer (customer_id, company, tilecom, continued) VALUES (@p0, @p1, '0.05', 1)", Guid.NewGuid, "ComA " & u)
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", Guid.NewGuid, "ComB " & u)
        ExecParams("INSERT INTO customer (customer_id, company, phuphicourier, continued) VALUES (@p0, @p1, 0.1, 1)", Guid.NewGuid, "Sup " & u)
        Dim f = Open(Of frmCourierDocumnet)(Main.DocumentToolStripMenuItem3)
        Click(f.AddToolStripMenuItem)
        f.RadioButton2.Checked = True
        f.cboPricedebit.Text = "1000-Z1-S" & u : f.txtfixPrice.Text = "1000" : f.txtCuocphicredit.Text = "700"
        f.txtnhacungcap.Text = "Sup " & u : f.cbokhachhang.Text = "ComA " & u
        Assert.Equal("", Click(f.Button5))
        Assert.Equal("50.00|250.00", f.txtcom.Text & "|" & f.txtprofit.Text)
        ' The document is moved to a customer who has no commission rate.
        f.cbokhachhang.Text = "ComB " & u
        Assert.Equal("", Click(f.Button5))
        Assert.Equal(0.0, CDbl(f.txtcom.Text))
        Assert.Equal(300.0, CDbl(f.txtprofit.Text))
        f.Close()
    End Sub

    <Fact>
    Public Sub EconomyRatesImportLeavesTheUsersOwnExcelRunning()
        Dim u = Unique()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "rates" & u & ".xlsx")
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        xl.Workbooks.Add().SaveAs(path)
        xl.Quit()
        ' A program named EXCEL that the user has open while the import runs.
        Dim exe = IO.Path.Combine(IO.Path.GetTempPath(), "xl" & u, "EXCEL")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(exe))
        IO.File.Copy("/bin/sleep", exe)
        Dim userExcel = Process.Start(exe, "300")
        Dim f = Open(Of frmExpress_Rate_Express)(Main.ImportRatesToolStripMenuItem)
        f.txtFileName.Text = path : f.txtSheetName.Text = "Sheet1" : f.txtDRow.Text = "0" : f.txtDRowEnd.Text = "0"
        Dim said = Click(f.Button1)
        Dim killed = userExcel.WaitForExit(500)
        If Not killed Then userExcel.Kill()
        Assert.Contains("Import Complete.!", said)
        Assert.False(killed)
        IO.File.Delete(path)
        IO.Directory.Delete(IO.Path.GetDirectoryName(exe), True)
    End Sub

    <Fact>
    Public Sub CarRequestPrintsTheSelectedRequest()
        Dim u = Unique()
        For Each name In {"A" & u, "B" & u}
            ExecParams("INSERT INTO phieuyeucauxe (id, hovaten, chucvu, bophan, loaixeyeucau, giodi, phutdi, ngaydi) VALUES (@p0, @p1, 'NV', 'LOG', '7 CHO', '08', '30', '15/01/2026')", Guid.NewGuid, name)
        Next
        Dim f = Open(Of frmPhieuyeucauxe)(Main.mnuInput.DropDownItems.OfType(Of ToolStripMenuItem).Single(Function(i) i.Name = "mnuLogistics").DropDownItems.OfType(Of ToolStripMenuItem).Single(Function(i) i.Name = "frmPhieuyeucauxe"))
        Dim search As frmFilter = Nothing
        Answer(Sub() f.smnuSearch.PerformClick(), Function(w As Form)
                                                      If Not TypeOf w Is frmFilter Then Return False
                                                      search = w
                                                      search.cmdAll.PerformClick()
                                                      Return True
                                                  End Function)
        ' Disposed while its owner is alive: Mono's finalizer of an owned dialog fails at exit.
        search.Dispose()
        SelectRow(f.dgdterminal, "hovaten", "B" & u)
        ' The template is found in StartupPath, which frmMain's Load sets to the program's folder.
        StartupPath = AppDomain.CurrentDomain.BaseDirectory
        Dim started = Now.AddSeconds(-1)
        Assert.Equal("", Click(f.PrintToolStripMenuItem))
        Dim file = IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Phieuyeucauxe *.xls").Where(Function(p) IO.File.GetLastWriteTime(p) >= started).Single()
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        Assert.Equal("B" & u, CStr(xl.Workbooks.Open(file).Worksheets(1).Range("c5").Value2))
        xl.Quit()
    End Sub

    <Fact>
    Public Sub AuthorizationLetterLoadsTheBillsCargoWhenALineHasNoGrossCharge()
        Dim u = Unique(), ib = Guid.NewGuid
        ExecParams("INSERT INTO billofladingib (blib_id, blib_no, hbl, pol, pod, voyage, eta, continued) VALUES (@p0, @p1, @p1, 'SHANGHAI', 'HO CHI MINH', 'V1', '10-Jan-2026', 1)", ib, "H" & u)
        ExecParams("INSERT INTO cargoib (blib_id, grossweight, amount, grossunit, kind, grosscharge, continued) VALUES (@p0, 100, 2, 'KGS', 'CTNS', '120', 1)", ib)
        ExecParams("INSERT INTO cargoib (blib_id, grossweight, amount, grossunit, kind, continued) VALUES (@p0, 50, 1, 'KGS', 'CTNS', 1)", ib)
        Dim f = Open(Of frmGiayUyQuyen)(Main.giayUyQuyenToolStripMenuItem)
        Click(f.smnuAdd)
        f.cbobillno.Text = "H" & u
        Assert.Equal("", Click(f.cmdLoad))
        Assert.Equal("150 KGS|120 KGS", f.txttrongluong.Text & "|" & f.txttrongluongtinhcuoc.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub EditedFollowUpNoteKeepsItsUsers()
        Dim u = Unique()
        Dim f = OpenInbound(u)
        ExecParams("INSERT INTO theodoilohanginbound (theodoilohanginboundid, inboundid, items, remarks, validuser) SELECT @p0, blib_id, 'DOCS', 'N1', 'ann,' FROM inbound WHERE hbl = @p1", Guid.NewGuid, "H" & u)
        Click(f.EditToolStripMenuItem5)
        f.TabControl1.SelectedTab = f.TabPage2
        SelectRow(f.dgdtheodoi, "remarks", "N1")
        Click(f.EditToolStripMenuItem4)
        f.txtRemarks_theodoi.Text = "N2"
        Click(f.cmdoktheodoi)
        Assert.Equal("N2|ann,", Scalar("SELECT t.remarks + '|' + t.validuser FROM theodoilohanginbound t JOIN inbound i ON i.blib_id = t.inboundid WHERE i.hbl = 'H" & u & "'"))
    End Sub

    <Fact>
    Public Sub CreditWorkedBackFromTotalAndTaxGivesTheUnitPrice()
        Dim f = OpenInbound(Unique())
        Click(f.EditToolStripMenuItem5)
        f.TabControl1.SelectedTab = f.TabPage13
        Click(f.AddToolStripMenuItem2)
        f.txtquantitycredit.Text = "2" : f.txtexcredit.Text = "25000" : f.txtunitpricecredit.Text = "10"
        f.txtpricecredit.Text = "1100000" : f.txtpricetaxcredit.Text = "100000"
        Click(f.cmdnguoccredit)
        Assert.Equal(20.0, CDbl(f.txtunitpricecredit.Text))
        Assert.Equal(10.0, CDbl(f.txttaxcredit.Text))
    End Sub

    <Fact>
    Public Sub BillEditIsRefusedWithoutTheEditRight()
        Dim f = OpenInbound(Unique())
        ExecParams("UPDATE UserRightForm SET UREdit = 0 WHERE Usr = 'dbo' AND FormId = 'mnuInbound'")
        Try
            objUserRightForm = New clsUserRightForm
            Assert.Contains("access rigth", Click(f.EditToolStripMenuItem5))
            Assert.False(f.cmdOK.Enabled)
        Finally
            ExecParams("UPDATE UserRightForm SET UREdit = 1 WHERE Usr = 'dbo' AND FormId = 'mnuInbound'")
            objUserRightForm = New clsUserRightForm
        End Try
    End Sub

    <Fact>
    Public Sub InboundChargeCreditTotalFollowsItsTaxPercent()
        Dim f = Open(Of frmhandlingInbound)(Main.HandlingFeeToolStripMenuItem1)
        Click(f.smnuAdd)
        f.txtQuantity.Text = "2" : f.txtTaxPriceCredit.Text = "0" : f.txtPriceCreditTruocThue.Text = "100"
        f.txtTaxPriceCredit.Text = "10"
        Assert.Equal("220.00", f.txtpricecredit.Text)
        Answer(Sub() f.Close())
    End Sub

    ''' <summary>Freight &amp; Charges (Inbound)'s Auto posts the notes of two bills, on any day of the month, dated that day and, with no bill added between, under different numbers.</summary>
    <Fact>
    Public Sub InboundChargeAutoDatesTheNotesAndNumbersEachBillApart()
        Dim u = Unique(), cus = Guid.NewGuid.ToString
        For Each b In {"NB" & u, "NC" & u}
            Dim bill = Guid.NewGuid.ToString
            ExecParams("INSERT INTO billofladingib (blib_id, blib_no, hbl, continued) VALUES (@p0, @p1, @p1, 1)", bill, b)
            ExecParams("INSERT INTO freight_charge_ib (blib_id, items, currency, quantity, CustomerIDcredit, pricebuytruocthue, taxpricebuy, pricebuy, notebuy, CustomerIDdebit, pricebantruocthue, taxpriceban, priceban, noteban, continued) " &
                       "VALUES (@p0, 'THC', 'USD', 1, @p1, 80, 0, 80, @p2, @p1, 100, 0, 100, @p2, 1)", bill, cus, "Agent " & u)
        Next
        Dim f = Open(Of frmhandlingInbound)(Main.HandlingFeeToolStripMenuItem1)
        For Each b In {"NB" & u, "NC" & u}
            Click(f.smnuAdd)
            f.cbobillmaster.SelectedIndex = f.cbobillmaster.FindString(b)
            Answer(Sub() f.cmdAuto.PerformClick())
        Next
        Dim today = CDate(Scalar("SELECT GETDATE()")).Date
        Assert.Equal({today, today}, {"NB" & u, "NC" & u}.Select(Function(b) CDate(ScalarParams("SELECT h.ngay FROM handlinginbound h INNER JOIN billofladingib b ON b.blib_id = h.blib_id WHERE b.blib_no = @p0 AND h.pricedebit <> 0", b)).Date).ToArray)
        Dim nos = {"NB" & u, "NC" & u}.Select(Function(b) ScalarParams("SELECT h.[no] FROM handlinginbound h INNER JOIN billofladingib b ON b.blib_id = h.blib_id WHERE b.blib_no = @p0 AND h.pricedebit <> 0", b).ToString).ToArray
        Assert.StartsWith("DNIN", nos(0))
        Assert.NotEqual(nos(0), nos(1))
        Answer(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub InboundChargeWithNoApproveOrEditableFlagOpensForEditIsApprovedAndIsDeleted()
        Dim u = Unique()
        For Each no In {"N" & u & "B", "N" & u}
            ExecParams("INSERT INTO handlinginbound (handlinginboundid, agencyname, [no], charge_code, pricedebit, approve, editable, continued, thanhtoan, checkprint) VALUES (@p0, @p1, @p2, 'THC', 100, NULL, NULL, 1, 0, 0)", Guid.NewGuid, "Agent " & u, no)
        Next
        Dim f = Open(Of frmhandlingInbound)(Main.HandlingFeeToolStripMenuItem1)
        Search(f.smnuSearch, "No", "", "N" & u)
        SelectRow(f.dgdPort, "no", "N" & u)
        Assert.Equal("", Click(f.smnuEdit))
        Assert.True(f.fraUpdate.Visible)
        Click(f.cmdCancel)
        SelectRow(f.dgdPort, "no", "N" & u)
        Assert.Equal("", ClickCell(f.dgdPort, f.dgdPort.CurrentRow.Index, "Approve"))
        Assert.True(CBool(Scalar("SELECT approve FROM handlinginbound WHERE [no] = 'N" & u & "'")))
        SelectRow(f.dgdPort, "no", "N" & u & "B")
        Confirm(f.smnudelete)
        Assert.False(CBool(Scalar("SELECT continued FROM handlinginbound WHERE [no] = 'N" & u & "B'")))
        Answer(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub CommissionInboundDeletesALineWithNoApproveOrEditableFlag()
        Dim u = Unique()
        ExecParams("INSERT INTO CommissionInbound (blib_no, price, currency, approve, editable, continued) VALUES (@p0, 10, 'USD', NULL, NULL, 1)", "BN" & u)
        Dim f = Open(Of frmCommissionInbound)(Main.CommissionToolStripMenuItem)
        Search(f.smnuSearch, "Bill Inbound", "", "BN" & u)
        SelectRow(f.dgdPort, "blib_no", "BN" & u)
        Confirm(f.smnudelete)
        Assert.False(CBool(Scalar("SELECT continued FROM CommissionInbound WHERE blib_no = 'BN" & u & "'")))
        Answer(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub ShipmentFollowUpListsEveryShipmentWhenAFreightRateIsEmpty()
        Dim u = Unique()
        For Each k In {"A", "B"}
            Dim ib = Guid.NewGuid
            ExecParams("INSERT INTO inbound (blib_id, ref, hbl, eta, continued) VALUES (@p0, @p1, @p2, '10-Jan-2026', 1)", ib, k & u, "H" & k & u)
            ExecParams("INSERT INTO inboundfreight (inboundid, debitcredit, pricenotaxvnd, tigia) VALUES (@p0, 'Debit', '2300000', '23000')", ib)
            ExecParams("INSERT INTO inboundfreight (inboundid, debitcredit, pricenotaxvnd, tigia) VALUES (@p0, 'Debit', '500000', '')", ib)
        Next
        Dim f = Open(Of frmShipmentFollowUp)(Main.ShipmentFollowUpToolStripMenuItem)
        f.chkinbound.Checked = True
        f.cboChinhanh.Text = u
        f.dtpFrom.Value = New Date(2026, 1, 1) : f.dtpto.Value = New Date(2026, 1, 31)
        Assert.Equal("", Click(f.Button1))
        Dim rows = f.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList
        Assert.Equal({"A" & u, "B" & u}, rows.Select(Function(r) r.Cells("Column1").Value.ToString).OrderBy(Function(t) t))
        Assert.All(rows, Sub(r) Assert.Equal("100", r.Cells("Column38").Value.ToString))
        f.Close()
    End Sub
End Class

Imports DALNOREL

''' <summary>
''' Jobs that stood only on the schema (database/01-schema.sql): a column's type, default or key that the
''' program's code writes or reads otherwise. Each opens its screen from frmMain's menu and acts on its controls.
''' </summary>
Public Class SchemaTests
    Public Sub New()
        Assert.True(Login())
        ctrFrmMain = Main
        Messages.Clear()
    End Sub

    ''' <summary>Chooses the item of combo whose text starts with text, as a user's pick does.</summary>
    Private Shared Sub Pick(combo As ComboBox, text As String)
        combo.SelectedIndex = combo.Items.Cast(Of Object).ToList.FindIndex(Function(i) combo.GetItemText(i).StartsWith(text))
    End Sub

    ''' <summary>Brings the tab page that holds control to the front, as a user's click on its tab does.</summary>
    Private Shared Sub ShowTab(control As Control)
        Dim page = control.Parent
        While Not TypeOf page Is TabPage
            page = page.Parent
        End While
        CType(page.Parent, TabControl).SelectedTab = page
    End Sub

    Private Shared Function Customer(name As String) As Guid
        Dim id = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", id, name)
        Return id
    End Function

    <Fact>
    Public Sub ClientServiceIsAddedWithItsDebitAndCreditNumbersLeftBlank()
        Dim u = Unique(), cus = Customer("Client " & u)
        ExecParams("INSERT INTO visa_service (serviceid, ServiceName) VALUES (@p0, @p1)", Guid.NewGuid, "Service " & u)
        ExecParams("INSERT INTO visa_contract (contractid, clientid, sohopdong) VALUES (@p0, @p1, @p2)", Guid.NewGuid, cus, "HD-" & u)
        Dim f = Open(Of frmOutbound)(Main.InputToolStripMenuItem)
        Click(f.InsertToolStripMenuItem)
        Pick(f.cbotenCongty, "Client " & u)
        Pick(f.cboloaihinhdichvu, "Service " & u)
        Pick(f.cboContract, "HD-" & u)
        f.txtghichu.Text = "job " & u
        Assert.Equal("", Click(f.cmdOK))
        Assert.Equal("", Scalar("SELECT debitno FROM visa_serviceclient WHERE ghichu = 'job " & u & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ApprovingADebitLineOfAClientServiceMarksItApproved()
        Dim u = Unique(), job = Guid.NewGuid, cus = Customer("Client " & u)
        ExecParams("INSERT INTO visa_serviceclient (ServiceClientID, clientid, ref, ngaybooking, ngaythuchien, dateupdate) VALUES (@p0, @p1, @p2, '2024-03-01', '2024-03-31', GETDATE())", job, cus, "J" & u)
        ExecParams("INSERT INTO visa_debitcredit (ServiceClientID, clientid, debitcredit, note, price, quantity, currency, dateupdate) VALUES (@p0, @p1, 'Debit', @p2, 120, 1, 'USD', GETDATE())", job, cus, "line " & u)
        Dim f = Open(Of frmOutbound)(Main.InputToolStripMenuItem)
        SelectRow(f.dgdHBL, "Ref", "J" & u)
        Click(f.EditToolStripMenuItem5)
        Assert.Equal("", ClickCell(f.dgddebitGrid, 0, "approvedebit"))
        Assert.Equal(True, Scalar("SELECT Approve FROM visa_debitcredit WHERE note = 'line " & u & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ItemPricedOnlyInVndIsAppliedToAContract()
        Dim u = Unique()
        ExecParams("INSERT INTO visa_contract (contractid, sohopdong) VALUES (@p0, @p1)", Guid.NewGuid, "HD-" & u)
        ExecParams("INSERT INTO visa_charges (chargesid, nhomdichvu, tenphi) VALUES (@p0, 'Visa', @p1)", Guid.NewGuid, "Fee " & u)
        Dim f = Open(Of frmApplyItemstoContract)(Main.ShipmentFollowDOToolStripMenuItem)
        Click(f.smnuAdd)
        f.cbosohopdong.Text = "HD-" & u
        f.cbotenphi.Text = "Visa   -   Fee " & u
        f.txtgiatienVND.Text = "3200000"
        f.txtghichu.Text = "vnd " & u
        Assert.Equal("", Click(f.cmdOk))
        Assert.Equal("3200000", Scalar("SELECT currencyVND FROM visa_details_contract_charges WHERE ghichu = 'vnd " & u & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ItemPricedOnlyInVndIsAppliedToASupplier()
        Dim u = Unique()
        Customer("Supplier " & u)
        ExecParams("INSERT INTO visa_charges (chargesid, nhomdichvu, tenphi) VALUES (@p0, 'Visa', @p1)", Guid.NewGuid, "Fee " & u)
        Dim f = Open(Of frmApplyItemstoSupplier)(Main.frmApplyItemsToSuppliers)
        Click(f.smnuAdd)
        Pick(f.cbonhacungcap, "Supplier " & u)
        Pick(f.cbotenphi, "Fee " & u)
        f.txtgiatienVND.Text = "1200000"
        f.txtghichu.Text = "vnd " & u
        Assert.Equal("", Click(f.cmdOk))
        Assert.Equal("1200000", Scalar("SELECT currencyVND FROM visa_nhacungcap_charges WHERE ghichu = 'vnd " & u & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub QuotationListsShowTheCustomerAndEditReadsIt()
        Dim u = Unique()
        Customer("Buyer " & u)
        For Each item In {Main.OutboundToolStripMenuItem2, Main.InboundToolStripMenuItem2, Main.LogisticsToolStripMenuItem4}
            Answer(Sub() item.PerformClick())
            Dim f = Application.OpenForms.Cast(Of Form).Single(Function(x) x.Name.StartsWith("frmQuotation"))
            Dim member = Function(name As String) f.GetType.GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
            Click(member("smnuAdd"))
            Pick(member("cbocus"), "Buyer " & u)
            Click(member("Button1"))
            Dim no As String = member("txtquotationNo").Text
            Click(member("cmdOK"))
            Dim grid As DataGridView = member("dgdPort")
            SelectRow(grid, "quotationNo", no)
            Assert.Equal("Buyer " & u, grid.CurrentRow.Cells("Customer").Value)
            Assert.Equal("", Click(member("smnuEdit")))
            Assert.Equal("Buyer " & u, member("cbocus").Text)
            Answer(Sub() f.Close())
        Next
    End Sub

    <Fact>
    Public Sub ProposalFclIsEditedWithItsFeesAndSavedWithOneLeftBlank()
        Dim u = Unique()
        ExecParams("INSERT INTO Express_Proposal_DTDFCL (proposalno, customerid, [20], [2-billFee20], [2-billFee40], Date, effdate, continued) VALUES (@p0, @p1, '1200', '10', '15', '2026-12-01', '2026-12-01', 1)", "PF" & u, Customer("Shipper " & u))
        Dim f = Open(Of frmProposalFCL)(MenuItem(Main.MainMenu1.Items, "frmProposalFCL"))
        SelectRow(f.dgdCharge, "ProposalNo", "PF" & u)
        Assert.Equal("", Click(f.smnuEdit))
        Assert.Equal({"10", "15"}, {f.txt2billfee20.Text, f.txt2billfee40.Text})
        f.txt2billfee40.Text = ""
        Assert.Equal("", Click(f.cmdOK))
        Assert.Equal("", Scalar("SELECT [2-billFee40] FROM Express_Proposal_DTDFCL WHERE proposalno = 'PF" & u & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ProposalLclIsAddedWithItsFeesLeftBlank()
        Dim u = Unique()
        Customer("Shipper " & u)
        Dim f = Open(Of frmProposalLCL)(MenuItem(Main.MainMenu1.Items, "frmProposalLCL"))
        Click(f.smnuAdd)
        f.txtproposalno.Text = "PL" & u
        Pick(f.cboCustomer, "Shipper " & u)
        f.txtMin.Text = "45"
        Assert.Equal("", Click(f.cmdOK))
        Assert.Equal("45", Scalar("SELECT min FROM Express_proposal_dtdLCL WHERE proposalno = 'PL" & u & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ProposalOtherIsEditedWithItsFeesAndSavedWithOneLeftBlank()
        Dim u = Unique()
        ExecParams("INSERT INTO Express_Proposal_other (proposalno, customerid, min, [2-billfee], [3-dofee], Date, effdate, continued) VALUES (@p0, @p1, '50', '7', '9', '2026-12-01', '2026-12-01', 1)", "PO" & u, Customer("Shipper " & u))
        Dim f = Open(Of frmProposalOther)(MenuItem(Main.MainMenu1.Items, "frmProposalOther"))
        SelectRow(f.dgdCharge, "ProposalNo", "PO" & u)
        Assert.Equal("", Click(f.smnuEdit))
        Assert.Equal({"7", "9"}, {f.txt2billfee.Text, f.txt3dofee.Text})
        f.txt3dofee.Text = ""
        Assert.Equal("", Click(f.cmdOK))
        Assert.Equal("", Scalar("SELECT [3-dofee] FROM Express_Proposal_other WHERE proposalno = 'PO" & u & "'"))
        f.Close()
    End Sub

    ''' <summary>Edit fills the THC boxes of the 3rd block from the row, so OK saves them back, and the title leaves Edit.</summary>
    <Fact>
    Public Sub ProposalFclEditShowsTheRowsThcAndSavesItBack()
        Dim u = Unique()
        ExecParams("INSERT INTO Express_Proposal_DTDFCL (proposalno, customerid, [3-thc20], [3-thc40], Date, effdate, continued) VALUES (@p0, @p1, '55', '65', '2026-12-01', '2026-12-01', 1)", "PT" & u, Customer("Shipper " & u))
        Dim f = Open(Of frmProposalFCL)(MenuItem(Main.MainMenu1.Items, "frmProposalFCL"))
        SelectRow(f.dgdCharge, "ProposalNo", "PT" & u)
        Assert.Equal("", Click(f.smnuEdit))
        Assert.Equal({"55", "65"}, {f.txt3thc20.Text, f.txt3thc40.Text})
        Assert.Equal("", Click(f.cmdOK))
        Assert.Equal("55", Scalar("SELECT [3-thc20] FROM Express_Proposal_DTDFCL WHERE proposalno = 'PT" & u & "'"))
        Assert.Equal("Proposal FCL", f.Text)
        f.Close()
    End Sub

    ''' <summary>Edit refuses a proposal number that another active proposal has; the row keeps its own.</summary>
    <Fact>
    Public Sub ProposalOtherEditRefusesTheNumberOfAnotherProposal()
        Dim u = Unique(), c = Customer("Shipper " & u)
        For Each no In {"PA" & u, "PB" & u}
            ExecParams("INSERT INTO Express_Proposal_other (proposalno, customerid, Date, effdate, continued) VALUES (@p0, @p1, '2026-12-01', '2026-12-01', 1)", no, c)
        Next
        Dim f = Open(Of frmProposalOther)(MenuItem(Main.MainMenu1.Items, "frmProposalOther"))
        SelectRow(f.dgdCharge, "ProposalNo", "PB" & u)
        Assert.Equal("", Click(f.smnuEdit))
        f.txtproposalno.Text = "PA" & u
        Assert.Contains("Proposal No.", Click(f.cmdOK))
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM Express_Proposal_other WHERE proposalno = 'PB" & u & "'")))
        Answer(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub DebtStatementsTotalTheChargesThatSetOnlyOneOfTheirAmounts()
        For Each screen In {New Object() {Main.CấnTrừCôngNợNhậpXuấtToolStripMenuItem, "outbound", GetType(frmCantruCongnoNhapXuat)},
                            New Object() {Main.CôngNợLogisticsToolStripMenuItem, "logistics", GetType(frmCongnoLogistics)},
                            New Object() {MenuItem(Main.MainMenu1.Items, "frmCheckpay"), "outbound", GetType(frmCheckpay)}, New Object() {MenuItem(Main.MainMenu1.Items, "frmCheckPayLog"), "logistics", GetType(frmCheckPayLog)},
                            New Object() {MenuItem(Main.MainMenu1.Items, "frmBaocaoDebitCreditStatementLog"), "logistics", GetType(frmBaocaoDebitCreditStatementLog)}}
            Dim u = Unique(), day = New Date(2100 + New Random().Next(5000), 3, 5)
            ExecParams("INSERT INTO " & screen(1) & " (blob_id, ref, mblmawb, hblhawb, sailingdate, continued, CustomerIDDebit1, Itemsdebit1, currencyDebit1, QuantityDebit1, UnitPriceDebit1, Pricetruocthuedebit1, taxpricedebit1, pricedebit1, paycheckdebit1, tigiadebit1) " &
                       "VALUES (@p0, @p1, 'MBL', 'HBL', @p2, 1, @p3, 'TRUCKING', 'USD', 1, 100, 100, 0, 100, 0, 1)", Guid.NewGuid, "REF" & u, day.ToString("MM/dd/yyyy"), Customer("Cus " & u))
            Answer(Sub() CType(screen(0), ToolStripMenuItem).PerformClick())
            Dim f = Application.OpenForms.Cast(Of Form).Single(Function(x) x.GetType Is screen(2))
            Dim member = Function(name As String) f.GetType.GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase).GetValue(f)
            member("chkFromTo").Checked = True
            member("dtpFrom").Value = day : member("dtpto").Value = day
            Assert.Equal("", Click(member("Button2")))
            Dim total = CType(member("dgdTotal"), DataGridView).Rows.Cast(Of DataGridViewRow).Single(Function(r) System.Convert.ToString(r.Cells("customer_").Value) = "Cus " & u)
            Assert.Equal({"100.00", "0.00", "0.00", "0.00"}, {"debit_", "debitvnd_", "credit_", "creditvnd_"}.Select(Function(c) total.Cells(c).Value.ToString))
            Answer(Sub() f.Close())
        Next
    End Sub

    <Fact>
    Public Sub FreightDebtShowsTheAgencyHandlingAndCountsPaidEntriesAsPaid()
        Dim u = Unique(), booking = Guid.NewGuid, bl = Guid.NewGuid
        ExecParams("INSERT INTO ContainerOutBoundNotify (ContainerOutBoundNotifyId, fileno, BookingNo, customer_id, BookingDate) VALUES (@p0, @p1, @p2, @p3, GETDATE())", booking, New Random().Next(100000).ToString, "BK" & u, Customer("Cus " & u))
        ExecParams("INSERT INTO BillOfLading (bl_id, ContainerOutBoundNotifyId, BL_NO) VALUES (@p0, @p1, @p2)", bl, booking, "BL" & u)
        ExecParams("INSERT INTO freightsale (ContainerOutBoundNotifyId, freightsale, freight, unit, commisioncus, chargecode) VALUES (@p0, '1200', '1000', 'USD', 50, 'OF')", booking)
        ExecParams("INSERT INTO handlingoutbound (bl_id, agencyname, currency, price, foragency) VALUES (@p0, 'Agent', 'USD', 80, '1')", bl)
        Dim f = Open(Of frmCongno)(Main.FreightToolStripMenuItem)
        f.QueryContainerOutboundNotify()
        SelectRow(f.dgdContianerOutboundNotify, "ContainerOutBoundNotifyId", booking.ToString)
        Assert.Equal("", Click(f.smnuEdit))
        Assert.Equal("Agent", f.dgdhandling.Rows(0).Cells("AgencyName").Value)
        ' A paid carrier debt lowers what is owed to the line, and Edit keeps it paid.
        ShowTab(f.cmdOKht)
        Click(f.AddToolStripMenuItem)
        f.txtsombl.Text = "BL" & u : f.txtloaitiente.Text = "USD" : f.txtsotien.Text = "400" : f.txttigia.Text = "1"
        f.chkdathanhtoanHT.Checked = True
        Assert.Equal("", Click(f.cmdOKht))
        ' OK lists the bookings again from the first; the booking is chosen again, as a user does.
        SelectRow(f.dgdContianerOutboundNotify, "ContainerOutBoundNotifyId", booking.ToString)
        Click(f.smnuEdit)
        Assert.Equal("USD (600)", f.txtsotienTraHT.Text)
        f.dgdCongNohangTau.CurrentCell = f.dgdCongNohangTau.Rows(0).Cells("sotien")
        Click(f.EditToolStripMenuItem)
        Assert.True(f.chkdathanhtoanHT.Checked)
        ' So does a paid commission to the customer.
        ShowTab(f.cmdCCOK)
        Click(f.AddToolStripMenuItem4)
        f.txtCCMBL.Text = "BL" & u : f.txtCCLoaitien.Text = "USD" : f.txtCCSotien.Text = "20" : f.txtCCTigia.Text = "1"
        f.chkCCdathanhtoan.Checked = True
        Assert.Equal("", Click(f.cmdCCOK))
        SelectRow(f.dgdContianerOutboundNotify, "ContainerOutBoundNotifyId", booking.ToString)
        Click(f.smnuEdit)
        Assert.Equal("USD (30)", f.txtCCUSD.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub NewBookingIsSavedAndListed()
        Dim u = Unique()
        Customer("Cus " & u)
        ExecParams("INSERT INTO Sale (Sale_ID, salecode, salename, continued) VALUES (@p0, @p1, 'Seller', 1)", Guid.NewGuid, "S" & u)
        Dim f = Open(Of frmContainerOutBoundNotify)(Main.BookingOrderToolStripMenuItem)
        Click(f.smnuNew)
        f.txtBookingNo.Text = "BK" & u
        Pick(f.cboCompany, "Cus " & u)
        Pick(f.cbosale, "S" & u)
        f.cboVessel.Text = "EVER ALPHA" : f.txtPreVoyNo.Text = "V101" : f.cboPortOfLoading.Text = "HOCHIMINH"
        f.cboPortOfUnLoading.Text = "SINGAPORE" : f.cboDestination.Text = "ROTTERDAM" : f.cbotranship.Text = "SINGAPORE"
        f.TXTQUANTITY.Text = "2"
        Assert.Contains("Saving is OK", Click(f.cmdOK))
        Assert.Equal("", Click(f.smnuRefesh))
        Assert.Equal("BK" & u, f.dgdContianerOutboundNotify.Rows(0).Cells("BookingNo").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub BookingIsCancelledWithItsLog()
        Dim u = Unique()
        ExecParams("INSERT INTO ContainerOutboundNotify (ContainerOutBoundNotifyId, BookingNo, fileno, customer_id, BC, continued, userid) VALUES (@p0, @p1, @p2, @p3, 'OK', 1, 'sam')", Guid.NewGuid, "BK" & u, New Random().Next(100000).ToString, Customer("Cus " & u))
        Dim f = Open(Of frmContainerOutBoundNotify)(Main.BookingOrderToolStripMenuItem)
        f.mFilter = " And BookingNo='BK" & u & "'" ' as frmBookingWaiting shows one booking
        Assert.Equal("", Click(f.smnuRefesh))
        SelectRow(f.dgdContianerOutboundNotify, "BookingNo", "BK" & u)
        Click(f.smnuCancel)
        f.txtBookingCancelCustomer.Text = "Cus " & u
        Confirm(f.cmdBookingCancelLog)
        Assert.Equal("Cus " & u, Scalar("SELECT customer FROM BookingCancelLog WHERE BookingNo = 'BK" & u & "'"))
        f.Close()
    End Sub

    ''' <summary>An invoice of a new customer for bill BL..u with two lines (1,000,000 and 2,000,000 before tax, as the invoice's OK writes them), chosen on frmTaxInvoice.</summary>
    Private Shared Function TaxInvoice(u As String, vat As String) As frmTaxInvoice
        Dim cus = Customer("Buyer " & u), inv = Guid.NewGuid
        ExecParams("INSERT INTO taxinvoice (taxinvoiceid, customer_id, serialno, invoiceno, dateinvoice, billnumber, methodpayment, VAT, VATShow, exchange, huy, continued) VALUES (@p0, @p1, 'AA/26', @p2, '12/10/2026', @p3, 'TM', @p4, @p4, 1, 0, 1)", inv, cus, "I" & u, "BL" & u, vat)
        For j = 1 To 2
            ExecParams("INSERT INTO taxdetail (taxinvoiceid, stt, items, clucidat, quantity, unitprice, currency, exchangeRate, pricebantruocthue, taxpriceban, priceban, continued) VALUES (@p0, @p1, 'FREIGHT', 'FREIGHT', 1, @p2, 'VND', 1, @p2, 0, @p2, 1)", inv, CStr(j), 1000000 * j)
        Next
        Dim f = Open(Of frmTaxInvoice)(Main.TaxInvoiceToolStripMenuItem)
        Click(f.RefreshToolStripMenuItem)
        SelectRow(f.dgdTaxInvoice, "InvoiceNo", "I" & u)
        Return f
    End Function

    <Fact>
    Public Sub TaxInvoiceKeepsItsCodesAndVatRateAndPrintsTheVat()
        Dim u = Unique()
        Dim f = TaxInvoice(u, "5")
        Click(f.ChangeDetailToolStripMenuItem)
        Assert.Equal("5", f.txtVAT.Text)
        f.cboINT_ID.Text = "INT-" & u : f.cboVender_ID.Text = "V-" & u : f.txtVAT.Text = "10"
        Click(f.cmdOK)
        Assert.Equal("INT-" & u & "|V-" & u & "|10", Scalar("SELECT int_id + '|' + vender_id + '|' + VAT FROM taxinvoice WHERE invoiceno = 'I" & u & "'"))
        SelectRow(f.dgdTaxInvoice, "InvoiceNo", "I" & u)
        Assert.Equal("", Click(f.HóaĐơnThườngToolStripMenuItem))
        Dim p = Application.OpenForms.OfType(Of frmPrintVAT)().Single()
        Assert.Equal("300.000", CType(p.CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).ReportDefinition.ReportObjects("txtthuevat").Text)
        p.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub ExportInvoiceOf2020PrintsTheYear20()
        Dim u = Unique()
        Dim f = TaxInvoice(u, "10")
        ExecParams("UPDATE taxinvoice SET dateinvoice = '12/10/2020' WHERE invoiceno = @p0", "I" & u)
        Assert.Equal("", Click(f.HóaĐơnXuấtKhẩuToolStripMenuItem))
        Dim p = Application.OpenForms.OfType(Of frmPrintVAT_Xuatkhau)().Single()
        Assert.Equal("20", CType(p.CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).ReportDefinition.ReportObjects("txtnam").Text)
        p.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub NewInvoiceWithAnInvoiceNumberInUseStaysOpenForCorrection()
        Dim u = Unique()
        Dim f = TaxInvoice(u, "10")
        Click(f.NewToolStripMenuItem)
        Pick(f.cboCustomer, "Buyer " & u)
        f.txtSerialNO.Text = "AA/26" : f.txtInvoiceNo.Text = "I" & u : f.txtVAT.Text = "10" : f.txtExchange.Text = "1"
        Assert.Contains("Số hóa đơn đã có", Click(f.cmdOK))
        Assert.True(f.fraUpdate.Visible)
        f.txtInvoiceNo.Text = "J" & u
        Assert.Equal("", Click(f.cmdOK))
        Assert.False(f.fraUpdate.Visible)
        Assert.Equal("AA/26|10", Scalar("SELECT serialno + '|' + VAT FROM taxinvoice WHERE invoiceno = 'J" & u & "'"))
        f.Close()
    End Sub

    ''' <summary>The layouts hold nine lines: an invoice of ten is not shown with zero totals after the warning.</summary>
    <Fact>
    Public Sub InvoiceOfTenLinesIsNotShownAfterTheWarning()
        Dim u = Unique()
        Dim f = TaxInvoice(u, "10")
        Dim inv = Scalar("SELECT taxinvoiceid FROM taxinvoice WHERE invoiceno = 'I" & u & "'")
        For j = 3 To 10
            ExecParams("INSERT INTO taxdetail (taxinvoiceid, stt, items, clucidat, quantity, unitprice, currency, exchangeRate, pricebantruocthue, taxpriceban, priceban, continued) VALUES (@p0, @p1, 'FREIGHT', 'FREIGHT', 1, 1000, 'VND', 1, 1000, 0, 1000, 1)", inv, CStr(j))
        Next
        Assert.Contains("Xin kiểm tra lại chi tiết hóa đơn", Click(f.HóaĐơnThườngToolStripMenuItem))
        Dim p = Application.OpenForms.OfType(Of frmPrintVAT)().Single()
        Assert.Null(p.CrystalReportViewer1.ReportSource)
        p.Close()
        Assert.Contains("Xin kiểm tra lại chi tiết hóa đơn", Click(f.HóaĐơnXuấtKhẩuToolStripMenuItem))
        Dim x = Application.OpenForms.OfType(Of frmPrintVAT_Xuatkhau)().Single()
        Assert.Null(x.CrystalReportViewer1.ReportSource)
        x.Close()
        f.Close()
    End Sub

    ''' <summary>Phiếu thu › Lập phiếu thu makes a receipt for the sum of the invoice's lines; made twice for one invoice it leaves one receipt; the customer's other invoice for the bill gets its own.</summary>
    <Fact>
    Public Sub ReceiptOfATaxInvoiceIsForTheSumOfItsLinesAndIsMadeOnce()
        Dim u = Unique(), bl = Guid.NewGuid
        Dim f = TaxInvoice(u, "10")
        ExecParams("INSERT INTO BillOfLading (bl_id, BL_NO, continued) VALUES (@p0, @p1, 1)", bl, "BL" & u)
        ExecParams("INSERT INTO handlingoutbound (bl_id, agencyname, currency, pricedebit, continued) VALUES (@p0, @p1, 'VND', 3000000, 1)", bl, "Buyer " & u)
        Click(f.XToolStripMenuItem1)
        Assert.Equal(3000000.0, Scalar("SELECT sotien FROM phieuthu WHERE billno = 'BL" & u & "'"))
        SelectRow(f.dgdTaxInvoice, "InvoiceNo", "I" & u)
        Click(f.XToolStripMenuItem1)
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM phieuthu WHERE billno = 'BL" & u & "'")))
        Dim inv = Guid.NewGuid
        ExecParams("INSERT INTO taxinvoice (taxinvoiceid, customer_id, serialno, invoiceno, dateinvoice, billnumber, methodpayment, VAT, VATShow, exchange, huy, continued) VALUES (@p0, @p1, 'AA/26', @p2, '12/10/2026', @p3, 'TM', '0', '0', 1, 0, 1)", inv, Scalar("SELECT customer_id FROM taxinvoice WHERE invoiceno = 'I" & u & "'"), "J" & u, "BL" & u)
        ExecParams("INSERT INTO taxdetail (taxinvoiceid, stt, items, clucidat, quantity, unitprice, currency, exchangeRate, pricebantruocthue, taxpriceban, priceban, continued) VALUES (@p0, '1', 'OCEAN FREIGHT', 'OCEAN FREIGHT', 1, 500000, 'VND', 1, 500000, 0, 500000, 1)", inv)
        Click(f.RefreshToolStripMenuItem)
        SelectRow(f.dgdTaxInvoice, "InvoiceNo", "J" & u)
        Click(f.XToolStripMenuItem1)
        Assert.Equal(2, CInt(Scalar("SELECT COUNT(*) FROM phieuthu WHERE billno = 'BL" & u & "'")))
        f.Close()
    End Sub

    ''' <summary>Lập phiếu thu for an invoice whose bill number no bill holds makes the receipt with no error.</summary>
    <Fact>
    Public Sub ReceiptOfATaxInvoiceOfAnUnknownBillIsMadeWithNoError()
        Dim u = Unique()
        Dim f = TaxInvoice(u, "10")
        Assert.DoesNotContain("no row", Click(f.XToolStripMenuItem1))
        Assert.Equal(3000000.0, Scalar("SELECT sotien FROM phieuthu WHERE billno = 'BL" & u & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub InvoiceInOrOutKeepsTheTaxCodeAsTyped()
        Dim u = Unique()
        Dim f = Open(Of frmHoadonvaora)(MenuItem(Main.MainMenu1.Items, "frmHoadonvaora"))
        Click(f.smnuAdd)
        f.txtkihieuhoadon.Text = "AA/26E" : f.txtsohoadon.Text = "H" & u : f.txttennguoi.Text = "Seller " & u
        f.txtmasothuenguoi.Text = "0301234567" : f.txtdoanhsochuathue.Text = "1000000" : f.txtthuesuat.Text = "10"
        Assert.Equal("", Click(f.cmdOk))
        Assert.Equal("0301234567", Scalar("SELECT masothuenguoi FROM actualfreight WHERE sohoadon = 'H" & u & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ReceiptsAndPaymentsSummaryShowsThePaymentsRate()
        Dim u = Unique()
        ' A payment as Phiếu chi's OK writes it: with no rate.
        ExecParams("INSERT INTO phieuchi (customer_id, sophieuchi, ngay, sotien, currency, bank, chungtu, continued) VALUES (@p0, @p1, '12/14/2026', 3000000, 'VND', @p2, 'CT', 1)", Customer("Payee " & u), "PC" & u, "BANK" & u)
        Dim f = Open(Of frmTonghopThuchi)(Main.ToToolStripMenuItem)
        f.cboBank.Text = "BANK" & u
        Assert.Equal("", Click(f.Button1))
        Assert.Equal("3,000,000", f.txttongchi.Text)
        Assert.Equal("1.00", f.dgdStatement.Rows(0).Cells("remark").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub ReceiptsAndPaymentsSummaryTakesThePeriodOnADayFirstClient()
        Dim u = Unique(), cus = Customer("Payer " & u), culture = Threading.Thread.CurrentThread.CurrentCulture
        For Each d In {"03", "20"}
            ExecParams("INSERT INTO phieuthu (phieuthuid, sophieuthu, bank, customer_id, ngay, noidung, sotien, tigia, currency, continued) VALUES (@p0, @p1, @p2, @p3, @p4, 'Thu', 1000000, 1, 'VND', 1)",
                       Guid.NewGuid, "PT" & u & d, "BANK" & u, cus, "2031-03-" & d)
        Next
        Dim f = Open(Of frmTonghopThuchi)(Main.ToToolStripMenuItem)
        f.cboBank.Text = "BANK" & u
        f.chkFromTo.Checked = True
        f.dtpFrom.Value = New Date(2031, 3, 1) : f.dtpto.Value = New Date(2031, 3, 4)
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            Assert.Equal("", Click(f.Button1))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Assert.Equal({"PT" & u & "03"}, f.dgdStatement.Rows.Cast(Of DataGridViewRow).Select(Function(r) System.Convert.ToString(r.Cells("RECEIPTNUMBER").Value)).Where(Function(s) s <> "").ToArray)
        f.Close()
    End Sub

    <Fact>
    Public Sub LogisticsShipmentIsSavedAfterEdit()
        Dim u = Unique()
        ExecParams("INSERT INTO logistics (blob_id, ref, hblhawb, mblmawb, vessel, eta, sailingdate, fcl, lcl, consol, air, closefile, continued, approve, editable, dateupdate, nodebit) " &
                   "VALUES (@p0, @p1, @p2, 'MAWB', 'WAN HAI 301', '12-Jan-2026', '03-Jan-2026', 1, 0, 0, 0, 1, 1, 0, 1, '2026-01-02', 'DN-1')", Guid.NewGuid, "LOG" & u, "HAWB" & u)
        Dim f = Open(Of frmLogistics)(Main.DocumentToolStripMenuItem2)
        SelectRow(f.dgdHBL, "HBLHAWB", "HAWB" & u)
        Click(f.EditToolStripMenuItem5)
        f.txtVessel.Text = "WAN HAI 302"
        Assert.Equal("", Click(f.cmdOK))
        Assert.Equal("WAN HAI 302|DN-1", Scalar("SELECT vessel + '|' + nodebit FROM logistics WHERE hblhawb = 'HAWB" & u & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub AirAuthorizationLetterKeepsTheTaxCodeAndPackagesAsTyped()
        Dim u = Unique()
        Customer("Cus " & u)
        Dim f = Open(Of frmGiayUyQuyen)(Main.giayUyQuyenToolStripMenuItem)
        Click(f.smnuAdd)
        f.txtso.Text = "GUQ" & u
        Pick(f.cboCustomerName, "Cus " & u)
        f.txtmasothue.Text = "0309876543" : f.txtKien.Text = "2 CTNS" : f.txttrongluongtinhcuoc.Text = "16"
        Assert.Equal("", Click(f.cmdOK))
        Assert.Equal("0309876543|2 CTNS", Scalar("SELECT masothue + '|' + sokien FROM giayuyquyen WHERE so = 'GUQ" & u & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub InboundChargeIsSavedWithItsCreditRemarks()
        Dim u = Unique()
        ExecParams("INSERT INTO billofladingib (blib_id, blib_no, hbl, continued) VALUES (@p0, @p1, 'HBL', 1)", Guid.NewGuid, "BL" & u)
        ExecParams("INSERT INTO charge (charge_id, charge, charge_code, continued) VALUES (@p0, 'Fee', @p1, 1)", Guid.NewGuid, "C" & u)
        Customer("Agent " & u)
        Dim f = Open(Of frmhandlingInbound)(Main.HandlingFeeToolStripMenuItem1)
        Click(f.smnuAdd)
        Pick(f.cbobillmaster, "BL" & u)
        Pick(f.cboagencyname, "Agent " & u)
        Pick(f.cbocharge, "C" & u)
        f.txtngay.Text = "01/10/2026" : f.txtQuantity.Text = "1" : f.txtTaxPriceCredit.Text = "0" : f.txtPriceCreditTruocThue.Text = "150"
        f.txtremarksCredit.Text = "paid to terminal"
        Assert.Equal("", Click(f.cmdOK))
        Assert.Equal("PAID TO TERMINAL", UCase(Scalar("SELECT remarkscredit FROM handlinginbound WHERE agencyname = 'Agent " & u & "'")))
        f.Close()
    End Sub

    <Fact>
    Public Sub CourierDocumentIsMarkedForPrinting()
        Dim u = Unique()
        ' A document as the courier screen's OK writes it: checkprint is not set.
        ExecParams("INSERT INTO courierdocument (ngayps, khachhangid, hawb, cur, continued, approve, editable, [close]) VALUES ('01/05/2026', @p0, @p1, 'USD', 1, 0, 1, 0)", Customer("Cus " & u), "CH" & u)
        Dim f = Open(Of frmCourierDocumnet)(Main.DocumentToolStripMenuItem3)
        Dim row = f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) System.Convert.ToString(r.Cells("HAWB").Value) = "CH" & u).Index
        Assert.Equal("", ClickCell(f.DataGridView1, row, "checkprint"))
        Assert.Equal(True, Scalar("SELECT checkprint FROM courierdocument WHERE hawb = 'CH" & u & "'"))
        f.Close()
    End Sub
End Class

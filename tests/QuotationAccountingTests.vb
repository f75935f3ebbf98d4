Imports System.IO
Imports DALNOREL

''' <summary>
''' Quotations, pricing and accounting: the quotation print and charge lines, Freight Tariff's delete and
''' menu-bar export, Shipping Service's edit and rates, the Proposal LCL / Other workbooks, DALNOREL_Quotation,
''' the Cash Loan ALVARA slip of a Phiếu chi, and Customer Tax; each opened from frmMain's menu.
''' </summary>
Public Class QuotationAccountingTests
    Private ReadOnly U As String = Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
    Private ReadOnly Cus As String = Guid.NewGuid.ToString

    Public Sub New()
        Assert.True(Login())
        ' The templates are found beside the program, as frmMain's Load sets it.
        Option_Renamed.StartupPath = CurDir()
        ExecParams("INSERT INTO customer (customer_id, company, Address, TaxCode, continued) VALUES (@p0, @p1, '12 Le Loi', @p2, 1)", Cus, "CUS " & U, "03" & U)
    End Sub

    ''' <summary>Clicks the frmMain item named name and returns the screen of type T it opened.</summary>
    Private Shared Function OpenByMenu(Of T As Form)(name As String) As T
        Dim m As New frmMain
        Answer(Sub() MenuItem(m.MainMenu1.Items, name).PerformClick())
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Search, answered with the filter's "All": the screen lists all its rows.</summary>
    Private Shared Sub SearchAll(item As ToolStripItem)
        Answer(Sub() item.PerformClick(), Function(f)
                                              If Not TypeOf f Is frmFilter Then Return False
                                              CType(f, frmFilter).cmdAll.PerformClick()
                                              Return True
                                          End Function)
    End Sub

    ''' <summary>The newest file named pattern in folder, written since started.</summary>
    Private Shared Function Newest(folder As String, pattern As String, started As Date) As String
        Return Directory.GetFiles(folder, pattern).Where(Function(x) File.GetLastWriteTime(x) >= started).OrderByDescending(Function(x) File.GetLastWriteTime(x)).First()
    End Function

    Private Shared Function Cell(file As String, sheet As String, address As String) As String
        Using s = IO.File.OpenRead(file)
            Dim ws = NPOI.SS.UserModel.WorkbookFactory.Create(s).GetSheet(sheet)
            Dim ref As New NPOI.SS.Util.CellReference(address)
            Return ws.GetRow(ref.Row).GetCell(ref.Col).ToString
        End Using
    End Function

    ''' <summary>A quotation of the outbound screen with one Debit line of charge code "C" &amp; U; returns its id.</summary>
    Private Function Quotation() As String
        Dim q = Guid.NewGuid.ToString, charge = Guid.NewGuid.ToString
        ExecParams("INSERT INTO charge (charge_id, charge_code, charge, continued) VALUES (@p0, @p1, 'Ocean freight', 1)", charge, "C" & U)
        ExecParams("INSERT INTO quotation (quotationid, quotationno, customer_id, continued, Editable, Approve) VALUES (@p0, @p1, @p2, 1, 1, 0)", q, "Q" & U, Cus)
        ExecParams("INSERT INTO outboundfreight (outboundfreightid, quotationid, customerid, itemid, currency, containertype, unitprice, quantity, debitcredit) VALUES (@p0, @p1, @p2, @p3, 'USD', '20DC', '150', '2', 'Debit')", Guid.NewGuid.ToString, q, Cus, charge)
        Return q
    End Function

    Private Shared Function Lines(q As String, side As String) As Integer
        Return CInt(Scalar("SELECT COUNT(*) FROM outboundfreight WHERE quotationid = '" & q & "' AND debitcredit = '" & side & "'"))
    End Function

    ''' <summary>Print, shown again on the menu bar, prints the current quotation (quotation joined to customer: salename is the quotation's).</summary>
    <Fact>
    Public Sub QuotationPrintShowsTheQuotationWithItsDebitLines()
        Dim q = Quotation()
        Dim f = OpenByMenu(Of frmQuotation)("OutboundToolStripMenuItem2")
        SearchAll(f.smnuSearch)
        Assert.True(f.PrintToolStripMenuItem.Visible)
        SelectRow(f.dgdPort, "quotationID", q)
        Assert.Equal("", Click(f.PrintToolStripMenuItem))
        Dim p = Application.OpenForms.OfType(Of frmPrintQuotation)().Last()
        Dim text = PrintToFile(p.CrystalReportViewer1, "ReportQuotation")
        Assert.Contains("quotationno: Q" & U, text)
        Assert.Contains("C" & U & vbTab & "Ocean freight" & vbTab & "USD", text)
        p.Close()
        f.Close()
    End Sub

    ''' <summary>ConfirmMessage answers OK or Cancel: OK deletes the selected Debit line.</summary>
    <Fact>
    Public Sub QuotationDebitLineIsDeletedOnOk()
        Dim q = Quotation()
        Dim f = OpenByMenu(Of frmQuotation)("OutboundToolStripMenuItem2")
        SearchAll(f.smnuSearch)
        SelectRow(f.dgdPort, "quotationID", q)
        Click(f.smnuEdit)
        f.dgddebitGrid.Rows(0).Selected = True
        Confirm(f.DeleteToolStripMenuItem)
        Assert.Equal(0, Lines(q, "Debit"))
        f.Close()
    End Sub

    ''' <summary>A Debit line saved on the screen asks "Copy ... to Credit Note ?"; OK adds it as a Credit line.</summary>
    <Fact>
    Public Sub QuotationDebitLineIsCopiedToCreditOnOk()
        Dim q = Quotation()
        Dim f = OpenByMenu(Of frmQuotation)("OutboundToolStripMenuItem2")
        SearchAll(f.smnuSearch)
        SelectRow(f.dgdPort, "quotationID", q)
        Click(f.smnuEdit)
        f.TabControl1.SelectedTab = f.TabPage2
        Click(f.AddToolStripMenuItem)
        f.cbocusdebit.Text = "CUS " & U
        f.cboitemdebit.Text = "C" & U
        f.txtcurrdebit.Text = "USD"
        f.txtquantitydebit.Text = "3"
        f.txtunitpricedebit.Text = "90"
        f.txtexdebit.Text = "23000"
        f.txttaxdebit.Text = "10"
        Confirm(f.cmdok_debit)
        Assert.Equal(2, Lines(q, "Debit"))
        Assert.Equal(1, Lines(q, "Credit"))
        Assert.Equal("90", Scalar("SELECT unitprice FROM outboundfreight WHERE quotationid = '" & q & "' AND debitcredit = 'Credit'"))
        f.Close()
    End Sub

    ''' <summary>Add on the Credit tab opens the Credit unit box and leaves the cancelled Debit entry's unit box locked.</summary>
    <Fact>
    Public Sub QuotationCreditLineAddAndEditLeaveTheDebitUnitLocked()
        Dim q = Quotation()
        ExecParams("INSERT INTO outboundfreight (outboundfreightid, quotationid, customerid, currency, containertype, unitprice, quantity, debitcredit) VALUES (@p0, @p1, @p2, 'USD', '20DC', '90', '1', 'Credit')", Guid.NewGuid.ToString, q, Cus)
        Dim f = OpenByMenu(Of frmQuotation)("OutboundToolStripMenuItem2")
        SearchAll(f.smnuSearch)
        SelectRow(f.dgdPort, "quotationID", q)
        Click(f.smnuEdit)
        f.TabControl1.SelectedTab = f.TabPage2
        Click(f.cmdcancel_debit)
        f.TabControl1.SelectedTab = f.TabPage3
        Assert.Equal("", Click(f.AddToolStripMenuItem1))
        Assert.True(f.txtunitcredit.Enabled)
        Assert.False(f.txtunitdebit.Enabled)
        ' Editing a credit line unlocks the credit unit box, not the debit one.
        Click(f.cmdcancel_credit)
        f.dgdCreditGrid.CurrentCell = f.dgdCreditGrid.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        Assert.Equal("", Click(f.EditToolStripMenuItem1))
        Assert.True(f.txtunitcredit.Enabled)
        Assert.False(f.txtunitdebit.Enabled)
        Answer(Sub() f.Close())
    End Sub

    ''' <summary>Quotation Logistics: a Debit line that can't be saved (no unit price, so no amount) tells the user so.</summary>
    <Fact>
    Public Sub QuotationLogisticsDebitLineThatFailsToSaveShowsTheError()
        Dim q = Quotation()
        Dim f = OpenByMenu(Of frmQuotationLogistics)("LogisticsToolStripMenuItem4")
        SearchAll(f.smnuSearch)
        SelectRow(f.dgdPort, "quotationID", q)
        Click(f.smnuEdit)
        f.TabControl1.SelectedTab = f.TabPage2
        Click(f.AddToolStripMenuItem)
        f.cbocusdebit.Text = "CUS " & U
        f.cboitemdebit.Text = "C" & U
        f.txtcurrdebit.Text = "USD"
        f.txtquantitydebit.Text = "2"
        Assert.NotEqual("", Click(f.cmdok_debit))
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM logisticsfreight WHERE quotationid = '" & q & "'")))
        Answer(Sub() f.Close())
    End Sub

    ''' <summary>Edit of a Debit line with no Os / paycheck flag still fills the invoice boxes after them.</summary>
    <Fact>
    Public Sub QuotationDebitLineWithoutFlagsFillsItsInvoiceBoxes()
        Dim q = Quotation()
        ExecParams("UPDATE outboundfreight SET ngay = '05/01/2027', ngayhoadon = @p1 WHERE quotationid = @p0", q, "INV" & U)
        Dim f = OpenByMenu(Of frmQuotation)("OutboundToolStripMenuItem2")
        SearchAll(f.smnuSearch)
        SelectRow(f.dgdPort, "quotationID", q)
        Click(f.smnuEdit)
        SelectRow(f.dgddebitGrid, "item_debit", "C" & U)
        Assert.Equal("", Click(f.EditToolStripMenuItem))
        Assert.Equal({"05/01/2027", "INV" & U}, {f.txtinvoicedebit.Text, f.txtinvoicenodebit.Text})
        Answer(Sub() f.Close())
    End Sub

    ''' <summary>Quotation Inbound: choosing a Debit customer warns of its overdue unpaid shipments, also when the
    ''' customer has an unpaid quotation line (no shipment, so no ETA).</summary>
    <Fact>
    Public Sub QuotationInboundDebitCustomerWarnsOfOverdueShipments()
        Dim ib = Guid.NewGuid.ToString
        ExecParams("UPDATE customer SET hancongno = '30' WHERE customer_id = @p0", Cus)
        ExecParams("INSERT INTO inbound (blib_id, ref, eta, continued) VALUES (@p0, @p1, '01/05/2020', 1)", ib, "R" & U)
        ExecParams("INSERT INTO inboundfreight (inboundfreightid, inboundid, quotationid, customerid, debitcredit, paycheck, price) VALUES (@p0, '{00000000-0000-0000-0000-000000000000}', @p1, @p2, 'Debit', 0, 100)", Guid.NewGuid.ToString, Guid.NewGuid.ToString, Cus)
        ExecParams("INSERT INTO inboundfreight (inboundfreightid, inboundid, customerid, debitcredit, paycheck, price) VALUES (@p0, @p1, @p2, 'Debit', 0, 200)", Guid.NewGuid.ToString, ib, Cus)
        Dim f = OpenByMenu(Of frmQuotationInbound)("InboundToolStripMenuItem2")
        Messages.Clear()
        Answer(Sub() f.cbocusdebit.Text = "CUS " & U)
        Assert.Contains(Messages, Function(m) m.Contains("R" & U & ";"))
        f.Close()
    End Sub

    ''' <summary>Quotation Inbound: a Debit line that cannot be saved (no customer chosen) says so, and nothing is stored.</summary>
    <Fact>
    Public Sub QuotationInboundDebitLineThatCannotBeSavedSaysSo()
        Dim q = Guid.NewGuid.ToString
        ExecParams("INSERT INTO quotation (quotationid, quotationno, customer_id, continued, Editable, Approve) VALUES (@p0, @p1, @p2, 1, 1, 0)", q, "QI" & U, Cus)
        Dim f = OpenByMenu(Of frmQuotationInbound)("InboundToolStripMenuItem2")
        SearchAll(f.smnuSearch)
        SelectRow(f.dgdPort, "quotationID", q)
        Click(f.smnuEdit)
        f.TabControl1.SelectedTab = f.TabPage2
        Click(f.AddToolStripMenuItem)
        f.txtcurrdebit.Text = "USD"
        f.txtquantitydebit.Text = "2"
        f.txtunitpricedebit.Text = "150"
        Assert.NotEqual("", Click(f.cmdok_debit))
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM inboundfreight WHERE quotationid = '" & q & "'")))
        Answer(Sub() f.Close())
    End Sub

    Private Function Tariff() As String
        Dim t = Guid.NewGuid.ToString
        If CInt(Scalar("SELECT COUNT(*) FROM Market WHERE MarketCode = 'AFR'")) = 0 Then ExecParams("INSERT INTO Market (Market_ID, MarketCode, Market, continued) VALUES (@p0, 'AFR', 'Africa', 1)", Guid.NewGuid.ToString)
        ExecParams("INSERT INTO FreightTariff (FreightTariffID, Market_ID, TariffREF, POL, POD, GP20, continued, Approve) " &
                   "SELECT @p0, Market_ID, @p1, 'VNSGN', 'DEHAM', '1500', 1, 0 FROM Market WHERE MarketCode = 'AFR'", t, "TR-" & U)
        Return t
    End Function

    <Fact>
    Public Sub TariffDeleteRetiresTheRowOnOk()
        Dim t = Tariff()
        Dim f = OpenByMenu(Of frmFreightTariff)("frmFreightTariff")
        f.TabControl1.SelectedTab = f.TabControl1.TabPages.Cast(Of TabPage).First(Function(p) p.Text = "AFR")
        SelectRow(f.dgdAFR, "AFRFreightTariffID", t)
        Confirm(f.DeleteToolStripMenuItem)
        Assert.Equal(False, Scalar("SELECT continued FROM FreightTariff WHERE FreightTariffID = '" & t & "'"))
        f.Close()
    End Sub

    ''' <summary>Edit fills the 40RH box from the row's RH40 (not RF40), so OK saves the 40RH rate back unchanged.</summary>
    <Fact>
    Public Sub TariffEditShowsThe40RHRateAndSavesItBack()
        Dim t = Tariff()
        ExecParams("UPDATE FreightTariff SET [Date] = @p1, DateExp = @p1, DateREF = @p1, GP40 = '', HC40 = '', HC45 = '', RF20 = '', RF40 = '900', RH40 = '950' WHERE FreightTariffID = @p0", t, #1/5/2031#)
        Dim f = OpenByMenu(Of frmFreightTariff)("frmFreightTariff")
        f.TabControl1.SelectedTab = f.TabControl1.TabPages.Cast(Of TabPage).First(Function(p) p.Text = "AFR")
        SelectRow(f.dgdAFR, "AFRFreightTariffID", t)
        Assert.Equal("", Click(f.EditToolStripMenuItem))
        Assert.Equal("950", f.AFRtxt40RH.Text)
        Assert.Equal("", Click(f.cmdAFROk))
        Assert.Equal("950", Scalar("SELECT RH40 FROM FreightTariff WHERE FreightTariffID = '" & t & "'"))
        f.Close()
    End Sub

    ''' <summary>The menu bar's Export Excel exports the grid of the tab shown.</summary>
    <Fact>
    Public Sub TariffMenuBarExportWritesTheShownMarketsGrid()
        Tariff()
        Dim f = OpenByMenu(Of frmFreightTariff)("frmFreightTariff")
        f.TabControl1.SelectedTab = f.TabControl1.TabPages.Cast(Of TabPage).First(Function(p) p.Text = "AFR")
        Dim started = Date.Now.AddSeconds(-1)
        Assert.Equal("", Click(f.mnuExportExcel))
        Dim file = Newest(Path.Combine(Path.GetTempPath(), "Excel"), "*.xls", started)
        Using s = IO.File.OpenRead(file)
            Dim ws = NPOI.SS.UserModel.WorkbookFactory.Create(s).GetSheetAt(0)
            Dim texts = Enumerable.Range(0, ws.LastRowNum + 1).SelectMany(Function(r) ws.GetRow(r).Cells.Select(Function(c) c.ToString)).ToList
            Assert.Contains("TR-" & U, texts)
        End Using
        f.Close()
    End Sub

    Private Function Service(reefer As Integer) As String
        Dim s = Guid.NewGuid.ToString
        ExecParams("INSERT INTO service (serviceid, ServiceName, Country, totaletd, remarks, reefer, continued, Editable, Approve) VALUES (@p0, @p1, 'Germany', 28, 'keep', @p2, 1, 1, 0)", s, "SVC " & U, reefer)
        Return s
    End Function

    ''' <summary>Edit reads the stored reefer flag (1 or 0, as Save writes it) and saves the service.</summary>
    <Fact>
    Public Sub ServiceEditReadsTheReeferFlagAndSaves()
        Dim s = Service(1)
        Dim f = OpenByMenu(Of frmService)("mnuShippingService")
        SearchAll(f.smnuSearch)
        SelectRow(f.dgdPort, "ServiceID", s)
        Assert.Equal("", Click(f.smnuEdit))
        Assert.True(f.chkrefeer.Checked)
        f.txtCountry.Text = "France"
        Assert.Equal("", Click(f.cmdOK))
        Assert.Equal("FRANCE", Scalar("SELECT Country FROM service WHERE serviceid = '" & s & "'"))
        Assert.Equal(1, CInt(Scalar("SELECT reefer FROM service WHERE serviceid = '" & s & "'")))
        f.Close()
    End Sub

    ''' <summary>A rate added on a service's Rate tab is stored where the rate grid and Rate Details read it ([20gp], remarks);
    ''' its Edit shows and keeps the remarks.</summary>
    <Fact>
    Public Sub ServiceRateShowsInTheRateGridAndEditKeepsItsRemarks()
        Dim s = Service(0)
        Dim f = OpenByMenu(Of frmService)("mnuShippingService")
        SearchAll(f.smnuSearch)
        SelectRow(f.dgdPort, "ServiceID", s)
        Click(f.smnuEdit)
        Click(f.AddToolStripMenuItem)
        f.TabControl1.SelectedTab = f.TabPage2
        f.txt20gp.Text = "1000"
        f.TextBox1.Text = "first " & U
        Assert.Equal("", Click(f.Button2))
        Assert.Equal("1000", f.dgdrate.Rows(0).Cells("GP20").Value)
        Assert.Equal("first " & U, f.dgdrate.Rows(0).Cells("Remarks1").Value)
        f.dgdrate.CurrentCell = f.dgdrate.Rows(0).Cells("GP20")
        Click(f.EditToolStripMenuItem)
        Assert.Equal("first " & U, f.TextBox1.Text)
        f.txt20gp.Text = "1250"
        Assert.Equal("", Click(f.Button2))
        Assert.Equal("first " & U, Scalar("SELECT remarks FROM ratedetail WHERE serviceid = '" & s & "' AND [20gp] = '1250'"))
        f.Close()
    End Sub

    ''' <summary>Rate Details: after a withdrawal that fails (its rate was removed meanwhile), the next withdrawal still works.</summary>
    <Fact>
    Public Sub RateIsWithdrawnAfterAFailedWithdrawal()
        Dim s = Service(0), gone = Guid.NewGuid.ToString, kept = Guid.NewGuid.ToString
        For Each r In {gone, kept}
            ExecParams("INSERT INTO ratedetail (ratedetailid, serviceid, indate, outdate, currency, [20gp], continued, Editable, approve) VALUES (@p0, @p1, '05/01/2031', '05/02/2031', 'USD', '1000', 1, 1, 0)", r, s)
        Next
        Dim f = OpenByMenu(Of frmRateDetail)("RateDetailsToolStripMenuItem")
        SearchAll(f.smnuSearch)
        SelectRow(f.dgdPort, "RateDetailId", gone)
        ExecParams("DELETE FROM ratedetail WHERE ratedetailid = @p0", gone)
        Confirm(f.smnuDelete)
        SelectRow(f.dgdPort, "RateDetailId", kept)
        Confirm(f.smnuDelete)
        Assert.Equal(False, Scalar("SELECT continued FROM ratedetail WHERE ratedetailid = '" & kept & "'"))
        f.Close()
    End Sub

    Private Function Proposal(table As String) As String
        Dim id = Guid.NewGuid.ToString
        ExecParams("INSERT INTO " & table & " (id, proposalno, customerid, continued) VALUES (@p0, @p1, @p2, 1)", id, "P" & U, Cus)
        Return id
    End Function

    ''' <summary>Export fills the sheet of proposal.xls that the proposal's kind opens, and saves the copy to Documents.</summary>
    Private Sub ExportsIntoItsSheet(id As String, grid As DataGridView, export As ToolStripItem, sheet As String, prefix As String)
        SelectRow(grid, "id", id)
        Dim started = Date.Now.AddSeconds(-1)
        Assert.Equal("", Click(export))
        Dim file = Newest(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), prefix & " *.xls", started)
        Assert.Equal("P" & U, Cell(file, sheet, "J8"))
        Assert.Equal("CUS " & U, Cell(file, sheet, "B9"))
    End Sub

    <Fact>
    Public Sub ProposalLclExportsIntoTheDtdLclSheet()
        Dim id = Proposal("Express_proposal_dtdLCL")
        Dim f = OpenByMenu(Of frmProposalLCL)("frmProposalLCL")
        ExportsIntoItsSheet(id, f.dgdCharge, f.ExportToolStripMenuItem, "dtd lcl", "ProposalLCL")
        f.Close()
    End Sub

    ''' <summary>A delete that fails (the proposal was removed meanwhile) leaves the next delete working.</summary>
    <Fact>
    Public Sub ProposalLclDeletesAgainAfterAFailedDelete()
        Dim gone = Proposal("Express_proposal_dtdLCL"), kept = Proposal("Express_proposal_dtdLCL")
        Dim f = OpenByMenu(Of frmProposalLCL)("frmProposalLCL")
        ExecParams("DELETE FROM Express_proposal_dtdLCL WHERE id = @p0", gone)
        SelectRow(f.dgdCharge, "id", gone)
        Confirm(f.smnuDelete)
        SelectRow(f.dgdCharge, "id", kept)
        Confirm(f.smnuDelete)
        Assert.Equal(False, Scalar("SELECT continued FROM Express_proposal_dtdLCL WHERE id = '" & kept & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ProposalOtherExportsIntoTheOtherSheet()
        Dim id = Proposal("Express_Proposal_other")
        Dim f = OpenByMenu(Of frmProposalOther)("frmProposalOther")
        ExportsIntoItsSheet(id, f.dgdCharge, f.ExportToolStripMenuItem, "other", "ProposalOther")
        f.Close()
    End Sub

    ''' <summary>The customer list is filled, so a quotation is saved with its customer.</summary>
    <Fact>
    Public Sub DalnorelQuotationIsSavedWithItsCustomer()
        Dim f = OpenByMenu(Of frmDALNOREL_Quotation)("frmDALNOREL_Quotation")
        Click(f.smnuAdd)
        f.txtNo.Text = "DQ" & U
        f.cboCus.Text = "CUS " & U
        f.txtOrigin.Text = "Ho Chi Minh"
        Assert.Equal("", Click(f.cmdOK))
        Assert.Equal(Cus, Scalar("SELECT khachhangid FROM DALNOREL_Quotation WHERE [no] = 'DQ" & U & "'").ToString)
        f.Close()
    End Sub

    ''' <summary>A rate line added on the second tab keeps what was entered and is listed in the rate grid.</summary>
    <Fact>
    Public Sub DalnorelQuotationRateLineKeepsWhatWasEntered()
        Dim q = Guid.NewGuid.ToString
        ExecParams("INSERT INTO DALNOREL_Quotation (id, [no], khachhangid, continued, Editable, Approve) VALUES (@p0, @p1, @p2, 1, 1, 0)", q, "DQ" & U, Cus)
        Dim f = OpenByMenu(Of frmDALNOREL_Quotation)("frmDALNOREL_Quotation")
        SelectRow(f.dgdNhanvien, "ID", q)
        Click(f.smnuEdit)
        Click(f.AddToolStripMenuItem)
        f.tabUpdate.SelectedTabIndex = 1
        f.txtPOL.Text = "VNSGN" : f.txtDest.Text = "Hamburg" : f.txtOceanFreightPerCBMorTON.Text = "45" : f.txtRemarks.Text = "lcl " & U
        Assert.Equal("", Click(f.cmdOKCharge))
        Dim row = f.dgdCharge.Rows(0)
        Assert.Equal({"VNSGN", "Hamburg", "45", "lcl " & U}, {"POL", "DEst", "OceanFreightPerCBMorTON", "remarksLCL"}.Select(Function(c) row.Cells(c).Value.ToString))
        f.Close()
    End Sub

    ''' <summary>A number changed in Edit is the number the quotation is saved under.</summary>
    <Fact>
    Public Sub DalnorelQuotationEditSavesTheChangedNumber()
        Dim q = Guid.NewGuid.ToString
        ExecParams("INSERT INTO DALNOREL_Quotation (id, [no], khachhangid, continued, Editable, Approve) VALUES (@p0, @p1, @p2, 1, 1, 0)", q, "DQ" & U, Cus)
        Dim f = OpenByMenu(Of frmDALNOREL_Quotation)("frmDALNOREL_Quotation")
        SelectRow(f.dgdNhanvien, "ID", q)
        Click(f.smnuEdit)
        f.txtNo.Text = "DR" & U
        Assert.Equal("", Click(f.cmdOK))
        Assert.Equal("DR" & U, Scalar("SELECT [no] FROM DALNOREL_Quotation WHERE id = '" & q & "'"))
        f.Close()
    End Sub

    ''' <summary>Approve (the grid's Approve box) approves the chosen quotation.</summary>
    <Fact>
    Public Sub DalnorelQuotationApproveApprovesTheChosenQuotation()
        Dim q = Guid.NewGuid.ToString
        ExecParams("INSERT INTO DALNOREL_Quotation (id, [no], khachhangid, continued, Editable, Approve) VALUES (@p0, @p1, @p2, 1, 1, 0)", q, "DQ" & U, Cus)
        Dim f = OpenByMenu(Of frmDALNOREL_Quotation)("frmDALNOREL_Quotation")
        SelectRow(f.dgdNhanvien, "ID", q)
        Messages.Clear()
        Answer(Sub() f.ApproveOffice())
        Assert.Empty(Messages)
        Assert.True(CBool(Scalar("SELECT Approve FROM DALNOREL_Quotation WHERE id = '" & q & "'")))
        f.Close()
    End Sub

    ''' <summary>An ICM whose check-box answers are empty shows them unticked, not the ticks of the ICM edited before.</summary>
    <Fact>
    Public Sub IcmEditShowsNoTickLeftFromTheIcmBefore()
        ExecParams("INSERT INTO ICM (icmid, customerid, icmno, continued, b1, b2) VALUES (@p0, @p1, @p2, 1, 1, 1)", Guid.NewGuid.ToString, Cus, "I1" & U)
        ExecParams("INSERT INTO ICM (icmid, customerid, icmno, continued) VALUES (@p0, @p1, @p2, 1)", Guid.NewGuid.ToString, Cus, "I2" & U)
        Dim f = OpenByMenu(Of frmICM)("frmICM")
        SelectRow(f.dgdCustomer, "icmno", "I1" & U)
        Click(f.smnuEdit)
        Assert.True(f.chkb1.Checked)
        Click(f.cmdCancel)
        SelectRow(f.dgdCustomer, "icmno", "I2" & U)
        Click(f.smnuEdit)
        Assert.Equal({False, False}, {f.chkb1.Checked, f.chkb2.Checked})
        f.Close()
    End Sub

    ''' <summary>Phiếu chi's Print > Cash Loan ALVARA prints the chosen payment on the cash-loan slip.</summary>
    <Fact>
    Public Sub CashLoanAlvaraPrintsTheChosenPayment()
        Dim id = Guid.NewGuid.ToString
        ExecParams("INSERT INTO phieuchi (Phieuchiid, sophieuchi, customer_id, ngay, currency, sotien, noidung, continued, Editable, Approve) VALUES (@p0, @p1, @p2, '12/14/2026', 'VND', 3000000, @p3, 1, 1, 0)", id, "PC" & U, Cus, "Chi " & U)
        Dim f = OpenByMenu(Of frmPhieuchi)("PhiếuChiToolStripMenuItem")
        Click(f.RefreshToolStripMenuItem)
        SelectRow(f.dgdTaxInvoice, "PhieuchiID", id)
        Assert.Equal("", Click(f.CashLoanALVARAToolStripMenuItem))
        Dim p = Application.OpenForms.OfType(Of frmPrintPhieuchiALVARA)().Last()
        ' The slip is saved in My Documents\ALVARA, as on the users' machines.
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "ALVARA")
        Directory.CreateDirectory(folder)
        Dim started = Date.Now.AddSeconds(-1)
        p.CHKHCM.Checked = True
        Assert.Equal("", Click(p.Button1))
        Assert.Equal("Chi " & U, Cell(Newest(folder, "CashLoan-*.xlsx", started), "Sheet1", "A8"))
        p.Close()
        f.Close()
    End Sub

    ''' <summary>Phiếu chi: a new payment whose number and that number with "-1" are both taken is not saved; the entries stay.</summary>
    <Fact>
    Public Sub PaymentNumberTakenWithItsSuffixIsNotSavedAgain()
        For Each n In {"PC" & U, "PC" & U & "-1"}
            ExecParams("INSERT INTO phieuchi (Phieuchiid, sophieuchi, ngay, continued) VALUES (@p0, @p1, '12/14/2026', 1)", Guid.NewGuid.ToString, n)
        Next
        Dim f = OpenByMenu(Of frmPhieuchi)("PhiếuChiToolStripMenuItem")
        Click(f.NewToolStripMenuItem)
        f.cboCustomer.Text = "CUS " & U
        f.txtSophieuchi.Text = "PC" & U
        f.cboBank.Text = "VCB"
        f.cbomethodpayment.Text = "TM"
        f.txtsotien.Text = "1000"
        Click(f.cmdOK)
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM phieuchi WHERE sophieuchi = 'PC" & U & "-1'")))
        Assert.True(f.fraUpdate.Visible)
        f.Close()
    End Sub

    ''' <summary>Phiếu chi's VCGBN and MRGBN ticks number from 1 again when the newest payment is of this month last year.</summary>
    <Fact>
    Public Sub PaymentNumberRestartsInANewYear()
        Dim d = uniqueidentifier.Getdate()
        ExecParams("INSERT INTO phieuchi (Phieuchiid, sophieuchi, stt, continued) VALUES (@p0, @p1, '99999999', 1)", Guid.NewGuid.ToString, "VCGBN-7-01" & d.ToString("MM") & d.AddYears(-1).ToString("yy"))
        Dim f = OpenByMenu(Of frmPhieuchi)("PhiếuChiToolStripMenuItem")
        f.CHKVCGBN.Checked = True
        Assert.StartsWith("VCGBN-1-", f.txtSophieuchi.Text)
        f.CHKMTGBN.Checked = True
        Assert.StartsWith("MRGBN-1-", f.txtSophieuchi.Text)
        f.Close()
    End Sub

    ''' <summary>Phiếu chi: after an approve that fails (a payment with no Approve value), the next payment is still approved.</summary>
    <Fact>
    Public Sub PaymentIsApprovedAfterAFailedApprove()
        Dim bad = Guid.NewGuid.ToString, good = Guid.NewGuid.ToString
        ExecParams("INSERT INTO phieuchi (Phieuchiid, sophieuchi, continued, Editable, Approve) VALUES (@p0, @p1, 1, 1, NULL)", bad, "PA" & U)
        ExecParams("INSERT INTO phieuchi (Phieuchiid, sophieuchi, continued, Editable, Approve) VALUES (@p0, @p1, 1, 1, 0)", good, "PB" & U)
        Dim f = OpenByMenu(Of frmPhieuchi)("PhiếuChiToolStripMenuItem")
        Click(f.RefreshToolStripMenuItem)
        SelectRow(f.dgdTaxInvoice, "PhieuchiID", bad)
        Answer(Sub() f.ApproveShipper())
        SelectRow(f.dgdTaxInvoice, "PhieuchiID", good)
        Answer(Sub() f.ApproveShipper())
        Assert.Equal(True, Scalar("SELECT Approve FROM phieuchi WHERE Phieuchiid = '" & good & "'"))
        f.Close()
    End Sub

    ''' <summary>Phiếu chi: Ctrl+X in a text box of the payment leaves the screen open.</summary>
    <Fact>
    Public Sub CutInAPaymentTextBoxLeavesTheScreenOpen()
        Dim f = OpenByMenu(Of frmPhieuchi)("PhiếuChiToolStripMenuItem")
        Click(f.NewToolStripMenuItem)
        f.txtnoidungthu.Focus()
        Dim m = Message.Create(f.txtnoidungthu.Handle, &H100, New IntPtr(Keys.X), IntPtr.Zero)
        Answer(Sub() GetType(Control).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtnoidungthu, {m, Keys.Control Or Keys.X}))
        Assert.False(f.IsDisposed)
        f.Close()
    End Sub

    ''' <summary>Phiếu chi's Print > DALNOREL prints the payee's address as the customer address.</summary>
    <Fact>
    Public Sub PaymentVoucherPrintShowsTheCustomersAddress()
        Dim id = Guid.NewGuid.ToString
        ExecParams("INSERT INTO phieuchi (Phieuchiid, sophieuchi, customer_id, ngay, currency, sotien, sotaikhoan, continued, Editable, Approve) VALUES (@p0, @p1, @p2, '12/14/2026', 'VND', 3000000, '0071000', 1, 1, 0)", id, "PC" & U, Cus)
        Dim f = OpenByMenu(Of frmPhieuchi)("PhiếuChiToolStripMenuItem")
        Click(f.RefreshToolStripMenuItem)
        SelectRow(f.dgdTaxInvoice, "PhieuchiID", id)
        Assert.Equal("", Click(f.DALNORELToolStripMenuItem))
        Dim p = Application.OpenForms.OfType(Of frmPrintPhieuchi)().Last()
        Dim report = CType(p.CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Assert.Equal("12 Le Loi", report.ReportDefinition.ReportObjects("txtdiachikhachhang").Text)
        p.Close()
        f.Close()
    End Sub

    ''' <summary>Customer Tax: the chosen customer's tax code is shown; OK saves its row, which the list shows and Delete withdraws.</summary>
    <Fact>
    Public Sub CustomerTaxIsSavedListedAndWithdrawn()
        Dim f = OpenByMenu(Of frmCustomerTax)("frmCustomerTax")
        f.cboCustomer.Text = "CUS " & U
        Assert.Equal("03" & U, f.txtTax.Text)
        f.txtSerialNO.Text = "AA/" & U
        f.txtPersonInCharge.Text = "Tran Van Minh"
        Assert.Equal("", Click(f.cmdOK))
        Click(f.cmdFilter)
        Assert.Equal(1, f.dgdShipper.RowCount)
        Assert.Equal("AA/" & U, f.dgdShipper.Rows(0).Cells("serialNo").Value)
        SelectRow(f.dgdShipper, "customer_id", Cus)
        Confirm(f.DelateToolStripMenuItem)
        Assert.Equal(False, Scalar("SELECT continued FROM CustomerTax WHERE customer_id = '" & Cus & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub InvoiceInOrOutIsApprovedFromItsGrid()
        Dim f = OpenByMenu(Of frmHoadonvaora)("frmHoadonvaora")
        Click(f.smnuAdd)
        f.txtsohoadon.Text = "H" & U : f.txttennguoi.Text = "Seller " & U : f.txtdoanhsochuathue.Text = "1000000" : f.txtthuesuat.Text = "10"
        Assert.Equal("", Click(f.cmdOk))
        Dim row = f.dgdCurrency.Rows.Cast(Of DataGridViewRow).First(Function(r) System.Convert.ToString(r.Cells("sohoadon").Value) = "H" & U)
        f.dgdCurrency.CurrentCell = row.Cells("Approve")
        Messages.Clear()
        Answer(Sub() GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.dgdCurrency, {New DataGridViewCellEventArgs(row.Cells("Approve").ColumnIndex, row.Index)}))
        Assert.Equal("", String.Join("|", Messages))
        Assert.Equal(True, Scalar("SELECT Approve FROM actualfreight WHERE sohoadon = 'H" & U & "'"))
        f.Close()
    End Sub

    ''' <summary>Balance on the range that choosing a bank sets: OK shows the bank's opening amount as the opening balance.</summary>
    <Fact>
    Public Sub BalanceShowsTheOpeningAmountOnTheRangeTheBankSets()
        Dim today = CDate(Scalar("SELECT GETDATE()")).Date
        ExecParams("INSERT INTO accountbank (accountbankid, bank, bankname, ngay, money) VALUES (@p0, 'TIENMAT-HP', 'TIENMAT-HP', @p1, 1000000)", Guid.NewGuid.ToString, today.AddDays(-2).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture))
        ExecParams("INSERT INTO phieuthu (phieuthuid, sophieuthu, bank, ngay, sotien, currency, continued) VALUES (@p0, @p1, 'TIENMAT-HP', @p2, 500000, 'VND', 1)", Guid.NewGuid.ToString, "PT" & U, today.AddDays(-1))
        Dim f = OpenByMenu(Of frmbalance)("frmbalance")
        Answer(Sub() f.cboBank.SelectedItem = "TIENMAT-HP")
        Assert.Equal("", Click(f.Button1))
        Assert.Equal({"1,000,000", "1,500,000"}, {f.TextBox1.Text, f.TextBox4.Text})
        f.Close()
    End Sub

    ''' <summary>
    ''' Balance: a receipt with no amount still moves the statement on to the next day, whose receipts are
    ''' counted; on the range that choosing a bank sets, OK shows the closing balance, today's.
    ''' </summary>
    <Fact>
    Public Sub BalanceGoesOnPastAReceiptWithNoAmountAndShowsTheClosingBalanceOfTheRangeTheBankSets()
        Dim today = CDate(Scalar("SELECT GETDATE()")).Date
        ExecParams("INSERT INTO accountbank (accountbankid, bank, bankname, ngay, money) VALUES (@p0, 'MARITIME-USD', 'MARITIME-USD', @p1, 1000000)", Guid.NewGuid.ToString, today.AddDays(-2).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture))
        ExecParams("INSERT INTO phieuthu (phieuthuid, sophieuthu, bank, ngay, currency, continued) VALUES (@p0, @p1, 'MARITIME-USD', @p2, 'VND', 1)", Guid.NewGuid.ToString, "PT0" & U, today.AddDays(-2))
        ExecParams("INSERT INTO phieuthu (phieuthuid, sophieuthu, bank, ngay, sotien, currency, continued) VALUES (@p0, @p1, 'MARITIME-USD', @p2, 500000, 'VND', 1)", Guid.NewGuid.ToString, "PT" & U, today.AddDays(-1))
        ExecParams("INSERT INTO phieuchi (Phieuchiid, sophieuchi, bank, ngay, sotien, currency, continued) VALUES (@p0, @p1, 'MARITIME-USD', @p2, 200000, 'VND', 1)", Guid.NewGuid.ToString, "PC" & U, today.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture))
        Dim f = OpenByMenu(Of frmbalance)("frmbalance")
        Answer(Sub() f.cboBank.SelectedItem = "MARITIME-USD")
        Assert.Equal(today.AddDays(-1).ToString, f.dgdStatement.Item("ngay", 2).Value)
        Assert.Equal("", Click(f.Button1))
        Assert.Equal("1,300,000", f.TextBox4.Text)
        f.Close()
    End Sub

End Class

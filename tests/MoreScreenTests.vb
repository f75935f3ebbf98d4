Imports DALNOREL

''' <summary>
''' The screens that open from the forms frmMain reaches (frmTaxInvoice, frmInbound, frmOutbound, the quotations) and
''' frmMain's Currency and Option lists: each opened the way its caller opens it and doing its job on rows made here.
''' </summary>
Public Class MoreScreenTests
    Private Shared Function OpenByMenu(Of T As Form)(item As Func(Of frmMain, ToolStripMenuItem)) As T
        Assert.True(Login())
        Dim m As New frmMain
        Messages.Clear()
        Answer(Sub() item(m).PerformClick())
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    <Fact>
    Public Sub CurrencyRateAddedIsTheOneTigiaReturns()
        Dim f = OpenByMenu(Of frmCurrency)(Function(m) m.mnuCurrency)
        Dim cur = "Z" & Unique().Substring(0, 5)
        Click(f.smnuAdd)
        f.txtCurrency.Text = cur : f.txtExchange.Text = "abc" : f.dtpUpdateTime.Value = #5/1/2024#
        Assert.Contains("exchange rate is invalid", Click(f.cmdOK))
        f.txtExchange.Text = "24500"
        Click(f.cmdOK)
        Assert.Equal(24500.0, tigia(cur, "5/10/2024"))
        SelectRow(f.dgdCurrency, "currency", cur)
        Click(f.smnuEdit)
        f.txtExchange.Text = "24600"
        Click(f.cmdOK)
        Assert.Equal(24600.0, tigia(cur, "5/10/2024"))
        ' An approved rate is kept as it is.
        SelectRow(f.dgdCurrency, "currency", cur)
        Click(f.smnuApprove)
        SelectRow(f.dgdCurrency, "currency", cur)
        Assert.Contains("access rigth", Click(f.smnuDelete))
        Click(f.smnuApprove)
        SelectRow(f.dgdCurrency, "currency", cur)
        Confirm(f.smnuDelete)
        Assert.Equal(0.0, tigia(cur, "5/10/2024"))
        f.Close()
    End Sub

    <Fact>
    Public Sub OptionSavedIsTheValueTheProgramReads()
        Dim f = OpenByMenu(Of frmOption)(Function(m) m.mnuOption)
        Dim u = Unique()
        Click(f.smnuAdd)
        f.txtfrmName.Text = "frm" & u : f.txtDepartment.Text = "ALL" : f.txtOptionName.Text = "Name" : f.txtOptionValue.Text = "V1"
        Assert.Contains("option code is invalid", Click(f.cmdOK))
        f.txtOptionCode.Text = "Code"
        Click(f.cmdOK)
        Assert.Equal("V1", getOptionValue("frm" & u, "ALL", "Code", "Name", ""))
        f.txtFind.Text = "frm" & u
        Click(f.cmdFind)
        Assert.Equal(1, f.dgdOption.RowCount)
        Click(f.smnuEdit)
        f.txtOptionValue.Text = "V2" : f.chkContinued.Checked = False
        Click(f.cmdOK)
        Assert.Equal("V2", getOptionValue("frm" & u, "ALL", "Code", "Name", ""))
        Assert.False(CBool(Scalar("SELECT continued FROM [Option] WHERE frmName = 'frm" & u & "'")))
        f.Close()
    End Sub

    ''' <summary>A closed inbound file with one container and two charges, one shown on the arrival notice; frmInbound open on it.</summary>
    Private Shared Function OpenInbound(u As String) As frmInbound
        Assert.True(Login())
        Dim ib = Guid.NewGuid, item = Guid.NewGuid
        ExecParams("INSERT INTO inbound (blib_id, ref, hbl, mbl, shipper, consignee, vessel, voyage, pol, pod, eta, closefile, continued) VALUES (@p0, @p1, @p2, 'M1', 'Shipper Ltd', @p3, 'EVER ACE', '012E', 'SHANGHAI', 'CAT LAI', '2024-06-03', 'True', 1)", ib, "R" & u, "H" & u, "Consignee " & u)
        ExecParams("INSERT INTO containerrepair (inboundid, containerno, containertype, seal, sokg, sokhoi, sokien, type) VALUES (@p0, @p1, '40HC', 'S1', 1200.5, 20, 30, 'CTNS')", ib, "CONT" & u)
        ExecParams("INSERT INTO charge (charge_id, charge_code, charge, continued) VALUES (@p0, @p1, 'THC', 1)", item, "T" & u)
        ExecParams("INSERT INTO inboundfreight (inboundfreightid, inboundid, itemid, debitcredit, currency, unitprice, quantity, price, showarrival) VALUES (@p0, @p1, @p2, 'Debit', 'USD', '120', '1', 120, 1)", Guid.NewGuid, ib, item)
        ExecParams("INSERT INTO inboundfreight (inboundfreightid, inboundid, itemid, debitcredit, currency, unitprice, quantity, price, showarrival) VALUES (@p0, @p1, NULL, 'Debit', 'USD', '77', '1', 77, 0)", Guid.NewGuid, ib)
        For Each openForm In Application.OpenForms.OfType(Of frmInbound)().ToList
            openForm.Close()
        Next
        Dim f = OpenByMenu(Of frmInbound)(Function(m) m.DocumentToolStripMenuItem)
        SelectRow(f.dgdHBL, "REF", "R" & u)
        Return f
    End Function

    ''' <summary>Clicks item of frmInbound, which shows form T modally, and gives back what its report writes to file.</summary>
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

    <Fact>
    Public Sub ArrivalNoticePrintsTheBillAndItsShownCharges()
        Dim u = Unique()
        Dim f = OpenInbound(u)
        Dim text = PrintModal(Of frmPrintArrival)(f.ArriToolStripMenuItem, "ReportArrival")
        Assert.Contains("Consignee: Consignee " & u, text)
        Assert.Contains("CONT" & u & " / 40HC / S1", text)
        Assert.Contains("Gross: 1,200.500 KGS", text)
        Assert.Contains("ETA: 03/06/2024", text)
        Assert.Contains("T" & u & vbTab & "THC" & vbTab & "USD" & vbTab & "120", text)
        Assert.DoesNotContain(vbTab & "77", text)
        f.Close()
    End Sub

    <Fact>
    Public Sub DeliveryOrderPrintsTheContainersToRelease()
        Dim u = Unique()
        Dim f = OpenInbound(u)
        Dim text = PrintModal(Of frmPrintDO)(f.DOToolStripMenuItem, "ReportDeliveryOrderData")
        Assert.Contains("HBL: H" & u, text)
        Assert.Contains("DeliverTo: Consignee " & u, text)
        Assert.Contains("CONT" & u & vbTab & "40HC" & vbTab & "S1" & vbTab & "30" & vbTab & "CTNS", text)
        f.Close()
    End Sub

    ''' <summary>A customer with two invoices dated in February 2033 (one cancelled), two lines each; frmTaxInvoice open on the first.</summary>
    Private Shared Function OpenInvoices(u As String) As frmTaxInvoice
        Assert.True(Login())
        Dim cus = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, englishname, taxcode, address, continued) VALUES (@p0, @p1, @p1, '0301234567', '1 Le Loi', 1)", cus, "Buyer " & u)
        For i = 1 To 2
            Dim inv = Guid.NewGuid
            ExecParams("INSERT INTO taxinvoice (taxinvoiceid, customer_id, serialno, invoiceno, dateinvoice, huy, continued) VALUES (@p0, @p1, 'AA/33', @p2, @p3, @p4, 1)", inv, cus, "I" & i & u, "02/0" & i & "/2033", i = 2)
            For j = 1 To 2
                ExecParams("INSERT INTO taxdetail (taxdetailid, taxinvoiceid, stt, items, quantity, unitprice, currency, exchangeRate, pricebantruocthue, taxpriceban, priceban, continued) VALUES (@p0, @p1, @p2, @p3, 1, @p4, 'VND', 1, @p4, @p5, @p6, 1)",
                           Guid.NewGuid, inv, CStr(j), "ITEM" & j & " " & u, 1000000 * j, 100000 * j, 1100000 * j)
            Next
        Next
        For Each openForm In Application.OpenForms.OfType(Of frmTaxInvoice)().ToList
            openForm.Close()
        Next
        Dim f = OpenByMenu(Of frmTaxInvoice)(Function(m) m.TaxInvoiceToolStripMenuItem)
        Click(f.RefreshToolStripMenuItem)
        SelectRow(f.dgdTaxInvoice, "InvoiceNo", "I1" & u)
        Return f
    End Function

    <Fact>
    Public Sub AttachListPrintsEveryLineOfTheInvoice()
        Dim u = Unique()
        Dim f = OpenInvoices(u)
        Click(f.AttachListToolStripMenuItem)
        Dim p = Application.OpenForms.OfType(Of frmPrintVAT_Attach)().Single()
        Dim text = PrintToFile(p.CrystalReportViewer1, "ReportVATAttach")
        Assert.Contains("txtsohoadon: I1" & u, text)
        Assert.Contains("txttenkhachhang: Buyer " & u, text)
        Assert.Contains("1" & vbTab & "ITEM1 " & u, text)
        Assert.Contains("2" & vbTab & "ITEM2 " & u, text)
        Assert.Contains("txtTongcongtienthanhtoan: 3,300,000", text)
        p.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub TaxReportListsTheInvoicesOfThePeriod()
        Dim u = Unique()
        Dim f = OpenInvoices(u)
        Click(f.BáoCáoThuếToolStripMenuItem)
        Dim r = Application.OpenForms.OfType(Of frmBaocaoThue)().Single()
        r.dtpFrom.Value = #2/1/2033# : r.dtpTo.Value = #2/1/2033#
        Assert.Equal("", Click(r.cmdView))
        Assert.Equal(3000000.0, r.oTable.Select("invoiceno = 'I1" & u & "'").Single()("truocthue"))
        Assert.Empty(r.oTable.Select("invoiceno = 'I2" & u & "'"))
        r.dtpTo.Value = #2/28/2033#
        Click(r.cmdView)
        Dim cancelled = r.oTable.Select("invoiceno = 'I2" & u & "'").Single()
        Assert.Equal("Hủy", cancelled("huy"))
        Assert.Equal(0.0, cancelled("tongcong"))
        Assert.Contains("txtTuNgay: 01/02/2033", PrintToFile(r.CrystalReportViewer1, "ReportBaocaoThue"))
        r.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub InvoiceStatisticsCountTheCustomersInvoices()
        Dim u = Unique()
        Dim f = OpenInvoices(u)
        Click(f.StaticiToolStripMenuItem)
        Dim s = Application.OpenForms.OfType(Of frmInvoiceStatistics)().Single()
        s.dtpFrom.Value = #2/1/2033# : s.dtpTo.Value = #2/28/2033#
        Click(s.cmdView)
        Dim row = s.oTable.Select("company = 'Buyer " & u & "'").Single()
        Assert.Equal(2, row("invoices"))
        Assert.Equal(1, row("cancelled"))
        Assert.Equal(3300000.0, row("tongcong"))
        Assert.Equal("TOTAL", s.oTable.Rows(s.oTable.Rows.Count - 1)("company"))
        s.Close()
        f.Close()
    End Sub

    ''' <summary>Tax Invoice › New, Inbound: a bill number typed key by key is looked up once it is whole, with no "check the bill" box on the way.</summary>
    <Fact>
    Public Sub BillNumberTypedKeyByKeyIsLookedUpOnceWhole()
        Dim u = Unique(), bill = "HB" & u
        Dim f = OpenByMenu(Of frmTaxInvoice)(Function(m) m.TaxInvoiceToolStripMenuItem)
        ExecParams("INSERT INTO inbound (blib_id, ref, hbl, mbl, vessel, voyage, continued) VALUES (@p0, @p1, @p2, @p3, 'VESSEL', 'V1', 1)", Guid.NewGuid, "R" & u, bill, "M" & u)
        Click(f.NewToolStripMenuItem)
        f.RadioIn.Checked = True
        Messages.Clear()
        Answer(Sub()
                   For i = 1 To bill.Length
                       f.cbobillnumber.Text = bill.Substring(0, i)
                   Next
               End Sub)
        Assert.Empty(Messages)
        Assert.Equal("VESSEL/V1", f.txtvesselvoy.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub QuotationPrintsItsTermsAndRates()
        Assert.True(Login())
        Dim u = Unique()
        Dim q = Guid.NewGuid
        ExecParams("INSERT INTO DALNOREL_Quotation (id, [no], origin, Destination, item, [20dc], [40hc], continued) VALUES (@p0, @p1, 'HCM', 'LA', 'OF', '1200', '2100', 1)", q, "Q" & u)
        ExecParams("INSERT INTO DALNOREL_QuotationDetails (id, quotationid) VALUES (@p0, @p1)", Guid.NewGuid, q)
        Dim f = OpenByMenu(Of frmDALNOREL_Quotation)(Function(m) MenuItem(m.MainMenu1.Items, "frmDALNOREL_Quotation"))
        SelectRow(f.dgdNhanvien, "no", "Q" & u)
        Click(f.PrintToolStripMenuItem)
        Dim p = Application.OpenForms.OfType(Of frmPrintQuotation)().Single()
        Dim text = PrintToFile(p.CrystalReportViewer1, "ReportQuotation")
        Assert.Contains("quotationno: Q" & u, text)
        Assert.Contains("Destination: LA", text)
        Assert.Contains("Q" & u & vbTab & "OF" & vbTab & vbTab & "1200", text)
        p.Close()
        f.Close()
    End Sub

    ''' <summary>An edit first copies the record into history (copyHistory, as the edits of frmOutbound, frmInbound ... do).</summary>
    <Fact>
    Public Sub HistoryShowsTheCopyAnEditWrote()
        Dim u = Unique()
        Dim f = OpenInvoices(u)
        Dim id = f.dgdTaxInvoice.CurrentRow.Cells("TaxInvoiceID").Value.ToString
        copyHistory("taxinvoice", "taxinvoiceid", id)
        ExecParams("UPDATE taxinvoice SET invoiceno = @p0 WHERE taxinvoiceid = @p1", "NEW" & u, id)
        Click(f.ViewHistoryToolStripMenuItem)
        Dim h = Application.OpenForms.OfType(Of frmViewHistory)().Single()
        Assert.Equal(1, h.oTable.Rows.Count)
        Assert.Equal("taxinvoice", h.oTable.Rows(0)("TableName"))
        Dim fields = CType(h.dgdRecord.DataSource, DataTable)
        Assert.Equal("I1" & u, fields.Select("Field = 'invoiceno'").Single()("Value"))
        h.Close()
        f.Close()
    End Sub
End Class

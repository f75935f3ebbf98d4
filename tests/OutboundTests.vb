Imports DALNOREL

''' <summary>
''' Processing > Outbound: freight charge lines and their debit note, the tracking list, the booking's ALVARA
''' print, Input Bill Number (frmInputOutbound), the bill prints that ask for the bill they print, and the master bill
''' list (frmListBaseMaster) with its search (frmFilterBaseMaster).
''' </summary>
Public Class OutboundTests
    Public Sub New()
        Assert.True(Login())
        ctrFrmMain = Main
        Messages.Clear()
    End Sub

    ''' <summary>Clicks frmMain's item and gives back the form of type T it opened, new.</summary>
    Private Shared Function Open(Of T As Form)(itemName As String) As T
        For Each old In Application.OpenForms.OfType(Of T)().ToList()
            old.Close()
        Next
        Answer(Sub() MenuItem(Main.MainMenu1.Items, itemName).PerformClick())
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>Clicks item while each input box it asks is answered with the next of answers.</summary>
    Private Shared Sub Ask(itemName As String, ParamArray answers As String())
        Dim n = 0
        Answer(Sub() MenuItem(Main.MainMenu1.Items, itemName).PerformClick(),
               Function(f)
                   Dim box = f.Controls.OfType(Of TextBox)().FirstOrDefault()
                   If box Is Nothing OrElse n >= answers.Length OrElse Not f.Visible Then Return False
                   box.Text = answers(n) : n += 1
                   f.Controls.OfType(Of Button)().Single(Function(b) b.Text = "OK").PerformClick()
                   Return True
               End Function)
    End Sub

    Private Shared Sub Pick(combo As ComboBox, text As String)
        combo.SelectedIndex = combo.Items.Cast(Of Object).ToList.FindIndex(Function(i) i.ToString = text)
    End Sub

    Private Shared Function ViewerText(f As Form) As String
        Dim all As Func(Of Control, IEnumerable(Of Control)) = Function(c) c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(all(k)))
        Return all(f).OfType(Of TextBox)().First(Function(t) t.Multiline AndAlso t.ReadOnly).Text
    End Function

    Private Shared Function Customer(u As String) As String
        Dim id = Guid.NewGuid.ToString
        ExecParams("INSERT INTO customer (customer_id, company, Customer_Code, Tel, continued) VALUES (@p0, @p1, @p2, '111', 1)", id, "Cus " & u, "C" & u)
        Return id
    End Function

    Private Shared Function Booking(u As String, cus As String) As String
        Dim id = Guid.NewGuid.ToString
        ExecParams("INSERT INTO ContainerOutboundNotify (ContainerOutBoundNotifyId, BookingNo, fileno, BookingDate, customer_id, carrier, VoyNo, etd, fcllcl, BC, Wait, continued, Editable, Approve) " &
                   "VALUES (@p0, @p1, '1', @p2, @p3, 'EVER ALPHA', 'V101', @p2, 'FCL', 'OK', '0', 1, 1, 0)", id, "BK" & u, Today, cus)
        Return id
    End Function

    <Fact>
    Public Sub FreightChargeLineIsSavedOnTheChosenHouseBill()
        Dim u = Unique(), bill = Guid.NewGuid.ToString
        Customer(u)
        ExecParams("INSERT INTO charge (charge_id, charge_code, charge, continued) VALUES (@p0, @p1, 'Freight', 1)", Guid.NewGuid.ToString, "F" & u)
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, continued) VALUES (@p0, @p1, 1)", bill, "HB" & u)
        Dim f = Open(Of frmHandlingOutbound)("frmHandlingOutbound")
        Answer(Sub() f.smnuAdd.PerformClick())
        Pick(f.cbobillmaster, "HB" & u) : Pick(f.cboagencyname, "Cus " & u) : Pick(f.cbocharge, "F" & u)
        f.txtPriceDebitTruocthue.Text = "120" : f.txtPrice.Text = "120" : f.txtpricecredit.Text = "0"
        Answer(Sub() f.cmdOK.PerformClick())
        Assert.Equal(120.0, CDbl(ScalarParams("SELECT h.pricedebit FROM handlingoutbound h INNER JOIN billoflading_house b ON b.blh_id = h.bl_id WHERE b.blh_no = @p0", "HB" & u)))
        f.Close()
    End Sub

    <Fact>
    Public Sub DebitNotePrintsForABookingWithNoDestination()
        Dim u = Unique(), cus = Customer(u), bill = Guid.NewGuid.ToString
        Dim bk = Booking(u, cus)
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, ContainerOutBoundNotifyId, continued) VALUES (@p0, @p1, @p2, 1)", bill, "HB" & u, bk)
        ExecParams("INSERT INTO handlingoutbound (bl_id, agencyname, customerid, charge_code, pricedebit, pricecredit, currency, checkprint, continued) VALUES (@p0, @p1, @p2, 'OF', 300, 0, 'USD', 1, 1)", bill, "Cus " & u, cus)
        ' Another agency whose name holds this customer's name has a charge on the same bill; it is not on this customer's note.
        ExecParams("INSERT INTO handlingoutbound (bl_id, agencyname, charge_code, pricedebit, pricecredit, currency, checkprint, continued) VALUES (@p0, @p1, 'OF', 50, 0, 'USD', 1, 1)", bill, "Cus " & u & " Logistics")
        Dim f = Open(Of frmHandlingOutbound)("frmHandlingOutbound")
        Answer(Sub() f.FindLOTToolStripMenuItem.PerformClick())
        f.cboLOT.Text = "BK" & u
        Answer(Sub() f.cmdSLot.PerformClick())
        f.dgdPort.CurrentCell = f.dgdPort.Rows(0).Cells("BL_No") : f.dgdPort.Rows(0).Selected = True
        Answer(Sub() f.DebitToolStripMenuItem.PerformClick())
        Dim text As String = ""
        Answer(Sub() f.cmdInDebit.PerformClick(), Function(d)
                                                      If TypeOf d Is frmRPTDebitCreditcus Then text = ViewerText(d) : d.Close()
                                                      Return text <> ""
                                                  End Function)
        Assert.DoesNotContain(Messages, Function(m) m.Contains("DBNull"))
        Assert.Contains("MESSRS: Cus " & u, text)
        Assert.Contains("txtsumsale: 300.00 (USD)" & vbLf, text.Replace(vbCr, ""))
        text = ""
        Answer(Sub() f.cmdOKDebit1.PerformClick(), Function(d)
                                                       If TypeOf d Is frmRPTDebitCreditcus Then text = ViewerText(d) : d.Close()
                                                       Return text <> ""
                                                   End Function)
        Assert.Contains("txtsumsale: 300.00 (USD)" & vbLf, text.Replace(vbCr, ""))
        f.Close()
    End Sub

    ''' <summary>Cấn trừ theo Bill prints a charge line that has no remarks with its charge code.</summary>
    <Fact>
    Public Sub OffsetByBillShowsTheChargeCodeOfALineWithNoRemarks()
        Dim u = Unique(), cus = Customer(u), bill = Guid.NewGuid.ToString
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, ContainerOutBoundNotifyId, continued) VALUES (@p0, @p1, @p2, 1)", bill, "HB" & u, Booking(u, cus))
        ExecParams("INSERT INTO handlingoutbound (bl_id, agencyname, customerid, charge_code, pricedebit, pricecredit, currency, checkprint, continued) VALUES (@p0, @p1, @p2, 'OF', 300, 0, 'USD', 1, 1)", bill, "Cus " & u, cus)
        Dim f = Open(Of frmHandlingOutbound)("frmHandlingOutbound")
        Answer(Sub() f.FindLOTToolStripMenuItem.PerformClick())
        f.cboLOT.Text = "BK" & u
        Answer(Sub() f.cmdSLot.PerformClick())
        SelectRow(f.dgdPort, "BL_No", "HB" & u)
        Answer(Sub() f.CấnTrừDebitCreditTheoBillToolStripMenuItem.PerformClick())
        Messages.Clear()
        Dim text As String = "", code As String = ""
        Answer(Sub() f.Button2.PerformClick(), Function(d)
                                                   If TypeOf d Is frmRPTCanTruTheoBill Then
                                                       text = ViewerText(d)
                                                       Dim all As Func(Of Control, IEnumerable(Of Control)) = Function(c) c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(all(k)))
                                                       code = all(d).OfType(Of DataGridView)().First().Rows(0).Cells("charge_code").Value.ToString
                                                       d.Close()
                                                   End If
                                                   Return text <> ""
                                               End Function)
        Assert.Empty(Messages)
        Assert.Contains("Due to Company name : 300.00 USD", text)
        Assert.Equal("OF()", code)
        f.Close()
    End Sub

    ''' <summary>The debit note of a house bill that is on no booking (so no voyage or destination) is shown, not stopped by the empty destination.</summary>
    <Fact>
    Public Sub DebitNotePrintsForABillOnNoBooking()
        Dim u = Unique()
        Customer(u)
        ExecParams("INSERT INTO charge (charge_id, charge_code, charge, continued) VALUES (@p0, @p1, 'Freight', 1)", Guid.NewGuid.ToString, "F" & u)
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, continued) VALUES (@p0, @p1, 1)", Guid.NewGuid.ToString, "HB" & u)
        Dim f = Open(Of frmHandlingOutbound)("frmHandlingOutbound")
        Answer(Sub() f.smnuAdd.PerformClick())
        Pick(f.cbobillmaster, "HB" & u) : Pick(f.cboagencyname, "Cus " & u) : Pick(f.cbocharge, "F" & u)
        f.txtPriceDebitTruocthue.Text = "120" : f.txtPrice.Text = "120" : f.txtpricecredit.Text = "0" : f.chkprint.Checked = True
        Answer(Sub() f.cmdOK.PerformClick())
        SelectRow(f.dgdPort, "BL_No", "HB" & u)
        Answer(Sub() f.DebitToolStripMenuItem.PerformClick())
        Dim text As String = ""
        Answer(Sub() f.cmdInDebit.PerformClick(), Function(d)
                                                      If TypeOf d Is frmRPTDebitCreditcus Then text = ViewerText(d) : d.Close()
                                                      Return text <> ""
                                                  End Function)
        Assert.Empty(Messages)
        Assert.Contains("MESSRS: Cus " & u, text)
        f.Close()
    End Sub

    ''' <summary>The credit note of a house bill that is on no booking (so no voyage or destination) is shown, not stopped by the empty destination.</summary>
    <Fact>
    Public Sub CreditNotePrintsForABillOnNoBooking()
        Dim u = Unique()
        Customer(u)
        ExecParams("INSERT INTO charge (charge_id, charge_code, charge, continued) VALUES (@p0, @p1, 'Freight', 1)", Guid.NewGuid.ToString, "F" & u)
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, continued) VALUES (@p0, @p1, 1)", Guid.NewGuid.ToString, "HB" & u)
        Dim f = Open(Of frmHandlingOutbound)("frmHandlingOutbound")
        Answer(Sub() f.smnuAdd.PerformClick())
        Pick(f.cbobillmaster, "HB" & u) : Pick(f.cboagencyname, "Cus " & u) : Pick(f.cbocharge, "F" & u)
        f.txtPriceDebitTruocthue.Text = "0" : f.txtPrice.Text = "0" : f.txtpricecredit.Text = "80" : f.chkprint.Checked = True
        Answer(Sub() f.cmdOK.PerformClick())
        ' Another agency whose name holds this customer's name has a credit on the same bill; it is not on this customer's note.
        ExecParams("INSERT INTO handlingoutbound (bl_id, agencyname, charge_code, pricedebit, pricecredit, currency, checkprint, continued) SELECT blh_id, @p1, @p2, 0, 50, 'USD', 1, 1 FROM billoflading_house WHERE blh_no = @p0", "HB" & u, "Cus " & u & " Logistics", "F" & u)
        SelectRow(f.dgdPort, "BL_No", "HB" & u)
        Answer(Sub() f.CreditToolStripMenuItem.PerformClick())
        Dim text As String = ""
        Answer(Sub() f.cmdInCredit.PerformClick(), Function(d)
                                                       If TypeOf d Is frmRPTDebitCreditcusCredit Then text = ViewerText(d) : d.Close()
                                                       Return text <> ""
                                                   End Function)
        Assert.Empty(Messages)
        Assert.Contains("MESSRS: Cus " & u, text)
        Assert.Contains("txtsumsale: 80.00 (USD)" & vbLf, text.Replace(vbCr, ""))
        f.Close()
    End Sub

    ''' <summary>Auto writes a credit and a debit line per sale price of the bill's booking, the first time and again when confirmed; every line takes the price's tax and the bill's filing type.</summary>
    <Fact>
    Public Sub AutoDebitCreditLinesTakeTheTaxAndTheFilingType()
        Dim u = Unique(), bill = Guid.NewGuid.ToString, bk = Booking(u, Customer(u))
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, ContainerOutBoundNotifyId, mf_filing_type, continued) VALUES (@p0, @p1, @p2, 'AMS', 1)", bill, "HB" & u, bk)
        ExecParams("INSERT INTO freightsale (ContainerOutBoundNotifyId, continued, chargecode, unit, freight, freightsale, tax, note, note1) VALUES (@p0, 1, 'OF', 'USD', '1000', '1200', 10, @p1, 'S01')", bk, "Cus " & u)
        Dim f = Open(Of frmHandlingOutbound)("frmHandlingOutbound")
        Answer(Sub() f.smnuAdd.PerformClick())
        f.cboBooking.Text = "BK" & u
        Answer(Sub() f.cmdView.PerformClick())
        Pick(f.cbobillmaster, "HB" & u) : Pick(f.cboCus, "Cus " & u & " - S01") : f.chkA1.Checked = True
        Answer(Sub() f.cmdAuto.PerformClick())
        Confirm(f.cmdAuto)
        Dim lines = ReadParams("SELECT h.tax, h.mf_filing_type FROM handlingoutbound h INNER JOIN billoflading_house b ON b.blh_id = h.bl_id WHERE b.blh_no = @p0", "HB" & u)
        Assert.Equal(4, lines.Rows.Count)
        For Each r As DataRow In lines.Rows
            Assert.Equal("10|AMS", r(0).ToString & "|" & r(1).ToString)
        Next
        f.Close()
    End Sub

    ''' <summary>Cấn trừ theo LOT on a line whose bill has since left its booking is refused, not shown with the booking seen before.</summary>
    <Fact>
    Public Sub OffsetByLotRefusesABillNoLongerOnABooking()
        Dim u = Unique(), cus = Customer(u), bill = Guid.NewGuid.ToString
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, ContainerOutBoundNotifyId, continued) VALUES (@p0, @p1, @p2, 1)", bill, "HB" & u, Booking(u, cus))
        ExecParams("INSERT INTO handlingoutbound (bl_id, agencyname, customerid, charge_code, pricedebit, pricecredit, currency, checkprint, continued) VALUES (@p0, @p1, @p2, 'OF', 300, 0, 'USD', 1, 1)", bill, "Cus " & u, cus)
        Dim f = Open(Of frmHandlingOutbound)("frmHandlingOutbound")
        Answer(Sub() f.FindLOTToolStripMenuItem.PerformClick())
        f.cboLOT.Text = "BK" & u
        Answer(Sub() f.cmdSLot.PerformClick())
        SelectRow(f.dgdPort, "BL_No", "HB" & u)
        Answer(Sub() f.CấnTrừDebitCreditTheoLOTBoookingToolStripMenuItem.PerformClick())
        Assert.True(f.GroupBoxInCantruTheoLOT.Visible)
        Answer(Sub() f.Button3.PerformClick())
        ExecParams("UPDATE billoflading_house SET ContainerOutBoundNotifyId = NULL WHERE blh_id = @p0", bill)
        Assert.Contains("LOT/Booking", Click(f.CấnTrừDebitCreditTheoLOTBoookingToolStripMenuItem))
        Assert.False(f.GroupBoxInCantruTheoLOT.Visible)
        f.Close()
    End Sub

    ''' <summary>Freight Charges Outbound saves a credit line whose debit, worked out from a price of 0, shows 0.00.</summary>
    <Fact>
    Public Sub HandlingFeeSavesACreditLineWhoseDebitShowsZero()
        Dim u = Unique()
        Customer(u)
        ExecParams("INSERT INTO charge (charge_id, charge_code, charge, continued) VALUES (@p0, @p1, 'Handling', 1)", Guid.NewGuid.ToString, "T" & u)
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, continued) VALUES (@p0, @p1, 1)", Guid.NewGuid.ToString, "HB" & u)
        Dim f = Open(Of frmHandlingOutbound_new)("HandlingFeeToolStripMenuItem")
        Answer(Sub() f.smnuAdd.PerformClick())
        Pick(f.cbobillmaster, "HB" & u) : Pick(f.cboagencyname, "Cus " & u) : Pick(f.cbocharge, "T" & u)
        f.txtngay.Text = "12/15/2026" : f.txtQuantity.Text = "1" : f.txtTaxPricedebit.Text = "0" : f.txtTaxPriceCredit.Text = "0"
        f.txtPriceDebitTruocthue.Text = "5" : f.txtPriceDebitTruocthue.Text = "0" : f.txtPriceCreditTruocThue.Text = "80"
        Assert.Equal("0.00", f.txtPrice.Text)
        Answer(Sub() f.cmdOK.PerformClick())
        Assert.Equal(80.0, CDbl(ScalarParams("SELECT h.pricecredit FROM handlingoutbound h INNER JOIN billoflading_house b ON b.blh_id = h.bl_id WHERE b.blh_no = @p0", "HB" & u)))
        f.Close()
    End Sub

    ''' <summary>Freight Charges Outbound's Auto posts the notes of two bills, on any day of the month, dated that day and, with no house bill added between, under different numbers.</summary>
    <Fact>
    Public Sub HandlingFeeAutoDatesTheNotesAndNumbersEachBillApart()
        Dim u = Unique(), cus = Customer(u)
        For Each b In {"HB" & u, "HC" & u}
            Dim bill = Guid.NewGuid.ToString
            ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, continued) VALUES (@p0, @p1, 1)", bill, b)
            ExecParams("INSERT INTO freight_charge_ob (blh_id, items, currency, quantity, CustomerIDcredit, pricebuytruocthue, taxpricebuy, pricebuy, notebuy, CustomerIDdebit, pricebantruocthue, taxpriceban, priceban, noteban, continued) " &
                       "VALUES (@p0, 'OF', 'USD', 1, @p1, 80, 0, 80, @p2, @p1, 100, 0, 100, @p2, 1)", bill, cus, "Cus " & u)
        Next
        Dim f = Open(Of frmHandlingOutbound_new)("HandlingFeeToolStripMenuItem")
        For Each b In {"HB" & u, "HC" & u}
            Answer(Sub() f.smnuAdd.PerformClick())
            Pick(f.cbobillmaster, b)
            Answer(Sub() f.cmdAuto.PerformClick())
        Next
        Dim today = CDate(Scalar("SELECT GETDATE()")).Date
        Assert.Equal({today, today}, {"HB" & u, "HC" & u}.Select(Function(b) CDate(ScalarParams("SELECT h.ngay FROM handlingoutbound h INNER JOIN billoflading_house b ON b.blh_id = h.bl_id WHERE b.blh_no = @p0 AND h.pricedebit <> 0", b)).Date).ToArray)
        Dim nos = {"HB" & u, "HC" & u}.Select(Function(b) ScalarParams("SELECT h.[no] FROM handlingoutbound h INNER JOIN billoflading_house b ON b.blh_id = h.bl_id WHERE b.blh_no = @p0 AND h.pricedebit <> 0", b).ToString).ToArray
        Assert.StartsWith("DNOUT", nos(0))
        Assert.NotEqual(nos(0), nos(1))
        f.Close()
    End Sub

    ''' <summary>A user given the rights of Freight &amp; Charges (Outbound), and of no other screen, adds a line on Freight Charges Outbound.</summary>
    <Fact>
    Public Sub HandlingFeeAddTakesTheOutboundRights()
        Dim usr = "ho" & Unique().ToLower
        ExecParams("EXEC sp_addlogin @p0, @p1", usr, "pw")
        ExecParams("INSERT INTO UserList (Usr, UsrID, Name, Department, Discontinued) VALUES (@p0, @p0, @p0, 'Management', 0)", usr)
        ExecParams("INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, Discontinued) VALUES (@p0, 'frmHandlingOutbound', 1, 1, 1, 1, 0)", usr)
        Try
            Assert.True(Login(usr, "pw"))
            Dim f = Open(Of frmHandlingOutbound_new)("HandlingFeeToolStripMenuItem")
            Assert.Equal("", Click(f.smnuAdd))
            Assert.True(f.fraUpdate.Visible)
            Answer(Sub() f.Close())
        Finally
            Assert.True(Login()) ' back to dbo for the tests after
        End Try
    End Sub

    <Fact>
    Public Sub TrackingListsOutboundAndInboundContainers()
        Dim u = Unique(), ob = Guid.NewGuid.ToString, ib = Guid.NewGuid.ToString
        ExecParams("INSERT INTO outbound (blob_id, hblhawb, continued) VALUES (@p0, @p1, 1)", ob, "HB" & u)
        ExecParams("INSERT INTO containertype (outboundid, containerno) VALUES (@p0, @p1)", ob, "OUT" & u)
        ExecParams("INSERT INTO inbound (blib_id) VALUES (@p0)", ib)
        ExecParams("INSERT INTO containerrepair (inboundid, containerno) VALUES (@p0, @p1)", ib, "IN" & u)
        Dim f = Open(Of frmtracking)("frmtracking")
        Dim items = f.textbox1.Items.Cast(Of Object).Select(Function(i) i.ToString).ToList
        Assert.Contains("OUT" & u, items)
        Assert.Contains("IN" & u, items)
        f.Close()
    End Sub

    <Fact>
    Public Sub BookingAlvaraPrintsTheCurrentBooking()
        Dim u = Unique(), bk = Booking(u, Customer(u))
        Dim f = Open(Of frmContainerOutBoundNotify)("BookingOrderToolStripMenuItem")
        Answer(Sub() f.smnuRefesh.PerformClick())
        Dim row = f.dgdContianerOutboundNotify.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("ContainerOutBoundNotifyId").Value.ToString = bk)
        f.dgdContianerOutboundNotify.CurrentCell = row.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        Answer(Sub() f.BookingALVARAToolStripMenuItem.PerformClick())
        Assert.Equal(bk, gPrintBookingID)
        Assert.Single(Application.OpenForms.OfType(Of frmPrintBookingALVARA)())
        Application.OpenForms.OfType(Of frmPrintBookingALVARA)().Single().Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub InputBillNumberStartsAnOutboundShipmentOnce()
        Dim u = Unique()
        For i = 1 To 2
            Dim f = Open(Of frmInputOutbound)("InputBillNumberToolStripMenuItem1")
            f.txtBillNumber.Text = "hb" & u : f.txtMasterBill.Text = "MB" & u : f.txtShipper.Text = "Ship " & u
            f.txteta.Text = "20-Dec-2026" : f.txtetd.Text = "12-Dec-2026"
            Answer(Sub() f.cmdOK.PerformClick())
        Next
        Assert.Equal(1, CInt(ScalarParams("SELECT COUNT(*) FROM outbound WHERE hblhawb = @p0 AND mblmawb = @p1 AND shipper = @p2", "HB" & u, "MB" & u, "Ship " & u)))
        Assert.Equal(1, CInt(ScalarParams("SELECT COUNT(*) FROM billoflading_house h INNER JOIN BillOfLading b ON b.bl_id = h.bl_id WHERE h.blh_no = @p0 AND b.BL_NO = @p1", "HB" & u, "MB" & u)))
        Assert.Equal("HB" & u, gBillOfLadingNumber)
    End Sub

    <Fact>
    Public Sub ShipmentFromInputBillNumberPrintsItsBookingsEta()
        Dim u = Unique(), cus = Customer(u), bk = Booking(u, cus)
        ExecParams("UPDATE ContainerOutboundNotify SET eta = @p0 WHERE ContainerOutBoundNotifyId = @p1", #12/20/2026#, bk)
        Dim f = Open(Of frmInputOutbound)("InputBillNumberToolStripMenuItem1")
        f.txtBillNumber.Text = "HB" & u
        Pick(f.cboBookingNo, "BK" & u)
        Assert.Equal("20-Dec-2026", f.txteta.Text)
        Answer(Sub() f.cmdOK.PerformClick())
        Dim charge = Guid.NewGuid.ToString
        ExecParams("INSERT INTO charge (charge_id, charge_code, charge, continued) VALUES (@p0, @p1, 'Freight', 1)", charge, "F" & u)
        ExecParams("INSERT INTO outboundfreight (outboundid, itemid, customerid, debitcredit, currency, price, pricetruocthue) " &
                   "SELECT blob_id, @p1, @p2, 'Debit', 'USD', 100, 100 FROM outbound WHERE hblhawb = @p0", "HB" & u, charge, cus)
        For Each old In Application.OpenForms.OfType(Of frmReportCanTru)().ToList()
            old.Close()
        Next
        Ask("frmReportCanTru", "HB" & u, "C" & u)
        Assert.Empty(Messages)
        Dim print = Application.OpenForms.OfType(Of frmReportCanTru)().Single(Function(p) Not p.IsDisposed)
        Dim text = ViewerText(print)
        Assert.Contains("txthbl: HB" & u, text)
        Assert.Contains("Arrival: " & CStr(#12/20/2026#), text)
        print.Close()
    End Sub

    <Fact>
    Public Sub MasterBillListSearchListsJustTheMatchingBill()
        Dim u = Unique(), bk = Booking(u, Customer(u))
        ExecParams("INSERT INTO BillOfLading (bl_id, BL_NO, ContainerOutBoundNotifyId) VALUES (@p0, @p1, @p2)", Guid.NewGuid.ToString, "MB-" & u, bk)
        ExecParams("INSERT INTO BillOfLading (bl_id, BL_NO) VALUES (@p0, @p1)", Guid.NewGuid.ToString, "MC-" & u)
        Dim f = Open(Of frmListBaseMaster)("mnuListBillOfLadingMasterBase")
        Messages.Clear() ' the item's own alert when no current bill is set
        Answer(Sub() f.smnuSearch.PerformClick(), Function(d)
                                                       Dim dlg = TryCast(d, frmFilterBaseMaster)
                                                       If dlg Is Nothing Then Return False
                                                       dlg.dbcField.SelectedIndex = dlg.dbcField.FindStringExact("Bill No.")
                                                       dlg.txtValue.Text = "MB-" & u
                                                       dlg.cmdOK.PerformClick()
                                                       Return True
                                                   End Function)
        Assert.Empty(Messages)
        Assert.Equal({"MB-" & u}, f.dgdList.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("BL_NO").Value.ToString))
        Assert.Equal(bk, f.BookingId)
        f.Close()
    End Sub

    ''' <summary>A text field searched with the operator "<>" lists the other bills, not the one typed.</summary>
    <Fact>
    Public Sub MasterBillListSearchWithNotEqualLeavesOutTheBillTyped()
        Dim u = Unique()
        For Each no In {"MF-" & u, "MG-" & u}
            ExecParams("INSERT INTO BillOfLading (bl_id, BL_NO) VALUES (@p0, @p1)", Guid.NewGuid.ToString, no)
        Next
        Dim f = Open(Of frmListBaseMaster)("mnuListBillOfLadingMasterBase")
        Messages.Clear()
        Answer(Sub() f.smnuSearch.PerformClick(), Function(d)
                                                       Dim dlg = TryCast(d, frmFilterBaseMaster)
                                                       If dlg Is Nothing Then Return False
                                                       dlg.dbcField.SelectedIndex = dlg.dbcField.FindStringExact("Bill No.")
                                                       dlg.cboPosition.SelectedIndex = dlg.cboPosition.FindStringExact("<>")
                                                       dlg.txtValue.Text = "MF-" & u
                                                       dlg.cmdOK.PerformClick()
                                                       Return True
                                                   End Function)
        Assert.Empty(Messages)
        Dim listed = f.dgdList.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("BL_NO").Value.ToString).ToList
        Assert.Contains("MG-" & u, listed)
        Assert.DoesNotContain("MF-" & u, listed)
        f.Close()
    End Sub

    <Fact>
    Public Sub MasterBillListSearchesASecondTimeWithTheFieldsChosenBefore()
        Dim u = Unique(), shown = ""
        For Each no In {"MD-" & u, "ME-" & u}
            ExecParams("INSERT INTO BillOfLading (bl_id, BL_NO) VALUES (@p0, @p1)", Guid.NewGuid.ToString, no)
        Next
        Dim f = Open(Of frmListBaseMaster)("mnuListBillOfLadingMasterBase")
        Dim listed = Function() f.dgdList.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("BL_NO").Value.ToString).ToList
        ' A search on Bill No., then a second one with the value cleared.
        For Each value In {"MD-" & u, ""}
            Messages.Clear()
            Dim done = False
            Answer(Sub() f.smnuSearch.PerformClick(), Function(d)
                                                           Dim dlg = TryCast(d, frmFilterBaseMaster)
                                                           If dlg Is Nothing OrElse done Then Return False
                                                           done = True
                                                           shown = dlg.dbcField.Text & "|" & dlg.dbcField1.Text
                                                           dlg.txtValue.Text = value
                                                           dlg.BeginInvoke(New Action(AddressOf dlg.cmdOK.PerformClick))
                                                           Return True
                                                       End Function)
            Assert.Empty(Messages)
            Assert.Contains("MD-" & u, listed())
            Assert.Equal(value = "", listed().Contains("ME-" & u)) ' ME- only once the value is cleared
        Next
        Assert.Equal("Bill No.|Bill No.", shown)
        f.Close()
    End Sub

    <Fact>
    Public Sub BillPrintShowsTheBillAskedFor()
        Dim u = Unique()
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, shipper, Consignee, continued) VALUES (@p0, @p1, @p2, 'EURO IMPORTS', 1)", Guid.NewGuid.ToString, "HB" & u, "Ship " & u)
        For Each old In Application.OpenForms.OfType(Of frmRPTAir)().ToList()
            old.Close()
        Next
        Ask("frmRPTAir", "HB" & u)
        Dim text = ViewerText(Application.OpenForms.OfType(Of frmRPTAir)().Single())
        Assert.Contains("HB" & u, text)
        Assert.Contains("Ship " & u, text)
        Application.OpenForms.OfType(Of frmRPTAir)().Single().Close()
        ' A number that matches no bill: a message, and no print.
        Messages.Clear()
        Ask("frmRPTAir", "NO" & u)
        Assert.Contains(Messages, Function(m) m.Contains("NO" & u & " not found"))
        Assert.Empty(Application.OpenForms.OfType(Of frmRPTAir)())
    End Sub

    ''' <summary>Bill Air prints a bill whose cargo lines leave Gross blank on one row: no error, and the fields after the totals are filled.</summary>
    <Fact>
    Public Sub BillAirPrintsACargoRowWithNoGross()
        Dim u = Unique(), bill = Guid.NewGuid.ToString
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, NVOCC_MASTER_BL_NO, shipper, continued) VALUES (@p0, @p1, @p2, @p3, 1)", bill, "HB" & u, "MB" & u, "Ship " & u)
        ExecParams("INSERT INTO cargo_house (blh_id, Amount, Kind, Gross, CTN_CARGO_MEASUREMENT, continued) VALUES (@p0, 10, 'CTNS', '120.5', 2, 1)", bill)
        ExecParams("INSERT INTO cargo_house (blh_id, Amount, Kind, CTN_CARGO_MEASUREMENT, continued) VALUES (@p0, 5, 'CTNS', 1, 1)", bill)
        For Each old In Application.OpenForms.OfType(Of frmRPTAir)().ToList()
            old.Close()
        Next
        Messages.Clear()
        Ask("frmRPTAir", "HB" & u)
        Dim text = ViewerText(Application.OpenForms.OfType(Of frmRPTAir)().Single())
        Assert.Empty(Messages)
        Assert.Contains("TXTNVOCC: MB" & u, text)
        Application.OpenForms.OfType(Of frmRPTAir)().Single().Close()
    End Sub

    ''' <summary>Bill Air with the ALL attach list writes "Attach list" in the first container slot, not in the last one used.</summary>
    <Fact>
    Public Sub BillAirAttachListGoesInTheFirstContainerSlot()
        Dim u = Unique(), bill = Guid.NewGuid.ToString
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, shipper, continued) VALUES (@p0, @p1, @p2, 1)", bill, "HB" & u, "Ship " & u)
        For Each n In {1, 2}
            ExecParams("INSERT INTO cargo_house (blh_id, Amount, Kind, Gross, CTN_CARGO_MEASUREMENT, continued) VALUES (@p0, @p1, 'CTNS', '100', 2, 1)", bill, 10 * n)
        Next
        For Each old In Application.OpenForms.OfType(Of frmRPTAir)().ToList()
            old.Close()
        Next
        Ask("frmRPTAir", "HB" & u)
        Dim f = Application.OpenForms.OfType(Of frmRPTAir)().Single()
        f.chkPrintAttachList.Checked = True : f.cboAttach.Text = "ALL"
        Answer(Sub() f.cmdrefresh.PerformClick())
        Dim text = ViewerText(f)
        Assert.Contains("ContainerNo1: Attach list", text)
        Assert.DoesNotContain("ContainerNo2: Attach list", text)
        f.Close()
    End Sub

    ''' <summary>Debit/Credit Agent opens on a master bill before any agent is chosen without an error message.</summary>
    <Fact>
    Public Sub DebitCreditAgentOpensWithNoAgentChosen()
        Dim u = Unique(), bk = Booking(u, Customer(u))
        ExecParams("INSERT INTO BillOfLading (bl_id, BL_NO, ContainerOutBoundNotifyId, continued) VALUES (@p0, @p1, @p2, 1)", Guid.NewGuid.ToString, "MB" & u, bk)
        For Each old In Application.OpenForms.OfType(Of frmRPTDebitCreditAgentFromBill)().ToList()
            old.Close()
        Next
        Messages.Clear()
        Ask("frmRPTDebitCreditAgentFromBill", "MB" & u)
        Dim f = Application.OpenForms.OfType(Of frmRPTDebitCreditAgentFromBill)().Single()
        Assert.Empty(Messages)
        Assert.Contains("BL_NO: MB" & u, ViewerText(f))
        f.Close()
    End Sub

    ''' <summary>Cargo Manifest with the ALL attach list writes "Attach list" in the first container slot, not in the last one used.</summary>
    <Fact>
    Public Sub CargoManifestAttachListGoesInTheFirstContainerSlot()
        Dim u = Unique(), bill = Guid.NewGuid.ToString
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, shipper, continued) VALUES (@p0, @p1, @p2, 1)", bill, "HB" & u, "Ship " & u)
        For Each n In {1, 2}
            ExecParams("INSERT INTO cargo_house (blh_id, Amount, Kind, Gross, CTN_CARGO_MEASUREMENT, continued) VALUES (@p0, @p1, 'CTNS', '100', 2, 1)", bill, 10 * n)
        Next
        For Each old In Application.OpenForms.OfType(Of frmRptCargoManifest)().ToList()
            old.Close()
        Next
        Ask("frmRptCargoManifest", "HB" & u)
        Dim f = Application.OpenForms.OfType(Of frmRptCargoManifest)().Single()
        f.chkPrintAttachList.Checked = True : f.cboAttach.Text = "ALL"
        Answer(Sub() f.cmdrefresh.PerformClick())
        Dim text = ViewerText(f)
        Assert.Contains("ContainerNo1: Attach list", text)
        Assert.DoesNotContain("ContainerNo2: Attach list", text)
        f.Close()
    End Sub

    <Fact>
    Public Sub CargoManifestPrintsAHouseBillWithNoNumberOfOriginals()
        Dim u = Unique()
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, shipper, continued) VALUES (@p0, @p1, @p2, 1)", Guid.NewGuid.ToString, "HB" & u, "Ship " & u)
        For Each old In Application.OpenForms.OfType(Of frmRptCargoManifest)().ToList()
            old.Close()
        Next
        Ask("frmRptCargoManifest", "HB" & u)
        Assert.Empty(Messages)
        Dim f = Application.OpenForms.OfType(Of frmRptCargoManifest)().Single()
        Assert.Equal(CrystalDecisions.Shared.PaperOrientation.Landscape, CType(f.ReportViewer.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).PrintOptions.PaperOrientation)
        f.Close()
    End Sub

    ''' <summary>Report Manifest Outbound prints all the charges of a master bill with 16 of them, one more than the page holds,
    ''' and the totals of its containers, which go to the attached list; a container on the page may have no gross yet.</summary>
    <Fact>
    Public Sub ManifestOutboundPrintsEachOfSixteenChargesOfABillWithNoLoadDate()
        Dim u = Unique(), bill = Guid.NewGuid.ToString, paged = Guid.NewGuid.ToString
        ExecParams("INSERT INTO BillOfLading (bl_id, BL_NO, Load_Date, continued) VALUES (@p0, @p1, NULL, 1)", bill, "MB" & u)
        For n = 1 To 16
            Dim charge = Guid.NewGuid.ToString
            ExecParams("INSERT INTO charge (charge_id, charge, charge_code, continued) VALUES (@p0, 'Freight', @p1, 1)", charge, "C" & n & "-" & u)
            ExecParams("INSERT INTO Freight_Charge_Master (bl_id, charge_id, currency, quantity, Amount, PrePaid_Collect, continued) VALUES (@p0, @p1, 'USD', 1, 10, 'COLLECT', 1)", bill, charge)
        Next
        For n = 1 To 2
            ExecParams("INSERT INTO Cargo (BL_ID, Amount, Kind, Gross, CTN_CARGO_MEASUREMENT, continued) VALUES (@p0, 10, 'CTNS', '1000', 20, 1)", bill)
        Next
        ExecParams("INSERT INTO BillOfLading (bl_id, BL_NO, continued) VALUES (@p0, @p1, 1)", paged, "MC" & u)
        ExecParams("INSERT INTO Cargo (BL_ID, Kind, CTN_CARGO_MEASUREMENT, continued) VALUES (@p0, 'CTNS', 20, 1)", paged)
        For Each old In Application.OpenForms.OfType(Of frmRptExportCargoManiFest)().ToList()
            old.Close()
        Next
        Ask("frmRptExportCargoManiFest", "MB" & u)
        Dim f = Application.OpenForms.OfType(Of frmRptExportCargoManiFest)().Single()
        Dim text = ViewerText(f)
        For n = 1 To 16
            Assert.Contains("C" & n & "-" & u, text)
        Next
        Assert.Contains("TotalGW: 2,000", text)
        f.Close()
        Messages.Clear()
        Ask("frmRptExportCargoManiFest", "MC" & u)
        Assert.Empty(Messages)
        f = Application.OpenForms.OfType(Of frmRptExportCargoManiFest)().Single()
        Assert.Contains("Gross1: 0.00", ViewerText(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub FreightNotePrintsAHouseBillWithNoBooking()
        Dim u = Unique()
        ' No booking: no sailing date and no place of destination reach the print.
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, shipper, continued) VALUES (@p0, @p1, @p2, 1)", Guid.NewGuid.ToString, "HB" & u, "Ship " & u)
        For Each old In Application.OpenForms.OfType(Of frmRptFreightNoteOutbound_House)().ToList()
            old.Close()
        Next
        Ask("frmRptFreightNoteOutbound_House", "HB" & u)
        Assert.Empty(Messages)
        Dim f = Application.OpenForms.OfType(Of frmRptFreightNoteOutbound_House)().Single()
        Dim text = ViewerText(f)
        Assert.Contains("BL_NO: HB" & u, text)
        Assert.Matches("vessel: +/ +/ *(\r?\n|$)", text)
        f.Close()
    End Sub

    <Fact>
    Public Sub FreightNoteListsTheBillsOceanFreight()
        Dim u = Unique()
        Dim blh = Guid.NewGuid.ToString, charge = Guid.NewGuid.ToString
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, shipper, continued) VALUES (@p0, @p1, @p2, 1)", blh, "HB" & u, "Ship " & u)
        ExecParams("INSERT INTO charge (charge_id, charge_code, charge, continued) VALUES (@p0, 'OCB', 'Ocean freight', 1)", charge)
        ExecParams("INSERT INTO Freight_Charge_Master (blh_id, charge_id, Container_type, currency, PrePaid_Collect, quantity, unitpricesale, continued) VALUES (@p0, @p1, @p2, 'VND', 'COLLECT', 2, 1000000, 1)", blh, charge, "T" & u)
        For Each old In Application.OpenForms.OfType(Of frmRptFreightNoteOutbound_House)().ToList()
            old.Close()
        Next
        Ask("frmRptFreightNoteOutbound_House", "HB" & u)
        Assert.Empty(Messages)
        Dim f = Application.OpenForms.OfType(Of frmRptFreightNoteOutbound_House)().Single()
        Dim all As Func(Of Control, IEnumerable(Of Control)) = Function(c) c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(all(k)))
        Dim row = all(f).OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow).Single()
        Assert.Equal("T" & u, row.Cells("Container_Type").Value)
        Assert.Equal(2000000.0, CDbl(row.Cells("Total").Value))
        f.Close()
    End Sub

    <Fact>
    Public Sub InstructionPrintsTakeAContainerWhoseGrossIsNotYetEntered()
        Dim u = Unique(), id = Guid.NewGuid.ToString
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, shipper, Consignee, continued) VALUES (@p0, @p1, @p2, 'EURO IMPORTS', 1)", id, "HB" & u, "Ship " & u)
        ExecParams("INSERT INTO cargo_house (blh_id, Amount, Kind, CTN_CARGO_MEASUREMENT, continued) VALUES (@p0, 10, 'CARTONS', 5, 1)", id)
        For Each name In {"frmRptInstructionDetails", "frmRptLORLALIX"}
            Messages.Clear()
            Ask(name, "HB" & u)
            Assert.Equal(name & ": ", name & ": " & String.Join("|", Messages))
            Application.OpenForms.Cast(Of Form).Single(Function(f) f.GetType.Name = name).Close()
        Next
    End Sub

    ''' <summary>Instruction (Details) reads the notify party that a house bill's second notify column points to.</summary>
    <Fact>
    Public Sub InstructionDetailsReadsTheBillsSecondNotifyParty()
        Dim u = Unique(), notify = Guid.NewGuid.ToString
        ExecParams("INSERT INTO Notify (Notify_Id, Notify_Code, notify_1, remarks, continued) VALUES (@p0, @p1, @p2, 'By air', 1)", notify, "N" & u, "Second " & u)
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, shipper, Notify2_ID, continued) VALUES (@p0, @p1, @p2, @p3, 1)", Guid.NewGuid.ToString, "HB" & u, "Ship " & u, notify)
        Ask("frmRptInstructionDetails", "HB" & u)
        Dim f = Application.OpenForms.OfType(Of frmRptInstructionDetails)().Single()
        Dim dt As New DataTable
        Messages.Clear()
        Answer(Sub() f.QueryNotify(dt, "Notify2_ID"))
        Assert.Empty(Messages)
        Assert.Equal("Second " & u, dt.Rows.Cast(Of DataRow).Single()("Notify_1").ToString)
        Assert.Equal("By air", dt.Rows(0)("NotifyRemarks").ToString)
        f.Close()
    End Sub

    ''' <summary>Instruction prints with the ALL attach list show a house bill's second and third notify parties.</summary>
    <Fact>
    Public Sub InstructionPrintsAttachTheBillsSecondAndThirdNotifyParties()
        Dim u = Unique(), bill = Guid.NewGuid.ToString, second = Guid.NewGuid.ToString, third = Guid.NewGuid.ToString
        ExecParams("INSERT INTO Notify (Notify_Id, Notify_Code, notify_1, continued) VALUES (@p0, @p1, @p2, 1)", second, "N2" & u, "Second " & u)
        ExecParams("INSERT INTO Notify (Notify_Id, Notify_Code, notify_1, continued) VALUES (@p0, @p1, @p2, 1)", third, "N3" & u, "Third " & u)
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, shipper, Notify2_ID, Notify3_ID, continued) VALUES (@p0, @p1, @p2, @p3, @p4, 1)", bill, "HB" & u, "Ship " & u, second, third)
        ExecParams("INSERT INTO cargo_house (blh_id, Amount, Kind, Gross, CTN_CARGO_MEASUREMENT, continued) VALUES (@p0, 10, 'CTNS', '100', 2, 1)", bill)
        For Each name In {"frmRptInstructionAMS", "frmRptLORLALIX", "frmRptInstructionDetails", "frmRptCargoManifest", "frmRPTAir"}
            Ask(name, "HB" & u)
            Dim f = Application.OpenForms.Cast(Of Form).Single(Function(k) k.GetType.Name = name)
            CType(f.Controls.Find("chkPrintAttachList", True).Single(), CheckBox).Checked = True
            CType(f.Controls.Find("cboAttach", True).Single(), ComboBox).Text = "ALL"
            Answer(Sub() CType(f.Controls.Find("cmdrefresh", True).Single(), Button).PerformClick())
            Dim text = ViewerText(f)
            Assert.Matches("AttachNotify2_1: Second " & u, text)
            Assert.Matches("AttachNotify3_1: Third " & u, text)
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub ShipmentBillPrintShowsTheShipmentsOwnFields()
        Dim u = Unique()
        ExecParams("INSERT INTO outbound (blob_id, hblhawb, mblmawb, shipper, POL, POR, DEL, FreightAmount, prepaid, continued, pkgs, containerno1, seal1, sokien1, containerno3, seal3, sokien3) " &
                   "VALUES (@p0, @p1, @p2, @p3, 'HOCHIMINH', 'HCM CY', 'ROTTERDAM CY', 'AS ARRANGED', 'PREPAID', 1, 'CTNS', 'CN1', 'SL1', 10, 'CN3', 'SL3', 15)", Guid.NewGuid.ToString, "HB" & u, "MB" & u, "Ship " & u)
        For Each old In Application.OpenForms.OfType(Of frmBillDALBEREN)().ToList()
            old.Close()
        Next
        Ask("frmBillDALBEREN", "HB" & u)
        Assert.Empty(Messages)
        Dim text = ViewerText(Application.OpenForms.OfType(Of frmBillDALBEREN)().Single())
        Assert.Contains("billNo: MB" & u, text)
        Assert.Contains("PlaceOfReceipt: HCM CY", text)
        Assert.Contains("PlaceOfDelivery: ROTTERDAM CY", text)
        ' Container slot 2 is empty: slot 3 prints on the second line, and the total counts both slots.
        Assert.Matches("containerno2: CN3 +SL3", text)
        Assert.Contains("totalp: 25 CTNS", text)
        Application.OpenForms.OfType(Of frmBillDALBEREN)().Single().Close()
    End Sub

    <Fact>
    Public Sub ZirconBillPrintsASlotAfterAnEmptyFirstSlot()
        Dim u = Unique()
        ExecParams("INSERT INTO outbound (blob_id, hblhawb, mblmawb, shipper, continued, pkgs, containerno2, seal2, sokien2) " &
                   "VALUES (@p0, @p1, @p2, @p3, 1, 'CTNS', 'CN2', 'SL2', 10)", Guid.NewGuid.ToString, "HB" & u, "MB" & u, "Ship " & u)
        For Each old In Application.OpenForms.OfType(Of frmBillZircon)().ToList()
            old.Close()
        Next
        Ask("frmBillZircon", "HB" & u)
        Assert.Empty(Messages)
        Dim text = ViewerText(Application.OpenForms.OfType(Of frmBillZircon)().Single())
        ' Container slot 1 is empty: slot 2 prints on the first line, and the total counts it.
        Assert.Matches("containerno1: CN2 +SL2", text)
        Assert.Contains("totalp: 10.00 CTNS", text)
        Application.OpenForms.OfType(Of frmBillZircon)().Single().Close()
    End Sub

    <Fact>
    Public Sub JobProfitPrintsDepartureByTheLoadingPortAndCountsEveryContainer()
        Dim u = Unique(), ob = Guid.NewGuid.ToString, cus = Customer(u)
        ExecParams("INSERT INTO outbound (blob_id, ref, hblhawb, POL, POD, sailingdate, eta, continued) VALUES (@p0, @p1, @p2, 'HOCHIMINH', 'ROTTERDAM', '12/20/2026', '01/10/2027', 1)", ob, "R" & u, "HB" & u)
        ExecParams("INSERT INTO outboundfreight (outboundid, customerid, debitcredit, currency, price, pricetruocthue, pricenotaxvnd) VALUES (@p0, @p1, 'Debit', 'USD', 100, 100, '2500000')", ob, cus)
        ExecParams("INSERT INTO containertype (outboundid, containerno, sokien) VALUES (@p0, 'C1', 10)", ob)
        ExecParams("INSERT INTO containertype (outboundid, containerno, sokien) VALUES (@p0, 'C2', NULL)", ob)
        For Each old In Application.OpenForms.OfType(Of frmPrintOutboundJobprofit)().ToList()
            old.Close()
        Next
        Ask("frmPrintOutboundJobprofit", "HB" & u, "C" & u)
        Assert.Empty(Messages)
        Dim print = Application.OpenForms.OfType(Of frmPrintOutboundJobprofit)().Single()
        Dim text = ViewerText(print)
        Assert.Contains("POL: HOCHIMINH - ETD", text)
        Assert.Matches("(?m)^txtamount: 10\r?$", text)
        print.Close()
    End Sub

    <Fact>
    Public Sub ReportDebitOutAddsThePackagesWeightAndVolumeOfEveryContainer()
        Dim u = Unique(), ob = Guid.NewGuid.ToString, cus = Customer(u)
        ExecParams("INSERT INTO outbound (blob_id, ref, hblhawb, POL, POD, sailingdate, eta, continued) VALUES (@p0, @p1, @p2, 'HOCHIMINH', 'ROTTERDAM', '12/20/2026', '01/10/2027', 1)", ob, "R" & u, "HB" & u)
        ExecParams("INSERT INTO outboundfreight (outboundid, customerid, debitcredit, currency, price, pricetruocthue, pricenotaxvnd, taxprice, pricethue) VALUES (@p0, @p1, 'Debit', 'USD', 2500000, 100, '2500000', '0', '0')", ob, cus)
        ExecParams("INSERT INTO containertype (outboundid, containerno, sokien, sokg, sokhoi) VALUES (@p0, 'C1', 10, 1000, 5)", ob)
        ExecParams("INSERT INTO containertype (outboundid, containerno, sokien, sokg, sokhoi) VALUES (@p0, 'C2', 20, 500, 3)", ob)
        For Each old In Application.OpenForms.OfType(Of frmReportDebitOut)().ToList()
            old.Close()
        Next
        Ask("frmReportDebitOut", "HB" & u, "C" & u)
        Assert.Empty(Messages)
        Dim print = Application.OpenForms.OfType(Of frmReportDebitOut)().Single()
        Dim text = ViewerText(print)
        Assert.Matches("(?m)^txtamount: No\. Of Pkgs : 30\r?$", text)
        Assert.Matches("(?m)^Gross: Gross Weight : 1500\r?$", text)
        Assert.Matches("(?m)^CBM: Meas : 8\r?$", text)
        print.Close()
    End Sub

    <Fact>
    Public Sub GraphOutboundSumsACustomerWithDebitsOnly()
        Dim u = Unique(), ob = Guid.NewGuid.ToString, cus = Customer(u), day = New Date(2100 + New Random().Next(5000), 8, 17)
        ExecParams("INSERT INTO outbound (blob_id, ref, sailingdate, continued) VALUES (@p0, @p1, @p2, 1)", ob, "R" & u, day.ToString("MM/dd/yyyy"))
        ExecParams("INSERT INTO outboundfreight (outboundid, customerid, debitcredit, currency, price, pricetruocthue, pricenotaxvnd, taxprice, pricethue, paycheck) VALUES (@p0, @p1, 'Debit', 'USD', 1000, 1000, '1000', '0', '0', 0)", ob, cus)
        Dim f = Open(Of frmGraphOutbound)("frmGraphOutbound")
        f.chkFromTo.Checked = True
        f.dtpFrom.Value = day : f.dtpto.Value = day
        Assert.Equal("", Click(f.Button2))
        Assert.Equal("Cus " & u & "|1,000|0", String.Join("|", f.dgdGrid_Sum.Rows(0).Cells("company").Value, f.dgdGrid_Sum.Rows(0).Cells("thanhtiendebit").Value, f.dgdGrid_Sum.Rows(0).Cells("thanhtiencredit").Value))
        Assert.Equal({"1,000", "0"}, {f.txttong1.Text, f.txttong4.Text})
        f.Close()
    End Sub

    ''' <summary>
    ''' Outbound shipment R+u (master bill MB+u) sailing on day: a USD debit, a VND debit and a USD credit line;
    ''' then Processing > Outbound > Payment Outbound on day with branch chosen: Ref No., ref R+u chosen, Search.
    ''' </summary>
    Private Shared Function OutboundPayment(u As String, day As Date, branch As String) As frmtheodoithuchilohangOutbound
        Dim ob = Guid.NewGuid.ToString, cus = Customer(u)
        ExecParams("INSERT INTO outbound (blob_id, ref, mblmawb, sailingdate, continued) VALUES (@p0, @p1, @p2, @p3, 1)", ob, "R" & u, "MB" & u, day.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture))
        For Each line In {"USD,Debit,500,12500000,25000", "VND,Debit,1000000,1000000,1", "USD,Credit,350,8750000,25000"}
            Dim v = line.Split(","c)
            ExecParams("INSERT INTO outboundfreight (outboundid, customerid, currency, debitcredit, pricetruocthue, pricenotaxvnd, tigia) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", ob, cus, v(0), v(1), CDbl(v(2)), v(3), v(4))
        Next
        Dim f = Open(Of frmtheodoithuchilohangOutbound)("TheoDõiThuChiLôHàngPaymentALVARAToolStripMenuItem")
        f.dtpFrom.Value = day : f.dtpto.Value = day
        Assert.Equal("", Click(f.Button4))
        Pick(f.cboMBL, "R" & u)
        Pick(f.cboChinhanh, branch)
        Assert.Equal("", Click(f.Button1))
        Return f
    End Function

    <Fact>
    Public Sub OutboundPaymentCountsAVndDebitLineAndPassesOverALineWithNoPriceOrRate()
        Dim u = Unique()
        Dim f = OutboundPayment(u, New Date(2100 + New Random().Next(5000), 12, 10), "ALL")
        ExecParams("INSERT INTO outboundfreight (outboundid, currency, debitcredit, pricetruocthue, pricenotaxvnd, tigia) SELECT blob_id, 'USD', 'Credit', NULL, '', '' FROM outbound WHERE ref = @p0", "R" & u)
        Assert.Equal("", Click(f.Button1))
        Dim row = f.DataGridView1.Rows.Cast(Of DataGridViewRow).Single(Function(r) System.Convert.ToString(r.Cells("Column4").Value) = "GROSS PROFIT")
        Assert.Equal({"150.00", "4,750,000"}, {row.Cells("Column5").Value, row.Cells("Column6").Value})
        f.Close()
    End Sub

    <Fact>
    Public Sub OutboundPaymentForABranchNotInTheRefShowsNoErrorAndNoRows()
        Dim u = Unique()
        Dim f = OutboundPayment(u, New Date(2100 + New Random().Next(5000), 12, 10), "HPH")
        Assert.Equal(0, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        f.Close()
    End Sub

    <Fact>
    Public Sub FreightChargeLineWithNoApproveOrEditableFlagOpensForEditIsApprovedAndIsDeleted()
        Dim u = Unique(), cus = Customer(u), bill = Guid.NewGuid.ToString
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no, ContainerOutBoundNotifyId, continued) VALUES (@p0, @p1, @p2, 1)", bill, "HB" & u, Booking(u, cus))
        For Each code In {"OF", "THC"}
            ExecParams("INSERT INTO handlingoutbound (bl_id, agencyname, customerid, charge_code, pricedebit, pricecredit, currency, approve, editable, continued, thanhtoan, checkprint) VALUES (@p0, @p1, @p2, @p3, 300, 0, 'USD', NULL, NULL, 1, 0, 0)", bill, "Cus " & u, cus, code)
        Next
        Dim f = Open(Of frmHandlingOutbound)("frmHandlingOutbound")
        Answer(Sub() f.FindLOTToolStripMenuItem.PerformClick())
        f.cboLOT.Text = "BK" & u
        Answer(Sub() f.cmdSLot.PerformClick())
        SelectRow(f.dgdPort, "charge_code", "OF")
        Assert.DoesNotContain("DBNull", Click(f.smnuEdit))
        Assert.True(f.fraUpdate.Visible)
        Click(f.cmdCancel)
        SelectRow(f.dgdPort, "charge_code", "OF")
        Assert.Equal("", ClickCell(f.dgdPort, f.dgdPort.CurrentRow.Index, "Approve"))
        Assert.True(CBool(ScalarParams("SELECT approve FROM handlingoutbound WHERE bl_id = @p0 AND charge_code = 'OF'", bill)))
        SelectRow(f.dgdPort, "charge_code", "THC")
        Confirm(f.smnudelete)
        Assert.False(CBool(ScalarParams("SELECT continued FROM handlingoutbound WHERE bl_id = @p0 AND charge_code = 'THC'", bill)))
        f.Close()
    End Sub

    <Fact>
    Public Sub CommissionOutboundOpensForEditApprovesAndDeletesALineWithNoApproveOrEditableFlag()
        Dim u = Unique()
        For Each bl In {"BN" & u, "BM" & u}
            ExecParams("INSERT INTO Commissionoutbound (bl_no, price, currency, approve, editable, continued, thanhtoan) VALUES (@p0, 10, 'USD', NULL, NULL, 1, 0)", bl)
        Next
        Dim f = Open(Of frmCommissionOutbound)("CommissionToolStripMenuItem1")
        Answer(Sub() f.smnuAdd.PerformClick())
        f.cbobillmaster.Text = "BL" & u : f.txtPrice.Text = "10"
        Assert.Equal("", Click(f.cmdOK))
        SelectRow(f.dgdPort, "bl_no", "BN" & u)
        Assert.Equal("", Click(f.smnuEdit))
        Assert.True(f.fraUpdate.Visible)
        Click(f.cmdCancel)
        SelectRow(f.dgdPort, "bl_no", "BN" & u)
        Assert.Equal("", ClickCell(f.dgdPort, f.dgdPort.CurrentRow.Index, "Approve"))
        Assert.True(CBool(Scalar("SELECT approve FROM Commissionoutbound WHERE BL_NO = 'BN" & u & "'")))
        SelectRow(f.dgdPort, "bl_no", "BM" & u)
        Confirm(f.smnudelete)
        Assert.False(CBool(Scalar("SELECT continued FROM Commissionoutbound WHERE BL_NO = 'BM" & u & "'")))
        f.Close()
    End Sub

    <Fact>
    Public Sub CommissionOutboundDeletesTheChosenLine()
        Dim u = Unique()
        Dim f = Open(Of frmCommissionOutbound)("CommissionToolStripMenuItem1")
        Answer(Sub() f.smnuAdd.PerformClick())
        f.cbobillmaster.Text = "BL" & u : f.txtPrice.Text = "10"
        Assert.Equal("", Click(f.cmdOK))
        SelectRow(f.dgdPort, "bl_no", "BL" & u)
        Confirm(f.smnudelete)
        Assert.False(CBool(Scalar("SELECT continued FROM Commissionoutbound WHERE BL_NO = 'BL" & u & "'")))
        f.Close()
    End Sub

    ''' <summary>Report Cấn trừ totals every container of the shipment, and pays a VND credit balance in VND.</summary>
    <Fact>
    Public Sub ShipmentReportTotalsEveryContainerAndPaysAVndCreditBalanceInVnd()
        Dim u = Unique(), ob = Guid.NewGuid.ToString, cus = Customer(u)
        ExecParams("INSERT INTO outbound (blob_id, hblhawb, eta, continued) VALUES (@p0, @p1, '20-Dec-2026', 1)", ob, "HB" & u)
        Dim charge = Guid.NewGuid.ToString
        ExecParams("INSERT INTO charge (charge_id, charge_code, charge, continued) VALUES (@p0, @p1, 'Freight', 1)", charge, "F" & u)
        ExecParams("INSERT INTO outboundfreight (outboundid, itemid, customerid, debitcredit, currency, price, pricetruocthue) VALUES (@p0, @p1, @p2, 'Debit', 'VND', 100000, 100000)", ob, charge, cus)
        ExecParams("INSERT INTO outboundfreight (outboundid, itemid, customerid, debitcredit, currency, price, pricetruocthue) VALUES (@p0, @p1, @p2, 'Credit', 'VND', 250000, 250000)", ob, charge, cus)
        ExecParams("INSERT INTO containertype (outboundid, sokien, sokg, sokhoi) VALUES (@p0, 10, 1000, '5')", ob)
        ExecParams("INSERT INTO containertype (outboundid, sokien, sokg, sokhoi) VALUES (@p0, 20, 500, '7')", ob)
        For Each old In Application.OpenForms.OfType(Of frmReportCanTru)().ToList()
            old.Close()
        Next
        Ask("frmReportCanTru", "HB" & u, "C" & u)
        Assert.Empty(Messages)
        Dim print = Application.OpenForms.OfType(Of frmReportCanTru)().Single(Function(p) Not p.IsDisposed)
        Dim text = ViewerText(print)
        print.Close()
        Assert.Contains("No. Of Pkgs : 30", text)
        Assert.Contains("Gross Weight : 1500", text)
        Assert.Contains("Meas : 12", text)
        Assert.Contains(" :  VND 150,000.000", text)
    End Sub

    <Fact>
    Public Sub ShipmentReportTakesTheShipmentAndItsCustomer()
        Dim u = Unique(), ob = Guid.NewGuid.ToString, cus = Customer(u)
        ExecParams("INSERT INTO outbound (blob_id, hblhawb, continued) VALUES (@p0, @p1, 1)", ob, "HB" & u)
        ExecParams("INSERT INTO outboundfreight (outboundid, customerid, debitcredit, currency, price) VALUES (@p0, @p1, 'Debit', 'USD', 100)", ob, cus)
        Ask("frmReportCanTru", "HB" & u, "C" & u)
        Assert.Equal(ob, gOutboundID)
        Assert.Equal(cus, gOutboundCusID)
        For Each f In Application.OpenForms.OfType(Of frmReportCanTru)().ToList()
            f.Close()
        Next
        ' A customer with no charge on the bill: a message.
        Ask("frmReportCanTru", "HB" & u, "X" & u)
        Assert.Contains(Messages, Function(m) m.Contains("X" & u & " has no charge"))
    End Sub

    ''' <summary>The booking screen from frmMain's menu on all bookings, the row of booking bk current and selected.</summary>
    Private Shared Function OpenBookingOn(bk As String) As frmContainerOutBoundNotify
        Dim f = Open(Of frmContainerOutBoundNotify)("BookingOrderToolStripMenuItem")
        Answer(Sub() f.smnuRefesh.PerformClick())
        Dim row = f.dgdContianerOutboundNotify.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("ContainerOutBoundNotifyId").Value.ToString = bk)
        f.dgdContianerOutboundNotify.ClearSelection()
        f.dgdContianerOutboundNotify.CurrentCell = row.Cells("BookingNo")
        row.Selected = True
        Return f
    End Function

    ''' <summary>Edit > Cancel on a booking, its confirmation answered Cancel: the booking stays and no cancel is logged.</summary>
    <Fact>
    Public Sub DeclinedBookingCancelLogsNoCancel()
        Dim u = Unique(), bk = Booking(u, Customer(u))
        ExecParams("UPDATE ContainerOutboundNotify SET UserId = 'sam' WHERE ContainerOutBoundNotifyId = @p0", bk)
        Dim f = OpenBookingOn(bk)
        Answer(Sub() f.smnuCancel.PerformClick())
        f.txtBookingCancelCustomer.Text = "Cus " & u
        Assert.Contains("Cancel the ContainerOutboundNotify: Cus " & u, Click(f.cmdBookingCancelLog))
        Assert.True(CBool(ScalarParams("SELECT continued FROM ContainerOutboundNotify WHERE ContainerOutBoundNotifyId = @p0", bk)))
        Assert.Equal(0, CInt(ScalarParams("SELECT COUNT(*) FROM BookingCancelLog WHERE BookingNo = @p0", "BK" & u)))
        f.Close()
    End Sub

    ''' <summary>New booking after a cancelled one: the file number it proposes is none of an active booking's.</summary>
    <Fact>
    Public Sub NewBookingAfterACancelTakesAFreeFileNumber()
        Dim u = Unique(), cus = Customer(u)
        Dim active = CInt(Scalar("SELECT COUNT(*) FROM ContainerOutboundNotify WHERE continued = 1"))
        ExecParams("UPDATE ContainerOutboundNotify SET continued = 0, BC = 'CL' WHERE ContainerOutBoundNotifyId = @p0", Booking(u & "C", cus))
        ExecParams("UPDATE ContainerOutboundNotify SET fileno = @p0 WHERE ContainerOutBoundNotifyId = @p1", CStr(active + 2), Booking(u, cus))
        Dim f = Open(Of frmContainerOutBoundNotify)("BookingOrderToolStripMenuItem")
        Answer(Sub() f.smnuNew.PerformClick())
        Assert.Equal(0, CInt(ScalarParams("SELECT COUNT(*) FROM ContainerOutboundNotify WHERE fileno = @p0 AND continued = 1", f.txtfileno.Text)))
        Answer(Sub() f.cmdCancel.PerformClick())
        f.Close()
    End Sub

    ''' <summary>A user without the Approve right edits a locked booking: the Lock box shows it locked, and a click on the box is undone.</summary>
    <Fact>
    Public Sub LockBoxKeepsTheLockForAUserWithoutApprove()
        Dim u = Unique(), bk = Booking(u, Customer(u)), usr = "lk" & u.ToLower
        ExecParams("UPDATE ContainerOutboundNotify SET lockorder = 1, LocalCargo = 'False', EmptyMoving = 'False', TransiteCargo = 'False', SlotExchange = 'False', FOBCargo = 'False', SOC = 'False', FullReturnContainerPlace = '' WHERE ContainerOutBoundNotifyId = @p0", bk)
        ExecParams("EXEC sp_addlogin @p0, @p1", usr, "pw")
        ExecParams("INSERT INTO UserList (Usr, UsrID, Name, Department, Discontinued) VALUES (@p0, @p0, @p0, 'Management', 0)", usr)
        ExecParams("INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URApprove, Discontinued) VALUES (@p0, 'mnuCustomerService', 1, 1, 1, 1, 0, 0)", usr)
        Try
            Assert.True(Login(usr, "pw"))
            Dim f = OpenBookingOn(bk)
            Click(f.smnuEdit)
            Assert.True(f.chkCheckOrder.Checked)
            Answer(Sub() GetType(CheckBox).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.chkCheckOrder, {EventArgs.Empty}))
            Assert.True(f.chkCheckOrder.Checked)
            f.Close()
        Finally
            Assert.True(Login())
        End Try
    End Sub

    ''' <summary>Delay moves a booking to the next vessel: the new row keeps the booking's date, not its leaving date.</summary>
    <Fact>
    Public Sub DelayedBookingKeepsItsBookingDate()
        Dim u = Unique(), bk = Booking(u, Customer(u)), v = Guid.NewGuid.ToString, ss = Guid.NewGuid.ToString
        ExecParams("UPDATE ContainerOutboundNotify SET LeavingDate = @p0 WHERE ContainerOutBoundNotifyId = @p1", Today.AddDays(9), bk)
        ExecParams("INSERT INTO Vessel (Vessel_ID, vessel, continued) VALUES (@p0, @p1, 1)", v, "NEXT " & u)
        ExecParams("INSERT INTO SailingSchedule (SailingScheduleID, Vessel_ID, VoyNo, continued) VALUES (@p0, @p1, 'N1', 1)", ss, v)
        Dim f = OpenBookingOn(bk)
        Answer(Sub() f.DelayToolStripMenuItem.PerformClick())
        f.cboNextVessel.SelectedIndex = f.cboNextVessel.FindStringExact("NEXT " & u & " - N1")
        Answer(Sub() f.cmdOkDelay.PerformClick())
        Assert.Equal(Today, CDate(ScalarParams("SELECT BookingDate FROM ContainerOutboundNotify WHERE BookingNo = @p0 AND continued = 1", "BK" & u)).Date)
        f.Close()
    End Sub

    ''' <summary>Edit on a booking cancelled elsewhere since the list was loaded: its receipt terms are not those of the booking edited before.</summary>
    <Fact>
    Public Sub EditOfABookingCancelledSinceTheListLoadedKeepsNoReceiptTermsOfTheBookingBefore()
        Dim u = Unique(), cus = Customer(u), a = Booking(u, cus), b = Booking(u & "B", cus)
        ExecParams("UPDATE ContainerOutboundNotify SET placeofreceipt = 'HCM CY' WHERE ContainerOutBoundNotifyId = @p0", a)
        Dim f = OpenBookingOn(a)
        Click(f.smnuEdit)
        Assert.Equal("HCM CY", f.txtplaceofreceipt.Text)
        Answer(Sub() f.cmdCancel.PerformClick())
        ExecParams("UPDATE ContainerOutboundNotify SET continued = 0 WHERE ContainerOutBoundNotifyId = @p0", b)
        SelectRow(f.dgdContianerOutboundNotify, "ContainerOutBoundNotifyId", b)
        Click(f.smnuEdit)
        Assert.Equal("", f.txtplaceofreceipt.Text)
        Answer(Sub() f.cmdCancel.PerformClick())
        f.Close()
    End Sub

    ''' <summary>Edit on a booking with no master bill after one with bills: its house bill shows, not the bills of the booking before.</summary>
    <Fact>
    Public Sub EditOfABookingWithNoMasterBillShowsItsOwnHouseBill()
        Dim u = Unique(), cus = Customer(u), a = Booking(u, cus), b = Booking(u & "B", cus)
        ExecParams("UPDATE ContainerOutboundNotify SET mbl = 'MBL-A', hbl = 'HBL-A' WHERE ContainerOutBoundNotifyId = @p0", a)
        ExecParams("UPDATE ContainerOutboundNotify SET hbl = 'HBL-B' WHERE ContainerOutBoundNotifyId = @p0", b)
        Dim f = OpenBookingOn(a)
        Click(f.smnuEdit)
        Assert.Equal("HBL-A", f.txthbl.Text)
        Answer(Sub() f.cmdCancel.PerformClick())
        SelectRow(f.dgdContianerOutboundNotify, "ContainerOutBoundNotifyId", b)
        Click(f.smnuEdit)
        Assert.Equal("", f.txtmbl.Text)
        Assert.Equal("HBL-B", f.txthbl.Text)
        Answer(Sub() f.cmdCancel.PerformClick())
        f.Close()
    End Sub

    ''' <summary>Edit on a booking whose cargo flags were never set: the boxes are unticked and the fields after them load.</summary>
    <Fact>
    Public Sub EditOfABookingWithNoCargoFlagsLoadsTheFieldsAfterThem()
        Dim u = Unique(), bk = Booking(u, Customer(u))
        ExecParams("UPDATE ContainerOutboundNotify SET MaxWMainPort = '25', ContactUs = 'Ms Lan', cont1 = 'TGHU1234567' WHERE ContainerOutBoundNotifyId = @p0", bk)
        Dim f = OpenBookingOn(bk)
        Click(f.smnuEdit)
        Assert.False(f.chkSOC.Checked)
        Assert.Equal("25", f.txtMWMP.Text)
        Assert.Equal("Ms Lan", f.txtContactUs.Text)
        Assert.Equal("TGHU1234567", f.txtc1.Text)
        Answer(Sub() f.cmdCancel.PerformClick())
        f.Close()
    End Sub
End Class

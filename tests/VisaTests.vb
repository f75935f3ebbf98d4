Imports DALNOREL

''' <summary>
''' The visa jobs: Services Client's Edit (its tabs, charge lists, applicants and cash loans, picture delete),
''' Thêm khách vào Công văn's delete, the visa items and services lists, Report General, the handover export, and the customer
''' cards that the Client list prints.
''' </summary>
Public Class VisaTests
    Public Sub New()
        Assert.True(Login())
        ctrFrmMain = Main
        Messages.Clear()
    End Sub

    Private Shared Function Open(Of T As Form)(item As ToolStripMenuItem) As T
        Answer(Sub() item.PerformClick())
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    Private Shared Function Texts(combo As ComboBox) As String()
        Return combo.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray
    End Function

    ''' <summary>A client's service u with its contract price for charge "Fee u", and a charge of another service.</summary>
    Private Shared Function NewJob(u As String) As Guid
        Dim cus = Guid.NewGuid, svc = Guid.NewGuid, con = Guid.NewGuid, fee = Guid.NewGuid, job = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Visa client " & u)
        ExecParams("INSERT INTO visa_service (serviceid, ServiceName, filename) VALUES (@p0, @p1, 'ALL-IN-VISA')", svc, "SVC " & u)
        ExecParams("INSERT INTO visa_charges (chargesid, nhomdichvu, tenphi) VALUES (@p0, @p1, @p2)", fee, "SVC " & u, "Fee " & u)
        ExecParams("INSERT INTO visa_charges (chargesid, nhomdichvu, tenphi) VALUES (@p0, @p1, @p2)", Guid.NewGuid, "OTHER " & u, "Other fee " & u)
        ExecParams("INSERT INTO visa_contract (contractid, clientid, sohopdong) VALUES (@p0, @p1, @p2)", con, cus, "HD " & u)
        ExecParams("INSERT INTO visa_details_contract_charges (chargesid, contractid, currencyUSD, currencyVND, exchange) VALUES (@p0, @p1, 0, 1500000, 1)", fee, con)
        ExecParams("INSERT INTO visa_serviceclient (ServiceClientID, clientid, serviceid, contractid, ref, ngaybooking, ngaythuchien, ghichu, debitno, creditno, dateupdate) " & _
                   "VALUES (@p0, @p1, @p2, @p3, @p4, '01-Mar-2024', '05-Mar-2024', 'seeded', 0, 0, GETDATE())", job, cus, svc, con, "R" & u)
        Return job
    End Function

    ''' <summary>Processing > Service > Services Client with the job chosen and Edit clicked.</summary>
    Private Shared Function EditJob(u As String) As frmOutbound
        For Each f In Application.OpenForms.OfType(Of frmOutbound).ToList
            f.Close()
        Next
        Dim o = Open(Of frmOutbound)(Main.InputToolStripMenuItem)
        Dim row = o.dgdHBL.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Ref").Value.ToString = "R" & u)
        o.dgdHBL.CurrentCell = row.Cells("Ref")
        Answer(Sub() o.EditToolStripMenuItem5.PerformClick())
        Return o
    End Function

    <Fact>
    Public Sub EditShowsTheServiceAndSavesItsChanges()
        Dim u = Unique(), job = NewJob(u)
        Dim o = EditJob(u)
        Assert.True(o.TabControl1.Visible)
        o.txtghichu.Text = "edited " & u
        o.txtNgaythuchien.Value = New Date(2024, 3, 9)
        Answer(Sub() o.cmdOK.PerformClick())
        Assert.Empty(Messages)
        Assert.Equal("edited " & u, Scalar("SELECT ghichu FROM visa_serviceclient WHERE ServiceClientID = '" & job.ToString & "'"))
        Assert.Equal("09-Mar-2024", Scalar("SELECT ngaythuchien FROM visa_serviceclient WHERE ServiceClientID = '" & job.ToString & "'"))
        o.Close()
    End Sub

    <Fact>
    Public Sub DebitAndCreditLinesChooseTheChargesOfTheService()
        Dim u = Unique(), job = NewJob(u)
        Dim o = EditJob(u)
        Assert.Contains("Fee " & u, Texts(o.cboitemdebit))
        Assert.DoesNotContain("Other fee " & u, Texts(o.cboitemdebit))
        Assert.Contains("Fee " & u, Texts(o.cboitemcredit))
        Answer(Sub() o.AddToolStripMenuItem1.PerformClick())
        o.cbocusdebit.Text = "Visa client " & u
        o.cboitemdebit.Text = "Fee " & u
        Assert.Equal("1500000", o.txtunitpricedebit.Text)
        Answer(Sub() GetType(frmOutbound).GetMethod("cmdok_debit_Click_1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(o, {o.cmdok_debit, EventArgs.Empty}))
        Assert.Equal("Fee " & u, Scalar("SELECT c.tenphi FROM visa_debitcredit d JOIN visa_charges c ON c.chargesid = d.chargesid WHERE d.serviceclientid = '" & job.ToString & "'"))
        Answer(Sub() o.cmdCancel.PerformClick())
        ' A new service offers the charges too: Insert keeps the lists it has just filled.
        Answer(Sub() o.InsertToolStripMenuItem.PerformClick())
        Assert.Contains("Fee " & u, Texts(o.cboitemdebit))
        o.Close()
    End Sub

    <Fact>
    Public Sub InsertProposesTheRefAfterTheHighestNumericRef()
        Dim u = Unique(), job = NewJob(u), top = Guid.NewGuid   ' NewJob gives a ref that is not a number
        ExecParams("INSERT INTO visa_serviceclient (ServiceClientID, ref, dateupdate) VALUES (@p0, '1999999999', GETDATE())", top)
        Try
            Dim o = Open(Of frmOutbound)(Main.InputToolStripMenuItem)
            Answer(Sub() o.InsertToolStripMenuItem.PerformClick())
            Assert.Equal("2000000000", o.txtref.Text)
            o.Close()
        Finally
            ExecParams("DELETE FROM visa_serviceclient WHERE ServiceClientID = @p0", top)
        End Try
    End Sub

    <Fact>
    Public Sub EditShowsTheApplicantsAndCashLoansOfTheService()
        Dim u = Unique(), job = NewJob(u)
        ExecParams("INSERT INTO visa_visa (visaID, ServiceClientID, hovaten, socv, dateupdate) VALUES (@p0, @p1, @p2, 'CV-1', GETDATE())", Guid.NewGuid, job, "APPLICANT " & u)
        ExecParams("INSERT INTO notify (notify_id, cl1, cl2, cl3) VALUES (@p0, @p1, @p2, 'advance')", Guid.NewGuid, "loan-" & u, job.ToString)
        Dim o = EditJob(u)
        Assert.Equal("APPLICANT " & u, o.DataGridView1.Rows(0).Cells("tenkhachhang").Value)
        Assert.Equal("loan-" & u, o.dgdcashloan.Rows(0).Cells(0).Value)
        o.Close()
    End Sub

    <Fact>
    Public Sub ConfirmedPictureDeleteRemovesThePicture()
        Dim u = Unique(), job = NewJob(u)
        ExecParams("INSERT INTO dalnorel_hinh (hinhID, blob_id, path) VALUES (@p0, @p1, @p2)", Guid.NewGuid, job, "/tmp/pic" & u & ".png")
        Dim o = EditJob(u)
        o.dgdThemhinh.Rows(0).Selected = True
        Confirm(o.XóaToolStripMenuItem1)
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM dalnorel_hinh WHERE blob_id = '" & job.ToString & "'")))
        o.Close()
    End Sub

    <Fact>
    Public Sub ConfirmedDeleteRemovesThePersonFromTheLetter()
        Dim u = Unique(), cv = Guid.NewGuid
        ExecParams("INSERT INTO visa_congvan (congvanid, socongvan, continued, Approve) VALUES (@p0, @p1, 1, 0)", cv, "CV-" & u)
        For Each n In {"ONE ", "TWO "}
            ExecParams("INSERT INTO visa_chitietcongvan (chitietcongvanid, congvanid, hovaten, continued, Approve) VALUES (@p0, @p1, @p2, 1, 0)", Guid.NewGuid, cv, n & u)
        Next
        Dim f = Open(Of frmCongvan)(Main.ThêmKháchVàoCôngVănToolStripMenuItem)
        f.cboCongvan.Text = "CV-" & u
        Answer(Sub() f.Button1.PerformClick())
        f.DataGridView1.ClearSelection()
        f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("hovaten").Value = "TWO " & u).Selected = True
        Confirm(f.DeleteToolStripMenuItem)
        Assert.Equal("ONE " & u, String.Join(",", f.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("hovaten").Value)))
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM visa_chitietcongvan WHERE congvanid = '" & cv.ToString & "'")))
        f.Close()
    End Sub

    ''' <summary>Edit of a person whose requested-from date is empty still fills the fields after that date.</summary>
    <Fact>
    Public Sub EditOfAPersonWithNoRequestedDateFillsTheFieldsAfterIt()
        Dim u = Unique(), cv = Guid.NewGuid
        ExecParams("INSERT INTO visa_congvan (congvanid, socongvan, continued, Approve) VALUES (@p0, @p1, 1, 0)", cv, "CV-" & u)
        ExecParams("INSERT INTO visa_chitietcongvan (chitietcongvanid, congvanid, hovaten, nghenghiep, tinhtrang, continued, Approve) VALUES (@p0, @p1, @p2, 'Engineer', 'Waiting', 1, 0)", Guid.NewGuid, cv, "ONE " & u)
        Dim f = Open(Of frmCongvan)(Main.ThêmKháchVàoCôngVănToolStripMenuItem)
        f.cboCongvan.Text = "CV-" & u
        Answer(Sub() f.Button1.PerformClick())
        SelectRow(f.DataGridView1, "hovaten", "ONE " & u)
        Assert.Equal("", Click(f.EditToolStripMenuItem))
        Assert.Equal({"Engineer", "Waiting"}, {f.txtnghenghiep.Text, f.txttinhtrang.Text})
        f.Close()
    End Sub

    <Fact>
    Public Sub SaveOfAPersonWithACompanyNotInTheListSaysItFailed()
        Dim u = Unique()
        ExecParams("INSERT INTO visa_congvan (congvanid, socongvan, continued, Approve) VALUES (@p0, @p1, 1, 0)", Guid.NewGuid, "CV-" & u)
        Dim f = Open(Of frmCongvan)(Main.ThêmKháchVàoCôngVănToolStripMenuItem)
        Click(f.Button5)
        f.cboCongvan.Text = "CV-" & u
        f.cboCustomer.Text = "No such company " & u
        f.cbohovaten.Text = "ONE " & u
        Assert.NotEqual("", Click(f.cmdOkVisa))
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM visa_chitietcongvan WHERE hovaten = 'ONE " & u & "'")))
        f.Close()
    End Sub

    <Fact>
    Public Sub ItemsListAddsFindsEditsAndDeletesVisaCharges()
        Dim u = Unique()
        Dim f = Open(Of frmListVisaCharges)(Main.mnuListTerminal)
        For Each n In {"A", "B"}
            Answer(Sub() f.smnuAdd.PerformClick())
            f.txtMa.Text = "SVC " & u : f.txtTen.Text = "Fee " & n & u
            Answer(Sub() f.cmdOK.PerformClick())
        Next
        f.cboFind.Text = "Tên phí (Item)" : f.txtFind.Text = "Fee B" & u
        Answer(Sub() f.cmdFind.PerformClick())
        Answer(Sub() f.smnuEdit.PerformClick())
        f.txtTen.Text = "Fee C" & u
        Answer(Sub() f.cmdOK.PerformClick())
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM visa_charges WHERE nhomdichvu = 'SVC " & u & "' AND tenphi = 'Fee C" & u & "'")))
        f.txtFind.Text = "Fee A" & u
        Answer(Sub() f.cmdFind.PerformClick())
        Confirm(f.smnuDelete)
        Assert.Equal("Fee C" & u, Scalar("SELECT tenphi FROM visa_charges WHERE nhomdichvu = 'SVC " & u & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ServiceListAddsTheServicesThatServicesClientOffers()
        Dim u = Unique()
        Dim f = Open(Of frmListVisaService)(Main.smnuCarrier)
        Answer(Sub() f.smnuAdd.PerformClick())
        f.txtMa.Text = "SVC " & u : f.txtTen.Text = "ALL-IN-VISA"
        Answer(Sub() f.cmdOK.PerformClick())
        f.Close()
        Assert.Equal("ALL-IN-VISA", Scalar("SELECT filename FROM visa_service WHERE ServiceName = 'SVC " & u & "'"))
        Dim o = Open(Of frmOutbound)(Main.InputToolStripMenuItem)
        Assert.Contains("SVC " & u, Texts(o.cboloaihinhdichvu))
        o.Close()
    End Sub

    <Fact>
    Public Sub ReportGeneralListsTheClientsDebitLinesOfThePeriod()
        Dim u = Unique(), job = NewJob(u)
        Dim cus = Scalar("SELECT clientid FROM visa_serviceclient WHERE ServiceClientID = '" & job.ToString & "'")
        For Each l In {New Object() {"Debit", "in period", "02-Mar-2024"}, New Object() {"Debit", "after", "02-May-2024"}, New Object() {"Credit", "a credit", "03-Mar-2024"}}
            ExecParams("INSERT INTO visa_debitcredit (debitcreditid, ServiceClientID, clientid, debitcredit, note, ngayphatsinhphi) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", Guid.NewGuid, job, cus, l(0), l(1), l(2))
        Next
        Dim f = Open(Of frmVisaReportgeneral)(MenuItem(Main.MainMenu1.Items, "frmVisaReportgeneral"))
        f.cbotenCongty.Text = "Visa client " & u
        f.dtpbatdau.Value = New Date(2024, 3, 1) : f.dtpngayketthuc.Value = New Date(2024, 3, 31)
        Answer(Sub() f.Button1.PerformClick())
        Assert.Equal({"in period"}, f.dtpdebit.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("note").Value.ToString).ToArray)
        f.Close()
    End Sub

    <Fact>
    Public Sub StatementLogForOneClientTakesThePeriodTyped()
        Dim u = Unique(), cus = Guid.NewGuid, day = New Date(2100 + New Random().Next(5000), 3, 5)
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Visa client " & u)
        ExecParams("INSERT INTO logistics (blob_id, ref, sailingdate, continued, CustomerIDDebit1, Itemsdebit1, currencyDebit1, QuantityDebit1) VALUES (@p0, @p1, @p2, 1, @p3, 'Trucking', 'VND', 1)", Guid.NewGuid, "R" & u, day.ToString("MM/dd/yyyy"), cus)
        Dim f = Open(Of frmBaocaoDebitCreditStatementLog)(MenuItem(Main.MainMenu1.Items, "frmBaocaoDebitCreditStatementLog"))
        f.cboagencyname.Text = "Visa client " & u
        Assert.True(f.dtpFrom.Enabled And f.dtpto.Enabled)
        f.dtpFrom.Value = day.AddDays(-4) : f.dtpto.Value = day.AddDays(26)
        Answer(Sub() f.Button2.PerformClick())
        Assert.Equal("R" & u, f.dgData.Rows(0).Cells("fileno").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub StatementVndTotalsKeepLinesWithNoForeignAmount()
        Dim u = Unique(), job = NewJob(u)
        Dim cus = Scalar("SELECT clientid FROM visa_serviceclient WHERE ServiceClientID = '" & job.ToString & "'")
        For Each l In {New Object() {"Debit", 500000}, New Object() {"Credit", 200000}}
            ExecParams("INSERT INTO visa_debitcredit (debitcreditid, ServiceClientID, clientid, debitcredit, currency, pricenotaxvnd, taxprice, pricethue, price, ngayphatsinhphi) VALUES (@p0, @p1, @p2, @p3, 'VND', @p4, 0, 0, @p4, '05-Mar-2024')", Guid.NewGuid, job, cus, l(0), l(1))
        Next
        Dim f = Open(Of frmBaocaoDebitCreditStatement)(MenuItem(Main.MainMenu1.Items, "DebitCreditStatementToolStripMenuItem"))
        f.cboagencyname.Text = "Visa client " & u : f.chkall.Checked = True
        f.dtpFrom.Value = New Date(2024, 3, 1) : f.dtpto.Value = New Date(2024, 3, 31)
        f.txtrefout.Text = "R" & u
        For Each find In {f.Button2, f.Button1}
            f.txttongVNDoutDebit.Text = "" : f.txttongvndoutcredit.Text = ""
            Answer(Sub() find.PerformClick())
            Assert.Equal({"500,000", "200,000"}, {f.txttongVNDoutDebit.Text, f.txttongvndoutcredit.Text})
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub StatementLogKeepsAChargeWithNoCustomerApartAndReadsOnlyTheUsersOwnRows()
        Dim u = Unique(), cus = Guid.NewGuid, day = New Date(2100 + New Random().Next(5000), 7, 9)
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Visa client " & u)
        ExecParams("INSERT INTO logistics (blob_id, ref, mblmawb, hblhawb, sailingdate, continued, CustomerIDDebit1, Itemsdebit1, currencyDebit1, QuantityDebit1, Pricetruocthuedebit1, tigiadebit1, ngaydebit1, Itemsdebit2, currencyDebit2, QuantityDebit2, Pricetruocthuedebit2, tigiadebit2, ngaydebit2) " &
                   "VALUES (@p0, @p1, 'M', 'H', @p2, 1, @p3, 'Trucking', 'USD', 1, 100, 1, 'D1', 'Unassigned', 'USD', 1, 7, 1, 'D1')", Guid.NewGuid, "R" & u, day.ToString("MM/dd/yyyy"), cus)
        ExecParams("INSERT INTO dalnorel_tamcongno (ref, mbl, hbl, ngay, ngaydebit, userid, baocao) VALUES (@p0, 'M', 'H', @p1, 'OTHER USER', 'someone', 'N')", "R" & u, day.ToString("MM/dd/yyyy"))
        Dim f = Open(Of frmBaocaoDebitCreditStatementLog)(MenuItem(Main.MainMenu1.Items, "frmBaocaoDebitCreditStatementLog"))
        f.chkFromTo.Checked = True
        f.dtpFrom.Value = day : f.dtpto.Value = day
        Assert.Equal("", Click(f.Button2))
        Assert.Equal({"|7.00", "Visa client " & u & "|100.00"}, f.dgdTotal.Rows.Cast(Of DataGridViewRow).Where(Function(r) System.Convert.ToString(r.Cells("ref_").Value) = "R" & u).Select(Function(r) r.Cells("customer_").Value.ToString & "|" & r.Cells("debit_").Value.ToString).ToArray)
        Assert.Equal("D1", f.dgdStatement.Rows(0).Cells("datedebit").Value)
        f.Close()
    End Sub

    ''' <summary>Statement Log keeps the USD and VND balances of a logistics file, and its inbound pass those of a shipment, with charges in both apart.</summary>
    <Fact>
    Public Sub StatementLogLogisticsAndInboundBalancesKeepUsdAndVndApart()
        Dim u = Unique(), cus = Guid.NewGuid, day = New Date(2100 + New Random().Next(5000), 8, 12)
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Visa client " & u)
        ExecParams("INSERT INTO logistics (blob_id, ref, sailingdate, continued, CustomerIDDebit1, QuantityDebit1, currencyDebit1, Pricetruocthuedebit1, tigiadebit1, CustomerIDDebit2, QuantityDebit2, currencyDebit2, Pricetruocthuedebit2, tigiadebit2, CustomerIDcredit1, Quantitycredit1, Currencycredit1, Pricetruocthuecredit1, tigiacredit1, CustomerIDcredit2, Quantitycredit2, Currencycredit2, Pricetruocthuecredit2, tigiacredit2) " &
                   "VALUES (@p0, @p1, @p2, 1, @p3, 1, 'VND', 3000000, 1, @p3, 1, 'USD', 40, 24000, @p3, 1, 'VND', 1000000, 1, @p3, 1, 'USD', 10, 24000)", Guid.NewGuid, "R" & u, day.ToString("MM/dd/yyyy"), cus)
        ExecParams("INSERT INTO inbound (blib_id, ref, mbl, hbl, eta, continued, CustomerIDDebit1, QuantityDebit1, currencyDebit1, Pricetruocthuedebit1, tigiadebit1, CustomerIDDebit2, QuantityDebit2, currencyDebit2, Pricetruocthuedebit2, tigiadebit2, CustomerIDcredit1, quantityCredit1, Currencycredit1, Pricetruocthuecredit1, CustomerIDcredit2, quantityCredit2, Currencycredit2, Pricetruocthuecredit2) " &
                   "VALUES (@p0, @p1, 'M', 'H', @p2, 1, @p3, 1, 'VND', 3000000, 1, @p3, 1, 'USD', 40, 24000, @p3, 1, 'VND', 1000000, @p3, 1, 'USD', 10)", Guid.NewGuid, "R" & u, day.ToString("MM/dd/yyyy"), cus)
        Dim f = Open(Of frmBaocaoDebitCreditStatementLog)(MenuItem(Main.MainMenu1.Items, "frmBaocaoDebitCreditStatementLog"))
        f.chkFromTo.Checked = True
        f.dtpFrom.Value = day : f.dtpto.Value = day
        Assert.Equal("", Click(f.Button2))
        Assert.Equal({"30.00", "2,000,000.00"}, {f.txtsum1USD.Text, f.txtsum1VND.Text})
        Answer(Sub() f.inbound())
        Assert.Equal({"30.00", "2,000,000.00"}, {f.txtsum2USD.Text, f.txtsum2VND.Text})
        f.Close()
    End Sub

    ''' <summary>Processing > Report > Lợi nhuận, 1.Search from first to last (section: the pass to run); the refs it lists.</summary>
    Private Shared Function ProfitRefs(first As Date, last As Date, Optional section As String = "chkoutbound") As String()
        Dim f = Open(Of frmBaocaoloinhuan)(Main.LợiNhuậnToolStripMenuItem)
        CType(f.Controls(section), RadioButton).Checked = True
        f.dtpFrom.Value = first : f.dtpto.Value = last
        Assert.Equal("", Click(f.Button1))
        ProfitRefs = f.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) System.Convert.ToString(r.Cells("Column2").Value)).ToArray
        f.Close()
    End Function

    <Fact>
    Public Sub ProfitReportTakesThePeriodOnADayFirstClient()
        Dim u = Unique(), y = 2100 + New Random().Next(5000), culture = Threading.Thread.CurrentThread.CurrentCulture
        For Each d In {New Date(y, 2, 28), New Date(y, 3, 1), New Date(y, 3, 31), New Date(y, 4, 1)}
            ExecParams("INSERT INTO outbound (blob_id, ref, continued, datereport) VALUES (@p0, @p1, 1, @p2)", Guid.NewGuid, u & d.ToString("MMdd"), d.ToString("dd-MMM-yyyy", Globalization.CultureInfo.InvariantCulture))
        Next
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            Assert.Equal({u & "0301", u & "0331"}, ProfitRefs(New Date(y, 3, 1), New Date(y, 3, 31)).OrderBy(Function(r) r).ToArray)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub ProfitReportInboundAndLogisticsListTheirOwnJobs()
        Dim u = Unique(), day = New Date(2100 + New Random().Next(5000), 3, 5)
        For Each t In {"outbound (blob_id", "inbound (blib_id", "logistics (blob_id"}
            ExecParams("INSERT INTO " & t & ", ref, continued, datereport) VALUES (@p0, @p1, 1, @p2)", Guid.NewGuid, t.Substring(0, 2) & u, day.ToString("dd-MMM-yyyy", Globalization.CultureInfo.InvariantCulture))
        Next
        Assert.Equal({"in" & u}, ProfitRefs(day, day, "chkinbound"))
        Assert.Equal({"lo" & u}, ProfitRefs(day, day, "chkLogistics"))
    End Sub

    <Fact>
    Public Sub ProfitReportCustomerSearchLeavesOutInactiveCustomers()
        Dim u = Unique()
        ExecParams("INSERT INTO customer (customer_id, company, taxcode, continued) VALUES (@p0, @p1, @p2, 1)", Guid.NewGuid, "Active " & u, "TX" & u & "1")
        ExecParams("INSERT INTO customer (customer_id, company, taxcode, continued) VALUES (@p0, @p1, @p2, 0)", Guid.NewGuid, "Gone " & u, "TX" & u & "2")
        Dim f = Open(Of frmBaocaoloinhuan)(Main.LợiNhuậnToolStripMenuItem)
        f.txtfindCus.Text = "TX" & u
        Answer(Sub() f.Button27.PerformClick())
        Assert.Equal({"TX" & u & "1-Active " & u}, Texts(f.cbocusdebit))
        f.Close()
    End Sub

    <Fact>
    Public Sub ProfitReportByDateOrRefCountsAVndLineInTheVndTotalsOnly()
        Dim u = Unique(), day = New Date(2100 + New Random().Next(5000), 3, 5), job = Guid.NewGuid
        ExecParams("INSERT INTO outbound (blob_id, ref, continued, datereport) VALUES (@p0, @p1, 1, @p2)", job, "R" & u, day.ToString("dd-MMM-yyyy", Globalization.CultureInfo.InvariantCulture))
        For Each l In {New Object() {"USD", 100, "2400000"}, New Object() {"VND", 500000, "500000"}}
            ExecParams("INSERT INTO outboundfreight (outboundid, debitcredit, currency, pricetruocthue, pricenotaxvnd) VALUES (@p0, 'Debit', @p1, @p2, @p3)", job, l(0), l(1), l(2))
        Next
        Dim f = Open(Of frmBaocaoloinhuan)(Main.LợiNhuậnToolStripMenuItem)
        f.chkoutbound.Checked = True
        f.dtpFrom.Value = day : f.dtpto.Value = day
        f.txtref.Text = "R" & u
        For Each button In {f.Button1, f.Button4}
            Assert.Equal("", Click(button))
            Assert.Equal({"R" & u, "100.00", "2,900,000"}, {f.DataGridView1.Item("Column2", 0).Value, f.DataGridView1.Item("Column9", 0).Value, f.DataGridView1.Item("Column16", 0).Value})
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub ProfitReportCustomerSearchCountsAVndLineInTheVndTotalsOnly()
        Dim u = Unique(), cus = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, taxcode, continued) VALUES (@p0, @p1, @p2, 1)", cus, "Client " & u, "TX" & u)
        For Each t In {"outbound (blob_id|outboundfreight (outboundid", "inbound (blib_id|inboundfreight (inboundid", "logistics (blob_id|logisticsfreight (logisticsid"}
            Dim job = Guid.NewGuid
            ExecParams("INSERT INTO " & t.Split("|"c)(0) & ", ref, continued) VALUES (@p0, @p1, 1)", job, t.Substring(0, 2) & u)
            For Each l In {New Object() {"USD", 100, "2400000"}, New Object() {"VND", 500000, "500000"}}
                ExecParams("INSERT INTO " & t.Split("|"c)(1) & ", debitcredit, customerid, currency, pricetruocthue, pricenotaxvnd) VALUES (@p0, 'Debit', @p1, @p2, @p3, @p4)", job, cus, l(0), l(1), l(2))
            Next
        Next
        Dim f = Open(Of frmBaocaoloinhuan)(Main.LợiNhuậnToolStripMenuItem)
        f.txtfindCus.Text = "TX" & u
        Answer(Sub() f.Button27.PerformClick())
        f.cbocusdebit.SelectedIndex = 0
        Assert.Equal("", Click(f.Button6))
        For r = 0 To 2
            Assert.Equal({{"ou", "in", "lo"}(r) & u, "100.00", "2,900,000"}, {f.DataGridView1.Item("Column2", r).Value, f.DataGridView1.Item("Column9", r).Value, f.DataGridView1.Item("Column16", r).Value})
        Next
        f.Close()
    End Sub

    ''' <summary>
    ''' The Weekly Report To HO item's form run on day: ALVARA jobs in table (logistics or outbound, LCL) sailing on day at
    ''' ports A+u and B+u, each with only a Debit freight line and one container, of volume 10 and 20; gives back the
    ''' volume of the Total row.
    ''' </summary>
    Private Shared Function WeeklyTotalVolume(Of T As Form)(item As ToolStripMenuItem, table As String, freight As String, containers As String) As String
        Dim u = Unique(), day = New Date(2100 + New Random().Next(5000), 3, 5)
        For Each pod In {"A", "B"}
            Dim job = Guid.NewGuid
            ExecParams("INSERT INTO " & table & " (blob_id, ref, shippingline, podcode, lcl, sailingdate, continued) VALUES (@p0, @p1, 'ALVARA', @p2, 'True', @p3, 1)", job, "R" & pod & u, pod & u, day.ToString("dd-MMM-yyyy", Globalization.CultureInfo.InvariantCulture))
            ExecParams("INSERT INTO " & freight & " VALUES (@p0, 'Debit', 100)", job)
            ExecParams("INSERT INTO " & containers & " (outboundid, sokhoi) VALUES (@p0, @p1)", job, If(pod = "A", "10", "20"))
        Next
        Dim f = Open(Of T)(item)
        CType(f.Controls.Find("dtpFrom", True)(0), DateTimePicker).Value = day
        CType(f.Controls.Find("dtpto", True)(0), DateTimePicker).Value = day
        Assert.Equal("", Click(f.Controls.Find("Button1", True)(0)))
        Dim grid = CType(f.Controls.Find("DataGridView1", True)(0), DataGridView)
        WeeklyTotalVolume = System.Convert.ToString(grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) System.Convert.ToString(r.Cells("Column1").Value) = "Total").Cells("Column3").Value)
        f.Close()
    End Function

    <Fact>
    Public Sub WeeklyReportLogisticsAddsTheVolumeOfEveryPort()
        Assert.Equal("30.000", WeeklyTotalVolume(Of frmweeklyreportOutboundToHOlogistics)(Main.LogisticsToolStripMenuItem6, "logistics", "logisticsfreight (logisticsid, debitcredit, pricetruocthue)", "containerlogistics"))
    End Sub

    <Fact>
    Public Sub WeeklyReportOutboundAddsTheVolumeOfEveryPort()
        Assert.Equal("30.000", WeeklyTotalVolume(Of frmweeklyreportOutboundToHO)(Main.OutboundToolStripMenuItem4, "outbound", "outboundfreight (outboundid, debitcredit, pricetruocthue)", "containertype"))
    End Sub

    ''' <summary>Biên bản bàn giao chứng từ: an export gets a name of its own, so the handover files made before stay as they were.</summary>
    <Fact>
    Public Sub HandoverExportKeepsTheEarlierHandoverFiles()
        Dim docs = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Dim earlier = Enumerable.Range(0, 60).Select(Function(s) IO.Path.Combine(docs, "Bienbanbangiao_" & s & ".xlsx")).Where(Function(p) Not IO.File.Exists(p)).ToList
        earlier.ForEach(Sub(p) IO.File.WriteAllText(p, "earlier"))
        StartupPath = AppDomain.CurrentDomain.BaseDirectory ' the template's folder, as frmMain's Load sets it
        Try
            Dim f = Open(Of frmBienbangiaochungtu)(MenuItem(Main.MainMenu1.Items, "frmBienbangiaochungtu"))
            Assert.Equal("", Click(f.Button3))
            f.Close()
            Assert.All(earlier, Sub(p) Assert.Equal("earlier", IO.File.ReadAllText(p)))
        Finally
            earlier.ForEach(Sub(p) IO.File.Delete(p))
        End Try
    End Sub

    ''' <summary>List > Client, the client of u chosen.</summary>
    Private Shared Function ClientList(u As String) As frmListCustomer
        Dim f = Open(Of frmListCustomer)(Main.frmClient)
        f.dgdList.CurrentCell = f.dgdList.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("company").Value = "Visa client " & u).Cells("company")
        Return f
    End Function

    <Fact>
    Public Sub ClientListPrintsTheChosenClientsPersons()
        Dim u = Unique(), job = NewJob(u)
        Dim cus = Scalar("SELECT clientid FROM visa_serviceclient WHERE ServiceClientID = '" & job.ToString & "'")
        ExecParams("INSERT INTO PIC (continued, customer_id, PIC, surname) VALUES (1, @p0, 'P1', @p1)", cus, "PERSON " & u)
        Dim l = ClientList(u)
        Answer(Sub() l.smnuReportCusPIC.PerformClick())
        Dim r As CrystalDecisions.CrystalReports.Engine.ReportDocument = Application.OpenForms.OfType(Of frmReportCusPIC)().Single().rptcuspic.ReportSource
        Assert.Equal("Visa client " & u, r.ReportDefinition.ReportObjects("txtcompany").Text)
        Assert.Equal("PERSON " & u, Application.OpenForms.OfType(Of frmReportCusPIC)().Single().oTablePIC.Rows.Cast(Of DataRow).Single()("surname"))
        l.Close()
    End Sub

    <Fact>
    Public Sub ClientListPrintsTheMarketsOfTheChosenClientsBookings()
        Dim u = Unique(), job = NewJob(u), mk = Guid.NewGuid
        Dim cus = Scalar("SELECT clientid FROM visa_serviceclient WHERE ServiceClientID = '" & job.ToString & "'")
        ExecParams("INSERT INTO Market (Market_ID, Market, MarketCode, continued) VALUES (@p0, @p1, 'M1', 1)", mk, "MARKET " & u)
        ExecParams("INSERT INTO ContainerOutboundNotify (ContainerOutBoundNotifyId, customer_id, Market_ID) VALUES (@p0, @p1, @p2)", Guid.NewGuid, cus, mk)
        Dim l = ClientList(u)
        Answer(Sub() l.smnuReportCusMarket.PerformClick())
        Dim f = Application.OpenForms.OfType(Of frmReportCusMarket)().Single()
        Dim r As CrystalDecisions.CrystalReports.Engine.ReportDocument = f.rptCusMarket.ReportSource
        Assert.Equal("Visa client " & u, r.ReportDefinition.ReportObjects("txtcompany").Text)
        Assert.Equal("MARKET " & u, f.oTableMarket.Rows.Cast(Of DataRow).Single()("Market"))
        l.Close()
    End Sub

    <Fact>
    Public Sub LetterAddedAfterAnEditKeepsNoneOfTheEditedLettersValues()
        Dim u = Unique()
        ExecParams("INSERT INTO visa_congvan (congvanid, socongvan, ngaycongvan, donViGuiKhach, ghichu, trangthai, continued, Approve) VALUES (@p0, @p1, '03/05/2024', 'ACME', 'first letter', 'Da nop', 1, 0)", Guid.NewGuid, "CV-" & u)
        Dim f = Open(Of frmInsertCongvan)(Main.ThêmCôngVănToolStripMenuItem)
        Click(f.cmdCancel)
        SelectRow(f.dgdContianerOutboundNotify, "socongvan", "CV-" & u)
        Click(f.EditToolStripMenuItem)
        Click(f.cmdCancel)
        Click(f.InsertToolStripMenuItem)
        f.txtsocv.Text = "CV2-" & u
        Click(f.cmdOK)
        Assert.Equal("||", Scalar("SELECT ISNULL(donViGuiKhach, '') + '|' + ISNULL(ghichu, '') + '|' + ISNULL(trangthai, '') FROM visa_congvan WHERE socongvan = 'CV2-" & u & "'"))
        f.Close()
    End Sub

    ''' <summary>Edit on a service with no booking date: the dates that could not be read, and so not changed, are reported.</summary>
    <Fact>
    Public Sub EditOfAServiceWithNoBookingDateSaysTheDatesWereNotRead()
        Dim u = Unique(), job = NewJob(u)
        ExecParams("UPDATE visa_serviceclient SET ngaybooking = NULL WHERE ServiceClientID = @p0", job)
        Dim o = EditJob(u)
        Assert.Contains("Date", Assert.Single(Messages))
        Answer(Sub() o.cmdCancel.PerformClick())
        o.Close()
    End Sub

    ''' <summary>Save of an applicant typed in, not one of the client's persons: the failed save is reported and nothing is written.</summary>
    <Fact>
    Public Sub SaveOfAnApplicantNotInTheListSaysItFailed()
        Dim u = Unique(), job = NewJob(u)
        Dim o = EditJob(u)
        Click(o.AddToolStripMenuItem6)
        o.txtsocv.Text = "CV-" & u
        o.cbohovaten.Text = "NOT LISTED " & u
        Answer(Sub() GetType(frmOutbound).GetMethod("Button3_Click_1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(o, {o.cmdOkVisa, EventArgs.Empty}))
        Assert.NotEmpty(Messages)
        Assert.Equal(0, CInt(ScalarParams("SELECT COUNT(*) FROM visa_visa WHERE ServiceClientID = @p0", job)))
        Answer(Sub() o.cmdCancel.PerformClick())
        o.Close()
    End Sub
End Class

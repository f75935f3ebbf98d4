Imports DALNOREL

''' <summary>
''' Payment's statement and debt screens: the date range of Check pay and its kin, the customers of Cấn
''' trừ, the paid tick of Check pay and Check Pay Logistics, Find / View / carrier and customer Edit of
''' Công nợ Freight-Handling-Commission, the bills of the paid detail views, and Công nợ Handling-Commission.
''' </summary>
Public Class DebtScreenTests
    Public Sub New()
        Assert.True(Login())
        Messages.Clear()
    End Sub

    ''' <summary>Raises a grid's cell event (OnCellContentClick, OnCellDoubleClick) as a click does.</summary>
    Private Shared Sub Raise(grid As DataGridView, name As String, col As Integer, row As Integer)
        Answer(Sub() GetType(DataGridView).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {GetType(DataGridViewCellEventArgs)}, Nothing).Invoke(grid, {New DataGridViewCellEventArgs(col, row)}))
    End Sub

    ''' <summary>A booking of customer "Cus u" with bill "BL u" and one USD freight line (sale, buy).</summary>
    Private Shared Function Booking(u As String, sale As Integer, buy As Integer) As String
        Dim id = Guid.NewGuid.ToString, cus = Guid.NewGuid.ToString
        ExecParams("INSERT INTO customer (customer_id, company) VALUES (@p0, @p1)", cus, "Cus " & u)
        ExecParams("INSERT INTO ContainerOutBoundNotify (ContainerOutBoundNotifyId, fileno, customer_id) VALUES (@p0, @p1, @p2)", id, CStr(CLng("&H" & Left(u, 6))), cus)
        ExecParams("INSERT INTO billoflading (bl_id, BL_NO, ContainerOutBoundNotifyId) VALUES (@p0, @p1, @p2)", Guid.NewGuid.ToString, "BL" & u, id)
        ExecParams("INSERT INTO FreightSale (ContainerOutBoundNotifyId, chargecode, unit, freightsale, freight) VALUES (@p0, 'OF', 'USD', @p1, @p2)", id, CStr(sale), CStr(buy))
        Return id
    End Function

    <Fact>
    Public Sub StatementDatePickersTakeInputWithOrWithoutFromTo()
        For Each item In {Main.mnuPayment.DropDownItems("frmCheckpay"), Main.mnuPayment.DropDownItems("frmCheckPayLog"), Main.CôngNợLogisticsToolStripMenuItem, Main.CấnTrừCôngNợNhậpXuấtToolStripMenuItem}
            Answer(Sub() item.PerformClick())
            Dim f = Application.OpenForms.Cast(Of Form).Single(Function(x) x.Controls.Find("chkFromTo", True).Length > 0)
            For Each fromTo In {False, True, False}
                CType(f.Controls.Find("chkFromTo", True)(0), CheckBox).Checked = fromTo
                Assert.True(f.Controls.Find("dtpFrom", True)(0).Enabled And f.Controls.Find("dtpto", True)(0).Enabled, item.Text)
            Next
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub StatementOfAccountsListsADebitNoteSavedWithoutThuho()
        Dim u = Unique(), cus = Guid.NewGuid.ToString
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Cus " & u)
        ' A debit note saves its SOA line with no thuho.
        ExecParams("INSERT INTO soa (soaid, customerid, ngay, sochungtu, amountdebit, amountcredit, chiho, total, cur, iol) VALUES (@p0, @p1, '10/20/2026', @p2, 500, 0, '0', 500, 'USD', 'O')", Guid.NewGuid.ToString, cus, "DN" & u)
        Dim f = Open(Of frmSOA)(MenuItem(Main.MainMenu1.Items, "frmSOA"))
        f.dtpFrom.Value = New Date(2026, 1, 1)
        f.dtpto.Value = New Date(2027, 12, 31)
        f.cboagencyname.Text = "Cus " & u
        Assert.Equal("", Click(f.Button2))
        Assert.Equal("DN" & u, f.dgdView.Item("sochungtu", 0).Value)
        Assert.Equal("500.00", f.dgdView.Item("total", 0).Value)
        Assert.Equal("500.00", f.dgdView.Item("balance", 0).Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub StatementOfAccountsAgesALineOlderThanSixMonthsAsNinetyAndOver()
        Dim u = Unique(), cus = Guid.NewGuid.ToString, old = Date.Today.AddMonths(-8)
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Cus " & u)
        ExecParams("INSERT INTO soa (soaid, customerid, ngay, sochungtu, amountdebit, amountcredit, thuho, chiho, total, cur, iol) VALUES (@p0, @p1, @p2, @p3, 500, 0, '0', '0', 500, 'USD', 'O')", Guid.NewGuid.ToString, cus, old.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture), "DN" & u)
        Dim f = Open(Of frmSOA)(MenuItem(Main.MainMenu1.Items, "frmSOA"))
        f.dtpFrom.Value = old.AddDays(-1)
        f.dtpto.Value = Date.Today
        f.cboagencyname.Text = "Cus " & u
        Assert.Equal("", Click(f.Button2))
        Assert.Equal({"500.00", "500.00"}, {f.txt90Over.Text, f.txtcurrent.Text})
        f.Close()
    End Sub

    <Fact>
    Public Sub StatementOfAccountsWithNoCustomerChosenListsNoLine()
        Dim u = Unique(), cus = Guid.NewGuid.ToString
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Cus " & u)
        ExecParams("INSERT INTO soa (soaid, customerid, ngay, sochungtu, amountdebit, amountcredit, thuho, chiho, total, cur, iol) VALUES (@p0, @p1, '10/20/2026', @p2, 500, 0, '0', '0', 500, 'USD', 'O')", Guid.NewGuid.ToString, cus, "DN" & u)
        Dim f = Open(Of frmSOA)(MenuItem(Main.MainMenu1.Items, "frmSOA"))
        f.dtpFrom.Value = New Date(2026, 1, 1)
        f.dtpto.Value = New Date(2027, 12, 31)
        f.cboagencyname.Text = ""
        Assert.Contains("Xin chọn khách hàng", Click(f.Button2))
        Assert.Equal(0, f.dgdView.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        f.Close()
    End Sub

    <Fact>
    Public Sub CantruListsTheCustomersToChooseOne()
        Dim u = Unique()
        ExecParams("INSERT INTO customer (customer_id, company) VALUES (@p0, @p1)", Guid.NewGuid.ToString, "Cus " & u)
        Dim f = Open(Of frmCantruCongnoNhapXuat)(Main.CấnTrừCôngNợNhậpXuấtToolStripMenuItem)
        Assert.Contains("Cus " & u, f.cboagencyname.Items.Cast(Of Object).Select(Function(i) i.ToString))
    End Sub

    <Fact>
    Public Sub CantruTakesChargesWithNoPriceOrNoCustomerRowAndStoresTheDebitItem()
        Dim u = Unique(), day = New Date(2100 + New Random().Next(5000), 9, 14), cus = Guid.NewGuid.ToString
        ExecParams("INSERT INTO customer (customer_id, company) VALUES (@p0, @p1)", cus, "Cus " & u)
        ExecParams("INSERT INTO outbound (blob_id, ref, sailingdate, continued, CustomerIDDebit1, itemsDebit1, currencyDebit1, QuantityDebit1, paycheckdebit1) VALUES (@p0, @p1, @p2, 1, @p3, 'NOPRICE', 'USD', 1, 0)", Guid.NewGuid.ToString, "RO" & u, day.ToString("MM/dd/yyyy"), cus)
        ExecParams("INSERT INTO inbound (blib_id, ref, eta, continued, CustomerIDDebit1, Itemsdebit1, Itemscredit1, currencyDebit1, QuantityDebit1, paycheckdebit1, CustomerIDDebit2, Itemsdebit2, currencyDebit2, QuantityDebit2, Pricetruocthuedebit2, pricedebit2, paycheckdebit2) " &
                   "VALUES (@p0, @p1, @p2, 1, @p3, 'NOPRICE', 'CREDIT ITEM', 'USD', 1, 0, @p4, 'D/O', 'USD', 1, 75, 75, 0)", Guid.NewGuid.ToString, "RI" & u, day.ToString("MM/dd/yyyy"), cus, Guid.NewGuid.ToString)
        Dim f = Open(Of frmCantruCongnoNhapXuat)(Main.CấnTrừCôngNợNhậpXuấtToolStripMenuItem)
        f.chkFromTo.Checked = True
        f.dtpFrom.Value = day : f.dtpto.Value = day
        Assert.Equal("", Click(f.Button2))
        Assert.Equal("75.00", f.TXTSUMUSD.Text)
        Assert.Equal(2, CInt(Scalar("SELECT COUNT(*) FROM dalnorel_tamcongno WHERE ref = 'RI" & u & "' AND remarks IN ('NOPRICE', 'D/O')")))
        f.Close()
    End Sub

    <Fact>
    Public Sub CheckPayTickMarksThatChargePaidAndShowsItTicked()
        Dim id = Guid.NewGuid.ToString, day = New Date(2200 + New Random().Next(5000), 6, 1)
        ExecParams("INSERT INTO outbound (blob_id, ref, sailingdate, CustomerIDDebit2, itemsDebit2, currencyDebit2, QuantityDebit2, pricedebit2, paycheckdebit2) VALUES (@p0, 'R', @p1, @p2, 'THC', 'USD', 1, 100, 0)", id, day.ToString("MM/dd/yyyy"), Guid.NewGuid.ToString)
        Dim f = Open(Of frmCheckpay)(Main.mnuPayment.DropDownItems("frmCheckpay"))
        f.chkFromTo.Checked = True
        f.dtpFrom.Value = day : f.dtpto.Value = day
        Answer(Sub() f.Button2.PerformClick())
        Assert.Equal(id, f.dgData.Rows(0).Cells("bl_id").Value)
        ' A click on the box makes its cell current and ticks it while editing.
        f.dgData.CurrentCell = f.dgData.Rows(0).Cells("PayCheckDebit")
        CType(f.dgData.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue = True
        Raise(f.dgData, "OnCellContentClick", f.dgData.Columns("PayCheckDebit").Index, 0)
        Assert.Equal(True, CBool(Scalar("SELECT paycheckdebit2 FROM outbound WHERE blob_id = '" & id & "'")))
        ' OK again shows the saved tick ticked, and the first click on it unticks it.
        Answer(Sub() f.Button2.PerformClick())
        Assert.Equal(Of Object)(True, f.dgData.Rows(0).Cells("PayCheckDebit").FormattedValue)
        f.dgData.CurrentCell = f.dgData.Rows(0).Cells("PayCheckDebit")
        Raise(f.dgData, "OnCellContentClick", f.dgData.Columns("PayCheckDebit").Index, 0)
        Assert.Equal(False, CBool(Scalar("SELECT paycheckdebit2 FROM outbound WHERE blob_id = '" & id & "'")))
    End Sub

    ''' <summary>The rows of grid whose refCol holds ref, each as its cols' texts joined by "|".</summary>
    Private Shared Function Lines(grid As DataGridView, ref As String, refCol As String, ParamArray cols As String()) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(x) System.Convert.ToString(x.Cells(refCol).Value) = ref).Select(Function(x) String.Join("|", cols.Select(Function(c) System.Convert.ToString(x.Cells(c).Value)))).ToArray
    End Function

    <Fact>
    Public Sub CheckPayKeepsAChargeWithNoCustomerApartAndGivesAFileOneProfitOverItsDates()
        Dim u = Unique(), cus = Guid.NewGuid.ToString, day = New Date(2100 + New Random().Next(5000), 3, 9)
        ExecParams("INSERT INTO customer (customer_id, company) VALUES (@p0, @p1)", cus, "Cus " & u)
        ExecParams("INSERT INTO outbound (blob_id, ref, mblmawb, hblhawb, sailingdate, continued, CustomerIDDebit1, Itemsdebit1, currencyDebit1, QuantityDebit1, Pricetruocthuedebit1, tigiadebit1, ngaydebit1, Itemsdebit2, currencyDebit2, QuantityDebit2, Pricetruocthuedebit2, tigiadebit2, ngaydebit2) " &
                   "VALUES (@p0, @p1, 'M', 'H', @p2, 1, @p3, 'OF', 'USD', 1, 100, 1, 'D1', 'Unassigned', 'USD', 1, 7, 1, 'D1')", Guid.NewGuid.ToString, "R" & u, day.ToString("MM/dd/yyyy"), cus)
        ExecParams("INSERT INTO outbound (blob_id, ref, mblmawb, hblhawb, sailingdate, continued, CustomerIDcredit1, Itemscredit1, currencycredit1, Quantitycredit1, Pricetruocthuecredit1, tigiacredit1) " &
                   "VALUES (@p0, @p1, 'M2', 'H2', @p2, 1, @p3, 'OF COST', 'USD', 1, 40, 1)", Guid.NewGuid.ToString, "R" & u, day.AddDays(1).ToString("MM/dd/yyyy"), cus)
        ExecParams("INSERT INTO dalnorel_tamcongno (ref, mbl, hbl, ngay, ngaydebit, userid, baocao) VALUES (@p0, 'M', 'H', @p1, 'OTHER USER', 'someone', 'N')", "R" & u, day.ToString("MM/dd/yyyy"))
        Dim f = Open(Of frmCheckpay)(Main.mnuPayment.DropDownItems("frmCheckpay"))
        f.chkFromTo.Checked = True
        f.dtpFrom.Value = day : f.dtpto.Value = day.AddDays(1)
        Answer(Sub() f.Button2.PerformClick())
        Assert.Contains("|7.00|0.00", Lines(f.dgdTotal, "R" & u, "ref_", "customer_", "debit_", "credit_"))
        Assert.Equal({"67.00"}, Lines(f.dgdStatement, "R" & u, "ref", "profit").Where(Function(x) x <> "").ToArray)
        Assert.Equal({"D1", "D1"}, Lines(f.dgdStatement, "R" & u, "ref", "master", "datedebit").Where(Function(x) x.StartsWith("M|")).Select(Function(x) x.Substring(2)).ToArray)
        f.Close()
    End Sub

    <Fact>
    Public Sub CheckPayTakesAnInboundChargeOfAnUnknownCustomerAndStoresTheDebitItem()
        Dim u = Unique(), day = New Date(2100 + New Random().Next(5000), 4, 11)
        ExecParams("INSERT INTO inbound (blib_id, ref, eta, sailingdate, continued, CustomerIDDebit1, Itemsdebit1, Itemscredit1, currencyDebit1, QuantityDebit1, Pricetruocthuedebit1, tigiadebit1, CustomerIDDebit2, Itemsdebit2, currencyDebit2, QuantityDebit2, Pricetruocthuedebit2, tigiadebit2) " &
                   "VALUES (@p0, @p1, @p2, @p2, 1, @p3, 'NOCUS', 'CREDIT ITEM', 'USD', 1, 5, 1, @p4, 'D/O', 'USD', 1, 75, 1)", Guid.NewGuid.ToString, "RI" & u, day.ToString("MM/dd/yyyy"), Guid.NewGuid.ToString, Guid.NewGuid.ToString)
        Dim f = Open(Of frmCheckpay)(Main.mnuPayment.DropDownItems("frmCheckpay"))
        f.chkFromTo.Checked = True
        f.dtpFrom.Value = day : f.dtpto.Value = day
        Assert.Equal("", Click(f.Button2))
        Assert.Equal(2, CInt(Scalar("SELECT COUNT(*) FROM dalnorel_tamcongno WHERE ref = 'RI" & u & "' AND remarks IN ('NOCUS', 'D/O')")))
        f.Close()
    End Sub

    <Fact>
    Public Sub CheckPayLogKeepsACreditWithNoCustomerApartAndGivesAFileOneBalanceOverItsDates()
        Dim u = Unique(), cus = Guid.NewGuid.ToString, day = New Date(2100 + New Random().Next(5000), 5, 13)
        ExecParams("INSERT INTO customer (customer_id, company) VALUES (@p0, @p1)", cus, "Cus " & u)
        ExecParams("INSERT INTO logistics (blob_id, ref, mblmawb, hblhawb, sailingdate, continued, CustomerIDDebit1, Itemsdebit1, currencyDebit1, QuantityDebit1, Pricetruocthuedebit1, tigiadebit1, Itemscredit1, currencycredit1, Quantitycredit1, Pricetruocthuecredit1, tigiacredit1) " &
                   "VALUES (@p0, @p1, 'M', 'H', @p2, 1, @p3, 'Trucking', 'USD', 1, 100, 1, 'Toll', 'USD', 1, 30, 1)", Guid.NewGuid.ToString, "R" & u, day.ToString("MM/dd/yyyy"), cus)
        ExecParams("INSERT INTO logistics (blob_id, ref, mblmawb, hblhawb, sailingdate, continued, CustomerIDDebit1, Itemsdebit1, currencyDebit1, QuantityDebit1, Pricetruocthuedebit1, tigiadebit1) " &
                   "VALUES (@p0, @p1, 'M2', 'H2', @p2, 1, @p3, 'Trucking', 'USD', 1, 50, 1)", Guid.NewGuid.ToString, "R" & u, day.AddDays(1).ToString("MM/dd/yyyy"), cus)
        Dim f = Open(Of frmCheckPayLog)(Main.mnuPayment.DropDownItems("frmCheckPayLog"))
        f.chkFromTo.Checked = True
        f.dtpFrom.Value = day : f.dtpto.Value = day.AddDays(1)
        Answer(Sub() f.Button2.PerformClick())
        Assert.Contains("|0.00|30.00", Lines(f.dgdTotal, "R" & u, "ref_", "customer_", "debit_", "credit_"))
        Assert.Equal({"120.00"}, Lines(f.dgdStatement, "R" & u, "ref", "profit").Where(Function(x) x <> "").ToArray)
        f.Close()
    End Sub

    <Fact>
    Public Sub CheckPayLogisticsTickMarksThatChargePaid()
        Dim id = Guid.NewGuid.ToString, day = New Date(2200 + New Random().Next(5000), 6, 1)
        ExecParams("INSERT INTO logistics (blob_id, ref, sailingdate, continued, CustomerIDcredit2, itemscredit2, currencycredit2, Quantitycredit2, pricecredit2, paycheckcredit2) VALUES (@p0, 'R', @p1, 1, @p2, 'TRUCK', 'USD', 1, 100, 0)", id, day.ToString("MM/dd/yyyy"), Guid.NewGuid.ToString)
        Dim f = Open(Of frmCheckPayLog)(Main.mnuPayment.DropDownItems("frmCheckPayLog"))
        f.chkFromTo.Checked = True
        f.dtpFrom.Value = day : f.dtpto.Value = day
        Answer(Sub() f.Button2.PerformClick())
        Assert.Equal(id, f.dgData2.Rows(0).Cells("bl_id2").Value)
        f.dgData2.CurrentCell = f.dgData2.Rows(0).Cells("PayCheckCredit2")
        CType(f.dgData2.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue = True
        Raise(f.dgData2, "OnCellContentClick", f.dgData2.Columns("PayCheckCredit2").Index, 0)
        Assert.Equal(True, CBool(Scalar("SELECT paycheckcredit2 FROM logistics WHERE blob_id = '" & id & "'")))
    End Sub

    <Fact>
    Public Sub CongnoFindGoesToTheBookingOfTheText()
        Dim u = Unique(), id = Booking(u, 0, 0), other = Booking(Unique(), 0, 0)
        Dim c = Open(Of frmCongno)(Main.FreightToolStripMenuItem)
        SelectRow(c.dgdContianerOutboundNotify, "ContainerOutBoundNotifyId", other)
        c.cboFind.SelectedIndex = c.cboFind.FindStringExact("Company")
        c.txtContainerOutboundNotify.Text = "Cus " & u
        c.cmdFind.PerformClick()
        Assert.Equal(id, c.dgdContianerOutboundNotify.CurrentRow.Cells("ContainerOutBoundNotifyId").Value.ToString)
    End Sub

    <Fact>
    Public Sub CongnoViewItemShowsOrHidesItsColumnAtTheFirstClick()
        Dim c = Open(Of frmCongno)(Main.FreightToolStripMenuItem)
        For Each v In {Tuple.Create(c.smnuDisplayFax, "Fax"), Tuple.Create(c.smnuDisplayAddres, "Address"), Tuple.Create(c.smnuDisplayRemarks, "ReMarks"), Tuple.Create(c.smnuDisplaySpencialEquipment, "SpecialEquipment"), Tuple.Create(c.smnuDisplayRepresentative, "Representative"), Tuple.Create(c.smnuDisplayUserId, "UserId")}
            Dim col = c.dgdContianerOutboundNotify.Columns(v.Item2), shown = col.Visible
            Assert.Equal(shown, v.Item1.Checked)
            v.Item1.PerformClick()
            Assert.Equal({Not shown, Not shown}, {col.Visible, v.Item1.Checked})
        Next
    End Sub

    <Fact>
    Public Sub CongnoCarrierDebtEditKeepsItsBillAndPayer()
        Dim u = Unique(), id = Booking(u, 1200, 1000)
        ExecParams("INSERT INTO congnoht (ContainerOutBoundNotifyId, BL_NO, sotien, loaitiente, tigia, sohoadon, nguoi, dathanhtoan, collect) VALUES (@p0, @p1, 300, 'USD', 1, @p2, 'Mr P', 0, 0)", id, "BL" & u, "HT" & u)
        Dim c = Open(Of frmCongno)(Main.FreightToolStripMenuItem)
        c.txtsombl.Text = "BL OTHER" : c.txtnguoitt.Text = "Mr Other"
        SelectRow(c.dgdContianerOutboundNotify, "ContainerOutBoundNotifyId", id)
        Answer(Sub() c.smnuEdit.PerformClick())
        c.fraUpdate.SelectedTab = c.TabPage2
        SelectRow(c.dgdCongNohangTau, "sohd", "HT" & u)
        Answer(Sub() c.EditToolStripMenuItem.PerformClick())
        c.txtsotien.Text = "450"
        Answer(Sub() c.cmdOKht.PerformClick())
        Assert.Equal("BL" & u & " Mr P", Scalar("SELECT bl_no + ' ' + nguoi FROM congnoht WHERE sotien = 450 AND sohoadon = 'HT" & u & "'"))
    End Sub

    <Fact>
    Public Sub CongnoDebtDeleteLeavesAnApprovedEntry()
        Dim u = Unique(), id = Booking(u, 1200, 1000)
        ExecParams("INSERT INTO congnoht (ContainerOutBoundNotifyId, BL_NO, sotien, loaitiente, tigia, sohoadon, nguoi, dathanhtoan, collect, Approve) VALUES (@p0, @p1, 300, 'USD', 1, @p2, 'Mr P', 0, 0, 1)", id, "BL" & u, "HT" & u)
        ExecParams("INSERT INTO congnokh (ContainerOutBoundNotifyId, filenokh, sotien, loaitiente, tigia, sohoadon, nguoi, dathanhtoan, collect, Approve) VALUES (@p0, @p1, 300, 'USD', 1, @p2, 'Ms P', 0, 0, 1)", id, CStr(CLng("&H" & Left(u, 6))), "KH" & u)
        For Each t In {"congnohandling", "CongnoCommissionsale", "CongnoCommissionCus"}
            ExecParams("INSERT INTO " & t & " (ContainerOutBoundNotifyId, BL_NO, sotien, loaitiente, tigia, sohoadon, dathanhtoan, collect, Approve) VALUES (@p0, @p1, 10, 'USD', 1, @p2, 0, 0, 1)", id, "BL" & u, "X" & u)
        Next
        Dim c = Open(Of frmCongno)(Main.FreightToolStripMenuItem)
        SelectRow(c.dgdContianerOutboundNotify, "ContainerOutBoundNotifyId", id)
        Answer(Sub() c.smnuEdit.PerformClick())
        c.fraUpdate.SelectedTab = c.TabPage2
        SelectRow(c.dgdCongNohangTau, "sohd", "HT" & u)
        Assert.Contains("access rigth", Click(c.DeleteToolStripMenuItem))
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM congnoht WHERE continued = 1 AND sohoadon = 'HT" & u & "'")))
        SelectRow(c.dgdCongnoKhachHang, "sohdKH", "KH" & u)
        Assert.Contains("access rigth", Click(c.DeleteToolStripMenuItem1))
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM congnokh WHERE continued = 1 AND sohoadon = 'KH" & u & "'")))
        For Each t In {Tuple.Create("congnohandling", c.TabPage1, c.dgCongnoHandling, "handlingsohoadon", c.DeleteToolStripMenuItem2), Tuple.Create("CongnoCommissionsale", c.TabPage4, c.dgdCongnoCS, "CSSohoadon", c.DeleteToolStripMenuItem3), Tuple.Create("CongnoCommissionCus", c.TabPage3, c.dgdCongnoCC, "CCsohoadon", c.DeleteToolStripMenuItem4)}
            c.fraUpdate.SelectedTab = t.Item2
            SelectRow(t.Item3, t.Item4, "X" & u)
            Assert.Contains("access rigth", Click(t.Item5))
            Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM " & t.Item1 & " WHERE continued = 1 AND sohoadon = 'X" & u & "'")))
        Next
    End Sub

    <Fact>
    Public Sub CongnoCustomerPaymentEditKeepsItsFileNumber()
        Dim u = Unique(), id = Booking(u, 1200, 1000)
        ExecParams("INSERT INTO congnokh (ContainerOutBoundNotifyId, filenokh, sotien, loaitiente, tigia, sohoadon, nguoi, dathanhtoan, collect) VALUES (@p0, @p1, 300, 'USD', 1, @p2, 'Ms P', 0, 0)", id, CStr(CLng("&H" & Left(u, 6))), "KH" & u)
        Dim c = Open(Of frmCongno)(Main.FreightToolStripMenuItem)
        c.txtsofile.Text = "F OTHER"
        SelectRow(c.dgdContianerOutboundNotify, "ContainerOutBoundNotifyId", id)
        Answer(Sub() c.smnuEdit.PerformClick())
        c.fraUpdate.SelectedTab = c.TabPage2
        SelectRow(c.dgdCongnoKhachHang, "sohdKH", "KH" & u)
        Answer(Sub() c.EditToolStripMenuItem1.PerformClick())
        c.txtsotienkh.Text = "450"
        Answer(Sub() c.cmdOkKH.PerformClick())
        Assert.Equal(CStr(CLng("&H" & Left(u, 6))), Scalar("SELECT filenokh FROM congnokh WHERE sotien = 450 AND sohoadon = 'KH" & u & "'"))
    End Sub

    <Fact>
    Public Sub PaidDetailViewsShowTheHouseBill()
        Dim u = Unique(), bl = Guid.NewGuid.ToString
        ExecParams("INSERT INTO billoflading_house (blh_id, blh_no) VALUES (@p0, @p1)", bl, "HB" & u)
        For Each v In {New Object() {"USD", 100, 0}, New Object() {"VND", 50000, 0}, New Object() {"USD", 0, 60}, New Object() {"VND", 0, 70000}}
            ExecParams("INSERT INTO handlingoutbound (bl_id, charge_code, agencyname, currency, pricedebit, pricecredit, thanhtoan) VALUES (@p0, 'THC', @p1, @p2, @p3, @p4, 1)", bl, "Agent " & u, v(0), v(1), v(2))
        Next
        For Each item In {Main.DanhSáchĐãThuTiềnToolStripMenuItem, Main.DanhSáchĐãTrảTiềnToolStripMenuItem}
            Dim l = Open(Of frmCongnoDanhSach)(item)
            l.txtAgency.Text = u
            Answer(Sub() l.cmdFind.PerformClick())
            Assert.Equal(2, l.dgdCongno.Rows.Count)
            For Each r As DataGridViewRow In l.dgdCongno.Rows
                l.dgdCongno.CurrentCell = r.Cells("bl_no")
                Answer(Sub() l.cmdView.PerformClick())
                Dim view = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name.ToLower.StartsWith("frmviewchitiet"))
                Assert.Equal({"HB" & u}, CType(view.Controls.Find("dgdPort", True)(0), DataGridView).Rows.Cast(Of DataGridViewRow).Where(Function(x) Not x.IsNewRow).Select(Function(x) x.Cells("BL_No").Value.ToString))
                view.Close()
            Next
            l.Close()
        Next
    End Sub

    <Fact>
    Public Sub HandlingCommissionEditsAPaymentAndShowsWhatIsOwed()
        Dim u = Unique(), id = Booking(u, 1200, 1000)
        ExecParams("INSERT INTO congnoht (ContainerOutBoundNotifyId, BL_NO, sotien, loaitiente, tigia, sohoadon, nguoi, dathanhtoan, collect) VALUES (@p0, @p1, 300, 'USD', 1, @p2, 'Mr X', 0, 0)", id, "BL" & u, "HT" & u)
        Dim f = Open(Of frmCongnoHandling)(Main.HandlingComToolStripMenuItem)
        SelectRow(f.dgdContianerOutboundNotify, "ContainerOutBoundNotifyId", id)
        Answer(Sub() f.smnuEdit.PerformClick())
        f.fraUpdate.SelectedTab = f.TabPage2
        Assert.Equal({"USD (1,000)", "USD (1,200)"}, {f.txtsotienTraHT.Text, f.txtsotienKHTra.Text})
        Raise(f.dgdCongNohangTau, "OnCellDoubleClick", 2, 0)
        Assert.Equal("Mr X", f.txtnguoitt.Text)
        f.txtsotien.Text = "350" : f.chkdathanhtoanHT.Checked = True
        Answer(Sub() f.cmdOKht.PerformClick())
        Assert.Equal("USD (650)", f.txtsotienTraHT.Text)
        Assert.Equal(350.0, CDbl(Scalar("SELECT sotien FROM congnoht WHERE sohoadon = 'HT" & u & "'")))
    End Sub

    <Fact>
    Public Sub CongnoHandlingRateTakesARateTypedFromItsDot()
        Dim c = Open(Of frmCongno)(Main.FreightToolStripMenuItem)
        c.txthandlingsotien.Text = "100"
        c.txthandlingtigia.Text = "."
        Assert.Equal("0", c.txthandlingthanhtien.Text)
        c.txthandlingtigia.Text = ".5"
        Assert.Equal(FormatString(50), c.txthandlingthanhtien.Text)
    End Sub

    <Fact>
    Public Sub CongnoExportFillsTheFreightFormOfTheOneBookingListed()
        Dim u = Unique(), id = Guid.NewGuid.ToString
        ExecParams("INSERT INTO ContainerOutBoundNotify (ContainerOutBoundNotifyId, fileno, SoLuong20GP, SoLuong40GP, SoLuong40HC, SoLuong45HC, SoLuong20RF, SoLuong40RF, SoLuong40RH, SoLuong20OT, SoLuong40OT, SoLuong20FR, SoLuong40FR, SoluongCBM) VALUES (@p0, @p1, 1, 2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0)", id, CStr(CLng("&H" & Left(u, 6))))
        ExecParams("INSERT INTO billoflading (bl_id, BL_NO, ContainerOutBoundNotifyId) VALUES (@p0, @p1, @p2)", Guid.NewGuid.ToString, "BL" & u, id)
        ExecParams("INSERT INTO Surcharge (ContainerOutBoundNotifyId, BookingNo) VALUES (@p0, @p1)", id, "BK" & u)
        Dim c = Open(Of frmCongno)(Main.FreightToolStripMenuItem)
        ' A search that finds one booking lists only it.
        c.QueryContainerOutboundNotify(" and CONTAINEROUTBOUNDNOTIFY.ContainerOutBoundNotifyId = '" & id & "'")
        Assert.Equal(1, c.dgdContianerOutboundNotify.RowCount)
        Assert.EndsWith("Complete", Click(c.smnuExportExcel))
    End Sub

    <Fact>
    Public Sub CongnoLogisticsStatementTakesAChargeOfNoListedCustomer()
        Dim u = Unique(), day = New Date(2100 + New Random().Next(5000), 3, 9)
        ExecParams("INSERT INTO logistics (blob_id, ref, sailingdate, continued, CustomerIDdebit1, itemsdebit1, currencydebit1, QuantityDebit1, Pricetruocthuedebit1, taxpricedebit1, pricedebit1, paycheckdebit1) VALUES (@p0, @p1, @p2, 1, @p3, 'TRUCK', 'USD', 1, 100, 0, 100, 0)", Guid.NewGuid.ToString, "RL" & u, day.ToString("MM/dd/yyyy"), Guid.NewGuid.ToString)
        Dim f = Open(Of frmCongnoLogistics)(Main.CôngNợLogisticsToolStripMenuItem)
        f.chkFromTo.Checked = True
        f.dtpFrom.Value = day : f.dtpto.Value = day
        Assert.Equal("", Click(f.Button2))
        Assert.Equal("100.00", f.TXTSUMUSD.Text)
        Assert.Equal("RL" & u, f.dgdStatement("ref", 0).Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub CongnoHandlingBookingCancelTakesTheClick()
        Dim u = Unique(), id = Booking(u, 1200, 1000)
        Dim f = Open(Of frmCongnoHandling)(Main.HandlingComToolStripMenuItem)
        SelectRow(f.dgdContianerOutboundNotify, "ContainerOutBoundNotifyId", id)
        Answer(Sub() f.smnuEdit.PerformClick())
        f.fraUpdate.SelectedTab = f.tab
        Dim b = f.cmdCancel.Bounds
        Assert.Same(f.cmdCancel, f.tab.GetChildAtPoint(New Drawing.Point(b.X + b.Width \ 2, b.Y + b.Height \ 2)))
    End Sub
End Class

Imports DALNOREL

''' <summary>
''' The search dialog frmFilter, which the list screens' Search / Open show with the fields that FilterList
''' holds for the calling screen (Filter Base Master, the master bill list's search: OutboundTests).
''' </summary>
Public Class FilterTests
    Public Sub New()
        Assert.True(Login())
        ctrFrmMain = Main
        Messages.Clear()
    End Sub

    Private Shared Function Open(Of T As Form)(item As String) As T
        Answer(Sub() MenuItem(Main.MainMenu1.Items, item).PerformClick())
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    Private Shared Function Column(grid As DataGridView, name As String) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) System.Convert.ToString(r.Cells(name).Value)).ToList
    End Function

    ''' <summary>
    ''' Opens the screen of frmMain's item, searches with its control button (see Search) and gives back the
    ''' cells of column name in its grid then; no message may show.
    ''' </summary>
    Private Shared Function Searched(Of T As Form)(item As String, button As Func(Of T, Object), grid As Func(Of T, DataGridView), name As String, field As String, position As String, value As String) As List(Of String)
        Dim f = Open(Of T)(item)
        Try
            Search(button(f), field, position, value)
            Assert.Empty(Messages)
            Return Column(grid(f), name)
        Finally
            Answer(Sub() f.Close())
        End Try
    End Function

    <Fact>
    Public Sub InboundSearchListsJustTheBillsWhoseChosenColumnHoldsTheText()
        Dim u = Unique()
        For Each hbl In {"HA" & u, "HB" & u}
            ExecParams("INSERT INTO inbound (blib_id, ref, hbl, mbl, consignee, continued) VALUES (@p0, @p1, @p2, @p3, 'Consignee', 1)", Guid.NewGuid, "R" & hbl, hbl, "M" & u)
        Next
        Assert.Equal({"HB" & u}, Searched(Of frmInbound)("DocumentToolStripMenuItem", Function(f) f.Button13, Function(f) f.dgdHBL, "HBL", "HBL", "", "HB" & u))
    End Sub

    <Fact>
    Public Sub ServiceSearchComparesANumberFieldWithTheChosenOperator()
        Dim u = Unique()
        ExecParams("INSERT INTO service (ServiceName, TotalETD, continued) VALUES (@p0, 20, 1)", "SHORT " & u)
        ExecParams("INSERT INTO service (ServiceName, TotalETD, continued) VALUES (@p0, 40, 1)", "LONG " & u)
        Dim f = Open(Of frmService)("mnuShippingService")
        Try
            Search(f.smnuSearch, "Transit Time", ">=", "30")
            Dim names = Column(f.dgdPort, "ServiceName")
            Assert.Contains("LONG " & u, names)
            Assert.DoesNotContain("SHORT " & u, names)
            Assert.All(Column(f.dgdPort, "TotalETD"), Sub(x) Assert.True(CDbl(x) >= 30))
            Assert.Empty(Messages)
        Finally
            Answer(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub FreightTariffSearchListsTheMatchingTariffsOfTheShownMarket()
        Dim u = Unique(), market = Guid.NewGuid
        ExecParams("INSERT INTO Market (Market_ID, Market, MarketCode, continued) VALUES (@p0, 'Africa', 'AFR', 1)", market)
        For Each ref In {"TA-" & u, "TB-" & u}
            ExecParams("INSERT INTO FreightTariff (Market_ID, TariffREF, POL, continued) VALUES (@p0, @p1, @p2, 1)", market, ref, "POL" & u)
        Next
        Dim f = Open(Of frmFreightTariff)("frmFreightTariff")
        Try
            f.TabControl1.SelectedTab = f.TabAFR
            Search(f.SearchToolStripMenuItem, "Tariff Ref", "", "TB-" & u)
            Assert.Equal({"TB-" & u}, Column(f.dgdAFR, "AFRTariffREF"))
            Assert.Empty(Messages)
        Finally
            Answer(Sub() f.Close())
            ExecParams("DELETE FROM Market WHERE Market_ID = @p0", market)
        End Try
    End Sub

    ''' <summary>
    ''' Two rows of the search join with And unless Or is chosen, and an Or stays inside the screen's own
    ''' filter: a retired tariff (continued=0) is never listed.
    ''' </summary>
    <Fact>
    Public Sub FreightTariffSearchOfTwoRowsJoinsThemInsideTheScreensFilter()
        Dim u = Unique(), market = Guid.NewGuid
        ExecParams("INSERT INTO Market (Market_ID, Market, MarketCode, continued) VALUES (@p0, 'Africa', 'AFR', 1)", market)
        For Each t In {({"TA-", "PA-", "1"}), ({"TB-", "PB-", "1"}), ({"TC-", "PB-", "0"})}
            ExecParams("INSERT INTO FreightTariff (Market_ID, TariffREF, POL, continued) VALUES (@p0, @p1, @p2, @p3)", market, t(0) & u, t(1) & u, CInt(t(2)))
        Next
        Dim f = Open(Of frmFreightTariff)("frmFreightTariff"), dlg As frmFilter = Nothing
        Try
            f.TabControl1.SelectedTab = f.TabAFR
            For Each chooseOr In {False, True}
                Dim done = False
                Answer(Sub() f.SearchToolStripMenuItem.PerformClick(), Function(w As Form)
                                                                         Dim d = TryCast(w, frmFilter)
                                                                         If d Is Nothing OrElse done Then Return False
                                                                         done = True : dlg = d
                                                                         d.dbcField.SelectedIndex = d.dbcField.FindStringExact("Tariff Ref")
                                                                         d.txtValue.Text = u
                                                                         d.dbcField1.SelectedIndex = d.dbcField1.FindStringExact("POL")
                                                                         d.txtValue1.Text = "PB-" & u
                                                                         If chooseOr Then d.optOr.Checked = True
                                                                         d.BeginInvoke(New Action(AddressOf d.cmdOK.PerformClick))
                                                                         Return True
                                                                     End Function)
                Assert.Empty(Messages)
                Dim refs = Column(f.dgdAFR, "AFRTariffREF")
                refs.Sort()
                Assert.Equal(If(chooseOr, {"TA-" & u, "TB-" & u}, {"TB-" & u}), refs)
            Next
        Finally
            If dlg IsNot Nothing Then ' the dialog is kept: the searches of later tests fill row one only
                dlg.OptAnd.Checked = True
                dlg.txtValue1.Text = ""
            End If
            Answer(Sub() f.Close())
            ExecParams("DELETE FROM Market WHERE Market_ID = @p0", market)
        End Try
    End Sub

    <Fact>
    Public Sub VisaContractSearchListsJustTheMatchingContracts()
        Dim u = Unique()
        For Each no In {"HA" & u, "HB" & u}
            ExecParams("INSERT INTO visa_contract (contractid, sohopdong) VALUES (@p0, @p1)", Guid.NewGuid, no)
        Next
        Assert.Equal({"HB" & u}, Searched(Of frmVisaContract)("ChargeDetailsToolStripMenuItem", Function(f) f.smnuSearch, Function(f) f.dgdterminal, "sohopdong", "Số hợp đồng", "", "HB" & u))
    End Sub

    <Fact>
    Public Sub VisaContractSearchWithNotEqualLeavesOutTheContractTyped()
        Dim u = Unique()
        For Each no In {"HA" & u, "HB" & u}
            ExecParams("INSERT INTO visa_contract (contractid, sohopdong) VALUES (@p0, @p1)", Guid.NewGuid, no)
        Next
        Dim listed = Searched(Of frmVisaContract)("ChargeDetailsToolStripMenuItem", Function(f) f.smnuSearch, Function(f) f.dgdterminal, "sohopdong", "Số hợp đồng", "<>", "HA" & u)
        Assert.Contains("HB" & u, listed)
        Assert.DoesNotContain("HA" & u, listed)
    End Sub

    <Fact>
    Public Sub InboundChargesSearchNarrowsTheListOfNumbersToo()
        Dim u = Unique()
        For Each no In {"NA" & u, "NB" & u}
            ExecParams("INSERT INTO handlinginbound (handlinginboundid, agencyname, [no], charge_code, pricedebit, continued) VALUES (@p0, @p1, @p2, 'THC', 100, 1)", Guid.NewGuid, "Agent " & no, no)
        Next
        Assert.Equal({"NB" & u}, Searched(Of frmhandlingInbound)("HandlingFeeToolStripMenuItem1", Function(f) f.smnuSearch, Function(f) f.dgdNumber, "so", "Agency/Cus/Carrier name", "", "Agent NB" & u))
    End Sub

    <Fact>
    Public Sub LogisticsSearchFindsTheDebitNoteNumberAsTyped()
        Dim u = Unique()
        For Each no In {"LDNA" & u, "LDNB" & u}
            ExecParams("INSERT INTO logistics (blob_id, ref, hblhawb, nodebit, continued) VALUES (@p0, @p1, @p2, @p3, 1)", Guid.NewGuid, "R" & no, "H" & no, no)
        Next
        Assert.Equal({"HLDNB" & u}, Searched(Of frmLogistics)("DocumentToolStripMenuItem2", Function(f) f.Button13, Function(f) f.dgdHBL, "HBLHAWB", "No. Debit", "=", "LDNB" & u))
    End Sub

    <Fact>
    Public Sub ContractItemSearchComparesThePriceKeptAsShownAsANumber()
        Dim u = Unique()
        For Each price In {"1500000", "600,000"}
            ExecParams("INSERT INTO visa_details_contract_charges (currencyUSD, currencyVND, ghichu) VALUES ('', @p0, @p1)", price, price & " " & u)
        Next
        Dim listed = Searched(Of frmApplyItemstoContract)("ShipmentFollowDOToolStripMenuItem", Function(f) f.smnuSearch, Function(f) f.dgdterminal, "ghichu", "Giá tiền (VND)", ">", "1000000")
        Assert.Contains("1500000 " & u, listed)
        Assert.DoesNotContain("600,000 " & u, listed)
    End Sub

    ''' <summary>An edit that takes the last listed item out of the search is saved; the shorter list shows, back in Normal.</summary>
    <Fact>
    Public Sub ContractItemEditedOutOfTheSearchLeavesTheShorterList()
        Dim u = Unique(), contract = Guid.NewGuid, charge = Guid.NewGuid
        ExecParams("INSERT INTO visa_contract (contractid, sohopdong) VALUES (@p0, @p1)", contract, "HD" & u)
        ExecParams("INSERT INTO visa_charges (chargesid, nhomdichvu, tenphi) VALUES (@p0, 'Visa', @p1)", charge, "Fee " & u)
        For Each n In {1, 2}
            ExecParams("INSERT INTO visa_details_contract_charges (contractid, chargesid, currencyVND, ghichu, dateupdate) VALUES (@p0, @p1, '100', @p2, @p3)", contract, charge, "G" & n & u, New Date(2026, 1, n))
        Next
        Dim f = Open(Of frmApplyItemstoContract)("ShipmentFollowDOToolStripMenuItem")
        Try
            Search(f.smnuSearch, "Ghi chú", "", u)
            SelectRow(f.dgdterminal, "ghichu", "G2" & u)
            Answer(Sub() f.smnuEdit.PerformClick())
            f.txtghichu.Text = "moved"
            Answer(Sub() f.cmdOk.PerformClick())
            Assert.Empty(Messages)
            Assert.Equal({"G1" & u}, Column(f.dgdterminal, "ghichu"))
            Assert.Equal("Price_Contract ", f.Text)
        Finally
            Answer(Sub() f.Close())
        End Try
    End Sub

    ''' <summary>After an edit is saved, the reloaded search keeps the edited supplier price current.</summary>
    <Fact>
    Public Sub SupplierPriceEditKeepsTheEditedRowCurrent()
        Dim u = Unique(), supplier = Guid.NewGuid, charge = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", supplier, "SUP " & u)
        ExecParams("INSERT INTO visa_charges (chargesid, nhomdichvu, tenphi) VALUES (@p0, 'Visa', @p1)", charge, "Fee " & u)
        For Each n In {1, 2}
            ExecParams("INSERT INTO visa_nhacungcap_charges (nhacungcapid, chargesid, currencyVND, ghichu) VALUES (@p0, @p1, '100', @p2)", supplier, charge, "G" & n)
        Next
        Dim f = Open(Of frmApplyItemstoSupplier)("frmApplyItemsToSuppliers")
        Try
            Search(f.smnuSearch, "Nhà cung cấp", "", u)
            f.dgdterminal.CurrentCell = f.dgdterminal.Rows(1).Cells("ghichu")
            Dim edited = f.dgdterminal.CurrentCell.Value
            Answer(Sub() f.smnuEdit.PerformClick())
            f.txtgiatienVND.Text = "200"
            Answer(Sub() f.cmdOk.PerformClick())
            Assert.Empty(Messages)
            Assert.Equal(edited, f.dgdterminal.CurrentRow.Cells("ghichu").Value)
        Finally
            Answer(Sub() f.Close())
        End Try
    End Sub
End Class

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

    ''' <summary>
    ''' Clicks search, and in the frmFilter it shows chooses field, position (empty: as offered) and value, and
    ''' OK; a dialog that stays open after that is closed.
    ''' </summary>
    Private Shared Sub Search(search As Object, field As String, position As String, value As String)
        Dim done = False
        Answer(Sub() search.PerformClick(), Function(f As Form)
                                                Dim d = TryCast(f, frmFilter)
                                                If d Is Nothing OrElse done Then Return False
                                                done = True
                                                d.dbcField.SelectedIndex = d.dbcField.FindStringExact(field)
                                                If position <> "" Then d.cboPosition.SelectedIndex = d.cboPosition.FindStringExact(position)
                                                d.txtValue.Text = value
                                                d.cmdOK.PerformClick()
                                                Return True
                                            End Function)
    End Sub

    Private Shared Function Column(grid As DataGridView, name As String) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) System.Convert.ToString(r.Cells(name).Value)).ToList
    End Function

    <Fact>
    Public Sub InboundSearchListsJustTheBillsWhoseChosenColumnHoldsTheText()
        Dim u = Unique()
        For Each hbl In {"HA" & u, "HB" & u}
            ExecParams("INSERT INTO inbound (blib_id, ref, hbl, mbl, consignee, continued) VALUES (@p0, @p1, @p2, @p3, 'Consignee', 1)", Guid.NewGuid, "R" & hbl, hbl, "M" & u)
        Next
        Dim f = Open(Of frmInbound)("DocumentToolStripMenuItem")
        Try
            Search(f.Button13, "HBL", "", "HB" & u)
            Assert.Equal({"HB" & u}, Column(f.dgdHBL, "HBL"))
            Assert.Empty(Messages)
        Finally
            Answer(Sub() f.Close())
        End Try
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

    <Fact>
    Public Sub VisaContractSearchListsJustTheMatchingContracts()
        Dim u = Unique()
        For Each no In {"HA" & u, "HB" & u}
            ExecParams("INSERT INTO visa_contract (contractid, sohopdong) VALUES (@p0, @p1)", Guid.NewGuid, no)
        Next
        Dim f = Open(Of frmVisaContract)("ChargeDetailsToolStripMenuItem")
        Try
            Search(f.smnuSearch, "Số hợp đồng", "", "HB" & u)
            Assert.Equal({"HB" & u}, Column(f.dgdterminal, "sohopdong"))
            Assert.Empty(Messages)
        Finally
            Answer(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub InboundChargesSearchNarrowsTheListOfNumbersToo()
        Dim u = Unique()
        For Each no In {"NA" & u, "NB" & u}
            ExecParams("INSERT INTO handlinginbound (handlinginboundid, agencyname, [no], charge_code, pricedebit, continued) VALUES (@p0, @p1, @p2, 'THC', 100, 1)", Guid.NewGuid, "Agent " & no, no)
        Next
        Dim f = Open(Of frmhandlingInbound)("HandlingFeeToolStripMenuItem1")
        Try
            Search(f.smnuSearch, "Agency/Cus/Carrier name", "", "Agent NB" & u)
            Assert.Equal({"NB" & u}, Column(f.dgdNumber, "so"))
            Assert.Empty(Messages)
        Finally
            Answer(Sub() f.Close())
        End Try
    End Sub
End Class

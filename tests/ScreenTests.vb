Imports DALNOREL

''' <summary>
''' Screens built on the DotNetBar stand-in (tab control, group panels, ButtonX) and the forms whose designer
''' parts were missing, each opened from frmMain's menu the way a user opens it.
''' </summary>
Public Class ScreenTests
    ''' <summary>
    ''' Clicks a menu item of frmMain (found by name in any drop-down) and gives back the form of type T it opened;
    ''' forms of that type that earlier tests left open are closed first, so the form loads anew.
    ''' </summary>
    Private Shared Function OpenByMenu(Of T As Form)(itemName As String) As T
        Assert.True(Login())
        For Each old In Application.OpenForms.OfType(Of T)().ToList()
            old.Close()
        Next
        Dim m As New frmMain
        Dim item = FindItem(m.MainMenu1.Items, itemName)
        Assert.NotNull(item)
        Messages.Clear()
        Answer(Sub() item.PerformClick())
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>A customer and a booking of it with its bill of lading, as frmCongno's list joins them.</summary>
    Private Shared Sub AddBooking(u As String)
        Dim customer = Guid.NewGuid.ToString, booking = Guid.NewGuid.ToString
        ExecParams("INSERT INTO customer (customer_id, company, address, continued) VALUES (@p0, @p1, @p2, 1)", customer, "Company " & u, "Street " & u)
        ExecParams("INSERT INTO ContainerOutboundNotify (ContainerOutBoundNotifyId, fileno, Customer_ID, Continued, Editable, Approve) VALUES (@p0, @p1, @p2, 1, 1, 0)", booking, CStr(CLng("&H" & Left(u, 6))), customer)
        ExecParams("INSERT INTO billoflading (bl_id, BL_NO, ContainerOutBoundNotifyId, continued) VALUES (@p0, @p1, @p2, 1)", Guid.NewGuid.ToString, "BL" & u, booking)
    End Sub

    <Fact>
    Public Sub BookingSeaTabsShowThePanelOfTheSelectedTab()
        Dim f = OpenByMenu(Of DALNOREL_BookingSea)("frmDALNOREL_BookingSea")
        Answer(Sub() f.smnuAdd.PerformClick()) ' the entry tabs show on Add
        f.tabUpdate.SelectedTabIndex = 1
        Assert.Same(f.TabControlPanel2, f.tabUpdate.SelectedPanel)
        Assert.True(f.TabControlPanel2.Visible)
        Assert.False(f.TabControlPanel1.Visible)
        f.tabUpdate.SelectedTabIndex = 0
        ' Thoát (a ButtonX of the first tab) hides the entry tabs; Add shows them again on the first tab.
        Answer(Sub() f.cmdCanCel.PerformClick())
        Assert.False(f.tabUpdate.Visible)
        f.tabUpdate.SelectedTabIndex = 2
        Answer(Sub() f.smnuAdd.PerformClick())
        Assert.True(f.tabUpdate.Visible)
        Assert.Equal(0, f.tabUpdate.SelectedTabIndex)
        Assert.True(f.TabControlPanel1.Visible)
        Assert.False(f.TabControlPanel3.Visible)
        Assert.True(f.cmdOK.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub CongnoListsTheBookingsWithTheirBill()
        Dim u = Unique()
        Login()
        AddBooking(u)
        Dim f = OpenByMenu(Of frmCongno)("FreightToolStripMenuItem")
        Dim row = f.dgdContianerOutboundNotify.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(CLng("&H" & Left(u, 6))) = r.Cells("fileno").Value.ToString)
        Assert.Equal("BL" & u, row.Cells("BillNo").Value.ToString)
        Assert.Equal("Company " & u, row.Cells("Company").Value.ToString)
        f.Close()
    End Sub

    <Fact>
    Public Sub TaxInvoiceListsAnInvoiceAndOpensItsPrintForms()
        Dim u = Unique()
        Login()
        ExecParams("INSERT INTO taxinvoice (taxinvoiceid, serialno, invoiceno, billnumber, dateinvoice, continued, huy) VALUES (@p0, @p1, @p2, @p3, '12/14/2026', 1, 0)", Guid.NewGuid.ToString, "S" & u, "I" & u, "B" & u)
        Dim f = OpenByMenu(Of frmTaxInvoice)("TaxInvoiceToolStripMenuItem")
        Assert.True(f.MenuStrip.Items.Count > 10)
        Messages.Clear()
        Answer(Sub() f.RefreshToolStripMenuItem.PerformClick())
        Assert.Empty(Messages)
        Dim row = f.dgdTaxInvoice.Rows.Cast(Of DataGridViewRow).Single(Function(r) "I" & u = r.Cells("InvoiceNo").Value.ToString)
        f.dgdTaxInvoice.ClearSelection()
        f.dgdTaxInvoice.CurrentCell = row.Cells("InvoiceNo")
        row.Selected = True
        Answer(Sub() f.HóaĐơnThườngToolStripMenuItem.PerformClick())
        Dim p = Application.OpenForms.OfType(Of frmPrintVAT)().Single()
        Assert.True(p.CrystalReportViewer1.Visible AndAlso p.chkDraft.Visible)
        p.Close()
        Answer(Sub() f.HóaĐơnXuấtKhẩuToolStripMenuItem.PerformClick())
        Dim x = Application.OpenForms.OfType(Of frmPrintVAT_Xuatkhau)().Single()
        Assert.True(x.CrystalReportViewer1.Visible AndAlso x.chkShowMST.Visible)
        x.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub BookingAndReportOutboundOpenWithTheirMenus()
        Dim f = OpenByMenu(Of frmContainerOutBoundNotify)("BookingOrderToolStripMenuItem")
        Dim shown = {f.smnuNew, f.smnuOpen, f.smnuPrint, f.smnuExit}.Where(Function(i) i.Available AndAlso i.Owner Is f.MenuStrip).Select(Function(i) i.Text)
        Assert.Equal({"New", "Open", "Print", "Exit"}, shown.Select(Function(t) t.Replace("&", "")))
        f.Close()
        Dim r = OpenByMenu(Of frmreportOutbound)("frmreportOutbound")
        Assert.True(r.Visible)
        Assert.True(r.dgddata.Visible)
        r.Close()
    End Sub
End Class

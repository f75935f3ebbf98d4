Imports System.IO
Imports DALNOREL

''' <summary>
''' List screens opened from frmMain's menus: saving through ADODB, the combo, search, row-number and
''' Excel-export helpers, and the Shipper list laid out from its resources.
''' </summary>
Public Class ListTests
    Implements IDisposable
    Private ReadOnly hadMain As Boolean = DALNOREL.My.MyProject.Forms.m_frmMain IsNot Nothing
    Private ReadOnly mainBefore As Form = ctrFrmMain

    Public Sub New()
        Assert.True(Login())
        ctrFrmMain = Main    ' as frmMain's Load does; the list screens size themselves from it
        Messages.Clear()
    End Sub

    ''' <summary>Leaves frmMain and ctrFrmMain as the test found them, for the tests that start the program.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Not hadMain Then Main.Dispose()
        ctrFrmMain = mainBefore
    End Sub

    Private Shared Function NewSupplier(f As frmCarrier, name As String, tel As String) As Object
        Answer(Sub() f.smnuAdd.PerformClick())
        f.txtCarrier.Text = name
        f.txtAddress.Text = "12 Harbour Rd"
        f.txtTel.Text = tel
        Answer(Sub() f.cmdOK.PerformClick())
        Return Scalar("SELECT Address FROM ShippingLine WHERE ShippingLine = '" & name & "'")
    End Function

    <Fact>
    Public Sub SupplierSavedOnListServiceIsWrittenToShippingLine()
        Dim f = Open(Of frmCarrier)(Main.mnuListCarrier)
        Try
            Dim name = "SUP-" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
            Assert.Equal("12 Harbour Rd", NewSupplier(f, name, "0281234"))
            Assert.Equal(True, Scalar("SELECT Continued FROM ShippingLine WHERE ShippingLine = '" & name & "'"))
            Assert.False(f.fraUpdate.Visible)
            Assert.Contains(f.dgdPort.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells("Carrier").Value) = name)
            Assert.Empty(Messages)
        Finally
            Answer(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub SupplierListFindsByTheChosenColumnNumbersRowsAndExportsThem()
        Dim f = Open(Of frmCarrier)(Main.mnuListCarrier)
        Try
            Dim tag = Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
            NewSupplier(f, "FIND-A-" & tag, "111" & tag)
            NewSupplier(f, "FIND-B-" & tag, "222" & tag)
            Dim grid = f.dgdPort

            ' The find combo lists the grid's shown columns by header; the search looks in the one chosen.
            Assert.Contains("Tel", f.cboFind.Items.Cast(Of Object).Select(Function(i) i.ToString))
            f.cboFind.Text = "Tel"
            f.txtPort.Text = "222" & tag
            Answer(Sub() f.cmdFind.PerformClick())
            Assert.Equal("FIND-B-" & tag, grid.CurrentRow.Cells("Carrier").Value)
            ' An empty search text finds nothing and leaves the current row where it is.
            Dim current = grid.CurrentRow.Index
            f.txtPort.Text = ""
            Answer(Sub() f.cmdFind.PerformClick())
            Assert.Equal(current, grid.CurrentRow.Index)

            For Each r As DataGridViewRow In grid.Rows
                Assert.Equal(CStr(r.Index + 1), r.HeaderCell.Value)
            Next

            Dim dir = Path.Combine(Path.GetTempPath(), "Excel")
            Dim started = Date.Now.AddSeconds(-1)
            Answer(Sub() f.smnuExportExcel.PerformClick())
            ' The stand-in names the shown workbook by the second, so an earlier export may share its name.
            Dim file = Directory.GetFiles(dir).Where(Function(x) IO.File.GetLastWriteTime(x) >= started).OrderByDescending(Function(x) IO.File.GetLastWriteTime(x)).First()
            Using s = IO.File.OpenRead(file)
                Dim sheet = NPOI.SS.UserModel.WorkbookFactory.Create(s).GetSheetAt(0)
                Assert.Equal("Suppliers", sheet.GetRow(0).GetCell(0).StringCellValue)
                Assert.Equal(grid.Rows.Count, sheet.LastRowNum)
                Dim names = Enumerable.Range(1, sheet.LastRowNum).Select(Function(i) sheet.GetRow(i).GetCell(0).StringCellValue).ToList
                Assert.Contains("FIND-A-" & tag, names)
                Assert.Contains("FIND-B-" & tag, names)
            End Using
            Assert.Empty(Messages)
        Finally
            Answer(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub ItemAppliedToAContractIsSavedAndEditedFromTheCombos()
        Dim tag = Guid.NewGuid.ToString("N").Substring(0, 6)
        Dim contractId = Guid.NewGuid
        ExecParams("INSERT INTO visa_contract (contractid, sohopdong) VALUES (@p0, @p1)", contractId, "HD-" & tag)
        ExecParams("INSERT INTO visa_charges (chargesid, nhomdichvu, tenphi) VALUES (@p0, 'Visa', @p1)", Guid.NewGuid, "Fee " & tag)
        Dim f = Open(Of frmApplyItemstoContract)(Main.ShipmentFollowDOToolStripMenuItem)
        Try
            Assert.Contains("HD-" & tag, f.cbosohopdong.Items.Cast(Of Object).Select(Function(i) i.ToString))
            Assert.Contains("Visa   -   Fee " & tag, f.cbotenphi.Items.Cast(Of Object).Select(Function(i) i.ToString))

            Answer(Sub() f.smnuAdd.PerformClick())
            f.cbosohopdong.Text = "HD-" & tag
            f.cbotenphi.Text = "Visa   -   Fee " & tag
            f.txtgiatienUSD.Text = "100"
            f.txttigia.Text = "25000"
            f.txtthoigiandichvu.Text = "5 days"
            f.txtghichu.Text = "first " & tag
            Answer(Sub() f.cmdOk.PerformClick())
            Dim sql = "SELECT currencyVND FROM visa_details_contract_charges WHERE contractid = '" & contractId.ToString & "'"
            Assert.Equal("2,500,000", Scalar(sql))

            ' Edit reads the row back into the boxes; OK updates that row in place.
            Dim row = f.dgdterminal.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("ghichu").Value.ToString = "first " & tag)
            f.dgdterminal.CurrentCell = row.Cells("sohopdong")
            Answer(Sub() f.smnuEdit.PerformClick())
            Assert.Equal("100", f.txtgiatienUSD.Text)
            f.txttigia.Text = "26000"
            Answer(Sub() f.cmdOk.PerformClick())
            Assert.Equal("2,600,000", Scalar(sql))
            Assert.Equal(1, Scalar("SELECT COUNT(*) FROM visa_details_contract_charges WHERE contractid = '" & contractId.ToString & "'"))
            Assert.Empty(Messages)
        Finally
            Answer(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub PickerTextIsCompletedFromTheFirstRowContainingIt()
        Assert.Equal("Management", FindBetter_new("Name", "SELECT * FROM Department", "manage"))
        Assert.Equal("Management", FindBetter_new("Name", "SELECT * FROM Department", "Management dept"))
    End Sub

    <Fact>
    Public Sub ShipperListIsLaidOutFromItsResourcesAndSavesAShipper()
        Dim f = Open(Of frmListShipper)(Main.mnuListShipper)
        Try
            Assert.Equal("List Of Shippers", f.Text)
            Assert.Equal("&Find", f.cmdFind.Text)
            Assert.Equal("Shipper 1", f.dgdShipper.Columns("Shipper1").HeaderText)
            Assert.False(f.dgdShipper.Columns("Shipper_Id").Visible)
            Assert.Equal(Keys.Control Or Keys.N, f.NewToolStripMenuItem.ShortcutKeys)

            ' CodeShipper numbers a new shipper from the counter row (the all-zero Shipper_Id).
            If CInt(Scalar("SELECT COUNT(*) FROM Shipper WHERE Shipper_Id = '" & Guid.Empty.ToString & "'")) = 0 Then
                ExecParams("INSERT INTO Shipper (Shipper_Id, Shipper_Code) VALUES (@p0, '0')", Guid.Empty)
            End If
            Dim code = "S" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
            Answer(Sub() f.NewToolStripMenuItem.PerformClick())
            Assert.True(f.fraUpdate.Visible)
            Assert.True(f.TxtName.Bounds.IntersectsWith(f.fraUpdate.ClientRectangle))
            f.txtCode.Text = code
            f.TxtName.Text = "Saigon Exports"
            f.txtTax.Text = "0301234567"
            Answer(Sub() f.cmdOK.PerformClick())
            Assert.Equal("SAIGON EXPORTS", Scalar("SELECT Shipper_1 FROM Shipper WHERE Shipper_Code = '" & code & "'"))
            Assert.Empty(Messages)
        Finally
            Answer(Sub() f.Close())
        End Try
    End Sub

    ''' <summary>OK with no name, on Shipper, Notify and Consignee, warns and keeps the entry frame open to complete.</summary>
    <Fact>
    Public Sub ShipperNotifyAndConsigneeKeepTheEntryWhenTheNameIsMissing()
        Dim s = Open(Of frmListShipper)(Main.mnuListShipper)
        Dim n = Open(Of frmListNotify)(Main.mnuListNotify)
        Dim c = Open(Of frmListConsignee)(Main.mnuListConsignee)
        Try
            Answer(Sub() s.NewToolStripMenuItem.PerformClick())
            Answer(Sub() n.NewToolStripMenuItem.PerformClick())
            Answer(Sub() c.NewToolStripMenuItem.PerformClick())
            s.TxtName.Text = "" : n.TxtName.Text = "" : c.TxtName.Text = ""
            Assert.Contains("The Name is invalid", Click(s.cmdOK))
            Assert.Contains("The Name is invalid", Click(n.cmdOK))
            Assert.Contains("The Name is invalid", Click(c.cmdOK))
            Assert.True(s.fraUpdate.Visible AndAlso n.fraUpdate.Visible AndAlso c.fraUpdate.Visible)
        Finally
            Answer(Sub() s.Close())
            Answer(Sub() n.Close())
            Answer(Sub() c.Close())
        End Try
    End Sub
End Class

Imports DALNOREL

''' <summary>The screens frmMain's List, Processing, Tools, Query and Format menus open, and those frmOutbound opens.</summary>
Public Class MenuScreenTests
    ''' <summary>Clicks item on a frmMain made as tests can and gives back the form of type T it opened.</summary>
    Private Shared Function OpenByMenu(Of T As Form)(item As Func(Of frmMain, ToolStripMenuItem)) As T
        Assert.True(Login())
        Dim m As New frmMain
        ctrFrmMain = m ' as frmMain_Load does
        Answer(Sub() item(m).PerformClick())
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>Clicks button, runs onOpen on the modal form of type T it opens, and closes that form; other modal windows are closed.</summary>
    Private Shared Sub OnModal(Of T As Form)(button As Object, onOpen As Action(Of T))
        Dim done = False
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList
                                    If TypeOf f Is T AndAlso Not done Then
                                        done = True
                                        onOpen(f)
                                    End If
                                    f.Close()
                                Next
                            End Sub
        tm.Start()
        button.PerformClick()
        tm.Dispose()
        Assert.True(done)
    End Sub

    <Fact>
    Public Sub ClientListAddsFindsEditsAndPicks()
        Dim f = OpenByMenu(Of frmListCustomer)(Function(m) m.frmClient)
        Dim u = Unique()
        Click(f.smnuAdd)
        Assert.Contains("The Name is invalid", Click(f.cmdOK))
        f.txtCode.Text = "C" & u : f.txtCompany.Text = "Company " & u : f.txtTaxCode.Text = "0301"
        Click(f.cmdOK)
        Assert.Equal("0301", Scalar("SELECT taxcode FROM customer WHERE company = 'Company " & u & "'"))
        f.txtFind.Text = u
        Click(f.cmdFind)
        Assert.Equal("Company " & u, f.dgdList.CurrentRow.Cells("company").Value)
        Click(f.smnuEdit)
        f.txtTel.Text = "028 1234"
        Click(f.cmdOK)
        Assert.Equal("028 1234", Scalar("SELECT Tel FROM customer WHERE company = 'Company " & u & "'"))
        f.Close()

        ' As a picker: the form waiting for the choice (gSForm) gets it in its combo (gSCombo).
        Dim n As New frmContainerOutBoundNotify
        Answer(Sub() n.Show())
        OnModal(Of frmListCustomer)(n.smnuComPany, Sub(p)
                                                       p.txtFind.Text = u
                                                       p.cmdFind.PerformClick()
                                                       p.smnuSelect.PerformClick()
                                                   End Sub)
        Assert.Equal("Company " & u, n.cboCompany.Text)
        n.Close()
    End Sub

    ''' <summary>A control or menu item of f by name (late binding does not reach Friend members).</summary>
    Private Shared Function Ctl(f As Form, name As String) As Object
        Return f.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>A code list of the visa screens: an empty code is refused; a row is added, found and edited.</summary>
    Private Shared Sub CheckCodeList(f As Form, table As String, nameColumn As String)
        Dim u = Unique()
        Click(Ctl(f, "smnuAdd"))
        Assert.Contains("code is invalid", Click(Ctl(f, "cmdOK")))
        Ctl(f, "txtMa").Text = u : Ctl(f, "txtTen").Text = "Name " & u
        Click(Ctl(f, "cmdOK"))
        Ctl(f, "txtFind").Text = u
        Click(Ctl(f, "cmdFind"))
        Assert.Equal(u, Ctl(f, "dgdList").CurrentRow.Cells("ma").Value)
        Click(Ctl(f, "smnuEdit"))
        Ctl(f, "txtTen").Text = "Renamed " & u
        Click(Ctl(f, "cmdOK"))
        Assert.Equal("Renamed " & u, Scalar("SELECT " & nameColumn & " FROM " & table & " WHERE ma = '" & u & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub NationalListAddsFindsAndEdits()
        CheckCodeList(OpenByMenu(Of frmlistQuoctich)(Function(m) m.NationalToolStripMenuItem), "visa_quoctich", "tentienganh")
    End Sub

    <Fact>
    Public Sub VisaIssuerListAddsFindsAndEdits()
        CheckCodeList(OpenByMenu(Of frmlistCoquanphathanhthithuc)(Function(m) m.CơQuanPhátHànhThịThựcToolStripMenuItem), "visa_coquanphathanhthithuc", "tencoquanphathanhthithuc")
    End Sub

    <Fact>
    Public Sub EntryPurposeListAddsFindsAndEdits()
        CheckCodeList(OpenByMenu(Of frmlistMucdichnhapcanh)(Function(m) m.MụcĐíchNhậpCảnhToolStripMenuItem), "visa_mucdichnhapcanh", "tenmucdichnhapcanh")
    End Sub

    <Fact>
    Public Sub VisaSearchFindsTheApplicantWithItsClient()
        Assert.True(Login())
        Dim u = Unique()
        Dim cus = Guid.NewGuid, job = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Visa client " & u)
        ExecParams("INSERT INTO visa_serviceclient (ServiceClientID, clientid, ref) VALUES (@p0, @p1, @p2)", job, cus, "R" & u)
        ExecParams("INSERT INTO visa_visa (visaID, ServiceClientID, hovaten, sohochieu) VALUES (@p0, @p1, @p2, @p3)", Guid.NewGuid, job, "NGUYEN " & u, "P" & u)
        Dim f = OpenByMenu(Of frmSearchVisa)(Function(m) m.SearchToolStripMenuItem)
        f.txtFind.Text = "P" & u
        Click(f.cmdFind)
        Assert.Equal(1, f.dgdList.RowCount)
        Assert.Equal("Visa client " & u, f.oTable.Rows(0)("company"))
        Assert.Equal("R" & u, f.oTable.Rows(0)("ref"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DepartmentSavedIsTheOneTheNextLoginReads()
        Assert.True(Login())
        Dim usr = "v5" & Unique().ToLower
        ExecParams("EXEC sp_addlogin @p0, @p1", usr, "pw")
        ExecParams("INSERT INTO UserList (Usr, UsrID, Name, Discontinued) VALUES (@p0, @p0, @p1, 0)", usr, "Dept user")
        Dim f = OpenByMenu(Of frmUserRightDepartment)(Function(m) m.mnuToolPermissionData)
        Click(f.smnuAdd)
        f.cboUser.Text = FindIDValue(f.cboUser, usr)
        Assert.Contains("department is invalid", Click(f.cmdOK))
        f.cboDepartment.Text = "Management"
        Click(f.cmdOK)
        Assert.Equal(1, f.oTable.Select("Usr = '" & usr & "'").Length)
        f.Close()
        Assert.True(Login(usr, "pw"))
        Assert.Equal("Management", gDepartment)
        Assert.True(Login()) ' back to dbo for the tests after
    End Sub

    <Fact>
    Public Sub MonitorShowsTheOpenSession()
        Dim f = OpenByMenu(Of frmMonitorUser)(Function(m) m.mnuMonitorUserOnline)
        Assert.NotEmpty(f.oTable.Select("Usr = 'dbo' AND UserName = 'Administrator' AND LogoutTime IS NULL"))
        f.Close()
    End Sub

    <Fact>
    Public Sub UserListAddsFindsAndEdits()
        Dim f = OpenByMenu(Of frmUserList)(Function(m) m.mnuUserList)
        Dim usr = "u" & Unique().ToLower
        Click(f.smnuAdd)
        Assert.Contains("user is invalid", Click(f.cmdOK))
        f.txtUsr.Text = usr : f.txtName.Text = "Name " & usr : f.cboDepartment.Text = "Management"
        Click(f.cmdOK)
        Assert.Equal("Management", Scalar("SELECT Department FROM UserList WHERE Usr = '" & usr & "'"))
        f.txtFind.Text = usr
        Click(f.cmdFind)
        Assert.Equal(usr, f.dgdList.CurrentRow.Cells("Usr").Value)
        Click(f.smnuEdit)
        f.txtEmail.Text = usr & "@example.com"
        Click(f.cmdOK)
        Assert.Equal(usr & "@example.com", Scalar("SELECT Email FROM UserList WHERE Usr = '" & usr & "'"))
        f.Close()
    End Sub

    ''' <summary>Tools > Permission > Forms: Edit of a right whose Approve flag was never set fills the panel, that box unticked.</summary>
    <Fact>
    Public Sub FormRightEditTakesARightWithNoApproveFlag()
        Dim f = OpenByMenu(Of frmUserRightForm)(Function(m) m.mnuToolPermissionForm)
        Dim usr = "r" & Unique().ToLower
        ExecParams("INSERT INTO UserList (Usr, UsrID, Name, Department, Discontinued) VALUES (@p0, @p0, @p0, 'Management', 0)", usr)
        ExecParams("INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, Discontinued, Editable) VALUES (@p0, 'frmListCustomer', 1, 0, 0, 1, 1, 0, 1)", usr)
        Answer(Sub()
                   f.dbcDepartment.Text = "Management"
                   f.dbcSUser.Text = usr
               End Sub)
        Assert.Equal(1, f.dgdUserRight.RowCount)
        Assert.Equal("", Click(f.smnuEdit))
        Assert.True(f.chkExecute.Checked)
        Assert.False(f.chkApprove.Checked)
        Click(f.cmdCancel)
        Answer(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub ModifyTableWritesTheChangedRowBack()
        Dim f = OpenByMenu(Of frmModify)(Function(m) m.ModifyTableToolStripMenuItem)
        Dim u = Unique()
        ExecParams("INSERT INTO Department (Code, Name) VALUES (@p0, @p1)", "D" & u, "Before")
        Assert.Contains("table name is invalid", Click(f.cmdLoad))
        f.txtTable.Text = "Department"
        Click(f.cmdLoad)
        f.oTable.Select("Code = 'D" & u & "'")(0)("Name") = "After"
        Assert.Contains("Saved: 1 row(s).", Click(f.cmdSave))
        Assert.Equal("After", Scalar("SELECT Name FROM Department WHERE Code = 'D" & u & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ImportReadsTheWorkbookIntoContainer()
        Dim f = OpenByMenu(Of frmInputDataEmptyContainerIB)(Function(m) m.ImportToolStripMenuItem)
        Dim u = Unique()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "empty" & u & ".xls")
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        Dim wb = xl.Workbooks.Add()
        Dim ws = wb.Worksheets(1)
        ws.Cells(1, 1).Value = "Container No" : ws.Cells(1, 2).Value = "Size"
        ws.Cells(2, 1).Value = "ct" & u : ws.Cells(2, 2).Value = "40HC"
        wb.SaveAs(path)
        xl.Quit()
        Assert.Contains("does not exist", Click(f.cmdImport))
        f.txtFile.Text = path
        Assert.Contains("Imported: 1 container(s).", Click(f.cmdImport))
        Assert.Equal("40HC", Scalar("SELECT CTN_SIZE_TYPE FROM Container WHERE Container_No = 'CT" & u & "'"))
        f.Close()
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub AdvanceSearchFindsTheFileByItsBill()
        Dim f = OpenByMenu(Of frmAdvanceSearch)(Function(m) m.mnuMoreAdvanceSearch)
        Dim u = Unique()
        ExecParams("INSERT INTO inbound (blib_id, ref, MBL, shipper, continued) VALUES (@p0, @p1, @p2, @p3, 1)", Guid.NewGuid, "IB" & u, "MBL" & u, "Shipper " & u)
        Assert.Contains("Type the text", Click(f.cmdFind))
        f.txtFind.Text = "MBL" & u
        Click(f.cmdFind)
        Assert.Equal(1, f.oTable.Rows.Count)
        Assert.Equal("Inbound", f.oTable.Rows(0)("Kind"))
        Assert.Equal("IB" & u, f.oTable.Rows(0)("ref"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ContainerQueryShowsTheBillItIsOn()
        Dim f = OpenByMenu(Of frmRPTContainer)(Function(m) m.QContainerToolStripMenuItem)
        Dim u = Unique()
        Dim ctn = Guid.NewGuid, bl = Guid.NewGuid
        ExecParams("INSERT INTO Container (CTN_ID, Container_No, CTN_SIZE_TYPE) VALUES (@p0, @p1, '20DC')", ctn, "QC" & u)
        ExecParams("INSERT INTO billofladingib (blib_id, blib_no, vessel) VALUES (@p0, @p1, 'VESSEL')", bl, "BL" & u)
        ExecParams("INSERT INTO CargoIb (CTN_ID, blib_id) VALUES (@p0, @p1)", ctn, bl)
        f.txtFind.Text = "QC" & u
        Click(f.cmdFind)
        Assert.Equal(1, f.oTable.Rows.Count)
        Assert.Equal("BL" & u, f.oTable.Rows(0)("blib_no"))
        f.Close()
    End Sub

    ''' <summary>A visa job with one client and one line each way, opened on frmOutbound (Processing > Service > Services Client) and selected.</summary>
    Private Shared Function OpenJob(u As String) As frmOutbound
        Assert.True(Login())
        Dim cus = Guid.NewGuid, job = Guid.NewGuid
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", cus, "Job client " & u)
        ExecParams("INSERT INTO visa_serviceclient (ServiceClientID, clientid, ref, creditno, debitno, ngaybooking, ngaythuchien, dateupdate) VALUES (@p0, @p1, @p2, 7, 8, '2024-03-01', '2024-03-31', GETDATE())", job, cus, "J" & u)
        ExecParams("INSERT INTO visa_debitcredit (debitcreditid, ServiceClientID, clientid, debitcredit, note, price, pricetruocthue, currency, ngayphatsinhphi) VALUES (@p0, @p1, @p2, 'Credit', 'credit line', 500000, 500000, 'VND', '2024-03-10')", Guid.NewGuid, job, cus)
        ExecParams("INSERT INTO visa_debitcredit (debitcreditid, ServiceClientID, clientid, debitcredit, note, price, pricetruocthue, currency, ngayphatsinhphi) VALUES (@p0, @p1, @p2, 'Debit', 'debit line', 0, 120, 'USD', '2024-03-10')", Guid.NewGuid, job, cus)
        ExecParams("INSERT INTO visa_debitcredit (debitcreditid, ServiceClientID, clientid, debitcredit, note, price, pricetruocthue, currency, ngayphatsinhphi) VALUES (@p0, @p1, @p2, 'Debit', 'after the job', 0, 999, 'USD', '2024-05-10')", Guid.NewGuid, job, cus)
        For Each f In Application.OpenForms.OfType(Of frmOutbound).ToList
            f.Close()
        Next
        Dim o = OpenByMenu(Of frmOutbound)(Function(m) m.InputToolStripMenuItem)
        Dim row = o.dgdHBL.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Ref").Value.ToString = "J" & u)
        o.dgdHBL.CurrentCell = row.Cells("Ref")
        o.dgdHBL.ClearSelection()
        row.Selected = True
        Return o
    End Function

    <Fact>
    Public Sub MarginsSetAreTheOnesTheCreditNotePrintUses()
        Dim u = Unique()
        Dim mg = OpenByMenu(Of frmReportMargins)(Function(m) m.mnuReportMargins)
        mg.nudTop.Value = 300 : mg.nudBottom.Value = 200 : mg.nudLeft.Value = 150 : mg.nudRight.Value = 100
        Click(mg.cmdOK)
        Dim o = OpenJob(u)
        Click(o.CreditToolStripMenuItem1)
        Dim r As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        OnModal(Of frmReportCreditOut)(o.Button12, Sub(f) r = f.CrystalReportViewer1.ReportSource)
        Assert.Equal("J" & u, r.ReportDefinition.ReportObjects("REF").Text)
        Assert.Contains("credit line", r.ReportDefinition.ReportObjects("txtitem1").Text)
        Assert.Equal("Total   VND  500,000", r.ReportDefinition.ReportObjects("totalUSDVND").Text)
        Dim p = r.PrintOptions.PageMargins
        Assert.Equal({300, 200, 150, 100}, {p.topMargin, p.bottomMargin, p.leftMargin, p.rightMargin})
        o.Close()
    End Sub

    <Fact>
    Public Sub DebitNoteInItsCurrencyListsTheLinesOfThePeriodAndKeepsTheTotal()
        Dim u = Unique()
        Dim o = OpenJob(u)
        Click(o.CreditToolStripMenuItem)
        o.cboCusDebitIn.Text = "Job client " & u
        o.CHKUSd.Checked = True
        Dim r As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        OnModal(Of frmReportDebitOutNguyente)(o.Button10, Sub(f)
                                                                r = f.CrystalReportViewer1.ReportSource
                                                                Click(f.Button1)
                                                            End Sub)
        Assert.Contains("debit line", r.ReportDefinition.ReportObjects("txtitem1").Text)
        Assert.Equal("Total   USD  120.00", r.ReportDefinition.ReportObjects("totalUSDVND").Text)
        Assert.Equal(120.0, CDbl(Scalar("SELECT soa.amountdebit FROM soa JOIN customer ON soa.customerid = customer.customer_id WHERE customer.company = 'Job client " & u & "' AND soa.cur = 'USD'")))
        o.Close()
    End Sub

    <Fact>
    Public Sub DebitNoteWorkbookListsEachDebitLineOfTheJobOnce()
        Dim u = Unique()
        Assert.True(Login())
        Dim svc = Guid.NewGuid, other = Guid.NewGuid
        ExecParams("INSERT INTO visa_service (serviceid, ServiceName, filename) VALUES (@p0, @p1, 'ALL-IN-VISA')", svc, "Visa " & u)
        ' Another client's job of the same service.
        ExecParams("INSERT INTO customer (customer_id, company, continued) VALUES (@p0, @p1, 1)", other, "Other client " & u)
        ExecParams("INSERT INTO visa_serviceclient (ServiceClientID, clientid, serviceid, ref, ngaybooking, ngaythuchien, dateupdate) VALUES (@p0, @p1, @p2, @p3, '2024-03-01', '2024-03-31', GETDATE())", Guid.NewGuid, other, svc, "K" & u)
        Dim o = OpenJob(u)
        ExecParams("UPDATE visa_serviceclient SET serviceid = @p0 WHERE ref = @p1", svc, "J" & u)
        o.dgdHBL.CurrentRow.Cells("ServiceID").Value = svc
        Click(o.CreditToolStripMenuItem)
        o.cboCusDebitIn.Text = "Job client " & u
        Option_Renamed.StartupPath = AppDomain.CurrentDomain.BaseDirectory ' the template's folder, as frmMain's Load sets it
        Dim started = Now.AddSeconds(-1)
        Answer(Sub() o.Button10.PerformClick())
        Dim folder = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Dim file = IO.Directory.GetFiles(folder, "ALL-IN-VISA_*.xlsx").Where(Function(x) IO.File.GetLastWriteTime(x) >= started).OrderByDescending(Function(x) IO.File.GetLastWriteTime(x)).First()
        Dim ws As Object = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(file).Worksheets(1)
        Assert.Equal("Client Name : Job client " & u, CStr(ws.Range("a8").Value2))
        Assert.Equal("debit line", CStr(ws.Range("e15").Value2))
        Assert.Null(ws.Range("e16").Value2)
        o.Close()
    End Sub

    <Fact>
    Public Sub PictureOfTheJobOpensInTheViewer()
        Dim u = Unique()
        Dim o = OpenJob(u)
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "hinh" & u & ".png")
        Using b As New Drawing.Bitmap(40, 30)
            b.Save(path, Drawing.Imaging.ImageFormat.Png)
        End Using
        ExecParams("INSERT INTO dalnorel_hinh (hinhID, blob_id, path) VALUES (@p0, @p1, @p2)", Guid.NewGuid, New Guid(o.dgdHBL.CurrentRow.Cells("ServiceClientID").Value.ToString), path)
        Click(o.EditToolStripMenuItem5)
        Answer(Sub() GetType(frmOutbound).GetMethod("PICHinh_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(o, {o.PICHinh, EventArgs.Empty}))
        Dim h = Application.OpenForms.OfType(Of frmHinh)().Single()
        Assert.Equal(New Drawing.Size(40, 30), h.PictureBox1.Image.Size)
        h.Close()
        Click(o.cmdCancel)
        o.Close()
        IO.File.Delete(path)
    End Sub
End Class

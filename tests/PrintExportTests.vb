Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports DALNOREL
Imports Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' A receipt made in frmPhieuthu (Payment › Accounting › Phiếu thu), printed through frmPrintPhieuthu's
''' Crystal Reports viewer, and the receipt grid exported to an Excel workbook.
''' </summary>
Public Class PrintExportTests
    Private ReadOnly Number As String = "PT-" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
    Private ReadOnly Company As String = "CONG TY " & Number
    Private ReadOnly Receipts As frmPhieuthu

    ''' <summary>Logs in, adds a customer, opens Phiếu thu as frmMain's menu does (Refresh reads the new customer) and saves a receipt through New and OK.</summary>
    Public Sub New()
        Assert.True(Login())
        ExecParams("INSERT INTO customer (customer_id, company, EnglishName, Address, TaxCode, continued) VALUES (@p0, @p1, @p2, '12 Le Loi, Q1', '0312345678', 1)",
                   Guid.NewGuid.ToString, Company, "English " & Company)
        Receipts = Global.DALNOREL.My.MyProject.Forms.frmPhieuthu
        Answer(Sub() Support.ShowForm(Receipts, 0))
        Answer(Sub() Receipts.RefreshToolStripMenuItem.PerformClick())
        Messages.Clear()
        Answer(Sub() Receipts.NewToolStripMenuItem.PerformClick())
        With Receipts
            .txtSophieuthu.Text = Number
            .txtTKco.Text = "131"
            .txtChungtu.Text = "HD-77"
            .txtnoidungthu.Text = "Thu tien visa"
            .cboCustomer.Text = Company
            .cbomethodpayment.Text = "TM"
            .cboBank.Text = "VCB"
            .txtsotien.Text = "1500000"
            .cboCurrency.Text = "VND"
            .txtNguoinoptien.Text = "Nguyen Van A"
        End With
        Answer(Sub() Receipts.cmdOK.PerformClick())
        Assert.Equal({"DALNOREL Message: Save OK.!"}, Messages)
    End Sub

    ''' <summary>Selects the grid row of the receipt made here.</summary>
    Private Sub SelectReceipt()
        Dim row = Receipts.dgdTaxInvoice.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("Sophieuthu").Value) = Number)
        Receipts.dgdTaxInvoice.CurrentCell = row.Cells("Company")
        row.Selected = True
    End Sub

    ''' <summary>OK on a number already saved says so and keeps the new receipt open for correction.</summary>
    <Fact>
    Public Sub OkOnADuplicateNumberKeepsTheNewReceiptOpen()
        Answer(Sub() Receipts.NewToolStripMenuItem.PerformClick())
        Receipts.txtSophieuthu.Text = Number
        Receipts.cboCustomer.Text = Company
        Receipts.cboBank.Text = "VCB"
        Receipts.cbomethodpayment.Text = "TM"
        Assert.Equal("DALNOREL Message: Số phiếu thu đã có !", Click(Receipts.cmdOK))
        Assert.True(Receipts.fraUpdate.Visible)
        Assert.Equal("Phiếu thu -> Add.", Receipts.Text)
    End Sub

    ''' <summary>A new receipt starts at rate 1, not at the rate of the receipt edited before it.</summary>
    <Fact>
    Public Sub NewAfterAnEditStartsAtRate1()
        ExecParams("UPDATE phieuthu SET tigia = 23000 WHERE sophieuthu = @p0", Number)
        Answer(Sub() Receipts.RefreshToolStripMenuItem.PerformClick())
        SelectReceipt()
        Answer(Sub() Receipts.ChangeDetailToolStripMenuItem.PerformClick())
        Assert.Equal("23000", Receipts.txtTigia.Text)
        Answer(Sub() Receipts.cmdCancel.PerformClick())
        Answer(Sub() Receipts.NewToolStripMenuItem.PerformClick())
        Assert.Equal("1", Receipts.txtTigia.Text)
    End Sub

    <Fact>
    Public Sub PrintShowsTheReceiptsNumberAmountInWordsAndLinesInTheViewer()
        SelectReceipt()
        Answer(Sub() Receipts.PrintToolStripMenuItem.PerformClick())
        Dim print = Application.OpenForms.OfType(Of frmPrintPhieuthu).Last
        Dim report = CType(print.CrystalReportViewer1.ReportSource, ReportDocument)
        Dim text = Function(name As String) report.ReportDefinition.ReportObjects(name).Text
        Assert.Equal(Number, text("txtsophieuthu"))
        Assert.Equal("1,500,000 VND", text("txtsotien"))
        Assert.Equal("Một triệu năm trăm nghìn đồng", text("txttienbangchu"))
        Assert.Equal("English " & Company, text("txttenkhachhang"))
        Assert.Equal("THU TIEN VISA", text("txtnoidung"))
        Assert.Equal("1111", text("txttkno"))
        Assert.Equal("131", text("txttkco"))
        Assert.Equal("TM(VCB)", text("txtpttt"))
        Assert.Equal("NGUYEN VAN A", text("txtnguoinop"))
        ' The form gives the report no data source: the receipt has no detail table.
        Assert.Empty(report.Database.Tables)

        ' The viewer's "Print to file" button writes what it shows beside the program.
        Dim file = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ReportPhieuthu.txt")
        print.CrystalReportViewer1.Controls.OfType(Of ToolStrip).First.Items(0).PerformClick()
        Dim lines = IO.File.ReadAllLines(file)
        Assert.Contains("txtsophieuthu: " & Number, lines)
        Assert.Contains("txttienbangchu: Một triệu năm trăm nghìn đồng", lines)
        Assert.Contains("txtnoidung: THU TIEN VISA", lines)
        print.Close()
    End Sub

    <Fact>
    Public Sub ReviewListsTheReceiptAsARowOfTheReportsData()
        Answer(Sub() Receipts.ReviewToolStripMenuItem.PerformClick())
        Dim review = Application.OpenForms.OfType(Of frmReviewPhieuThu).Last
        Dim report = CType(review.CrystalReportViewer1.ReportSource, ReportDocument)
        Assert.Single(report.Database.Tables)
        Dim grid = FindGrids(review.CrystalReportViewer1).Single
        Dim row = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Sophieuthu").Value) = Number)
        Assert.Equal(1500000.0, CDbl(row.Cells("sotien").Value))
        Assert.Equal(Company, row.Cells("Company").Value)
        review.Close()
    End Sub

    Private Shared Function FindGrids(c As Control) As IEnumerable(Of DataGridView)
        Dim found As New List(Of DataGridView)
        For Each child As Control In c.Controls
            If TypeOf child Is DataGridView Then found.Add(CType(child, DataGridView))
            found.AddRange(FindGrids(child))
        Next
        Return found
    End Function

    <Fact>
    Public Sub ExportExcelWritesTheGridsRowsToAWorkbook()
        Dim said As New StringWriter
        Dim out = Console.Out
        Console.SetOut(said)
        Try
            Answer(Sub() Receipts.smnuExportExcel.PerformClick())
        Finally
            Console.SetOut(out)
        End Try
        ' With no Excel to show, the stand-in writes the shown workbook to a file and names it.
        Dim file = said.ToString.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Last(Function(l) l.StartsWith("Excel: shown as ")).Substring(16).Trim
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        Dim sheet As Object = xl.Workbooks.Open(file).Worksheets(1)
        Dim header = Enumerable.Range(1, 30).Select(Function(c) CStr(sheet.Cells(1, c).Value)).ToList
        Dim r = Enumerable.Range(2, Receipts.dgdTaxInvoice.RowCount).First(Function(i) CStr(sheet.Cells(i, header.IndexOf("Số phiếu thu") + 1).Value) = Number)
        Assert.Equal(Company, sheet.Cells(r, header.IndexOf("Company") + 1).Value)
        Assert.Equal("THU TIEN VISA", sheet.Cells(r, header.IndexOf("Nội dung") + 1).Value)
        Assert.Equal(1500000.0, CDbl(sheet.Cells(r, header.IndexOf("Số tiền") + 1).Value))
        xl.Quit()
    End Sub
End Class

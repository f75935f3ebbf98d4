' Fills an Excel proposal template from database rows, and searches saved proposals for a grid.
' export opens proposal.xls from the startup folder through Excel automation and shows the Excel
' window. It then runs three separate queries (customer, salesperson, proposal) and writes each
' result into fixed cells of the "dtd fcl" sheet. Last, it saves a copy named with a timestamp in
' My Documents. Button1_Click finds proposals by a partial proposal number, binds them to
' dgdCharge and then numbers the grid rows.
Imports Microsoft.Office.Interop
Imports System
Imports System.Data.SqlClient
Imports System.Windows.Forms


Partial Public Class frmProposalFCL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' id selects the proposal row, cusid the customer row and sale the user login. Each lookup is
    ''' independent, so any of them can find nothing while the others still fill their cells. Any
    ''' exception jumps to the Catch block, and Excel stays open with whatever was written so far.
    ''' </summary>
    Sub export(ByVal id As String, ByVal cusid As String, ByVal sale As String)
        Try
            Dim arrclStr() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
            Dim oExcel As New Excel.Application
            ' Excel is made visible before the workbook opens, and this method only calls Quit
            ' when the sheet lookup gives Nothing, so the user is left with the filled workbook on
            ' screen.
            oExcel.Visible = True
            'lam dataset
            Dim ds As New DataSet
            Dim RCur As Integer
            Dim wb As Excel.Workbooks
            Dim path As String
            Dim w As Excel.Sheets
            Dim sheetName As String
            Dim sSQLCmd As String, sSQLCmd1 As String, ssql2 As String, sSQLCmd0 As String
            Dim temp1 As Integer, temp2 As Integer
            Dim i As Integer, ibar As Integer
            Dim wbook As Excel._Workbook

            Dim wsheet As Excel._Worksheet
            ' The template must sit in the folder given by Option_Renamed.StartupPath.
            path = Option_Renamed.StartupPath & "\proposal.xls"
            wb = oExcel.Workbooks
            wbook = wb.Open(path)
            w = wbook.Worksheets
            ' The sheet is found by its name, so renaming the sheet in the template breaks the
            ' export.
            wsheet = w.Item("dtd fcl")
            If (wsheet Is Nothing) Then
                oExcel.Quit()
                Exit Sub
            End If
            temp1 = 9
            temp2 = 11
            ibar = 25
            Dim dtC As New DataSet
            RCur = 0
            ' Doubling quotes keeps the SQL literal closed, so a customer id of O'Neil is sent as
            ' O''Neil. The same is done for sale and id below.
            sSQLCmd0 = " select * from customer where customer_id='" & Replace(cusid, "'", "''") & "'"
            dtC = ReadDataSet(sSQLCmd0)
            ' Only the first returned row is read. With no match, the cells keep their template
            ' contents.
            If dtC.Tables(0).Rows.Count > 0 Then

                ' customer_code goes to column j, beside the proposal data, while the contact
                ' fields go to columns b and f.
                wsheet.Range("b8").Value2 = dtC.Tables(0).Rows(0)("ATTN").ToString
                wsheet.Range("b9").Value2 = dtC.Tables(0).Rows(0)("company").ToString
                wsheet.Range("j15").Value2 = dtC.Tables(0).Rows(0)("customer_code").ToString
                wsheet.Range("b11").Value2 = dtC.Tables(0).Rows(0)("email").ToString
                wsheet.Range("b12").Value2 = dtC.Tables(0).Rows(0)("address").ToString
                wsheet.Range("b14").Value2 = dtC.Tables(0).Rows(0)("tel").ToString
                wsheet.Range("f14").Value2 = dtC.Tables(0).Rows(0)("fax").ToString


            End If

            Dim dtSale = New DataSet
            ssql2 = " select * from userlist where usr='" & Replace(sale, "'", "''") & "'"
            dtSale = ReadDataSet(ssql2)
            If dtSale.Tables(0).Rows.Count > 0 Then

                ' Both j10 and j11 receive the login passed in, not a value from the row. The row
                ' supplies only mobile and email, and nothing is written unless the login exists
                ' in userlist.
                wsheet.Range("j10").Value2 = sale.ToString
                wsheet.Range("j11").Value2 = sale.ToString
                wsheet.Range("j12").Value2 = dtSale.Tables(0).Rows(0)("mobile").ToString
                wsheet.Range("j13").Value2 = dtSale.Tables(0).Rows(0)("email").ToString
            End If
            Dim dtA As New DataSet
            ' The continued=1 filter means a proposal whose continued value is anything else
            ' returns no row. Its cells then stay blank or as in the template, while the customer
            ' and sales cells are still filled.
            sSQLCmd1 = "select * from Express_Proposal_DTDfcl where id='" & Replace(id, "'", "''") & "' and continued=1"
            dtA = ReadDataSet(sSQLCmd1)
            If dtA.Tables(0).Rows.Count > 0 Then

                wsheet.Range("b15").Value2 = dtA.Tables(0).Rows(0)("servicecode").ToString
                wsheet.Range("j8").Value2 = dtA.Tables(0).Rows(0)("proposalno").ToString
                wsheet.Range("j9").Value2 = dtA.Tables(0).Rows(0)("date").ToString
                wsheet.Range("j14").Value2 = dtA.Tables(0).Rows(0)("effdate").ToString
                wsheet.Range("a19").Value2 = dtA.Tables(0).Rows(0)("shippingline").ToString
                wsheet.Range("a20").Value2 = dtA.Tables(0).Rows(0)("shippingline1").ToString
                wsheet.Range("a21").Value2 = dtA.Tables(0).Rows(0)("shippingline2").ToString
                wsheet.Range("d19").Value2 = dtA.Tables(0).Rows(0)("routing").ToString
                wsheet.Range("d20").Value2 = dtA.Tables(0).Rows(0)("routing1").ToString
                wsheet.Range("d21").Value2 = dtA.Tables(0).Rows(0)("routing2").ToString
                wsheet.Range("d19").Value2 = dtA.Tables(0).Rows(0)("routing").ToString
                wsheet.Range("d20").Value2 = dtA.Tables(0).Rows(0)("routing1").ToString
                wsheet.Range("d21").Value2 = dtA.Tables(0).Rows(0)("routing2").ToString
                ' The nine rate cells form a grid. Rows 19, 20 and 21 take the unsuffixed columns,
                ' the "1" columns and the "2" columns. Columns h, j and l take the 20, 40 and 40hq
                ' values, so h20 gets column 201 and l21 gets 40hq2.
                wsheet.Range("h19").Value2 = dtA.Tables(0).Rows(0)("20").ToString
                wsheet.Range("j19").Value2 = dtA.Tables(0).Rows(0)("40").ToString
                wsheet.Range("l19").Value2 = dtA.Tables(0).Rows(0)("40hq").ToString
                wsheet.Range("h20").Value2 = dtA.Tables(0).Rows(0)("201").ToString
                wsheet.Range("j20").Value2 = dtA.Tables(0).Rows(0)("401").ToString
                wsheet.Range("l20").Value2 = dtA.Tables(0).Rows(0)("40hq1").ToString
                wsheet.Range("h21").Value2 = dtA.Tables(0).Rows(0)("202").ToString
                wsheet.Range("j21").Value2 = dtA.Tables(0).Rows(0)("402").ToString
                wsheet.Range("l21").Value2 = dtA.Tables(0).Rows(0)("40hq2").ToString
                wsheet.Range("b22").Value2 = dtA.Tables(0).Rows(0)("note").ToString
                wsheet.Range("b23").Value2 = dtA.Tables(0).Rows(0)("validity").ToString
                wsheet.Range("b24").Value2 = dtA.Tables(0).Rows(0)("transittime").ToString
                ' The "2-" columns fill rows 27 to 42 and the "3-" columns fill rows 47 to 56. In
                ' every pair the 20 value goes to column f and the 40 value to column j on the
                ' same row.
                wsheet.Range("f27").Value2 = dtA.Tables(0).Rows(0)("2-numberofCtnr20").ToString
                wsheet.Range("j27").Value2 = dtA.Tables(0).Rows(0)("2-numberofCtnr40").ToString
                wsheet.Range("f29").Value2 = dtA.Tables(0).Rows(0)("2-customs20").ToString
                wsheet.Range("j29").Value2 = dtA.Tables(0).Rows(0)("2-customs40").ToString
                wsheet.Range("f30").Value2 = dtA.Tables(0).Rows(0)("2-delivery20").ToString
                wsheet.Range("j30").Value2 = dtA.Tables(0).Rows(0)("2-delivery40").ToString
                wsheet.Range("f33").Value2 = dtA.Tables(0).Rows(0)("2-lift20").ToString
                wsheet.Range("j33").Value2 = dtA.Tables(0).Rows(0)("2-lift40").ToString
                wsheet.Range("f34").Value2 = dtA.Tables(0).Rows(0)("2-surrender20").ToString
                wsheet.Range("j34").Value2 = dtA.Tables(0).Rows(0)("2-surrender40").ToString
                wsheet.Range("f35").Value2 = dtA.Tables(0).Rows(0)("2-thc20").ToString
                wsheet.Range("j35").Value2 = dtA.Tables(0).Rows(0)("2-thc40").ToString
                wsheet.Range("f36").Value2 = dtA.Tables(0).Rows(0)("2-ebs20").ToString
                wsheet.Range("j36").Value2 = dtA.Tables(0).Rows(0)("2-ebs40").ToString
                wsheet.Range("f41").Value2 = dtA.Tables(0).Rows(0)("2-customsfee20").ToString
                wsheet.Range("j41").Value2 = dtA.Tables(0).Rows(0)("2-customsfee40").ToString
                wsheet.Range("f42").Value2 = dtA.Tables(0).Rows(0)("2-billfee20").ToString
                wsheet.Range("j42").Value2 = dtA.Tables(0).Rows(0)("2-billfee40").ToString
                wsheet.Range("f47").Value2 = dtA.Tables(0).Rows(0)("3-numberofCtnr20").ToString
                wsheet.Range("j47").Value2 = dtA.Tables(0).Rows(0)("3-numberofCtnr40").ToString
                wsheet.Range("f49").Value2 = dtA.Tables(0).Rows(0)("3-customs20").ToString
                wsheet.Range("j49").Value2 = dtA.Tables(0).Rows(0)("3-customs40").ToString
                wsheet.Range("f50").Value2 = dtA.Tables(0).Rows(0)("3-delivery20").ToString
                wsheet.Range("j50").Value2 = dtA.Tables(0).Rows(0)("3-delivery40").ToString
                wsheet.Range("f53").Value2 = dtA.Tables(0).Rows(0)("3-lift20").ToString
                wsheet.Range("j53").Value2 = dtA.Tables(0).Rows(0)("3-lift40").ToString
                wsheet.Range("f54").Value2 = dtA.Tables(0).Rows(0)("3-cleaningfee20").ToString
                wsheet.Range("j54").Value2 = dtA.Tables(0).Rows(0)("3-cleaningfee40").ToString
                wsheet.Range("f55").Value2 = dtA.Tables(0).Rows(0)("3-thc20").ToString
                wsheet.Range("j55").Value2 = dtA.Tables(0).Rows(0)("3-thc40").ToString
                wsheet.Range("f56").Value2 = dtA.Tables(0).Rows(0)("3-cic20").ToString
                wsheet.Range("j56").Value2 = dtA.Tables(0).Rows(0)("3-cic40").ToString
                ' The unprefixed handling, do and customsfee pairs follow the same f/j split in
                ' rows 61 to 63.
                wsheet.Range("f61").Value2 = dtA.Tables(0).Rows(0)("handling20").ToString
                wsheet.Range("j61").Value2 = dtA.Tables(0).Rows(0)("handling40").ToString
                wsheet.Range("f62").Value2 = dtA.Tables(0).Rows(0)("do20").ToString
                wsheet.Range("j62").Value2 = dtA.Tables(0).Rows(0)("do40").ToString
                wsheet.Range("f63").Value2 = dtA.Tables(0).Rows(0)("customsfee20").ToString
                wsheet.Range("j63").Value2 = dtA.Tables(0).Rows(0)("customsfee40").ToString


            End If

            ' The name carries the date and time down to the second.
            path = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ProposalFCL " & Now.ToString("yyyyMMddHHmmss") & ".xls"
            ' After SaveAs, the open workbook refers to the new file, so the template itself is
            ' not written. The name has second resolution, so two exports within the same second
            ' give the same path.
            wbook.SaveAs(path, , , , , , Excel.XlSaveAsAccessMode.xlShared)
        Catch ex As Exception
            ' Err.Description here holds the text of the exception caught above.
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Lists proposals with Continued = 1 whose proposalno contains the search text, ordered by
    ''' proposalno. The left join keeps proposals without a matching customer, and their company
    ''' comes back null. Any runtime error jumps to the Err label and is shown through msgErr.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sql As String
        On Error GoTo Err
        Dim da As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim sqlConnect As New SqlConnection(strconnDG)
        Dim dtSet As New DataSet
        Dim sSQLCmd As String
        sSQLCmd = " select Express_Proposal_DTDfcl.*,company "
        sSQLCmd = sSQLCmd + "  From Express_Proposal_DTDFCL left join customer on customer.customer_id=Express_Proposal_DTDFCL.customerid "
        sSQLCmd = sSQLCmd + " WHERE "
        sSQLCmd = sSQLCmd + ""
        ' The text is trimmed and its quotes are doubled. An empty box gives like '%%', which
        ' matches every non-null proposalno, and any % or _ typed by the user acts as a wildcard.
        sSQLCmd = sSQLCmd + " Express_Proposal_DTDFCL.Continued = 1 and proposalno like '%" & Replace(txtfind.Text.Trim(), "'", "''") & "%' "
        sSQLCmd = sSQLCmd + " "
        sSQLCmd = sSQLCmd + " order by proposalno "
        sqlConnect.Open()
        cmd = New SqlCommand(sql, sqlConnect)
        da = New SqlDataAdapter(cmd)
        sqlConnect.Close()
        ' The wait cursor covers only the query and binding. Because an error jumps straight to
        ' Err, the cursor is reset only on the success path.
        Me.Cursor = Cursors.WaitCursor
        dtSet = ReadDataSet(sSQLCmd)
        dgdCharge.DataSource = dtSet.Tables(0)
        ' The grid is enabled once it has a data source, so it becomes usable after the first
        ' search.
        If dgdCharge.Enabled = False Then dgdCharge.Enabled = True
        Me.Cursor = Cursors.Default
        ' When gLang is "E" the English message is shown, otherwise the Vietnamese one. The empty
        ' case still goes on to numbering.
        If dgdCharge.RowCount = 0 Then DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MsgBoxStyle.Exclamation)
        ' Numbering runs after the new table is bound, so it applies to the rows just loaded.
        InsertAutoNumberToGrid(dgdCharge)
        ' Exit Sub stops the success path from falling through into the error handler below.
        Exit Sub
Err:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub


End Class

' Builds and shows a Crystal Reports debit note for one inbound bill of lading and one customer.
' On load, the form reads the company name and address from the option table and the customer's
' contact details. It then fills the shared fields: the bill row into otable, the printable debit
' handling lines into the first table of OtableFreight (the report's data source), and the cargo
' lines into dscont. After that it writes totals, amounts in words, the cargo summary, invoice and
' shipment fields into named text objects, applies margins and orientation, and hands the report
' to the viewer. The global inbound bill id and customer id select every row, so they must be set
' before the form loads.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmRPTDebitCreditcusInbound
    ''' <summary>
    ''' Holds the inbound bill row from QueryBill. Load reads terms, MBL/HBL, reference, carrier,
    ''' vessel and ports from its first row.
    ''' </summary>
    Dim otable As DataTable
    Dim OtablePrice As DataTable
    ''' <summary>
    ''' Only its first table is used, and it is bound as the report's data source. Load clears all
    ''' tables and adds a fresh one before QueryFreight fills it.
    ''' </summary>
    Dim OtableFreight As New DataSet
    Dim dsSum As New DataSet
    ''' <summary>
    ''' Cargo rows from QueryCargo, which load concatenates into the txtcont summary.
    ''' </summary>
    Dim dscont As New DataSet
    Dim DSsUMVND As New DataSet
    ''' <summary>
    ''' Reused by every QueryCurr call and cleared before each fill, so it only holds the latest
    ''' lookup.
    ''' </summary>
    Dim dscurr As New DataSet
    Public mContainerOutboundNotifyId As String
    Public khachhang As String
    ''' <summary>
    ''' Loads the prepaid price-bill charges for gBillOfLadingRpt with POP VNSGN into OtablePrice.
    ''' When FreightnoteotherFN is set, it also appends FreightNoteOther fees to the same table. The
    ''' flag is reset afterwards, so the extra rows are added once per time it is set. On error it
    ''' closes the connection, restores the cursor and shows the message.
    ''' </summary>
    Sub QueryPriceBill()
        On Error GoTo Error_
        Dim cnn As New SqlClient.SqlConnection(strConnDG)
        Dim ds As New DataSet
        Dim strSQL As String = "Select Currency,UnitPrice,DebitPrice,Quantity,Charge_Code,Type='' From PriceBillMaster "
        strSQL = strSQL & " LEFT JOIN Charge On Charge.Charge_ID=PriceBillMaster.Charge_ID "
        strSQL = strSQL & "Where PriceBillMaster.BL_ID=@BL_ID AND POP LIKE 'VNSGN' And PriceBillMaster.Continued=1 And PriceBillMaster.PrePaid_Collect='PREPAID'"
        Dim cmd As New SqlClient.SqlCommand(strSQL, cnn)
        cmd.Parameters.AddWithValue("@BL_ID", Option_Renamed.gBillOfLadingRpt & "")
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        Me.Cursor = Cursors.WaitCursor
        cnn.Open()
        ' Empties the previous table, whose reference is then replaced by the newly filled one.
        If Not IsNothing(OtablePrice) Then OtablePrice.Clear()
        da.Fill(ds, "PriceBill")
        OtablePrice = ds.Tables(0)
        If FreightnoteotherFN Then
            strSQL = " Select Currency,Fee as debitPrice,Quantity,Charge_Code,Type "
            strSQL = strSQL & " From FreightNoteOther "
            strSQL = strSQL & " where Continued=1 And BL_NO=@BL_NO Order By Type DESC"
            cmd = New SqlClient.SqlCommand(strSQL, cnn)
            cmd.Parameters.AddWithValue("@BL_NO", gBillNoRpt & "")
            da = New SqlClient.SqlDataAdapter(cmd)
            ' Fee is aliased to debitPrice so these rows land in the existing DebitPrice column by
            ' name. UnitPrice stays empty for them.
            da.Fill(OtablePrice)
        End If
        FreightnoteotherFN = False
        cnn.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
Error_:
        If Not IsNothing(cnn) Then cnn.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, "", vbExclamation)
    End Sub

    ''' <summary>
    ''' Reads every column of the active inbound bill for gBillInBoundDebit into otable. If the
    ''' query fails after the clear, otable stays empty, or Nothing on first use, and load's row
    ''' checks skip the bill fields.
    ''' </summary>
    Sub QueryBill()
        On Error GoTo Error_
        Dim cnn As New SqlClient.SqlConnection(strConnDG)
        Dim ds As New DataSet
        Dim strSQL As String = "Select *  "
        strSQL = strSQL & "from billofladingib "
        strSQL = strSQL & "Where blib_id=@blib_id And Continued=1"
        Dim cmd As New SqlClient.SqlCommand(strSQL, cnn)
        cmd.Parameters.AddWithValue("@blib_id", gBillInBoundDebit & "")
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        Me.Cursor = Cursors.WaitCursor
        cnn.Open()
        If Not IsNothing(otable) Then otable.Clear()
        da.Fill(ds, "CargoDesc")
        otable = ds.Tables(0)
        cnn.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
Error_:
        If Not IsNothing(cnn) Then cnn.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, "", vbExclamation)
    End Sub

    ''' <summary>
    ''' Returns the customer's tel, fax, tax code and attention joined by "$", so callers can split
    ''' it into four parts. For example, tel 0123, empty fax, tax code X and attn A give
    ''' "0123$$X$A". When no customer matches or a query fails it returns "$$$", which splits into
    ''' four empty strings.
    ''' </summary>
    Function QueryaGENTtELfAX() As String
        On Error GoTo Error_
        Dim ds As New DataSet
        Dim ssql As String
        ssql = " select ADDRESS,TEL,FAX,TAXCODE,ATTN FROM customer where customer_id = '" & gCusIdInboundDebit & "'"
        ds = ReadDataSet(ssql)
        If ds.Tables(0).Rows.Count > 0 Then
            Return ds.Tables(0).Rows(0).Item("tel").ToString & "$" & ds.Tables(0).Rows(0).Item("fax").ToString & "$" & ds.Tables(0).Rows(0).Item("taxcode").ToString & "$" & ds.Tables(0).Rows(0).Item("attn").ToString
        Else
            Return "$$$"
        End If
Error_:
        DisplayMessage(True, Err.Description, "", vbExclamation)
        Return "$$$"
    End Function

    Function QueryBankAC() As String
    End Function

    ''' <summary>
    ''' Fills the existing first table of OtableFreight with printable, active handling lines for
    ''' the bill and customer. Only lines with a non-zero debit price and zero credit are kept,
    ''' ordered by stt then currency. That table must already exist, which load ensures just before
    ''' the call.
    ''' </summary>
    Sub QueryFreight()
        On Error GoTo error_
        Dim cnn As New SqlClient.SqlConnection(strConnDG)
        Dim ds As New DataSet
        ' The charge name is returned first under the alias charge_code, ahead of the columns
        ' pulled in by the star.
        Dim strSql As String = "select charge.charge as charge_code,* "
        strSql += " from handlinginbound left join charge on handlinginbound.charge_code=charge.charge_code "
        strSql += " where blib_id=@blib_id and checkprint=1 and handlinginbound.continued=1 and pricedebit<>0 and pricecredit=0 and customerid =@customerid order by stt,currency "
        Dim cmd As New SqlClient.SqlCommand(strSql, cnn)
        cmd.Parameters.AddWithValue("@blib_id", gBillInBoundDebit & "")
        cmd.Parameters.AddWithValue("@customerid", gCusIdInboundDebit & "")
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        cnn.Open()
        If Not IsNothing(OtableFreight.Tables(0)) Then OtableFreight.Tables(0).Clear()
        da.Fill(OtableFreight.Tables(0))
        cnn.Close()
        Exit Sub
error_:
        If Not IsNothing(cnn) Then cnn.Close()
        DisplayMessage(True, Err.Description, "", vbExclamation)
    End Sub
    ''' <summary>
    ''' Counts active house bills under gBillOfLadingRpt. The first row of the result is read
    ''' because i is never assigned and stays 0. When an exception occurs, the message is shown and
    ''' the function returns its default of 0.
    ''' </summary>
    Function QuantityOfHouse() As Integer
        Dim i As Integer
        Dim tsql As String
        Dim ldata As DataTable
        Try
            tsql = "select count (*) as slh from billoflading_house "
            tsql += " where BL_ID='" & gBillOfLadingRpt & "' and continued=1 "
            ldata = New DataTable
            ldata = ReadTable(tsql)
            If ldata.Rows.Count = 0 Then
                Return 0
            End If
            QuantityOfHouse = CInt(ldata.Rows(i).Item("slh").ToString)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbExclamation)
        End Try
    End Function

    ''' <summary>
    ''' Groups freight charges for gBillOfLadingRpt payable at VNSGN, excluding the OF and ODB
    ''' charge codes. Prepaid or collect is chosen by chkPrepaidFN. Each price is converted with the
    ''' currency row that has the latest UPDATETIME. For example, unitpricesale 50, EXCHANGE 1 and
    ''' Quantity 2 give Amount 50 and Total 100. On error it shows the message and returns Nothing.
    ''' </summary>
    Function QueryPrice() As DataTable
        On Error GoTo Error_
        Dim cnn As New SqlClient.SqlConnection(strConnDG)
        Dim ds As New DataSet
        Dim ldata As DataTable
        Dim strSQL As String = "select Container_Type,Freight_Charge_Master.CURRENCY,  EXCHANGE ,sum(unitpricesale*EXCHANGE) as Amount,Sum(Quantity*unitpricesale*EXCHANGE) as Total,QUANTITY as Unit ,Charge_Code "
        strSQL = strSQL & " from ((Freight_Charge_Master LEFT JOIN Charge On Charge.CHARGE_ID=Freight_Charge_Master.CHARGE_ID) INNER JOIN CURRENCY ON Freight_Charge_Master.CURRENCY=CURRENCY.CURRENCY ) inner join port on Freight_Charge_Master.payable_at_id=port.port_id "
        strSQL = strSQL & " where Freight_Charge_Master.Continued=1 And upper(PrePaid_Collect)='" & UCase(IIf(chkPrepaidFN, "Prepaid", "Collect")) & "' And port_code like 'VNSGN' and  BL_ID='" & gBillOfLadingRpt & "' And Charge.Charge_Code <> 'OF' and  Charge.Charge_Code <> 'ODB' AND CURRENCY.UPDATETIME=(SELECT MAX(CURRENCY.UPDATETIME)FROM CURRENCY WHERE CURRENCY =Freight_Charge_Master.CURRENCY ) "
        strSQL = strSQL & "Group by Container_Type,Freight_Charge_Master.CURRENCY,Quantity,Charge_Code,EXCHANGE "
        ldata = New DataTable
        ldata = ReadTable(strSQL)

        Return ldata
Error_:
        DisplayMessage(True, Err.Description, "", vbExclamation)
    End Function

    ''' <summary>
    ''' Loads container number, weight, package count, measurement and kind for each active cargo
    ''' line of the inbound bill into dscont. The left join to container keeps cargo lines that have
    ''' no container.
    ''' </summary>
    Sub QueryCargo()
        On Error GoTo Error_
        Dim cnn As New SqlClient.SqlConnection(strConnDG)
        Dim ds As New DataSet
        Dim strSQL As String = "Select container_no,grossweight,AMOUNT,MEAS,KIND from (billofladingib left join cargoib on billofladingib.blib_id=cargoib.blib_id) left join container on cargoib.ctn_id=container.ctn_id Where billofladingib.blib_id= '" & gBillInBoundDebit & "'"
        strSQL = strSQL & " And cargoib.Continued=1 "
        dscont = ReadDataSet(strSQL)

        Me.Cursor = Cursors.Default

        Exit Sub
Error_:
        DisplayMessage(True, Err.Description, "", vbExclamation)
    End Sub

    ''' <summary>
    ''' Returns the exchange column of the first row for the given currency. An unknown currency
    ''' raises on the missing row, which is caught, shown, and gives the default 0. The connection
    ''' is disposed in Finally on every path.
    ''' </summary>
    Function QueryCurr(ByVal curr As String) As Double
        Dim cnn As SqlClient.SqlConnection = Nothing
        Try
            cnn = New SqlClient.SqlConnection(strconnDG)
            cnn.Open()
            Dim sTsql As String
            sTsql = " select exchange "
            sTsql &= " From currency "
            sTsql &= " Where currency=@currency"
            Dim scmd As New SqlClient.SqlCommand(sTsql, cnn)
            scmd.Parameters.AddWithValue("@currency", curr & "")
            Dim S_da As New SqlClient.SqlDataAdapter(scmd)
            dscurr.Clear()
            S_da.Fill(dscurr)
            Return CDbl(dscurr.Tables(0).Rows(0).Item("exchange"))
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            If cnn IsNot Nothing Then cnn.Dispose()
        End Try
    End Function

    Sub QueryCustomer()
        On Error GoTo Error_
        Exit Sub
Error_:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Any failure jumps to the handler, which shows the message; the viewer is then not refreshed.
    ''' </summary>
    Private Sub frmRptfreightNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo error_
        Dim Report As New ReportDocument
        Dim coNtg As String
        Dim sumsale As String
        Dim reportName As String = "ReportDebitCreditCus_angel"
        Dim reportFullPath As String
        ' The template must sit in the application's startup folder. If it is missing, a message
        ' naming the expected path is shown and loading stops.
        reportFullPath = Application.StartupPath & "\" & reportName & ".rpt"
        If System.IO.File.Exists(reportFullPath) = False Then
            DisplayMessage(True, "Không có file Report:" & vbNewLine & reportFullPath, "", vbExclamation)
            Exit Sub
        End If 'Gán báo cáo
        Report.Load(reportFullPath)

        Dim txttencty As TextObject
        Dim txtdiachity As TextObject

        txttencty = CType(Report.ReportDefinition.ReportObjects("txttencongty"), TextObject)
        txtdiachity = CType(Report.ReportDefinition.ReportObjects("txtdiachi"), TextObject)
        Dim dcty As New DataSet
        Dim dtdchi As New DataSet
        ' Company name and address come from the option table; the text is left empty when an
        ' option row is missing.
        Dim strSQL2 As String = "select * from [option] where optionname='NAME'"
        Dim strSQL3 As String = "select * from [option] where optionname='address'"
        dcty = ReadDataSet(strSQL2)

        If dcty.Tables(0).Rows.Count > 0 Then
            txttencty.Text = dcty.Tables(0).Rows(0).Item("optionvalue").ToString
        Else
            txttencty.Text = ""
        End If
        dtdchi = ReadDataSet(strSQL3)
        If dtdchi.Tables(0).Rows.Count > 0 Then
            txtdiachity.Text = dtdchi.Tables(0).Rows(0).Item("optionvalue").ToString
        Else
            txtdiachity.Text = ""
        End If

        Dim dstontg As New DataSet

        Dim ssql As String = "select * from customer where customer_id='" & gCusIdInboundDebit & "'"
        dstontg = ReadDataSet(ssql)
        If dstontg.Tables(0).Rows.Count > 0 Then
            Dim text As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("MESSRS"), TextObject)
            text.Text = dstontg.Tables(0).Rows(0).Item("Company").ToString
            Dim tex As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("TXTADDRESS"), TextObject)
            tex.Text = dstontg.Tables(0).Rows(0).Item("ADDRESS").ToString

            ' The split always yields four parts, because QueryaGENTtELfAX returns three
            ' separators even on no match or error.
            Dim arrData() As String = QueryaGENTtELfAX.Split("$"c)
            Dim ptext As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("txttel"), TextObject)
            ptext.Text = "TEL : " & arrData(0).Trim
            Dim pFax As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("txtfax"), TextObject)
            pFax.Text = "FAX : " & arrData(1).Trim
            Dim ptaxcode As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("txttaxcode"), TextObject)
            ptaxcode.Text = "TAX CODE : " & arrData(2).Trim
            Dim pAttn As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("txtto"), TextObject)
            pAttn.Text = "ATTN : " & arrData(3).Trim
        End If
        ' The order matters. The table is recreated before QueryFreight fills it, and all three
        ' queries finish before SetDataSource binds the table and the text fields read otable and
        ' dscont.
        OtableFreight.Tables.Clear()
        OtableFreight.Tables.Add()
        QueryBill()
        QueryFreight()
        QueryCargo()
        Report.SetDataSource(OtableFreight.Tables(0))
        Dim cont As Object
        cont = Report.ReportDefinition.ReportObjects("txtterms")
        ' The terms come from the bill's CY_CFS_ITEM column, and are set only when a bill row was
        ' loaded.
        If otable IsNot Nothing AndAlso otable.Rows.Count > 0 Then cont.Text = otable.Rows(0).Item("CY_CFS_ITEM").ToString
        Dim date_ As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("date"), TextObject)
        date_.Text = Getdate()
        Dim pstnl As DataSet = New DataSet
        Dim Sumpricebill As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("txtsayusd"), TextObject)
        Dim Sumpricebillvn As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("txtsayVND"), TextObject)
        ' Totals per currency use the same filters as QueryFreight, so the sums match the detail
        ' lines the report prints.
        Dim strsql111 As String = "select sum (pricedebit) as Sum, currency from handlinginbound where blib_id='" & gBillInBoundDebit & "' and checkprint=1 and continued=1 and pricedebit<>0 and pricecredit=0 and customerid ='" & gCusIdInboundDebit & "' group by currency "
        Dim Sumpricebill1 As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("txtsumsale"), TextObject)
        pstnl = ReadDataSet(strsql111)
        If pstnl.Tables(0).Rows.Count > 0 Then
            For a As Integer = 0 To pstnl.Tables(0).Rows.Count - 1
                ' With USD 150 and VND 3000000 this builds " (USD)  150.00;  (VND)  3,000,000.00;
                ' ". The Trim and the removal of the final character below leave "(USD)  150.00;
                ' (VND)  3,000,000.00", with FormatNumber giving two decimals.
                sumsale = sumsale & " (" & pstnl.Tables(0).Rows(a).Item("currency").ToString & ")  " & FormatNumber(pstnl.Tables(0).Rows(a).Item("sum").ToString, 2) & "; "
                ' USD is written in English words into txtsayusd and every other currency in
                ' Vietnamese words into txtsayVND. With several non-USD currencies, the last row's
                ' words remain.
                If pstnl.Tables(0).Rows(a).Item("currency").ToString = "USD" Then
                    Sumpricebill.Text = ENumberToWord(CDbl(pstnl.Tables(0).Rows(a).Item("sum").ToString), pstnl.Tables(0).Rows(a).Item("currency").ToString)
                Else
                    Sumpricebillvn.Text = VNumberToWord(CDbl(pstnl.Tables(0).Rows(a).Item("sum").ToString), pstnl.Tables(0).Rows(a).Item("currency").ToString)
                End If

            Next
            sumsale = sumsale.Trim
            Sumpricebill1.Text = sumsale.Remove(sumsale.Length - 1, 1)
        End If
        Dim dueto As Object = Report.ReportDefinition.ReportObjects("txtdueto")
        ' txtdueto repeats the sum text. With no total rows it takes whatever txtsumsale holds in
        ' the template.
        dueto.Text = Sumpricebill1.Text
        Dim Type As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("txttype"), TextObject)
        ' The type is set to TYPE DEBIT right before the test, so the debit branch runs. It shows
        ' the debit price columns, suppresses the credit ones, and writes the pay-to line with the
        ' company name.
        Type.Text = "TYPE DEBIT"
        If Type.Text = "TYPE DEBIT" Then
            Dim d As Object = Report.ReportDefinition.ReportObjects("txtpay")
            d.Text = "Pay to  " & txttencty.Text & " : "
            Report.ReportDefinition.ReportObjects("pricecredit1").ObjectFormat.EnableSuppress = True
            Report.ReportDefinition.ReportObjects("taxpricecredit1").ObjectFormat.EnableSuppress = True
            Report.ReportDefinition.ReportObjects("pricedebit1").ObjectFormat.EnableSuppress = False
            Report.ReportDefinition.ReportObjects("pricedebittruocthue1").ObjectFormat.EnableSuppress = False
            Report.ReportDefinition.ReportObjects("pricecredittruocthue1").ObjectFormat.EnableSuppress = True
        Else

            Report.ReportDefinition.ReportObjects("pricecredit1").ObjectFormat.EnableSuppress = False
            Report.ReportDefinition.ReportObjects("taxpricedebit1").ObjectFormat.EnableSuppress = False
            Report.ReportDefinition.ReportObjects("pricedebit1").ObjectFormat.EnableSuppress = True
            Report.ReportDefinition.ReportObjects("pricedebittruocthue1").ObjectFormat.EnableSuppress = True
            Report.ReportDefinition.ReportObjects("pricecredittruocthue1").ObjectFormat.EnableSuppress = False
        End If
        ' Each cargo row adds text such as "10 CTNS; 500 KGS;  2 CBM ; " for AMOUNT 10, KIND CTNS,
        ' Grossweight 500 and MEAS 2. dscont must hold a table, which QueryCargo's ReadDataSet
        ' provides.
        For k As Integer = 0 To dscont.Tables(0).Rows.Count - 1
            coNtg = coNtg & dscont.Tables(0).Rows(k).Item("AMOUNT").ToString & " " & dscont.Tables(0).Rows(k).Item("KIND").ToString & "; " & dscont.Tables(0).Rows(k).Item("Grossweight").ToString & " KGS;  " & dscont.Tables(0).Rows(k).Item("MEAS").ToString & " CBM ; "
        Next
        Dim vfr As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("txtcont"), TextObject)
        vfr.Text = coNtg
        ' Invoice number and date come from the no and ngay columns of the first freight row, and
        ' are set only when a debit line exists.
        If OtableFreight.Tables(0).Rows.Count > 0 Then
            Dim inv As Object = Report.ReportDefinition.ReportObjects("TXTINVOICENO")
            inv.Text = OtableFreight.Tables(0).Rows(0).Item("no").ToString
            Dim inv1 As Object = Report.ReportDefinition.ReportObjects("TXTINVOICEDATE")
            inv1.Text = OtableFreight.Tables(0).Rows(0).Item("ngay").ToString
        End If
        If otable IsNot Nothing AndAlso otable.Rows.Count > 0 Then
            Dim mawb As Object = Report.ReportDefinition.ReportObjects("mawb")
            mawb.Text = otable.Rows(0).Item("mbl").ToString
            Dim hawb As Object = Report.ReportDefinition.ReportObjects("hawb")
            hawb.Text = otable.Rows(0).Item("hbl").ToString
            Dim ref As Object = Report.ReportDefinition.ReportObjects("TXTREFNO")
            ref.Text = otable.Rows(0).Item("ref").ToString
            Dim shipping As Object = Report.ReportDefinition.ReportObjects("TXTCARRIER")
            shipping.Text = otable.Rows(0).Item("SHIPPINGLINE").ToString
            Dim vess As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("vessel"), TextObject)
            ' Vessel, voyage and ETA are joined with " / ". A midnight time suffix is removed from
            ' the ETA text so only the date part shows.
            vess.Text = otable.Rows(0).Item("vessel").ToString & " / " & otable.Rows(0).Item("Voyage").ToString & " / " & otable.Rows(0).Item("ETa").ToString.Replace("12:00:00 AM", "")
            Dim pol As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("POL"), TextObject)
            pol.Text = otable.Rows(0).Item("POL").ToString
            Dim pod As TextObject = DirectCast(Report.ReportDefinition.ReportObjects.Item("POD"), TextObject)
            pod.Text = otable.Rows(0).Item("POD").ToString
        End If
        Dim nC As Double = 0
        Dim i As Integer = 0
        ' Margins come from the global settings, and orientation follows the portrait check on the
        ' main form's menu.
        Dim tpages As Object = Report.PrintOptions.PageMargins
        tpages.topMargin = gTopM
        tpages.bottomMargin = gBottomM
        tpages.leftMargin = gLeftM
        tpages.rightMargin = gRightM
        Report.PrintOptions.ApplyPageMargins(tpages)
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            Report.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            Report.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        ' The report is refreshed before it is handed to the viewer, so the bound table and the
        ' text changes above are shown.
        Report.Refresh()
        ShowReport(CrystalReportViewer1, Report)
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
error_:
        DisplayMessage(True, Err.Description, "", vbExclamation)
    End Sub


    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refresh reruns the whole load handler, which re-queries everything and rebuilds the bound
    ''' table and text fields from the current globals.
    ''' </summary>
    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        frmRptfreightNote_Load(sender, e)
    End Sub
End Class

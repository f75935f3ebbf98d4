' Builds and shows a Crystal debit/credit statement for one container outbound notification,
' covering every active house bill of lading linked to it. On load the form opens the .rpt file
' next to the executable and writes company, customer and shipment details into the report's text
' objects. It binds the report to handlingOutbound charge rows gathered by QueryFreight, then
' fills USD and VND debit, credit and net totals from separate summing queries. Lookups key off
' shared globals such as gCusIdInCantruTheoLot and gCusLotID, and methods hand results to each
' other through form-level fields rather than return values. Other query methods load price, cargo
' and exchange-rate data into fields or return values of their own.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Public Class frmRPTCanTruTheoLOT
    ''' <summary>
    ''' Bill header rows (vessel, voyage, ETD, ports) filled by QueryBill and read by the load
    ''' routine; set to Nothing after a failed query, which the load routine checks before using it.
    ''' </summary>
    Dim otable As DataTable
    ''' <summary>
    ''' Price rows from QueryPriceBill, optionally extended with FreightNoteOther rows; emptied and
    ''' replaced on each call.
    ''' </summary>
    Dim OtablePrice As DataTable
    Public mContainerOutboundNotifyId As String
    Public khachhang As String
    ''' <summary>
    ''' Data source of the report. The load routine clears its tables and adds one empty table,
    ''' which QueryFreight then fills; QueryFreight depends on that table already existing.
    ''' </summary>
    Dim OtableFreight As New DataSet
    Dim dsSum As New DataSet
    Dim dscont As New DataSet
    Dim DSsUMVND As New DataSet
    ''' <summary>
    ''' Reused by QueryCurr, which clears it before every fill so only the latest currency lookup
    ''' remains.
    ''' </summary>
    Dim dscurr As New DataSet
    ''' <summary>
    ''' Customer row from QueryaGENTtELfAX; the load routine reads its company column right after
    ''' that call, so it must always hold at least one table.
    ''' </summary>
    Dim dsCus As New DataSet
    ''' <summary>
    ''' Loads the prepaid, active price-bill charges of bill gBillOfLadingRpt whose POP is VNSGN
    ''' into OtablePrice, then, when FreightnoteotherFN is set, appends the active FreightNoteOther
    ''' fees of bill gBillNoRpt into the same table.
    ''' </summary>
    Sub QueryPriceBill()
        On Error GoTo ErrorHandler
        Dim oconn As SqlConnection
        Dim oDA As SqlDataAdapter
        Dim oDS As DataSet
        Dim oSQLCmd As SqlCommand
        Dim StrSQL As String
        oconn = New SqlConnection(strconnDG)
        oDS = New DataSet
        ' The constant empty Type column gives the price-bill rows the same Type column that the
        ' FreightNoteOther query selects, so both result sets share one table shape.
        StrSQL = "Select Currency,UnitPrice,DebitPrice,Quantity,Charge_Code,Type='' From PriceBillMaster "
        StrSQL &= " LEFT JOIN Charge On Charge.Charge_ID=PriceBillMaster.Charge_ID "
        StrSQL &= "Where PriceBillMaster.BL_ID=@BL_ID AND POP LIKE 'VNSGN' And PriceBillMaster.Continued=1 And PriceBillMaster.PrePaid_Collect='PREPAID'"
        oSQLCmd = New SqlCommand(StrSQL, oconn)
        oSQLCmd.Parameters.AddWithValue("@BL_ID", "" & gBillOfLadingRpt)
        oDA = New SqlDataAdapter(oSQLCmd)

        Cursor = Cursors.WaitCursor
        oconn.Open()
        ' The previous table is emptied before the new fill replaces the reference.
        If Not (IsNothing(OtablePrice)) Then
            OtablePrice.Clear()
        End If

        oDA.Fill(oDS, "PriceBill")
        OtablePrice = oDS.Tables(0)
        ' Fill on an existing table appends rows, so the FreightNoteOther fees follow the
        ' price-bill rows, highest Type first; the fee is aliased to debitPrice so it lands in the
        ' price column.
        If FreightnoteotherFN = True Then
            StrSQL = " Select Currency,Fee as debitPrice,Quantity,Charge_Code,Type "
            StrSQL &= " From FreightNoteOther "
            StrSQL &= " where Continued=1 And BL_NO=@BL_NO Order By Type DESC"
            oSQLCmd = New SqlCommand(StrSQL, oconn)
            oSQLCmd.Parameters.AddWithValue("@BL_NO", "" & gBillNoRpt)
            oDA = New SqlDataAdapter(oSQLCmd)
            oDA.Fill(OtablePrice)
        End If
        ' The flag is one-shot: a successful run clears it, so the next call loads price-bill rows
        ' only unless the flag is set again. The error path leaves it as it was.
        FreightnoteotherFN = False
        oconn.Close()
        Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        Cursor = Cursors.Default
        If oconn IsNot Nothing Then oconn.Close()
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Loads vessel, voyage, ETD and port names of the active house bills under the notification id
    ''' in gCusIdInCantruTheoLot into otable; the load routine uses only the first row.
    ''' </summary>
    Sub QueryBill()
        On Error GoTo ErrorHandler
        Dim oconn As SqlConnection
        Dim oDA As SqlDataAdapter
        Dim oDS As DataSet
        Dim oSQLCmd As SqlCommand
        Dim StrSQL As String
        oconn = New SqlConnection(strconnDG)
        oDS = New DataSet
        StrSQL = "Select BLh_NO,ContainerOutboundNotify.[fileno],ContainerOutboundNotify.carrier as VESSEL,ContainerOutboundNotify.VoyNo as VoyNo,ContainerOutboundNotify.ETD as ETD " _
                  & ",PORT_OF_DISCHARGE_NAME as POD,PORT_OF_LOADING_NAME as POL " _
                  & ",PLACE_OF_DESTINATION_NAME as Dest " _
                  & " " _
                  & "from (BillOfLading_house LEFT JOIN ContainerOutboundNotify On BillOfLading_house.ContainerOutboundNotifyID=ContainerOutboundNotify.ContainerOutboundNotifyID)" _
                  & "  " _
                  & " " _
                  & "Where BillOfLading_house.ContainerOutBoundNotifyId =@ContainerOutboundNotifyId And BillOfLading_house.Continued=1"

        oSQLCmd = New SqlCommand(StrSQL, oconn)
        oSQLCmd.Parameters.AddWithValue("@ContainerOutboundNotifyId", "" & gCusIdInCantruTheoLot)
        oDA = New SqlDataAdapter(oSQLCmd)
        Cursor = Cursors.WaitCursor

        oconn.Open()
        If Not (IsNothing(otable)) Then
            otable.Clear()
        End If
        oDA.Fill(oDS, "CargoDesc")
        otable = oDS.Tables(0)
        oconn.Close()
        Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        Cursor = Cursors.Default
        If oconn IsNot Nothing Then oconn.Close()
        ' Nothing tells the load routine to skip the shipment fields instead of showing a bill
        ' from an earlier run.
        otable = Nothing
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Looks up the customer matching gCusLotID, keeps the row in dsCus, and returns tel, fax, tax
    ''' code and address joined by dollar signs; e.g. tel "111", no fax, tax code "222" and address
    ''' "A" give "111$$222$A", which the load routine splits back into four fields.
    ''' </summary>
    Function QueryaGENTtELfAX() As String
        On Error GoTo ErrorHandler
        Dim oDS As New DataSet
        Dim strSQL As String
        ' The id is compared with LIKE, so wildcard characters in gCusLotID can match several
        ' customers; only the first row returned is used.
        strSQL = " select company,address,TEL,FAX,TAXCODE,ATTN FROM customer where customer_id like '" & gCusLotID & "'"
        dsCus = ReadDataSet(strSQL)
        If dsCus.Tables(0).Rows.Count > 0 Then

            Return dsCus.Tables(0).Rows(0).Item("tel").ToString & "$" & dsCus.Tables(0).Rows(0).Item("fax").ToString & "$" & dsCus.Tables(0).Rows(0).Item("taxcode").ToString & "$" & dsCus.Tables(0).Rows(0).Item("address").ToString
        Else
            ' Three separators with nothing between them still split into four empty parts,
            ' keeping the load routine's indexes 0 to 3 valid.
            Return "$$$"
        End If
        Exit Function
ErrorHandler:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        ' The caller reads dsCus for the company name, so it is left with an empty table.
        dsCus = New DataSet
        dsCus.Tables.Add()
        Return "$$$"
    End Function

    Function QueryBankAC() As String
    End Function

    ''' <summary>
    ''' Fills OtableFreight.Tables(0) with the printable, active handlingOutbound charges of every
    ''' active house bill under gCusIdInCantruTheoLot that have a nonzero debit or credit, ordered
    ''' by the combined charge label. The load routine creates the target table just before calling.
    ''' </summary>
    Sub QueryFreight()
        On Error GoTo ErrorHandler
        Dim oconn As SqlConnection
        Dim oDA As SqlDataAdapter
        Dim oDS As DataSet
        Dim oSQLCmd As SqlCommand
        Dim StrSQL As String
        oconn = New SqlConnection(strconnDG)
        oDS = New DataSet
        ' The label joins charge code and remarks, e.g. code THC with remarks 20GP becomes
        ' "THC(20GP)", and with no remarks "THC()".
        StrSQL = "select  handlingOutboundID, Bl_ID, Mf_Filing_Type, AgencyName, Charge_Code + '('+isnull(remarks,'') +')' as charge_code , CheckPrint, priceDebit, priceCredit, Currency, Tax, show, Remarks, " _
                & " foragency, thanhtoan, chungtu, NgayThanhtoan, SoPTPC, continued, editable, approve, userid, updatetime " _
                & " from handlingOutbound   " _
                & " where bl_id in (select blh_id from billoflading_house where containeroutboundnotifyid=@ContainerOutboundNotifyId and continued=1 ) and checkprint=1 and continued=1 and (pricecredit<>'0' or pricedebit <>'0') order by charge_code "

        oSQLCmd = New SqlCommand(StrSQL, oconn)
        oSQLCmd.Parameters.AddWithValue("@ContainerOutboundNotifyId", "" & gCusIdInCantruTheoLot)
        oDA = New SqlDataAdapter(oSQLCmd)

        oconn.Open()
        ' Tables(0) raises when the set holds no table, which sends control to the handler.
        If Not (IsNothing(OtableFreight.Tables(0))) Then
            OtableFreight.Tables(0).Clear()
        End If
        oDA.Fill(OtableFreight.Tables(0))
        oconn.Close()
        Exit Sub
ErrorHandler:
        If oconn IsNot Nothing Then oconn.Close()
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Counts the active house bills whose BL_ID is gBillOfLadingRpt. The count text is converted
    ''' to Integer on return; after a caught exception the function reaches its end without a Return
    ''' and so yields 0.
    ''' </summary>
    Function QuantityOfHouse() As Integer
        Try
            Dim strsql As String
            strsql = "select count (*) as slh from billoflading_house "
            strsql = strsql & " where BL_ID='" & gBillOfLadingRpt & "' and continued=1 "
            Dim table As New DataTable
            table = ReadTable(strsql)
            If table.Rows.Count = 0 Then
                Return 0
            Else
                Return table.Rows(0)("slh").ToString
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Totals sale prices converted by exchange rate for bill gBillOfLadingRpt, payable at port
    ''' VNSGN, prepaid or collect per chkPrepaidFN, leaving out OF and ODB charges. Each group is
    ''' one container type, currency, quantity and charge; e.g. two rows of unitpricesale 50 at
    ''' EXCHANGE 1 with quantity 2 give Amount 100 and Total 200. On error the function returns
    ''' Nothing.
    ''' </summary>
    Function QueryPrice() As DataTable
        On Error GoTo ErrorHandler
        Dim oConn As New SqlConnection(strconnDG)
        Dim oDS As New DataSet
        Dim oTable As DataTable
        Dim strSQL As String

        strSQL = "select Container_Type,Freight_Charge_Master.CURRENCY,  EXCHANGE ,sum(unitpricesale*EXCHANGE) as Amount,Sum(Quantity*unitpricesale*EXCHANGE) as Total,QUANTITY as Unit ,Charge_Code " _
                & " from ((Freight_Charge_Master LEFT JOIN Charge On Charge.CHARGE_ID=Freight_Charge_Master.CHARGE_ID) INNER JOIN CURRENCY ON Freight_Charge_Master.CURRENCY=CURRENCY.CURRENCY ) inner join port on Freight_Charge_Master.payable_at_id=port.port_id "

        ' The subquery keeps only each currency's row with the latest UPDATETIME, so amounts use
        ' the newest exchange rate rather than repeating once per stored rate.
        strSQL &= " where Freight_Charge_Master.Continued=1 And upper(PrePaid_Collect)='" & UCase(IIf(chkPrepaidFN = True, "Prepaid", "Collect")) & "' And port_code like 'VNSGN' and  BL_ID='" & gBillOfLadingRpt & "' And Charge.Charge_Code <> 'OF' and  Charge.Charge_Code <> 'ODB' AND CURRENCY.UPDATETIME=(SELECT MAX(CURRENCY.UPDATETIME)FROM CURRENCY WHERE CURRENCY =Freight_Charge_Master.CURRENCY ) "
        strSQL &= "Group by Container_Type,Freight_Charge_Master.CURRENCY,Quantity,Charge_Code,EXCHANGE "

        oTable = New DataTable
        oTable = ReadTable(strSQL)
        Return oTable
        Exit Function
ErrorHandler:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Function

    ''' <summary>
    ''' Loads container number and type of every active cargo line of house bill
    ''' gBillInCantrutheobill into the dscont field.
    ''' </summary>
    Sub QueryCargo()
        On Error GoTo ErrorHandler
        Dim oConn As New SqlConnection(strconnDG)
        Dim oDS As New DataSet
        Dim strSQL As String
        strSQL = "Select container_no,container_type from (billoflading_house left join cargo_house on billoflading_house.blh_id=cargo_house.blh_id) left join container on cargo_house.ctn_id=container.ctn_id Where billoflading_house.blh_id= '" & gBillInCantrutheobill & "'"
        strSQL &= " And cargo_house.Continued=1 "
        dscont = ReadDataSet(strSQL)
        Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Returns the exchange rate stored for the given currency code, taking the first matching row.
    ''' When no row matches, Rows(0) raises, the message box appears and the function returns 0;
    ''' Finally closes the connection either way.
    ''' </summary>
    Public Function QueryCurr(ByVal curr As String) As Double
        Dim oConn As SqlConnection = Nothing
        Try
            Dim oDa As SqlDataAdapter
            Dim oDS As DataSet
            Dim oDr As SqlDataReader
            oConn = New SqlConnection(strconnDG)
            oConn.Open()
            Dim oSQLCmd As SqlCommand
            Dim strSQL As String
            strSQL = " select exchange "
            strSQL &= " From currency "
            strSQL &= " Where currency=@currency"
            oSQLCmd = New SqlCommand(strSQL, oConn)
            oSQLCmd.Parameters.AddWithValue("@currency", "" & curr)
            oDa = New SqlDataAdapter(oSQLCmd)
            dscurr.Clear()
            oDa.Fill(dscurr)
            Return dscurr.Tables(0).Rows(0).Item("exchange")
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            If oConn IsNot Nothing Then oConn.Close()
        End Try
    End Function

    Sub QueryCustomer()
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Builds the whole report each time it runs; the refresh button calls it again, so every step
    ''' below must tolerate a second run on the same form.
    ''' </summary>
    Private Sub frmRptfreightNote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler
        Dim rpt As New ReportDocument
        Dim tencty As TextObject
        Dim Address As TextObject
        Dim cont As TextObject
        Dim i As Integer
        Dim date1 As TextObject
        Dim file As TextObject
        Dim myDate As TextObject
        Dim excharge As TextObject
        Dim MESSRS As TextObject
        Dim sumexchange As Double
        Dim totalexchange As TextObject
        Dim POL As TextObject
        Dim POD As TextObject
        Dim vessel As TextObject
        Dim txttel As TextObject
        Dim txtfax As TextObject
        Dim txttaxcode As TextObject
        Dim txtto As TextObject
        Dim BL_NO As TextObject
        Dim rpttitle As TextObject

        Dim rs As String = "ReportDebitCreditCantrutheoLot"
        Dim FileReportPath As String
        ' The report file is looked up by fixed name in the application's startup folder.
        FileReportPath = Application.StartupPath & "\" & rs & ".rpt"

        ' A missing file stops the load after the message, leaving the viewer empty.
        If Not IO.File.Exists(FileReportPath) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & FileReportPath, "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        rpt.Load(FileReportPath)
        Dim txttencongty, txtdiachi As TextObject
        txttencongty = rpt.ReportDefinition.ReportObjects("txttencongty")
        txtdiachi = rpt.ReportDefinition.ReportObjects("txtdiachi")
        Dim dsname, dsadd As New DataSet
        Dim strsql As String
        ' Company name and address come from the [option] rows named NAME and address; when a row
        ' is absent the field is blanked.
        strsql = "select * from [option] where optionname='NAME'"
        dsname = ReadDataSet(strsql)
        If dsname.Tables(0).Rows.Count > 0 Then
            txttencongty.Text = dsname.Tables(0).Rows(0).Item("optionvalue").ToString
        Else : txttencongty.Text = ""
        End If

        strsql = "select * from [option] where optionname='address'"

        dsadd = ReadDataSet(strsql)

        If dsadd.Tables(0).Rows.Count > 0 Then
            txtdiachi.Text = dsadd.Tables(0).Rows(0).Item("optionvalue").ToString
        Else : txtdiachi.Text = ""
        End If


        MESSRS = rpt.ReportDefinition.ReportObjects.Item("MESSRS")
        Dim query As String
        ' Must run before dsCus is read below, because this call refills dsCus.
        query = QueryaGENTtELfAX()
        If dsCus.Tables(0).Rows.Count > 0 Then
            MESSRS.Text = dsCus.Tables(0).Rows(0).Item("company").ToString
        Else
            MESSRS.Text = ""
        End If

        Dim strSplit() As String = query.Split("$")
        txttel = rpt.ReportDefinition.ReportObjects("txttel")
        txttel.Text = strSplit(0).Trim
        txtfax = rpt.ReportDefinition.ReportObjects("txtfax")
        txtfax.Text = strSplit(1).Trim
        txttaxcode = rpt.ReportDefinition.ReportObjects("txttaxcode")
        txttaxcode.Text = strSplit(2).Trim
        txtto = rpt.ReportDefinition.ReportObjects("txtto")
        txtto.Text = strSplit(3).Trim
        ' Rebuilding the set with one empty table gives QueryFreight its target and drops rows
        ' from an earlier run, so a refresh shows current data.
        OtableFreight.Tables.Clear()
        OtableFreight.Tables.Add()
        ' QueryBill runs here so otable is ready for the shipment fields set further down.
        QueryBill()
        Call QueryFreight()

        ' The report's detail rows come from this table; the text objects set below are separate
        ' literal fields.
        rpt.SetDataSource(OtableFreight.Tables(0))
        myDate = rpt.ReportDefinition.ReportObjects("date")
        myDate.Text = uniqueidentifier.Getdate()
        ' Get sum of freight
        Dim dsSumUSD As New DataSet
        Dim dsDebitUSD As DataSet
        Dim dsDebitVND As DataSet
        Dim dsCreditUSD As DataSet
        Dim dsCreditVND As DataSet
        Dim sumExchangedebitusd, sumExchangedebitvnd, sumExchangecreditvnd, sumExchangecreditusd As Double
        Dim txtsumdebitusd, txtsumdebitvnd, txtsumcreditusd, txtsumcreditvnd As TextObject
        Dim totalexchangedebitvnd, totalexchangedebitusd, totalexchangecreditvnd, totalexchangecreditusd As TextObject

        Dim totalUSD, totalVND As TextObject

        strsql = "select sum (pricecredit) as Sum, currency,show from handlingOutbound where bl_id in (select blh_id from billoflading_house where containeroutboundnotifyid='" & Replace(gCusIdInCantruTheoLot, "'", "''") & "' and continued=1 ) and checkprint=1 and continued=1 and pricecredit<>0 and pricedebit=0 and agencyname like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%' group by currency,show "
        dsSumUSD = ReadDataSet(strsql)

        dsDebitUSD = New DataSet
        dsDebitVND = New DataSet
        dsCreditUSD = New DataSet
        dsCreditVND = New DataSet
        sumExchangedebitusd = 0
        sumExchangedebitvnd = 0
        sumExchangecreditusd = 0
        sumExchangecreditvnd = 0

        'Debit USD
        strsql = "select sum (pricedebit) as Sum, currency,show from handlingOutbound where bl_id in (select blh_id from billoflading_house where containeroutboundnotifyid='" & Replace(gCusIdInCantruTheoLot, "'", "''") & "' and continued=1 ) and checkprint=1 and continued=1 and pricecredit=0 and pricedebit<>0 and agencyname like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%' and currency='USD' group by currency,show "
        ' Debit totals take only rows with a nonzero debit and zero credit, credit totals the
        ' reverse, so a row carrying both counts in neither. Each query groups by currency and
        ' show, so one currency can return several rows; the loop adds them, e.g. USD rows of 100
        ' and 50 give 150.
        dsDebitUSD = ReadDataSet(strsql)
        If dsDebitUSD.Tables(0).Rows.Count > 0 Then
            For i = 0 To dsDebitUSD.Tables(0).Rows.Count - 1
                sumExchangedebitusd += CType(dsDebitUSD.Tables(0).Rows(i).Item("sum").ToString, Double)
            Next
        End If
        'Debit VND
        strsql = "select sum (pricedebit) as Sum, currency,show from handlingOutbound where bl_id in (select blh_id from billoflading_house where containeroutboundnotifyid='" & Replace(gCusIdInCantruTheoLot, "'", "''") & "' and continued=1 ) and checkprint=1 and continued=1 and pricecredit=0 and pricedebit<>0 and agencyname like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%' and currency='VND' group by currency,show "
        dsDebitVND = ReadDataSet(strsql)
        If dsDebitVND.Tables(0).Rows.Count > 0 Then
            For i = 0 To dsDebitVND.Tables(0).Rows.Count - 1
                sumExchangedebitvnd += CType(dsDebitVND.Tables(0).Rows(i).Item("sum").ToString, Double)
            Next
        End If
        'Credit USD
        strsql = "select sum (pricecredit) as Sum, currency,show from handlingOutbound where bl_id in (select blh_id from billoflading_house where containeroutboundnotifyid='" & Replace(gCusIdInCantruTheoLot, "'", "''") & "' and continued=1 ) and checkprint=1 and continued=1 and pricecredit<>0 and pricedebit=0 and agencyname like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%' and currency='USD' group by currency,show "
        dsCreditUSD = ReadDataSet(strsql)
        If dsCreditUSD.Tables(0).Rows.Count > 0 Then
            For i = 0 To dsCreditUSD.Tables(0).Rows.Count - 1
                sumExchangecreditusd += CType(dsCreditUSD.Tables(0).Rows(i).Item("sum").ToString, Double)
            Next
        End If
        'Credit VND
        strsql = "select sum (pricecredit) as Sum, currency,show from handlingOutbound where bl_id in (select blh_id from billoflading_house where containeroutboundnotifyid='" & Replace(gCusIdInCantruTheoLot, "'", "''") & "' and continued=1 ) and checkprint=1 and continued=1 and pricecredit<>0 and pricedebit=0 and agencyname like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%' and currency='VND' group by currency,show "
        dsCreditVND = ReadDataSet(strsql)
        If dsCreditVND.Tables(0).Rows.Count > 0 Then
            For i = 0 To dsCreditVND.Tables(0).Rows.Count - 1
                sumExchangecreditvnd += CType(dsCreditVND.Tables(0).Rows(i).Item("sum").ToString, Double)
            Next
        End If


        txtsumdebitusd = rpt.ReportDefinition.ReportObjects("txtsumdebitusd")
        txtsumdebitusd.Text = FormatNumber(sumExchangedebitusd, 2) + " USD"
        txtsumdebitvnd = rpt.ReportDefinition.ReportObjects("txtsumdebitvnd")
        txtsumdebitvnd.Text = FormatNumber(sumExchangedebitvnd, 2) + " VND"

        txtsumcreditusd = rpt.ReportDefinition.ReportObjects("txtsumcreditusd")
        txtsumcreditusd.Text = FormatNumber(sumExchangecreditusd, 2) + " USD"
        txtsumcreditvnd = rpt.ReportDefinition.ReportObjects("txtsumcreditvnd")
        txtsumcreditvnd.Text = FormatNumber(sumExchangecreditvnd, 2) + " VND"

        totalexchangedebitusd = rpt.ReportDefinition.ReportObjects("txttotalUSD")
        ' A positive or zero net prints as Debit and a negative one as Credit, both as the
        ' absolute value; e.g. debit 150 USD and credit 200 USD print " Credit : 50.00 USD". The
        ' first assignment is always overwritten by the branch.
        totalexchangedebitusd.Text = FormatNumber(sumExchangedebitusd - sumExchangecreditusd, 2) + " USD"
        If sumExchangedebitusd - sumExchangecreditusd < 0 Then
            totalexchangedebitusd.Text = " Credit : " + FormatNumber(Math.Abs(sumExchangedebitusd - sumExchangecreditusd), 2) + " USD"
        Else
            totalexchangedebitusd.Text = " Debit : " + FormatNumber(Math.Abs(sumExchangedebitusd - sumExchangecreditusd), 2) + " USD"
        End If
        totalexchangedebitvnd = rpt.ReportDefinition.ReportObjects("txttotalvnd")
        totalexchangedebitvnd.Text = FormatNumber(sumExchangedebitvnd - sumExchangecreditvnd, 2) + " VND"
        If sumExchangedebitvnd - sumExchangecreditvnd < 0 Then
            totalexchangedebitvnd.Text = " Credit : " + FormatNumber(Math.Abs(sumExchangedebitvnd - sumExchangecreditvnd), 2) + " VND"
        Else
            totalexchangedebitvnd.Text = " Debit : " + FormatNumber(Math.Abs(sumExchangedebitvnd - sumExchangecreditvnd), 2) + " VND"
        End If
        ' A zero net hides the total field instead of printing a zero Debit line.
        If (sumExchangedebitusd - sumExchangecreditusd) = 0 Then
            rpt.ReportDefinition.ReportObjects("txttotalUSD").ObjectFormat.EnableSuppress = True
        End If
        If (sumExchangedebitvnd - sumExchangecreditvnd) = 0 Then
            rpt.ReportDefinition.ReportObjects("txttotalVND").ObjectFormat.EnableSuppress = True
        End If

        rpttitle = rpt.ReportDefinition.ReportObjects("txttitle")
        Dim strcont As String
        ' This local set hides the dscont field, so the load routine does not use QueryCargo's
        ' results.
        Dim dscont As New DataSet
        Dim strsqlcont As String

        strsqlcont = "Select * "
        strsqlcont &= " from ContainerOutboundNotify "
        strsqlcont &= " Where ContainerOutboundNotify.Continued=1  and ContainerOutboundNotify.ContainerOutboundNotifyID ='" & gCusIdInCantruTheoLot & "' "
        ' Exactly one notification row is expected; with no row, Rows(0) raises and the handler
        ' ends the load.
        dscont = ReadDataSet(strsqlcont)
        cont = rpt.ReportDefinition.ReportObjects("txtcont")
        ' Each nonzero count adds "n x TYPE ", e.g. soluong20gp 2 and soluong40HC 1 with the rest
        ' 0 give "2 x 20GP 1 x 40HC ". IIf evaluates both branches and CDbl raises on an empty
        ' value, so every count column needs a number.
        strcont = IIf(CDbl(dscont.Tables(0).Rows(0).Item("soluong20gp").ToString) = 0, "", dscont.Tables(0).Rows(0).Item("soluong20gp").ToString + " x 20GP ") + _
                  IIf(CDbl(dscont.Tables(0).Rows(0).Item("soluong40gp").ToString) = 0, "", dscont.Tables(0).Rows(0).Item("soluong40gp").ToString + " x 40GP ") + _
                  IIf(CDbl(dscont.Tables(0).Rows(0).Item("soluong40HC").ToString) = 0, "", dscont.Tables(0).Rows(0).Item("soluong40HC").ToString + " x 40HC ") + _
                  IIf(CDbl(dscont.Tables(0).Rows(0).Item("soluong45HC").ToString) = 0, "", dscont.Tables(0).Rows(0).Item("soluong45HC").ToString + " x 45HC ") + _
                  IIf(CDbl(dscont.Tables(0).Rows(0).Item("soluong20RF").ToString) = 0, "", dscont.Tables(0).Rows(0).Item("soluong20RF").ToString + " x 20RF ") + _
                  IIf(CDbl(dscont.Tables(0).Rows(0).Item("soluong40RF").ToString) = 0, "", dscont.Tables(0).Rows(0).Item("soluong40RF").ToString + " x 40RF ") + _
                  IIf(CDbl(dscont.Tables(0).Rows(0).Item("soluong40RH").ToString) = 0, "", dscont.Tables(0).Rows(0).Item("soluong40RH").ToString + " x 40RH ") + _
                  IIf(CDbl(dscont.Tables(0).Rows(0).Item("soluong20OT").ToString) = 0, "", dscont.Tables(0).Rows(0).Item("soluong20OT").ToString + " x 20OT ") + _
                  IIf(CDbl(dscont.Tables(0).Rows(0).Item("soluong40OT").ToString) = 0, "", dscont.Tables(0).Rows(0).Item("soluong40OT").ToString + " x 40OT ") + _
                  IIf(CDbl(dscont.Tables(0).Rows(0).Item("soluong20FR").ToString) = 0, "", dscont.Tables(0).Rows(0).Item("soluong20FR").ToString + " x 20FR ") + _
                  IIf(CDbl(dscont.Tables(0).Rows(0).Item("soluong40FR").ToString) = 0, "", dscont.Tables(0).Rows(0).Item("soluong40FR").ToString + " x 40FR ") + _
                  IIf(CDbl(dscont.Tables(0).Rows(0).Item("soluongCBM").ToString) = 0, "", dscont.Tables(0).Rows(0).Item("soluongCBM").ToString + " x CBM ")
        cont.Text = strcont


        Dim dscredit As New DataSet

        strsql = "select sum (pricecredit) as Sum, currency,show from handlingOutbound where bl_id in (select blh_id from billoflading_house where containeroutboundnotifyid='" & Replace(gCusIdInCantruTheoLot, "'", "''") & "' and continued=1 ) and checkprint=1 and continued=1 and pricecredit=0 and pricedebit<>0 and agencyname like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%' group by currency,show "

        dscredit = ReadDataSet(strsql)
        ' Shipment fields are set only when QueryBill returned rows; otherwise the report keeps
        ' the text stored in the .rpt.
        If otable IsNot Nothing AndAlso otable.Rows.Count > 0 Then
            BL_NO = rpt.ReportDefinition.ReportObjects.Item("BL_NO")
            ' Bill numbers and, below, the lot number are read from the current state of
            ' frmHandlingOutbound rather than from the database.
            BL_NO.Text = frmHandlingOutbound.AllBill
            vessel = rpt.ReportDefinition.ReportObjects.Item("vessel")
            ' Removing "12:00:00 AM" drops the time part when the ETD falls at midnight, so only
            ' its date shows.
            vessel.Text = otable.Rows(0).Item("vessel").ToString + " / " + otable.Rows(0).Item("VoyNo").ToString + " / " + otable.Rows(0).Item("ETD").ToString.Replace("12:00:00 AM", "")
            POL = rpt.ReportDefinition.ReportObjects.Item("POL")
            POL.Text = otable.Rows(0).Item("POL").ToString
            POD = rpt.ReportDefinition.ReportObjects.Item("POD")
            POD.Text = otable.Rows(0).Item("POD").ToString

        End If

        file = rpt.ReportDefinition.ReportObjects("txtfile")
        file.Text = frmHandlingOutbound.txtLot.Text

        sumexchange = 0
        i = 0
        Dim oPageMargin As Object
        ' Margins come from the globals gTopM, gBottomM, gLeftM and gRightM; they are set through
        ' the late-bound margins object and only take effect once ApplyPageMargins is called.
        oPageMargin = rpt.PrintOptions.PageMargins
        oPageMargin.topMargin = gTopM
        oPageMargin.bottomMargin = gBottomM
        oPageMargin.leftMargin = gLeftM
        oPageMargin.rightMargin = gRightM
        rpt.PrintOptions.ApplyPageMargins(oPageMargin)
        ' Orientation follows the Portrait menu check on the main form at the time of loading.
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If

        ' Text objects and data source are all set before the report is refreshed and handed to
        ' the viewer.
        rpt.Refresh()
        ShowReport(CrystalReportViewer1, rpt)
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
ErrorHandler:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refresh reruns the whole load routine, re-reading every query and reloading the report file.
    ''' </summary>
    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        frmRptfreightNote_Load(sender, e)
    End Sub
End Class

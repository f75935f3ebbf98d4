' Builds and shows a Crystal Reports credit note for one outbound house bill and one customer,
' filling report text objects and a bound data table from SQL queries keyed on globals such as
' gBillOutboundCredit and gCusIdOutboundCredit. The load handler drives everything: it loads the
' .rpt file from the application folder and writes company and customer details. It then calls
' QueryBill, QueryFreight and QueryCargo, which leave their results in the form fields otable,
' OtableFreight and dscont for the handler to read. OtableFreight must hold one table before
' QueryFreight runs, so the handler resets it first. The other query methods are not called by the
' load handler; they return their results or keep them in their own fields. The refresh button
' reruns the whole load.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmRPTDebitCreditcusInboundcredit_new
    ''' <summary>
    ''' Holds the house bill row that QueryBill returns; the load handler reads row 0 for terms,
    ''' bill numbers, vessel and ports.
    ''' </summary>
    Dim otable As DataTable
    Dim OtablePrice As DataTable
    ''' <summary>
    ''' Its Tables(0) is the report's data source; QueryFreight and QueryFreight1 fill it, so a
    ''' table must already exist in it.
    ''' </summary>
    Dim OtableFreight As New DataSet
    Dim dsSum As New DataSet
    ''' <summary>
    ''' Filled by QueryCargo with one row per continued cargo line; the load handler joins these
    ''' rows into the container text.
    ''' </summary>
    Dim dscont As New DataSet
    Dim DSsUMVND As New DataSet
    ''' <summary>
    ''' Reused by every QueryCurr call and cleared before each fill, so it only ever holds the last
    ''' currency looked up.
    ''' </summary>
    Dim dscurr As New DataSet
    Public mContainerOutboundNotifyId, khachhang As String
    ''' <summary>
    ''' Loads the prepaid price lines of gBillOfLadingRpt into OtablePrice and, when
    ''' FreightnoteotherFN is set, appends the matching FreightNoteOther rows to the same table.
    ''' </summary>
    Public Sub QueryPriceBill()
        On Error GoTo ErrHandler
        Dim cnDG As New SqlClient.SqlConnection(strconnDG)
        Dim adoDap As SqlClient.SqlDataAdapter
        Dim ocmd As SqlClient.SqlCommand
        Dim sSQL As String
        Dim dsDG As New DataSet
        ' Type='' adds an empty Type column so the FreightNoteOther rows appended later, which
        ' carry a real Type, have a column to fill.
        sSQL = "Select Currency,UnitPrice,DebitPrice,Quantity,Charge_Code,Type='' From PriceBillMaster "
        sSQL = sSQL & " LEFT JOIN Charge On Charge.Charge_ID=PriceBillMaster.Charge_ID "
        sSQL = sSQL & "Where PriceBillMaster.BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' "
        'Chi su dung type VNSGN (bo o dang hien thi trong crystal report)
        sSQL = sSQL & "AND POP LIKE 'VNSGN' "
        sSQL = sSQL & "And PriceBillMaster.Continued=1 And PriceBillMaster.PrePaid_Collect='PREPAID'"

        ocmd = New SqlClient.SqlCommand(sSQL, cnDG)
        adoDap = New SqlClient.SqlDataAdapter(ocmd)
        Me.Cursor = Cursors.WaitCursor
        cnDG.Open()
        If Not IsNothing(OtablePrice) Then OtablePrice.Clear()
        adoDap.Fill(dsDG, "PriceBill")
        OtablePrice = dsDG.Tables(0)

        If FreightnoteotherFN Then

            ' Aliasing Fee as debitPrice puts these fees in the same column as the price bill's
            ' DebitPrice; columns this query lacks, such as UnitPrice, stay null for the appended
            ' rows.
            sSQL = " Select Currency,Fee as debitPrice,Quantity,Charge_Code,Type "
            sSQL = sSQL & " From FreightNoteOther "
            sSQL = sSQL & " where Continued=1 "
            sSQL = sSQL & " And BL_NO='" & Replace(gBillNoRpt, "'", "''") & "' Order By Type DESC"
            ocmd = New SqlClient.SqlCommand(sSQL, cnDG)
            adoDap = New SqlClient.SqlDataAdapter(ocmd)
            ' Fill on an existing table appends rows after the price bill rows rather than
            ' replacing them.
            adoDap.Fill(OtablePrice)

        End If
        ' The flag is reset after every call, so the extra FreightNoteOther rows are added once
        ' per time a caller sets it.
        FreightnoteotherFN = False
        Me.Cursor = Cursors.Default
        cnDG.Close()

        Exit Sub
ErrHandler:
        If Not IsNothing(cnDG) Then cnDG.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, "", 48)

    End Sub
    ''' <summary>
    ''' Reads the continued house bill gBillOutboundCredit joined to its outbound notify record into
    ''' otable; a left join keeps the bill even with no notify row.
    ''' </summary>
    Public Sub QueryBill()
        On Error GoTo ErrHandler

        Dim cnDG As New SqlClient.SqlConnection(strconnDG)
        Dim adoDap As SqlClient.SqlDataAdapter
        Dim ocmd As SqlClient.SqlCommand
        Dim sSQL As String
        Dim dsDG As New DataSet
        sSQL = "Select *  "
        sSQL = sSQL & "from billoflading_house left join  containeroutboundnotify on billoflading_house.containeroutboundnotifyid=containeroutboundnotify.containeroutboundnotifyid "

        sSQL = sSQL & "Where billoflading_house.blh_id='" & Replace(gBillOutboundCredit, "'", "''") & "'" & " And billoflading_house.Continued=1"
        ocmd = New SqlClient.SqlCommand(sSQL, cnDG)
        adoDap = New SqlClient.SqlDataAdapter(ocmd)
        Me.Cursor = Cursors.WaitCursor
        cnDG.Open()

        If Not IsNothing(otable) Then otable.Clear()
        adoDap.Fill(dsDG, "CargoDesc")
        otable = dsDG.Tables(0)
        Me.Cursor = Cursors.Default
        cnDG.Close()

        Exit Sub
ErrHandler:
        If Not IsNothing(cnDG) Then cnDG.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' Returns the customer's tel, fax, tax code and attention fields joined by "$", for example
    ''' "111$222$T1$Mr A". With no customer row, or on error, it returns "$$$", which still splits
    ''' into four empty parts, so the load handler can index 0 to 3 safely.
    ''' </summary>
    Public Function QueryaGENTtELfAX() As String
        On Error GoTo ErrHandler
        Dim dsCODE As New DataSet
        Dim sSQL As String
        sSQL = " select ADDRESS,TEL,FAX,TAXCODE,ATTN FROM customer where customer_id = '" & Replace(gCusIdOutboundCredit, "'", "''") & "'"
        dsCODE = ReadDataSet(sSQL)
        If dsCODE.Tables(0).Rows.Count > 0 Then
            Return dsCODE.Tables(0).Rows(0).Item("tel").ToString & "$" & dsCODE.Tables(0).Rows(0).Item("fax").ToString & "$" & dsCODE.Tables(0).Rows(0).Item("taxcode").ToString & "$" & dsCODE.Tables(0).Rows(0).Item("attn").ToString
        End If
        ' Only reached when the query found no row; the handler label below runs only after an
        ' error.
        Return "$$$"
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
        Return "$$$"
    End Function
    Public Function QueryBankAC() As String
    End Function
    ''' <summary>
    ''' Loads credit-only handling lines (pricedebit 0, pricecredit not 0) marked for printing for
    ''' the credit bill and customer into OtableFreight.Tables(0), ordered by stt then currency.
    ''' These rows are what the report prints.
    ''' </summary>
    Public Sub QueryFreight()
        On Error GoTo ErrHandler
        Dim cnDG As New SqlClient.SqlConnection(strconnDG)
        Dim adoDap As SqlClient.SqlDataAdapter
        Dim ocmd As SqlClient.SqlCommand
        Dim sSQL As String
        Dim dsDG As New DataSet
        ' charge.charge is returned under the name charge_code ahead of all other columns.
        sSQL = "select charge.charge as charge_code,* "
        sSQL = sSQL & " from handlingOutbound left join charge on handlingOutbound.charge_code=charge.charge_code "
        sSQL = sSQL & " where bl_id='" + Replace(gBillOutboundCredit, "'", "''") + "' and checkprint=1 and handlingOutbound.continued=1 and pricedebit=0 and pricecredit<>0 and customerid ='" + Replace(gCusIdOutboundCredit, "'", "''") + "' order by stt,currency "
        ocmd = New SqlClient.SqlCommand(sSQL, cnDG)
        adoDap = New SqlClient.SqlDataAdapter(ocmd)
        cnDG.Open()
        ' Tables(0) must already exist; the load handler adds it, otherwise this line raises and
        ' the handler shows the error.
        If Not IsNothing(OtableFreight.Tables(0)) Then OtableFreight.Tables(0).Clear()
        adoDap.Fill(OtableFreight.Tables(0))
        cnDG.Close()
        Exit Sub
ErrHandler:
        If Not IsNothing(cnDG) Then cnDG.Close()
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' Debit-side counterpart of QueryFreight: it takes debit-only lines for gBillOutBoundDebit and
    ''' gCusIdOutboundDebit, limited to the single charge code in gIndebit1, into the same
    ''' OtableFreight.Tables(0).
    ''' </summary>
    Public Sub QueryFreight1()
        On Error GoTo ErrHandler
        Dim cnDG As New SqlClient.SqlConnection(strconnDG)
        Dim adoDap As SqlClient.SqlDataAdapter
        Dim ocmd As SqlClient.SqlCommand
        Dim sSQL As String
        Dim dsDG As New DataSet
        sSQL = "select charge.charge as charge_code,* "
        sSQL = sSQL & " from handlingOutbound left join charge on handlingOutbound.charge_code=charge.charge_code "
        sSQL = sSQL & " where bl_id='" + Replace(gBillOutBoundDebit, "'", "''") + "' and checkprint=1 and handlingOutbound.continued=1 and pricedebit<>0 and pricecredit=0 and customerid ='" + Replace(gCusIdOutboundDebit, "'", "''") + "' and handlingOutbound.charge_code= '" + Replace(gIndebit1, "'", "''") + "' order by stt,currency "
        ocmd = New SqlClient.SqlCommand(sSQL, cnDG)
        adoDap = New SqlClient.SqlDataAdapter(ocmd)
        cnDG.Open()
        If Not IsNothing(OtableFreight.Tables(0)) Then OtableFreight.Tables(0).Clear()
        adoDap.Fill(OtableFreight.Tables(0))
        cnDG.Close()
        Exit Sub
ErrHandler:
        If Not IsNothing(cnDG) Then cnDG.Close()
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' Counts the continued house bills under gBillOfLadingRpt. The count arrives as text and is
    ''' converted to Integer on return. After an error it returns 0, the Integer default.
    ''' </summary>
    Public Function QuantityOfHouse() As Integer
        Try

            Dim sSQL As String
            Dim otable As DataTable
            Dim i As Integer
            sSQL = "select count (*) as slh from billoflading_house "
            sSQL = sSQL & " where BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' and continued=1 "
            otable = New DataTable
            otable = ReadTable(sSQL)
            If otable.Rows.Count = 0 Then Return 0

            ' i is never assigned, so this always reads row 0, the single row the count query
            ' returns.
            Return otable.Rows(i).Item("slh").ToString
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function
    ''' <summary>
    ''' Returns, per container type, currency, quantity, charge code and rate, the summed
    ''' unitpricesale times EXCHANGE as Amount and the summed Quantity times that as Total. For
    ''' example, quantity 2, unit price 10 and exchange 23000 give Amount 230000 and Total 460000.
    ''' On error it returns Nothing.
    ''' </summary>
    Public Function QueryPrice() As DataTable
        On Error GoTo ErrHandler
        Dim cnPOPIA As New SqlClient.SqlConnection(strconnDG)
        Dim dsPOPIA As New DataSet
        Dim sSQL As String
        Dim tblPrice As DataTable


        sSQL = "select Container_Type,Freight_Charge_Master.CURRENCY,  EXCHANGE ,sum(unitpricesale*EXCHANGE) as Amount,Sum(Quantity*unitpricesale*EXCHANGE) as Total,QUANTITY as Unit ,Charge_Code "
        sSQL = sSQL & " from ((Freight_Charge_Master LEFT JOIN Charge On Charge.CHARGE_ID=Freight_Charge_Master.CHARGE_ID) INNER JOIN CURRENCY ON Freight_Charge_Master.CURRENCY=CURRENCY.CURRENCY ) inner join port on Freight_Charge_Master.payable_at_id=port.port_id "

        ' Keeps only charges payable at port VNSGN, prepaid or collect as chkPrepaidFN chooses,
        ' excluding OF and ODB. The subquery joins each charge only to its currency's latest
        ' UPDATETIME row, so the newest rate is used.
        sSQL = sSQL + " where Freight_Charge_Master.Continued=1 And upper(PrePaid_Collect)='" & UCase(IIf(chkPrepaidFN, "Prepaid", "Collect")) & "' And port_code like 'VNSGN' and  BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' And Charge.Charge_Code <> 'OF' and  Charge.Charge_Code <> 'ODB' AND CURRENCY.UPDATETIME=(SELECT MAX(CURRENCY.UPDATETIME)FROM CURRENCY WHERE CURRENCY =Freight_Charge_Master.CURRENCY ) "
        sSQL = sSQL & "Group by Container_Type,Freight_Charge_Master.CURRENCY,Quantity,Charge_Code,EXCHANGE "

        tblPrice = New DataTable
        tblPrice = ReadTable(sSQL)
        Return tblPrice

ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Function
    ''' <summary>
    ''' Fills dscont with the house bill's cargo lines and their containers. The Continued filter on
    ''' cargo_house sits in WHERE, so bills with no matching cargo line return no rows.
    ''' </summary>
    Public Sub QueryCargo()
        On Error GoTo ErrHandler
        Dim cnPOPIA As New SqlClient.SqlConnection(strconnDG)
        Dim dsPOPIA As New DataSet
        Dim sSQL As String

        sSQL = "Select * from (billoflading_house left join cargo_house on billoflading_house.blh_id=cargo_house.blh_id) left join container on cargo_house.ctn_id=container.ctn_id "
        sSQL = sSQL + "Where billoflading_house.blh_id= '" & Replace(gBillOutboundCredit, "'", "''") & "'"
        sSQL = sSQL & " And cargo_house.Continued=1 "
        dscont = ReadDataSet(sSQL)
        Me.Cursor = Cursors.Default
        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)

    End Sub
    ''' <summary>
    ''' Returns the exchange rate for a currency code; ordering by updatetime DESC and reading row 0
    ''' picks the newest rate. After an error it shows a message box and returns 0, the Double
    ''' default.
    ''' </summary>
    Public Function QueryCurr(ByVal curr As String) As Double
        Dim cncurr As SqlClient.SqlConnection = Nothing
        Try
            Dim dacurr As SqlClient.SqlDataAdapter
            cncurr = New SqlClient.SqlConnection(strconnDG)
            Dim cmCurr As SqlClient.SqlCommand
            Dim strCurr As String
            Dim u As Double
            cncurr.Open()
            strCurr = " select exchange "
            strCurr = strCurr & " From currency "
            strCurr = strCurr & " Where currency='" & Replace(curr, "'", "''") & "'"
            strCurr = strCurr & " Order By updatetime DESC"
            cmCurr = New SqlClient.SqlCommand(strCurr, cncurr)
            dacurr = New SqlClient.SqlDataAdapter(cmCurr)
            dscurr.Clear()
            dacurr.Fill(dscurr)
            ' Uses the most recent rate. If the currency has no row, Rows(0) throws and the
            ' message box shows the error.
            u = dscurr.Tables(0).Rows(0).Item("exchange")
            Return u
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            If Not IsNothing(cncurr) Then cncurr.Close()
        End Try
    End Function
    Public Sub QueryCustomer()
        On Error GoTo ErrHandler
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Builds the whole report: file check, header texts, data queries, totals, cargo and bill
    ''' details, page setup, then display. Any error jumps to the handler, which shows the message,
    ''' and the viewer is not updated.
    ''' </summary>
    Private Sub frmRptfreightNote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        Dim RpT As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim ReportName, ReportTitle As String
        ReportName = "ReportDebitCreditCus_angel"
        ReportTitle = Application.StartupPath & "\" & ReportName & ".rpt"
        Dim strSQL As String
        Dim txtinvoiceno As Object
        Dim cont As Integer
        Dim TXTINVOICEDATE As Object
        Dim sumsale As TextObject
        Dim loCont As TextObject
        Dim i As Integer
        Dim hawb, mawb, refrefno, carrier As Object
        Dim vessel As TextObject
        Dim txtPOL, txtPOD As TextObject
        Dim muller As TextObject
        Dim txtterms As Object
        Dim gCont As String
        Dim gsum As String
        ' The .rpt file must sit in the application startup folder; without it the form shows a
        ' message and stops before any query runs.
        If Not System.IO.File.Exists(ReportTitle) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & ReportTitle, "", 48)
            Exit Sub
        End If
        RpT.Load(ReportTitle)
        Dim TXTCOMPANY, add As TextObject
        TXTCOMPANY = RpT.ReportDefinition.ReportObjects("txttencongty")
        add = RpT.ReportDefinition.ReportObjects("txtdiachi")
        Dim dtcompany As New DataSet
        Dim dtaddress As New DataSet
        ' Company name and address come from the option table; if a row is missing, the field is
        ' blanked rather than keeping the design-time text.
        strSQL = "select * from [option] where optionname='NAME'"
        dtcompany = ReadDataSet(strSQL)
        If dtcompany.Tables(0).Rows.Count > 0 Then
            TXTCOMPANY.Text = dtcompany.Tables(0).Rows(0).Item("optionvalue").ToString
        Else : TXTCOMPANY.Text = ""
        End If
        strSQL = "select * from [option] where optionname='address'"
        dtaddress = ReadDataSet(strSQL)
        If dtaddress.Tables(0).Rows.Count > 0 Then
            add.Text = dtaddress.Tables(0).Rows(0).Item("optionvalue").ToString
        Else
            add.Text = ""
        End If
        Dim cuss As New DataSet
        Dim sSQLcus As String
        sSQLcus = "select * from customer where customer_id='" & Replace(gCusIdOutboundCredit, "'", "''") & "'"
        cuss = ReadDataSet(sSQLcus)
        ' The customer block, including the QueryaGENTtELfAX lookup, runs only when the customer
        ' exists; otherwise those report texts keep their design-time values.
        If cuss.Tables(0).Rows.Count > 0 Then
            muller = RpT.ReportDefinition.ReportObjects("MESSRS")
            muller.Text = cuss.Tables(0).Rows(0).Item("Company").ToString
            Dim ADDRE As TextObject
            ADDRE = RpT.ReportDefinition.ReportObjects("TXTADDRESS")
            ADDRE.Text = cuss.Tables(0).Rows(0).Item("ADDRESS").ToString
            Dim s As String = QueryaGENTtELfAX()
            Dim arrKetQua As String() = s.Split("$")
            Dim tel As TextObject
            tel = RpT.ReportDefinition.ReportObjects("txttel")
            tel.Text = "TEL : " + arrKetQua(0).Trim()
            Dim fax As TextObject
            fax = RpT.ReportDefinition.ReportObjects("txtfax")
            fax.Text = "FAX : " + arrKetQua(1).Trim()
            Dim taxcode As TextObject
            taxcode = RpT.ReportDefinition.ReportObjects("txttaxcode")
            taxcode.Text = "TAX CODE : " + arrKetQua(2).Trim()
            Dim atn As TextObject
            atn = RpT.ReportDefinition.ReportObjects("txtto")
            atn.Text = "ATTN : " + arrKetQua(3).Trim()
        End If
        ' Resets OtableFreight to exactly one empty table, which QueryFreight needs as Tables(0);
        ' doing this on each load also drops rows left from an earlier refresh.
        OtableFreight.Tables.Clear()
        OtableFreight.Tables.Add()
        QueryBill()
        QueryFreight()
        QueryCargo()
        ' Binding happens after QueryFreight so the report receives the freshly filled credit
        ' lines.
        RpT.SetDataSource(OtableFreight.Tables(0))

        txtterms = RpT.ReportDefinition.ReportObjects("txtterms")
        ' Reads row 0 only when QueryBill returned the house bill row.
        If Not IsNothing(otable) AndAlso otable.Rows.Count > 0 Then txtterms.Text = otable.Rows(0).Item("BL_CY_CFS_ITEM").ToString

        Dim dateprint As TextObject
        dateprint = RpT.ReportDefinition.ReportObjects("date")
        dateprint.Text = Getdate()
        Dim dsSumsale As New DataSet

        Dim txtsayusd As TextObject
        txtsayusd = RpT.ReportDefinition.ReportObjects("txtsayusd")

        Dim txtsayVND As TextObject
        txtsayVND = RpT.ReportDefinition.ReportObjects("txtsayVND")

        ' Totals the same credit lines as QueryFreight, one row per currency.
        strSQL = "select sum (pricecredit) as Sum, currency from handlingoutbound where bl_id='" + Replace(gBillOutboundCredit, "'", "''") + "' and checkprint=1 and continued=1 and pricedebit=0 and pricecredit<>0 and customerid ='" + Replace(gCusIdOutboundCredit, "'", "''") + "' group by currency "

        sumsale = RpT.ReportDefinition.ReportObjects("txtsumsale")
        dsSumsale = ReadDataSet(strSQL)

        ' With rows USD 100 and EUR 50, gsum grows to " (USD)  100.00;  (EUR)  50.00; ". The trim
        ' and the removal of the last character give "(USD)  100.00;  (EUR)  50.00". A USD total
        ' fills txtsayusd; each other currency overwrites txtsayVND, so the last one wins. With no
        ' rows, txtsumsale keeps its design-time text.
        If dsSumsale.Tables(0).Rows.Count > 0 Then
            For i = 0 To dsSumsale.Tables(0).Rows.Count - 1
                gsum += " (" & dsSumsale.Tables(0).Rows(i).Item("currency").ToString + ")  " + FormatNumber(dsSumsale.Tables(0).Rows(i).Item("sum").ToString, 2) + "; "
                If dsSumsale.Tables(0).Rows(i).Item("currency").ToString = "USD" Then
                    txtsayusd.Text = ENumberToWord(dsSumsale.Tables(0).Rows(i).Item("sum").ToString, dsSumsale.Tables(0).Rows(i).Item("currency").ToString)
                Else
                    'ONE HUNDRED THIRTY TWO AND 34/00
                    txtsayVND.Text = Convert.VNumberToWord(dsSumsale.Tables(0).Rows(i).Item("sum").ToString, dsSumsale.Tables(0).Rows(i).Item("currency").ToString)
                End If
            Next
            gsum = gsum.Trim
            sumsale.Text = gsum.Remove(gsum.Length - 1, 1)
        End If

        Dim dueto As Object
        dueto = RpT.ReportDefinition.ReportObjects("txtdueto")
        ' The due amount shows the same per-currency totals as txtsumsale.
        dueto.Text = sumsale.Text


        Dim type As TextObject
        type = RpT.ReportDefinition.ReportObjects("txttype")
        ' The type text is set just before the test, so the credit layout below is the one
        ' applied.
        type.Text = "TYPE CREDIT"
        If type.Text = "TYPE CREDIT" Then

            Dim pays As Object = RpT.ReportDefinition.ReportObjects("txtpay")
            ' muller is assigned only when the customer row was found above; without it the
            ' customer name is left blank.
            pays.Text = "Pay to Customer : " & If(muller Is Nothing, "", muller.Text)
            RpT.ReportDefinition.ReportObjects("pricecredit1").ObjectFormat.EnableSuppress = False
            RpT.ReportDefinition.ReportObjects("taxpricecredit1").ObjectFormat.EnableSuppress = False
            RpT.ReportDefinition.ReportObjects("pricedebit1").ObjectFormat.EnableSuppress = False
            RpT.ReportDefinition.ReportObjects("pricedebittruocthue1").ObjectFormat.EnableSuppress = True
            RpT.ReportDefinition.ReportObjects("pricecredittruocthue1").ObjectFormat.EnableSuppress = False

        Else
            RpT.ReportDefinition.ReportObjects("pricecredit1").ObjectFormat.EnableSuppress = True
            RpT.ReportDefinition.ReportObjects("taxpricedebit1").ObjectFormat.EnableSuppress = True
            RpT.ReportDefinition.ReportObjects("pricedebit1").ObjectFormat.EnableSuppress = False
            RpT.ReportDefinition.ReportObjects("pricedebittruocthue1").ObjectFormat.EnableSuppress = False
            RpT.ReportDefinition.ReportObjects("pricecredittruocthue1").ObjectFormat.EnableSuppress = True

        End If

        ' Each cargo row adds text like "2 PKGS; 500 KGS;  3.2 CBM ; " from AMOUNT, KIND, GROSS
        ' and ctn_CARGO_measurement. gCont starts as Nothing, which concatenation treats as empty.
        For cont = 0 To dscont.Tables(0).Rows.Count - 1
            gCont = gCont + dscont.Tables(0).Rows(cont).Item("AMOUNT").ToString + " " + dscont.Tables(0).Rows(cont).Item("KIND").ToString + "; " + dscont.Tables(0).Rows(cont).Item("GROSS").ToString + " KGS;  " + dscont.Tables(0).Rows(cont).Item("ctn_CARGO_measurement").ToString + " CBM ; "
        Next
        loCont = RpT.ReportDefinition.ReportObjects("txtcont")
        loCont.Text = gCont

        ' The invoice number and date come from the first credit line only; with no credit lines
        ' they keep their design-time text.
        If OtableFreight.Tables(0).Rows.Count > 0 Then

            txtinvoiceno = RpT.ReportDefinition.ReportObjects("TXTINVOICENO")
            txtinvoiceno.Text = OtableFreight.Tables(0).Rows(0).Item("no").ToString

            TXTINVOICEDATE = RpT.ReportDefinition.ReportObjects("TXTINVOICEDATE")
            TXTINVOICEDATE.Text = OtableFreight.Tables(0).Rows(0).Item("ngay").ToString

        End If
        If Not IsNothing(otable) AndAlso otable.Rows.Count > 0 Then
            mawb = RpT.ReportDefinition.ReportObjects("mawb")
            mawb.Text = otable.Rows(0).Item("blh_no").ToString
            hawb = RpT.ReportDefinition.ReportObjects("hawb")
            hawb.Text = otable.Rows(0).Item("NVOCC_MASTER_BL_NO").ToString
            refrefno = RpT.ReportDefinition.ReportObjects("TXTREFNO")
            refrefno.Text = otable.Rows(0).Item("fileno").ToString
            carrier = RpT.ReportDefinition.ReportObjects("TXTCARRIER")
            carrier.Text = otable.Rows(0).Item("shippingline").ToString
            vessel = RpT.ReportDefinition.ReportObjects("vessel")
            ' Strips the midnight time from the ETd text so a date-only value shows just the date;
            ' this depends on the date converting to text in that format.
            vessel.Text = otable.Rows(0).Item("carrier").ToString + " / " + otable.Rows(0).Item("Voyno").ToString + " / " + otable.Rows(0).Item("ETd").ToString.Replace("12:00:00 AM", "")
            txtPOL = RpT.ReportDefinition.ReportObjects("POL")
            txtPOL.Text = otable.Rows(0).Item("port_of_loading_name").ToString
            txtPOD = RpT.ReportDefinition.ReportObjects("POD")
            txtPOD.Text = otable.Rows(0).Item("port_of_discharge_name").ToString
        End If

        Dim gTronggiay As Double = 0
        Dim lines As Integer = 0

        Dim CLSP

        CLSP = RpT.PrintOptions.PageMargins

        ' Margins come from the global gTopM, gBottomM, gLeftM and gRightM and must be applied
        ' through ApplyPageMargins to take effect.
        CLSP.topMargin = gTopM
        CLSP.bottomMargin = gBottomM
        CLSP.leftMargin = gLeftM
        CLSP.rightMargin = gRightM
        RpT.PrintOptions.ApplyPageMargins(CLSP)
        ' Orientation follows the portrait menu item on the main form, and falls back to landscape
        ' when it is unchecked.
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            RpT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait

        Else
            RpT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
        End If

        RpT.Refresh()
        ShowReport(CrystalReportViewer1, RpT)
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refresh reruns the full load, so every query and report text is rebuilt from the current
    ''' global selections.
    ''' </summary>
    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        frmRptfreightNote_Load(sender, e)
    End Sub
End Class

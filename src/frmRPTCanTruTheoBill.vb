' Builds a debit and credit statement report for one house bill and one customer, and shows it in
' the form's Crystal Reports viewer. On load the form opens a .rpt file from the application
' folder and fills its header text objects from the option and customer tables. It then loads
' house bill, charge and container rows into form-level tables and writes USD and VND totals taken
' from handlingOutbound. The order on load matters: OtableFreight needs an empty table before
' QueryFreight fills it, and the later steps read otable and dscont, which QueryBill and
' QueryCargo fill. Refresh runs the whole load again.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Imports CrystalDecisions.CrystalReports


Public Class frmRPTCanTruTheoBill
  ''' <summary>
  ''' Filled by QueryBill with the voyage, port and file-number row of one house bill; the load
  ''' reads only Rows(0).
  ''' </summary>
  Dim otable As DataTable
  ''' <summary>
  ''' Filled by QueryPriceBill with PriceBillMaster charges and, when requested, FreightNoteOther
  ''' rows appended into the same table.
  ''' </summary>
  Dim OtablePrice As DataTable  ' another Charge
  ''' <summary>
  ''' Holds one table at index 0, which the load recreates empty, QueryFreight fills and the report
  ''' uses as its data source.
  ''' </summary>
  Dim OtableFreight As DataSet = New DataSet
  Dim dsSum As DataSet = New DataSet
  ''' <summary>
  ''' Replaced by QueryCargo; the load joins its container number and type rows into one text line.
  ''' </summary>
  Dim dscont As DataSet = New DataSet
  Dim DSsUMVND As DataSet = New DataSet
  Dim dscurr As DataSet = New DataSet

  Public mContainerOutboundNotifyId As String
  Public khachhang As String

  ''' <summary>
  ''' Reads prepaid charges for master bill gBillOfLadingRpt with POP VNSGN into OtablePrice. When
  ''' FreightnoteotherFN is set, it appends FreightNoteOther rows for gBillNoRpt into the same
  ''' table. The flag is reset afterwards, so the next call reads only PriceBillMaster unless a
  ''' caller sets the flag again.
  ''' </summary>
  Public Sub QueryPriceBill()
    On Error GoTo ErrorHandler
    Dim dt As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommand
    Dim dbconn As New SqlClient.SqlConnection(strconnDG)
    Dim ds As New DataSet
    Dim strQuery As String

    ' Type='' gives this result a Type column, so appended FreightNoteOther rows have a matching
    ' column to fill.
    strQuery = "Select Currency,UnitPrice,DebitPrice,Quantity,Charge_Code,Type='' From PriceBillMaster "
    strQuery &= " LEFT JOIN Charge On Charge.Charge_ID=PriceBillMaster.Charge_ID "
    ' Single quotes are doubled so the id stays inside the SQL string literal.
    strQuery &= "Where PriceBillMaster.BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' AND POP LIKE 'VNSGN' And PriceBillMaster.Continued=1 And PriceBillMaster.PrePaid_Collect='PREPAID'"
    cmd = New SqlClient.SqlCommand(strQuery, dbconn)
    dt = New SqlClient.SqlDataAdapter(cmd)
    Cursor = Cursors.WaitCursor
    dbconn.Open()
    ' Empties the previous table before OtablePrice is pointed at the newly filled one.
    If Not IsNothing(OtablePrice) Then OtablePrice.Clear()
    dt.Fill(ds, "PriceBill")
    OtablePrice = ds.Tables(0)

    If FreightnoteotherFN Then
      ' Fee is aliased to debitPrice so that Fill maps it onto the existing DebitPrice column by
      ' name; UnitPrice stays empty for these rows.
      strQuery = " Select Currency,Fee as debitPrice,Quantity,Charge_Code,Type "
      strQuery &= " From FreightNoteOther "
      strQuery &= " where Continued=1 And BL_NO='" & Replace(gBillNoRpt, "'", "''") & "' Order By Type DESC"

      cmd = New SqlClient.SqlCommand(strQuery, dbconn)
      dt = New SqlClient.SqlDataAdapter(cmd)

      dt.Fill(OtablePrice)
    End If

    FreightnoteotherFN = False


    dbconn.Close()
    Cursor = Cursors.Default
    Exit Sub
' On any error the connection is closed, the cursor is restored and the message is shown;
' OtablePrice keeps whatever it held at that point.
ErrorHandler:
    dbconn.Close()
    Cursor = Cursors.Default
    DisplayMessage(True, Err.Description, "", 48)
  End Sub

  ' goi lay du lieu voi DG
  Public Sub QueryBill()
    ' Reads the vessel, voyage, ETD, ports, destination and file number of house bill
    ' gBillInCantrutheobill into otable. The left join keeps the bill row even when it has no
    ' matching ContainerOutboundNotify, and those fields are then null.
    On Error GoTo ErrorHandler
    Dim dt As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommand
    Dim dbconn As New SqlClient.SqlConnection(strconnDG)
    Dim ds As New DataSet
    Dim strQuery As String

    strQuery = "Select BLh_NO,ContainerOutboundNotify.[fileno],ContainerOutboundNotify.carrier as VESSEL,ContainerOutboundNotify.VoyNo as VoyNo,ContainerOutboundNotify.ETD as ETD ,PORT_OF_DISCHARGE_NAME as POD,PORT_OF_LOADING_NAME as POL ,PLACE_OF_DESTINATION_NAME as Dest  "
    strQuery &= "from (BillOfLading_house LEFT JOIN ContainerOutboundNotify On BillOfLading_house.ContainerOutboundNotifyID=ContainerOutboundNotify.ContainerOutboundNotifyID)"
    strQuery &= "  "
    strQuery &= " "
    strQuery &= "Where BillOfLading_house.blh_id='" & Replace(gBillInCantrutheobill, "'", "''") & "' And BillOfLading_house.Continued=1"
    cmd = New SqlClient.SqlCommand(strQuery, dbconn)
    dt = New SqlClient.SqlDataAdapter(cmd)
    Cursor = Cursors.WaitCursor
    dbconn.Open()

    ' Clears the old table so a refresh does not show stale rows if the fill below fails.
    If Not IsNothing(otable) Then otable.Clear()
    dt.Fill(ds, "CargoDesc")
    otable = ds.Tables(0)
    dbconn.Close()
    Cursor = Cursors.Default
    Exit Sub
ErrorHandler:
    dbconn.Close()
    DisplayMessage(True, Err.Description, "", 48)
  End Sub
  ' get TEL,FAX,TAXCODE,ATTN on Customer table
  Public Function QueryaGENTtELfAX() As String
    ' Returns tel, fax, taxcode and attn of the customer joined by "$", so the load can split the
    ' result into exactly four parts. "$$$" on no match or on error still splits into four empty
    ' strings. The LIKE '%name%' match takes the first row returned when several company names
    ' contain the value.
    On Error GoTo ErrorHandler
    Dim dsTelFax As DataSet = New DataSet
    Dim strSQL As String
    strSQL = " select TEL,FAX,TAXCODE,ATTN FROM customer where company like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%'"
    dsTelFax = ReadDataSet(strSQL)
    If dsTelFax.Tables(0).Rows.Count > 0 Then
      Return dsTelFax.Tables(0).Rows(0)("tel").ToString & "$" & _
        dsTelFax.Tables(0).Rows(0)("fax").ToString & _
        "$" & dsTelFax.Tables(0).Rows(0)("taxcode").ToString & "$" & _
        dsTelFax.Tables(0).Rows(0)("attn").ToString
    Else
      Return "$$$"
    End If
ErrorHandler:
    DisplayMessage(True, Err.Description, "", 48)
    Return "$$$"
  End Function
  Public Function QueryBankAC() As String
  End Function
  ' get Freight

  Public Sub QueryFreight()
    ' Fills OtableFreight.Tables(0) with handlingOutbound charges for the house bill that are
    ' marked for printing and continued, where the agency name contains the customer value,
    ' ordered by currency. OtableFreight must already hold a table at index 0; otherwise Tables(0)
    ' raises an error and the handler shows it.
    On Error GoTo ErrorHandler
    Dim dt As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommand
    Dim dbconn As New SqlClient.SqlConnection(strconnDG)
    Dim ds As New DataSet
    Dim strQuery As String


    ' Charge codes are shown with their remarks in brackets: code THC with null remarks becomes
    ' "THC()", with remarks "20DC" it becomes "THC(20DC)".
    strQuery = "select handlingOutboundID, Bl_ID, Mf_Filing_Type, AgencyName, Charge_Code + '('+isnull(remarks,'') +')' as charge_code , CheckPrint, priceDebit, priceCredit, Currency, Tax, show, Remarks, "
    strQuery &= " foragency, thanhtoan, chungtu, NgayThanhtoan, SoPTPC, continued, editable, approve, userid, updatetime "
    strQuery &= " from handlingOutbound   "
    strQuery &= " where bl_id='" & Replace(gBillInCantrutheobill, "'", "''") & "' and checkprint=1 and continued=1  and agencyname like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%' order by currency "


    cmd = New SqlClient.SqlCommand(strQuery, dbconn)
    dt = New SqlClient.SqlDataAdapter(cmd)
    dbconn.Open()

    ' Clearing before Fill keeps a repeated call from appending the same rows twice.
    If Not IsNothing(OtableFreight.Tables(0)) Then OtableFreight.Tables(0).Clear()
    dt.Fill(OtableFreight.Tables(0))

    dbconn.Close()

    Exit Sub
ErrorHandler:
    dbconn.Close()
    DisplayMessage(True, Err.Description, "", 48)
  End Sub
  ''' <summary>
  ''' Counts the continued house bills under master bill gBillOfLadingRpt. On error the message is
  ''' shown and the function returns its default 0.
  ''' </summary>
  Public Function QuantityOfHouse() As Integer
    Dim i As Integer
    Dim strSQL As String
    Dim otable As DataTable
    Try
      strSQL = "select count (*) as slh from billoflading_house "
      strSQL &= " where BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' and continued=1 "
      otable = New DataTable
      otable = ReadTable(strSQL)
      If otable.Rows.Count = 0 Then
        QuantityOfHouse = 0
      Else
        ' i is never assigned, so it is 0 and the count is read from the single result row.
        QuantityOfHouse = CInt(otable.Rows(i).Item("slh").ToString)
      End If

    Catch e As Exception
      DisplayMessage(True, Err.Description, "", 48)
    End Try

  End Function
  ' method add charge code in port 

  Public Function QueryPrice() As DataTable
    ' Returns the charges of master bill gBillOfLadingRpt payable at port VNSGN, either prepaid or
    ' collect depending on chkPrepaidFN, excluding codes OF and ODB. Amounts are converted with
    ' the EXCHANGE of the currency's latest CURRENCY row. Example: unitpricesale 10, EXCHANGE 2
    ' and Quantity 3 give Amount 20 and Total 60. On error it returns Nothing.
    On Error GoTo ErrorHandler
    Dim dbconn As New SqlClient.SqlConnection(strconnDG)
    Dim ds As New DataSet
    Dim strQuery As String

    strQuery = "select Container_Type,Freight_Charge_Master.CURRENCY,  EXCHANGE ,sum(unitpricesale*EXCHANGE) as Amount,Sum(Quantity*unitpricesale*EXCHANGE) as Total,QUANTITY as Unit ,Charge_Code "
    strQuery &= " from ((Freight_Charge_Master LEFT JOIN Charge On Charge.CHARGE_ID=Freight_Charge_Master.CHARGE_ID) INNER JOIN CURRENCY ON Freight_Charge_Master.CURRENCY=CURRENCY.CURRENCY ) inner join port on Freight_Charge_Master.payable_at_id=port.port_id "

    strQuery = strQuery & " where Freight_Charge_Master.Continued=1 And upper(PrePaid_Collect)='" & UCase(IIf(chkPrepaidFN, "Prepaid", "Collect")) & "' And port_code like 'VNSGN' and " & _
               " BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' And Charge.Charge_Code <> 'OF' and  Charge.Charge_Code <> 'ODB' AND CURRENCY.UPDATETIME=(SELECT MAX(CURRENCY.UPDATETIME)FROM CURRENCY WHERE CURRENCY =Freight_Charge_Master.CURRENCY ) "
    strQuery = strQuery & "Group by Container_Type,Freight_Charge_Master.CURRENCY,Quantity,Charge_Code,EXCHANGE "

    QueryPrice = ReadTable(strQuery)
    Exit Function
ErrorHandler:
    DisplayMessage(True, Err.Description, "", 48)
  End Function
  Public Sub QueryCargo()
    ' Replaces dscont with the container number and type of each cargo line in the house bill. The
    ' filter on cargo_house.Continued drops bills that have no cargo rows, even though the join is
    ' a left join.
    On Error GoTo ErrorHandler
    Dim dbconn As New SqlClient.SqlConnection(strconnDG)
    Dim ds As New DataSet
    Dim strQuery As String

    strQuery = "Select container_no,container_type from (billoflading_house left join cargo_house on billoflading_house.blh_id=cargo_house.blh_id) left join container on cargo_house.ctn_id=container.ctn_id Where billoflading_house.blh_id= '" & Replace(gBillInCantrutheobill, "'", "''") & "'"
    strQuery &= " And cargo_house.Continued=1 "
    dscont = ReadDataSet(strQuery)


    Cursor = Cursors.Default
    Exit Sub
ErrorHandler:
    DisplayMessage(True, Err.Description, "", 48)
  End Sub

  ''' <summary>
  ''' Returns the EXCHANGE value of one currency. The local dscurr hides the form field of the same
  ''' name. With no matching row, Rows(0) raises an error, a message box is shown and the function
  ''' returns 0. The connection is closed in Finally on every path.
  ''' </summary>
  Public Function QueryCurr(ByVal curr As String) As Double
    Dim dbconn2 As SqlClient.SqlConnection
    Dim dscurr As DataSet
    Dim strQuery As String
    Dim dbcmd As SqlClient.SqlCommand
    Dim dt As SqlClient.SqlDataAdapter
    Try
      dbconn2 = New SqlClient.SqlConnection(strconnDG)
      dbconn2.Open()
      strQuery = " select exchange "
      strQuery &= " From currency "
      strQuery &= " Where currency='" & Replace(curr, "'", "''") & "'"
      dscurr = New DataSet
      dbcmd = New SqlClient.SqlCommand(strQuery, dbconn2)
      dt = New SqlClient.SqlDataAdapter(dbcmd)
      dt.Fill(dscurr)
      Return CDbl(dscurr.Tables(0).Rows(0)("exchange"))
    Catch ex As Exception
      MsgBox(Err.Description)
    Finally
      If Not IsNothing(dbconn2) Then dbconn2.Close()
    End Try
  End Function

  Public Sub QueryCustomer()
    On Error GoTo ErrorHandler

    Exit Sub
ErrorHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
  End Sub

  ''' <summary>
  ''' Builds and shows the whole report. It also runs on Refresh, so every step recomputes from the
  ''' database and no earlier total is carried over.
  ''' </summary>
  Private Sub frmRptfreightNote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    On Error GoTo ErrorHandler

    Dim Rpt1 As New ReportDocument
    Dim ReportName As String = "ReportDebitCreditCantrutheobill"
    ' The .rpt file must sit next to the executable; if it is missing, the user is told and
    ' nothing else loads.
    Dim p As String = Application.StartupPath & "\" & ReportName & ".rpt"
    If IO.File.Exists(p) = False Then
      DisplayMessage(True, "Không có file Report:" & vbCrLf & p, "", 48)
      Exit Sub
    End If
    Rpt1.Load(p)
    Dim txttencongty As TextObject = Rpt1.ReportDefinition.ReportObjects("txttencongty")
    Dim txtdiachi As TextObject = Rpt1.ReportDefinition.ReportObjects("txtdiachi")
    Dim dsten As New DataSet
    Dim dsdiachi As New DataSet
    Dim str As String
    Dim att() As String

    ' Company name and address come from the option table; a missing option leaves the header
    ' blank.
    str = "select * from [option] where optionname='NAME'"
    dsten = ReadDataSet(str)
    If dsten.Tables(0).Rows.Count > 0 Then
      txttencongty.Text = dsten.Tables(0).Rows(0)("optionvalue").ToString
    Else
      txttencongty.Text = ""
    End If

    str = "select * from [option] where optionname='address'"
    dsdiachi = ReadDataSet(str)
    If dsdiachi.Tables(0).Rows.Count > 0 Then
      txtdiachi.Text = dsdiachi.Tables(0).Rows(0)("optionvalue").ToString
    Else
      txtdiachi.Text = ""
    End If


    Dim MESSRS As TextObject = Rpt1.ReportDefinition.ReportObjects("MESSRS")

    MESSRS.Text = gCusIdInCantruTheoBill

    Dim s As String
    s = QueryaGENTtELfAX()
    ' QueryaGENTtELfAX always returns at least three "$" separators, so indexes 0 to 3 exist.
    att = s.Split("$"c)
    Dim txttel As TextObject = Rpt1.ReportDefinition.ReportObjects("txttel")
    txttel.Text = att(0).Trim
    Dim txtfax As TextObject = Rpt1.ReportDefinition.ReportObjects("txtfax")
    txtfax.Text = att(1).Trim
    Dim txttaxcode As TextObject = Rpt1.ReportDefinition.ReportObjects("txttaxcode")
    txttaxcode.Text = att(2).Trim
    Dim txtto As TextObject = Rpt1.ReportDefinition.ReportObjects("txtto")
    txtto.Text = att(3).Trim


    ' Resets the data set to a single empty table, which QueryFreight expects at index 0.
    OtableFreight.Tables.Clear()
    OtableFreight.Tables.Add()

    ' These three calls must run before the data source is set and before otable and dscont are
    ' read below.
    QueryBill() 'lay thng tin tu planning
    QueryFreight()  'Lay charge trong table handling out bound
    QueryCargo()


    Rpt1.SetDataSource(OtableFreight.Tables(0))

    'Fill data for lal
    Dim date1 As TextObject = Rpt1.ReportDefinition.ReportObjects("date")
    date1.Text = getdate()

    Dim dssumcredit As DataSet = New DataSet
    str = "select sum (pricecredit) as Sum, currency,show from handlingOutbound where bl_id='" & Replace(gBillInCantrutheobill, "'", "''") & "' and checkprint=1 and continued=1 and pricecredit<>0 and pricedebit=0 and agencyname like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%' group by currency,show "
    dssumcredit = ReadDataSet(str)
    Dim dssumconvertdebitVND As DataSet = New DataSet
    Dim dssumconvertcreditVND As DataSet = New DataSet
    Dim dssumconvertcreditVND1 As DataSet = New DataSet
    Dim dssumconvertdebitVND1 As DataSet = New DataSet

    Dim i As Integer
    Dim sumdebitUSD As Double
    Dim sumdebitVND As Double
    Dim sumcreditUSD As Double
    Dim sumcreditVND As Double
    sumdebitUSD = 0
    sumdebitVND = 0
    sumcreditUSD = 0
    sumcreditVND = 0

    ' Each total query groups by currency and show, so one currency can return several rows; the
    ' loop adds them up. Example: USD debit rows of 100 and 50 give sumdebitUSD 150. A row counts
    ' as debit only when pricecredit is 0, and as credit only when pricedebit is 0, so a row with
    ' both set is in neither total.
    str = "select sum (pricedebit) as Sum, currency,show from handlingOutbound where bl_id='" & Replace(gBillInCantrutheobill, "'", "''") & "' and checkprint=1 and continued=1 and pricecredit=0 and pricedebit<>0 and agencyname like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%' and currency='USD' group by currency,show "
    dssumconvertdebitVND = ReadDataSet(str)
    If dssumconvertdebitVND.Tables(0).Rows.Count > 0 Then
      For i = 0 To dssumconvertdebitVND.Tables(0).Rows.Count - 1
        sumdebitUSD = sumdebitUSD + CDbl(dssumconvertdebitVND.Tables(0).Rows(i)("sum").ToString)
      Next
    End If


    str = "select sum (pricedebit) as Sum, currency,show from handlingOutbound where bl_id='" & Replace(gBillInCantrutheobill, "'", "''") & "' and checkprint=1 and continued=1 and pricecredit=0 and pricedebit<>0 and agencyname like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%' and currency='VND' group by currency,show "
    dssumconvertdebitVND1 = ReadDataSet(str)
    If dssumconvertdebitVND1.Tables(0).Rows.Count > 0 Then
      For i = 0 To dssumconvertdebitVND1.Tables(0).Rows.Count - 1
        sumdebitVND = sumdebitVND + CDbl(dssumconvertdebitVND1.Tables(0).Rows(i)("sum").ToString)
      Next
    End If

    str = "select sum (pricecredit) as Sum, currency,show from handlingOutbound where bl_id='" & Replace(gBillInCantrutheobill, "'", "''") & "' and checkprint=1 and continued=1 and pricecredit<>0 and pricedebit=0 and agencyname like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%' and currency='USD' group by currency,show "
    dssumconvertcreditVND = ReadDataSet(str)
    If dssumconvertcreditVND.Tables(0).Rows.Count > 0 Then
      For i = 0 To dssumconvertcreditVND.Tables(0).Rows.Count - 1
        sumcreditUSD = sumcreditUSD + CDbl(dssumconvertcreditVND.Tables(0).Rows(i)("sum").ToString)
      Next
    End If

    str = "select sum (pricecredit) as Sum, currency,show from handlingOutbound where bl_id='" & Replace(gBillInCantrutheobill, "'", "''") & "' and checkprint=1 and continued=1 and pricecredit<>0 and pricedebit=0 and agencyname like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%' and currency='VND' group by currency,show "
    dssumconvertcreditVND1 = ReadDataSet(str)
    If dssumconvertcreditVND1.Tables(0).Rows.Count > 0 Then
      For i = 0 To dssumconvertcreditVND1.Tables(0).Rows.Count - 1


        sumcreditVND = sumcreditVND + CDbl(dssumconvertcreditVND1.Tables(0).Rows(i)("sum").ToString)
      Next
    End If

    Dim txtsumdebitUSD As TextObject = Rpt1.ReportDefinition.ReportObjects("txtsumdebitusd")
    txtsumdebitUSD.Text = FormatNumber(sumdebitUSD, 2) + " USD"
    Dim txtsumdebitVND As TextObject = Rpt1.ReportDefinition.ReportObjects("txtsumdebitvnd")
    txtsumdebitVND.Text = FormatNumber(sumdebitVND, 2) + " VND"


    Dim txtsumcerditUSD As TextObject = Rpt1.ReportDefinition.ReportObjects("txtsumcreditusd")
    txtsumcerditUSD.Text = FormatNumber(sumcreditUSD, 2) + " USD"
    Dim txtsumcerditVND As TextObject = Rpt1.ReportDefinition.ReportObjects("txtsumcreditvnd")
    txtsumcerditVND.Text = FormatNumber(sumcreditVND, 2) + " VND"

    Dim txttotalUSD As TextObject = Rpt1.ReportDefinition.ReportObjects("txttotalUSD")
    ' This text is replaced just below by the Credit or Due wording.
    txttotalUSD.Text = FormatNumber(sumdebitUSD - sumcreditUSD, 2) + " USD"

    ' A negative balance is shown as a credit with its absolute value: debit 150 and credit 200
    ' give " Credit : 50.00 USD".
    If sumdebitUSD - sumcreditUSD < 0 Then
      txttotalUSD.Text = " Credit : " & FormatNumber(Math.Abs(sumdebitUSD - sumcreditUSD), 2) & " USD"
    Else
      txttotalUSD.Text = " Due to Company name : " & FormatNumber(Math.Abs(sumdebitUSD - sumcreditUSD), 2) & " USD"
    End If


    Dim txttotalVND As TextObject = Rpt1.ReportDefinition.ReportObjects("txttotalvnd")
    txttotalVND.Text = FormatNumber(sumdebitVND - sumcreditVND, 2) + " VND"

    If sumdebitVND - sumcreditVND < 0 Then
      txttotalVND.Text = " Credit : " & FormatNumber(Math.Abs(sumdebitVND - sumcreditVND), 2) & " VND"
    Else
      txttotalVND.Text = " Due to Company name : " & FormatNumber(Math.Abs(sumdebitVND - sumcreditVND), 2) & " VND"
    End If

    ' A zero balance hides the total line completely instead of printing a zero amount.
    If (sumdebitUSD - sumcreditUSD = 0) Then
      Rpt1.ReportDefinition.ReportObjects("txttotalUSD").ObjectFormat.EnableSuppress = True
    End If
    If (sumdebitVND - sumcreditVND = 0) Then
      Rpt1.ReportDefinition.ReportObjects("txttotalVND").ObjectFormat.EnableSuppress = True
    End If

    Dim txttitle As TextObject = Rpt1.ReportDefinition.ReportObjects("txttitle")

    Dim listcont As String
    ' Each container becomes "number/type;" appended in row order; when QueryCargo found nothing,
    ' the text stays empty.
    For i = 0 To dscont.Tables(0).Rows.Count - 1
      listcont = listcont & dscont.Tables(0).Rows(i)("container_no").ToString & "/" & dscont.Tables(0).Rows(i)("container_type").ToString & ";"
    Next
    Dim txtcont As TextObject = Rpt1.ReportDefinition.ReportObjects("txtcont")
    txtcont.Text = listcont
    ' THONG TIN FILE


    Dim dsdoibenno As DataSet = New DataSet
    ' Only the show column of this result is used, and it fills the BL_NO text.
    str = "select sum (pricecredit) as Sum, currency,show from handlingOutbound where bl_id='" & Replace(gBillInCantrutheobill, "'", "''") & "' and checkprint=1 and continued=1 and pricecredit=0 and pricedebit<>0 and agencyname like N'%" & Replace(gCusIdInCantruTheoBill, "'", "''") & "%' group by currency,show "
    dsdoibenno = ReadDataSet(str)
    ' The voyage and port header is filled only when QueryBill found the house bill row.
    If otable.Rows.Count > 0 Then
      Dim txtBL_no As TextObject = Rpt1.ReportDefinition.ReportObjects("BL_NO")
      ' Each loop pass overwrites BL_NO, so the show value of the last row wins.
      For i = 0 To dsdoibenno.Tables(0).Rows.Count - 1
        If dsdoibenno.Tables(0).Rows(i)("show").ToString <> "" Then
          txtBL_no.Text = dsdoibenno.Tables(0).Rows(i)("show").ToString
        Else
          txtBL_no.Text = ""
        End If
      Next

      Dim txtvessel As TextObject = Rpt1.ReportDefinition.ReportObjects("vessel")
      txtvessel.Text = otable.Rows(0)("vessel").ToString & " / " & otable.Rows(0)("VoyNo").ToString & " / " & _
      otable.Rows(0)("ETD").ToString.Replace("12:00:00 AM", "")

      Dim txtPOL As TextObject = Rpt1.ReportDefinition.ReportObjects("POL")
      txtPOL.Text = otable.Rows(0)("POL").ToString
      Dim txtPOD As TextObject = Rpt1.ReportDefinition.ReportObjects("POD")
      txtPOD.Text = otable.Rows(0)("POD").ToString

      Dim txtDest As TextObject = Rpt1.ReportDefinition.ReportObjects("Dest")
      txtDest.Text = otable.Rows(0)("DEST").ToString
      Dim txtfile As TextObject = Rpt1.ReportDefinition.ReportObjects("txtfile")
      txtfile.Text = otable.Rows(0)("fileno").ToString
    End If
    Dim z As Double
    z = 0
    Dim j As Integer
    j = 0


    Dim margin As Object
    ' Margins come from global settings and are applied to the report before it is shown.
    margin = Rpt1.PrintOptions.PageMargins

    margin.topMargin = gTopM
    margin.bottomMargin = gBottomM
    margin.leftMargin = gLeftM
    margin.rightMargin = gRightM

    Rpt1.PrintOptions.ApplyPageMargins(margin)
    ' Orientation follows the Portrait menu check on the main form.
    If frmMain.mnuReportOrientationPortrait.Checked Then
      Rpt1.PrintOptions.PaperOrientation = PaperOrientation.Portrait
    Else
      Rpt1.PrintOptions.PaperOrientation = PaperOrientation.Landscape
    End If

    Rpt1.Refresh()

    ShowReport(Me.CrystalReportViewer1, Rpt1)
    Me.CrystalReportViewer1.Refresh()
    Me.CrystalReportViewer1.Show()

    Exit Sub
ErrorHandler:
    ' The report is closed and disposed only when the viewer is not already holding it as its
    ' source.
    If Not Rpt1 Is Me.CrystalReportViewer1.ReportSource Then Rpt1.Close() : Rpt1.Dispose()
    DisplayMessage(True, Err.Description, "", 48)
  End Sub


  Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

  End Sub

  Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
    ' Refresh runs the full load again, so the report, header fields and totals are rebuilt from
    ' current data.
    frmRptfreightNote_Load(sender, e)
  End Sub

  Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

  End Sub
End Class

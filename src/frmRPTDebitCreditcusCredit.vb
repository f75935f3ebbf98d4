' Builds and shows a credit note for one customer. On load it reads a Crystal Reports template
' from the application folder and fills its header text from the option and customer tables. It
' then binds the customer's credit-only handlingOutbound lines as the data source and writes
' totals, containers and voyage details into named text objects. The query methods store results
' in form fields that the load handler reads afterwards, so QueryBill must run before otable is
' read and QueryCargo before dscont is read. The queries take their keys from shared globals such
' as gBillInCredit and gCusIdInCredit. The chkALL box on frmHandlingOutbound widens the filter
' from one house bill to every bill of the same filing type.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports System.Data.SqlClient

Public Class frmRPTDebitCreditcusCredit
    ''' <summary>
    ''' Header row of the current house bill, set by QueryBill; the load handler reads row 0 for
    ''' vessel, ports and file number.
    ''' </summary>
    Private otable As DataTable
    Private OtablePrice As DataTable
    ''' <summary>
    ''' The load handler creates this set's first table before QueryFreight fills it, and that same
    ''' table object is then bound as the report's data source.
    ''' </summary>
    Private OtableFreight As New DataSet
    Private dsSum As New DataSet
    ''' <summary>
    ''' Container rows for the house bill, replaced on each QueryCargo call and joined into the
    ''' container text by the load handler.
    ''' </summary>
    Private dscont As New DataSet
    Private DSsUMVND As New DataSet
    ''' <summary>
    ''' Shared buffer for QueryCurr, cleared on every call so only the latest currency's rows
    ''' remain.
    ''' </summary>
    Private dscurr As New DataSet
    Public mContainerOutboundNotifyId As String
    Public khachhang As String
    ''' <summary>
    ''' Loads the prepaid PriceBillMaster lines of gBillOfLadingRpt for port VNSGN into OtablePrice.
    ''' When FreightnoteotherFN is set, it also appends the FreightNoteOther rows of gBillNoRpt to
    ''' the same table.
    ''' </summary>
    Public Sub QueryPriceBill()
        On Error GoTo Err
        Dim cnnPriceBill As SqlConnection = New SqlConnection(strconnDG)
        Dim dadPriceBill As SqlDataAdapter
        Dim dstPriceBill As DataSet = New DataSet
        Dim sqlPriceBill As String
        Dim cmd As SqlCommand
        ' Type='' adds an empty Type column to the first result so the FreightNoteOther rows,
        ' which carry a real Type, fit the same table.
        sqlPriceBill = "Select Currency,UnitPrice,DebitPrice,Quantity,Charge_Code,Type='' From PriceBillMaster "
        sqlPriceBill += " LEFT JOIN Charge On Charge.Charge_ID=PriceBillMaster.Charge_ID "
        ' Replace doubles any single quote so the bill id stays inside the SQL literal; LIKE
        ' 'VNSGN' has no wildcard, so it matches that port code exactly.
        sqlPriceBill = sqlPriceBill & "Where PriceBillMaster.BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' AND POP LIKE 'VNSGN' And PriceBillMaster.Continued=1 And PriceBillMaster.PrePaid_Collect='PREPAID'"
        cmd = New SqlCommand(sqlPriceBill, cnnPriceBill)
        dadPriceBill = New SqlDataAdapter(cmd)
        Me.Cursor = Cursors.WaitCursor
        cnnPriceBill.Open()
        ' Clears the previous table's rows before the reference is replaced below.
        If Not IsNothing(OtablePrice) Then OtablePrice.Clear()
        dadPriceBill.Fill(dstPriceBill, "PriceBill")
        OtablePrice = dstPriceBill.Tables(0)
        If FreightnoteotherFN = True Then
            sqlPriceBill = " Select Currency,Fee as debitPrice,Quantity,Charge_Code,Type "
            sqlPriceBill += " From FreightNoteOther "
            sqlPriceBill = sqlPriceBill & " where Continued=1 And BL_NO='" & Replace(gBillNoRpt, "'", "''") & "' Order By Type DESC"
            cmd = New SqlCommand(sqlPriceBill, cnnPriceBill)
            dadPriceBill = New SqlDataAdapter(cmd)
            ' Fill appends these rows to the table that already holds the PriceBillMaster rows;
            ' Fee is aliased to debitPrice to line up with that column, and columns this query
            ' lacks, such as UnitPrice, stay empty in the added rows.
            dadPriceBill.Fill(OtablePrice)
        End If
        ' The flag is reset only on success, because an error jumps straight to Err and leaves it
        ' set for the next call.
        FreightnoteotherFN = False
        cnnPriceBill.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
' Closes the connection and restores the cursor before showing the error, so a failed query does
' not leave the wait cursor on.
Err:
        If cnnPriceBill IsNot Nothing Then cnnPriceBill.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' Reads the house bill gBillInCredit with its outbound notify record (file number, vessel,
    ''' voyage, ETD and port names) into otable. The LEFT JOIN keeps the bill even when no notify
    ''' record matches, and those columns are then null.
    ''' </summary>
    Public Sub QueryBill()
        On Error GoTo Err
        Dim cnnBill As SqlConnection = New SqlConnection(strconnDG)
        Dim dadBill As SqlDataAdapter
        Dim dsBill As DataSet = New DataSet
        Dim sqlBill As String
        Dim cmd As SqlCommand
        sqlBill = "Select BLh_NO,ContainerOutboundNotify.[fileno],ContainerOutboundNotify.carrier as VESSEL,ContainerOutboundNotify.VoyNo as VoyNo,ContainerOutboundNotify.ETD as ETD ,PORT_OF_DISCHARGE_NAME as POD,PORT_OF_LOADING_NAME as POL ,PLACE_OF_DESTINATION_NAME as Dest  "
        sqlBill += "from (BillOfLading_house LEFT JOIN ContainerOutboundNotify On BillOfLading_house.ContainerOutboundNotifyID=ContainerOutboundNotify.ContainerOutboundNotifyID)"
        sqlBill += "  "
        sqlBill += " "
        sqlBill = sqlBill & "Where BillOfLading_house.blh_id='" & Replace(gBillInCredit, "'", "''") & "' And BillOfLading_house.Continued=1"
        cmd = New SqlCommand(sqlBill, cnnBill)
        dadBill = New SqlDataAdapter(cmd)
        Me.Cursor = Cursors.WaitCursor
        cnnBill.Open()
        If Not IsNothing(otable) Then otable.Clear()
        dadBill.Fill(dsBill, "CargoDesc")
        otable = dsBill.Tables(0)
        cnnBill.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
Err:
        If cnnBill IsNot Nothing Then cnnBill.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' Returns tel, fax, tax code and attention of the first customer whose company contains
    ''' gCusIdInCredit, joined by "$", for example "111$222$333$Ann". The no-match and error paths
    ''' return "$$$", so the caller's Split always gets four parts to index.
    ''' </summary>
    Public Function QueryaGENTtELfAX() As String
        On Error GoTo Err
        Dim DStel As DataSet = New DataSet
        Dim SQLtel$ = " select TEL,FAX,TAXCODE,ATTN FROM customer where company like N'%" & Replace(gCusIdInCredit, "'", "''") & "%'"
        DStel = ReadDataSet(SQLtel)
        If DStel.Tables(0).Rows.Count > 0 Then
            QueryaGENTtELfAX$ = DStel.Tables(0).Rows(0)("tel").ToString() + "$" + DStel.Tables(0).Rows(0)("fax").ToString() + "$" + DStel.Tables(0).Rows(0)("taxcode").ToString() + "$" + DStel.Tables(0).Rows(0)("attn").ToString()
        Else
            QueryaGENTtELfAX$ = "$" + "$" + "$"
        End If
        Exit Function
Err:
        DisplayMessage(True, Err.Description, "", 48)
        QueryaGENTtELfAX$ = "$" + "$" + "$"
    End Function

    Public Function QueryBankAC() As String

    End Function

    ''' <summary>
    ''' Selects credit-only lines for the customer: checkprint=1, continued=1, pricedebit zero and
    ''' pricecredit non-zero. With chkALL the lines come from every bill sharing this bill's filing
    ''' type, otherwise from gBillInCredit alone. They are sorted by currency and then by largest
    ''' credit, and loaded into the existing OtableFreight.Tables(0).
    ''' </summary>
    Public Sub QueryFreight()
        On Error GoTo Err
        Dim cnnFreight As SqlConnection = New SqlConnection(strconnDG)
        Dim dadFreight As SqlDataAdapter
        Dim dsFreight As DataSet = New DataSet
        Dim sqlFreight As String
        Dim cmd As SqlCommand
        Dim ds As DataSet = New DataSet
        ' The filing type is looked up first because the chkALL branch filters by it instead of by
        ' bill id.
        Dim sql$ = "select mf_filing_type from billoflading_house where blh_id='" & Replace(gBillInCredit, "'", "''") & "' and continued=1 "
        ds = ReadDataSet(sql)
        Dim _filing$ = ""
        If ds.Tables(0).Rows.Count > 0 Then
            _filing$ = ds.Tables(0).Rows(0)("mf_filing_type").ToString()
        End If
        If frmHandlingOutbound.chkALL.Checked = True Then
            sqlFreight = "select * "
            sqlFreight += " from handlingOutbound   "
            sqlFreight += " where mf_filing_type='" & Replace(_filing, "'", "''") & "' and checkprint=1 and continued=1 and pricedebit=0 and pricecredit<>0 and agencyname = N'" & Replace(gCusIdInCredit, "'", "''") & "' order by currency,pricecredit desc "
        Else
            sqlFreight = "select * "
            sqlFreight += " from handlingOutbound   "
            sqlFreight += " where bl_id='" & Replace(gBillInCredit, "'", "''") & "' and checkprint=1 and continued=1 and pricedebit=0 and pricecredit<>0 and agencyname = N'" & Replace(gCusIdInCredit, "'", "''") & "' order by currency,pricecredit desc"
        End If

        cmd = New SqlCommand(sqlFreight, cnnFreight)
        dadFreight = New SqlDataAdapter(cmd)
        cnnFreight.Open()
        ' Tables(0) must already exist, and the load handler adds it just before calling here;
        ' clearing keeps the bound table object and drops only its old rows.
        If Not IsNothing(OtableFreight.Tables(0)) Then OtableFreight.Tables(0).Clear()
        dadFreight.Fill(OtableFreight.Tables(0))
        cnnFreight.Close()
        Exit Sub
Err:
        If cnnFreight IsNot Nothing Then cnnFreight.Close()
        DisplayMessage(True, Err.Description, "", 48)

    End Sub
    ''' <summary>
    ''' Counts live house bills under gBillOfLadingRpt; COUNT(*) always yields one row, and its text
    ''' is converted to Integer on assignment. On an exception the message is shown and the function
    ''' returns its default 0.
    ''' </summary>
    Public Function QuantityOfHouse() As Integer
        Dim i%
        Try
            Dim sql$ = "select count (*) as slh from billoflading_house "
            sql = sql & " where BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' and continued=1 "
            Dim dt As DataTable = New DataTable
            dt = ReadTable(sql)
            If dt.Rows.Count = 0 Then
                QuantityOfHouse% = 0
                Exit Function
            Else
                QuantityOfHouse% = dt.Rows(i)("slh").ToString()
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function


    ''' <summary>
    ''' Returns totals per container type, currency, quantity and charge code for the prepaid or
    ''' collect charges of gBillOfLadingRpt payable at VNSGN, chosen by chkPrepaidFN, with the OF
    ''' and ODB codes left out. Each currency uses the exchange rate from its latest UPDATETIME row.
    ''' For one row with unit price 50, quantity 2 and rate 1, Amount is 50 and Total is 100.
    ''' </summary>
    Public Function QueryPrice() As DataTable
        On Error GoTo Err
        Dim cnnPrice As SqlConnection = New SqlConnection(strconnDG)
        Dim dstPrice As DataSet = New DataSet
        Dim sqlPrice As String
        sqlPrice = "select Container_Type,Freight_Charge_Master.CURRENCY,  EXCHANGE ,sum(unitpricesale*EXCHANGE) as Amount,Sum(Quantity*unitpricesale*EXCHANGE) as Total,QUANTITY as Unit ,Charge_Code "
        sqlPrice += " from ((Freight_Charge_Master LEFT JOIN Charge On Charge.CHARGE_ID=Freight_Charge_Master.CHARGE_ID) INNER JOIN CURRENCY ON Freight_Charge_Master.CURRENCY=CURRENCY.CURRENCY ) inner join port on Freight_Charge_Master.payable_at_id=port.port_id "
        sqlPrice = sqlPrice & " where Freight_Charge_Master.Continued=1 And upper(PrePaid_Collect)='" & UCase(IIf(chkPrepaidFN, "Prepaid", "Collect"))
        sqlPrice = sqlPrice & "' And port_code like 'VNSGN' and  BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' And Charge.Charge_Code <> 'OF' and  Charge.Charge_Code <> 'ODB' AND CURRENCY.UPDATETIME=(SELECT MAX(CURRENCY.UPDATETIME)FROM CURRENCY WHERE CURRENCY =Freight_Charge_Master.CURRENCY ) "
        sqlPrice += "Group by Container_Type,Freight_Charge_Master.CURRENCY,Quantity,Charge_Code,EXCHANGE "
        Dim dt As DataTable
        dt = New DataTable
        dt = ReadTable(sqlPrice)
        Return dt
' On error the message is shown and the function returns Nothing.
Err:
        DisplayMessage(True, Err.Description, "", 48)
    End Function
    ''' <summary>
    ''' Replaces dscont with container number, type and gross weight for the house bill. The
    ''' cargo_house.Continued=1 condition drops rows that have no cargo, so the first LEFT JOIN
    ''' behaves like an inner join.
    ''' </summary>
    Public Sub QueryCargo()
        On Error GoTo Err
        Dim cnnCargo As SqlConnection = New SqlConnection(strconnDG)
        Dim adrCargo As SqlDataAdapter
        Dim dsCargo As DataSet = New DataSet
        Dim sSql As String
        sSql = "Select container_no,container_type,Gross from (billoflading_house left join cargo_house on billoflading_house.blh_id=cargo_house.blh_id) left join container on cargo_house.ctn_id=container.ctn_id Where billoflading_house.blh_id= '" & Replace(gBillInCredit, "'", "''") & "'"
        sSql = sSql & " And cargo_house.Continued=1 "
        dscont = ReadDataSet(sSql)
        Me.Cursor = Cursors.Default
        Exit Sub
Err:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' Returns the exchange value from the first currency row matching curr. When there is no row,
    ''' Rows(0) throws, the message is shown and the result stays 0. Finally closes the connection
    ''' on both paths.
    ''' </summary>
    Public Function QueryCurr(ByVal curr As String) As Double
        Dim cnncurr As SqlConnection = Nothing
        Try
            cnncurr = New SqlConnection(strconnDG)
            Dim dadcurr As SqlDataAdapter
            Dim cmdcurr As SqlCommand
            cnncurr.Open()
            Dim SqlStringcurr$ = " select exchange "
            SqlStringcurr$ += " From currency "
            SqlStringcurr$ = SqlStringcurr$ & " Where currency='" & Replace(curr, "'", "''") & "'"
            cmdcurr = New SqlCommand(SqlStringcurr, cnncurr)
            dadcurr = New SqlDataAdapter(cmdcurr)
            dscurr.Clear()
            dadcurr.Fill(dscurr)
            QueryCurr = dscurr.Tables(0).Rows(0)("exchange")
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            If cnncurr IsNot Nothing Then cnncurr.Close()
        End Try
    End Function
    Public Sub QueryCustomer()
        On Error GoTo Err
        Exit Sub
Err:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Builds the whole report. Each named text object must exist in the template, or Item throws
    ''' and the Err handler shows the message.
    ''' </summary>
    Private Sub frmRptfreightNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error GoTo Err
        Dim Rpt As New ReportDocument
        Dim RptName As String = "ReportDebitCreditCus"
        Dim RPTFileName As String = Application.StartupPath & "\" & RptName & ".rpt"
        ' Stops before any query runs when the .rpt template is not beside the executable.
        If Not File.Exists(RPTFileName) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & RPTFileName, "", 48)
            Exit Sub
        End If
        Rpt.Load(RPTFileName)
        Dim txtname As TextObject = Rpt.ReportDefinition.ReportObjects.Item("txttencongty")
        Dim txtdiachi As TextObject = Rpt.ReportDefinition.ReportObjects.Item("txtdiachi")
        Dim dsname As DataSet = New DataSet
        Dim dsdiachi As DataSet = New DataSet
        Dim Sqlname$ = "select * from [option] where optionname='NAME'"
        dsname = ReadDataSet(Sqlname)
        If dsname.Tables(0).Rows.Count > 0 Then
            txtname.Text = dsname.Tables(0).Rows(0)("optionvalue").ToString()
        Else
            txtname.Text = ""
        End If
        Sqlname$ = "select * from [option] where optionname='address'"
        dsdiachi = ReadDataSet(Sqlname)
        If dsdiachi.Tables(0).Rows.Count > 0 Then
            txtdiachi.Text = dsdiachi.Tables(0).Rows(0)("optionvalue").ToString()
        Else
            txtdiachi.Text = ""
        End If

        Dim txtAttnCus As TextObject
        txtAttnCus = Rpt.ReportDefinition.ReportObjects.Item("MESSRS")
        txtAttnCus.Text = gCusIdInCredit
        Dim values As String()
        ' The four values are tel, fax, tax code and attention, in the order QueryaGENTtELfAX
        ' joins them.
        Dim cusInfor$ = QueryaGENTtELfAX()
        values = cusInfor.Split("$")
        Dim txttel As TextObject
        txttel = Rpt.ReportDefinition.ReportObjects.Item("txttel")
        txttel.Text = values(0).Trim
        Dim txtfax As TextObject
        txtfax = Rpt.ReportDefinition.ReportObjects.Item("txtfax")
        txtfax.Text = values(1).Trim
        Dim txttaxcode As TextObject
        txttaxcode = Rpt.ReportDefinition.ReportObjects.Item("txttaxcode")
        txttaxcode.Text = values(2).Trim
        Dim txtto As TextObject
        txtto = Rpt.ReportDefinition.ReportObjects.Item("txtto")
        txtto.Text = values(3).Trim
        ' Resets the freight set to one fresh, empty table; this must happen before QueryFreight,
        ' which fills Tables(0).
        OtableFreight.Tables.Clear()
        OtableFreight.Tables.Add()
        ' QueryBill fills otable and QueryCargo fills dscont, and both are read further down, so
        ' these calls must stay above those reads.
        QueryBill()
        QueryFreight()
        QueryCargo()
        ' The report's detail rows come from the credit lines QueryFreight just loaded.
        Rpt.SetDataSource(OtableFreight.Tables(0))
        Dim txtd As TextObject
        txtd = Rpt.ReportDefinition.ReportObjects.Item("date")
        txtd.Text = getdate()

        Dim DStexten1 As DataSet = New DataSet
        Dim DSchondongtien As DataSet = New DataSet
        Dim Tien2$
        Dim SqlTongso$

        Dim filing$
        Dim ds As DataSet = New DataSet
        ' Repeats the filing type lookup because QueryFreight keeps its value local; it is needed
        ' here for the totals filter and the BL_NO text.
        Dim sql$ = "select mf_filing_type from billoflading_house where blh_id='" & Replace(gBillInCredit, "'", "''") & "' and continued=1 "
        ds = ReadDataSet(sql)
        If ds.Tables(0).Rows.Count > 0 Then
            filing$ = ds.Tables(0).Rows(0)("mf_filing_type").ToString()
        End If
        ' Uses the same filter as QueryFreight so the per-currency totals match the detail rows.
        If frmHandlingOutbound.chkALL.Checked = True Then
            SqlTongso = "select sum (pricecredit) as Sum, currency from handlingOutbound where mf_filing_type='" & Replace(filing, "'", "''") & "' and checkprint=1 and continued=1 and pricecredit<>0 and pricedebit=0 and agencyname = N'" & Replace(gCusIdInCredit, "'", "''") & "' group by currency "
        Else
            SqlTongso = "select sum (pricecredit) as Sum, currency from handlingOutbound where bl_id='" & Replace(gBillInCredit, "'", "''") & "' and checkprint=1 and continued=1 and pricecredit<>0 and pricedebit=0 and agencyname = N'" & Replace(gCusIdInCredit, "'", "''") & "' group by currency "
        End If

        Dim txtsayusd As TextObject
        txtsayusd = Rpt.ReportDefinition.ReportObjects.Item("txtsayusd")
        Dim txtsayVND As TextObject
        txtsayVND = Rpt.ReportDefinition.ReportObjects.Item("txtsayVND")
        Dim txtSumSale As TextObject
        txtSumSale = Rpt.ReportDefinition.ReportObjects.Item("txtsumsale")
        DStexten1 = ReadDataSet(SqlTongso)
        If DStexten1.Tables(0).Rows.Count > 0 Then
            ' Each currency adds "amount (CUR) ; " with two decimals; for example, rows of 1500
            ' USD and 2000000 VND give "1,500.00 (USD) ; 2,000,000.00 (VND) ; ". USD is spelled
            ' out in English and any other currency in Vietnamese, so with several non-USD
            ' currencies the last one's words remain.
            For iTong As Integer = 0 To DStexten1.Tables(0).Rows.Count - 1
                Tien2$ += FormatNumber(DStexten1.Tables(0).Rows(iTong)("sum").ToString(), 2) & " (" & DStexten1.Tables(0).Rows(iTong)("currency").ToString() & ") ; "
                'Lấy tổng số tiền bằng chữ
                If DStexten1.Tables(0).Rows(iTong)("currency").ToString() = "USD" Then
                    txtsayusd.Text = ENumberToWord(DStexten1.Tables(0).Rows(iTong)("sum").ToString(), DStexten1.Tables(0).Rows(iTong)("currency").ToString())
                Else
                    txtsayVND.Text = VNumberToWord(DStexten1.Tables(0).Rows(iTong)("sum").ToString(), DStexten1.Tables(0).Rows(iTong)("currency").ToString())
                End If
            Next
            ' Trim removes the trailing space first, so that Remove then drops the final ";"
            ' rather than the space.
            Tien2$ = Tien2$.Trim
            txtSumSale.Text = Tien2$.Remove(Tien2$.Length - 1, 1)
        End If
        Dim txttitle As TextObject
        txttitle = Rpt.ReportDefinition.ReportObjects.Item("txttitle")
        txttitle.Text = "CREDIT NOTE"
        ' For CREDIT NOTE the credit price and credit remarks fields are shown and the debit ones
        ' hidden; the other branch does the reverse.
        If txttitle.Text = "CREDIT NOTE" Then
            Rpt.ReportDefinition.ReportObjects("pricedebit1").ObjectFormat.EnableSuppress = True
            Rpt.ReportDefinition.ReportObjects("remarks1").ObjectFormat.EnableSuppress = True
            Rpt.ReportDefinition.ReportObjects("pricecredit1").ObjectFormat.EnableSuppress = False
            Rpt.ReportDefinition.ReportObjects("remarkscredit1").ObjectFormat.EnableSuppress = False
        Else
            Rpt.ReportDefinition.ReportObjects("pricedebit1").ObjectFormat.EnableSuppress = False
            Rpt.ReportDefinition.ReportObjects("remarks1").ObjectFormat.EnableSuppress = False
            Rpt.ReportDefinition.ReportObjects("pricecredit1").ObjectFormat.EnableSuppress = True
            Rpt.ReportDefinition.ReportObjects("remarkscredit1").ObjectFormat.EnableSuppress = True
        End If
        Dim _cont$
        ' Each container adds text such as "CONT1 / 20GP (15000 KGS );", with no separator beyond
        ' the semicolon.
        For pdebit As Integer = 0 To dscont.Tables(0).Rows.Count - 1
            _cont$ += dscont.Tables(0).Rows(pdebit)("container_no").ToString() & " / " & dscont.Tables(0).Rows(pdebit)("container_type").ToString() & " (" & dscont.Tables(0).Rows(pdebit)("gross").ToString() & " KGS );"
        Next
        Dim txtcont As TextObject
        txtcont = Rpt.ReportDefinition.ReportObjects.Item("txtcont")
        txtcont.Text = _cont$

        ' This query filters by bl_id whatever chkALL says and groups by show; because the loop
        ' below overwrites BL_NO, the text from the last row is what remains.
        SqlTongso = "select sum (pricecredit) as Sum, currency,show from handlingOutbound where bl_id='" & Replace(gBillInCredit, "'", "''") & "' and checkprint=1 and continued=1 and pricecredit<>0 and pricedebit=0 and agencyname = N'" & Replace(gCusIdInCredit, "'", "''") & "' group by currency,show "
        DSchondongtien = ReadDataSet(SqlTongso)
        If otable IsNot Nothing AndAlso otable.Rows.Count > 0 Then
            Dim txtbl_no As TextObject
            txtbl_no = Rpt.ReportDefinition.ReportObjects.Item("BL_NO")
            For ibl As Integer = 0 To DSchondongtien.Tables(0).Rows.Count - 1
                If DSchondongtien.Tables(0).Rows(ibl)("show").ToString() <> "" Then
                    ' With chkALL only the filing type is printed; otherwise the show value is
                    ' printed with the filing type in brackets.
                    If frmHandlingOutbound.chkALL.Checked = True Then
                        txtbl_no.Text = filing$
                    Else
                        txtbl_no.Text = DSchondongtien.Tables(0).Rows(ibl)("show").ToString() & " (" & filing$ & ")"
                    End If
                Else
                    txtbl_no.Text = ""
                End If

            Next

            Dim TxtVessel As TextObject
            TxtVessel = Rpt.ReportDefinition.ReportObjects.Item("vessel")
            ' Vessel, voyage and ETD are joined with " / ", and a midnight time text is stripped
            ' from the ETD string when present.
            TxtVessel.Text = otable.Rows(0)("vessel").ToString() & " / " & otable.Rows(0)("VoyNo").ToString() & " / " & otable.Rows(0)("ETD").ToString.Replace("12:00:00 AM", "")

            Dim txtPOL As TextObject
            txtPOL = Rpt.ReportDefinition.ReportObjects.Item("POL")
            txtPOL.Text = otable.Rows(0)("POL").ToString()

            Dim txtPOD As TextObject
            txtPOD = Rpt.ReportDefinition.ReportObjects.Item("POD")
            txtPOD.Text = otable.Rows(0)("POD").ToString()

            Dim txtDest As TextObject
            txtDest = Rpt.ReportDefinition.ReportObjects.Item("Dest")
            txtDest.Text = otable.Rows(0)("DEST").ToString()

            Dim txtfile As TextObject
            txtfile = Rpt.ReportDefinition.ReportObjects.Item("txtfile")
            txtfile.Text = otable.Rows(0)("fileno").ToString()
        End If
        Dim SumDes As Double = 0
        Dim SumSTT As Integer = 0
        Dim objPageMargins
        ' Page margins come from the global settings and take effect only once ApplyPageMargins is
        ' called.
        objPageMargins = Rpt.PrintOptions.PageMargins
        With objPageMargins
            .topMargin = gTopM
            .bottomMargin = gBottomM
            .leftMargin = gLeftM
            .rightMargin = gRightM
        End With
        Rpt.PrintOptions.ApplyPageMargins(objPageMargins)
        ' Orientation follows the check state of the main form's portrait menu item.
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            Rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            Rpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        ' Refreshes the report after all text and data are set, then hands it to the viewer.
        Rpt.Refresh()
        ShowReport(CrystalReportViewer1, Rpt)
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
Err:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Reruns the full load, so every query runs again and the report is rebuilt from current data.
    ''' </summary>
    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        frmRptfreightNote_Load(sender, e)
    End Sub
End Class

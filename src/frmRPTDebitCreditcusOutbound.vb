' Builds and shows a debit note for one outbound house bill of lading and one customer in a
' Crystal Reports viewer. On load, the form first fills header text from the option and customer
' tables. It then queries the house bill into otable, the printable handling charges into
' OtableFreight (the report's data source) and the cargo lines into dscont. From these it writes
' derived text such as per-currency totals, amounts in words and a cargo summary. The bill,
' customer and optional single charge code come from gBillOutBoundDebit, gCusIdOutboundDebit and
' gIndebit1, which are set outside this class, and the refresh button reruns the whole load.
Imports CrystalDecisions.Shared.TableLogOnInfos
Imports CrystalDecisions.Shared.ConnectionInfo
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Windows.Forms
Imports excel = Microsoft.Office.Interop.Excel       '//  add Microsoft Excel 11.0 Object Library on Project References
Imports vb = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO

Public Class frmRPTDebitCreditcusOutbound
    ''' <summary>
    ''' House bill row(s) filled by QueryBill; the load handler reads only row 0 for terms, bill
    ''' numbers, carrier, vessel and ports.
    ''' </summary>
    Dim otable As DataTable
    Dim OtablePrice As DataTable
    ''' <summary>
    ''' Its Tables(0) must exist before QueryFreight or QueryFreight1 runs; the load handler clears
    ''' and re-adds that table, the queries fill it, and it is bound as the report data source.
    ''' </summary>
    Dim OtableFreight As New DataSet
    Dim dsSum As New DataSet
    ''' <summary>
    ''' Replaced wholesale by QueryCargo; each row adds one segment to the cargo summary text.
    ''' </summary>
    Dim dscont As New DataSet
    Dim DSsUMVND As New DataSet
    ''' <summary>
    ''' Shared by QueryCurr, which clears it before each fill so rates from earlier calls don't
    ''' linger.
    ''' </summary>
    Dim dscurr As New DataSet
    Public mContainerOutboundNotifyId As String
    Public khachhang As String
    ''' <summary>
    ''' Loads prepaid price-bill lines for gBillOfLadingRpt with POP matching VNSGN into
    ''' OtablePrice. The blank Type column lets the optional second query append its rows into the
    ''' same table, where the adapter matches columns by name and leaves UnitPrice empty for the
    ''' appended rows.
    ''' </summary>
    Public Sub QueryPriceBill()
        On Error GoTo Err_Renamed
        Dim sSQL As String
        Dim cn As New SqlConnection(strconnDG)
        Dim Ora_Com As SqlCommand
        Dim adp As SqlDataAdapter
        Dim ds2 As New DataSet
        sSQL = "Select Currency,UnitPrice,DebitPrice,Quantity,Charge_Code,Type='' From PriceBillMaster "
        sSQL = sSQL & " LEFT JOIN Charge On Charge.Charge_ID=PriceBillMaster.Charge_ID "
        sSQL = sSQL & "Where PriceBillMaster.BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' AND POP LIKE 'VNSGN' And PriceBillMaster.Continued=1 And PriceBillMaster.PrePaid_Collect='PREPAID'"
        Ora_Com = New SqlCommand(sSQL, cn)
        adp = New SqlDataAdapter(Ora_Com)
        Me.Cursor = Cursors.WaitCursor
        cn.Open()
        ' The old table is emptied before the reference moves to the new one, so any code still
        ' holding the previous table sees it empty rather than stale.
        If Not IsNothing(OtablePrice) Then
            OtablePrice.Clear()
        End If
        adp.Fill(ds2, "PriceBill")
        OtablePrice = ds2.Tables(0)
        ' FreightNoteOther fees are appended only while the flag is set; the flag is reset just
        ' below, so a later call without it being set again returns price-bill lines alone.
        If FreightnoteotherFN = True Then
            sSQL = " Select Currency,Fee as debitPrice,Quantity,Charge_Code,Type "
            sSQL = sSQL & " From FreightNoteOther "
            sSQL = sSQL & " where Continued=1 And BL_NO='" & Replace(gBillNoRpt, "'", "''") & "' Order By Type DESC"
            Ora_Com = New SqlCommand(sSQL, cn)
            adp = New SqlDataAdapter(Ora_Com)
            adp.Fill(OtablePrice)
        End If
        FreightnoteotherFN = False
        Me.Cursor = Cursors.Default
        cn.Close()
        Exit Sub
' Closes the connection and restores the cursor so a failed query leaves neither open; OtablePrice
' may keep whatever was filled before the error.
Err_Renamed:
        cn.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, , MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Reads the continued house bill gBillOutBoundDebit joined to its outbound notify record into
    ''' otable, which later supplies the bill number, master bill, file number, carrier, vessel, ETD
    ''' and ports.
    ''' </summary>
    Public Sub QueryBill()
        On Error GoTo Err_Renamed
        Dim sSQL As String
        Dim cn As New SqlConnection(strconnDG)
        Dim Ora_Com As SqlCommand
        Dim adp As SqlDataAdapter
        Dim ds2 As New DataSet
        sSQL = "Select *  "

        sSQL = sSQL & "from billoflading_house left join  containeroutboundnotify on billoflading_house.containeroutboundnotifyid=containeroutboundnotify.containeroutboundnotifyid "
        sSQL = sSQL & "Where billoflading_house.blh_id='" & Replace(gBillOutBoundDebit, "'", "''") & "' And billoflading_house.Continued=1"
        Ora_Com = New SqlCommand(sSQL, cn)
        adp = New SqlDataAdapter(Ora_Com)
        Me.Cursor = Cursors.WaitCursor
        cn.Open()
        If Not IsNothing(otable) Then
            otable.Clear()
        End If
        adp.Fill(ds2, "CargoDesc")
        otable = ds2.Tables(0)
        Me.Cursor = Cursors.Default
        cn.Close()
        Exit Sub
Err_Renamed:
        cn.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, , MsgBoxStyle.Exclamation)
    End Sub
    ''' <summary>
    ''' Returns tel, fax, tax code and attention for gCusIdOutboundDebit joined by "$", in that
    ''' order. With no customer row, and after an error, it returns "$$$". Either way, Split("$") in
    ''' the load handler gets four parts, so indexes 0 to 3 exist.
    ''' </summary>
    Public Function QueryaGENTtELfAX() As String
        On Error GoTo Err_Renamed
        Dim sSQL As String
        Dim ds As New DataSet
        sSQL = " select ADDRESS,TEL,FAX,TAXCODE,ATTN FROM customer where customer_id = '" & Replace(gCusIdOutboundDebit, "'", "''") & "'"
        ds = ReadDataSet(sSQL)
        If ds.Tables(0).Rows.Count > 0 Then
            Return ds.Tables(0).Rows(0).Item("tel").ToString & "$" & ds.Tables(0).Rows(0).Item("fax").ToString & "$" & ds.Tables(0).Rows(0).Item("taxcode").ToString & "$" & ds.Tables(0).Rows(0).Item("attn").ToString
        Else
            Return "$$$"
        End If
Err_Renamed:
        DisplayMessage(True, Err.Description, , MsgBoxStyle.Exclamation)
        Return "$$$"
    End Function

    Public Function QueryBankAC() As String
    End Function
    ''' <summary>
    ''' Fills OtableFreight.Tables(0) with the customer's debit-only lines on the bill: printable,
    ''' continued, non-zero debit and zero credit, ordered by stt then currency. The aliased charge
    ''' name is listed before *, so it takes the column name charge_code ahead of the raw code
    ''' columns.
    ''' </summary>
    Public Sub QueryFreight()
        On Error GoTo Err_Renamed
        Dim sSQL As String
        Dim cn As New SqlConnection(strconnDG)
        Dim Ora_Com As SqlCommand
        Dim adp As SqlDataAdapter
        Dim ds2 As New DataSet
        sSQL = "select charge.charge as charge_code,* "
        sSQL = sSQL & " from handlingOutbound left join charge on handlingOutbound.charge_code=charge.charge_code "
        sSQL = sSQL & " where bl_id='" & Replace(gBillOutBoundDebit, "'", "''") & "' and checkprint=1 and handlingOutbound.continued=1 and pricedebit<>0 and pricecredit=0 and customerid ='" & Replace(gCusIdOutboundDebit, "'", "''") & "' order by stt,currency "
        Ora_Com = New SqlCommand(sSQL, cn)
        adp = New SqlDataAdapter(Ora_Com)
        cn.Open()
        ' Clearing before the fill keeps a rerun from adding the same charges twice.
        If Not IsNothing(OtableFreight.Tables(0)) Then
            OtableFreight.Tables(0).Clear()
        End If
        adp.Fill(OtableFreight.Tables(0))
        cn.Close()
        Exit Sub
Err_Renamed:
        cn.Close()
        DisplayMessage(True, Err.Description, , MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Same filter and ordering as QueryFreight, narrowed to the single charge code in gIndebit1.
    ''' </summary>
    Public Sub QueryFreight1()
        On Error GoTo Err_Renamed
        Dim sSQL As String
        Dim cn As New SqlConnection(strconnDG)
        Dim Ora_Com As SqlCommand
        Dim adp As SqlDataAdapter
        Dim ds2 As New DataSet
        sSQL = "select charge.charge as charge_code,* "
        sSQL = sSQL & " from handlingOutbound left join charge on handlingOutbound.charge_code=charge.charge_code "
        sSQL = sSQL & " where bl_id='" & Replace(gBillOutBoundDebit, "'", "''") & "' and checkprint=1 and handlingOutbound.continued=1 and pricedebit<>0 and pricecredit=0 and customerid ='" & Replace(gCusIdOutboundDebit, "'", "''") & "' and handlingOutbound.charge_code= '" & Replace(gIndebit1, "'", "''") & "' order by stt,currency "
        Ora_Com = New SqlCommand(sSQL, cn)
        adp = New SqlDataAdapter(Ora_Com)
        cn.Open()
        If Not IsNothing(OtableFreight.Tables(0)) Then
            OtableFreight.Tables(0).Clear()
        End If
        adp.Fill(OtableFreight.Tables(0))
        cn.Close()
        Exit Sub
Err_Renamed:
        cn.Close()
        DisplayMessage(True, Err.Description, , MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Counts continued house bills under master gBillOfLadingRpt. A COUNT query returns one row,
    ''' so i (zero) reads that row, and the string is converted to Integer on return. After a
    ''' failure the message is shown and the function ends with the Integer default, 0.
    ''' </summary>
    Public Function QuantityOfHouse() As Integer
        Try
            Dim i As Integer
            Dim sSql As String
            sSql = "select count (*) as slh from billoflading_house "
            sSql = sSql & " where BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' and continued=1 "
            Dim Dt As New DataTable
            Dt = ReadTable(sSql)
            If Dt.Rows.Count = 0 Then
                Return 0
            Else
                Return Dt.Rows(i).Item("slh").ToString
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, , MsgBoxStyle.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Groups prepaid or collect freight charges (per chkPrepaidFN) for gBillOfLadingRpt, payable
    ''' at port VNSGN and excluding OF and ODB. The correlated subquery keeps only the newest
    ''' CURRENCY row by UPDATETIME for each currency. For example, two lines at 100 USD, quantity 2
    ''' and exchange 23000 give Amount 4,600,000 and Total 9,200,000.
    ''' </summary>
    Public Function QueryPrice() As DataTable
        On Error GoTo Err_Renamed
        Dim sSQL As String
        Dim cn As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim dt As DataTable
        sSQL = "select Container_Type,Freight_Charge_Master.CURRENCY, " & _
     " EXCHANGE ,sum(unitpricesale*EXCHANGE) as Amount,Sum(Quantity*unitpricesale*EXCHANGE) as Total,QUANTITY as Unit ,Charge_Code "
        sSQL = sSQL & " from ((Freight_Charge_Master LEFT JOIN Charge On Charge.CHARGE_ID=Freight_Charge_Master.CHARGE_ID) INNER JOIN CURRENCY ON Freight_Charge_Master.CURRENCY=CURRENCY.CURRENCY ) inner join port on Freight_Charge_Master.payable_at_id=port.port_id " & _
     " where Freight_Charge_Master.Continued=1 And upper(PrePaid_Collect)='" & UCase(IIf(chkPrepaidFN = True, "Prepaid", "Collect")) & "' And port_code like 'VNSGN' and " & _
     " BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' And Charge.Charge_Code <> 'OF' and  Charge.Charge_Code <> 'ODB' AND CURRENCY.UPDATETIME=(SELECT MAX(CURRENCY.UPDATETIME)FROM CURRENCY WHERE CURRENCY =Freight_Charge_Master.CURRENCY ) "
        sSQL = sSQL & "Group by Container_Type,Freight_Charge_Master.CURRENCY,Quantity,Charge_Code,EXCHANGE "
        dt = New DataTable
        dt = ReadTable(sSQL)
        Return dt
' Reached only on error; after the message the function returns Nothing.
Err_Renamed:
        DisplayMessage(True, Err.Description, , MsgBoxStyle.Exclamation)
    End Function
    ''' <summary>
    ''' Loads house bill, cargo and container rows for gBillOutBoundDebit into dscont. Filtering on
    ''' cargo_house.Continued in the WHERE clause drops house bills that have no cargo rows, even
    ''' with the left join.
    ''' </summary>
    Public Sub QueryCargo()
        On Error GoTo Err_Renamed
        Dim cn As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim sSQL As String
        sSQL = "Select * from (billoflading_house left join cargo_house on billoflading_house.blh_id=cargo_house.blh_id) left join container on cargo_house.ctn_id=container.ctn_id Where billoflading_house.blh_id= '" & Replace(gBillOutBoundDebit, "'", "''") & "'"
        sSQL = sSQL & " And cargo_house.Continued=1 "
        dscont = ReadDataSet(sSQL)
        Me.Cursor = Cursors.Default
        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, , MsgBoxStyle.Exclamation)
    End Sub
    ''' <summary>
    ''' Returns the exchange column of the first row for the currency, with no ordering by
    ''' UPDATETIME. An unknown currency makes Rows(0) throw; the catch shows the message and the
    ''' function returns 0, and Finally closes the connection on every path.
    ''' </summary>
    Public Function QueryCurr(ByVal curr As String) As Double
        Dim cn As SqlConnection = Nothing
        Try
            cn = New SqlConnection(strconnDG)
            cn.Open()
            Dim sSQL As String
            sSQL = " select exchange "
            sSQL = sSQL & " From currency "
            sSQL = sSQL & " Where currency='" & Replace(curr, "'", "''") & "'"
            Dim ora_com As SqlCommand
            ora_com = New SqlCommand(sSQL, cn)
            Dim adp As New SqlDataAdapter(ora_com)
            dscurr.Clear()
            adp.Fill(dscurr)
            Return dscurr.Tables(0).Rows(0).Item("exchange")
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Function
    Public Sub QueryCustomer()
        On Error GoTo Err_Renamed
        Exit Sub
Err_Renamed:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Order matters here. Header text is set first. OtableFreight is then reset before the charge
    ''' query, and the data source is bound after the fill. Totals, cargo text and bill fields are
    ''' written before Refresh and ShowReport display the report.
    ''' </summary>
    Private Sub frmRptfreightNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err_Renamed
        Dim rpt As New ReportDocument
        Dim rptPath As String = "ReportDebitCreditCus_angel"
        Dim reportpathfn As String = Application.StartupPath & "\" & rptPath & ".rpt"
        Dim k As String
        ' The report file must sit in the application startup folder; if it is missing, a message
        ' with the full path is shown and the viewer stays empty.
        If Not System.IO.File.Exists(reportpathfn) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & reportpathfn, , MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        rpt.Load(reportpathfn)
        Dim ltencty As CrystalDecisions.CrystalReports.Engine.TextObject = CType(rpt.ReportDefinition.ReportObjects.Item("txttencongty"), TextObject)
        Dim ldiachity As CrystalDecisions.CrystalReports.Engine.TextObject = CType(rpt.ReportDefinition.ReportObjects.Item("txtdiachi"), TextObject)
        Dim sqlstr As String
        Dim ds As New DataSet
        Dim ds1 As New DataSet
        ' Company name and address come from the option table rows NAME and address; when a row is
        ' absent the text object is blanked rather than left with its design text.
        sqlstr = "select * from [option] where optionname='NAME'"
        ds = ReadDataSet(sqlstr)
        If ds.Tables(0).Rows.Count > 0 Then
            ltencty.Text = ds.Tables(0).Rows(0).Item("optionvalue").ToString
        Else
            ltencty.Text = ""
        End If
        sqlstr = "select * from [option] where optionname='address'"
        ds1 = ReadDataSet(sqlstr)
        If ds1.Tables(0).Rows.Count > 0 Then
            ldiachity.Text = ds1.Tables(0).Rows(0).Item("optionvalue").ToString
        Else
            ldiachity.Text = ""
        End If
        Dim dsCus As New DataSet
        Dim strcustom As String
        strcustom = "select * from customer where customer_id='" & Replace(gCusIdOutboundDebit, "'", "''") & "'"
        dsCus = ReadDataSet(strcustom)
        ' Customer header fields are written only when the customer row exists; otherwise they
        ' keep their design-time text.
        If dsCus.Tables(0).Rows.Count > 0 Then
            Dim txtmesser As CrystalDecisions.CrystalReports.Engine.TextObject
            txtmesser = CType(rpt.ReportDefinition.ReportObjects.Item("MESSRS"), TextObject)
            txtmesser.Text = dsCus.Tables(0).Rows(0).Item("Company").ToString
            Dim txtaddress As CrystalDecisions.CrystalReports.Engine.TextObject
            txtaddress = CType(rpt.ReportDefinition.ReportObjects.Item("TXTADDRESS"), TextObject)
            txtaddress.Text = dsCus.Tables(0).Rows(0).Item("ADDRESS").ToString
            Dim For_Attn_Tel_Fax_taxcodeStr As String
            For_Attn_Tel_Fax_taxcodeStr = QueryaGENTtELfAX()
            ' Parts 0 to 3 are tel, fax, tax code and attention, matching the order built by
            ' QueryaGENTtELfAX.
            Dim For_Attn_Tel_Fax_taxcode() As String = For_Attn_Tel_Fax_taxcodeStr.Split("$")
            Dim txttel As CrystalDecisions.CrystalReports.Engine.TextObject
            txttel = CType(rpt.ReportDefinition.ReportObjects.Item("txttel"), TextObject)
            txttel.Text = "TEL : " & For_Attn_Tel_Fax_taxcode(0).Trim
            Dim txtfax As CrystalDecisions.CrystalReports.Engine.TextObject
            txtfax = CType(rpt.ReportDefinition.ReportObjects.Item("txtfax"), TextObject)
            txtfax.Text = "FAX : " & For_Attn_Tel_Fax_taxcode(1).Trim
            Dim txttaxcode As CrystalDecisions.CrystalReports.Engine.TextObject
            txttaxcode = CType(rpt.ReportDefinition.ReportObjects.Item("txttaxcode"), TextObject)
            txttaxcode.Text = "TAX CODE : " & For_Attn_Tel_Fax_taxcode(2).Trim
            Dim txtto As CrystalDecisions.CrystalReports.Engine.TextObject
            txtto = CType(rpt.ReportDefinition.ReportObjects.Item("txtto"), TextObject)
            txtto.Text = "ATTN : " & For_Attn_Tel_Fax_taxcode(3).Trim
        End If
        ' Rebuilds OtableFreight as one empty table so Tables(0) exists for the fill and a refresh
        ' starts without the previous charges.
        OtableFreight.Tables.Clear()
        OtableFreight.Tables.Add()
        QueryBill()
        ' An empty gIndebit1 prints every debit charge of the customer on this bill; otherwise
        ' only that charge code is printed.
        If gIndebit1 = "" Then
            QueryFreight()
        Else
            QueryFreight1()
        End If
        QueryCargo()
        rpt.SetDataSource(OtableFreight.Tables(0))
        Dim tmc22 As Object
        ' Terms come from BL_CY_CFS_ITEM of the house bill and are set only when QueryBill
        ' returned a row.
        If Not IsNothing(otable) AndAlso otable.Rows.Count > 0 Then
            tmc22 = rpt.ReportDefinition.ReportObjects.Item("txtterms")
            tmc22.Text = otable.Rows(0).Item("BL_CY_CFS_ITEM").ToString
        End If
        Dim date1 As CrystalDecisions.CrystalReports.Engine.TextObject
        date1 = CType(rpt.ReportDefinition.ReportObjects.Item("date"), TextObject)
        date1.Text = uniqueidentifier.Getdate()

        Dim dsusd As New DataSet
        Dim txtsayusd As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtsayVND As CrystalDecisions.CrystalReports.Engine.TextObject
        txtsayusd = CType(rpt.ReportDefinition.ReportObjects.Item("txtsayusd"), TextObject)
        txtsayVND = CType(rpt.ReportDefinition.ReportObjects.Item("txtsayVND"), TextObject)
        Dim strsql As String
        Dim txtsumsale As CrystalDecisions.CrystalReports.Engine.TextObject

        Dim k2 As String
        ' The totals use the same filter as the charge query chosen above, so the summed amounts
        ' match the rows printed.
        If gIndebit1 = "" Then
            strsql = "select sum (pricedebit) as Sum, currency from handlingoutbound where bl_id='" & Replace(gBillOutBoundDebit, "'", "''") & "' and checkprint=1 and continued=1 and pricedebit<>0 and pricecredit=0 and customerid ='" & Replace(gCusIdOutboundDebit, "'", "''") & "' group by currency "
        Else
            strsql = "select sum (pricedebit) as Sum, currency from handlingoutbound where bl_id='" & Replace(gBillOutBoundDebit, "'", "''") & "' and checkprint=1 and continued=1 and pricedebit<>0 and pricecredit=0 and customerid ='" & Replace(gCusIdOutboundDebit, "'", "''") & "' and handlingOutbound.charge_code= '" & Replace(gIndebit1, "'", "''") & "'  group by currency "
        End If
        txtsumsale = CType(rpt.ReportDefinition.ReportObjects("txtsumsale"), TextObject)
        dsusd = ReadDataSet(strsql)
        If dsusd.Tables(0).Rows.Count > 0 Then
            ' Each currency adds " (CUR)  amount; ". With USD 1250 and VND 3000000, and comma
            ' grouping, the text is " (USD)  1,250.00;  (VND)  3,000,000.00; ". A USD row is
            ' written to txtsayusd; any other currency goes to txtsayVND, so a later non-USD row
            ' overwrites an earlier one.
            For i As Integer = 0 To dsusd.Tables(0).Rows.Count - 1
                k2 = k2 & " (" & dsusd.Tables(0).Rows(i).Item("currency").ToString & ")  " & FormatNumber(dsusd.Tables(0).Rows(i).Item("sum").ToString, 2) & "; "
                If dsusd.Tables(0).Rows(i).Item("currency").ToString = "USD" Then
                    txtsayusd.Text = Convert.ENumberToWord(dsusd.Tables(0).Rows(i).Item("sum").ToString, dsusd.Tables(0).Rows(i).Item("currency").ToString)
                Else
                    txtsayVND.Text = Convert.VNumberToWord(dsusd.Tables(0).Rows(i).Item("sum").ToString, dsusd.Tables(0).Rows(i).Item("currency").ToString)
                End If
            Next
            ' Trim strips the trailing space and Remove drops the final ";", leaving "(USD)
            ' 1,250.00;  (VND)  3,000,000.00". This runs only when at least one total row exists,
            ' so Remove never sees an empty string.
            k2 = k2.Trim
            k2 = k2.Remove(k2.Length - 1, 1)
            txtsumsale.Text = k2
        End If
        Dim txtdueto As Object
        txtdueto = rpt.ReportDefinition.ReportObjects.Item("txtdueto")
        ' The due-to text repeats the totals; when there were no total rows it copies txtsumsale's
        ' design-time text.
        txtdueto.Text = txtsumsale.Text
        Dim txttype As CrystalDecisions.CrystalReports.Engine.TextObject
        txttype = CType(rpt.ReportDefinition.ReportObjects.Item("txttype"), TextObject)
        txttype.Text = "TYPE " & "DEBIT"
        ' txttype was set just above, so the debit branch is taken: the credit columns are
        ' suppressed and the debit columns shown.
        If txttype.Text = "TYPE " & "DEBIT" Then
            Dim txtpay As Object
            txtpay = rpt.ReportDefinition.ReportObjects.Item("txtpay")
            txtpay.Text = "Pay to " & " " & ltencty.Text & " : "
            rpt.ReportDefinition.ReportObjects.Item("pricecredit1").ObjectFormat.EnableSuppress = True
            rpt.ReportDefinition.ReportObjects.Item("taxpricecredit1").ObjectFormat.EnableSuppress = True
            rpt.ReportDefinition.ReportObjects.Item("pricedebit1").ObjectFormat.EnableSuppress = False
            rpt.ReportDefinition.ReportObjects.Item("pricedebittruocthue1").ObjectFormat.EnableSuppress = False
            rpt.ReportDefinition.ReportObjects.Item("pricecredittruocthue1").ObjectFormat.EnableSuppress = True
        Else
            rpt.ReportDefinition.ReportObjects.Item("pricecredit1").ObjectFormat.EnableSuppress = False
            rpt.ReportDefinition.ReportObjects.Item("taxpricedebit1").ObjectFormat.EnableSuppress = False
            rpt.ReportDefinition.ReportObjects.Item("pricedebit1").ObjectFormat.EnableSuppress = True
            rpt.ReportDefinition.ReportObjects.Item("pricedebittruocthue1").ObjectFormat.EnableSuppress = True
            rpt.ReportDefinition.ReportObjects.Item("pricecredittruocthue1").ObjectFormat.EnableSuppress = False
        End If
        ' Each cargo row adds "AMOUNT KIND; GROSS KGS;  measurement CBM ; ", for example "10 CTNS;
        ' 500 KGS;  2.5 CBM ; ". The trailing separator is kept, and with no rows the text is
        ' empty.
        For i As Integer = 0 To dscont.Tables(0).Rows.Count - 1
            k = k & dscont.Tables(0).Rows(i).Item("AMOUNT").ToString & " " & dscont.Tables(0).Rows(i).Item("KIND").ToString & "; " & _
             dscont.Tables(0).Rows(i).Item("GROSS").ToString & " KGS;  " & dscont.Tables(0).Rows(i).Item("ctn_CARGO_measurement").ToString & " CBM ; "
        Next
        Dim cont As CrystalDecisions.CrystalReports.Engine.TextObject
        cont = CType(rpt.ReportDefinition.ReportObjects.Item("txtcont"), TextObject)
        cont.Text = k
        ' Invoice number and date come from the no and ngay columns of the first charge row, so
        ' they stay at design text when no charge qualifies.
        If OtableFreight.Tables(0).Rows.Count > 0 Then
            Dim tmc15 As Object
            tmc15 = rpt.ReportDefinition.ReportObjects.Item("TXTINVOICENO")
            tmc15.Text = OtableFreight.Tables(0).Rows(0).Item("no").ToString
            Dim tmc16 As Object
            tmc16 = rpt.ReportDefinition.ReportObjects.Item("TXTINVOICEDATE")
            tmc16.Text = OtableFreight.Tables(0).Rows(0).Item("ngay").ToString
        End If
        If Not IsNothing(otable) AndAlso otable.Rows.Count > 0 Then
            Dim tmc4 As Object
            tmc4 = rpt.ReportDefinition.ReportObjects.Item("mawb")
            tmc4.Text = otable.Rows(0).Item("blh_no").ToString
            Dim k1 As Object
            k1 = rpt.ReportDefinition.ReportObjects.Item("hawb")
            k1.Text = otable.Rows(0).Item("NVOCC_MASTER_BL_NO").ToString
            Dim tmc7 As Object
            tmc7 = rpt.ReportDefinition.ReportObjects.Item("TXTREFNO")
            tmc7.Text = otable.Rows(0).Item("fileno").ToString
            Dim tmc5 As Object
            tmc5 = rpt.ReportDefinition.ReportObjects.Item("TXTCARRIER")
            tmc5.Text = otable.Rows(0).Item("shippingline").ToString
            Dim tmc9 As CrystalDecisions.CrystalReports.Engine.TextObject
            tmc9 = CType(rpt.ReportDefinition.ReportObjects.Item("vessel"), TextObject)
            ' Vessel text is "carrier / voyage / ETD". The Replace removes a midnight time suffix
            ' when ETD is formatted with "12:00:00 AM", so a date-only value shows just the date.
            tmc9.Text = otable.Rows(0).Item("carrier").ToString & " / " & otable.Rows(0).Item("Voyno").ToString & " / " & otable.Rows(0).Item("ETd").ToString.Replace("12:00:00 AM", "")
            Dim tmc10 As CrystalDecisions.CrystalReports.Engine.TextObject
            tmc10 = CType(rpt.ReportDefinition.ReportObjects.Item("POL"), TextObject)
            tmc10.Text = otable.Rows(0).Item("port_of_loading_name").ToString
            Dim tmc13 As CrystalDecisions.CrystalReports.Engine.TextObject
            tmc13 = CType(rpt.ReportDefinition.ReportObjects.Item("POD"), TextObject)
            tmc13.Text = otable.Rows(0).Item("port_of_discharge_name").ToString
        End If
        Dim GrandTotal As Double = 0
        Dim kt As Integer = 0
        ' Margins come from gTopM, gBottomM, gLeftM and gRightM; the margins object must be passed
        ' back through ApplyPageMargins for the changes to take effect.
        Dim mrg5 As Object = rpt.PrintOptions.PageMargins
        mrg5.topMargin = gTopM
        mrg5.bottomMargin = gBottomM
        mrg5.leftMargin = gLeftM
        mrg5.rightMargin = gRightM
        rpt.PrintOptions.ApplyPageMargins(mrg5)
        ' Paper orientation follows the main form's portrait menu check; anything else means
        ' landscape.
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        rpt.Refresh()
        ShowReport(CrystalReportViewer1, rpt)
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
' Any failure skips the rest of the load, so later text objects and the viewer may stay unset.
Err_Renamed:
        DisplayMessage(True, Err.Description, , MsgBoxStyle.Exclamation)
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refresh reruns the full load. This reloads a new report document from disk and re-queries
    ''' every source with the current global values.
    ''' </summary>
    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        frmRptfreightNote_Load(sender, e)
    End Sub

    Private Sub frmRPTDebitCreditcusOutbound_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ShowReport(CrystalReportViewer1, Nothing)
    End Sub

End Class

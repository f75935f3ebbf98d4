' Builds and shows a Crystal Reports credit note for one inbound bill of lading
' (gBillInboundCredit) and one customer (gCusIdInboundCredit). On load, text objects are filled
' from the option table and the customer row. QueryBill then loads the bill into otable,
' QueryFreight loads the printable credit-only handling lines into the single table of
' OtableFreight, and QueryCargo loads container rows into dscont. That table is bound as the
' report data source. Per-currency credit totals are summed, formatted and spelled out. The other
' query helpers fill separate fields or return values for callers, and the refresh button simply
' reruns the whole load.
Imports System.Data.SqlClient
Imports System.IO
Imports Microsoft.VisualBasic
Imports dalnorel.General
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Public Class frmRPTDebitCreditcusInboundcredit
    ''' <summary>
    ''' Bill rows loaded by QueryBill; the load handler reads terms and shipment fields from its
    ''' first row.
    ''' </summary>
    Dim otable As DataTable
    ''' <summary>
    ''' Price lines built by QueryPriceBill, optionally with FreightNoteOther rows appended to the
    ''' same table.
    ''' </summary>
    Dim OtablePrice As DataTable
    Public mContainerOutboundNotifyId As String
    Public khachhang As String

    ''' <summary>
    ''' The load handler rebuilds this with exactly one empty table, which QueryFreight fills and
    ''' the report uses as its data source.
    ''' </summary>
    Dim OtableFreight As New DataSet
    Dim dsSum As New DataSet
    ''' <summary>
    ''' Container and cargo rows, replaced on each QueryCargo call and concatenated into the txtcont
    ''' text.
    ''' </summary>
    Dim dscont As New DataSet
    Dim DSsUMVND As New DataSet
    ''' <summary>
    ''' Reused by QueryCurr, which clears it before each fill so Tables(0) holds only the current
    ''' currency's rows.
    ''' </summary>
    Dim dscurr As New DataSet
    ''' <summary>
    ''' Loads prepaid, continued PriceBillMaster lines for gBillOfLadingRpt at port VNSGN. The
    ''' constant Type='' column gives these rows the same Type column that the FreightNoteOther rows
    ''' carry, so both sets can share one table.
    ''' </summary>
    Public Sub QueryPriceBill()
        On Error GoTo ErrorHandler
        Dim Ocon As New SqlConnection(strconnDG)
        Dim Ocom As SqlCommand
        Dim ds As New DataSet
        Dim adp As SqlDataAdapter
        Dim strsql As String
        strsql = "Select Currency,UnitPrice,DebitPrice,Quantity,Charge_Code,Type='' From PriceBillMaster "
        strsql += " LEFT JOIN Charge On Charge.Charge_ID=PriceBillMaster.Charge_ID "
        strsql += "Where PriceBillMaster.BL_ID=@BL_ID AND POP LIKE 'VNSGN' And PriceBillMaster.Continued=1 And PriceBillMaster.PrePaid_Collect='PREPAID'"

        Ocom = New SqlCommand(strsql, Ocon)
        Ocom.Parameters.AddWithValue("@BL_ID", CStr(gBillOfLadingRpt) & "")
        adp = New SqlDataAdapter(Ocom)
        Me.Cursor = Cursors.WaitCursor
        Ocon.Open()
        ' Empties the previous table before OtablePrice is pointed at the new one, so any holder
        ' of the old reference sees no rows.
        If Not IsNothing(OtablePrice) = True Then OtablePrice.Clear()
        adp.Fill(ds, "PriceBill")
        OtablePrice = ds.Tables(0)


        ' The second query runs only when FreightnoteotherFN is set. Fee is aliased to debitPrice
        ' so those amounts land under the existing debit price column when appended.
        If FreightnoteotherFN = True Then
            strsql = " Select Currency,Fee as debitPrice,Quantity,Charge_Code,Type " & vbCrLf & _
            " From FreightNoteOther " & vbCrLf
            strsql += " where Continued=1 And BL_NO=@BL_NO Order By Type DESC"
            Ocom = New SqlCommand(strsql, Ocon)
            Ocom.Parameters.AddWithValue("@BL_NO", CStr(gBillNoRpt) & "")
            adp = New SqlDataAdapter(Ocom)
            adp.Fill(OtablePrice)
        End If
        ' The flag is reset only on the success path, so a failure before this line leaves it set
        ' for the next call.
        FreightnoteotherFN = False
        Ocon.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        Ocon.Close()
        Me.Cursor = Cursors.Default
        General.DisplayMessage(True, Err.Description, , MessageBoxIcon.Exclamation)
    End Sub
    ''' <summary>
    ''' Fetches the continued billofladingib row for gBillInboundCredit into otable. The load
    ''' handler takes terms, MBL/HBL, reference, carrier, vessel and ports from its first row.
    ''' </summary>
    Public Sub QueryBill()
        On Error GoTo ErrorHandler
        Dim Ocon As New SqlConnection(strconnDG)
        Dim Ocom As SqlCommand
        Dim ds As New DataSet
        Dim adp As SqlDataAdapter
        Dim strsql As String
        strsql = "Select *  "
        strsql += "from billofladingib "
        strsql += "Where blib_id=@blib_id And Continued=1"
        Ocom = New SqlCommand(strsql, Ocon)
        Ocom.Parameters.AddWithValue("@blib_id", CStr(gBillInboundCredit) & "")
        adp = New SqlDataAdapter(Ocom)
        Me.Cursor = Cursors.WaitCursor
        Ocon.Open()
        If Not IsNothing(otable) = True Then otable.Clear()
        adp.Fill(ds, "CargoDesc")
        otable = ds.Tables(0)
        Ocon.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        Ocon.Close()
        General.DisplayMessage(True, Err.Description, , MessageBoxIcon.Exclamation)
    End Sub
    ''' <summary>
    ''' Returns tel, fax, tax code and attention joined by "$", for example "111$222$$X", which the
    ''' caller splits into four parts. "$$$" on no row or on error still splits into four empty
    ''' strings, so indexes 0 to 3 exist.
    ''' </summary>
    Public Function QueryaGENTtELfAX() As String
        On Error GoTo ErrorHandler
        Dim ds As New DataSet
        Dim strsql As String
        strsql = " select TEL,FAX,TAXCODE,ATTN FROM customer where customer_id='" & gCusIdInboundCredit & "'"
        ds = ReadDataSet(strsql)
        If ds.Tables(0).Rows.Count > 0 Then
            Return (ds.Tables(0).Rows(0).Item("tel").ToString & "$" & ds.Tables(0).Rows(0).Item("fax").ToString & "$" & ds.Tables(0).Rows(0).Item("taxcode").ToString & "$" & ds.Tables(0).Rows(0).Item("attn").ToString)
        Else
            Return ("$$$")
        End If
        Exit Function
ErrorHandler:
        General.DisplayMessage(True, Err.Description, , MessageBoxIcon.Exclamation)
        Return ("$$$")
    End Function
    Public Function QueryBankAC() As String

    End Function
    ''' <summary>
    ''' Selects handling lines for the bill and customer that are marked printable, continued, and
    ''' credit-only (pricedebit=0 with a nonzero pricecredit), ordered by stt then currency. These
    ''' become the report's detail rows.
    ''' </summary>
    Public Sub QueryFreight()
        On Error GoTo ErrorHandler
        Dim Ocon As New SqlConnection(strconnDG)
        Dim Ocom As SqlCommand
        Dim ds As New DataSet
        Dim strsql As String
        Dim adp As SqlDataAdapter
        strsql = "select charge.charge as charge_code,* " & _
        " from handlinginbound  left join charge on handlinginbound.charge_code=charge.charge_code  "
        strsql += " where blib_id=@blib_id and checkprint=1 and handlinginbound.continued=1 and pricedebit=0 and pricecredit<>0 and customerid =@customerid order by stt,currency "
        Ocom = New SqlCommand(strsql, Ocon)
        Ocom.Parameters.AddWithValue("@blib_id", CStr(gBillInboundCredit) & "")
        Ocom.Parameters.AddWithValue("@customerid", CStr(gCusIdInboundCredit) & "")
        adp = New SqlDataAdapter(Ocom)
        Ocon.Open()
        ' Tables(0) must already exist. The load handler adds it first; without it this line
        ' raises an error that goes to the handler below.
        If Not IsNothing(OtableFreight.Tables(0)) = True Then OtableFreight.Tables(0).Clear()
        adp.Fill(OtableFreight.Tables(0))
        Ocon.Close()
        Exit Sub
ErrorHandler:
        Ocon.Close()
        General.DisplayMessage(True, Err.Description, , MessageBoxIcon.Exclamation)
    End Sub
    ''' <summary>
    ''' Counts continued house bills under gBillOfLadingRpt. A COUNT query yields one row, so the
    ''' zero-row guard rarely applies, and i is 0, so the first row's text is converted to Integer
    ''' on return.
    ''' </summary>
    Public Function QuantityOfHouse() As Integer
        Try
            Dim i As Integer
            Dim strSQL As String
            strSQL = "select count (*) as slh from billoflading_house "
            strSQL += " where BL_ID='" & gBillOfLadingRpt & "' and continued=1 "
            Dim dt As New DataTable
            dt = ReadTable(strSQL)
            If dt.Rows.Count = 0 Then Return 0
            Return (dt.Rows(i).Item("slh").ToString)
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, , MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Sums charges other than OF and ODB for the prepaid or collect side chosen by chkPrepaidFN,
    ''' payable at VNSGN, converted by each currency's most recent exchange row. For a group with
    ''' quantity 2, price 50 and exchange 1, Amount is 50 and Total is 100. On error nothing is
    ''' returned.
    ''' </summary>
    Public Function QueryPrice() As DataTable
        On Error GoTo ErrorHandler
        Dim Ocon As New SqlConnection(strconnDG)
        Dim Ocom As SqlCommand
        Dim ds As New DataSet
        Dim strsql As String

        strsql = "select Container_Type,Freight_Charge_Master.CURRENCY,  EXCHANGE ,sum(unitpricesale*EXCHANGE) as Amount,Sum(Quantity*unitpricesale*EXCHANGE) as Total,QUANTITY as Unit ,Charge_Code "
        strsql += " from ((Freight_Charge_Master LEFT JOIN Charge On Charge.CHARGE_ID=Freight_Charge_Master.CHARGE_ID) INNER JOIN CURRENCY ON Freight_Charge_Master.CURRENCY=CURRENCY.CURRENCY ) inner join port on Freight_Charge_Master.payable_at_id=port.port_id "
        strsql += " where Freight_Charge_Master.Continued=1 And upper(PrePaid_Collect)='" & UCase(IIf(chkPrepaidFN, "Prepaid", "Collect")) & "' And port_code like 'VNSGN' and  BL_ID='" & gBillOfLadingRpt & "' And Charge.Charge_Code <> 'OF' and  Charge.Charge_Code <> 'ODB' AND CURRENCY.UPDATETIME=(SELECT MAX(CURRENCY.UPDATETIME)FROM CURRENCY WHERE CURRENCY =Freight_Charge_Master.CURRENCY ) "


        strsql += "Group by Container_Type,Freight_Charge_Master.CURRENCY,Quantity,Charge_Code,EXCHANGE "

        Dim dt As New DataTable
        dt = ReadTable(strsql)
        Return (dt)
        Exit Function
ErrorHandler:
        General.DisplayMessage(True, Err.Description, , MessageBoxIcon.Exclamation)
    End Function
    ''' <summary>
    ''' Joins the bill to its cargo lines and their containers and replaces dscont with the result.
    ''' </summary>
    Public Sub QueryCargo()
        On Error GoTo ErrorHandler
        Dim Ocon As New SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim strsql As String
        strsql = "Select container_no,grossweight,AMOUNT,MEAS,KIND from (billofladingib left join cargoib on billofladingib.blib_id=cargoib.blib_id) left join container on cargoib.ctn_id=container.ctn_id Where billofladingib.blib_id= '" & gBillInboundCredit & "'"
        ' Because this filters on a cargoib column, a bill with no cargo rows yields no rows here
        ' despite the left join.
        strsql &= " And cargoib.Continued=1 "
        dscont = ReadDataSet(strsql)
        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        General.DisplayMessage(True, Err.Description, , MessageBoxIcon.Exclamation)
    End Sub
    ''' <summary>
    ''' Returns the exchange rate of the first currency row matching curr. If no row matches, the
    ''' indexing throws, the message is shown and the function returns 0.
    ''' </summary>
    Public Function QueryCurr(ByVal curr As String) As Double
        Dim Ocon As SqlConnection = Nothing
        Try
            Ocon = New SqlConnection(strconnDG)
            Dim Ocom As SqlCommand
            Dim strsql As String
            Dim adp As SqlDataAdapter
            Ocon.Open()
            strsql = " select exchange "
            strsql &= " From currency "
            strsql &= " Where currency=@currency"
            Ocom = New SqlCommand(strsql, Ocon)
            Ocom.Parameters.AddWithValue("@currency", curr & "")
            adp = New SqlDataAdapter(Ocom)
            dscurr.Clear()
            adp.Fill(dscurr)
            Return dscurr.Tables(0).Rows(0).Item("exchange")
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            If Ocon IsNot Nothing Then Ocon.Close()
        End Try
    End Function
    Public Sub QueryCustomer()
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Order matters here: header text first, then the freight table is created before QueryFreight
    ''' fills it, then the data source is bound, and then totals, cargo and bill fields are written
    ''' before the report is shown.
    ''' </summary>
    Private Sub frmRptfreightNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler
        Dim rptDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim mReportFileName As String = "ReportDebitCreditCus_Angel"
        Dim mReportFileNameAndPath As String = Application.StartupPath & "\" & mReportFileName & ".rpt"
        Dim txttencongty As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtdiachi As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txttel As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtfax As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txttaxcode As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtto As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim mcompany As CrystalDecisions.CrystalReports.Engine.TextObject

        ' A missing .rpt file ends the load before any query runs.
        If Not File.Exists(mReportFileNameAndPath) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & mReportFileNameAndPath, , MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        rptDoc.Load(mReportFileNameAndPath)
        txttencongty = rptDoc.ReportDefinition.ReportObjects("txttencongty")
        txtdiachi = rptDoc.ReportDefinition.ReportObjects("txtdiachi")
        Dim dtt As New DataSet
        Dim ddd As New DataSet
        Dim strsql As String
        strsql = "select * from [option] where optionname='NAME'"
        dtt = ReadDataSet(strsql)

        ' Company name and address come from the option table and are blanked when the option row
        ' is absent.
        If dtt.Tables(0).Rows.Count > 0 Then
            txttencongty.Text = dtt.Tables(0).Rows(0).Item("optionvalue").ToString
        Else
            txttencongty.Text = ""
        End If

        strsql = "select * from [option] where optionname='address'"

        ddd = ReadDataSet(strsql)
        If ddd.Tables(0).Rows.Count > 0 Then
            txtdiachi.Text = ddd.Tables(0).Rows(0).Item("optionvalue").ToString
        Else
            txtdiachi.Text = ""
        End If

        Dim h As New DataSet
        Dim strsh As String
        strsh = "select * from customer where customer_id='" & gCusIdInboundCredit & "'"
        h = ReadDataSet(strsh)
        ' Without a customer row, mcompany stays Nothing and the contact fields keep their design
        ' text; the "Pay to Customer" line is then skipped.
        If h.Tables(0).Rows.Count > 0 Then

            mcompany = rptDoc.ReportDefinition.ReportObjects("MESSRS")
            mcompany.Text = h.Tables(0).Rows(0).Item("Company").ToString

            Dim txtaddress As CrystalDecisions.CrystalReports.Engine.TextObject
            txtaddress = rptDoc.ReportDefinition.ReportObjects("TXTADDRESS")
            txtaddress.Text = h.Tables(0).Rows(0).Item("ADDRESS").ToString
            Dim lien As String
            Dim Arr() As String
            lien = QueryaGENTtELfAX()
            Arr = lien.Split("$")
            txttel = rptDoc.ReportDefinition.ReportObjects("txttel")
            txttel.Text = "TEL : " & Arr(0).Trim
            txtfax = rptDoc.ReportDefinition.ReportObjects("txtfax")
            txtfax.Text = "FAX : " & Arr(1).Trim

            txttaxcode = rptDoc.ReportDefinition.ReportObjects("txttaxcode")
            txttaxcode.Text = "TAX CODE : " & Arr(2).Trim

            txtto = rptDoc.ReportDefinition.ReportObjects("txtto")
            txtto.Text = "ATTN : " & Arr(3).Trim

        End If

        ' Resets the data source to a single fresh table on every load, so a refresh does not keep
        ' rows from the previous run.
        OtableFreight.Tables.Clear()
        OtableFreight.Tables.Add()

        QueryBill()
        QueryFreight()
        QueryCargo()
        rptDoc.SetDataSource(OtableFreight.Tables(0))
        Dim terms As Object
        terms = rptDoc.ReportDefinition.ReportObjects("txtterms")
        If Not IsNothing(otable) AndAlso otable.Rows.Count > 0 Then terms.Text = otable.Rows(0).Item("CY_CFS_ITEM").ToString
        Dim ngay As CrystalDecisions.CrystalReports.Engine.TextObject
        ngay = rptDoc.ReportDefinition.ReportObjects("date")
        ngay.Text = getdate()
        Dim dsTotal As New DataSet
        Dim capUSD As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim capVND As CrystalDecisions.CrystalReports.Engine.TextObject
        capUSD = rptDoc.ReportDefinition.ReportObjects("txtsayusd")
        capVND = rptDoc.ReportDefinition.ReportObjects("txtsayVND")
        Dim chuoi As String
        ' Uses the same filters as QueryFreight, so the per-currency totals cover exactly the
        ' detail lines shown.
        strsh = "select sum (pricecredit) as Sum, currency from handlinginbound where blib_id='" & gBillInboundCredit & "' and checkprint=1 and continued=1 and pricedebit=0 and pricecredit<>0 and customerid ='" & gCusIdInboundCredit & "' group by currency "
        Dim lblsumFn As CrystalDecisions.CrystalReports.Engine.TextObject
        lblsumFn = rptDoc.ReportDefinition.ReportObjects("txtsumsale")
        dsTotal = ReadDataSet(strsh)
        Dim i As Integer
        If dsTotal.Tables(0).Rows.Count > 0 Then
            ' USD totals are spelled out by ENumberToWord into txtsayusd. Every other currency
            ' goes through VNumberToWord into txtsayVND, so with several non-USD currencies the
            ' last row's wording remains.
            For i = 0 To dsTotal.Tables(0).Rows.Count - 1
                chuoi &= FormatNumber(dsTotal.Tables(0).Rows(i).Item("sum").ToString, 2) & " (" & dsTotal.Tables(0).Rows(i).Item("currency").ToString & ") ; "
                If dsTotal.Tables(0).Rows(i).Item("currency").ToString = "USD" Then
                    capUSD.Text = ENumberToWord(dsTotal.Tables(0).Rows(i).Item("sum").ToString, dsTotal.Tables(0).Rows(i).Item("currency").ToString)
                Else
                    capVND.Text = VNumberToWord(dsTotal.Tables(0).Rows(i).Item("sum").ToString, dsTotal.Tables(0).Rows(i).Item("currency").ToString)
                End If
            Next
            ' Each entry ends with " ; ". With a period as decimal point, totals 100 USD and 50
            ' EUR give "100.00 (USD) ; 50.00 (EUR) ; ". Trim drops the final space and Remove
            ' drops the last semicolon.
            chuoi = chuoi.Trim
            lblsumFn.Text = chuoi.Remove(chuoi.Length - 1, 1)
        End If
        Dim mdueto As Object
        mdueto = rptDoc.ReportDefinition.ReportObjects("txtdueto")
        ' With no total rows, lblsumFn keeps the report's design text and txtdueto copies that.
        mdueto.Text = lblsumFn.Text
        Dim lbltype As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtpay As Object
        lbltype = rptDoc.ReportDefinition.ReportObjects("txttype")
        ' The type is set to credit just before the test, so the first branch runs: credit and
        ' pre-tax credit columns are shown and the debit columns are hidden.
        lbltype.Text = "TYPE CREDIT"
        If lbltype.Text = "TYPE CREDIT" Then
            txtpay = rptDoc.ReportDefinition.ReportObjects("txtpay")
            If Not IsNothing(mcompany) Then txtpay.Text = "Pay to Customer : " & mcompany.Text
            rptDoc.ReportDefinition.ReportObjects("pricecredit1").ObjectFormat.EnableSuppress = False
            rptDoc.ReportDefinition.ReportObjects("taxpricecredit1").ObjectFormat.EnableSuppress = False
            rptDoc.ReportDefinition.ReportObjects("pricedebit1").ObjectFormat.EnableSuppress = True
            rptDoc.ReportDefinition.ReportObjects("pricedebittruocthue1").ObjectFormat.EnableSuppress = True
            rptDoc.ReportDefinition.ReportObjects("pricecredittruocthue1").ObjectFormat.EnableSuppress = False
        Else
            rptDoc.ReportDefinition.ReportObjects("pricecredit1").ObjectFormat.EnableSuppress = True
            rptDoc.ReportDefinition.ReportObjects("taxpricedebit1").ObjectFormat.EnableSuppress = True
            rptDoc.ReportDefinition.ReportObjects("pricedebit1").ObjectFormat.EnableSuppress = False
            rptDoc.ReportDefinition.ReportObjects("pricedebittruocthue1").ObjectFormat.EnableSuppress = False
            rptDoc.ReportDefinition.ReportObjects("pricecredittruocthue1").ObjectFormat.EnableSuppress = True
        End If
        Dim i1 As Integer
        Dim s1 As String
        ' Each cargo row adds a segment such as "10 CTNS; 500 KGS;  2 CBM ; ". dscont must hold a
        ' table here, which QueryCargo supplies.
        For i1 = 0 To dscont.Tables(0).Rows.Count - 1
            s1 &= dscont.Tables(0).Rows(i1).Item("AMOUNT").ToString & " " & dscont.Tables(0).Rows(i1).Item("KIND").ToString & "; " _
             & dscont.Tables(0).Rows(i1).Item("Grossweight").ToString & " KGS;  " _
             & dscont.Tables(0).Rows(i1).Item("MEAS").ToString & " CBM ; "
        Next
        Dim txtcont As CrystalDecisions.CrystalReports.Engine.TextObject
        txtcont = rptDoc.ReportDefinition.ReportObjects("txtcont")
        txtcont.Text = s1
        'mam,ngay,no
        Dim txtNo As Object
        Dim txtAM As Object
        ' Invoice number and date are taken from the no and ngay columns of the first freight row,
        ' and only when that row exists.
        If OtableFreight.Tables(0).Rows.Count > 0 Then
            txtNo = rptDoc.ReportDefinition.ReportObjects("TXTINVOICENO")
            txtNo.Text = OtableFreight.Tables(0).Rows(0).Item("no").ToString
            txtAM = rptDoc.ReportDefinition.ReportObjects("TXTINVOICEDATE")
            txtAM.Text = OtableFreight.Tables(0).Rows(0).Item("ngay").ToString
        End If
        ' otable is read here without a null check, so this depends on QueryBill having filled it.
        ' A time text of "12:00:00 AM" on the ETA is stripped so a date-only value prints as just
        ' the date.
        If otable.Rows.Count > 0 Then
            Dim mawb, hawb, mamau, courier As Object
            mawb = rptDoc.ReportDefinition.ReportObjects("mawb")
            mawb.Text = otable.Rows(0).Item("mbl").ToString
            hawb = rptDoc.ReportDefinition.ReportObjects("hawb")
            hawb.Text = otable.Rows(0).Item("hbl").ToString
            mamau = rptDoc.ReportDefinition.ReportObjects("TXTREFNO")
            mamau.Text = otable.Rows(0).Item("ref").ToString
            courier = rptDoc.ReportDefinition.ReportObjects("TXTCARRIER")
            courier.Text = otable.Rows(0).Item("SHIPPINGLINE").ToString
            Dim vessel As CrystalDecisions.CrystalReports.Engine.TextObject
            vessel = rptDoc.ReportDefinition.ReportObjects("vessel")
            vessel.Text = otable.Rows(0).Item("vessel").ToString & " / " & otable.Rows(0).Item("Voyage").ToString & " / " & otable.Rows(0).Item("ETa").ToString.Replace("12:00:00 AM", "")
            Dim POL As CrystalDecisions.CrystalReports.Engine.TextObject
            POL = rptDoc.ReportDefinition.ReportObjects("POL")
            POL.Text = otable.Rows(0).Item("POL").ToString
            Dim POD As CrystalDecisions.CrystalReports.Engine.TextObject
            POD = rptDoc.ReportDefinition.ReportObjects("POD")
            POD.Text = otable.Rows(0).Item("POD").ToString
        End If

        ' Margins come from the global settings, and orientation follows the main form's portrait
        ' menu check.
        Dim mss As Object
        mss = rptDoc.PrintOptions.PageMargins
        mss.topMargin = gTopM
        mss.bottomMargin = gBottomM
        mss.leftMargin = gLeftM
        mss.rightMargin = gRightM
        rptDoc.PrintOptions.ApplyPageMargins(mss)
        If frmMain.mnuReportOrientationPortrait.Checked Then
            rptDoc.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            rptDoc.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If
        rptDoc.Refresh()
        ShowReport(CrystalReportViewer1, rptDoc)
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()

        Exit Sub
' The report is closed and disposed only if it was not yet handed to the viewer, so a viewer
' already showing it keeps a live document.
ErrorHandler:
        If CrystalReportViewer1.ReportSource IsNot rptDoc Then
            rptDoc.Close()
            rptDoc.Dispose()
        End If
        DisplayMessage(True, Err.Description, , MessageBoxIcon.Exclamation)
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refresh reruns the entire load, repeating every query and rebuilding the report from
    ''' scratch.
    ''' </summary>
    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        frmRptfreightNote_Load(sender, e)
    End Sub
End Class

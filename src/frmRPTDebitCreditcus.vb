' Builds and shows a Crystal debit note for one house bill and one customer agency, using the
' ReportDebitCreditCus.rpt file in the application's startup folder. The Load handler fills the
' company heading from the option table and splits the customer's tel, fax, tax code and attn out
' of one "$"-joined string. It then fills the form-level holders in order: otable through
' QueryBill, the single table of OtableFreight through QueryFreight or QueryFreight1, and dscont
' through QueryCargo. Per-currency totals, cargo lines and voyage fields are then written as
' report text, and print options are applied before CrystalReportViewer1 displays the report. The
' refresh button reruns the whole load, so every query runs again.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Public Class frmRPTDebitCreditcus

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Header row of the house bill read by QueryBill; the Load handler takes vessel, voyage, ETD,
    ''' ports and file number from its first row.
    ''' </summary>
    Dim otable As DataTable
    ''' <summary>
    ''' Price lines from QueryPriceBill; each successful call points it at a newly filled table.
    ''' </summary>
    Dim OtablePrice As DataTable
    ''' <summary>
    ''' Its Tables(0) is the report's data source. The Load handler clears the table collection and
    ''' adds one empty table before a freight query fills it.
    ''' </summary>
    Dim OtableFreight As New DataSet
    Dim dsSum As New DataSet
    ''' <summary>
    ''' Replaced by QueryCargo; the Load handler turns its rows into the cargo text.
    ''' </summary>
    Dim dscont As New DataSet
    Dim DSsUMVND As New DataSet
    ''' <summary>
    ''' Reused by every QueryCurr call, which clears it before filling so Rows(0) is the current
    ''' lookup.
    ''' </summary>
    Dim dscurr As New DataSet
    Public mContainerOutboundNotifyId As String
    Public khachhang As String

    ''' <summary>
    ''' Loads prepaid price lines for bill gBillOfLadingRpt with POP 'VNSGN' into OtablePrice. When
    ''' FreightnoteotherFN is set, it also appends FreightNoteOther rows for gBillNoRpt to the same
    ''' table.
    ''' </summary>
    Public Sub QueryPriceBill()
        On Error GoTo ErrorHandler
        Dim oCnn As New SqlClient.SqlConnection(strconnDG)
        Dim oDs As New DataSet
        Dim oCmd As SqlClient.SqlCommand
        Dim oDa As SqlClient.SqlDataAdapter
        Dim sSql As String

        ' The empty Type column gives the PriceBill rows the same column as the FreightNoteOther
        ' rows appended later into this table.
        sSql = "Select Currency,UnitPrice,DebitPrice,Quantity,Charge_Code,Type='' From PriceBillMaster "
        sSql = sSql & " LEFT JOIN Charge On Charge.Charge_ID=PriceBillMaster.Charge_ID "
        ' Single quotes in the bill id are doubled so the value stays inside one SQL string
        ' literal; the other queries here treat their embedded values the same way.
        sSql = sSql & "Where PriceBillMaster.BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' AND POP LIKE 'VNSGN' And PriceBillMaster.Continued=1 And PriceBillMaster.PrePaid_Collect='PREPAID'"


        oCmd = New SqlClient.SqlCommand(sSql, oCnn)
        oDa = New SqlClient.SqlDataAdapter(oCmd)
        Me.Cursor = Cursors.WaitCursor
        oCnn.Open()
        If Not IsNothing(OtablePrice) Then
            OtablePrice.Clear()

        End If
        oDa.Fill(oDs, "PriceBill")
        OtablePrice = oDs.Tables(0)

        ' The second Fill targets the existing OtablePrice, so its rows are added after the
        ' PriceBill rows. Columns are matched by the names in the select list.
        If FreightnoteotherFN Then
            sSql = " Select Currency,Fee as debitPrice,Quantity,Charge_Code,Type "
            sSql = sSql & " From FreightNoteOther "
            sSql = sSql & " where Continued=1 And BL_NO='" & Replace(gBillNoRpt, "'", "''") & "' Order By Type DESC"
            oCmd = New SqlClient.SqlCommand(sSql, oCnn)
            oDa = New SqlClient.SqlDataAdapter(oCmd)
            oDa.Fill(OtablePrice)
        End If

        ' The flag is reset only on the success path, so one setting adds the extra rows to a
        ' single later call. If an error jumps to the handler, the flag is left set.
        FreightnoteotherFN = False
        oCnn.Close()


        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        oCnn.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, , vbExclamation)
    End Sub

    ''' <summary>
    ''' Reads the house bill gBillInDebit joined to its outbound notify record. Because of the LEFT
    ''' JOIN, a house bill with no notify record still returns a row, with empty vessel, port and
    ''' date fields.
    ''' </summary>
    Public Sub QueryBill()
        On Error GoTo ErrorHandler
        Dim oCnn As New SqlClient.SqlConnection(strconnDG)
        Dim oDs As New DataSet
        Dim oCmd As SqlClient.SqlCommand
        Dim oDa As SqlClient.SqlDataAdapter
        Dim sSql As String

        sSql = "Select BLh_NO,ContainerOutboundNotify.[fileno],ContainerOutboundNotify.carrier as VESSEL,ContainerOutboundNotify.VoyNo as VoyNo,ContainerOutboundNotify.ETD as ETD ,PORT_OF_DISCHARGE_NAME as POD,PORT_OF_LOADING_NAME as POL ,PLACE_OF_DESTINATION_NAME as Dest  "
        sSql = sSql & "from (BillOfLading_house LEFT JOIN ContainerOutboundNotify On BillOfLading_house.ContainerOutboundNotifyID=ContainerOutboundNotify.ContainerOutboundNotifyID)"
        sSql = sSql & "  "
        sSql = sSql & " "
        sSql = sSql & "Where BillOfLading_house.blh_id='" & Replace(gBillInDebit, "'", "''") & "' And BillOfLading_house.Continued=1"


        oCmd = New SqlClient.SqlCommand(sSql, oCnn)
        oDa = New SqlClient.SqlDataAdapter(oCmd)
        Me.Cursor = Cursors.WaitCursor
        oCnn.Open()
        ' The old table is emptied before otable is pointed at the new DataSet's table.
        If Not IsNothing(otable) Then
            otable.Clear()
        End If
        oDa.Fill(oDs, "CargoDesc")
        oCnn.Close()
        otable = oDs.Tables(0)
        Me.Cursor = Cursors.Default


        Exit Sub
ErrorHandler:
        oCnn.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, , vbExclamation)

    End Sub


    ''' <summary>
    ''' Returns TEL, FAX, TAXCODE and ATTN of the first customer whose company contains
    ''' gCusIdInDebit, joined with "$". For example, tel 123, no fax, tax X and attn Y give
    ''' "123$$X$Y". Because the LIKE pattern can match several customers and there is no ORDER BY,
    ''' the first row returned is used.
    ''' </summary>
    Public Function QueryaGENTtELfAX() As String
        On Error GoTo ErrorHandler
        Dim ds As New DataSet
        Dim where As String
        Dim Result As String
        where = " select TEL,FAX,TAXCODE,ATTN FROM customer where company like N'%" & Replace(gCusIdInDebit, "'", "''") & "%'"
        ds = ReadDataSet(where)
        If ds.Tables(0).Rows.Count > 0 Then
            Result = ds.Tables(0).Rows(0)("tel").ToString & "$" & ds.Tables(0).Rows(0)("fax").ToString & "$" & ds.Tables(0).Rows(0)("taxcode").ToString() & "$" & ds.Tables(0).Rows(0)("attn").ToString()
            Return Result
        Else
            ' With no match, and also after an error, the result is "$$$". This splits into four
            ' empty strings, so the Load handler's indexes 0 to 3 always exist.
            Return "$$$"
        End If

        Exit Function
ErrorHandler:
        DisplayMessage(True, Err.Description, , vbExclamation)
        Return "$$$"

    End Function
    Public Function QueryBankAC() As String

    End Function
    ''' <summary>
    ''' Fills OtableFreight.Tables(0) with debit-only charge rows for bill gBillInDebit and agency
    ''' gCusIdInDebit. These are rows where pricedebit is nonzero, pricecredit is zero, and
    ''' checkprint and continued are 1, sorted by currency and then by largest debit. OtableFreight
    ''' must already contain a table; otherwise Tables(0) raises into the handler.
    ''' </summary>
    Public Sub QueryFreight()
        On Error GoTo ErrorHandler
        Dim oCnn As New SqlClient.SqlConnection(strconnDG)
        Dim oDs As New DataSet
        Dim oCmd As SqlClient.SqlCommand
        Dim oDa As SqlClient.SqlDataAdapter
        Dim sSql As String

        sSql = "select * "
        sSql = sSql & " from handlingOutbound   " & _
              " where bl_id='" & Replace(gBillInDebit, "'", "''") & "' and checkprint=1 and continued=1 and pricedebit<>0 and pricecredit=0 " & _
              "and agencyname = N'" & Replace(gCusIdInDebit, "'", "''") & "' order by currency,pricedebit desc "

        oCmd = New SqlClient.SqlCommand(sSql, oCnn)
        oDa = New SqlClient.SqlDataAdapter(oCmd)

        oCnn.Open()
        If Not IsNothing(OtableFreight.Tables(0)) Then
            OtableFreight.Tables(0).Clear()
        End If

        oDa.Fill(OtableFreight.Tables(0))
        oCnn.Close()

        Exit Sub
ErrorHandler:
        oCnn.Close()
        DisplayMessage(True, Err.Description, , vbExclamation)

    End Sub

    ''' <summary>
    ''' Same rows as QueryFreight, narrowed to charge_code gIndebit1. The Load handler calls it
    ''' whenever gIndebit1 is not empty.
    ''' </summary>
    Public Sub QueryFreight1()
        On Error GoTo ErrorHandler
        Dim oCnn As New SqlClient.SqlConnection(strconnDG)
        Dim oDs As New DataSet
        Dim oCmd As SqlClient.SqlCommand
        Dim oDa As SqlClient.SqlDataAdapter
        Dim sSql As String

        sSql = "select * "
        sSql = sSql & " from handlingOutbound   " & _
              " where bl_id='" & Replace(gBillInDebit, "'", "''") & "' and checkprint=1 and continued=1 and pricedebit<>0 and pricecredit=0 " & _
              "and agencyname = N'" & Replace(gCusIdInDebit, "'", "''") & "' and charge_code= '" & Replace(gIndebit1, "'", "''") & "' order by currency,pricedebit desc "

        oCmd = New SqlClient.SqlCommand(sSql, oCnn)
        oDa = New SqlClient.SqlDataAdapter(oCmd)

        oCnn.Open()
        If Not IsNothing(OtableFreight.Tables(0)) Then
            OtableFreight.Tables(0).Clear()
        End If

        oDa.Fill(OtableFreight.Tables(0))
        oCnn.Close()


        Exit Sub
ErrorHandler:
        oCnn.Close()
        DisplayMessage(True, Err.Description, , vbExclamation)


    End Sub

    ''' <summary>
    ''' Counts the continued house bills under master bill gBillOfLadingRpt. COUNT(*) returns one
    ''' row even when nothing matches, so the result is normally that number. The text value is
    ''' converted to Integer through late binding, which Option Strict Off allows. After an
    ''' exception, the function returns its default value of 0.
    ''' </summary>
    Public Function QuantityOfHouse() As Integer
        Try
            Dim where As String
            Dim li As Integer
            where = " select count (*) as slh from billoflading_house "
            where = where & " where BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' and continued=1 "

            Dim strResult As String
            Dim db As New DataTable

            db = ReadTable(where)
            If db.Rows.Count = 0 Then
                QuantityOfHouse = 0
                Exit Function
            End If
            ' li is never assigned, so it is 0 and the first row is read.
            QuantityOfHouse = db.Rows(li)("slh").ToString
        Catch ex As Exception
            DisplayMessage(True, Err.Description, , vbExclamation)

        End Try
    End Function

    ''' <summary>
    ''' Returns sale totals for bill gBillOfLadingRpt grouped by container type, currency, exchange
    ''' rate, quantity and charge code. It covers charges payable at VNSGN, excluding OF and ODB,
    ''' for prepaid or collect as chkPrepaidFN selects. For a single row with unitpricesale 50,
    ''' EXCHANGE 2 and quantity 3, Amount is 100 and Total is 300. After an error, it returns
    ''' Nothing.
    ''' </summary>
    Public Function QueryPrice() As DataTable
        On Error GoTo ErrorHandler
        Dim oCnn As New SqlClient.SqlConnection(strconnDG)
        Dim ods As New DataSet
        Dim oda As SqlClient.SqlDataAdapter
        Dim ocmd As SqlClient.SqlCommand
        Dim where As String
        Dim dt As DataTable

        where = "select Container_Type,Freight_Charge_Master.CURRENCY,  EXCHANGE ," +
                "sum(unitpricesale*EXCHANGE) as Amount,Sum(Quantity*unitpricesale*EXCHANGE) as Total," +
                "QUANTITY as Unit ,Charge_Code "
        where = where & " from ((Freight_Charge_Master LEFT JOIN Charge On Charge.CHARGE_ID=Freight_Charge_Master.CHARGE_ID) INNER JOIN CURRENCY ON Freight_Charge_Master.CURRENCY=CURRENCY.CURRENCY ) inner join port on Freight_Charge_Master.payable_at_id=port.port_id "
        ' Both sides are upper-cased, so the stored case of PrePaid_Collect does not matter. The
        ' subquery keeps only the currency row with the latest UPDATETIME, so each charge uses the
        ' newest exchange rate.
        where = where & " where Freight_Charge_Master.Continued=1 And upper(PrePaid_Collect)='" & UCase(IIf(chkPrepaidFN, "Prepaid", "Collect")) & "' And port_code like 'VNSGN' and  BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' And Charge.Charge_Code <> 'OF' and  Charge.Charge_Code <> 'ODB' AND CURRENCY.UPDATETIME=(SELECT MAX(CURRENCY.UPDATETIME)FROM CURRENCY WHERE CURRENCY =Freight_Charge_Master.CURRENCY ) "
        where = where + "Group by Container_Type,Freight_Charge_Master.CURRENCY,Quantity,Charge_Code,EXCHANGE "
        dt = New DataTable
        dt = ReadTable(where)
        Return (dt)
        Exit Function
ErrorHandler:
        DisplayMessage(True, Err.Description, , vbExclamation)

    End Function
    ''' <summary>
    ''' Replaces dscont with container and cargo rows for house bill gBillInDebit.
    ''' </summary>
    Public Sub QueryCargo()
        On Error GoTo ErrorHandler
        Dim oCnn As New SqlClient.SqlConnection(strconnDG)
        Dim oDs As New DataSet
        Dim sSql As String
        sSql = "Select container_no,cargo_gross_weight,AMOUNT,cargo_gross_cube,KIND" & _
             " from (billoflading_house left join cargo_house on billoflading_house.blh_id=cargo_house.blh_id) " & _
             "left join container on cargo_house.ctn_id=container.ctn_id Where billoflading_house.blh_id= '" & Replace(gBillInDebit, "'", "''") & "'"
        ' This filter sits on the left-joined cargo table, so a house bill with no cargo row
        ' returns no rows at all instead of one row of empty cargo fields.
        sSql = sSql & " And cargo_house.Continued=1 "

        dscont = ReadDataSet(sSql)
        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        DisplayMessage(True, Err.Description, , vbExclamation)

    End Sub


    ''' <summary>
    ''' Returns the exchange value of the first currency row matching curr. If there is no such row,
    ''' Rows(0) throws, the message box shows the error, and the function returns 0. The Finally
    ''' block closes the connection on both paths.
    ''' </summary>
    Public Function QueryCurr(ByVal curr As String) As Double
        Dim oCnn As SqlClient.SqlConnection = Nothing
        Try
            oCnn = New SqlClient.SqlConnection(strconnDG)
            Dim oCmd As SqlClient.SqlCommand
            Dim oDa As SqlClient.SqlDataAdapter
            Dim sSql As String
            oCnn.Open()
            sSql = " select exchange "
            sSql = sSql & " From currency "
            sSql = sSql & " Where currency='" & Replace(curr, "'", "''") & "'"
            oCmd = New SqlClient.SqlCommand(sSql, oCnn)
            oDa = New SqlClient.SqlDataAdapter(oCmd)
            dscurr.Clear()
            oDa.Fill(dscurr)
            Return (dscurr.Tables(0).Rows(0)("exchange"))
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            If oCnn IsNot Nothing Then oCnn.Close()
        End Try

    End Function

    Public Sub QueryCustomer()
        On Error GoTo ErrorHandler


        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub
    Private Sub frmRptfreightNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler
        Dim sSql As String
        Dim sTitle, sInvoice As String
        Dim oReport As New ReportDocument
        Dim sBranchIDPath As String
        Dim sRptFullPath As String
        Dim sRptName As String
        Dim dss As New DataSet
        Dim dscont1 As New DataSet
        Dim LsNo_Sho As String

        sRptName = "ReportDebitCreditCus"

        ' The report is looked up next to the executable. If the file is missing, a message shows
        ' the full path and nothing is displayed.
        sRptFullPath = System.Windows.Forms.Application.StartupPath & "\" & sRptName & ".rpt"
        If Not File.Exists(sRptFullPath) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & sRptFullPath, , vbExclamation)
            Exit Sub
        Else
            oReport.Load(sRptFullPath)

            Dim txttel As TextObject
            Dim txtfax As TextObject
            Dim txttaxcode As TextObject
            Dim txtto As TextObject 'attn

            Dim txtComName As TextObject
            Dim txtadd As TextObject
            txtComName = oReport.ReportDefinition.ReportObjects("txttencongty")
            txtadd = oReport.ReportDefinition.ReportObjects("txtdiachi")
            Dim ds1, ds2 As New DataSet
            Dim txtVesselN As TextObject


            Dim lcResultSplit() As String
            ' Company name and address come from the option table; a missing row leaves the field
            ' blank.
            sSql = "select * from [option] where optionname='NAME'"
            ds1 = ReadDataSet(sSql)
            If ds1.Tables(0).Rows.Count > 0 Then
                txtComName.Text = ds1.Tables(0).Rows(0)("optionvalue").ToString()
            Else
                txtComName.Text = ""

            End If

            sSql = "select * from [option] where optionname='address'"
            ds2 = ReadDataSet(sSql)
            If ds2.Tables(0).Rows.Count > 0 Then
                txtadd.Text = ds2.Tables(0).Rows(0)("optionvalue").ToString()
            Else
                txtadd.Text = ""
            End If


            Dim txtmessr As TextObject
            txtmessr = oReport.ReportDefinition.ReportObjects("MESSRS")
            ' The same gCusIdInDebit value is used for the customer lookup and for the agencyname
            ' filter of the charge queries.
            txtmessr.Text = gCusIdInDebit


            Dim lcResultAll As String
            lcResultAll = QueryaGENTtELfAX()
            ' The split always yields at least four parts, because QueryaGENTtELfAX always returns
            ' three separators.
            lcResultSplit = lcResultAll.Split("$")
            txttel = oReport.ReportDefinition.ReportObjects("txttel")
            txttel.Text = lcResultSplit(0).Trim

            txtfax = oReport.ReportDefinition.ReportObjects("txtfax")
            txtfax.Text = lcResultSplit(1).Trim

            txttaxcode = oReport.ReportDefinition.ReportObjects("txttaxcode")
            txttaxcode.Text = lcResultSplit(2).Trim

            txtto = oReport.ReportDefinition.ReportObjects("txtto")
            txtto.Text = lcResultSplit(3).Trim


            ' Clearing and re-adding leaves exactly one fresh table at index 0, which the freight
            ' queries clear and fill. On a refresh, this also drops the previous run's table.
            OtableFreight.Tables.Clear()
            OtableFreight.Tables.Add()

            ' QueryBill must run here, because otable is read further down for the voyage fields.
            QueryBill()


            If gIndebit1 = "" Then
                QueryFreight()
            Else
                QueryFreight1()

            End If

            QueryCargo()
            ' The data source is set after the fill, so the report binds to the freight rows just
            ' loaded.
            oReport.SetDataSource(OtableFreight.Tables(0))

            Dim txtdate As TextObject


            txtdate = oReport.ReportDefinition.ReportObjects("date")
            txtdate.Text = Getdate()

            Dim dsSum As New DataSet
            Dim dsPAX As New DataSet

            Dim txtsayUSD, txtsayVND, pax As TextObject
            txtsayUSD = oReport.ReportDefinition.ReportObjects("txtsayusd")
            txtsayVND = oReport.ReportDefinition.ReportObjects("txtsayVND")


            If gIndebit1 = "" Then

                ' The totals use the same filter as the freight rows, so they add up the listed
                ' lines. Grouping by currency and show can produce two rows for one currency when
                ' show differs.
                sSql = "select sum (pricedebit) as Sum, currency,show from handlingOutbound where bl_id='" & Replace(gBillInDebit, "'", "''") & "' and checkprint=1 and continued=1 and pricedebit<>0 and pricecredit=0 " & _
                    "and agencyname = N'" & Replace(gCusIdInDebit, "'", "''") & "' group by currency,show "
            Else
                sSql = "select sum (pricedebit) as Sum, currency,show from handlingOutbound where bl_id='" & Replace(gBillInDebit, "'", "''") & "' and checkprint=1 and continued=1 and pricedebit<>0 and pricecredit=0 " & _
                       "and agencyname = N'" & Replace(gCusIdInDebit, "'", "''") & "' and charge_code='" & Replace(gIndebit1, "'", "''") & "' group by currency,show "

            End If


            Dim txtsumsale, txtsalevat As TextObject
            Dim Grosssum, Grossvat As String

            txtsumsale = oReport.ReportDefinition.ReportObjects("txtsumsale")

            dsSum = ReadDataSet(sSql)

            If dsSum.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dsSum.Tables(0).Rows.Count - 1
                    ' Each row appends "amount (CUR) ; ". For example, 1200 USD and 500000 VND
                    ' give "1,200.00 (USD) ; 500,000.00 (VND) ; ", with grouping that depends on
                    ' regional settings.
                    Grosssum = Grosssum + FormatNumber(dsSum.Tables(0).Rows(i)("sum").ToString, 2) + " (" + dsSum.Tables(0).Rows(i)("currency").ToString + ") ; "

                    ' The USD row is written into txtsayUSD. Every other currency goes to
                    ' txtsayVND, so when several non-USD currencies are present, the last row
                    ' processed sets that text.
                    If dsSum.Tables(0).Rows(i)("currency").ToString = "USD" Then
                        txtsayUSD.Text = ENumberToWord(dsSum.Tables(0).Rows(i)("sum").ToString, dsSum.Tables(0).Rows(i)("currency").ToString)

                    Else
                        txtsayVND.Text = VNumberToWord(dsSum.Tables(0).Rows(i)("sum").ToString, dsSum.Tables(0).Rows(i)("currency").ToString)
                    End If

                Next

                Grosssum = Grosssum.Trim
                ' Trim removes the trailing space, and Remove then drops the final ";". The sample
                ' above becomes "1,200.00 (USD) ; 500,000.00 (VND) ".
                txtsumsale.Text = Grosssum.Remove(Grosssum.Length - 1, 1)
            End If

            Dim txtTitle As TextObject
            txtTitle = oReport.ReportDefinition.ReportObjects("txttitle")
            txtTitle.Text = "DEBIT NOTE"


            ' The title is always set to DEBIT NOTE just above, so the pricecredit1 object is
            ' always suppressed.
            If txtTitle.Text = "DEBIT NOTE" Then
                oReport.ReportDefinition.ReportObjects("pricecredit1").ObjectFormat.EnableSuppress = True
            End If
            Dim sCargo_items, cont As String
            Dim txtcargo_items As TextObject
            For i As Integer = 0 To dscont.Tables(0).Rows.Count - 1
                ' Each cargo row adds "AMOUNT KIND; weight KGS;  cube CBM ; ". For example, 2
                ' CTNS, 100 and 1.5 give "2 CTNS; 100 KGS;  1.5 CBM ; ".
                cont = cont + dscont.Tables(0).Rows(i)("AMOUNT").ToString + " " + dscont.Tables(0).Rows(i)("KIND").ToString + "; " + dscont.Tables(0).Rows(i)("cargo_Gross_weight").ToString + " KGS;  " + dscont.Tables(0).Rows(i)("cargo_gross_cube").ToString + " CBM ; "

            Next
            Dim txtcont As TextObject

            txtcont = oReport.ReportDefinition.ReportObjects("txtcont")
            txtcont.Text = cont

            Dim dsbill As New DataSet
            Dim mf_filing_type, BLh_No As String
            ' If no continued house bill row is found, both values stay Nothing and concatenate as
            ' empty text.
            sSql = "select mf_filing_type,blh_no from billoflading_house where blh_id='" & Replace(gBillInDebit, "'", "''") & "' and continued=1 "
            dsbill = ReadDataSet(sSql)
            If dsbill.Tables(0).Rows.Count > 0 Then
                mf_filing_type = dsbill.Tables(0).Rows(0)("mf_filing_type").ToString
                BLh_No = dsbill.Tables(0).Rows(0)("blh_no").ToString
            End If

            ' dsPAX is used only to decide the BL_NO text. Its filter matches the debit-only rows,
            ' so each row's show value is what matters.
            sSql = "select sum (pricecredit) as Sum, currency,show from handlingOutbound where bl_id='" & Replace(gBillInDebit, "'", "''") & "' and checkprint=1 and continued=1 and pricecredit=0 and pricedebit<>0 " & _
                   "and agencyname = N'" & Replace(gCusIdInDebit, "'", "''") & "' group by currency,show "

            dsPAX = ReadDataSet(sSql)
            If otable.Rows.Count > 0 Then

                Dim txtBL_NO, vessel As TextObject
                Dim txtPOL, txtPOD, txtDEST, txtETD, txtFile As TextObject

                txtBL_NO = oReport.ReportDefinition.ReportObjects("BL_NO")
                ' Every row overwrites txtBL_NO, so the last row decides whether it shows "filing
                ' type / house no ;" or stays blank. With no rows, the field keeps its text from
                ' the report design.
                For i As Integer = 0 To dsPAX.Tables(0).Rows.Count - 1
                    If dsPAX.Tables(0).Rows(i)("show").ToString <> "" Then

                        txtBL_NO.Text = mf_filing_type & " / " & BLh_No & " ; "
                    Else
                        txtBL_NO.Text = ""
                    End If
                Next
                vessel = oReport.ReportDefinition.ReportObjects("vessel")
                ' The Replace removes a midnight time suffix that the date's string form can
                ' carry, leaving only the date part where that format is used.
                vessel.Text = otable.Rows(0)("vessel").ToString + " / " + otable.Rows(0)("VoyNo").ToString + " / " + otable.Rows(0)("ETD").ToString.Replace("12:00:00 AM", "")
                txtPOL = oReport.ReportDefinition.ReportObjects("POL")
                txtPOL.Text = otable.Rows(0)("POL").ToString
                txtPOD = oReport.ReportDefinition.ReportObjects("POD")
                txtPOD.Text = otable.Rows(0)("POD").ToString
                txtDEST = oReport.ReportDefinition.ReportObjects("Dest")
                txtDEST.Text = otable.Rows(0)("DEST").ToString
                txtFile = oReport.ReportDefinition.ReportObjects("txtfile")
                txtFile.Text = otable.Rows(0)("fileno").ToString
            End If

            Dim GrossAmount, Subtract As Double
            GrossAmount = 0
            Dim nPage As Integer
            nPage = 0

            ' The margins are changed through late binding on the Object and take effect only when
            ' passed back to ApplyPageMargins.
            Dim obj As Object = oReport.PrintOptions.PageMargins

            obj.topMargin = gTopM
            obj.bottomMargin = gBottomM
            obj.leftMargin = gLeftM
            obj.rightMargin = gRightM
            oReport.PrintOptions.ApplyPageMargins(obj)

            ' Orientation follows the check state of the main form's portrait menu item.
            If frmMain.mnuReportOrientationPortrait.Checked Then
                oReport.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                oReport.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If

            oReport.Refresh()
            ShowReport(CrystalReportViewer1, oReport)
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()
        End If


        Exit Sub
ErrorHandler:
        DisplayMessage(True, Err.Description, , vbExclamation)

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmdRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Refresh reruns the entire load, so the report, heading, charges, totals and cargo text
        ' are all re-read from the database.
        frmRptfreightNote_Load(sender, e)
    End Sub
End Class

' Builds and displays a Crystal Reports debit or credit note for an agent on one outbound
' container booking. The load handler takes the booking id and the HBL checkbox from
' frmListBaseMaster and loads ReportDebitCreditAgent.rpt from the startup folder. It fills header
' text objects from the selected agent's customer record, then runs QueryCustomer, QueryBill,
' QueryFreight and QueryCargo, which store their results in form-level tables that it reads
' afterwards. QueryFreight supplies both the report's detail rows and the collect totals, and sale
' minus buy decides the title and the balance shown. The refresh button reruns the whole load, so
' each query clears or replaces its table first.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.IO
Public Class frmRPTDebitCreditAgentFromBill
    ''' <summary>
    ''' otable holds the booking's bill header rows from QueryBill; OtablePrice holds the rows built
    ''' by QueryPriceBill.
    ''' </summary>
    Dim otable, OtablePrice As DataTable
    ''' <summary>
    ''' OtableFreight is the report data source, dsSum holds the per-row collect buy and sale
    ''' amounts, dscont holds the container numbers, and dscurr is a scratch set for exchange rates.
    ''' </summary>
    Dim OtableFreight, dsSum, dscont, dscurr As New DataSet
    ''' <summary>
    ''' Booking id used as the filter by QueryBill, QueryFreight and QueryCargo; Load sets it before
    ''' calling them.
    ''' </summary>
    Public mContainerOutboundNotifyId As String

    ''' <summary>
    ''' Collects the prepaid charges payable at VNSGN for the bill in gBillOfLadingRpt into
    ''' OtablePrice, with an empty Type column so rows from FreightNoteOther can share the table.
    ''' </summary>
    Public Sub QueryPriceBill()
        On Error GoTo ErrorHandler
        Dim mCMD As SqlClient.SqlCommand
        Dim mDA As SqlDataAdapter
        Dim Otbl As New DataSet
        Dim conn As New SqlConnection(strconnDG)
        Dim strsql As String = "Select Currency,UnitPrice,DebitPrice,Quantity,Charge_Code,Type='' From PriceBillMaster "
        strsql &= " LEFT JOIN Charge On Charge.Charge_ID=PriceBillMaster.Charge_ID "
        strsql &= "Where PriceBillMaster.BL_ID=@BL_ID AND POP LIKE 'VNSGN' And PriceBillMaster.Continued=1 And PriceBillMaster.PrePaid_Collect='PREPAID'"
        mCMD = New SqlClient.SqlCommand(strsql, conn)
        mCMD.Parameters.AddWithValue("@BL_ID", If(gBillOfLadingRpt, ""))
        mDA = New SqlClient.SqlDataAdapter(mCMD)
        Me.Cursor = Cursors.WaitCursor
        conn.Open()
        ' Empties the previous table before it is replaced by the new fill result.
        If Not IsNothing(OtablePrice) Then
            OtablePrice.Clear()
        End If
        mDA.Fill(Otbl, "PriceBill")
        OtablePrice = Otbl.Tables(0)
        ' When the flag is set, FreightNoteOther fees for the bill number are appended to the same
        ' table, with Fee aliased to debitPrice to line up with the PriceBill column.
        If FreightnoteotherFN = True Then
            strsql = " Select Currency,Fee as debitPrice,Quantity,Charge_Code,Type "
            strsql &= " From FreightNoteOther "
            strsql &= " where Continued=1 And BL_NO=@BL_NO Order By Type DESC"
            mCMD = New SqlClient.SqlCommand(strsql, conn)
            mCMD.Parameters.AddWithValue("@BL_NO", If(gBillNoRpt, ""))
            mDA = New SqlClient.SqlDataAdapter(mCMD)
            mDA.Fill(OtablePrice)
        End If
        ' The flag is reset after every run, so the extra rows are added only on the call right
        ' after it is set.
        FreightnoteotherFN = False
        Me.Cursor = Cursors.Default
        conn.Dispose()
        Exit Sub
' Restores the cursor and releases the connection before showing the error text.
ErrorHandler: Me.Cursor = Cursors.Default
        If conn IsNot Nothing Then conn.Dispose()
        DisplayMessage(True, Err.Description, "", vbExclamation)
    End Sub
    ''' <summary>
    ''' Reads the bill header (bill number, file number, vessel, voyage, ETD, ports and destination)
    ''' for the booking into otable; only continued bills match, and Load uses just the first row.
    ''' </summary>
    Public Sub QueryBill()

        On Error GoTo ErrorHandler
        Dim mCMD As SqlClient.SqlCommand
        Dim mDA As SqlDataAdapter
        Dim Otbl As New DataSet
        Dim conn As New SqlConnection(strconnDG)
        ' VoyNo is selected twice, once as VoyAge, so both column names exist in otable.
        Dim strsql As String = "Select BL_NO,ContainerOutboundNotify.[fileno],Vessel.VESSEL,SailingSchedule.VoyNo as VoyNo,SailingSchedule.ETD as ETD ,PORT_OF_DISCHARGE_NAME as POD,PORT_OF_LOADING_NAME as POL ,SailingSchedule.VoyNo as VoyAge,PLACE_OF_DESTINATION_NAME as Dest  "
        strsql += "from (((BillOfLading LEFT JOIN ContainerOutboundNotify On BillOfLading.ContainerOutboundNotifyID=ContainerOutboundNotify.ContainerOutboundNotifyID)"
        strsql &= " LEFT JOIN SailingSchedule On SailingSchedule.SailingScheduleID=ContainerOutboundNotify.SailingScheduleID) "
        strsql &= " LEFT JOIN Vessel On Sailingschedule.Vessel_Id=Vessel.Vessel_ID )"
        strsql &= "Where ContainerOutboundNotify.ContainerOutboundNotifyId =@ContainerOutboundNotifyId And BillOfLading.Continued=1"

        mCMD = New SqlClient.SqlCommand(strsql, conn)
        mCMD.Parameters.AddWithValue("@ContainerOutboundNotifyId", If(mContainerOutboundNotifyId, ""))
        mDA = New SqlClient.SqlDataAdapter(mCMD)
        Me.Cursor = Cursors.WaitCursor
        conn.Open()
        If Not IsNothing(otable) Then
            otable.Clear()
        End If
        ' A new DataSet is filled each time, so otable becomes a fresh table; the Clear above only
        ' empties the old one.
        mDA.Fill(Otbl, "CargoDesc")
        otable = Otbl.Tables(0)
        Me.Cursor = Cursors.Default
        conn.Dispose()
        Exit Sub
ErrorHandler:
        If conn IsNot Nothing Then conn.Dispose()
        DisplayMessage(True, Err.Description, "", vbExclamation)
    End Sub
    ''' <summary>
    ''' Looks up the agent named in cboAgent and returns tel, fax, tax code and attention joined by
    ''' '$', e.g. "T$F$X$A"; Load splits on '$' and reads indexes 0 to 3.
    ''' </summary>
    Function QueryaGENTtELfAX() As String
        On Error GoTo ErrorHandler
        Dim otbl As New DataSet
        ' Single quotes in the company name are doubled so they stay inside the SQL literal.
        Dim strsql As String = " select TEL,FAX,TAXCODE,ATTN FROM customer where company='" & Replace(cboAgent.Text.Trim, "'", "''") & "'"
        otbl = ReadDataSet(strsql)
        ' No match returns "$$$", which still splits into four empty parts, so Load's fixed
        ' indexes stay in range; errors return the same value.
        If otbl.Tables(0).Rows.Count = 0 Then
            Return "$$$"
        End If

        Dim str1 As String = "" & otbl.Tables(0).Rows(0)("tel").ToString & _
        "$" & otbl.Tables(0).Rows(0)("fax").ToString & _
        "$" & otbl.Tables(0).Rows(0)("taxcode").ToString & _
        "$" & otbl.Tables(0).Rows(0)("attn").ToString
        Return str1
ErrorHandler:
        DisplayMessage(True, Err.Description, "", vbExclamation)
        Return "$$$"
    End Function

    ''' <summary>
    ''' Loads the booking's freight lines that are collect on at least one of the buy, sale or
    ''' special pay terms into OtableFreight.Tables(0), then the matching numeric amounts into dsSum
    ''' for totalling.
    ''' </summary>
    Public Sub QueryFreight()

        On Error GoTo ErrorHandler
        Dim mCMD As SqlClient.SqlCommand
        Dim mDA As SqlDataAdapter
        Dim Otbl As New DataSet
        Dim conn As New SqlConnection(strconnDG)
        ' Each amount column shows unit and value only when its own pay term is COLLECT and is
        ' blank otherwise; e.g. payterm COLLECT with unit USD and freight 100 gives "USD 100".
        Dim strsql As String = "select chargecode,freight = case payterm  when  'COLLECT' then  unit + ' ' + freight   else ''  end  ,freightsale=case paytermsale when 'COLLECT' then unit + ' ' + freightsale else '' end , payterm,paytermsale"
        strsql &= " from freightsale "
        strsql &= " where Freightsale.Continued=1 And ContainerOutboundNotifyId=@ContainerOutboundNotifyId and (payterm='COLLECT' or paytermsale ='COLLECT' or paytermspecial ='COLLECT')"
        mCMD = New SqlClient.SqlCommand(strsql, conn)
        mCMD.Parameters.AddWithValue("@ContainerOutboundNotifyId", If(mContainerOutboundNotifyId, ""))
        mDA = New SqlClient.SqlDataAdapter(mCMD)
        conn.Open()
        ' Tables(0) must already exist; Load clears the table collection and adds one empty table
        ' before calling this, and the rows are cleared so a refresh does not append duplicates.
        If Not IsNothing(OtableFreight.Tables(0)) Then
            OtableFreight.Tables(0).Clear()
        End If
        mDA.Fill(OtableFreight.Tables(0))

        ' Uses the same row filter as above, but buy and sale are converted to float and set to 0
        ' when their pay term is not COLLECT, so Load can add them directly; a row that is collect
        ' only on the special term contributes 0 to both.
        Dim strsum As String = "  select buy = case payterm  when  'COLLECT' then   convert(float,freight)   else 0  end , sale = case paytermsale  when  'COLLECT' then   convert(float,freightsale)   else 0  end   from freightsale where Freightsale.Continued=1 And ContainerOutboundNotifyId='" & Replace(mContainerOutboundNotifyId, "'", "''") & "' and (payterm='COLLECT' or paytermsale ='COLLECT' or paytermspecial ='COLLECT')"
        dsSum = ReadDataSet(strsum)
        conn.Dispose()
        Exit Sub
ErrorHandler:
        If conn IsNot Nothing Then conn.Dispose()
        DisplayMessage(True, Err.Description, "", vbExclamation)
    End Sub

    ''' <summary>
    ''' Counts the continued house bills under gBillOfLadingRpt and returns 0 when the query gives
    ''' no row.
    ''' </summary>
    Function QuantityOfHouse() As Integer
        Try
            Dim dtHouse As DataTable
            Dim strhouse As String
            Dim intHo As Integer
            strhouse = "select count (*) as slh from billoflading_house "
            strhouse = strhouse & " where BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' and continued=1 "
            dtHouse = New DataTable
            dtHouse = ReadTable(strhouse)
            If dtHouse.Rows.Count = 0 Then
                Return 0
            End If
            ' intHo is never assigned, so this reads the first row.
            Return CInt(dtHouse.Rows(intHo)("slh").ToString)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbExclamation)
        End Try
    End Function
    ''' <summary>
    ''' Returns the grouped freight charges for gBillOfLadingRpt payable at VNSGN, prepaid or
    ''' collect according to chkPrepaidFN, skipping charge codes OF and ODB.
    ''' </summary>
    Public Function QueryPrice() As DataTable
        On Error GoTo ErrorHandler
        Dim mCMD As SqlClient.SqlCommand
        Dim mDA As SqlDataAdapter
        Dim Otbl As New DataSet
        Dim conn As New SqlConnection(strconnDG)
        ' Amount sums unit sale price times exchange, and Total also multiplies by quantity; with
        ' quantity 2, unit price 50 and exchange 1, a row gives Amount 50 and Total 100.
        Dim strsql As String = "select Container_Type,Freight_Charge_Master.CURRENCY,  EXCHANGE ,sum(unitpricesale*EXCHANGE) as Amount,Sum(Quantity*unitpricesale*EXCHANGE) as Total,QUANTITY as Unit ,Charge_Code "
        strsql &= " from ((Freight_Charge_Master LEFT JOIN Charge On Charge.CHARGE_ID=Freight_Charge_Master.CHARGE_ID) INNER JOIN CURRENCY ON Freight_Charge_Master.CURRENCY=CURRENCY.CURRENCY ) inner join port on Freight_Charge_Master.payable_at_id=port.port_id "
        ' The subquery keeps only the currency row with the latest UPDATETIME, so each charge is
        ' converted at the most recent exchange rate.
        strsql &= " where Freight_Charge_Master.Continued=1 And upper(PrePaid_Collect)='" & UCase(IIf(chkPrepaidFN, "Prepaid", "Collect")) & "' And port_code like 'VNSGN' and  BL_ID='" & Replace(gBillOfLadingRpt, "'", "''") & "' And Charge.Charge_Code <> 'OF' and  Charge.Charge_Code <> 'ODB' AND CURRENCY.UPDATETIME=(SELECT MAX(CURRENCY.UPDATETIME)FROM CURRENCY WHERE CURRENCY =Freight_Charge_Master.CURRENCY ) "
        strsql &= "Group by Container_Type,Freight_Charge_Master.CURRENCY,Quantity,Charge_Code,EXCHANGE "
        Dim dt2 As New DataTable
        dt2 = ReadTable(strsql)
        Return dt2
ErrorHandler:
        DisplayMessage(True, Err.Description, "", vbExclamation)
    End Function
    ''' <summary>
    ''' Fills dscont with the container numbers of continued cargo lines on the booking's bills;
    ''' Load joins them into txtcont.
    ''' </summary>
    Public Sub QueryCargo()
        On Error GoTo ErrorHandler
        Dim mCMD As SqlClient.SqlCommand
        Dim mDA As SqlDataAdapter
        Dim Otbl As New DataSet
        Dim conn As New SqlConnection(strconnDG)
        Dim strsql As String = "Select container_no from (billoflading left join cargo on billoflading.bl_id=cargo.bl_id) left join container on cargo.ctn_id=container.ctn_id Where containeroutboundnotifyid= '" & Replace(mContainerOutboundNotifyId, "'", "''") & "'"
        strsql &= " And cargo.Continued=1 "
        dscont = ReadDataSet(strsql)
        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        DisplayMessage(True, Err.Description, "", vbExclamation)
    End Sub
    ''' <summary>
    ''' Returns the exchange rate from the first currency row matching the given code.
    ''' </summary>
    Public Function QueryCurr(ByVal curr As String) As Double
        Try

            Dim mCMD As SqlClient.SqlCommand
            Dim mDA As SqlDataAdapter
            Using conn As New SqlConnection(strconnDG)
                conn.Open()
                Dim strsql As String = " select exchange "
                strsql &= " From currency "
                strsql &= " Where currency=@currency"
                mCMD = New SqlClient.SqlCommand(strsql, conn)
                mCMD.Parameters.AddWithValue("@currency", If(curr, ""))
                mDA = New SqlClient.SqlDataAdapter(mCMD)
                ' dscurr is a form-level set reused across calls, so it is emptied before each
                ' fill.
                dscurr.Clear()
                mDA.Fill(dscurr)
                Return CDbl(dscurr.Tables(0).Rows(0)("exchange"))
            End Using
        Catch ex As Exception
            ' With no matching currency, Rows(0) throws and control ends here; the function then
            ' returns 0, the Double default.
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Binds cboAgent to all continued customers sorted by company, using Customer_ID as the value
    ''' and Company as the display text.
    ''' </summary>
    Public Sub QueryCustomer()
        On Error GoTo ErrorHandler
        Dim df, sp, str As String
        Dim valueMember As String = "Customer_ID"
        Dim displayMember As String = "Company"
        df = "Select Customer_ID,Company From Customer where Continued=1 Order By Company asc"
        loadDataToObject(cboAgent, df, valueMember, displayMember)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Loads the template, fills header text objects, runs the queries, computes totals, applies
    ''' print settings, then hands the document to the viewer.
    ''' </summary>
    Private Sub frmRptfreightNote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler

        Dim mContact, mCommon, mHBL, mNotify, mPhone As TextObject
        Dim crReportDocument As New ReportDocument
        chkCheckHBLFee.Checked = frmListBaseMaster.chkHBL.Checked
        mContainerOutboundNotifyId = frmListBaseMaster.BookingId
        If mContainerOutboundNotifyId = "{00000000-0000-0000-0000-000000000000}" Then Exit Sub
        Dim ReportName As String
        ReportName = "ReportDebitCreditAgent"
        ' The template must sit next to the executable; when it is missing, a message with the
        ' expected path is shown and nothing is loaded.
        Dim SamplePath As String = Application.StartupPath & "\" & ReportName & ".rpt"
        If Not File.Exists(SamplePath) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & SamplePath, "", vbExclamation)
            Return
        End If
        crReportDocument.Load(SamplePath)
        Dim sMessrs As String
        Dim mMessrsOjb As TextObject
        ' Report objects are looked up by name, so each name used in this method must exist in the
        ' template.
        mMessrsOjb = crReportDocument.ReportDefinition.ReportObjects("MESSRS")
        mMessrsOjb.Text = cboAgent.Text
        Dim strMessrs As String

        ' Agent details come from the combo's current text, read before QueryCustomer rebinds the
        ' list below.
        Dim AllInfo As String = QueryaGENTtELfAX()
        Dim ssAllInfo() As String = AllInfo.Split(CChar("$"))
        Dim mtels As TextObject = Nothing
        mtels = crReportDocument.ReportDefinition.ReportObjects("txttel")
        mtels.Text = ssAllInfo(0).Trim
        Dim mfax As TextObject = Nothing
        mfax = crReportDocument.ReportDefinition.ReportObjects("txtfax")
        mfax.Text = ssAllInfo(1).Trim
        Dim mtaxcode As TextObject = Nothing
        mtaxcode = crReportDocument.ReportDefinition.ReportObjects("txttaxcode")
        mtaxcode.Text = ssAllInfo(2).Trim
        Dim mAttn1 As TextObject = Nothing
        mAttn1 = crReportDocument.ReportDefinition.ReportObjects("txtto")
        mAttn1.Text = ssAllInfo(3).Trim

        ' Rebuilds OtableFreight with one empty table, which QueryFreight needs before it fills
        ' Tables(0).
        OtableFreight.Tables.Clear()
        OtableFreight.Tables.Add()
        QueryCustomer()
        QueryBill()
        QueryFreight()
        QueryCargo()
        ' The detail section is bound to the freight lines; the remaining fields are text objects
        ' set one by one.
        crReportDocument.SetDataSource(OtableFreight.Tables(0))
        Dim mMovement As TextObject
        Dim mCheck() As String = Split(strMessrs, Chr(13), , vbBinaryCompare)
        strMessrs = ""
        For c As Integer = 0 To mCheck.Length - 1
            strMessrs &= mCheck(c)
            For L As Integer = mCheck(c).Length To mMessrsOjb.Width \ 10
                strMessrs &= " "
            Next
        Next
        mMovement = crReportDocument.ReportDefinition.ReportObjects("date")
        mMovement.Text = Getdate()
        Dim total, sumbuy, sumsale As String
        Dim i As Integer
        ' Adds up dsSum's buy and sale columns; with no rows the strings stay unassigned, which VB
        ' treats as equal to "", so they default to "0" before conversion.
        For i = 0 To dsSum.Tables(0).Rows.Count - 1
            sumbuy = sumbuy + dsSum.Tables(0).Rows(i)("buy")
            sumsale = sumsale + dsSum.Tables(0).Rows(i)("sale")
        Next
        If sumbuy = "" Then
            sumbuy = "0"
        End If
        If sumsale = "" Then
            sumsale = "0"
        End If
        Dim txtsumbuy As TextObject
        txtsumbuy = crReportDocument.ReportDefinition.ReportObjects("txtsumbuy")
        txtsumbuy.Text = "USD " & sumbuy
        Dim txtsumsale As TextObject
        txtsumsale = crReportDocument.ReportDefinition.ReportObjects("txtsumsale")
        txtsumsale.Text = "USD " & sumsale
        Dim va As Double
        ' A positive or zero balance makes the note a debit; e.g. sale 1200 and buy 1500 give
        ' -300, shown as "USD -300" under the title CREDIT NOTE.
        va = CDbl(sumsale) - CDbl(sumbuy)
        Dim txtPayTo As TextObject
        txtPayTo = crReportDocument.ReportDefinition.ReportObjects("txtpaytoevlato")
        txtPayTo.Text = "USD " & va.ToString
        Dim txttitle As TextObject
        txttitle = crReportDocument.ReportDefinition.ReportObjects("txttitle")
        If va < 0 Then
            txttitle.Text = "CREDIT NOTE"
        Else
            txttitle.Text = "DEBIT NOTE"
        End If

        Dim cont As String
        Dim j As Integer
        ' Container numbers are concatenated with no separator.
        For j = 0 To dscont.Tables(0).Rows.Count - 1
            cont = cont & dscont.Tables(0).Rows(j)("container_no").ToString
        Next
        Dim txtcont As TextObject
        txtcont = crReportDocument.ReportDefinition.ReportObjects("txtcont")
        txtcont.Text = cont
        Dim txtBL_NO As TextObject
        Dim vessel As TextObject
        ' Header fields are filled only when QueryBill found a bill; otherwise the template text
        ' stays as designed.
        If otable.Rows.Count > 0 Then

            txtBL_NO = crReportDocument.ReportDefinition.ReportObjects("BL_NO")
            txtBL_NO.Text = otable.Rows(0)("bl_no").ToString
            vessel = crReportDocument.ReportDefinition.ReportObjects("vessel")
            ' The vessel line reads as vessel / voyage / ETD.
            vessel.Text = otable.Rows(0)("vessel").ToString & " / " & otable.Rows(0)("VoyNo").ToString & " / " & otable.Rows(0)("ETD").ToString

            Dim POL As TextObject
            POL = crReportDocument.ReportDefinition.ReportObjects("POL")
            POL.Text = otable.Rows(0)("POL").ToString

            Dim POD As TextObject
            POD = crReportDocument.ReportDefinition.ReportObjects("POD")
            POD.Text = otable.Rows(0)("POD").ToString


            Dim Dest As TextObject
            Dest = crReportDocument.ReportDefinition.ReportObjects("Dest")
            Dest.Text = otable.Rows(0)("DEST").ToString

            Dim txtfile As TextObject
            txtfile = crReportDocument.ReportDefinition.ReportObjects("txtfile")
            txtfile.Text = otable.Rows(0)("fileno").ToString
        End If
        Dim ttotal As Double
        Dim idem As Integer
        ttotal = 0
        idem = 0

        Dim pmMargins As Object
        Dim pageMargins As PageMargins

        ' Copies the global margin settings into the document's margins and applies them;
        ' orientation then follows the main form's portrait menu check.
        pmMargins = crReportDocument.PrintOptions.PageMargins
        pmMargins.topMargin = gTopM
        pmMargins.bottomMargin = gBottomM
        pmMargins.leftMargin = gLeftM
        pmMargins.rightMargin = gRightM
        crReportDocument.PrintOptions.ApplyPageMargins(CType(pmMargins, PageMargins))
        If frmMain.mnuReportOrientationPortrait.Checked Then
            crReportDocument.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            crReportDocument.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If

        ' Refreshes the document before display so the viewer renders the newly bound data.
        crReportDocument.Refresh()
        ShowReport(CrystalReportViewer1, crReportDocument)
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
ErrorHandler:
        DisplayMessage(True, Err.Description, "", vbExclamation)
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Reruns the full load, re-querying and rebuilding the report with the current agent
        ' selection.
        frmRptfreightNote_Load(sender, e)
    End Sub

    Private Sub frmRPTDebitCreditAgentFromBill_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ShowReport(CrystalReportViewer1, Nothing)
    End Sub
End Class

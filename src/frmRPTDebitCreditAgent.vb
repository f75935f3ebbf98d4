' Builds and shows a debit or credit note to an agent for one outbound container notification in a
' Crystal Reports viewer. The form's Load handler takes the notification id from frmSaleSerCharge,
' loads the report file from the startup folder and fills its text objects. It runs the query
' methods in order: agency name, customer combo, bill header into otable, collect freight rows
' into OtableFreight with buy/sale amounts into dsSum, then container numbers into dscont. It sums
' the buy and sale amounts, subtracts the handling fee and picks the note title from the sign of
' the balance. Page margins and orientation then come from global settings, and the Refresh button
' reruns the whole load.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System
Imports Microsoft.VisualBasic
Imports System.Management
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Public Class frmRPTDebitCreditAgent
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Bill header rows from QueryBill; only row 0 is read, to fill the report's bill, vessel, port
    ''' and file fields.
    ''' </summary>
    Dim otable As DataTable
    ''' <summary>
    ''' Prepaid price-bill rows from QueryPriceBill, with FreightNoteOther rows appended when that
    ''' flag is set.
    ''' </summary>
    Dim OtablePrice As DataTable
    ''' <summary>
    ''' Only Tables(0) is used; it is the report's data source, and Load must clear and re-add it
    ''' before QueryFreight fills it.
    ''' </summary>
    Dim OtableFreight As New DataSet
    ''' <summary>
    ''' One row per collect freight line, with numeric buy and sale columns that Load totals.
    ''' </summary>
    Dim dsSum As New DataSet
    ''' <summary>
    ''' Container numbers for the notification, concatenated by Load into the txtcont field.
    ''' </summary>
    Dim dscont As New DataSet
    ''' <summary>
    ''' Cleared and refilled on each QueryCurr call, so it only ever holds the latest currency
    ''' lookup.
    ''' </summary>
    Dim dscurr As New DataSet
    ''' <summary>
    ''' Key for most queries on this form; Load overwrites it from frmSaleSerCharge each time it
    ''' runs.
    ''' </summary>
    Public mContainerOutboundNotifyId As String

    ''' <summary>
    ''' Loads prepaid price-bill lines for the report's bill id at port VNSGN, then, if
    ''' FreightnoteotherFN is set, appends FreightNoteOther lines for the bill number into the same
    ''' table.
    ''' </summary>
    Public Sub QueryPriceBill()
        On Error GoTo Err_Handler
        Dim cnn As New SqlConnection(strconnDG)
        Dim myadapter As SqlDataAdapter
        Dim olddataset As New DataSet
        Dim mySQL As String
        Dim mysqlcommand As SqlCommand

        ' Type='' adds an empty Type column so the appended FreightNoteOther rows, which carry a
        ' real Type, share the table's columns.
        mySQL = "Select Currency,UnitPrice,DebitPrice,Quantity,Charge_Code,Type='' From PriceBillMaster "
        mySQL = mySQL & " LEFT JOIN Charge On Charge.Charge_ID=PriceBillMaster.Charge_ID "
        mySQL = mySQL & "Where PriceBillMaster.BL_ID='" & Replace(Option_Renamed.gBillOfLadingRpt, "'", "''") & "' AND POP LIKE 'VNSGN' And PriceBillMaster.Continued=1 " & _
                        "And PriceBillMaster.PrePaid_Collect='PREPAID'"
        mysqlcommand = New SqlCommand(mySQL, cnn)
        myadapter = New SqlDataAdapter(mysqlcommand)
        Me.Cursor = Cursors.WaitCursor
        cnn.Open()
        ' Clearing the old table empties any rows still bound elsewhere before the reference is
        ' swapped to the new dataset's table.
        If Not IsNothing(OtablePrice) Then
            OtablePrice.Clear()
        End If
        myadapter.Fill(olddataset, "PriceBill")
        OtablePrice = olddataset.Tables(0)

        If Option_Renamed.FreightnoteotherFN = True Then
            ' Fee is aliased to debitPrice so these rows fill the same amount column as the
            ' price-bill rows when appended.
            mySQL = " Select Currency,Fee as debitPrice,Quantity,Charge_Code,Type "
            mySQL = mySQL & " From FreightNoteOther "
            mySQL = mySQL & " where Continued=1 And BL_NO='" & Replace(Option_Renamed.gBillNoRpt, "'", "''") & "' Order By Type DESC"
            mysqlcommand = New SqlCommand(mySQL, cnn)

            myadapter = New SqlDataAdapter(mysqlcommand)
            myadapter.Fill(OtablePrice)
        End If
        ' The flag is reset on every successful pass, so the extra FreightNoteOther rows are added
        ' only for the call right after it is set.
        Option_Renamed.FreightnoteotherFN = False
        cnn.Close()

        Me.Cursor = Cursors.Default
        Exit Sub
Err_Handler:
        If cnn IsNot Nothing Then cnn.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' Reads the bill header (bill number, file number, vessel, voyage, ETD, ports, destination)
    ''' for the current notification into otable. Only live bills are kept, and the left joins leave
    ''' the vessel and schedule fields null when they are missing.
    ''' </summary>
    Public Sub QueryBill()
        On Error GoTo Err_Handler
        Dim cnn As New SqlConnection(strconnDG)
        Dim myadapter As SqlDataAdapter
        Dim olddataset As New DataSet
        Dim mySQL As String
        Dim mysqlcommand As SqlCommand
        mySQL = "Select billoflading.bl_id,BL_NO,ContainerOutboundNotify.[fileno],Vessel.VESSEL,SailingSchedule.VoyNo as VoyNo,SailingSchedule.ETD as ETD " & _
                ",PORT_OF_DISCHARGE_NAME as POD,PORT_OF_LOADING_NAME as POL " & _
                ",SailingSchedule.VoyNo as VoyAge,PLACE_OF_DESTINATION_NAME as Dest  "
        mySQL = mySQL & "from (((BillOfLading LEFT JOIN ContainerOutboundNotify On BillOfLading.ContainerOutboundNotifyID=ContainerOutboundNotify.ContainerOutboundNotifyID)"
        mySQL = mySQL & " LEFT JOIN SailingSchedule On SailingSchedule.SailingScheduleID=ContainerOutboundNotify.SailingScheduleID) "
        mySQL = mySQL & " LEFT JOIN Vessel On Sailingschedule.Vessel_Id=Vessel.Vessel_ID )"
        mySQL = mySQL & "Where ContainerOutboundNotify.ContainerOutboundNotifyId ='" & Replace(Me.mContainerOutboundNotifyId, "'", "''") & "' And BillOfLading.Continued=1"
        mysqlcommand = New SqlCommand(mySQL, cnn)
        myadapter = New SqlDataAdapter(mysqlcommand)
        Me.Cursor = Cursors.WaitCursor
        cnn.Open()
        If Not IsNothing(otable) Then
            otable.Clear()
        End If
        myadapter.Fill(olddataset, "CargoDesc")
        cnn.Close()
        otable = olddataset.Tables(0)


        Me.Cursor = Cursors.Default
        Exit Sub
Err_Handler:
        If cnn IsNot Nothing Then cnn.Close()
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' Returns the agency name from the first bill of the notification, or an empty string when
    ''' none exists. After an error it shows a message and falls off the end, returning Nothing.
    ''' </summary>
    Public Function QueryaGENTtELfAX() As String


        On Error GoTo Err_Handler
        Dim myDataSet As New DataSet
        Dim dsAgenttelfax As New DataSet
        Dim SQL As String
        SQL = "select agencyname from billoflading where containeroutboundnotifyid='" & Replace(Me.mContainerOutboundNotifyId, "'", "''") & "'"
        dsAgenttelfax = ReadDataSet(SQL)
        If dsAgenttelfax.Tables(0).Rows.Count > 0 Then
            Return dsAgenttelfax.Tables(0).Rows(0).Item("agencyname").ToString
        End If
        Return ""
Err_Handler:
        DisplayMessage(True, Err.Description, "", 48)
    End Function
    ''' <summary>
    ''' Fills OtableFreight.Tables(0) with collect freight lines for the report and dsSum with
    ''' matching numeric amounts. A row is kept if any of payterm, paytermsale or paytermspecial is
    ''' COLLECT.
    ''' </summary>
    Public Sub QueryFreight()
        On Error GoTo Err_Handler
        Dim cnn As New SqlConnection(strconnDG)
        Dim myadapter As SqlDataAdapter
        Dim olddataset As New DataSet
        Dim mySQL As String
        Dim mysqlcommand As SqlCommand

        ' Each display column is shown as unit plus amount only when its own payment term is
        ' COLLECT, and is blank otherwise. A row kept only for paytermspecial shows both columns
        ' blank.
        mySQL = "select charge.charge as chargecode,freight = case payterm " & _
            " when  'COLLECT'" & _
            " then  unit + ' ' + freight" & _
            "   else ''  end  ,freightsale=case paytermsale when 'COLLECT' then unit + ' ' + freightsale else '' end , " & _
            "payterm,paytermsale"
        mySQL = mySQL & " from freightsale left join charge on charge.charge_code=freightsale.chargecode  "
        mySQL = mySQL & " where Freightsale.Continued=1 And ContainerOutboundNotifyId='" & Replace(Me.mContainerOutboundNotifyId, "'", "''") & "' and (payterm='COLLECT' or paytermsale ='COLLECT' or paytermspecial ='COLLECT')"

        mysqlcommand = New SqlCommand(mySQL, cnn)
        myadapter = New SqlDataAdapter(mysqlcommand)
        cnn.Open()
        ' Tables(0) throws if the dataset has no table, so this relies on Load having added one
        ' first.
        If Not IsNothing(OtableFreight.Tables(0)) Then
            OtableFreight.Tables(0).Clear()
        End If
        myadapter.Fill(OtableFreight.Tables(0))
        cnn.Close()

        Dim mySQLsum As String
        ' Same filter as above, but the amounts are converted to float with 0 for non-collect
        ' terms, so Load can total them directly.
        mySQLsum = "  select buy = case payterm " & _
                    " when  'COLLECT'" & _
                    " then   convert(float,freight)  " & _
                    " else 0  end , sale = case paytermsale " & _
                    " when  'COLLECT'" & _
                    " then   convert(float,freightsale)  " & _
                    " else 0  end  "
        mySQLsum = mySQLsum & " from freightsale where Freightsale.Continued=1 And ContainerOutboundNotifyId='" & Replace(mContainerOutboundNotifyId, "'", "''") & "' and (payterm='COLLECT' or paytermsale ='COLLECT' or paytermspecial ='COLLECT')"

        dsSum = ReadDataSet(mySQLsum)

        Exit Sub
Err_Handler:
        If cnn IsNot Nothing Then cnn.Close()
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' Returns the number of live house bills under the report's bill id. COUNT always returns one
    ''' row, so the zero-row branch is only a guard; on error it shows a message and returns 0.
    ''' </summary>
    Public Function QuantityOfHouse() As Integer
        Try
            Dim slh As String
            Dim i As Integer
            Dim SQL1 As String
            SQL1 = "select count (*) as slh from billoflading_house "
            SQL1 = SQL1 & " where BL_ID='" & Replace(Option_Renamed.gBillOfLadingRpt, "'", "''") & "' and continued=1 "
            Dim da As New DataTable
            da = ReadTable(SQL1)
            If da.Rows.Count = 0 Then
                QuantityOfHouse = 0
                Exit Function
            End If
            slh = da.Rows(i).Item("slh").ToString
            QuantityOfHouse = slh
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Returns per-charge totals in the local currency for the report's bill at port VNSGN,
    ''' skipping OF and ODB charges. The prepaid or collect side is chosen by chkPrepaidFN.
    ''' </summary>
    Public Function QueryPrice() As DataTable
        On Error GoTo Err_Handler

        Dim cnn As New SqlConnection(strconnDG)


        Dim myadapter As SqlDataAdapter
        Dim olddataset As New DataSet
        Dim mySQL As String


        Dim mysqlcommand As SqlCommand

        mySQL = "select Container_Type,Freight_Charge_Master.CURRENCY,  EXCHANGE " & _
                ",sum(unitpricesale*EXCHANGE) as Amount,Sum(Quantity*unitpricesale*EXCHANGE) as Total" & _
                ",QUANTITY as Unit ,Charge_Code "
        mySQL = mySQL & " from ((Freight_Charge_Master LEFT JOIN Charge On Charge.CHARGE_ID=Freight_Charge_Master.CHARGE_ID) INNER JOIN CURRENCY ON Freight_Charge_Master.CURRENCY=CURRENCY.CURRENCY ) inner join port on Freight_Charge_Master.payable_at_id=port.port_id "

        ' The UPDATETIME subquery joins only the newest CURRENCY row for each currency. For
        ' example, a charge of 10 at quantity 3 with exchange 2 gives Amount 20 and Total 60.
        mySQL = mySQL & " where Freight_Charge_Master.Continued=1 And upper(PrePaid_Collect)='" & UCase(IIf(Option_Renamed.chkPrepaidFN, "Prepaid", "Collect")) & "' And port_code like 'VNSGN' and  BL_ID='" & Replace(Option_Renamed.gBillOfLadingRpt, "'", "''") & "' And Charge.Charge_Code <> 'OF' and  Charge.Charge_Code <> 'ODB' AND CURRENCY.UPDATETIME=(SELECT MAX(CURRENCY.UPDATETIME)FROM CURRENCY WHERE CURRENCY =Freight_Charge_Master.CURRENCY ) "

        mySQL = mySQL & "Group by Container_Type,Freight_Charge_Master.CURRENCY,Quantity,Charge_Code,EXCHANGE "


        Dim ds As New DataTable

        ds = ReadTable(mySQL)
        Return ds

Err_Handler:
        DisplayMessage(True, Err.Description, "", 48)
    End Function
    ''' <summary>
    ''' Loads the container numbers of live cargo rows on the notification's bills into dscont.
    ''' </summary>
    Public Sub QueryCargo()
        On Error GoTo Err_Handler
        Dim cnn As New SqlConnection(strconnDG)
        Dim myadapter As SqlDataAdapter
        Dim olddataset As New DataSet
        Dim mySQL As String
        Dim mysqlcommand As SqlCommand

        mySQL = "Select container_no from (billoflading left join cargo on billoflading.bl_id=cargo.bl_id) left join container on cargo.ctn_id=container.ctn_id " & _
                     "Where containeroutboundnotifyid= '" & Replace(mContainerOutboundNotifyId, "'", "''") & "'"
        mySQL = mySQL & " And cargo.Continued=1 "

        dscont = ReadDataSet(mySQL)
        Me.Cursor = Cursors.Default
        Exit Sub
Err_Handler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' Returns the exchange rate of the first CURRENCY row matching the code. With no match,
    ''' Rows(0) throws, a message box appears and the function returns 0.
    ''' </summary>
    Public Function QueryCurr(ByVal curr As String) As Double
        Try

            Dim cnn As New SqlConnection(strconnDG)
            cnn.Open()
            Dim sqlstr As String
            sqlstr = " select exchange "
            sqlstr = sqlstr & " From currency "
            sqlstr = sqlstr & " Where currency='" & Replace(curr, "'", "''") & "'"
            Dim sqlcommand As New SqlCommand(sqlstr, cnn)
            Dim myadapter As New SqlDataAdapter(sqlcommand)
            dscurr.Clear()
            myadapter.Fill(dscurr)
            QueryCurr = dscurr.Tables(0).Rows(0).Item("exchange")
        Catch ex As Exception
            MsgBox(Err.Description)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Fills cboAgent with live customers sorted by company, showing Company and keeping
    ''' Customer_ID as the value.
    ''' </summary>
    Public Sub QueryCustomer()
        On Error GoTo Err_Handler
        Dim valueAgent As String
        Dim textAgent As String
        Dim sqlAgent As String
        valueAgent = "Customer_ID"
        textAgent = "Company"
        sqlAgent = "Select Customer_ID,Company From Customer where Continued=1 Order By Company asc"
        Call loadDataToObject(cboAgent, sqlAgent, valueAgent, textAgent)
        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Totals the price of live handlingoutbound rows flagged foragency for the bill and formats it
    ''' to two decimals; with no rows it returns "0.00".
    ''' </summary>
    Public Function QueryHandingFee(ByVal bl_ID As String) As String
        Try
            Dim handingfee As Double
            Dim i As Integer
            Dim cur As String
            Dim myDataSet As New DataSet
            Dim SQL As String
            SQL = "Select * from handlingoutbound where foragency=1 and bl_id='" & Replace(bl_ID, "'", "''") & "' and continued=1 "
            myDataSet = ReadDataSet(SQL)
            If myDataSet.Tables(0).Rows.Count > 0 Then
                For i = 0 To myDataSet.Tables(0).Rows.Count - 1
                    cur = myDataSet.Tables(0).Rows(i).Item("currency").ToString
                    ' Price is read as text and converted back to Double by the addition, so a
                    ' null price would fail the conversion and go to the Catch.
                    handingfee = handingfee + myDataSet.Tables(0).Rows(i).Item("price").ToString
                Next
            Else
                handingfee = 0
            End If
            QueryHandingFee = FormatNumber(handingfee, 2)
        Catch ex As Exception
            MsgBox((Err.Description))
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Unlike QueryHandingFee, this sums every live handling row regardless of foragency and shows
    ''' the absolute total. The currency comes from the last row, e.g. rows of USD -30 and USD -20
    ''' give "USD 50.00", and with no rows the result is " 0.00".
    ''' </summary>
    Public Function QueryHandingFeeCurr(ByVal bl_ID As String) As String
        Try
            Dim handingfee As Double
            Dim i As Integer
            Dim Cur As String
            Dim myDataSet As New DataSet
            Dim SQL As String
            SQL = "Select * from handlingoutbound where bl_id='" & Replace(bl_ID, "'", "''") & "' and continued=1 "
            myDataSet = ReadDataSet(SQL)
            If myDataSet.Tables(0).Rows.Count > 0 Then
                For i = 0 To myDataSet.Tables(0).Rows.Count - 1
                    Cur = myDataSet.Tables(0).Rows(i).Item("currency").ToString
                    handingfee = handingfee + myDataSet.Tables(0).Rows(i).Item("price").ToString
                Next
            Else
                handingfee = 0
            End If
            handingfee = Math.Abs(handingfee)
            QueryHandingFeeCurr = Cur & " " & FormatNumber(handingfee, 2)
        Catch ex As Exception
            MsgBox((Err.Description))
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Builds the whole note. Each step writes into report objects looked up by name, so renaming
    ''' an object in the .rpt breaks the lookup here.
    ''' </summary>
    Private Sub frmRptfreightNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err_Handler
        Dim myReportDocument As New ReportDocument
        Dim obj_bl_no As TextObject
        Dim bl As String
        Dim vessel As String
        Dim fil As String
        Dim DestPlace As String
        Dim totalamountbuy As String
        Dim repo_file As String
        Dim reportName As String
        Dim mPrinter As String

        Dim customer As String
        Dim totalamountsale As String
        Dim handingfee As String
        Dim chargeprepaid As Double
        Dim Cont As String
        Dim txInvoiceNo As TextObject
        Dim txtpaytoevlato As TextObject
        Dim txtSumSale As TextObject
        Dim txtSumBuy As TextObject
        Dim mesers As TextObject
        Dim txtContainerNo As TextObject
        Dim txtdate As TextObject
        Dim txthandlingfee As TextObject
        Dim txtTitle As TextObject
        chkCheckHBLFee.Checked = frmListBaseMaster.chkHBL.Checked
        mContainerOutboundNotifyId = frmSaleSerCharge.mContainerOutboundNotifyId
        ' When the notification id from frmSaleSerCharge matches this literal, no report is loaded
        ' and the viewer is left as it was.
        If mContainerOutboundNotifyId = "{00000000-0000-0000-0000-000000000000}" Then
            Exit Sub
        End If
        reportName = "ReportDebitCreditAgent"
        repo_file = Application.StartupPath & "\" & reportName & ".rpt"
        If Not File.Exists(repo_file) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & repo_file, "", 48)
            Exit Sub
        Else
            myReportDocument.Load(repo_file)
        End If

        customer = QueryaGENTtELfAX()

        mesers = myReportDocument.ReportDefinition.ReportObjects.Item("MESSRS")
        mesers.Text = customer


        ' Rebuilds the freight dataset with one empty table, which QueryFreight needs before it
        ' can clear and fill Tables(0).
        OtableFreight.Tables.Clear()
        OtableFreight.Tables.Add()
        QueryCustomer()

        ' QueryBill must run before the otable checks below, and QueryFreight must run before
        ' dsSum and Tables(0) are read.
        QueryBill()
        QueryFreight()
        QueryCargo()
        myReportDocument.SetDataSource(OtableFreight.Tables(0))
        Dim spl() As String
        Dim print As String
        spl = Split(print, vbCr)
        print = ""
        For i = 0 To spl.Length - 1
            print = print & spl(i)
            For j = spl(i).Length To mesers.Width \ 10
                print = print & " "
            Next
        Next

        txtdate = myReportDocument.ReportDefinition.ReportObjects.Item("date")
        txtdate.Text = Getdate()
        ' Totals the buy and sale columns. With no rows the variables stay Nothing, which compares
        ' equal to "", so the checks below set them to "0".
        For ii = 0 To dsSum.Tables(0).Rows.Count - 1
            totalamountbuy = totalamountbuy + dsSum.Tables(0).Rows(ii).Item("buy")
            totalamountsale = totalamountsale + dsSum.Tables(0).Rows(ii).Item("sale")
        Next
        If totalamountbuy = "" Then
            totalamountbuy = "0"
        End If
        If totalamountsale = "" Then
            totalamountsale = "0"
        End If
        Dim txtamountbuy As TextObject
        Dim txtamountsale As TextObject
        txtamountbuy = myReportDocument.ReportDefinition.ReportObjects.Item("txtsumbuy")
        txtamountbuy.Text = "USD " & totalamountbuy
        txtamountsale = myReportDocument.ReportDefinition.ReportObjects.Item("txtsumsale")
        txtamountsale.Text = "USD " & totalamountsale

        txtTitle = myReportDocument.ReportDefinition.ReportObjects.Item("txttitle")
        For i = 0 To dscont.Tables(0).Rows.Count - 1
            Cont = Cont & dscont.Tables(0).Rows(i).Item("container_no").ToString
        Next
        txtContainerNo = myReportDocument.ReportDefinition.ReportObjects.Item("txtcont")
        txtContainerNo.Text = Cont
        ' The header fields and the profit-share line are filled only when a live bill exists;
        ' otherwise they keep the report's design-time text.
        If otable.Rows.Count > 0 Then
            obj_bl_no = myReportDocument.ReportDefinition.ReportObjects.Item("BL_NO")
            obj_bl_no.Text = (otable.Rows(0).Item("bl_no").ToString)
            Dim obj_vessel As TextObject
            obj_vessel = myReportDocument.ReportDefinition.ReportObjects.Item("vessel")
            obj_vessel.Text = otable.Rows(0).Item("vessel").ToString & " / " & otable.Rows(0).Item("VoyNo").ToString & " / " & otable.Rows(0).Item("ETD").ToString
            Dim pol As TextObject
            pol = myReportDocument.ReportDefinition.ReportObjects.Item("POL")
            pol.Text = otable.Rows(0).Item("POL").ToString
            Dim obj_DestPlace As TextObject
            Dim Pod As TextObject
            Pod = myReportDocument.ReportDefinition.ReportObjects.Item("POD")
            Pod.Text = otable.Rows(0).Item("POD").ToString
            obj_DestPlace = myReportDocument.ReportDefinition.ReportObjects.Item("Dest")
            obj_DestPlace.Text = otable.Rows(0).Item("DEST").ToString
            txInvoiceNo = myReportDocument.ReportDefinition.ReportObjects.Item("txtfile")
            txInvoiceNo.Text = otable.Rows(0).Item("fileno").ToString
            Dim txthandlingfee_ As TextObject
            txthandlingfee_ = myReportDocument.ReportDefinition.ReportObjects.Item("txthandlingfee")
            handingfee = QueryHandingFee(otable.Rows(0).Item("bl_id").ToString)

            txthandlingfee_.Text = "Your profit share : " & QueryHandingFeeCurr(otable.Rows(0).Item("bl_id").ToString)
        End If
        ' The balance is sale minus buy, and the handling fee is subtracted only when that
        ' difference is not zero. Example: sale 1200, buy 1000, fee 50 gives 150 and a DEBIT NOTE;
        ' sale 900, buy 1000, fee 50 gives -150, shown as USD 150 on a CREDIT NOTE.
        chargeprepaid = totalamountsale - totalamountbuy
        txtpaytoevlato = myReportDocument.ReportDefinition.ReportObjects.Item("txtpaytoevlato")
        If Not chargeprepaid = 0 Then
            chargeprepaid = chargeprepaid - handingfee
        End If

        txtpaytoevlato.Text = "USD " + chargeprepaid.ToString

        ' A negative balance is shown as a positive figure, and the title alone tells the
        ' direction; a zero balance counts as a debit note.
        If chargeprepaid < 0 Then
            txtpaytoevlato.Text = "USD " + Math.Abs(chargeprepaid).ToString
            txtTitle.Text = "CREDIT NOTE"
        Else
            txtTitle.Text = "DEBIT NOTE"

        End If
        ' With no collect freight rows, the profit-share line is hidden and, when a live bill
        ' exists, the balance field shows its handling fee with its currency instead. This
        ' overrides the text set above.
        If OtableFreight.Tables(0).Rows.Count > 0 Then
        Else
            'hide

            myReportDocument.ReportDefinition.ReportObjects.Item("txthandlingfee").ObjectFormat.EnableSuppress = True
            ' This runs after the title is chosen, so the title still reflects the zero balance,
            ' while this field now shows the handling fee with its currency.
            If otable.Rows.Count > 0 Then txtpaytoevlato.Text = QueryHandingFeeCurr(otable.Rows(0).Item("bl_id").ToString) + " " + "(Handling Fee)"

        End If

        Dim spacing As Double = 0
        Dim l As Integer = 0

        ' PageMargins is taken as Object so its fields can be set late-bound from the global
        ' margin values before being applied back.
        Dim m As Object = myReportDocument.PrintOptions.PageMargins
        m.topMargin = gTopM
        m.bottomMargin = gBottomM
        m.leftMargin = gLeftM
        m.rightMargin = gRightM
        myReportDocument.PrintOptions.ApplyPageMargins(m)
        ' Orientation follows the portrait menu item on the main form at load time; changing it
        ' later needs a Refresh to take effect.
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            myReportDocument.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            myReportDocument.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If

        ' The document is refreshed before it is bound to the viewer so the viewer renders the
        ' text objects and data source set above.
        myReportDocument.Refresh()
        Me.CrystalReportViewer1.ReportSource = myReportDocument
        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.Show()
        Exit Sub
Err_Handler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Reruns the whole load, re-querying every table and rebuilding the report from the
        ' current notification on frmSaleSerCharge.
        frmRptfreightNote_Load(sender, e)
    End Sub

End Class

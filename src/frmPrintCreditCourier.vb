Imports System.IO
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine


''' <summary>
''' Viewer form for two Crystal reports: the courier credit statement (PrintRpt) and the outbound
''' debit note (PrintRpt_tigia). Data comes from globals such as gCourierCusID, gOutboundID and
''' gOutboundCusID, which must be set before the form loads or a print method runs.
''' </summary>
Public Class frmPrintCreditCourier
    Dim Vessel, VoyAge As String
    Public oTableCustomerInfo, oTableremarks As DataTable
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    Public flag As Integer
    Dim oTableCountContainerType As New DataTable
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO , " & _
                                        " Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "

    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "

    Private Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "

    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strCustomerInfoSelect As String
        strCustomerInfoSelect = " select * "
        strCustomerInfoSelect = strCustomerInfoSelect & " FROM customer "
        strCustomerInfoSelect = strCustomerInfoSelect & "  "
        strCustomerInfoSelect = strCustomerInfoSelect & "  "
        strCustomerInfoSelect = strCustomerInfoSelect & "WHERE "
        ' Only an active customer (Continued=1) with id gCourierCusID is returned. Quotes in the
        ' id are doubled so the literal stays closed.
        Return strCustomerInfoSelect & " customer_id= '" & Replace(gCourierCusID, "'", "''") & "' And Continued=1"

' This is reached only when building the string fails, because the line above returns. The caller
' then runs whatever text was built so far.
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strCustomerInfoSelect

    End Function

    ''' <summary>
    ''' Loads the customer row for gCourierCusID into oTableCustomerInfo. Both report builders read
    ''' only Rows(0).
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim connection As New SqlConnection(strconnDG)
        Dim MyCommand As SqlCommand
        Dim MyDataAdapter As SqlDataAdapter
        Dim objdata As New DataSet
        Dim str As String

        If IsNothing(argCriteria) Then
            str = MakeQueryCustomerInfo()
        Else
            str = MakeQueryCustomerInfo(argCriteria, index)
        End If
        MyCommand = New SqlCommand(str, connection)
        MyDataAdapter = New SqlDataAdapter(MyCommand)
        Me.Cursor = Cursors.WaitCursor
        connection.Open()
        ' Fill adds rows to the table already held in dsCustomerInfo, so the table is cleared
        ' first. Without this, each Refresh would stack customer rows and Rows(0) would keep the
        ' first one ever loaded.
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()

        MyDataAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        connection.Close()
        oTableCustomerInfo = dsCustomerInfo.Tables(0)

        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        connection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strBillOfLadingSelectCourier As String
        strBillOfLadingSelectCourier = strBillOfLadingSelect
        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim connection As New SqlConnection(strconnDG)
        Dim MyCommand As SqlCommand
        Dim MyDataAdapter As SqlDataAdapter
        Dim objdata As New DataSet
        Dim str As String
        If IsNothing(argCriteria) Then
            str = MakeQueryBillOfLading()
        Else
            str = MakeQueryBillOfLading(argCriteria, index)
        End If
        MyCommand = New SqlCommand(str, connection)
        MyDataAdapter = New SqlDataAdapter(MyCommand)
        Me.Cursor = Cursors.WaitCursor
        connection.Open()
        ' Fill adds to the table already held in dsBillOfLading, so it is cleared first to keep
        ' Refresh from stacking rows.
        If Not IsNothing(oTableBillOfLading) Then oTableBillOfLading.Clear()

        MyDataAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        connection.Close()

        oTableBillOfLading = dsBillOfLading.Tables(0)

        Me.Cursor = Cursors.Default

        Exit Sub
ErrorHandler:
        connection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strCargoSelect As String
        strCargoSelect = " select * from Outbound "
        strCargoSelect &= "WHERE (BLOB_ID = '" & Replace(gOutboundID, "'", "''") & "') "
        ' argCriteria is appended as it is after the closing parenthesis, so it must begin with
        ' its own AND or OR.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return strCargoSelect & argCriteria
        End If
        Return strCargoSelect
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strCargoSelect

    End Function

    ''' <summary>
    ''' Loads the outbound record for gOutboundID into oTableCargoInfo. The debit note reads only
    ''' its first row.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim connection As New SqlConnection(strconnDG)

        Dim MyCommand As SqlCommand
        Dim MyDataAdapter As SqlDataAdapter
        Dim objdata As New DataSet
        Dim str As String
        If IsNothing(argCriteria) Then
            str = MakeQueryCargo()
        Else
            str = MakeQueryCargo(argCriteria, index)
        End If

        MyCommand = New SqlCommand(str, connection)
        MyDataAdapter = New SqlDataAdapter(MyCommand)
        Me.Cursor = Cursors.WaitCursor
        connection.Open()
        ' Fill adds to the table already held in dsCargoInfo, so it is cleared first to keep
        ' Rows(0) the current record.
        If Not IsNothing(oTableCargoInfo) Then oTableCargoInfo.Clear()

        MyDataAdapter.Fill(dsCargoInfo, "BillOfLadingList")
        connection.Close()
        oTableCargoInfo = dsCargoInfo.Tables(0)

        Me.Cursor = Cursors.Default


        Exit Sub
ErrorHandler:
        connection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Reads the same outbound record as QueryCargo, but only when Continued=1. An inactive record
    ''' leaves oTableremarks empty, so Arrival, Receipt and Payment keep their template text.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim connection As New SqlConnection(strconnDG)

        Dim MyCommand As SqlCommand
        Dim MyDataAdapter As SqlDataAdapter
        Dim objdata As New DataSet
        Dim str As String = "SELECT * "
        str &= "FROM Outbound "
        str &= "WHERE BLOB_id = '" & Replace(gOutboundID, "'", "''") & "' And Continued=1"

        MyCommand = New SqlCommand(str, connection)
        MyDataAdapter = New SqlDataAdapter(MyCommand)
        Me.Cursor = Cursors.WaitCursor
        connection.Open()
        ' objdata is new on each call, so Clear only empties the table from the previous call
        ' before the reference is replaced.
        If Not IsNothing(oTableremarks) Then oTableremarks.Clear()
        MyDataAdapter.Fill(objdata, "remarks")
        connection.Close()

        oTableremarks = objdata.Tables(0)

        Me.Cursor = Cursors.Default
        Exit Sub

ErrorHandler:
        connection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when another bill on the same Vessel and VoyAge shares a container with
    ''' gBillNoInBound and gBillNoInBound has no Freight_Charge_IB rows. Top 1 is enough because
    ''' only existence is tested. On an exception the message is shown and the function returns
    ''' False.
    ''' </summary>
    Function CheckLCLCargo() As Boolean

        Dim strSQL As String
        Dim oTable As DataTable
        Try
            ''Kiem tra xem co duoc in mot hoac hai hoa don
            ''Kiem tra LCL Hay LOT
            strSQL = "select Top 1 Container_No "
            strSQL &= " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            strSQL &= " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(gBillNoInBound, "'", "''") & "'"
            strSQL &= " And Container_No In "
            strSQL &= "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQL &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            strSQL &= " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(gBillNoInBound, "'", "''") & "')=0"

            oTable = New DataTable
            oTable = ReadTable(strSQL)
            If oTable.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If


        Catch ex As Exception
            Call DisplayMessage(True, Err.Description, "", 48)
            Exit Try
        End Try

    End Function

    ''' <summary>
    ''' Builds the credit statement for gCourierCusID over the range typed on frmCourierDocumnet,
    ''' from TextBox5 to TextBox4. Any exception closes the form and shows the message.
    ''' </summary>
    Public Sub PrintRpt()
        Try
            Dim objdata As New DataSet
            Call QueryCustomerInfo()

            Dim RPT As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim SQL As String

            ' BETWEEN includes both bounds. Rows are ordered by the converted ngayps, so report
            ' row 1 is the earliest shipment in the range.
            SQL = "select * from courierdocument where KHACHHANGVATID='" & Replace(gCourierCusID, "'", "''") & "' AND convert(datetime,ngayps) between '" & CDate(frmCourierDocumnet.TextBox5.Text).Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & CDate(frmCourierDocumnet.TextBox4.Text).Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' order by convert(datetime,ngayps) "
            objdata = ReadDataSet(SQL)
            Dim strReport As String

            ' The template is picked by shipment count. Up to 20 rows use ReportCreditCourier, 21
            ' to 34 use ReportCreditCourier34, and 35 to 60 use ReportCreditCourier60. The row
            ' loop looks up fields by row number, so each template must hold a field set for every
            ' row it is chosen for.
            If objdata.Tables(0).Rows.Count <= 20 Then
                strReport = "ReportCreditCourier"
            ElseIf objdata.Tables(0).Rows.Count > 20 And objdata.Tables(0).Rows.Count <= 34 Then
                strReport = "ReportCreditCourier34"
            ElseIf objdata.Tables(0).Rows.Count > 34 And objdata.Tables(0).Rows.Count <= 60 Then
                strReport = "ReportCreditCourier60"

            End If
            ' The .rpt must sit next to the executable. A missing file is reported, and the build
            ' stops before any field is set.
            Dim RptFile As String = Application.StartupPath & "\" & strReport & ".rpt"
            If System.IO.File.Exists(RptFile) = False Then
                Call DisplayMessage(True, "Không có file Report:" & vbCrLf & RptFile, "", vbExclamation + vbOKOnly)
                Exit Sub
            End If
            RPT.Load(RptFile)
            Dim txtngay, txtcodecus, Consignee_1 As TextObject
            Dim TXtphuphi, txtpaymentterm, txtghichu As Object
            Dim date1, txthawb1, txtOCNGO1, txtNICI1, txtitem1, txtkg1, txtdesvi1, txtamount_vnd1 As Object
            Dim txtFuelSurcharge, txtTONGCONGUSD, txtvat, txtTONGUSD, txtshowvnd, txttotalvnd, txtvatvnd, txttongvnd As Object

            Dim i, j As Integer
            Dim row As Integer = 1

            Dim strcustomerinfo As String

            txtngay = RPT.ReportDefinition.ReportObjects.Item("txtngay")
            ' Date.ToString still carries a midnight time. The Replace drops it only where the
            ' culture renders it as "12:00:00 AM"; otherwise the time stays in the text.
            txtngay.Text = CDate(Getdate()).Date.ToString.Replace("12:00:00 AM", "")

            Dim dblfuelsurcharge As Double = 0
            ' Customer fields are filled only when the customer row exists. Otherwise they keep
            ' their template text, and the totals are still computed.
            If oTableCustomerInfo.Rows.Count > 0 Then

                txtcodecus = RPT.ReportDefinition.ReportObjects.Item("txtcodecus")
                txtcodecus.Text = oTableCustomerInfo.Rows(0).Item("customer_code").ToString
                Consignee_1 = RPT.ReportDefinition.ReportObjects.Item("Consignee_1")


                Dim strcnee() As String
                strcnee = Split(oTableCustomerInfo.Rows(0).Item("company").ToString & Chr(13) & oTableCustomerInfo.Rows(0).Item("address").ToString, vbCr)
                For i = 0 To strcnee.Length - 1
                    ' Splitting on CR leaves the LF of a CRLF pair at the start of the next piece;
                    ' it is turned into a space here rather than removed.
                    strcustomerinfo &= strcnee(i).Replace(vbLf, " ")
                    ' Each line is padded with spaces up to Width \ 10 characters so the next part
                    ' starts on a new line in the text object. Width is in twips. Example: 2880
                    ' gives 288, so a 30-character line gets 259 spaces, and a line longer than
                    ' 288 gets none.
                    For j = strcnee(i).Length To Consignee_1.Width \ 10
                        strcustomerinfo &= " "
                    Next
                Next
                Consignee_1.Text = strcustomerinfo
                Try
                    dblfuelsurcharge = oTableCustomerInfo.Rows(0).Item("phuphicourier").ToString
                Catch ex As Exception
                    dblfuelsurcharge = 0
                End Try

                TXtphuphi = RPT.ReportDefinition.ReportObjects.Item("TXtphuphi")
                TXtphuphi.text = ("Fuel Surcharge is : ")
                txtpaymentterm = RPT.ReportDefinition.ReportObjects.Item("txtpaymentterm")
                txtpaymentterm.text = oTableCustomerInfo.Rows(0).Item("hancongno").ToString



                txtghichu = RPT.ReportDefinition.ReportObjects.Item("txtghichu")
                txtghichu.text = "Note : " & oTableCustomerInfo.Rows(0).Item("Remarks_sale").ToString

            End If

            row = 1
            Dim tongusd As Double = 0
            Dim totalphuphiusd As Double = 0
            Dim tongvnd, totalphuphivnd As Double
            tongvnd = 0
            totalphuphivnd = 0
            If objdata.Tables(0).Rows.Count > 0 Then
                For j = 0 To objdata.Tables(0).Rows.Count - 1

                    ' Fields are found by prefix plus a 1-based row number: date1, hawb1, ORG1,
                    ' des1, items1, w1, d1, a1. A name the template lacks makes Item throw, and
                    ' the outer Catch then closes the form.
                    date1 = RPT.ReportDefinition.ReportObjects.Item("date" & row.ToString)
                    date1.text = objdata.Tables(0).Rows(j).Item("ngayps").ToString
                    txthawb1 = RPT.ReportDefinition.ReportObjects.Item("hawb" & row.ToString)
                    txthawb1.text = objdata.Tables(0).Rows(j).Item("hawb").ToString
                    txtOCNGO1 = RPT.ReportDefinition.ReportObjects.Item("ORG" & row.ToString)
                    txtOCNGO1.text = objdata.Tables(0).Rows(j).Item("NHACUNGCAP").ToString

                    txtNICI1 = RPT.ReportDefinition.ReportObjects.Item("des" & row.ToString)
                    txtNICI1.text = objdata.Tables(0).Rows(j).Item("noiden").ToString


                    txtitem1 = RPT.ReportDefinition.ReportObjects.Item("items" & row.ToString)
                    txtitem1.text = objdata.Tables(0).Rows(j).Item("sokien").ToString
                    Dim Sokg, sokhoi As Double
                    sokhoi = 0

                    ' An empty or non-numeric cell makes the conversion throw, and the weight then
                    ' counts as 0. A row with no weights prints 0.00 instead of stopping the
                    ' report.
                    Try
                        Sokg = objdata.Tables(0).Rows(j).Item("trongluongcan").ToString
                    Catch ex As Exception
                        Sokg = 0
                    End Try
                    Try
                        sokhoi = objdata.Tables(0).Rows(j).Item("trongluongdo").ToString
                    Catch ex As Exception
                        sokhoi = 0
                    End Try
                    ' The weight printed is the larger of trongluongcan and trongluongdo, and a
                    ' tie keeps that value. Example: 3.5 and 5.2 print as 5.20; 8 and 2 print as
                    ' 8.00.
                    If sokhoi >= Sokg Then
                        sokg = sokhoi
                    End If
                    txtkg1 = RPT.ReportDefinition.ReportObjects.Item("w" & (row).ToString)
                    txtkg1.text = FormatNumber(sokg, 2)
                    ''item
                    txtdesvi1 = RPT.ReportDefinition.ReportObjects.Item("d" & row.ToString)
                    txtdesvi1.text = objdata.Tables(0).Rows(j).Item("mahang").ToString
                    '' total amount
                    txtamount_vnd1 = RPT.ReportDefinition.ReportObjects.Item("a" & (row).ToString)
                    ' The charge prints as stored, unformatted, while the totals below use 2
                    ' decimals.
                    txtamount_vnd1.text = objdata.Tables(0).Rows(j).Item("cuoccredit").ToString

                    ' Each running total skips, without notice, a row whose value cannot be
                    ' converted. That row still prints, with its raw text in the amount column.
                    Try
                        tongusd = tongusd + objdata.Tables(0).Rows(j).Item("cuoccredit").ToString
                    Catch ex As Exception

                    End Try

                    Try
                        totalphuphiusd = totalphuphiusd + objdata.Tables(0).Rows(j).Item("phuphicredit").ToString
                    Catch ex As Exception

                    End Try

                    Try
                        ' The VAT part is the charge times vatPhanTramcredit for each row, so the
                        ' rate is applied exactly as stored. Example: a charge of 100 with 0.1
                        ' adds 10 here.
                        tongvnd = tongvnd + objdata.Tables(0).Rows(j).Item("cuoccredit").ToString * objdata.Tables(0).Rows(j).Item("vatPhanTramcredit").ToString
                    Catch ex As Exception

                    End Try

                    Try
                        totalphuphivnd = totalphuphivnd + objdata.Tables(0).Rows(j).Item("phuphicredit").ToString * objdata.Tables(0).Rows(j).Item("vatPhanTramcredit").ToString
                    Catch ex As Exception

                    End Try
                    row = row + 1
                Next

            End If
            txtFuelSurcharge = RPT.ReportDefinition.ReportObjects.Item("TXTFuelSurcharge")

            txtFuelSurcharge.text = FormatNumber(totalphuphiusd, 2)

            txtTONGCONGUSD = RPT.ReportDefinition.ReportObjects.Item("TXTtongcongusd")
            Try
                txtTONGCONGUSD.text = FormatNumber(totalphuphiusd + tongusd, 2)
            Catch ex As Exception

            End Try

            txtvat = RPT.ReportDefinition.ReportObjects.Item("TXTvat")
            Try
                ' The VAT shown is the sum of both products. Example: charge 100 and surcharge 20,
                ' both with vatPhanTramcredit 0.1, give 10 + 2 = 12.00.
                txtvat.text = FormatNumber(tongvnd + totalphuphivnd, 2)
            Catch ex As Exception

            End Try


            txtTONGUSD = RPT.ReportDefinition.ReportObjects.Item("TXTtongusd")
            Try
                ' The grand total is parsed back from the two formatted texts, so it adds values
                ' already rounded to 2 decimals. Example: VAT 12.00 plus 120.00 gives 132.00. If
                ' an earlier Try failed, its field keeps the template text, and this total is
                ' skipped when that text is not a number.
                txtTONGUSD.text = FormatNumber((CDbl(txtvat.text) + CDbl(txtTONGCONGUSD.text)), 2)
            Catch ex As Exception

            End Try

            Dim cy11 As Double = Module_CALTEZA.tigia("USD", "")

            txtshowvnd = RPT.ReportDefinition.ReportObjects.Item("txtshowvnd")

            ' This prints the rate itself, rounded to a whole number, after the "Total in VND"
            ' label.
            txtshowvnd.text = ("Total in VND : " & FormatNumber(cy11.ToString, 0))

            txttotalvnd = RPT.ReportDefinition.ReportObjects.Item("txttotalvnd")

            Try
                ' VND lines use the rate returned by tigia("USD", "") and are rounded to whole
                ' numbers. Example: a USD total of 120.00 at a rate of 25,000 shows 3,000,000.
                txttotalvnd.text = FormatNumber((CDbl(txtTONGCONGUSD.text) * cy11), 0)

            Catch ex As Exception

            End Try


            txtvatvnd = RPT.ReportDefinition.ReportObjects.Item("txtvatvnd")
            Try
                txtvatvnd.text = FormatNumber((CDbl(txtvat.text) * cy11), 0)
            Catch ex As Exception

            End Try

            txttongvnd = RPT.ReportDefinition.ReportObjects.Item("txttongvnd")
            Try
                ' This adds the two VND texts, which are already rounded to whole numbers, so the
                ' grand total matches the printed lines.
                txttongvnd.text = FormatNumber((CDbl(txttotalvnd.text) + CDbl(txtvatvnd.text)), 0)
            Catch ex As Exception

            End Try
            Dim txtsayUSD, txtsayVND As Object

            txtsayVND = RPT.ReportDefinition.ReportObjects.Item("txtsayVND")
            txtsayUSD = RPT.ReportDefinition.ReportObjects.Item("txtsayUSD")
            Try
                ' The amount in words is written only for a positive total; zero or a negative
                ' total leaves the template text.
                If CDbl(txtTONGUSD.text) > 0 Then
                    txtsayUSD.text = ENumberToWord(CDbl(txtTONGUSD.text), "USD")
                End If

            Catch ex As Exception

            End Try
            Try
                If CDbl(txttongvnd.text) > 0 Then
                    txtsayVND.Text = VNumberToWord(CDbl(txttongvnd.text), "VND")
                End If

            Catch ex As Exception

            End Try

            CrystalReportViewer1.ReportSource = RPT



            ' Only flag = 1 replaces the template margins with the global ones; any other value
            ' keeps the margins saved in the .rpt.
            If flag = 1 Then
                Dim page As Object
                page = RPT.PrintOptions.PageMargins
                page.topMargin = gTopM
                page.bottomMargin = gBottomM
                page.leftMargin = gLeftM
                page.rightMargin = gRightM
                RPT.PrintOptions.ApplyPageMargins(page)
            End If

            ' Orientation follows the main menu choice on every build.
            If frmMain.mnuReportOrientationPortrait.Checked Then
                RPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            Else
                RPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End If


            RPT.Refresh()
            CrystalReportViewer1.Refresh()

            Me.CrystalReportViewer1.Show()

        Catch ex As Exception
            ' Close comes before the message, so a failed build never leaves the viewer on screen
            ' behind it.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try

    End Sub
    ''' <summary>
    ''' Builds the debit note for gOutboundID. Charge lines come from the ten numbered debit slots
    ''' of the outbound record, and amounts are converted with tigia. Any error jumps to ErrorPrint,
    ''' which closes the form and shows the message.
    ''' </summary>
    Public Sub PrintRpt_tigia()
        On Error GoTo ErrorPrint

        ' Each query shows its own error and returns. A table left unset then fails at its first
        ' Rows access below, and the build ends in ErrorPrint.
        Call QueryBillOfLading()
        Call QueryCargo()
        Call QueryCustomerInfo()
        Call QueryRemark()

        Dim NoItemDebit As Integer
        Dim Count As Integer
        NoItemDebit = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
        Count = oTableCargoInfo.Rows.Count - 1 - NoItemDebit

        Dim RPT As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim i, j, k, nnn As Integer
        Dim strReport As String = "ReportDebit"
        Dim RptFile As String = Application.StartupPath & "\" & strReport & ".rpt"
        If System.IO.File.Exists(RptFile) = False Then
            Call DisplayMessage(True, "Không có file Report:" & vbCrLf & RptFile, "", vbExclamation + vbOKOnly)
            Exit Sub
        End If
        RPT.Load(RptFile)

        Dim txtbl_no, txtngay, txtshipper, Consignee_1, notify_1 As TextObject
        Dim txtRef, txtmbl, txthbl, txtOcean, txtPOL, txtPOD, txtDEL, txtDEST, txticdPort, txtrefno, TXTBLtYPE, Description As TextObject
        Dim txtamount, txtgross, txtcbm, txtContainer As TextObject
        Dim Arrival, Receipt, Payment As TextObject
        Dim txtDay, txtMonth, txtYear As TextObject
        Dim itmitm1, tien1, tien, usd, DG, tra11_1, vnd As Object
        Dim itmitm2, vccre, tien2, txtquantity2, DG2, txtprice_amount5, VND2 As Object
        Dim itmitm3, vccre1, tien3, txtquantity3, DG12, txtprice_amount8, VND12 As Object
        Dim itmitm15, VCCREtam, tien4, txtquantity4, DG7, txtprice_amount23, VND15 As Object
        Dim itmitm4, VCCRE4, tien5, txtquantity5, DG3, txtprice_amount3, VND3 As Object
        Dim itmitm5, VCCRE5, tien6, txtquantity6, DG5, txtprice_amount1, VND5 As Object
        Dim itmitm16, vcut, tien7, txtquantity7, DG8, txtprice_amount24, VND16 As Object
        Dim itmitm17, vccr13, tien9, txtquantity9, DG11, txtprice_amount11, VND11 As Object
        Dim itmitm6, vccr11, tien11, txtquantity17, DG13, txtprice_amount14, VND22 As Object
        Dim itmitm7, vccr17, tien13, txtquantity20, DG15, txtprice_amount210, VND29 As Object
        Dim page As Object

        txtbl_no = rpt.ReportDefinition.ReportObjects.Item("BL_NO")
        txtbl_no.Text = gBillNoInBound

        txtngay = rpt.ReportDefinition.ReportObjects.Item("txtngay")
        txtngay.Text = "Date :  " & CDate(Getdate()).Date.ToString.Replace("12:00:00 AM", "")

        If oTableCustomerInfo.Rows.Count > 0 Then


            txtshipper = rpt.ReportDefinition.ReportObjects.Item("shipper_1")
            Dim strShipper() As String

            ' Only the text before the first CR is shown. Split always returns at least one
            ' element, so index 0 exists even for an empty value.
            strShipper = Split(oTableCustomerInfo.Rows(0).Item("shipper").ToString, vbCr)

            txtshipper.Text = strShipper(0)

            Consignee_1 = rpt.ReportDefinition.ReportObjects.Item("Consignee_1")
            ' The consignee comes from the customer text selected on frmOutbound, not from the
            ' customer row.
            Consignee_1.Text = frmOutbound.cboCusDebitIn.Text

            notify_1 = rpt.ReportDefinition.ReportObjects.Item("notify_1")
            Dim strnotify() As String
            strnotify = Split(oTableCustomerInfo.Rows(0).Item("notify").ToString, vbCr)
            notify_1.Text = strnotify(0)
        End If




        If oTableBillOfLading.Rows.Count > 0 Then

            txtRef = rpt.ReportDefinition.ReportObjects.Item("REF")
            txtRef.Text = oTableBillOfLading.Rows(0).Item("REF").ToString
            txtmbl = rpt.ReportDefinition.ReportObjects.Item("txtmbl")
            txtmbl.Text = oTableBillOfLading.Rows(0).Item("mblcarrier").ToString
            txthbl = rpt.ReportDefinition.ReportObjects.Item("txthbl")
            txthbl.Text = oTableBillOfLading.Rows(0).Item("mblmawb").ToString
            ' A non-blank hblhawb replaces mblmawb in the same field.
            If oTableBillOfLading.Rows(0).Item("hblhawb").ToString.Trim <> "" Then
                txthbl.Text = oTableBillOfLading.Rows(0).Item("hblhawb").ToString
            End If


            txtOcean = rpt.ReportDefinition.ReportObjects.Item("OceanVessel")
            txtOcean.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString & "  " & oTableBillOfLading.Rows(0).Item("VoyAge").ToString


            txtPOL = rpt.ReportDefinition.ReportObjects.Item("POL")
            txtPOL.Text = oTableBillOfLading.Rows(0).Item("POL").ToString
            txtPOD = rpt.ReportDefinition.ReportObjects.Item("POD")
            txtPOD.Text = oTableBillOfLading.Rows(0).Item("POD").ToString
            txtDEL = rpt.ReportDefinition.ReportObjects.Item("DEL")
            txtDEL.Text = oTableBillOfLading.Rows(0).Item("DEL").ToString
            txtDEST = rpt.ReportDefinition.ReportObjects.Item("DEST")
            txtDEST.Text = oTableBillOfLading.Rows(0).Item("DEST").ToString


            txticdPort = rpt.ReportDefinition.ReportObjects.Item("txticdPort")
            txticdPort.Text = oTableBillOfLading.Rows(0).Item("importCY").ToString

            txtrefno = rpt.ReportDefinition.ReportObjects.Item("txtrefno")
            txtrefno.Text = oTableBillOfLading.Rows(0).Item("NODEBIT").ToString

            TXTBLtYPE = rpt.ReportDefinition.ReportObjects.Item("TXTBLtYPE")
            TXTBLtYPE.Text = oTableBillOfLading.Rows(0).Item("BL_TYPE").ToString


            Dim str1 As String
            Dim str11() As String

            str1 = oTableBillOfLading.Rows(0).Item("DESCRIPTION").ToString
            str11 = Split(str1, vbCr)

            Call QueryCountContainer()

            str1 = ""
            Description = rpt.ReportDefinition.ReportObjects.Item("Description")
            For j = 0 To str11.Length - 1

                str1 &= str11(j)

                ' Padding adds five spaces per step, from the line length up to Width \ 50.
                ' Example: a width of 5000 gives 100, so a 40-character line gets 61 steps, or 305
                ' spaces.
                For k = str11(j).Length To Description.Width \ 50
                    str1 &= "     "
                Next
            Next
            Description.Text = str1
        End If

        If oTableCargoInfo.Rows.Count > 0 Then
            Dim contsealdebit As String
            Dim gw, cbm, soluongtam As Double
            gw = 0
            cbm = 0
            soluongtam = 0
            Dim soluong As Double = 0
            Dim gross As Double = 0
            Dim meas As Double = 0
            contsealdebit = ""


            ' This sums slots 1 to 9 of the first outbound row. Blank slots are skipped, but a
            ' non-numeric value throws and ends in ErrorPrint.
            For i = 1 To 9
                If oTableCargoInfo.Rows(0).Item("sokien" & i).ToString <> "" Then
                    soluong += oTableCargoInfo.Rows(0).Item("sokien" & i).ToString
                End If
                If oTableCargoInfo.Rows(0).Item("sokg" & i).ToString <> "" Then
                    gross += oTableCargoInfo.Rows(0).Item("sokg" & i).ToString
                End If
                If oTableCargoInfo.Rows(0).Item("sokhoi" & i).ToString <> "" Then
                    meas += oTableCargoInfo.Rows(0).Item("sokhoi" & i).ToString

                End If

            Next

            txtamount = rpt.ReportDefinition.ReportObjects.Item("txtamount")
            txtamount.Text = "No. Of Pkgs : " & soluong.ToString
            txtgross = rpt.ReportDefinition.ReportObjects.Item("Gross")
            txtgross.Text = "Gross Weight : " & gross.ToString

            txtcbm = rpt.ReportDefinition.ReportObjects.Item("CBM")
            txtcbm.Text = "Meas : " & meas.ToString
            ' Nine container/seal pairs are joined by single spaces. Empty pairs leave runs of
            ' spaces but keep the pair order.
            contsealdebit = oTableCargoInfo.Rows(0).Item("containerno1").ToString & " " & oTableCargoInfo.Rows(0).Item("seal1").ToString & " " & oTableCargoInfo.Rows(0).Item("containerno2").ToString & " " & oTableCargoInfo.Rows(0).Item("seal2").ToString & " " & oTableCargoInfo.Rows(0).Item("containerno3").ToString & " " & oTableCargoInfo.Rows(0).Item("seal3").ToString & " " & oTableCargoInfo.Rows(0).Item("containerno4").ToString & " " & oTableCargoInfo.Rows(0).Item("seal4").ToString & " " & oTableCargoInfo.Rows(0).Item("containerno5").ToString & " " & oTableCargoInfo.Rows(0).Item("seal5").ToString & " " & oTableCargoInfo.Rows(0).Item("containerno6").ToString & " " & oTableCargoInfo.Rows(0).Item("seal6").ToString & " " & oTableCargoInfo.Rows(0).Item("containerno7").ToString & " " & oTableCargoInfo.Rows(0).Item("seal7").ToString & " " & oTableCargoInfo.Rows(0).Item("containerno8").ToString & " " & oTableCargoInfo.Rows(0).Item("seal8").ToString & " " & oTableCargoInfo.Rows(0).Item("containerno9").ToString & " " & oTableCargoInfo.Rows(0).Item("seal9").ToString
            txtContainer = rpt.ReportDefinition.ReportObjects.Item("Container")
            txtContainer.Text = contsealdebit
        End If
        If oTableremarks.Rows.Count > 0 Then
            Arrival = rpt.ReportDefinition.ReportObjects.Item("Arrival")
            ' ETA must hold a parsable date; an empty value throws and ends the build.
            Arrival.Text = CDate(CDate(oTableremarks.Rows(0).Item("ETA").ToString))


            Receipt = rpt.ReportDefinition.ReportObjects.Item("txtngaynhanlenh")
            ' The receipt date is the day after ETA.
            Receipt.Text = CDate(CDate(oTableremarks.Rows(0).Item("ETA").ToString)).AddDays(1) & " affer 08h30"


            Payment = rpt.ReportDefinition.ReportObjects.Item("Payment")
            Payment.Text = oTableremarks.Rows(0).Item("CY_CFS_ITEM").ToString
        End If
        ''''''''''''kiem tra cuoc'''from outbound 26/12/10
        Dim charge As Object
        charge = rpt.ReportDefinition.ReportObjects.Item("txtphi")
        Dim OUT As New DataSet

        ''''bat dau cuoc cont
        Dim sql As String
        sql = " select * from outbound  where blob_id='" & Replace(gOutboundID, "'", "''") & "' "
        OUT = ReadDataSet(sql)

        Dim row As Integer
        Dim tong, tong1, tong2 As Double
        tong = 0
        tong2 = 0
        tong1 = 0

        Dim monny5 As String
        monny5 = ""
        Dim objdata As New DataSet
        row = 1
        If OUT.Tables(0).Rows.Count > 0 Then
            'item1
            If OUT.Tables(0).Rows(0).Item("quantityDebit1").ToString <> "" And OUT.Tables(0).Rows(0).Item("CustomerIDDebit1").ToString = gOutboundCusID Then
                itmitm1 = rpt.ReportDefinition.ReportObjects.Item("txtitem" & row.ToString)
                itmitm1.Text = OUT.Tables(0).Rows(0).Item("itemsDebit1").ToString
                ' The first charge whose name contains the item text supplies charge_code. With no
                ' match, the item text stays. A % or _ in the item text acts as a LIKE wildcard.
                sql = " select * from charge where charge like  N'%" & Replace(OUT.Tables(0).Rows(0).Item("itemsDebit1").ToString, "'", "''") & "%' "
                objdata = ReadDataSet(sql)
                If objdata.Tables(0).Rows.Count > 0 Then
                    itmitm1.Text = objdata.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    itmitm1.Text = OUT.Tables(0).Rows(0).Item("itemsDebit1").ToString
                End If

                tien1 = rpt.ReportDefinition.ReportObjects.Item("txtcur" & row.ToString)
                tien1.Text = OUT.Tables(0).Rows(0).Item("currencyDebit1").ToString
                tien = rpt.ReportDefinition.ReportObjects.Item("txtunit" & row.ToString)

                tien.Text = OUT.Tables(0).Rows(0).Item("container_typeDebit1").ToString

                usd = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & row.ToString)
                usd.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("QuantityDebit1").ToString, 2)

                DG = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & row.ToString)
                DG.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("UnitpriceDebit1").ToString, 2)

                tra11_1 = rpt.ReportDefinition.ReportObjects.Item("txtprice" & row.ToString)
                tra11_1.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString, 2)

                vnd = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & row.ToString)
                ' The line amount in VND is the pre-tax price times tigia(currency, sailingdate),
                ' with 2 decimals. Example: 50.00 at 25,000 gives 1,250,000.00.
                vnd.Text = FormatNumber(CDbl(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString) * tigia(OUT.Tables(0).Rows(0).Item("CurrencyDebit1").ToString, OUT.Tables(0).Rows(0).Item("sailingdate").ToString), 2)

                ' USD amounts go to tong2, VND amounts to tong1, and any other currency to tong.
                ' monny5 keeps the last such currency seen, so two different other currencies are
                ' added together under one code.
                If OUT.Tables(0).Rows(0).Item("currencyDebit1").ToString = "USD" Then
                    tong2 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString
                Else
                    If OUT.Tables(0).Rows(0).Item("currencyDebit1").ToString = "VND" Then
                        tong1 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString
                    Else


                        tong += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit1").ToString
                        monny5 = OUT.Tables(0).Rows(0).Item("currencyDebit1").ToString
                    End If
                End If

                row = row + 1
            End If

            If OUT.Tables(0).Rows(0).Item("quantityDebit2").ToString <> "" And OUT.Tables(0).Rows(0).Item("CustomerIDDebit2").ToString = gOutboundCusID Then
                itmitm2 = rpt.ReportDefinition.ReportObjects.Item("txtitem" & row.ToString)
                itmitm2.Text = OUT.Tables(0).Rows(0).Item("itemsDebit2").ToString
                sql = " select * from charge where charge like  N'%" & Replace(OUT.Tables(0).Rows(0).Item("itemsDebit2").ToString, "'", "''") & "%' "
                objdata = ReadDataSet(sql)
                If objdata.Tables(0).Rows.Count > 0 Then
                    itmitm2.Text = objdata.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    itmitm2.Text = OUT.Tables(0).Rows(0).Item("itemsDebit2").ToString
                End If
                vccre = rpt.ReportDefinition.ReportObjects.Item("txtcur" & row.ToString)
                vccre.Text = OUT.Tables(0).Rows(0).Item("currencyDebit2").ToString
                tien2 = rpt.ReportDefinition.ReportObjects.Item("txtunit" & row.ToString)

                tien2.Text = OUT.Tables(0).Rows(0).Item("container_typeDebit2").ToString

                txtquantity2 = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & row.ToString)
                txtquantity2.Text = FormatNumber((OUT.Tables(0).Rows(0).Item("QuantityDebit2").ToString), 2)


                DG2 = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & row.ToString)
                DG2.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("UnitpriceDebit2").ToString, 2)

                txtprice_amount5 = rpt.ReportDefinition.ReportObjects.Item("txtprice" & row.ToString)
                txtprice_amount5.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString, 2)

                VND2 = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & row.ToString)
                VND2.Text = FormatNumber((CDbl(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString) * tigia(OUT.Tables(0).Rows(0).Item("CurrencyDebit2").ToString, OUT.Tables(0).Rows(0).Item("sailingdate").ToString)), 2)

                If OUT.Tables(0).Rows(0).Item("currencyDebit2").ToString = "USD" Then
                    tong2 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString
                Else
                    If OUT.Tables(0).Rows(0).Item("currencyDebit2").ToString = "VND" Then
                        tong1 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString
                    Else


                        tong += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit2").ToString
                        monny5 = OUT.Tables(0).Rows(0).Item("currencyDebit2").ToString
                    End If
                End If

                row = row + 1
            End If


            'itm3
            If OUT.Tables(0).Rows(0).Item("quantityDebit3").ToString <> "" And OUT.Tables(0).Rows(0).Item("CustomerIDDebit3").ToString = gOutboundCusID Then
                itmitm3 = rpt.ReportDefinition.ReportObjects.Item("txtitem" & row.ToString)
                itmitm3.Text = OUT.Tables(0).Rows(0).Item("itemsDebit3").ToString
                sql = " select * from charge where charge like  N'%" & Replace(OUT.Tables(0).Rows(0).Item("itemsDebit3").ToString, "'", "''") & "%' "
                objdata = ReadDataSet(sql)
                If objdata.Tables(0).Rows.Count > 0 Then
                    itmitm3.Text = objdata.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    itmitm3.Text = OUT.Tables(0).Rows(0).Item("itemsDebit3").ToString
                End If
                vccre1 = rpt.ReportDefinition.ReportObjects.Item("txtcur" & row.ToString)
                vccre1.Text = OUT.Tables(0).Rows(0).Item("currencyDebit3").ToString
                tien3 = rpt.ReportDefinition.ReportObjects.Item("txtunit" & row.ToString)

                tien3.Text = OUT.Tables(0).Rows(0).Item("container_typeDebit3").ToString

                txtquantity3 = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & row.ToString)
                txtquantity3.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("QuantityDebit3").ToString, 2)

                DG12 = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & row.ToString)
                DG12.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("UnitpriceDebit3").ToString, 2)

                txtprice_amount8 = rpt.ReportDefinition.ReportObjects.Item("txtprice" & row.ToString)
                txtprice_amount8.Text = FormatNumber((OUT.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString), 2)

                VND12 = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & row.ToString)
                VND12.Text = FormatNumber((CDbl(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString) * tigia(OUT.Tables(0).Rows(0).Item("CurrencyDebit3").ToString, OUT.Tables(0).Rows(0).Item("sailingdate").ToString)), 2)
                If OUT.Tables(0).Rows(0).Item("currencyDebit3").ToString = "USD" Then
                    tong2 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString
                Else
                    If OUT.Tables(0).Rows(0).Item("currencyDebit3").ToString = "VND" Then
                        tong1 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString
                    Else


                        tong += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit3").ToString
                        monny5 = OUT.Tables(0).Rows(0).Item("currencyDebit3").ToString
                    End If
                End If

                row = row + 1
            End If
            'itm4
            If OUT.Tables(0).Rows(0).Item("quantityDebit4").ToString <> "" And OUT.Tables(0).Rows(0).Item("CustomerIDDebit4").ToString = gOutboundCusID Then
                itmitm15 = rpt.ReportDefinition.ReportObjects.Item("txtitem" & row.ToString)
                itmitm15.Text = OUT.Tables(0).Rows(0).Item("itemsDebit4").ToString
                sql = " select * from charge where charge like  N'%" & Replace(OUT.Tables(0).Rows(0).Item("itemsDebit4").ToString, "'", "''") & "%' "
                objdata = ReadDataSet(sql)
                If objdata.Tables(0).Rows.Count > 0 Then
                    itmitm15.Text = objdata.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    itmitm15.Text = OUT.Tables(0).Rows(0).Item("itemsDebit4").ToString
                End If
                VCCREtam = rpt.ReportDefinition.ReportObjects.Item("txtcur" & row.ToString)
                VCCREtam.Text = OUT.Tables(0).Rows(0).Item("currencyDebit4").ToString

                tien4 = rpt.ReportDefinition.ReportObjects.Item("txtunit" & row.ToString)

                tien4.Text = OUT.Tables(0).Rows(0).Item("container_typeDebit4").ToString

                txtquantity4 = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & row.ToString)
                txtquantity4.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("QuantityDebit4").ToString, 2)

                DG7 = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & row.ToString)
                DG7.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("UnitpriceDebit4").ToString, 2)

                txtprice_amount23 = rpt.ReportDefinition.ReportObjects.Item("txtprice" & row.ToString)
                txtprice_amount23.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString, 2)

                VND15 = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & row.ToString)
                VND15.Text = FormatNumber((CDbl(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString) * tigia(OUT.Tables(0).Rows(0).Item("CurrencyDebit4").ToString, OUT.Tables(0).Rows(0).Item("sailingdate").ToString)), 2)
                If OUT.Tables(0).Rows(0).Item("currencyDebit4").ToString = "USD" Then
                    tong2 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString
                Else
                    If OUT.Tables(0).Rows(0).Item("currencyDebit4").ToString = "VND" Then
                        tong1 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString
                    Else


                        tong += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit4").ToString
                        monny5 = OUT.Tables(0).Rows(0).Item("currencyDebit4").ToString
                    End If
                End If

                row = row + 1
            End If

            'itm5
            If OUT.Tables(0).Rows(0).Item("quantityDebit5").ToString <> "" And OUT.Tables(0).Rows(0).Item("CustomerIDDebit5").ToString = gOutboundCusID Then
                itmitm4 = rpt.ReportDefinition.ReportObjects.Item("txtitem" & row.ToString)
                itmitm4.Text = OUT.Tables(0).Rows(0).Item("itemsDebit5").ToString
                sql = " select * from charge where charge like  N'%" & Replace(OUT.Tables(0).Rows(0).Item("itemsDebit5").ToString, "'", "''") & "%' "
                objdata = ReadDataSet(sql)
                If objdata.Tables(0).Rows.Count > 0 Then
                    itmitm4.Text = objdata.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    itmitm4.Text = OUT.Tables(0).Rows(0).Item("itemsDebit5").ToString
                End If
                VCCRE4 = rpt.ReportDefinition.ReportObjects.Item("txtcur" & row.ToString)
                VCCRE4.Text = OUT.Tables(0).Rows(0).Item("currencyDebit5").ToString

                tien5 = rpt.ReportDefinition.ReportObjects.Item("txtunit" & row.ToString)

                tien5.Text = OUT.Tables(0).Rows(0).Item("container_typeDebit5").ToString

                txtquantity5 = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & row.ToString)
                txtquantity5.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("QuantityDebit5").ToString, 2)

                DG3 = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & row.ToString)
                DG3.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("UnitpriceDebit5").ToString, 2)

                txtprice_amount3 = rpt.ReportDefinition.ReportObjects.Item("txtprice" & row.ToString)
                txtprice_amount3.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString, 2)

                VND3 = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & row.ToString)
                VND3.Text = FormatNumber((CDbl(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString) * tigia(OUT.Tables(0).Rows(0).Item("CurrencyDebit5").ToString, OUT.Tables(0).Rows(0).Item("sailingdate").ToString)), 2)
                If OUT.Tables(0).Rows(0).Item("currencyDebit5").ToString = "USD" Then
                    tong2 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString
                Else
                    If OUT.Tables(0).Rows(0).Item("currencyDebit5").ToString = "VND" Then
                        tong1 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString
                    Else


                        tong += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit5").ToString
                        monny5 = OUT.Tables(0).Rows(0).Item("currencyDebit5").ToString
                    End If
                End If

                row = row + 1
            End If

            'itm6
            If OUT.Tables(0).Rows(0).Item("quantityDebit6").ToString <> "" And OUT.Tables(0).Rows(0).Item("CustomerIDDebit6").ToString = gOutboundCusID Then
                itmitm5 = rpt.ReportDefinition.ReportObjects.Item("txtitem" & row.ToString)
                itmitm5.Text = OUT.Tables(0).Rows(0).Item("itemsDebit6").ToString
                sql = " select * from charge where charge like  N'%" & Replace(OUT.Tables(0).Rows(0).Item("itemsDebit6").ToString, "'", "''") & "%' "
                objdata = ReadDataSet(sql)
                If objdata.Tables(0).Rows.Count > 0 Then
                    itmitm5.Text = objdata.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    itmitm5.Text = OUT.Tables(0).Rows(0).Item("itemsDebit6").ToString
                End If
                VCCRE5 = rpt.ReportDefinition.ReportObjects.Item("txtcur" & row.ToString)
                VCCRE5.Text = OUT.Tables(0).Rows(0).Item("currencyDebit6").ToString

                tien6 = rpt.ReportDefinition.ReportObjects.Item("txtunit" & row.ToString)
                tien6.Text = OUT.Tables(0).Rows(0).Item("container_typeDebit6").ToString

                txtquantity6 = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & row.ToString)
                txtquantity6.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("QuantityDebit6").ToString, 2)

                DG5 = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & row.ToString)
                DG5.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("UnitpriceDebit6").ToString, 2)

                txtprice_amount1 = rpt.ReportDefinition.ReportObjects.Item("txtprice" & row.ToString)
                txtprice_amount1.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString, 2)

                VND5 = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & row.ToString)
                VND5.Text = FormatNumber((CDbl(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString) * tigia(OUT.Tables(0).Rows(0).Item("CurrencyDebit6").ToString, OUT.Tables(0).Rows(0).Item("sailingdate").ToString)), 2)
                If OUT.Tables(0).Rows(0).Item("currencyDebit6").ToString = "USD" Then
                    tong2 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString
                Else
                    If OUT.Tables(0).Rows(0).Item("currencyDebit6").ToString = "VND" Then
                        tong1 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString
                    Else


                        tong += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit6").ToString
                        monny5 = OUT.Tables(0).Rows(0).Item("currencyDebit6").ToString
                    End If
                End If

                row = row + 1
            End If

            'itm7
            If OUT.Tables(0).Rows(0).Item("quantityDebit7").ToString <> "" And OUT.Tables(0).Rows(0).Item("CustomerIDDebit7").ToString = gOutboundCusID Then
                itmitm16 = rpt.ReportDefinition.ReportObjects.Item("txtitem" & row.ToString)
                itmitm16.Text = OUT.Tables(0).Rows(0).Item("itemsDebit7").ToString
                sql = " select * from charge where charge like  N'%" & Replace(OUT.Tables(0).Rows(0).Item("itemsDebit7").ToString, "'", "''") & "%' "
                objdata = ReadDataSet(sql)
                If objdata.Tables(0).Rows.Count > 0 Then
                    itmitm16.Text = objdata.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    itmitm16.Text = OUT.Tables(0).Rows(0).Item("itemsDebit7").ToString
                End If
                vcut = rpt.ReportDefinition.ReportObjects.Item("txtcur" & row.ToString)
                vcut.Text = OUT.Tables(0).Rows(0).Item("currencyDebit7").ToString

                tien7 = rpt.ReportDefinition.ReportObjects.Item("txtunit" & row.ToString)
                tien7.Text = OUT.Tables(0).Rows(0).Item("container_typeDebit7").ToString

                txtquantity7 = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & row.ToString)
                txtquantity7.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("QuantityDebit7").ToString, 2)

                DG8 = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & row.ToString)
                DG8.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("UnitpriceDebit7").ToString, 2)

                txtprice_amount24 = rpt.ReportDefinition.ReportObjects.Item("txtprice" & row.ToString)
                txtprice_amount24.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString, 2)

                VND16 = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & row.ToString)
                VND16.Text = FormatNumber((CDbl(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString) * tigia(OUT.Tables(0).Rows(0).Item("CurrencyDebit7").ToString, OUT.Tables(0).Rows(0).Item("sailingdate").ToString)), 2)
                If OUT.Tables(0).Rows(0).Item("currencyDebit7").ToString = "USD" Then
                    tong2 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString
                Else
                    If OUT.Tables(0).Rows(0).Item("currencyDebit7").ToString = "VND" Then
                        tong1 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString
                    Else


                        tong += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit7").ToString
                        monny5 = OUT.Tables(0).Rows(0).Item("currencyDebit7").ToString
                    End If
                End If

                row = row + 1
            End If

            'itm8
            If OUT.Tables(0).Rows(0).Item("quantityDebit8").ToString <> "" And OUT.Tables(0).Rows(0).Item("CustomerIDDebit8").ToString = gOutboundCusID Then
                itmitm17 = rpt.ReportDefinition.ReportObjects.Item("txtitem" & row.ToString)
                itmitm17.Text = OUT.Tables(0).Rows(0).Item("itemsDebit8").ToString
                sql = " select * from charge where charge like  N'%" & Replace(OUT.Tables(0).Rows(0).Item("itemsDebit8").ToString, "'", "''") & "%' "
                objdata = ReadDataSet(sql)
                If objdata.Tables(0).Rows.Count > 0 Then
                    itmitm17.Text = objdata.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    itmitm17.Text = OUT.Tables(0).Rows(0).Item("itemsDebit8").ToString
                End If
                vccr13 = rpt.ReportDefinition.ReportObjects.Item("txtcur" & row.ToString)
                vccr13.Text = OUT.Tables(0).Rows(0).Item("currencyDebit8").ToString

                tien9 = rpt.ReportDefinition.ReportObjects.Item("txtunit" & row.ToString)
                tien9.Text = OUT.Tables(0).Rows(0).Item("container_typeDebit8").ToString

                txtquantity9 = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & row.ToString)
                txtquantity9.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("QuantityDebit8").ToString, 2)

                DG11 = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & row.ToString)
                DG11.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("UnitpriceDebit8").ToString, 2)

                txtprice_amount11 = rpt.ReportDefinition.ReportObjects.Item("txtprice" & row.ToString)
                txtprice_amount11.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString, 2)
                VND11 = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & row.ToString)
                VND11.Text = FormatNumber((CDbl(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString) * tigia(OUT.Tables(0).Rows(0).Item("CurrencyDebit8").ToString, OUT.Tables(0).Rows(0).Item("sailingdate").ToString)), 2)
                If OUT.Tables(0).Rows(0).Item("currencyDebit8").ToString = "USD" Then
                    tong2 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString
                Else
                    If OUT.Tables(0).Rows(0).Item("currencyDebit8").ToString = "VND" Then
                        tong1 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString
                    Else


                        tong += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit8").ToString
                        monny5 = OUT.Tables(0).Rows(0).Item("currencyDebit8").ToString
                    End If
                End If
                row = row + 1
            End If
            'itm9
            If OUT.Tables(0).Rows(0).Item("quantityDebit9").ToString <> "" And OUT.Tables(0).Rows(0).Item("CustomerIDDebit9").ToString = gOutboundCusID Then
                itmitm6 = rpt.ReportDefinition.ReportObjects.Item("txtitem" & row.ToString)
                itmitm6.Text = OUT.Tables(0).Rows(0).Item("itemsDebit9").ToString
                sql = " select * from charge where charge like  N'%" & Replace(OUT.Tables(0).Rows(0).Item("itemsDebit9").ToString, "'", "''") & "%' "
                objdata = ReadDataSet(sql)
                If objdata.Tables(0).Rows.Count > 0 Then
                    itmitm6.Text = objdata.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    itmitm6.Text = OUT.Tables(0).Rows(0).Item("itemsDebit9").ToString
                End If
                vccr11 = rpt.ReportDefinition.ReportObjects.Item("txtcur" & row.ToString)
                vccr11.Text = OUT.Tables(0).Rows(0).Item("currencyDebit9").ToString

                tien11 = rpt.ReportDefinition.ReportObjects.Item("txtunit" & row.ToString)
                tien11.Text = OUT.Tables(0).Rows(0).Item("container_typeDebit9").ToString

                txtquantity17 = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & row.ToString)
                txtquantity17.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("QuantityDebit9").ToString, 2)

                DG13 = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & row.ToString)
                DG13.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("UnitpriceDebit9").ToString, 2)

                txtprice_amount14 = rpt.ReportDefinition.ReportObjects.Item("txtprice" & row.ToString)
                txtprice_amount14.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString, 2)

                VND22 = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & row.ToString)
                VND22.Text = FormatNumber((CDbl(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString) * tigia(OUT.Tables(0).Rows(0).Item("CurrencyDebit9").ToString, OUT.Tables(0).Rows(0).Item("sailingdate").ToString)), 2)
                If OUT.Tables(0).Rows(0).Item("currencyDebit9").ToString = "USD" Then
                    tong2 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString
                Else
                    If OUT.Tables(0).Rows(0).Item("currencyDebit9").ToString = "VND" Then
                        tong1 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString
                    Else


                        tong += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit9").ToString
                        monny5 = OUT.Tables(0).Rows(0).Item("currencyDebit9").ToString
                    End If
                End If

                row = row + 1
            End If
            'itm10
            If OUT.Tables(0).Rows(0).Item("quantityDebit10").ToString <> "" And OUT.Tables(0).Rows(0).Item("CustomerIDDebit10").ToString = gOutboundCusID Then
                itmitm7 = rpt.ReportDefinition.ReportObjects.Item("txtitem" & row.ToString)
                itmitm7.Text = OUT.Tables(0).Rows(0).Item("itemsDebit10").ToString
                sql = " select * from charge where charge like  N'%" & Replace(OUT.Tables(0).Rows(0).Item("itemsDebit10").ToString, "'", "''") & "%' "
                objdata = ReadDataSet(sql)
                If objdata.Tables(0).Rows.Count > 0 Then
                    itmitm7.Text = objdata.Tables(0).Rows(0).Item("charge_code").ToString
                Else
                    itmitm7.Text = OUT.Tables(0).Rows(0).Item("itemsDebit10").ToString
                End If
                vccr17 = rpt.ReportDefinition.ReportObjects.Item("txtcur" & row.ToString)
                vccr17.Text = OUT.Tables(0).Rows(0).Item("currencyDebit10").ToString

                tien13 = rpt.ReportDefinition.ReportObjects.Item("txtunit" & row.ToString)
                tien13.Text = OUT.Tables(0).Rows(0).Item("container_typeDebit10").ToString

                txtquantity20 = rpt.ReportDefinition.ReportObjects.Item("txtquantity" & row.ToString)
                txtquantity20.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("QuantityDebit10").ToString, 2)

                DG15 = rpt.ReportDefinition.ReportObjects.Item("txtUnitprice" & row.ToString)
                DG15.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("UnitpriceDebit10").ToString, 2)

                txtprice_amount210 = rpt.ReportDefinition.ReportObjects.Item("txtprice" & row.ToString)
                txtprice_amount210.Text = FormatNumber(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString, 2)

                VND29 = rpt.ReportDefinition.ReportObjects.Item("txtpricevnd" & row.ToString)
                VND29.Text = FormatNumber((CDbl(OUT.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString) * tigia(OUT.Tables(0).Rows(0).Item("CurrencyDebit10").ToString, OUT.Tables(0).Rows(0).Item("sailingdate").ToString)), 2)
                If OUT.Tables(0).Rows(0).Item("currencyDebit10").ToString = "USD" Then
                    tong2 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString
                Else
                    If OUT.Tables(0).Rows(0).Item("currencyDebit10").ToString = "VND" Then
                        tong1 += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString
                    Else


                        tong += OUT.Tables(0).Rows(0).Item("pricetruocthueDebit10").ToString
                        monny5 = OUT.Tables(0).Rows(0).Item("currencyDebit10").ToString
                    End If
                End If

                row = row + 1
            End If
        End If

        Dim forusd As Object

        forusd = rpt.ReportDefinition.ReportObjects.Item("txtsayusd")
        Dim forvnd As Object

        forvnd = rpt.ReportDefinition.ReportObjects.Item("txtsayVND")


        Dim totalUSDVND As Object

        totalUSDVND = rpt.ReportDefinition.ReportObjects.Item("totalUSDVND")
        ' The total line prints the three buckets side by side, each in its own currency.
        totalUSDVND.Text = "Total Amount:   VND " + FormatNumber(tong1, 2) + "  USD " + FormatNumber(tong2, 2) + "  " + monny5 + " " + FormatNumber(tong, 2)
        Dim totalUSDVND1 As Object
        totalUSDVND1 = rpt.ReportDefinition.ReportObjects.Item("totalUSDVND1")
        ' Each bucket is converted to VND at the rate for sailingdate. Example: tong2 of 100 at
        ' 25,000 shows 2,500,000.00.
        totalUSDVND1.Text = "Sub Total:   VND " + FormatNumber(tong1, 2) + "  VND " + FormatNumber(CDbl(tong2 * tigia("USD", OUT.Tables(0).Rows(0).Item("sailingdate").ToString)), 2) + "  VND " + FormatNumber(CDbl(tong * tigia(monny5, OUT.Tables(0).Rows(0).Item("sailingdate").ToString)), 2)

        Dim tongcong As Object
        Dim tamso As Double

        ' The USD part and the other-currency part are converted at the rate for sailingdate.
        ' The result is shown rounded to whole VND.
        tamso = (tong1 + tong2 * tigia("USD", OUT.Tables(0).Rows(0).Item("sailingdate").ToString) + tong * tigia(monny5, OUT.Tables(0).Rows(0).Item("sailingdate").ToString))

        tongcong = rpt.ReportDefinition.ReportObjects.Item("tongcong")

        tongcong.Text = (FormatNumber(tamso, 0).ToString)
        ' The words are written into the field named txtsayusd, as a VND amount.
        forusd.text = VNumberToWord(tamso, "VND")

        Dim strdescriptiondebit As String
        Dim txtdebit As String
        Dim strdescription() As String
        strdescription = Split(strdescriptiondebit, vbCr)


        For i = 0 To strdescription.Length - 1

            txtdebit &= strdescription(i).Replace(vbLf, "")

            For nnn = strdescription(i).Length To charge.Width \ 10
                txtdebit &= " "
            Next
        Next
        charge.Text = txtdebit

        Dim printDate As Date
        ' Day, month and year come from the print date picker on frmInBoundRemarks, not from
        ' today's date.
        printDate = frmInBoundRemarks.dtpPrintdate.Value
        txtDay = rpt.ReportDefinition.ReportObjects.Item("Day")
        txtDay.Text = CStr(printDate.Day)
        txtMonth = rpt.ReportDefinition.ReportObjects.Item("Month")
        txtMonth.Text = CStr(printDate.Month)
        txtYear = rpt.ReportDefinition.ReportObjects.Item("Year")
        txtYear.Text = CStr(printDate.Year)

        CrystalReportViewer1.ReportSource = RPT

        If flag = 1 Then
            page = RPT.PrintOptions.PageMargins
            page.topMargin = gTopM
            page.bottomMargin = gBottomM
            page.leftMargin = gLeftM
            page.rightMargin = gRightM
            RPT.PrintOptions.ApplyPageMargins(page)
        End If

        If frmMain.mnuReportOrientationPortrait.Checked Then
            RPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        Else
            RPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
        End If

        RPT.Refresh()
        CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.Show()
        Exit Sub

ErrorPrint:
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With more than one bill the form stays hidden, but the statement is still built.
        If frmInBoundRemarks.CountBill > 1 Then
            Me.Hide()
        End If
        ' Load builds the credit statement; the debit note is built only when PrintRpt_tigia is
        ' called.
        Call PrintRpt()

    End Sub

    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' Refresh reruns the queries and reads the date range again, so edits on frmCourierDocumnet
    ''' show up. It always rebuilds the credit statement.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub

End Class

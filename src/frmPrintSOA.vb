' Builds a statement-of-account printout in a Crystal Reports viewer from two sources: the rows
' already shown in frmSOA.dgdView and the customer record for gSOAID. Opening the form and
' clicking refresh run PrintRptdebitcredit, and chkAttachDescription's handler runs PrintRpt. Both
' first call QueryCustomerInfo, then pick an .rpt template by grid row count and load it from the
' startup folder. They then write each grid row into text objects whose names end in a running row
' number, add up totals and set margins and orientation before binding the report to
' CrystalReportViewer1. The query helpers share one pattern: a builder returns SQL, and a runner
' fills a DataSet over strconnDG and keeps table 0 in a public field.
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Public Class frmPrintSOA
    ''' <summary>
    ''' Used with VoyAge only in CheckLCLCargo, where both are quoted into the SQL text with single
    ''' quotes doubled.
    ''' </summary>
    Dim Vessel As String
    Dim VoyAge As String
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    ''' <summary>
    ''' Created once per form and reused by every QueryCustomerInfo call, so its table 0 is the same
    ''' object each time. oTableCustomerInfo points at that table.
    ''' </summary>
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' When it equals 1, both print routines copy the global margins gTopM, gBottomM, gLeftM and
    ''' gRightM into the report's page margins; any other value keeps the template's margins.
    ''' </summary>
    Public flag As Integer
    Dim oTableCountContainerType As New DataTable ' Report Count container

    Private Const strBillOfLadingSelect As String = _
         "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO , " & _
            " Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "

    Private Const strCargo As String = _
            "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "

    Private Const strCustomerInfo As String = _
            "Select Shipper,     Consignee,   Notify  "

    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String

        On Error GoTo Err_Handler

        Dim strSQL As String

        strSQL = " select * "

        strSQL = strSQL & " FROM customer "
        strSQL = strSQL & "  "
        strSQL = strSQL & "  "

        strSQL = strSQL & "WHERE "
        strSQL = strSQL & " customer_id= @customer_id And Continued=1"

        Return strSQL

' Returns whatever part of strSQL was built before the error, after showing the message.
Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL

    End Function

    '-----------------------------------------------------------------------------------------------
    ' Purpose   : This procedure is used to query customer information
    '-----------------------------------------------------------------------------------------------
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo Err_Handler

        Dim linkDG As New SqlClient.SqlConnection(strconnDG)
        Dim cmdBillOfLadingList As SqlClient.SqlCommand
        Dim dataBillOfLadingList As SqlClient.SqlDataAdapter
        Dim dsBillOfLadingList As New DataSet
        Dim strSQL As String

        ' Passing Nothing explicitly falls back to the builder's defaults; the customer builder
        ' ignores its arguments either way.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCustomerInfo("", 1)
        Else
            strSQL = MakeQueryCustomerInfo(argCriteria, index)
        End If

        cmdBillOfLadingList = New SqlClient.SqlCommand(strSQL, linkDG)
        ' Appending "" turns a Nothing gSOAID into an empty string, so the parameter always
        ' carries a value.
        cmdBillOfLadingList.Parameters.AddWithValue("@customer_id", gSOAID & "")
        dataBillOfLadingList = New SqlClient.SqlDataAdapter(cmdBillOfLadingList)

        Cursor = Cursors.WaitCursor

        ' Mo database
        linkDG.Open()

        ' Fill adds rows to the existing "BillOfLadingList" table of dsCustomerInfo, so it is
        ' emptied first. Otherwise each refresh would append another copy of the customer row. On
        ' the first call the field is still Nothing and nothing is cleared.
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If
        dataBillOfLadingList.Fill(dsCustomerInfo, "BillOfLadingList")
        linkDG.Close()
        ' After a successful fill, table 0 is the customer table that PrintRpt and
        ' PrintRptdebitcredit read from row 0.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)

        Cursor = Cursors.Default

        Exit Sub

' Any failure closes the connection, restores the cursor and reports. oTableCustomerInfo then
' keeps whatever it held before, which may be an emptied table.
Err_Handler:
        If Not IsNothing(linkDG) Then linkDG.Close()
        Cursor = Cursors.Default
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String

        On Error GoTo Err_Handler

        Exit Function

Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    '-----------------------------------------------------------------------------------------------
    ' Purpose   : This procedure is used to query BillOfLading information
    '-----------------------------------------------------------------------------------------------
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo Err_Handler

        Dim linkDG As New SqlClient.SqlConnection(strconnDG)
        Dim cmdBillOfLadingList As SqlClient.SqlCommand
        Dim dataBillOfLadingList As SqlClient.SqlDataAdapter
        Dim dsBillOfLadingList As New DataSet
        Dim strSQL As String

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryBillOfLading("", 1)
        Else
            strSQL = MakeQueryBillOfLading(argCriteria, index)
        End If

        cmdBillOfLadingList = New SqlClient.SqlCommand(strSQL, linkDG)
        dataBillOfLadingList = New SqlClient.SqlDataAdapter(cmdBillOfLadingList)

        Cursor = Cursors.WaitCursor

        ' Mo database
        linkDG.Open()

        ' Dien du lieu vao dsBillOfLading
        If Not IsNothing(oTableBillOfLading) Then
            ' Same reason as in the customer query: Fill appends into the dataset's existing
            ' table, so the old rows are dropped first.
            oTableBillOfLading.Clear()
        End If
        dataBillOfLadingList.Fill(dsBillOfLading, "BillOfLadingList")
        linkDG.Close()
        oTableBillOfLading = dsBillOfLading.Tables(0)

        Cursor = Cursors.Default

        Exit Sub

Err_Handler:
        If Not IsNothing(linkDG) Then linkDG.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    '-----------------------------------------------------------------------------------------------
    ' Purpose   : This procedure is used to build the cargo query
    '-----------------------------------------------------------------------------------------------
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String

        On Error GoTo Err_Handler

        Dim strSQL As String

        ' Selects Outbound rows for the @blob_id bound by QueryCargo. The caller must bind that
        ' parameter, or the command fails.
        strSQL = " select * from Outbound "

        strSQL = strSQL & "WHERE (BLOB_ID = @blob_id) "
        ' argCriteria is appended right after the closing parenthesis with no separator, so it
        ' must start with its own connector, such as " AND Continued=1". An empty or Nothing value
        ' leaves only the id filter.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return strSQL & argCriteria
        End If
        Return strSQL

Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSQL

    End Function

    '-----------------------------------------------------------------------------------------------
    ' Purpose   : This procedure is used to query cargo information
    '-----------------------------------------------------------------------------------------------
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo Err_Handler

        Dim linkDG As New SqlClient.SqlConnection(strconnDG)
        Dim cmdCargoList As SqlClient.SqlCommand
        Dim dataCargoList As SqlClient.SqlDataAdapter
        Dim dsCargoList As New DataSet
        Dim strSQL As String

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCargo("", 1)
        Else
            strSQL = MakeQueryCargo(argCriteria, index)
        End If

        cmdCargoList = New SqlClient.SqlCommand(strSQL, linkDG)
        ' gOutboundID & "" gives an empty string when the global is Nothing, which matches no
        ' BLOB_ID.
        cmdCargoList.Parameters.AddWithValue("@blob_id", gOutboundID & "")
        dataCargoList = New SqlClient.SqlDataAdapter(cmdCargoList)

        Cursor = Cursors.WaitCursor

        ' Mo database
        linkDG.Open()

        ' Dien du lieu vao dsCargoInfo
        If Not IsNothing(oTableCargoInfo) Then
            oTableCargoInfo.Clear()
        End If
        ' The rows go into dsCargoInfo's table named "BillOfLadingList", and that table is then
        ' exposed as oTableCargoInfo.
        dataCargoList.Fill(dsCargoInfo, "BillOfLadingList")
        linkDG.Close()
        oTableCargoInfo = dsCargoInfo.Tables(0)

        Cursor = Cursors.Default

        Exit Sub

Err_Handler:
        If Not IsNothing(linkDG) Then linkDG.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_Handler
        Dim linkDG As New SqlClient.SqlConnection(strconnDG)
        Dim cmdCargoList As SqlClient.SqlCommand
        Dim dataCargoList As SqlClient.SqlDataAdapter
        Dim dsCargoList As New DataSet
        Dim strSQL As String
        strSQL = "SELECT * "
        strSQL = strSQL & "FROM Outbound "
        ' Unlike QueryCargo, this query keeps only Outbound rows marked Continued=1.
        strSQL = strSQL & "WHERE BLOB_id = @blob_id And Continued=1"
        cmdCargoList = New SqlClient.SqlCommand(strSQL, linkDG)
        cmdCargoList.Parameters.AddWithValue("@blob_id", gOutboundID & "")
        dataCargoList = New SqlClient.SqlDataAdapter(cmdCargoList)
        Cursor = Cursors.WaitCursor
        linkDG.Open()
        ' Dien du lieu vao dsCargoList
        If Not IsNothing(oTableremarks) Then
            oTableremarks.Clear()
        End If
        ' Fills a local DataSet, so each call yields a fresh table. Clearing the previous
        ' oTableremarks only empties the old table that other code may still hold.
        dataCargoList.Fill(dsCargoList, "remarks")
        linkDG.Close()
        oTableremarks = dsCargoList.Tables(0)
        Cursor = Cursors.Default
        Exit Sub
Err_Handler:
        If Not IsNothing(linkDG) Then linkDG.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub QueryCountContainer()
        Dim ex As Exception

        Try
        Catch ex
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when some other bill on the same Vessel and VoyAge shares a container with the
    ''' bill in gBillNoInBound, and that bill has no Freight_Charge_IB rows. Top 1 is enough because
    ''' only the existence of a row matters.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean
        Dim StrSQL As String
        Dim otable As DataTable
        Try
            StrSQL = "select Top 1 Container_No "
            StrSQL = StrSQL & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            StrSQL = StrSQL & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            ' Outer filter: active cargo lines of the same voyage whose bill number differs from
            ' the current bill. Each literal has its single quotes doubled before being quoted.
            StrSQL = StrSQL & " Where Vessel='" & Replace(Vessel, "'", "''") & "' And VoyAge='" & Replace(VoyAge, "'", "''") & "' And CargoIB.Continued=1 And BLIB_NO <>'" & Replace(Option_Renamed.gBillNoInBound, "'", "''") & "'"
            StrSQL = StrSQL & " And Container_No In "
            ' Subquery: containers that carry active cargo of the current bill, so only containers
            ' shared with it pass.
            StrSQL = StrSQL & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            StrSQL = StrSQL + " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & Replace(Option_Renamed.gBillNoInBound, "'", "''") & "' And CargoIB.continued=1) "
            ' The scalar count must be zero, so any freight charge already on the current bill
            ' makes the query return no row and the function False.
            StrSQL = StrSQL + " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & Replace(Option_Renamed.gBillNoInBound, "'", "''") & "')=0"
            otable = New DataTable
            otable = ReadTable(StrSQL)
            ' Example: one matching container row gives a count of 1, so the result is True; no
            ' match gives False.
            If otable.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function


    '-----------------------------------------------------------------------------------------------
    ' Purpose   : This procedure is used to print the statement of account
    '           : To crystal report
    '-----------------------------------------------------------------------------------------------
    Public Sub PrintRpt()
        Try
            Dim reportName As String
            Dim ReportFileName As String
            Dim ReportObject As CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim ods1 As New DataSet

            ' Refreshes oTableCustomerInfo before any field is filled, so the report reflects the
            ' current gSOAID.
            Call QueryCustomerInfo()

            ReportObject = New CrystalDecisions.CrystalReports.Engine.ReportDocument

            ' Chooses a template by grid size: up to 20 rows uses ReportPrintSOA, 21 to 34 uses
            ' ReportPrintSOA34, and 35 to 60 uses ReportPrintSOA60. Above 60 no branch assigns
            ' reportName, so the path becomes the startup folder followed by "\.rpt" and the
            ' existence check below decides.
            If frmSOA.dgdView.Rows.Count <= 20 Then
                reportName = "ReportPrintSOA"
            ElseIf frmSOA.dgdView.Rows.Count > 20 And frmSOA.dgdView.Rows.Count <= 34 Then
                reportName = "ReportPrintSOA34"
            ElseIf frmSOA.dgdView.Rows.Count > 34 And frmSOA.dgdView.Rows.Count <= 60 Then
                reportName = "ReportPrintSOA60"
            End If

            ' Templates are read from the application's startup folder, so the .rpt files must be
            ' deployed next to the executable.
            ReportFileName = Application.StartupPath & "\" & reportName & ".rpt"

            If System.IO.File.Exists(ReportFileName) = False Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & ReportFileName, "", 48)
                Exit Sub
            End If


            ReportObject.Load(ReportFileName)

            Dim txtngay As CrystalDecisions.CrystalReports.Engine.TextObject
            txtngay = ReportObject.ReportDefinition.ReportObjects("txtngay")
            ' Prints the date returned by uniqueidentifier.Getdate with its time part dropped.
            ' Where the culture renders midnight as "12:00:00 AM", that suffix is replaced with
            ' nothing, leaving the date and a trailing space.
            txtngay.Text = CDate(uniqueidentifier.Getdate()).Date.ToString.Replace("12:00:00 AM", "")

            Dim strngayMapDon As String
            Dim phuphi As Double = 0
            ' Customer fields are filled only when the customer query returned a row. Otherwise
            ' those objects keep the template's own text.
            If oTableCustomerInfo.Rows.Count > 0 Then
                Dim txtcodecus As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim txtTen As CrystalDecisions.CrystalReports.Engine.TextObject


                txtcodecus = ReportObject.ReportDefinition.ReportObjects("txtcodecus")
                txtcodecus.Text = oTableCustomerInfo.Rows(0)("customer_code").ToString()

                Dim txtadress As CrystalDecisions.CrystalReports.Engine.TextObject

                Dim b As String
                Dim a() As String, k As Integer, i As Integer
                Dim txtConsignee As CrystalDecisions.CrystalReports.Engine.TextObject
                txtConsignee = ReportObject.ReportDefinition.ReportObjects("Consignee_1")
                ' Company and address are joined with vbCr and split back on vbCr into pieces, and
                ' line feeds inside a piece become spaces.
                a = Strings.Split(oTableCustomerInfo.Rows(0)("company").ToString() & vbCr & oTableCustomerInfo.Rows(0)("address").ToString(), vbCr)
                For k = 0 To a.Length - 1
                    b = b + a(k).Replace(vbLf, " ")

                    ' Each piece is padded with spaces from its own length up to Width\10.
                    ' Example: Width 3000 gives 300, so a 20-character piece gets 281 spaces and
                    ' the next piece starts past the field width. A piece longer than 300
                    ' characters gets no padding.
                    For i = a(k).Length To txtConsignee.Width \ 10
                        b = b + " "
                    Next

                Next
                txtConsignee.Text = b

                Try
                    ' The column text is converted implicitly to Double. A missing column or
                    ' non-numeric text throws and leaves phuphi at 0.
                    phuphi = oTableCustomerInfo.Rows(0)("phuphicourier").ToString
                Catch ex As Exception
                    phuphi = 0
                End Try

                Dim txtpaymentterm As Object
                txtpaymentterm = ReportObject.ReportDefinition.ReportObjects("txtpaymentterm")
                txtpaymentterm.text = oTableCustomerInfo.Rows(0)("hancongno").ToString
                Dim txtghichu As Object
                txtghichu = ReportObject.ReportDefinition.ReportObjects("txtghichu")
                txtghichu.text = "Note : " & oTableCustomerInfo.Rows(0)("Remarks_sale").ToString
            End If

            ' x numbers the report objects from 1, so grid row i is written to objects such as
            ' date(i+1), hawb(i+1), org(i+1), des(i+1), items(i+1) and W(i+1). The chosen template
            ' must hold at least as many numbered objects as there are rows.
            Dim x As Integer = 1
            Dim org As Double = 0
            Dim des As Double = 0
            Dim chi As Double = 0
            Dim W As Double = 0
            Dim thu As Double = 0
            If frmSOA.dgdView.Rows.Count > 0 Then
                For i As Integer = 0 To frmSOA.dgdView.Rows.Count - 1
                    Dim date1 As Object
                    date1 = ReportObject.ReportDefinition.ReportObjects("date" & x.ToString)
                    date1.text = frmSOA.dgdView.Item("ngay", i).Value

                    Dim HAWB1 As Object
                    HAWB1 = ReportObject.ReportDefinition.ReportObjects("hawb" & x.ToString)
                    HAWB1.text = frmSOA.dgdView.Item("SOCHUNGTU", i).Value
                    ' The MBL lookup and assignment are wrapped on their own, so an error there
                    ' skips only the MBL field and the row is still printed.
                    Try
                        HAWB1 = ReportObject.ReportDefinition.ReportObjects("MBL" & x.ToString)
                        HAWB1.text = frmSOA.dgdView.Item("MBL", i).Value
                    Catch ex As Exception

                    End Try

                    Dim Org1 As Object
                    Org1 = ReportObject.ReportDefinition.ReportObjects("org" & x.ToString)
                    Org1.text = frmSOA.dgdView.Item("AMOUNTDEBIT", i).Value

                    Dim des1 As Object
                    des1 = ReportObject.ReportDefinition.ReportObjects("des" & x.ToString)
                    des1.text = frmSOA.dgdView.Item("THUHO", i).Value

                    Dim item1 As Object
                    item1 = ReportObject.ReportDefinition.ReportObjects("items" & x.ToString)
                    item1.text = frmSOA.dgdView.Item("TOTAL", i).Value

                    Dim W1 As Object
                    W1 = ReportObject.ReportDefinition.ReportObjects("W" & x.ToString)
                    W1.text = frmSOA.dgdView.Item("BALANCE", i).Value

                    ' Running totals: org adds AMOUNTDEBIT, des adds THUHO and W adds the total
                    ' column. CDbl requires each cell to be convertible to a number, or the outer
                    ' handler closes the form.
                    org += CDbl(frmSOA.dgdView.Item("AMOUNTDEBIT", i).Value)
                    des += CDbl(frmSOA.dgdView.Item("THUHO", i).Value)
                    W += CDbl(frmSOA.dgdView.Item("total", i).Value)

                    x = x + 1
                Next

            End If

            Dim ToTalDebit1 As Object
            ToTalDebit1 = ReportObject.ReportDefinition.ReportObjects("TXTTOTALDEBIT")
            ' PrintRpt formats totals and the 30, 60 and over-90 boxes with no decimals. For
            ' example, a sum of 1234.5 is rounded to a whole number with group separators.
            ToTalDebit1.text = FormatNumber(org.ToString, 0)

            Dim ToTalCredit1 As Object
            ToTalCredit1 = ReportObject.ReportDefinition.ReportObjects("TXTTOTALTHIRDPARTY")
            ToTalCredit1.text = FormatNumber(des.ToString, 0)
            Dim Balance As Object
            Balance = ReportObject.ReportDefinition.ReportObjects("txtbalance")
            Balance.text = FormatNumber(W.ToString, 0)

            Dim if30 As Object
            if30 = ReportObject.ReportDefinition.ReportObjects("txt30")
            if30.text = FormatNumber(frmSOA.txt30.Text, 0)

            Dim if60 As Object
            if60 = ReportObject.ReportDefinition.ReportObjects("txt60")
            if60.text = FormatNumber(frmSOA.txt60.Text, 0)

            Dim if90 As Object
            if90 = ReportObject.ReportDefinition.ReportObjects("txt90")
            if90.text = FormatNumber(frmSOA.txt90Over.Text, 0)

            Dim txtSayVND As Object
            txtSayVND = ReportObject.ReportDefinition.ReportObjects("txtsayVND")
            Try
                ' The amount in words is written only for a positive W. The first grid row's cur
                ' decides the language: "VND" uses VNumberToWord, and any other currency is
                ' spelled by ENumberToWord with "USD".
                If W > 0 Then
                    If frmSOA.dgdView.Item("cur", 0).Value = "VND" Then
                        txtSayVND.Text = VNumberToWord(W, "VND")
                    Else
                        txtSayVND.Text = ENumberToWord(W, "USD")
                    End If

                End If
            Catch ex As Exception

            End Try


            ' The title is set inside its own Try, so a template lacking "text1" still prints.
            Try
                Dim l As Object

                l = ReportObject.ReportDefinition.ReportObjects("text1")
                l.text = ("STATEMENT OF ACCOUNTS")
            Catch ex As Exception

            End Try

            CrystalReportViewer1.ReportSource = ReportObject

            ' Margins come from the application-wide globals only when flag is 1.
            If flag = 1 Then
                Dim appOptions As Object
                appOptions = ReportObject.PrintOptions.PageMargins
                appOptions.topMargin = gTopM
                appOptions.bottomMargin = gBottomM
                appOptions.leftMargin = gLeftM
                appOptions.rightMargin = gRightM
            End If

            ' Orientation follows the portrait menu item on frmMain at the moment of printing, and
            ' an unchecked item means landscape.
            If frmMain.mnuReportOrientationPortrait.Checked = True Then
                ReportObject.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                ReportObject.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If

            ' The document is refreshed after all text objects and print options are set, and then
            ' the viewer is refreshed and shown.
            ReportObject.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()

        Catch ex As Exception
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

    Public Sub PrintRptdebitcredit()
        Try
            Dim reportName As String
            Dim ReportFileName As String
            Dim ReportObject As CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim ods1 As New DataSet

            ' Same customer refresh and template search as PrintRpt, except that up to 20 rows
            ' uses the ReportPrintDebitCreditSOA template. Larger grids share the SOA34 and SOA60
            ' templates.
            Call QueryCustomerInfo()

            ReportObject = New CrystalDecisions.CrystalReports.Engine.ReportDocument

            If frmSOA.dgdView.Rows.Count <= 20 Then
                reportName = "ReportPrintDebitCreditSOA"
            ElseIf frmSOA.dgdView.Rows.Count > 20 And frmSOA.dgdView.Rows.Count <= 34 Then
                reportName = "ReportPrintSOA34"
            ElseIf frmSOA.dgdView.Rows.Count > 34 And frmSOA.dgdView.Rows.Count <= 60 Then
                reportName = "ReportPrintSOA60"
            End If

            ReportFileName = Application.StartupPath & "\" & reportName & ".rpt"

            If System.IO.File.Exists(ReportFileName) = False Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & ReportFileName, "", 48)
                Exit Sub
            End If


            ReportObject.Load(ReportFileName)

            Dim txtngay As CrystalDecisions.CrystalReports.Engine.TextObject
            txtngay = ReportObject.ReportDefinition.ReportObjects("txtngay")
            txtngay.Text = CDate(uniqueidentifier.Getdate()).Date.ToString.Replace("12:00:00 AM", "")

            Dim strngayMapDon As String
            Dim phuphi As Double = 0
            If oTableCustomerInfo.Rows.Count > 0 Then
                Dim txtcodecus As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim txtTen As CrystalDecisions.CrystalReports.Engine.TextObject


                txtcodecus = ReportObject.ReportDefinition.ReportObjects("txtcodecus")
                txtcodecus.Text = oTableCustomerInfo.Rows(0)("customer_code").ToString()

                Dim txtadress As CrystalDecisions.CrystalReports.Engine.TextObject

                Dim b As String
                Dim a() As String, k As Integer, i As Integer
                Dim txtConsignee As CrystalDecisions.CrystalReports.Engine.TextObject
                txtConsignee = ReportObject.ReportDefinition.ReportObjects("Consignee_1")
                a = Strings.Split(oTableCustomerInfo.Rows(0)("company").ToString() & vbCr & oTableCustomerInfo.Rows(0)("address").ToString(), vbCr)
                For k = 0 To a.Length - 1
                    b = b + a(k).Replace(vbLf, " ")

                    For i = a(k).Length To txtConsignee.Width \ 10
                        b = b + " "
                    Next

                Next
                txtConsignee.Text = b

                Try
                    phuphi = oTableCustomerInfo.Rows(0)("phuphicourier").ToString
                Catch ex As Exception
                    phuphi = 0
                End Try

                Dim txtpaymentterm As Object
                txtpaymentterm = ReportObject.ReportDefinition.ReportObjects("txtpaymentterm")
                txtpaymentterm.text = oTableCustomerInfo.Rows(0)("hancongno").ToString
                Dim txtghichu As Object
                txtghichu = ReportObject.ReportDefinition.ReportObjects("txtghichu")
                txtghichu.text = "Note : " & oTableCustomerInfo.Rows(0)("Remarks_sale").ToString
            End If

            Dim x As Integer = 1
            Dim org As Double = 0
            Dim des As Double = 0
            Dim chi As Double = 0
            Dim thu As Double = 0
            Dim W As Double = 0
            Dim tong As Double = 0
            If frmSOA.dgdView.Rows.Count > 0 Then
                For i As Integer = 0 To frmSOA.dgdView.Rows.Count - 1
                    Dim date1 As Object
                    date1 = ReportObject.ReportDefinition.ReportObjects("date" & x.ToString)
                    date1.text = frmSOA.dgdView.Item("ngay", i).Value

                    Dim HAWB1 As Object
                    HAWB1 = ReportObject.ReportDefinition.ReportObjects("hawb" & x.ToString)
                    HAWB1.text = frmSOA.dgdView.Item("SOCHUNGTU", i).Value
                    Try
                        HAWB1 = ReportObject.ReportDefinition.ReportObjects("MBL" & x.ToString)
                        HAWB1.text = frmSOA.dgdView.Item("MBL", i).Value
                    Catch ex As Exception

                    End Try

                    Dim Org1 As Object
                    Org1 = ReportObject.ReportDefinition.ReportObjects("org" & x.ToString)
                    ' The debit cell shows AMOUNTDEBIT plus thuho with two decimals. Example: 150
                    ' and 0 print as 150.00 in a culture that uses a point. When the sum is
                    ' exactly zero the cell is blanked instead of showing 0.00.
                    Org1.text = FormatNumber(CDbl(frmSOA.dgdView.Item("AMOUNTDEBIT", i).Value) + CDbl(frmSOA.dgdView.Item("thuho", i).Value), 2)
                    Try
                        If CDbl(frmSOA.dgdView.Item("AMOUNTDEBIT", i).Value) + CDbl(frmSOA.dgdView.Item("thuho", i).Value) = 0 Then
                            Org1.text = ""
                        End If
                    Catch ex As Exception

                    End Try

                    Dim des1 As Object
                    des1 = ReportObject.ReportDefinition.ReportObjects("des" & x.ToString)
                    ' The credit cell likewise shows AMOUNTcredit plus chiho and is blanked when
                    ' that sum is zero. Each blanking check has its own Try so a conversion error
                    ' keeps the formatted text.
                    des1.text = FormatNumber(CDbl(frmSOA.dgdView.Item("AMOUNTcredit", i).Value) + CDbl(frmSOA.dgdView.Item("chiho", i).Value), 2)
                    Try
                        If CDbl(frmSOA.dgdView.Item("AMOUNTcredit", i).Value) + CDbl(frmSOA.dgdView.Item("chiho", i).Value) = 0 Then
                            des1.text = ""
                        End If
                    Catch ex As Exception

                    End Try

                    Dim item1 As Object
                    item1 = ReportObject.ReportDefinition.ReportObjects("items" & x.ToString)
                    item1.text = FormatNumber(frmSOA.dgdView.Item("TOTAL", i).Value, 2)

                    Dim W1 As Object
                    W1 = ReportObject.ReportDefinition.ReportObjects("W" & x.ToString)
                    W1.text = FormatNumber(frmSOA.dgdView.Item("BALANCE", i).Value, 2)

                    ' The totals add only AMOUNTDEBIT and amountcredit, while the row cells above
                    ' also include thuho and chiho. A row's displayed debit can therefore be
                    ' larger than its share of TXTTOTALDEBIT.
                    org += CDbl(frmSOA.dgdView.Item("AMOUNTDEBIT", i).Value)
                    des += CDbl(frmSOA.dgdView.Item("amountcredit", i).Value)
                    W += CDbl(frmSOA.dgdView.Item("total", i).Value)

                    x = x + 1
                Next

            End If

            Dim ToTalDebit1 As Object
            ToTalDebit1 = ReportObject.ReportDefinition.ReportObjects("TXTTOTALDEBIT")
            ' This variant formats all totals and the 30, 60 and over-90 boxes with two decimals.
            ToTalDebit1.text = FormatNumber(org.ToString, 2)

            Dim ToTalCredit1 As Object
            ToTalCredit1 = ReportObject.ReportDefinition.ReportObjects("TXTTOTALTHIRDPARTY")
            ToTalCredit1.text = FormatNumber(des.ToString, 2)
            Dim Balance As Object
            Balance = ReportObject.ReportDefinition.ReportObjects("txtbalance")
            Balance.text = FormatNumber(W.ToString, 2)

            Dim if30 As Object
            if30 = ReportObject.ReportDefinition.ReportObjects("txt30")
            if30.text = FormatNumber(frmSOA.txt30.Text, 2)

            Dim if60 As Object
            if60 = ReportObject.ReportDefinition.ReportObjects("txt60")
            if60.text = FormatNumber(frmSOA.txt60.Text, 2)

            Dim if90 As Object
            if90 = ReportObject.ReportDefinition.ReportObjects("txt90")
            if90.text = FormatNumber(frmSOA.txt90Over.Text, 2)

            Dim txtSayVND As Object
            txtSayVND = ReportObject.ReportDefinition.ReportObjects("txtsayVND")
            Try
                If W > 0 Then
                    If frmSOA.dgdView.Item("cur", 0).Value = "VND" Then
                        txtSayVND.Text = VNumberToWord(W, "VND")
                    Else
                        txtSayVND.Text = ENumberToWord(W, "USD")
                    End If

                End If

            Catch ex As Exception

            End Try

            Try

            Catch ex As Exception

            End Try

            Try
                Dim h As Object
                h = ReportObject.ReportDefinition.ReportObjects("text10")
                ' text10 receives the date from uniqueidentifier.Getdate plus seven days, and
                ' txtcur receives the first grid row's currency. Both are guarded so a missing
                ' object or empty grid skips them.
                h.text = (CDate(uniqueidentifier.Getdate()).AddDays(7).Date)
                h = ReportObject.ReportDefinition.ReportObjects("txtcur")
                h.text = frmSOA.dgdView.Item("cur", 0).Value
            Catch ex As Exception

            End Try

            Dim tk As Object
            Dim debit As String
            Dim Debit1 As String
            ' The account text comes from getOptionValue keyed by the text currently selected in
            ' cbotk. Changing the combo and refreshing therefore changes the printed account
            ' block.
            debit = getOptionValue("debit", "debit", "debit", cbotk.Text, "C")
            tk = ReportObject.ReportDefinition.ReportObjects("txttaikhoan")
            Dim a1() As String, k1 As Integer, i1 As Integer
            ' Same padding scheme as the consignee block, except that line feeds become two
            ' spaces. Each piece is padded to tk.Width\10 characters so the next piece begins past
            ' the field width.
            a1 = Strings.Split(debit, vbCr)
            For k1 = 0 To a1.Length - 1
                Debit1 = Debit1 + a1(k1).Replace(vbLf, "  ")

                For i1 = a1(k1).Length To tk.Width \ 10
                    Debit1 = Debit1 + " "
                Next

            Next
            tk.Text = Debit1

            CrystalReportViewer1.ReportSource = ReportObject

            If flag = 1 Then
                Dim appOptions As Object
                appOptions = ReportObject.PrintOptions.PageMargins
                appOptions.topMargin = gTopM
                appOptions.bottomMargin = gBottomM
                appOptions.leftMargin = gLeftM
                appOptions.rightMargin = gRightM
            End If

            If frmMain.mnuReportOrientationPortrait.Checked = True Then
                ReportObject.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                ReportObject.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If

            ReportObject.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()

        Catch ex As Exception
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

    Private Sub frmRptArrival_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opening the form prints at once, so frmSOA's grid, its total boxes and gSOAID must be
        ' filled before this form is shown.
        PrintRptdebitcredit()
    End Sub
    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This handler runs the plain PrintRpt layout, which uses whole-number totals and the
        ' THUHO column for third-party amounts.
        PrintRpt()
    End Sub
    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Rebuilds the report from the current grid, the cbotk selection and a fresh customer
        ' query.
        PrintRptdebitcredit()
    End Sub

End Class

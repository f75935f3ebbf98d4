' Builds and displays a Crystal Reports statement for the inbound record chosen by gInboundID.
' PrintRpt first runs four queries that fill form-level tables: bill of lading, containerrepair
' cargo, customer info and remarks. It then loads ReportCantru.rpt from the startup folder and
' writes values into its named text objects. Freight rows for the inbound and customer
' gInboundCusID are listed into numbered objects, with debit and credit totals and a net payable
' line. The form runs PrintRpt on load, on refresh and when the attach-description box changes.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.IO
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions
Public Class frmReportCanTruOut
    ''' <summary>
    ''' Filters for vessel and voyage in CheckLCLCargo's query.
    ''' </summary>
    Dim Vessel, VoyAge As String
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    ''' <summary>
    ''' Reused on every PrintRpt call, so each Fill adds to the same "BillOfLadingList" table; the
    ''' Clear in QueryCustomerInfo empties it first.
    ''' </summary>
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable

    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable

    Public dsCargoInfo As New DataSet
    Public flag As Integer
    Dim oTableCountContainerType As New DataTable

    Private Const strBillOfLadingSelect As String = _
        "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  " _
        & "Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, " _
        & "DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "

    Private Const strCargo As String = _
      "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT " _
      & ""
    Private Const strCustomerInfo As String = "Select Shipper, " _
           & "    Consignee,   Notify  "

    ' Escapes a value for use inside a quoted SQL string literal
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return value
        End If
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Both parameters are ignored. The WHERE clause always uses gInboundID with Continued=1 and is
    ''' joined onto the column list in strCustomerInfo. The handler sits after the Return, so only a
    ''' runtime error reaches it; it then returns whatever was built so far.
    ''' </summary>
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler

        Dim strQCI As String

        strQCI = strCustomerInfo

        strQCI = strQCI & " FROM Inbound "
        strQCI = strQCI & "  "
        strQCI = strQCI & "  "
        strQCI = strQCI & "WHERE "
        ' With gInboundID 42 the result ends "FROM Inbound     WHERE  BLIB_ID= '42' And
        ' Continued=1".
        Return strQCI & " BLIB_ID= '" & SqlText(gInboundID) & "' And Continued=1"

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strQCI

    End Function

    ''' <summary>
    ''' The IsNothing branch runs only when a caller passes Nothing explicitly; location is not
    ''' read.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler


        Dim SqlConn As New SqlConnection(strconnDG)

        Dim ds As New DataSet

        Dim SqlCommand As SqlCommand
        Dim SqlDataAdapter As SqlDataAdapter
        Dim strQCI As String

        If IsNothing(argCriteria) Then
            strQCI = MakeQueryCustomerInfo("", 1)
        Else
            strQCI = MakeQueryCustomerInfo(argCriteria, index)
        End If

        SqlCommand = New SqlCommand(strQCI, SqlConn)
        SqlDataAdapter = New SqlDataAdapter(SqlCommand)


        ' Set before the connection opens so the handler below can restore it on any failure.
        Cursor = Cursors.WaitCursor

        SqlConn.Open()
        ' If table is primed with data clear it completely before re-using it
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If

        ' After the first run oTableCustomerInfo is this dataset's first table, so the Clear above
        ' stops rows from a previous run doubling up here.
        SqlDataAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        SqlConn.Close()

        ' Tables(0) is the "BillOfLadingList" table created by the first Fill.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        Cursor = Cursors.Default
        If Not IsNothing(SqlConn) Then SqlConn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' A non-empty argCriteria is appended verbatim after the base query. The base query already
    ''' holds a WHERE clause, so criteria must start with a connector, e.g. " AND x=1" gives "...
    ''' WHERE (BLIB_ID = '42')   AND x=1".
    ''' </summary>
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler

        Dim strQBL As String
        strQBL = " select * from inbound "
        strQBL = strQBL & " WHERE (BLIB_ID = '" & SqlText(gInboundID) & "') "

        strQBL = strQBL & "  "

        ' And evaluates both sides. In VB string comparison Nothing equals "", so a Nothing
        ' argument falls through to the base query without error.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return MakeQueryBillOfLading("", 1) & argCriteria
        Else
            Return strQBL
        End If

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strQBL
    End Function

    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler


        Dim SqlConn As New SqlConnection(strconnDG)

        Dim ds As New DataSet

        Dim SqlCommand As SqlCommand
        Dim SqlDataAdapter As SqlDataAdapter
        Dim strQBL As String

        If IsNothing(argCriteria) Then
            strQBL = MakeQueryBillOfLading("", 1)
        Else
            strQBL = MakeQueryBillOfLading(argCriteria, index)
        End If

        SqlCommand = New SqlCommand(strQBL, SqlConn)
        SqlDataAdapter = New SqlDataAdapter(SqlCommand)


        Cursor = Cursors.WaitCursor

        SqlConn.Open()
        ' If table is primed with data clear it completely before re-using it
        If Not IsNothing(oTableBillOfLading) Then
            oTableBillOfLading.Clear()
        End If

        ' Same reuse rule as dsCustomerInfo: the Clear above empties the table this Fill appends
        ' to.
        SqlDataAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        SqlConn.Close()

        oTableBillOfLading = dsBillOfLading.Tables(0)
        Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        Cursor = Cursors.Default
        If Not IsNothing(SqlConn) Then SqlConn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Reads the cargo lines from containerrepair by inboundid. Extra criteria are appended as raw
    ''' SQL, as in MakeQueryBillOfLading.
    ''' </summary>
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strQC As String

        strQC = " select * from containerrepair "

        strQC = strQC & "WHERE (inboundid = '" & SqlText(gInboundID) & "') "

        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return strQC & argCriteria
        Else
            Return strQC
        End If

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strQC
    End Function

    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler


        Dim SqlConn As New SqlConnection(strconnDG)

        Dim ds As New DataSet

        Dim SqlCommand As SqlCommand
        Dim SqlDataAdapter As SqlDataAdapter
        Dim strQC As String

        If IsNothing(argCriteria) Then
            strQC = MakeQueryCargo("", 1)
        Else
            strQC = MakeQueryCargo(argCriteria, index)
        End If

        SqlCommand = New SqlCommand(strQC, SqlConn)
        SqlDataAdapter = New SqlDataAdapter(SqlCommand)


        Cursor = Cursors.WaitCursor

        SqlConn.Open()
        ' If table is primed with data clear it completely before re-using it
        If Not IsNothing(oTableCargoInfo) Then
            oTableCargoInfo.Clear()
        End If

        SqlDataAdapter.Fill(dsCargoInfo, "BillOfLadingList")
        SqlConn.Close()

        oTableCargoInfo = dsCargoInfo.Tables(0)
        Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        Cursor = Cursors.Default
        If Not IsNothing(SqlConn) Then SqlConn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Reads the same Inbound row as QueryCustomerInfo, but with every column, for the ETA and
    ''' CY_CFS_ITEM fields.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler


        Dim SqlConn As New SqlConnection(strconnDG)

        Dim ds As New DataSet

        Dim SqlCommand As SqlCommand
        Dim SqlDataAdapter As SqlDataAdapter
        Dim strQR As String

        strQR = "SELECT * "

        strQR = strQR & "FROM Inbound "
        strQR = strQR & "WHERE BLIB_id = '" & SqlText(gInboundID) & "' And Continued=1"


        SqlCommand = New SqlCommand(strQR, SqlConn)
        SqlDataAdapter = New SqlDataAdapter(SqlCommand)


        Cursor = Cursors.WaitCursor

        SqlConn.Open()
        ' If table is primed with data clear it completely before re-using it
        If Not IsNothing(oTableremarks) Then
            oTableremarks.Clear()
        End If

        ' Fills a fresh local DataSet on each call, so the table is replaced rather than appended
        ' to.
        SqlDataAdapter.Fill(ds, "remarks")
        SqlConn.Close()

        oTableremarks = ds.Tables(0)


        Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        Cursor = Cursors.Default
        If Not IsNothing(SqlConn) Then SqlConn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Public Sub QueryCountContainer()
        Try
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' True when a container on the current bill (gBillNoInBound) also appears on another bill with
    ''' continued cargo in the same vessel and voyage, and the current bill has no Freight_Charge_IB
    ''' rows. On an exception it shows a message and returns the default False.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean
        Dim strSQLCommand As String
        Dim objtabletemp As DataTable
        Try
            strSQLCommand = "select Top 1 Container_No "
            strSQLCommand &= " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQLCommand &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            strSQLCommand &= " Where Vessel='" & SqlText(Vessel) & "' And VoyAge='" & SqlText(VoyAge) & "' And CargoIB.Continued=1 And BLIB_NO <>'" & SqlText(gBillNoInBound) & "'"
            strSQLCommand &= " And Container_No In "
            strSQLCommand &= "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSQLCommand &= " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & SqlText(gBillNoInBound) & "' And CargoIB.continued=1) "
            ' The subquery counts freight charge rows for the current bill number. Requiring 0
            ' means a bill that already has charges never counts.
            strSQLCommand &= " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & SqlText(gBillNoInBound) & "')=0"
            objtabletemp = New DataTable
            objtabletemp = ReadTable(strSQLCommand)
            If objtabletemp.Rows.Count = 0 Then
                CheckLCLCargo = False
            Else
                CheckLCLCargo = True
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Function
    ''' <summary>
    ''' The four queries must run first because every later block reads their tables. If one fails
    ''' on the first run, its table stays Nothing, and the first Rows access throws into the Catch
    ''' at the end, which closes the form.
    ''' </summary>
    Public Sub PrintRpt()
        Try


            QueryBillOfLading("", 1, 0)
            QueryCargo("", 1, 0)
            QueryCustomerInfo("", 1, 0)


            QueryRemark("", 1, 0)


            Dim x As Integer
            If (oTableCargoInfo.Rows.Count - 1) > 16 Then
                x = 16

            Else
                x = oTableCargoInfo.Rows.Count - 1
            End If


            Dim y As Integer = oTableCargoInfo.Rows.Count - 1 - x



            Dim bl_no As TextObject

            Dim a As New ReportDocument


            Dim ReportName As String

            ReportName = "ReportCantru"

            ' The template must sit beside the executable; if it is missing, a message with the
            ' full path is shown and nothing is rendered.
            Dim path As String = System.Windows.Forms.Application.StartupPath & "\" & ReportName & ".rpt"
            If File.Exists(path) = False Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & path, "", 48)
                Exit Sub
            End If
            a.Load(path)


            bl_no = a.ReportDefinition.ReportObjects("BL_NO")
            bl_no.Text = gBillNoInBound

            Dim txtngay As TextObject = a.ReportDefinition.ReportObjects("txtngay")


            ' Date.ToString follows the current culture. Removing "12:00:00 AM" strips the
            ' midnight time only where the culture prints it that way; other cultures keep their
            ' time text.
            txtngay.Text = "Date:   " + CDate(Getdate()).Date.ToString().Replace("12:00:00 AM", "")

            Dim Consignee As TextObject = Nothing

            ' Consignee is set only when the customer-info query returns a row. The credit-balance
            ' payee line further down reads the same combo text.
            If oTableCustomerInfo.Rows.Count > 0 Then

                Consignee = a.ReportDefinition.ReportObjects("Consignee_1")
                Consignee.Text = frmInbound.cboCantruDeCre.Text

            End If

            If oTableBillOfLading.Rows.Count > 0 Then

                'no master bill of lading and house bill of lading
                Dim mbl As TextObject

                mbl = a.ReportDefinition.ReportObjects("txtmbl")
                ' mbl, hbl and NODEBIT come from the select * on Inbound, so these columns must
                ' exist on that table.
                mbl.Text = oTableBillOfLading.Rows(0).Item("mbl").ToString()
                '
                Dim hbl As TextObject

                hbl = a.ReportDefinition.ReportObjects("txthbl")
                hbl.Text = oTableBillOfLading.Rows(0).Item("hbl").ToString()

                'Oceanvessel

                Dim OceanVessel As TextObject

                OceanVessel = a.ReportDefinition.ReportObjects("OceanVessel")
                ' Vessel and voyage share one field, separated by two spaces.
                OceanVessel.Text = oTableBillOfLading.Rows(0).Item("Vessel").ToString() + "  " + oTableBillOfLading.Rows(0).Item("VoyAge").ToString()

                Dim POL As TextObject

                POL = a.ReportDefinition.ReportObjects("POL")
                POL.Text = oTableBillOfLading.Rows(0).Item("POL").ToString()

                Dim POD As TextObject

                POD = a.ReportDefinition.ReportObjects("POD")
                POD.Text = oTableBillOfLading.Rows(0).Item("POD").ToString()

                Dim txtrefno As TextObject

                txtrefno = a.ReportDefinition.ReportObjects("txtrefno")
                txtrefno.Text = oTableBillOfLading.Rows(0).Item("NODEBIT").ToString()

            End If

            If oTableCargoInfo.Rows.Count > 0 Then


                Dim desofgoodasamount As String = ""

                Dim volume As Double = 0
                Dim MeaTotal As Double = 0
                Dim grosstotalWeight As Double = 0
                Dim packages As Double = 0
                Dim weight As Double = 0
                Dim grosstotaltemp As Double = 0


                ' Example: sokien values "3", "" and "2" give packages 5, because CDbl("") throws
                ' and is skipped.
                For cargoRow As Integer = 0 To oTableCargoInfo.Rows.Count - 1

                    ' A null or non-numeric value counts as 0 and does not stop the report.
                    Try
                        packages += CDbl(oTableCargoInfo.Rows(cargoRow).Item("sokien").ToString())
                    Catch
                    End Try

                    Try
                        weight += CDbl(oTableCargoInfo.Rows(cargoRow).Item("sokg").ToString())
                    Catch
                    End Try
                    Try
                        volume += CDbl(oTableCargoInfo.Rows(cargoRow).Item("sokhoi").ToString())
                    Catch
                    End Try
                Next


                Dim txtamount As TextObject


                txtamount = a.ReportDefinition.ReportObjects("txtamount")
                ' Double.ToString prints the sum without fixed decimals, e.g. 12.5 rather than
                ' 12.500.
                txtamount.Text = "No. Of Pkgs : " & packages.ToString()

                Dim txtGross As TextObject

                txtGross = a.ReportDefinition.ReportObjects("Gross")
                txtGross.Text = "Gross Weight : " & weight.ToString()

                Dim CBM As TextObject

                CBM = a.ReportDefinition.ReportObjects("CBM")
                CBM.Text = "Meas : " & volume.ToString()

            End If

            If oTableremarks.Rows.Count > 0 Then

                Dim Arrival As TextObject

                Arrival = a.ReportDefinition.ReportObjects("Arrival")
                ' An empty ETA makes CDate throw, which reaches the outer Catch and closes the
                ' form.
                Arrival.Text = CDate(oTableremarks.Rows(0).Item("ETA").ToString())

                Dim Payment As TextObject

                Payment = a.ReportDefinition.ReportObjects("Payment")
                Payment.Text = CStr(oTableremarks.Rows(0).Item("CY_CFS_ITEM").ToString())
            End If
            Dim strSQLcommand As String
            Dim dtbfreight As DataSet
            Dim obj, obj2, obj3 As Object
            Dim i As Integer


            dtbfreight = New DataSet
            ' Freight is limited to both the inbound record and the customer in gInboundCusID.
            strSQLcommand = " select * from Inboundfreight  where inboundid='" & SqlText(gInboundID) & "' and customerid='" & SqlText(gInboundCusID) & "'"
            dtbfreight = ReadDataSet(strSQLcommand)
            Dim sumdolla As Double = 0
            Dim sumdongtemp As Double = 0
            Dim sumdong As Double = 0
            Dim sumdollatemp As Double = 0
            Dim sumdolladebit As Double = 0
            Dim sumdollacredit As Double = 0
            Dim dtbCharge As New DataSet

            ' Row i writes to objects suffixed i+1. For example, the third freight row fills
            ' txtitem3, txtcur3, txtunit3 and so on.
            Dim temp2 As Integer = 1
            If dtbfreight.Tables(0).Rows.Count > 0 Then
                For i = 0 To dtbfreight.Tables(0).Rows.Count - 1

                    ' Looks up the charge name by the row's itemid, one query per freight row.
                    dtbCharge = ReadDataSet("select * from charge where charge_id='" & SqlText(dtbfreight.Tables(0).Rows(i).Item("itemid").ToString()) & "' ")

                    ' If the charge lookup finds no row, Rows(0) throws here and txtitem keeps its
                    ' template text; the rest of the row still prints.
                    Try

                        obj2 = a.ReportDefinition.ReportObjects("txtitem" & CStr(temp2))
                        obj2.Text = dtbCharge.Tables(0).Rows(0).Item("charge").ToString()

                    Catch
                    End Try
                    obj = a.ReportDefinition.ReportObjects("txtcur" & CStr(temp2))
                    obj.Text = dtbfreight.Tables(0).Rows(i).Item("currency").ToString()

                    obj = a.ReportDefinition.ReportObjects("txtunit" & CStr(temp2))
                    obj.Text = dtbfreight.Tables(0).Rows(i).Item("containertype").ToString()

                    obj = a.ReportDefinition.ReportObjects("txtquantity" & CStr(temp2))
                    obj.Text = dtbfreight.Tables(0).Rows(i).Item("quantity").ToString()


                    obj = a.ReportDefinition.ReportObjects("txtUnitprice" & CStr(temp2))
                    ' The unit price is rounded to 0 decimals, but the amount below shows the same
                    ' value to 3. For example, 1234.56 prints as 1,235 and 1,234.560 in a culture
                    ' using those separators.
                    obj.Text = FormatNumber(dtbfreight.Tables(0).Rows(i).Item("pricetruocthue").ToString(), 0)

                    ' Only the exact text "Debit" goes to the debit column; any other value,
                    ' including empty, lands in the credit column and the credit total.
                    If dtbfreight.Tables(0).Rows(i).Item("debitcredit").ToString() = "Debit" Then
                        obj = a.ReportDefinition.ReportObjects("txtamount" & CStr(temp2))
                        obj.Text = FormatNumber(dtbfreight.Tables(0).Rows(i).Item("pricetruocthue").ToString(), 3)
                        sumdolladebit += CDbl(dtbfreight.Tables(0).Rows(i).Item("pricetruocthue").ToString())

                    Else
                        obj = a.ReportDefinition.ReportObjects("txtamountCRE" & CStr(temp2))
                        obj.Text = FormatNumber(dtbfreight.Tables(0).Rows(i).Item("pricetruocthue").ToString(), 3)
                        sumdollacredit += CDbl(dtbfreight.Tables(0).Rows(i).Item("pricetruocthue").ToString())

                    End If

                    temp2 = temp2 + 1

                Next



            End If
            obj = a.ReportDefinition.ReportObjects("txtsayusd")
            obj3 = a.ReportDefinition.ReportObjects("txtsayVND")
            obj3 = a.ReportDefinition.ReportObjects("totalUSDVND")
            ' Both totals use 3 decimals; with no freight rows this prints two zero totals.
            obj3.Text = "Total (Debit +):  " & FormatNumber(sumdolladebit, 3) & "    Total (Credit -):  " & FormatNumber(sumdollacredit, 3)
            Dim sumTotaltemp As Double = 0
            Dim sumTotal As Double = 0
            ' Net equals debit minus credit. Example: debit 500 and credit 200 give 300, which is
            ' owed to the fixed payee in the first freight row's currency. Debit 100 and credit
            ' 250 give -150, shown as 150.000 in that currency payable to the consignee. A net of 0 leaves
            ' txtUSD as it is in the template.
            sumTotaltemp = sumdolladebit - sumdollacredit
            If sumTotaltemp <> 0 Then
                obj = a.ReportDefinition.ReportObjects("txtUSD")
                If sumTotaltemp > 0 Then
                    ' A nonzero net implies at least one freight row was summed, so Rows(0) exists
                    ' here. The currency shown is always the first row's, even when rows differ.
                    obj.Text = "Pay to  OCEANWAY " + dtbfreight.Tables(0).Rows(0).Item("currency").ToString() + " " + FormatNumber(sumTotaltemp.ToString(), 3)

                Else
                    ' Removing "-" from the ToString text gives the absolute value before
                    ' FormatNumber applies 3 decimals.
                    obj.Text = "Pay to " + frmInbound.cboCantruDeCre.Text + " : " + " " + dtbfreight.Tables(0).Rows(0).Item("currency").ToString() + " " + FormatNumber(sumTotaltemp.ToString().Replace("-", ""), 3)

                End If

            End If

            ' The print date comes from the remarks form's picker, not from the server date used
            ' for txtngay. The integer Day, Month and Year parts are converted to text on
            ' assignment.
            Dim dateh As DateTime = frmInBoundRemarks.dtpPrintdate.Value
            Dim Day As TextObject

            Day = a.ReportDefinition.ReportObjects("Day")
            Day.Text = dateh.Day


            Dim Month As TextObject
            Month = a.ReportDefinition.ReportObjects("Month")
            Month.Text = dateh.Month

            Dim Year As TextObject

            Year = a.ReportDefinition.ReportObjects("Year")
            Year.Text = dateh.Year

            ' Margins and orientation are set after the document is handed to the viewer; the
            ' Refresh calls at the end follow those changes.
            ShowReport(CrystalReportViewer1, a)


            ' flag is public, so the opener decides whether the global margins gTopM, gBottomM,
            ' gLeftM and gRightM replace the template's margins.
            If flag = 1 Then

                Dim pm As Object

                pm = a.PrintOptions.PageMargins
                pm.topMargin = gTopM
                pm.bottomMargin = gBottomM
                pm.leftMargin = gLeftM
                pm.rightMargin = gRightM
                a.PrintOptions.ApplyPageMargins(pm)


            End If

            ' Orientation follows the main form's menu check state on each run.
            If frmMain.mnuReportOrientationPortrait.Checked Then

                a.PrintOptions.PaperOrientation = PaperOrientation.Portrait

            Else

                a.PrintOptions.PaperOrientation = PaperOrientation.Landscape

            End If


            a.Refresh()
            CrystalReportViewer1.Refresh()

            CrystalReportViewer1.Show()

        Catch ex As Exception
            ' The form closes before the message is shown, so any failure ends with no report on
            ' screen.
            Me.Close()
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With more than one bill the form stays hidden, but PrintRpt still builds the report.
        If frmInBoundRemarks.CountBill > 1 Then
            Me.Hide()
        End If
        PrintRpt()

    End Sub

    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        ' Each change re-runs all queries and rebuilds the whole report.
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Re-reads the database, so edits made elsewhere appear in the rebuilt report.
        PrintRpt()
    End Sub

    Private Sub frmReportCanTruOut_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Passes Nothing to ShowReport for this viewer when the form closes.
        ShowReport(CrystalReportViewer1, Nothing)
    End Sub


End Class

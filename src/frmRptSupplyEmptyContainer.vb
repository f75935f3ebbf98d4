' Builds one of two Crystal Reports booking documents for the booking held in the global
' gBookingID and shows it in CrystalReportViewer1. Loading the form or clicking the refresh button
' checks chkrequest: when it is ticked printViewRequest fills ReportBookingRequest.rpt, otherwise
' printView fills ReportBookingNOte.rpt. Each print method loads its .rpt from the application's
' startup folder and calls QueryBooking to fetch the joined booking and customer row. It then
' copies columns of the first row into named text objects of the report, passes the report to
' ShowReport, and applies the global page margins and the orientation ticked on frmMain's menu.
' ReplaceDate strips a midnight time from date strings before they are printed, and QueryVessel
' runs a vessel and voyage lookup for the same booking with the same connection and error handling
' as QueryBooking.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports adodb
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel  'add reference
Public Class frmRptSupplyEmptyContainer

    ''' <summary>
    ''' Loads every column of the ContainerOutboundNotify row joined to its CUSTOMER row whose
    ''' ContainerOutboundNotifyID equals gBookingID. Because oTable is ByRef, the caller's variable
    ''' is pointed at the first table of a new DataSet rather than refilled; the table the caller
    ''' passed in is only cleared. With no matching booking, the new table has the query's columns
    ''' but zero rows, and both print methods test for that with Rows.Count.
    ''' </summary>
    Public Sub QueryBooking(ByRef oTable As DataTable)

        ' Any error jumps to L0, which shows the message and returns. The caller can tell only by the table
        ' it gets back, which is empty if the failure came after the Clear.
        On Error GoTo L0
        ' The connection string comes from the global strconnDG. If the constructor itself throws,
        ' for example on a malformed string, oConn stays Nothing, which is why the error path
        ' checks it before closing.
        Dim oConn As New SqlClient.SqlConnection(strconnDG)
        Dim oDataSet As New DataSet
        Dim oDataAdapter As SqlClient.SqlDataAdapter

        Dim strItemSQL As String = "Select * from (ContainerOutboundNotify inner join CUSTOMER On CUSTOMER.CUSTOMER_ID=ContainerOutboundNotify.Customer_ID) " _
                         & " Where ContainerOutboundNotifyID=@BookingID "

        Dim oCmd As New SqlCommand(strItemSQL, oConn)
        ' With no booking selected, the query still runs, using an empty string in place of
        ' Nothing as the parameter value.
        oCmd.Parameters.AddWithValue("@BookingID", If(gBookingID, ""))
        oDataAdapter = New SqlClient.SqlDataAdapter(oCmd)

        ' The wait cursor is set before connecting so the user sees the busy state during both the
        ' open and the fill; both exit paths put the default cursor back.
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()

        ' The caller's old rows are discarded here, before the query runs; the reference itself is
        ' only replaced once Fill succeeds.
        If Not IsNothing(oTable) Then
            oTable.Clear()
        End If
        'Execute the query
        oDataAdapter.Fill(oDataSet, "Booking")

        ' Tables(0) is the "Booking" table that Fill just created in the fresh DataSet.
        oTable = oDataSet.Tables(0)

        ' The connection is opened explicitly above, and Fill leaves an already open connection
        ' open, so this Close and the one in the error path are what release it.
        oConn.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        ' The description is read first so that the calls that follow cannot replace what the user
        ' is shown.
        Dim strErr As String = Err.Description
        ' Close on a connection that never opened does nothing, so this is reached harmlessly when
        ' the failure happened before Open.
        If oConn IsNot Nothing Then oConn.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, strErr, "", vbExclamation)
    End Sub
    ''' <summary>
    ''' Returns the vessel and ETD for the current booking, using the same ByRef contract, cursor
    ''' handling and error path as QueryBooking. Both joins are inner joins, so a booking with no
    ''' sailing schedule, or a schedule with no vessel, yields a table with zero rows.
    ''' </summary>
    Public Sub QueryVessel(ByRef oTable As DataTable)

        On Error GoTo L0
        Dim oConn As New SqlClient.SqlConnection(strconnDG)
        Dim oDataSet As New DataSet
        Dim oDataAdapter As SqlClient.SqlDataAdapter

        ' The Vessel column is the vessel name and the voyage number joined by one space, e.g.
        ' "ALPHA" and "012" give "ALPHA 012". Under SQL Server's default string concatenation, a
        ' NULL in either part makes the whole column NULL.
        Dim strItemSQL As String = "Select Vessel.Vessel +' '+ SailingSchedule.Voyno as Vessel,SailingSchedule.ETD  "
        strItemSQL &= " from ((ContainerOutboundNotify inner join SailingSchedule On SailingSchedule.SailingScheduleID=ContainerOutboundNotify.SailingScheduleID) "
        strItemSQL &= " Inner Join Vessel on Vessel.Vessel_ID=SailingSchedule.Vessel_ID ) "
        strItemSQL &= " Where ContainerOutboundNotify.ContainerOutboundNotifyID=@BookingID "

        Dim oCmd As New SqlCommand(strItemSQL, oConn)
        ' Filters on the same global booking id as QueryBooking, so both methods describe the same
        ' record.
        oCmd.Parameters.AddWithValue("@BookingID", If(gBookingID, ""))
        oDataAdapter = New SqlClient.SqlDataAdapter(oCmd)

        Me.Cursor = Cursors.WaitCursor
        oConn.Open()

        If Not IsNothing(oTable) Then
            oTable.Clear()
        End If
        'Execute the query
        oDataAdapter.Fill(oDataSet, "Booking")

        ' As in QueryBooking, the caller receives the new table even when it has no rows.
        oTable = oDataSet.Tables(0)

        oConn.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        Dim strErr As String = Err.Description
        If oConn IsNot Nothing Then oConn.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, strErr, "", vbExclamation)
    End Sub
    ''' <summary>
    ''' Removes every occurrence of "12:00:00 AM", the time part that a date-only value shows when
    ''' converted to text in a US-style culture; "X 12:00:00 AM" becomes "X " with its trailing
    ''' space kept. Any other time, or a date written in another format, passes through unchanged.
    ''' If an exception occurs, the message is shown and the function returns Nothing.
    ''' </summary>
    Public Function ReplaceDate(ByVal s As String) As String
        Try
            ' In VB, Nothing compares equal to "", so a Nothing input is returned as Nothing
            ' without calling Replace.
            If s = "" Then Return s

            ReplaceDate = ""
            ReplaceDate = Replace(s, "12:00:00 AM", "")

        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbExclamation)
        End Try

    End Function
    ''' <summary>
    ''' Sets the window caption, then builds the report chosen by chkrequest's state at load time;
    ''' the refresh button repeats the same choice later.
    ''' </summary>
    Private Sub frmRptSupplyEmptyContainer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Print Booking - Ship Order"
        If chkrequest.Checked = True Then
            printViewRequest()
        Else
            printView()
        End If
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' Opens the default instance of frmRptDataSupplyContainerNotify without closing this form.
    ''' </summary>
    Private Sub cmdPrintData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Forms.frmRptDataSupplyContainerNotify.Show()

    End Sub

    ''' <summary>
    ''' Both print methods reload the .rpt file and query the booking again, so a refresh picks up
    ''' edits to the booking and any change to chkrequest.
    ''' </summary>
    Private Sub cmdrefesh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrefesh.Click
        If chkrequest.Checked = True Then
            printViewRequest()
        Else
            printView()
        End If
    End Sub
    ''' <summary>
    ''' Fills the booking-note report from row 0 of QueryBooking's table. When there are no rows,
    ''' every field assignment is skipped and the template is shown with its design-time text. An
    ''' error that happens outside the inner Try blocks (a missing report object, a missing column
    ''' or a bad date) abandons the remaining steps and goes to the outer Catch, so the report is
    ''' then not shown.
    ''' </summary>
    Public Sub printView()


        Try
            Dim oTable As New DataTable
            Dim oReport As New ReportDocument
            Dim rptFileName As String
            Dim ReportName = "ReportBookingNOte"
            ' The .rpt file must sit in the application's startup folder under this fixed name.
            rptFileName = Application.StartupPath + "\" & ReportName & ".rpt"

            ' A missing file is reported and the method returns before anything is loaded, leaving
            ' the viewer with whatever it showed before.
            If Not System.IO.File.Exists(rptFileName) Then
                Call DisplayMessage(True, "Không có file Report:" & vbNewLine & rptFileName, "", vbExclamation)
                Exit Sub
            End If

            ' The template is loaded before the query so that the field lookups below have objects
            ' to write into.
            oReport.Load(rptFileName)
            ' If the query fails, QueryBooking shows its own message and oTable has no rows, so
            ' the unfilled template is still displayed.
            Call QueryBooking(oTable)
            ' These four prepaid and collect markers are hidden for every booking, whatever its
            ' payment term.
            oReport.ReportDefinition.ReportObjects("TXTxPREPAID").ObjectFormat.EnableSuppress = True
            oReport.ReportDefinition.ReportObjects("TXTxCOLLECT").ObjectFormat.EnableSuppress = True
            oReport.ReportDefinition.ReportObjects("TXTxPREPAID_").ObjectFormat.EnableSuppress = True
            oReport.ReportDefinition.ReportObjects("TXTxCOLLECT_").ObjectFormat.EnableSuppress = True

            ' Every field in this block reads the first row only; any further rows are ignored.
            If oTable.Rows.Count > 0 Then

                Dim bncontact As TextObject
                bncontact = CType(oReport.ReportDefinition.ReportObjects("BookingNO"), TextObject)
                bncontact.Text = oTable.Rows(0).Item("BookingNo").ToString()

                ' Shipper, consignee, notify, shipping marks and description each have their own
                ' empty Try. If the report object or the column is missing, only that field keeps
                ' its template text and the rest of the report still fills.
                Try
                    Dim shippercontact As TextObject
                    shippercontact = CType(oReport.ReportDefinition.ReportObjects("txtshipper"), TextObject)
                    shippercontact.Text = oTable.Rows(0).Item("shipper").ToString()
                Catch ex As Exception

                End Try

                Try
                    Dim consigneecontact As TextObject
                    consigneecontact = CType(oReport.ReportDefinition.ReportObjects("txtconsignee"), TextObject)
                    consigneecontact.Text = oTable.Rows(0).Item("consignee").ToString()
                Catch ex As Exception

                End Try

                Try
                    Dim notifycontact As TextObject
                    notifycontact = CType(oReport.ReportDefinition.ReportObjects("txtnotify"), TextObject)
                    notifycontact.Text = oTable.Rows(0).Item("notify").ToString()
                Catch ex As Exception

                End Try


                Try
                    Dim shippingmarks As TextObject
                    shippingmarks = CType(oReport.ReportDefinition.ReportObjects("TXTSHIPPINGMARKS"), TextObject)
                    shippingmarks.Text = oTable.Rows(0).Item("SHIPPINGMARKS").ToString()
                Catch ex As Exception

                End Try

                Try
                    Dim description As TextObject
                    description = CType(oReport.ReportDefinition.ReportObjects("TXTDESCRIPTION"), TextObject)
                    description.Text = oTable.Rows(0).Item("descriptionofgood").ToString()
                Catch ex As Exception

                End Try

                ' From here on, the lookups are not wrapped, so a missing object or column ends
                ' the whole fill in the outer Catch.
                Dim scpecailremarks As TextObject
                scpecailremarks = CType(oReport.ReportDefinition.ReportObjects("SCPECAILREMARKS"), TextObject)
                scpecailremarks.Text = oTable.Rows(0).Item("SPECIALREMARKS").ToString()

                Dim paymentterms As TextObject
                paymentterms = CType(oReport.ReportDefinition.ReportObjects("PAYMENTTERMS"), TextObject)
                paymentterms.Text = oTable.Rows(0).Item("PAYMENTTERM").ToString()

                Dim carrier As TextObject
                carrier = CType(oReport.ReportDefinition.ReportObjects("CARRIER"), TextObject)
                carrier.Text = oTable.Rows(0).Item("SHIPPINGLINE").ToString()

                Dim typeofmoving As TextObject
                typeofmoving = CType(oReport.ReportDefinition.ReportObjects("TYPEOFMOVING"), TextObject)
                typeofmoving.Text = oTable.Rows(0).Item("spencialequipment").ToString()

                Dim containers As TextObject
                containers = CType(oReport.ReportDefinition.ReportObjects("SoLuongContLoai"), TextObject)
                ' Three quantity and type pairs are joined as "qtyxtype; qtyxtype; qtyxtype". With
                ' only the first pair set, this gives "2x20GP; x; x".
                Dim str As String = oTable.Rows(0).Item("quantity").ToString() + "x" + oTable.Rows(0).Item("type").ToString() + "; " + oTable.Rows(0).Item("quantity1").ToString() + "x" + oTable.Rows(0).Item("type1").ToString() + "; " + oTable.Rows(0).Item("quantity2").ToString() + "x" + oTable.Rows(0).Item("type2").ToString()
                ' Removing every "; x" drops the empty pairs: "2x20GP; x; x" becomes "2x20GP", and
                ' "2x20GP; 1x40HC; x" becomes "2x20GP; 1x40HC".
                containers.Text = str.Replace("; x", "")

                Dim gw As TextObject
                gw = CType(oReport.ReportDefinition.ReportObjects("txtgw"), TextObject)
                gw.Text = oTable.Rows(0).Item("gw").ToString()

                Dim volumn As TextObject
                volumn = CType(oReport.ReportDefinition.ReportObjects("txtvolumn"), TextObject)
                volumn.Text = oTable.Rows(0).Item("volumn").ToString()

                Dim ref As TextObject
                ref = CType(oReport.ReportDefinition.ReportObjects("txtref"), TextObject)
                ref.Text = oTable.Rows(0).Item("fileno").ToString()


                Dim txttranshipmentport As TextObject
                txttranshipmentport = CType(oReport.ReportDefinition.ReportObjects("txttranshipmentport"), TextObject)
                txttranshipmentport.Text = oTable.Rows(0).Item("Tranship").ToString()


                Dim Company As TextObject
                Company = CType(oReport.ReportDefinition.ReportObjects("Company"), TextObject)
                ' On this report the company line also carries the representative, for example
                ' "ACME - J. SMITH".
                Company.Text = oTable.Rows(0).Item("Company").ToString() + " - " + oTable.Rows(0).Item("Representative").ToString()

                Dim DaiDien As TextObject
                DaiDien = CType(oReport.ReportDefinition.ReportObjects("DaiDien"), TextObject)
                DaiDien.Text = oTable.Rows(0).Item("tRUCKcOMPANY").ToString()

                Dim DiaChi As TextObject
                DiaChi = CType(oReport.ReportDefinition.ReportObjects("DiaChi"), TextObject)
                DiaChi.Text = oTable.Rows(0).Item("Address").ToString()

                Dim Tel As TextObject
                Tel = CType(oReport.ReportDefinition.ReportObjects("Tel"), TextObject)
                Tel.Text = oTable.Rows(0).Item("Tel").ToString()

                Dim Fax As TextObject
                Fax = CType(oReport.ReportDefinition.ReportObjects("Fax"), TextObject)
                Fax.Text = oTable.Rows(0).Item("Fax").ToString()

                Dim VolumnWeight As String = ""
                VolumnWeight = IIf(oTable.Rows(0).Item("SoLuong20GP").ToString = "0", "", oTable.Rows(0).Item("SoLuong20GP").ToString + " x 20GP (" + oTable.Rows(0).Item("w40GP").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong40GP").ToString = "0", "", oTable.Rows(0).Item("SoLuong40GP").ToString + " x 40GP (" + oTable.Rows(0).Item("w40GP").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong40HC").ToString = "0", "", oTable.Rows(0).Item("SoLuong40HC").ToString + " x 40HC (" + oTable.Rows(0).Item("w40HC").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong45HC").ToString = "0", "", oTable.Rows(0).Item("SoLuong45HC").ToString + " x 45HC (" + oTable.Rows(0).Item("w45HC").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong20RF").ToString = "0", "", oTable.Rows(0).Item("SoLuong20RF").ToString + " x 20RF (" + oTable.Rows(0).Item("w20RF").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong40RF").ToString = "0", "", oTable.Rows(0).Item("SoLuong40RF").ToString + " x 40RF (" + oTable.Rows(0).Item("w40RF").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong40RH").ToString = "0", "", oTable.Rows(0).Item("SoLuong40RH").ToString + " x 40RH (" + oTable.Rows(0).Item("w40RH").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong20OT").ToString = "0", "", oTable.Rows(0).Item("SoLuong20OT").ToString + " x 20OT (" + oTable.Rows(0).Item("w20OT").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong40OT").ToString = "0", "", oTable.Rows(0).Item("SoLuong40OT").ToString + " x 40OT (" + oTable.Rows(0).Item("w40OT").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong20FR").ToString = "0", "", oTable.Rows(0).Item("SoLuong20FR").ToString + " x 20FR (" + oTable.Rows(0).Item("w20FR").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong40FR").ToString = "0", "", oTable.Rows(0).Item("SoLuong40FR").ToString + " x 40FR (" + oTable.Rows(0).Item("w40FR").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("soluongCBM").ToString = "0", "", oTable.Rows(0).Item("SoLuongCBM").ToString + " x CBM (" + oTable.Rows(0).Item("wCBM").ToString + " KGS);")


                Dim Nhietdo As TextObject
                Nhietdo = CType(oReport.ReportDefinition.ReportObjects("NhietDo"), TextObject)
                Nhietdo.Text = oTable.Rows(0).Item("Cold").ToString

                Dim ThongGio As TextObject
                ThongGio = CType(oReport.ReportDefinition.ReportObjects("ThongGio"), TextObject)
                ThongGio.Text = oTable.Rows(0).Item("Ventilation").ToString


                Dim noilayContainer As TextObject
                noilayContainer = CType(oReport.ReportDefinition.ReportObjects("NoiLayContainer"), TextObject)
                ' The place is trimmed so that stored trailing spaces do not stop the lookup below
                ' from matching.
                Dim NoiLayContainerValue As String = oTable.Rows(0).Item("EmptyContainerPlace").ToString.Trim
                ' The two arrays are parallel: a match at index i in array1 is replaced by the
                ' entry at the same index in array2.
                Dim array1() As String = New String() {"CAT LAI", "VINATRANS", "NEW PORT", "PHUC LONG", "PHUOC LONG"}
                Dim array2() As String = New String() {"CÁT LÁI", "VINATRANS", "NEW PORT", "PHÚC LONG", "PHƯỚC LONG"}
                ' The comparison ignores case, so "cat lai" and "Cat Lai" both match index 0. A
                ' value that matches none of the entries is printed as stored.
                For i As Integer = 0 To array1.Length - 1
                    If UCase(NoiLayContainerValue) = UCase(array1(i)) Then
                        NoiLayContainerValue = array2(i)
                    End If
                Next
                ' The place is followed by a fixed caption and the container-issue date with its
                ' midnight time removed.
                noilayContainer.Text = NoiLayContainerValue + " - NGÀY CẤP :" + ReplaceDate(oTable.Rows(0).Item("ngaycapcont").ToString())


                Dim PhuongAn As TextObject
                PhuongAn = CType(oReport.ReportDefinition.ReportObjects("PhuongAn"), TextObject)
                PhuongAn.Text = oTable.Rows(0).Item("PackingWay").ToString


                Dim SCNO As TextObject
                SCNO = CType(oReport.ReportDefinition.ReportObjects("SCNO"), TextObject)
                ' DBNull.ToString returns "", so both a NULL and an empty ServiceContract leave
                ' SCNO with its template text.
                If oTable.Rows(0).Item("ServiceContract").ToString <> "" Then
                    SCNO.Text = "S/C: " + oTable.Rows(0).Item("ServiceContract").ToString
                End If
                Dim bncommonditycontact As TextObject
                bncommonditycontact = CType(oReport.ReportDefinition.ReportObjects("TXTCommodity"), TextObject)
                ' A non-empty commodity is printed in upper case with one leading space; an empty
                ' one leaves the template text.
                If oTable.Rows(0).Item("Commondity").ToString <> "" Then
                    bncommonditycontact.Text = " " + UCase(oTable.Rows(0).Item("Commondity").ToString())
                End If
                Dim YeuCauHaRong As TextObject
                YeuCauHaRong = CType(oReport.ReportDefinition.ReportObjects("YeuCauHaRong"), TextObject)
                YeuCauHaRong.Text = oTable.Rows(0).Item("CustomsLiquiDate").ToString


                Dim noihabai As TextObject
                noihabai = CType(oReport.ReportDefinition.ReportObjects("NoiHaBai"), TextObject)
                noihabai.Text = oTable.Rows(0).Item("FullReturnContainerPlace").ToString

                Dim thoihanhabai As TextObject
                thoihanhabai = CType(oReport.ReportDefinition.ReportObjects("ThoiHanHaBai"), TextObject)
                Dim dghabai1 As String
                If oTable.Rows(0).Item("DateClosing1").ToString = "" Then
                    dghabai1 = ""
                Else
                    dghabai1 = ReplaceDate(oTable.Rows(0).Item("DateClosing1").ToString)
                End If
                ' An empty or NULL closing date stays empty; otherwise it goes through
                ' ReplaceDate, which strips a midnight time.
                Dim dghabai2 As String
                If oTable.Rows(0).Item("DateClosing2").ToString = "" Then
                    dghabai2 = ""
                Else
                    dghabai2 = ReplaceDate(oTable.Rows(0).Item("DateClosing2").ToString)
                End If

                Dim Txt As String
                ' Produces text like "BEFORE 10H AM   X  " from Gio2, AMPM2 and the second closing
                ' date. Txt starts as Nothing, and concatenating onto Nothing gives just the
                ' right-hand string.
                Txt += "BEFORE " + oTable.Rows(0).Item("Gio2").ToString.Trim + "H " + oTable.Rows(0).Item("AMPM2").ToString.Trim + "   " + dghabai2 + " "

                ' Split drops the CR characters. The text built above contains none unless a
                ' column value carried one, so this normally yields a single segment.
                Dim str1() As String = Split(Txt, Chr(13))
                Txt = ""
                For i As Integer = 0 To str1.Length - 1
                    Txt += str1(i)
                    ' Each segment is padded with spaces from its own length up to Width \ 10,
                    ' counted inclusively. With a Width of 2880 the limit is 288, so a
                    ' 30-character segment gets 259 spaces. A segment already longer than the
                    ' limit gets none.
                    For j As Integer = str1(i).Length To thoihanhabai.Width \ 10
                        Txt += " "
                    Next
                Next
                thoihanhabai.Text = Txt

                Dim thoihanhabaicuoi As TextObject
                thoihanhabaicuoi = CType(oReport.ReportDefinition.ReportObjects("TXTTHOIHANCUOIBD"), TextObject)
                ' The final deadline line uses GioBD, AMPMBD and the BD date. Unlike the line
                ' above, the hour and period are not trimmed and no "H" is added.
                thoihanhabaicuoi.Text = "Before " + oTable.Rows(0).Item("GioBD").ToString + " " + oTable.Rows(0).Item("AMPMBD").ToString + "   " + ReplaceDate(oTable.Rows(0).Item("BD").ToString) + ""


                Dim ChuyenTai As TextObject
                ChuyenTai = CType(oReport.ReportDefinition.ReportObjects("ChuyenTai"), TextObject)
                ChuyenTai.Text = oTable.Rows(0).Item("Tranship").ToString

                Dim CangDoHang As TextObject
                CangDoHang = CType(oReport.ReportDefinition.ReportObjects("CangDoHang"), TextObject)
                CangDoHang.Text = oTable.Rows(0).Item("PortOfUnLoading").ToString

                Dim POL As TextObject
                POL = CType(oReport.ReportDefinition.ReportObjects("POL"), TextObject)
                POL.Text = oTable.Rows(0).Item("PortOfLoading").ToString

                Dim DichCuoiCung As TextObject
                DichCuoiCung = CType(oReport.ReportDefinition.ReportObjects("DichCuoiCung"), TextObject)
                DichCuoiCung.Text = oTable.Rows(0).Item("Destination").ToString



                ' Remarks is handled through a late-bound Object, so .Text and .Width are resolved
                ' at run time. The whole block sits in a Try, so any failure here leaves the rest
                ' of the report unaffected.
                Try
                    Dim roro As Object
                    roro = oReport.ReportDefinition.ReportObjects("Remarks")

                    ' The raw remarks are written first, so if the padding below throws, the
                    ' unpadded text is still printed.
                    roro.Text = oTable.Rows(0).Item("Remarks").ToString

                    Dim str2 As String = ""
                    ' Splitting on CR leaves the LF of a CR LF pair at the start of the next
                    ' segment. For example, "A" CR LF "B" gives the segments "A" and LF "B".
                    Dim str3() As String = Split(oTable.Rows(0).Item("Remarks").ToString, Chr(13))
                    For i2 As Integer = 0 To str3.Length - 1
                        ' The leftover LF becomes a space, so the second segment above prints as "
                        ' B".
                        str2 += str3(i2).Replace(vbLf, " ")
                        ' The padding count uses the segment length before the LF replacement,
                        ' which is the same length because a single character is swapped for a
                        ' single character.
                        For j2 As Integer = str3(i2).Length To roro.Width \ 10
                            str2 += " "
                        Next
                    Next
                    roro.Text = str2

                Catch ex As Exception

                End Try

                Dim SaleCode As TextObject
                SaleCode = CType(oReport.ReportDefinition.ReportObjects("SaleCode"), TextObject)
                SaleCode.Text = oTable.Rows(0).Item("SaleCode").ToString

                Dim MaxWMainPort As TextObject
                MaxWMainPort = CType(oReport.ReportDefinition.ReportObjects("MaxWMainPort"), TextObject)
                MaxWMainPort.Text = oTable.Rows(0).Item("MaxWMainPort").ToString

                Dim MaxWLocal As TextObject
                MaxWLocal = CType(oReport.ReportDefinition.ReportObjects("MaxWLocal"), TextObject)
                MaxWLocal.Text = oTable.Rows(0).Item("MaxWLocal").ToString

                Dim ContactUs As TextObject
                ContactUs = CType(oReport.ReportDefinition.ReportObjects("txtContactUs"), TextObject)
                ContactUs.Text = oTable.Rows(0).Item("ContactUs").ToString

                Dim NgayLam As TextObject
                NgayLam = CType(oReport.ReportDefinition.ReportObjects("NgayLam"), TextObject)
                ' The booking date is printed without a midnight time part.
                NgayLam.Text = ReplaceDate(oTable.Rows(0).Item("BookingDate").ToString)

                Dim NguoiGuiBooking As TextObject
                NguoiGuiBooking = CType(oReport.ReportDefinition.ReportObjects("NguoiGuiBooking"), TextObject)
                NguoiGuiBooking.Text = oTable.Rows(0).Item("BookingPerson").ToString

                Dim titleSend As TextObject
                titleSend = CType(oReport.ReportDefinition.ReportObjects("TitleSend"), TextObject)

                Dim DateSend As TextObject
                DateSend = CType(oReport.ReportDefinition.ReportObjects("DateSend"), TextObject)
                ' The most recent send that has a date wins: third, then second, then first. When
                ' none is set, both the title and the date are cleared.
                If oTable.Rows(0).Item("ThirdSendDate").ToString <> "" Then
                    titleSend.Text = "Third Send :"
                    ' CDate parses the stored text, and the implicit conversion back to String
                    ' formats it in the current culture; VB leaves out a midnight time when doing
                    ' this. Text that is not a valid date makes CDate throw and ends the fill in
                    ' the outer Catch.
                    DateSend.Text = CDate(oTable.Rows(0).Item("ThirdSendDate").ToString)
                Else
                    If oTable.Rows(0).Item("SecondSendDate").ToString <> "" Then
                        titleSend.Text = "Second Send :"
                        DateSend.Text = CDate(oTable.Rows(0).Item("SecondSendDate").ToString)
                    Else
                        If oTable.Rows(0).Item("FirstSendDate").ToString <> "" Then
                            titleSend.Text = "First Send :"
                            DateSend.Text = CDate(oTable.Rows(0).Item("FirstSendDate").ToString)
                        Else
                            titleSend.Text = ""
                            DateSend.Text = ""
                        End If

                    End If
                End If

                Dim supply As String = "YÊU CẦU QÚY CÔNG TY ĐỔI LỆNH CẤP CONTAINER TẠI : "
                Dim supplyplace As TextObject
                supplyplace = CType(oReport.ReportDefinition.ReportObjects("SupplyPlace"), TextObject)
                ' Only SupplyOrderPlace equal to "TERMINAL", in any case, selects the first fixed
                ' place. Any other value, including an empty or NULL one, selects the second.
                If UCase(oTable.Rows(0).Item("SupplyOrderPlace").ToString) = "TERMINAL" Then
                    supplyplace.Text = supply + "CÁT LÁI"
                Else
                    ' The second place text starts with an extra space after the caption's own
                    ' trailing space.
                    supplyplace.Text = supply + " VP NORTHWIND FREIGHT"
                End If
            End If


            ' Vessel, voyage, ETD and ETA come from the booking row itself, not from QueryVessel.
            ' An empty ETD or ETA leaves its field blank.
            If oTable.Rows.Count > 0 Then

                Dim txtres As TextObject
                txtres = CType(oReport.ReportDefinition.ReportObjects("XuatTrenTau"), TextObject)
                txtres.Text = oTable.Rows(0).Item("carrier").ToString + "  " + oTable.Rows(0).Item("voyno").ToString

                Dim txtdi As TextObject
                txtdi = CType(oReport.ReportDefinition.ReportObjects("DiNgay"), TextObject)
                ' An empty ETD leaves the field blank. Otherwise CDate and CStr re-format it in
                ' the current culture and drop a midnight time, so a value that is not a date
                ' throws into the outer Catch.
                txtdi.Text = If(oTable.Rows(0).Item("ETD").ToString = "", "", CStr(CDate(oTable.Rows(0).Item("ETD").ToString)))


                Dim txtden As TextObject
                txtden = CType(oReport.ReportDefinition.ReportObjects("denNgay"), TextObject)
                txtden.Text = If(oTable.Rows(0).Item("ETA").ToString = "", "", CStr(CDate(oTable.Rows(0).Item("ETA").ToString)))

            End If


            ' The document is passed to the viewer before the page settings are changed. These
            ' changes apply to the same ReportDocument, and the viewer is refreshed afterwards.
            ShowReport(CrystalReportViewer1, oReport)


            ' PageMargins is read into pm, the four global margins gTopM, gBottomM, gLeftM and
            ' gRightM are set on it, and then it is written back with ApplyPageMargins.
            Dim pm As Object
            pm = oReport.PrintOptions.PageMargins
            With pm
                .topMargin = gTopM
                .bottomMargin = gBottomM
                .leftMargin = gLeftM
                .rightMargin = gRightM
            End With

            ' Without this call, the margins set on pm would not reach the report's print options.
            oReport.PrintOptions.ApplyPageMargins(pm)
            ' The orientation follows the portrait menu item on frmMain and is read again each
            ' time a report is built.
            If My.Forms.frmMain.mnuReportOrientationPortrait.Checked = True Then
                oReport.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                oReport.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If

            ' Refresh makes the viewer render again, so it shows the margins and orientation set
            ' after ShowReport.
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()


        Catch ex As Exception
            ' msgErr builds the message text from this form and the error description; the method
            ' then returns without showing a new report.
            MsgBox(msgErr(Me, Err.Description, ""))
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Fills the booking-request report with the same steps as printView, with these differences.
    ''' Four extra late-bound fields are filled from the lcl_ columns. The shipper, consignee,
    ''' notify, marks and description fields are not set. The container summary keeps its empty
    ''' pairs. The company line has no representative. The deadline uses Gio1 and AMPM1 with a
    ''' closing date chosen by chkrequest.
    ''' </summary>
    Public Sub printViewRequest()


        Try
            Dim oTable As New DataTable
            Dim oReport As New ReportDocument
            Dim rptFileName As String
            Dim ReportName = "ReportBookingRequest"
            rptFileName = Application.StartupPath + "\" & ReportName & ".rpt"

            If Not System.IO.File.Exists(rptFileName) Then
                Call DisplayMessage(True, "Không có file Report:" & vbNewLine & rptFileName, "", vbExclamation)
                Exit Sub
            End If

            oReport.Load(rptFileName)
            Call QueryBooking(oTable)
            ' As in printView, these four prepaid and collect markers are hidden for every
            ' booking.
            oReport.ReportDefinition.ReportObjects("TXTxPREPAID").ObjectFormat.EnableSuppress = True
            oReport.ReportDefinition.ReportObjects("TXTxCOLLECT").ObjectFormat.EnableSuppress = True
            oReport.ReportDefinition.ReportObjects("TXTxPREPAID_").ObjectFormat.EnableSuppress = True
            oReport.ReportDefinition.ReportObjects("TXTxCOLLECT_").ObjectFormat.EnableSuppress = True

            ' With no booking row, every assignment below is skipped and the template is shown as
            ' designed.
            If oTable.Rows.Count > 0 Then

                ' These four objects are typed as Object, so any report object that exposes Text
                ' works here. An object without Text fails at run time and ends the fill in the
                ' outer Catch.
                Dim no As Object
                no = oReport.ReportDefinition.ReportObjects("no")

                no.Text = oTable.Rows(0).Item("lcl_no1").ToString()

                Dim pono As Object
                pono = oReport.ReportDefinition.ReportObjects("pono")

                pono.Text = oTable.Rows(0).Item("lcl_po1").ToString()

                Dim styleno As Object
                styleno = oReport.ReportDefinition.ReportObjects("styleno")

                styleno.Text = oTable.Rows(0).Item("lcl_style1").ToString()


                Dim quantity As Object
                quantity = oReport.ReportDefinition.ReportObjects("quantity")

                quantity.Text = oTable.Rows(0).Item("lcl_quantity1").ToString()

                Dim bncontact As TextObject
                bncontact = CType(oReport.ReportDefinition.ReportObjects("BookingNO"), TextObject)
                bncontact.Text = oTable.Rows(0).Item("BookingNo").ToString()


                Dim scpecailremarks As TextObject
                scpecailremarks = CType(oReport.ReportDefinition.ReportObjects("SCPECAILREMARKS"), TextObject)
                scpecailremarks.Text = oTable.Rows(0).Item("SPECIALREMARKS").ToString()

                Dim paymentterms As TextObject
                paymentterms = CType(oReport.ReportDefinition.ReportObjects("PAYMENTTERMS"), TextObject)
                paymentterms.Text = oTable.Rows(0).Item("PAYMENTTERM").ToString()

                Dim carrier As TextObject
                carrier = CType(oReport.ReportDefinition.ReportObjects("CARRIER"), TextObject)
                carrier.Text = oTable.Rows(0).Item("SHIPPINGLINE").ToString()

                Dim typeofmoving As TextObject
                typeofmoving = CType(oReport.ReportDefinition.ReportObjects("TYPEOFMOVING"), TextObject)
                typeofmoving.Text = oTable.Rows(0).Item("spencialequipment").ToString()

                Dim containers As TextObject
                containers = CType(oReport.ReportDefinition.ReportObjects("SoLuongContLoai"), TextObject)
                ' Unlike printView, empty pairs are not removed here: a booking with one pair
                ' prints "2x20GP; x; x".
                containers.Text = oTable.Rows(0).Item("quantity").ToString + "x" + oTable.Rows(0).Item("type").ToString + "; " + oTable.Rows(0).Item("quantity1").ToString + "x" + oTable.Rows(0).Item("type1").ToString + "; " + oTable.Rows(0).Item("quantity2").ToString + "x" + oTable.Rows(0).Item("type2").ToString

                Dim gw As TextObject
                gw = CType(oReport.ReportDefinition.ReportObjects("txtgw"), TextObject)
                gw.Text = oTable.Rows(0).Item("gw").ToString()

                Dim volumn As TextObject
                volumn = CType(oReport.ReportDefinition.ReportObjects("txtvolumn"), TextObject)
                volumn.Text = oTable.Rows(0).Item("volumn").ToString()

                Dim ref As TextObject
                ref = CType(oReport.ReportDefinition.ReportObjects("txtref"), TextObject)
                ref.Text = oTable.Rows(0).Item("fileno").ToString()


                Dim txttranshipmentport As TextObject
                txttranshipmentport = CType(oReport.ReportDefinition.ReportObjects("txttranshipmentport"), TextObject)
                txttranshipmentport.Text = oTable.Rows(0).Item("Tranship").ToString()


                Dim Company As TextObject
                Company = CType(oReport.ReportDefinition.ReportObjects("Company"), TextObject)
                ' Only the company name is printed here, without the representative.
                Company.Text = oTable.Rows(0).Item("Company").ToString()

                Dim DaiDien As TextObject
                DaiDien = CType(oReport.ReportDefinition.ReportObjects("DaiDien"), TextObject)
                DaiDien.Text = oTable.Rows(0).Item("tRUCKcOMPANY").ToString()

                Dim DiaChi As TextObject
                DiaChi = CType(oReport.ReportDefinition.ReportObjects("DiaChi"), TextObject)
                DiaChi.Text = oTable.Rows(0).Item("Address").ToString()

                Dim Tel As TextObject
                Tel = CType(oReport.ReportDefinition.ReportObjects("Tel"), TextObject)
                Tel.Text = oTable.Rows(0).Item("Tel").ToString()

                Dim Fax As TextObject
                Fax = CType(oReport.ReportDefinition.ReportObjects("Fax"), TextObject)
                Fax.Text = oTable.Rows(0).Item("Fax").ToString()

                Dim VolumnWeight As String = ""
                VolumnWeight = IIf(oTable.Rows(0).Item("SoLuong20GP").ToString = "0", "", oTable.Rows(0).Item("SoLuong20GP").ToString + " x 20GP (" + oTable.Rows(0).Item("w40GP").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong40GP").ToString = "0", "", oTable.Rows(0).Item("SoLuong40GP").ToString + " x 40GP (" + oTable.Rows(0).Item("w40GP").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong40HC").ToString = "0", "", oTable.Rows(0).Item("SoLuong40HC").ToString + " x 40HC (" + oTable.Rows(0).Item("w40HC").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong45HC").ToString = "0", "", oTable.Rows(0).Item("SoLuong45HC").ToString + " x 45HC (" + oTable.Rows(0).Item("w45HC").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong20RF").ToString = "0", "", oTable.Rows(0).Item("SoLuong20RF").ToString + " x 20RF (" + oTable.Rows(0).Item("w20RF").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong40RF").ToString = "0", "", oTable.Rows(0).Item("SoLuong40RF").ToString + " x 40RF (" + oTable.Rows(0).Item("w40RF").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong40RH").ToString = "0", "", oTable.Rows(0).Item("SoLuong40RH").ToString + " x 40RH (" + oTable.Rows(0).Item("w40RH").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong20OT").ToString = "0", "", oTable.Rows(0).Item("SoLuong20OT").ToString + " x 20OT (" + oTable.Rows(0).Item("w20OT").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong40OT").ToString = "0", "", oTable.Rows(0).Item("SoLuong40OT").ToString + " x 40OT (" + oTable.Rows(0).Item("w40OT").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong20FR").ToString = "0", "", oTable.Rows(0).Item("SoLuong20FR").ToString + " x 20FR (" + oTable.Rows(0).Item("w20FR").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("SoLuong40FR").ToString = "0", "", oTable.Rows(0).Item("SoLuong40FR").ToString + " x 40FR (" + oTable.Rows(0).Item("w40FR").ToString + " KGS);")
                VolumnWeight += IIf(oTable.Rows(0).Item("soluongCBM").ToString = "0", "", oTable.Rows(0).Item("SoLuongCBM").ToString + " x CBM (" + oTable.Rows(0).Item("wCBM").ToString + " KGS);")


                Dim Nhietdo As TextObject
                Nhietdo = CType(oReport.ReportDefinition.ReportObjects("NhietDo"), TextObject)
                Nhietdo.Text = oTable.Rows(0).Item("Cold").ToString

                Dim ThongGio As TextObject
                ThongGio = CType(oReport.ReportDefinition.ReportObjects("ThongGio"), TextObject)
                ThongGio.Text = oTable.Rows(0).Item("Ventilation").ToString


                Dim noilayContainer As TextObject
                noilayContainer = CType(oReport.ReportDefinition.ReportObjects("NoiLayContainer"), TextObject)
                Dim NoiLayContainerValue As String = oTable.Rows(0).Item("EmptyContainerPlace").ToString.Trim
                Dim array1() As String = New String() {"CAT LAI", "VINATRANS", "NEW PORT", "PHUC LONG", "PHUOC LONG"}
                Dim array2() As String = New String() {"CÁT LÁI", "VINATRANS", "NEW PORT", "PHÚC LONG", "PHƯỚC LONG"}
                For i As Integer = 0 To array1.Length - 1
                    If UCase(NoiLayContainerValue) = UCase(array1(i)) Then
                        NoiLayContainerValue = array2(i)
                    End If
                Next
                noilayContainer.Text = NoiLayContainerValue + " - NGÀY CẤP :" + ReplaceDate(oTable.Rows(0).Item("ngaycapcont").ToString())


                Dim PhuongAn As TextObject
                PhuongAn = CType(oReport.ReportDefinition.ReportObjects("PhuongAn"), TextObject)
                PhuongAn.Text = oTable.Rows(0).Item("PackingWay").ToString


                Dim SCNO As TextObject
                SCNO = CType(oReport.ReportDefinition.ReportObjects("SCNO"), TextObject)
                If oTable.Rows(0).Item("ServiceContract").ToString <> "" Then
                    SCNO.Text = "S/C: " + oTable.Rows(0).Item("ServiceContract").ToString
                End If
                Dim bncommonditycontact As TextObject
                bncommonditycontact = CType(oReport.ReportDefinition.ReportObjects("TXTCommodity"), TextObject)
                If oTable.Rows(0).Item("Commondity").ToString <> "" Then
                    bncommonditycontact.Text = " " + UCase(oTable.Rows(0).Item("Commondity").ToString())
                End If
                Dim YeuCauHaRong As TextObject
                YeuCauHaRong = CType(oReport.ReportDefinition.ReportObjects("YeuCauHaRong"), TextObject)
                YeuCauHaRong.Text = oTable.Rows(0).Item("CustomsLiquiDate").ToString


                Dim noihabai As TextObject
                noihabai = CType(oReport.ReportDefinition.ReportObjects("NoiHaBai"), TextObject)
                noihabai.Text = oTable.Rows(0).Item("FullReturnContainerPlace").ToString

                Dim thoihanhabai As TextObject
                thoihanhabai = CType(oReport.ReportDefinition.ReportObjects("ThoiHanHaBai"), TextObject)
                Dim dghabai As String
                ' A ticked chkrequest selects the first closing date and an unticked one the
                ' second. Load and refresh call this method only when the box is ticked, so from
                ' those paths it is DateClosing1.
                If chkrequest.Checked = True Then

                    If oTable.Rows(0).Item("DateClosing1").ToString = "" Then
                        dghabai = ""
                    Else
                        dghabai = ReplaceDate(oTable.Rows(0).Item("DateClosing1").ToString)
                    End If
                Else
                    If oTable.Rows(0).Item("DateClosing2").ToString = "" Then
                        dghabai = ""
                    Else
                        dghabai = ReplaceDate(oTable.Rows(0).Item("DateClosing2").ToString)
                    End If
                End If

                Dim Txt As String
                ' Produces text like "BEFORE 9H PM   X  " from Gio1, AMPM1 and the closing date
                ' chosen above.
                Txt += "BEFORE " + oTable.Rows(0).Item("Gio1").ToString.Trim + "H " + oTable.Rows(0).Item("AMPM1").ToString.Trim + "   " + dghabai + " "

                ' The padding below works as in printView: each CR-separated segment is filled
                ' with spaces up to the object's Width \ 10.
                Dim str1() As String = Split(Txt, Chr(13))
                Txt = ""
                For i As Integer = 0 To str1.Length - 1
                    Txt += str1(i)
                    For j As Integer = str1(i).Length To thoihanhabai.Width \ 10
                        Txt += " "
                    Next
                Next
                thoihanhabai.Text = Txt

                Dim thoihanhabaicuoi As TextObject
                thoihanhabaicuoi = CType(oReport.ReportDefinition.ReportObjects("TXTTHOIHANCUOIBD"), TextObject)
                thoihanhabaicuoi.Text = "Before " + oTable.Rows(0).Item("GioBD").ToString + " " + oTable.Rows(0).Item("AMPMBD").ToString + "   " + ReplaceDate(oTable.Rows(0).Item("BD").ToString) + ""


                Dim ChuyenTai As TextObject
                ChuyenTai = CType(oReport.ReportDefinition.ReportObjects("ChuyenTai"), TextObject)
                ChuyenTai.Text = oTable.Rows(0).Item("Tranship").ToString

                Dim CangDoHang As TextObject
                CangDoHang = CType(oReport.ReportDefinition.ReportObjects("CangDoHang"), TextObject)
                CangDoHang.Text = oTable.Rows(0).Item("PortOfUnLoading").ToString

                Dim POL As TextObject
                POL = CType(oReport.ReportDefinition.ReportObjects("POL"), TextObject)
                POL.Text = oTable.Rows(0).Item("PortOfLoading").ToString

                Dim DichCuoiCung As TextObject
                DichCuoiCung = CType(oReport.ReportDefinition.ReportObjects("DichCuoiCung"), TextObject)
                DichCuoiCung.Text = oTable.Rows(0).Item("Destination").ToString

                ' As in printView, the remarks are first written raw, then rewritten with LF
                ' turned into spaces and each segment padded. Any failure in the block is ignored.
                Try
                    Dim roro As Object
                    roro = oReport.ReportDefinition.ReportObjects("Remarks")

                    roro.Text = oTable.Rows(0).Item("Remarks").ToString
                    Dim str2 As String = ""
                    Dim str3() As String = Split(oTable.Rows(0).Item("Remarks").ToString, Chr(13))
                    For i2 As Integer = 0 To str3.Length - 1
                        str2 += str3(i2).Replace(vbLf, " ")
                        For j2 As Integer = str3(i2).Length To roro.Width \ 10
                            str2 += " "
                        Next
                    Next
                    roro.Text = str2
                Catch ex As Exception

                End Try

                Dim SaleCode As TextObject
                SaleCode = CType(oReport.ReportDefinition.ReportObjects("SaleCode"), TextObject)
                SaleCode.Text = oTable.Rows(0).Item("SaleCode").ToString

                Dim MaxWMainPort As TextObject
                MaxWMainPort = CType(oReport.ReportDefinition.ReportObjects("MaxWMainPort"), TextObject)
                MaxWMainPort.Text = oTable.Rows(0).Item("MaxWMainPort").ToString

                Dim MaxWLocal As TextObject
                MaxWLocal = CType(oReport.ReportDefinition.ReportObjects("MaxWLocal"), TextObject)
                MaxWLocal.Text = oTable.Rows(0).Item("MaxWLocal").ToString

                Dim ContactUs As TextObject
                ContactUs = CType(oReport.ReportDefinition.ReportObjects("txtContactUs"), TextObject)
                ContactUs.Text = oTable.Rows(0).Item("ContactUs").ToString

                Dim NgayLam As TextObject
                NgayLam = CType(oReport.ReportDefinition.ReportObjects("NgayLam"), TextObject)
                NgayLam.Text = ReplaceDate(oTable.Rows(0).Item("BookingDate").ToString)

                Dim NguoiGuiBooking As TextObject
                NguoiGuiBooking = CType(oReport.ReportDefinition.ReportObjects("NguoiGuiBooking"), TextObject)
                NguoiGuiBooking.Text = oTable.Rows(0).Item("BookingPerson").ToString

                Dim titleSend As TextObject
                titleSend = CType(oReport.ReportDefinition.ReportObjects("TitleSend"), TextObject)

                Dim DateSend As TextObject
                DateSend = CType(oReport.ReportDefinition.ReportObjects("DateSend"), TextObject)
                ' As in printView, the title and date come from the latest of the third, second
                ' and first send dates, or are cleared when none is set.
                If oTable.Rows(0).Item("ThirdSendDate").ToString <> "" Then
                    titleSend.Text = "Third Send :"
                    DateSend.Text = CDate(oTable.Rows(0).Item("ThirdSendDate").ToString)
                Else
                    If oTable.Rows(0).Item("SecondSendDate").ToString <> "" Then
                        titleSend.Text = "Second Send :"
                        DateSend.Text = CDate(oTable.Rows(0).Item("SecondSendDate").ToString)
                    Else
                        If oTable.Rows(0).Item("FirstSendDate").ToString <> "" Then
                            titleSend.Text = "First Send :"
                            DateSend.Text = CDate(oTable.Rows(0).Item("FirstSendDate").ToString)
                        Else
                            titleSend.Text = ""
                            DateSend.Text = ""
                        End If

                    End If
                End If

                Dim supply As String = "YÊU CẦU QÚY CÔNG TY ĐỔI LỆNH CẤP CONTAINER TẠI : "
                Dim supplyplace As TextObject
                supplyplace = CType(oReport.ReportDefinition.ReportObjects("SupplyPlace"), TextObject)
                ' As in printView, "TERMINAL" in any case selects the first fixed place and
                ' anything else the second.
                If UCase(oTable.Rows(0).Item("SupplyOrderPlace").ToString) = "TERMINAL" Then
                    supplyplace.Text = supply + "CÁT LÁI"
                Else
                    supplyplace.Text = supply + " VP NORTHWIND FREIGHT"
                End If
            End If


            ' Vessel, voyage, ETD and ETA are filled from the booking row in the same way as in
            ' printView.
            If oTable.Rows.Count > 0 Then

                Dim txtres As TextObject
                txtres = CType(oReport.ReportDefinition.ReportObjects("XuatTrenTau"), TextObject)
                txtres.Text = oTable.Rows(0).Item("carrier").ToString + "  " + oTable.Rows(0).Item("voyno").ToString

                Dim txtdi As TextObject
                txtdi = CType(oReport.ReportDefinition.ReportObjects("DiNgay"), TextObject)
                txtdi.Text = If(oTable.Rows(0).Item("ETD").ToString = "", "", CStr(CDate(oTable.Rows(0).Item("ETD").ToString)))


                Dim txtden As TextObject
                txtden = CType(oReport.ReportDefinition.ReportObjects("denNgay"), TextObject)
                txtden.Text = If(oTable.Rows(0).Item("ETA").ToString = "", "", CStr(CDate(oTable.Rows(0).Item("ETA").ToString)))

            End If


            ' As in printView, the margins and orientation below are applied after the viewer
            ' receives the document, and the final Refresh makes it render them.
            ShowReport(CrystalReportViewer1, oReport)


            ' The margins are copied out, changed and handed back with ApplyPageMargins, exactly
            ' as in printView.
            Dim pm As Object
            pm = oReport.PrintOptions.PageMargins
            With pm
                .topMargin = gTopM
                .bottomMargin = gBottomM
                .leftMargin = gLeftM
                .rightMargin = gRightM
            End With

            oReport.PrintOptions.ApplyPageMargins(pm)
            If My.Forms.frmMain.mnuReportOrientationPortrait.Checked = True Then
                oReport.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                oReport.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If

            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()


        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
            Exit Sub
        End Try
    End Sub
End Class

' Builds and shows a Crystal Reports cost sheet for one logistics record, identified by the global
' gLogisticsID. PrintRpt first runs four queries that each read that same logistics row into a
' form-level table. It then loads ReportChiPhiLamHang.rpt from the application folder and writes
' text into named report objects: header and approval fields, cargo totals summed over nine slots,
' and up to sixteen credit lines with per-currency totals. Sixteen debit slots are summed the same
' way, and the profit line is debit minus credit, for USD and for all other currencies together.
' The report is built on form load and rebuilt in full, queries included, by the refresh button
' and the description checkbox, while CheckLCLCargo is a separate yes/no lookup on inbound
' bill-of-lading tables.
Imports System.IO
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Form hosting CrystalReportViewer1. All report content comes from PrintRpt, and its public tables
''' keep the last query results after a run.
''' </summary>
Public Class frmReportBaocaoChiPhiLamHang

    Private Vessel As String
    Private VoyAge As String

    ''' <summary>
    ''' Table views of the last query results. Each one is reassigned to Tables(0) of its dataset
    ''' after a fill and cleared at the start of the next fill, so it holds at most one query's
    ''' rows.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    ''' <summary>
    ''' The datasets are fields rather than locals, so they live across repeated PrintRpt runs. The
    ''' Clear before each Fill is what keeps their tables from collecting duplicate rows.
    ''' </summary>
    Public dsCustomerInfo As New DataSet

    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet

    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet

    ''' <summary>
    ''' When 1, PrintRpt applies the global gTopM, gBottomM, gLeftM and gRightM margins to the
    ''' report. Any other value keeps the margins stored in the .rpt file.
    ''' </summary>
    Public flag As Integer
    Dim oTableCountContainerType As New DataTable

    Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId," & _
                                            "BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, " & _
                                            "DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    ''' <summary>
    ''' Column list that MakeQueryCustomerInfo puts in front of its FROM and WHERE clauses.
    ''' </summary>
    Const strCustomerInfo As String = "Select Shipper, " & _
                                       "    Consignee,   Notify  "


    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strSQL As String
        strSQL = strCustomerInfo
        strSQL = strSQL & " FROM logistics "
        strSQL = strSQL & " "
        strSQL = strSQL & " "
        strSQL = strSQL & "WHERE "
        strSQL = strSQL & " logistics_ID= @LogisticsID And Continued=1"
        Return strSQL
        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Function
    End Function

    ''' <summary>
    ''' Fills oTableCustomerInfo with the customer columns of the row keyed by gLogisticsID. The
    ''' connection is opened before Fill and disposed right after it. On any failure the handler
    ''' disposes the connection and shows msgErr instead of raising, so PrintRpt carries on. The
    ''' table may then be empty, or Nothing on a first run, in which case PrintRpt's later Rows
    ''' access jumps to PrintRpt's own handler.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)


        On Error GoTo ErrorHandler
        Dim cnCustomerInfo As New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet

        Dim cmdSelect As SqlClient.SqlCommand
        Dim adp As SqlClient.SqlDataAdapter
        Dim strSQL As String

        ' Both branches go through MakeQueryCustomerInfo. A Nothing criteria is replaced by the
        ' defaults "" and 1.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCustomerInfo("", 1)
        Else
            strSQL = MakeQueryCustomerInfo(argCriteria, index)
        End If

        cmdSelect = New SqlClient.SqlCommand(strSQL, cnCustomerInfo)
        ' gLogisticsID is joined onto "" so the parameter is always a string, and a Nothing value
        ' becomes an empty string rather than a missing value.
        cmdSelect.Parameters.AddWithValue("@LogisticsID", "" & gLogisticsID)
        adp = New SqlClient.SqlDataAdapter(cmdSelect)
        Me.Cursor = Cursors.WaitCursor
        cnCustomerInfo.Open()
        ' oTableCustomerInfo is the same DataTable that Fill writes into below, so clearing it
        ' first stops a second run from appending a duplicate set of rows. It is Nothing only
        ' before the first fill.
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()
        ' Fill targets the table named BillOfLadingList in dsCustomerInfo, creating it on the
        ' first call and adding rows to it on later calls.
        adp.Fill(dsCustomerInfo, "BillOfLadingList")
        cnCustomerInfo.Dispose()
        ' Tables(0) is BillOfLadingList because this dataset only ever receives that one table.
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        ' The connection is released here as well, since the error may have come between Open and
        ' the normal Dispose.
        If cnCustomerInfo IsNot Nothing Then cnCustomerInfo.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub

    '--------------------------------------------------------
    'Bill Of Lading infomation
    '--------------------------------------------------------
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        ' Returns select * on the logistics row keyed by @LogisticsID. When criteria text is
        ' given, the function calls itself with empty criteria to get the base text and appends
        ' the criteria straight after the WHERE clause. The criteria must therefore begin with its
        ' own connector, such as AND.
        On Error GoTo ErrorHandler
        Dim strSQL As String
        strSQL = " select * from logistics "
        strSQL = strSQL & " WHERE (logistics_ID = @LogisticsID) "
        strSQL = strSQL & " "

        ' VB compares Nothing as equal to "", so this non-short-circuit And does not fail on a
        ' Nothing argument even though both sides are evaluated.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return MakeQueryBillOfLading("", 1) & argCriteria
        Else
            Return strSQL
        End If

        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Function
    End Function

    ''' <summary>
    ''' Same fill pattern as QueryCustomerInfo, but with every column of the logistics row and no
    ''' Continued filter. oTableBillOfLading can therefore have a row where the customer and remark
    ''' tables have none.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim cnBillOfLading As New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet

        Dim cmdSelect As SqlClient.SqlCommand
        Dim adp As SqlClient.SqlDataAdapter
        Dim strSQL As String

        ' A Nothing criteria falls back to the defaults. Otherwise the criteria and index go to
        ' MakeQueryBillOfLading unchanged.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryBillOfLading("", 1)
        Else
            strSQL = MakeQueryBillOfLading(argCriteria, index)
        End If

        cmdSelect = New SqlClient.SqlCommand(strSQL, cnBillOfLading)
        cmdSelect.Parameters.AddWithValue("@LogisticsID", "" & gLogisticsID)
        adp = New SqlClient.SqlDataAdapter(cmdSelect)
        Me.Cursor = Cursors.WaitCursor
        cnBillOfLading.Open()
        ' Clearing the shared table before Fill keeps dsBillOfLading at one copy of the row across
        ' refreshes.
        If Not IsNothing(oTableBillOfLading) Then oTableBillOfLading.Clear()
        adp.Fill(dsBillOfLading, "BillOfLadingList")
        cnBillOfLading.Dispose()
        oTableBillOfLading = dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        If cnBillOfLading IsNot Nothing Then cnBillOfLading.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub

    '--------------------------------------------------------
    'Cargo infomation
    '--------------------------------------------------------
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        ' Same base select as MakeQueryBillOfLading, built directly instead of by recursion.
        ' Criteria text is appended right after the closing parenthesis and trailing space of the
        ' WHERE clause, so it needs its own leading connector.
        On Error GoTo ErrorHandler
        Dim strSQL As String
        strSQL = " select * from logistics "
        strSQL = strSQL & "WHERE (logistics_ID = @LogisticsID) "


        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return strSQL & argCriteria
        Else
            Return strSQL
        End If


        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Function
    End Function

    ''' <summary>
    ''' Loads the whole logistics row again, this time into oTableCargoInfo. PrintRpt reads the
    ''' sokien, sokg, sokhoi and PKGS columns from that first row.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)


        On Error GoTo ErrorHandler
        Dim cnCargo As New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet

        Dim cmdSelect As SqlClient.SqlCommand
        Dim adp As SqlClient.SqlDataAdapter
        Dim strSQL As String

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCargo("", 1)
        Else
            strSQL = MakeQueryCargo(argCriteria, index)
        End If

        cmdSelect = New SqlClient.SqlCommand(strSQL, cnCargo)
        cmdSelect.Parameters.AddWithValue("@LogisticsID", "" & gLogisticsID)
        adp = New SqlClient.SqlDataAdapter(cmdSelect)
        Me.Cursor = Cursors.WaitCursor
        cnCargo.Open()
        ' As in the other query methods, the clear before Fill is what keeps repeated runs from
        ' stacking rows in dsCargoInfo.
        If Not IsNothing(oTableCargoInfo) Then oTableCargoInfo.Clear()
        adp.Fill(dsCargoInfo, "BillOfLadingList")
        cnCargo.Dispose()
        oTableCargoInfo = dsCargoInfo.Tables(0)
        Me.Cursor = Cursors.Default

        Exit Sub
ErrorHandler:
        If cnCargo IsNot Nothing Then cnCargo.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub

    ''' <summary>
    ''' Unlike the other three query methods, this one builds its SQL inline and fills a new local
    ''' DataSet, so each run gets a fresh table object. Its Continued=1 filter matches
    ''' QueryCustomerInfo.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim cnRemark As New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet

        Dim cmdSelect As SqlClient.SqlCommand
        Dim adp As SqlClient.SqlDataAdapter
        Dim strSQL As String

        strSQL = "SELECT * "
        strSQL = strSQL & "FROM logistics "
        strSQL = strSQL & "WHERE logistics_id = @LogisticsID And Continued=1"

        cmdSelect = New SqlClient.SqlCommand(strSQL, cnRemark)
        cmdSelect.Parameters.AddWithValue("@LogisticsID", "" & gLogisticsID)
        adp = New SqlClient.SqlDataAdapter(cmdSelect)
        Me.Cursor = Cursors.WaitCursor
        cnRemark.Open()
        ' Empties the previous run's table, which is then replaced below by the table of the new
        ' local dataset.
        If Not IsNothing(oTableremarks) Then oTableremarks.Clear()
        adp.Fill(ds, "remarks")
        cnRemark.Dispose()
        ' ds is local, so Tables(0) is the remarks table just filled.
        oTableremarks = ds.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        If cnRemark IsNot Nothing Then cnRemark.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub

    '--------------------------------------------------------
    'Container Quantity
    '--------------------------------------------------------
    Public Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when a continued container on bill gBillNoInBound also appears, with continued
    ''' cargo, on another bill of the same vessel and voyage, but only while the bill has no
    ''' Freight_Charge_IB rows. Top 1 is enough because only the existence of a row matters.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean
        Try
            Dim strSql As String
            strSql = "select Top 1 Container_No "
            strSql = strSql & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSql = strSql & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            strSql = strSql & " Where Vessel=@Vessel And VoyAge=@VoyAge And CargoIB.Continued=1 And BLIB_NO <>@BillNo"
            strSql = strSql & " And Container_No In "
            strSql = strSql & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSql = strSql & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO=@BillNo And CargoIB.continued=1) "
            ' The count subquery does not depend on the outer row. Once any freight charge row
            ' exists for the bill number, the whole select returns nothing and the result is
            ' False.
            strSql = strSql & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No=@BillNo)=0"
            Dim dt As New DataTable
            ' Using closes the connection even when Fill throws. Fill opens the connection itself
            ' because it is closed when Fill is called.
            Using cnLCL As New SqlClient.SqlConnection(strconnDG)
                Dim cmdLCL As New SqlClient.SqlCommand(strSql, cnLCL)
                cmdLCL.Parameters.AddWithValue("@Vessel", "" & Vessel)
                cmdLCL.Parameters.AddWithValue("@VoyAge", "" & VoyAge)
                cmdLCL.Parameters.AddWithValue("@BillNo", "" & gBillNoInBound)
                Dim adpLCL As New SqlClient.SqlDataAdapter(cmdLCL)
                adpLCL.Fill(dt)
            End Using
            ' Example: another bill on the same voyage shares a container with this bill and no
            ' freight charges exist. Top 1 then gives one row and the function returns True.
            If dt.Rows.Count = 0 Then
                CheckLCLCargo = False
                Exit Function
            Else
                CheckLCLCargo = True
            End If
        Catch ex As Exception
            ' After the message the function falls through without assigning its name, so it
            ' returns False, the Boolean default.
            DisplayMessage(True, Err.Description, "", 48)
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the whole report for gLogisticsID. The four query calls must run first, because the
    ''' blocks below read their tables directly. Report objects are looked up by name, so the .rpt
    ''' must contain every name used here, including the txtitem, txtcur, txtunit, txtquantity,
    ''' txtUnitprice and txtprice series for as many credit lines as are filled. Any lookup or
    ''' conversion error jumps to the handler, which closes the form.
    ''' </summary>
    Public Sub PrintRpt()
        On Error GoTo ErrorHandler

        Call QueryBillOfLading("", 1, 0)
        Call QueryCargo("", 1, 0)
        Call QueryCustomerInfo("", 1, 0)
        Call QueryRemark("", 1, 0)


        Dim ocrptDocument As New ReportDocument
        Dim strReportTitle As String
        Dim strReportFile As String

        strReportTitle = "ReportChiPhiLamHang"
        ' The report file is resolved against the executable's folder, not the working directory.
        strReportFile = Application.StartupPath & "\" & strReportTitle & ".rpt"

        ' A missing file ends the run with a message before any report object is touched.
        If Not File.Exists(strReportFile) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportFile, "", 48)
            Exit Sub
        End If

        ' The layout is loaded before any object lookup, because every ReportObjects access below
        ' depends on it.
        ocrptDocument.Load(strReportFile)

        Dim intTotalPage As Integer
        Dim intRemainPage As Integer

        intTotalPage = IIf(oTableCargoInfo.Rows.Count - 1 > 16, 16, oTableCargoInfo.Rows.Count - 1)
        intRemainPage = oTableCargoInfo.Rows.Count - 1 - intTotalPage

        Dim txtngay As TextObject
        ' The cast to TextObject is implicit. A report object of another kind with this name
        ' raises an error that lands in the handler.
        txtngay = ocrptDocument.ReportDefinition.ReportObjects("txtngay")
        ' Date.ToString uses the general format, which includes the time, and a date truncated to
        ' midnight reads 12:00:00 AM under cultures using that pattern. The Replace strips it
        ' there; under other patterns the time text stays.
        txtngay.Text = "Date :  " & CDate(Getdate()).Date.ToString.Replace("12:00:00 AM", "")


        ' Consignee 

        If oTableCustomerInfo.Rows.Count > 0 Then
            Dim Consignee As TextObject
            Consignee = ocrptDocument.ReportDefinition.ReportObjects("Consignee_1")
            Consignee.Text = oTableBillOfLading.Rows(0).Item("consignee").ToString

        End If

        ' Header block. Every field is read from the first row only, and ToString turns a DBNull
        ' column into an empty string, so null fields print blank rather than failing.
        If oTableBillOfLading.Rows.Count > 0 Then

            Dim no As TextObject
            no = ocrptDocument.ReportDefinition.ReportObjects("txtmbl")
            ' The mbl column goes into the txtmbl object as stored, with no formatting.
            no.Text = oTableBillOfLading.Rows(0).Item("mbl").ToString

            Dim txtsotientamung As TextObject
            txtsotientamung = ocrptDocument.ReportDefinition.ReportObjects("txtSotientamung")
            ' FormatNumber with 2 decimals groups thousands by the current culture; for example,
            ' 1500000 gives "1,500,000.00" under en-US. An empty or null amount becomes "" and
            ' is shown as empty.
            txtsotientamung.Text = If(oTableBillOfLading.Rows(0).Item("L_SotienTamUng").ToString = "", "", FormatNumber(oTableBillOfLading.Rows(0).Item("L_SotienTamUng").ToString, 2))

            Dim txtNgaytamung As TextObject
            txtNgaytamung = ocrptDocument.ReportDefinition.ReportObjects("txtNgaytamung")
            ' Stored values are printed through ToString. A datetime column therefore shows in the
            ' current culture's general format, time part included.
            txtNgaytamung.Text = oTableBillOfLading.Rows(0).Item("L_NgayTamUng").ToString

            Dim txtnguoiduyettamung As TextObject
            txtnguoiduyettamung = ocrptDocument.ReportDefinition.ReportObjects("txtnguoiduyettamung")
            txtnguoiduyettamung.Text = oTableBillOfLading.Rows(0).Item("L_NguoiDuyetTamUng").ToString


            Dim txtNgaythangnamDuyetchi As TextObject
            txtNgaythangnamDuyetchi = ocrptDocument.ReportDefinition.ReportObjects("txtNgaythangnamDuyetchi")
            txtNgaythangnamDuyetchi.Text = oTableBillOfLading.Rows(0).Item("L_NgayThangNamDuyetChiPhi").ToString

            Dim txtNguoiduyetchi As TextObject
            txtNguoiduyetchi = ocrptDocument.ReportDefinition.ReportObjects("txtNguoiduyetchi")
            txtNguoiduyetchi.Text = oTableBillOfLading.Rows(0).Item("L_NguoiDuyetChiPhi").ToString


            Dim txtTenhang As TextObject
            txtTenhang = ocrptDocument.ReportDefinition.ReportObjects("txtTenhang")
            txtTenhang.Text = oTableBillOfLading.Rows(0).Item("DESCRIPTION").ToString
            'NV Thực hiện
            Dim txtNhanvienthuchien As TextObject
            txtNhanvienthuchien = ocrptDocument.ReportDefinition.ReportObjects("txtNhanvienthuchien")
            ' The label text is added in code, so it prints even when the staff column is empty.
            txtNhanvienthuchien.Text = " NV Thực hiện: " & oTableBillOfLading.Rows(0).Item("L_NhanvienThucHien").ToString

            'txtPOL
            Dim txtpol As TextObject
            txtpol = ocrptDocument.ReportDefinition.ReportObjects("POL")
            txtpol.Text = oTableBillOfLading.Rows(0).Item("POL").ToString

            'txtPOD
            Dim txtpod As TextObject
            txtpod = ocrptDocument.ReportDefinition.ReportObjects("POD")
            txtpod.Text = oTableBillOfLading.Rows(0).Item("POD").ToString


            'txtRefno
            Dim txtrefno As TextObject
            txtrefno = ocrptDocument.ReportDefinition.ReportObjects("txtrefno")
            txtrefno.Text = oTableBillOfLading.Rows(0).Item("ref").ToString

            'Tó khai hải quan số ... ngày...
            Dim txttkhaihaiquanso As TextObject
            txttkhaihaiquanso = ocrptDocument.ReportDefinition.ReportObjects("txttkhq")
            ' Declaration number and registration date go to separate objects, txttkhq and
            ' txtngaydk.
            txttkhaihaiquanso.Text = oTableBillOfLading.Rows(0).Item("L_TKHQso").ToString


            'txtngaydk
            Dim txtngaydk As TextObject
            txtngaydk = ocrptDocument.ReportDefinition.ReportObjects("txtngaydk")
            txtngaydk.Text = oTableBillOfLading.Rows(0).Item("L_NgayDangky").ToString

            Dim txtppcc As TextObject
            txtppcc = ocrptDocument.ReportDefinition.ReportObjects("txtppcc")
            ' CY_CFS_ITEM goes into txtppcc as stored.
            txtppcc.Text = oTableBillOfLading.Rows(0).Item("CY_CFS_ITEM").ToString

            Dim txtdebitno As TextObject
            txtdebitno = ocrptDocument.ReportDefinition.ReportObjects("txtdebitno")
            ' Debit number and debit date are joined with a slash. When both are empty, the field
            ' shows only the separator.
            txtdebitno.Text = oTableBillOfLading.Rows(0).Item("nodebit").ToString & "  /  " & oTableBillOfLading.Rows(0).Item("L_NgayDebit").ToString

        End If
        '--------------------------------------------------------------

        'Cargo
        '---------------------------------------------------------------
        If oTableCargoInfo.Rows.Count > 0 Then


            Dim containerText As String
            containerText = ""

            'cbm
            Dim A As Double = 0
            'Gross W
            Dim B As Double = 0
            'MEAS
            Dim C As Double = 0
            ' D sums packages, E gross weight and F measurement over the nine cargo slots.
            Dim D As Double = 0
            Dim E As Double = 0
            Dim F As Double = 0
            Dim G As Integer = 1
            ' Slots 1 to 9 are read from the first cargo row. An empty slot is skipped. A
            ' non-empty one is converted from text to Double by the addition, so non-numeric text
            ' raises an error and the handler closes the form. Example: sokien1 = 2, sokien3 = 5
            ' and the rest empty give D = 7.
            Do While G <= 9
                If (oTableCargoInfo.Rows(0).Item("sokien" & G).ToString <> "") Then
                    D = D + oTableCargoInfo.Rows(0).Item("sokien" & G).ToString
                End If
                If (oTableCargoInfo.Rows(0).Item("sokg" & G).ToString <> "") Then
                    E = E + oTableCargoInfo.Rows(0).Item("sokg" & G).ToString
                End If
                If (oTableCargoInfo.Rows(0).Item("sokhoi" & G).ToString <> "") Then
                    F = F + oTableCargoInfo.Rows(0).Item("sokhoi" & G).ToString
                End If
                G = G + 1
            Loop

            Dim txtAmount As TextObject
            txtAmount = ocrptDocument.ReportDefinition.ReportObjects("txtamount")
            ' D prints through Double.ToString, so whole counts show without decimals, for example
            ' 7. The package unit from PKGS follows after a space.
            txtAmount.Text = "No. Of Pkgs : " & D.ToString & " " & oTableCargoInfo.Rows(0).Item("PKGS").ToString

            Dim Gross As TextObject
            Gross = ocrptDocument.ReportDefinition.ReportObjects("Gross")
            'Gross
            Gross.Text = "Gross Weight : " & E.ToString

            ' E and F print with Double.ToString, so they carry as many decimals as the sum has
            ' and no digit grouping. Example: slot weights 1200.5 and 300 print as Gross Weight :
            ' 1500.5.
            Dim CBM As TextObject
            CBM = ocrptDocument.ReportDefinition.ReportObjects("CBM")
            'meas

            CBM.Text = "Meas : " & F.ToString


            '-------------------------------------------------

            containerText = oTableCargoInfo.Rows(0).Item("containerno1").ToString & " " & oTableCargoInfo.Rows(0).Item("seal1").ToString & " " & _
                        oTableCargoInfo.Rows(0).Item("containerno2").ToString & " " & oTableCargoInfo.Rows(0).Item("seal2").ToString & " " & _
                        oTableCargoInfo.Rows(0).Item("containerno3").ToString & " " & oTableCargoInfo.Rows(0).Item("seal3").ToString & " " & _
                        oTableCargoInfo.Rows(0).Item("containerno4").ToString & " " & oTableCargoInfo.Rows(0).Item("seal4").ToString & " " & _
                        oTableCargoInfo.Rows(0).Item("containerno5").ToString & " " & oTableCargoInfo.Rows(0).Item("seal5").ToString & " " & _
                        oTableCargoInfo.Rows(0).Item("containerno6").ToString & " " & oTableCargoInfo.Rows(0).Item("seal6").ToString & " " & _
                        oTableCargoInfo.Rows(0).Item("containerno7").ToString & " " & oTableCargoInfo.Rows(0).Item("seal7").ToString & " " & _
                        oTableCargoInfo.Rows(0).Item("containerno8").ToString & " " & oTableCargoInfo.Rows(0).Item("seal8").ToString & " " & _
                        oTableCargoInfo.Rows(0).Item("containerno9").ToString & " " & oTableCargoInfo.Rows(0).Item("seal9").ToString

        End If
        '----------------------------------------
        'Remarks
        '-------------------------
        If oTableremarks.Rows.Count > 0 Then

        End If
        '----------------------------------------


        'danh muc chi phi
        'Freight 
        Dim itemcredit As Object

        ' One variable per credit slot and column. Each is typed Object, so .Text is resolved at
        ' run time against whatever report object the lookup returns.
        Dim itemcredit1 As Object
        Dim currencycredit1 As Object
        Dim unitcredit1 As Object
        Dim quantitycredit1 As Object
        Dim unitpricecredit1 As Object
        Dim pricecredit1 As Object

        Dim itemcredit2 As Object
        Dim currencycredit2 As Object
        Dim unitcredit2 As Object
        Dim quantitycredit2 As Object
        Dim unitpricecredit2 As Object
        Dim pricecredit2 As Object

        Dim itemcredit3 As Object
        Dim currencycredit3 As Object
        Dim unitcredit3 As Object
        Dim quantitycredit3 As Object
        Dim unitpricecredit3 As Object
        Dim pricecredit3 As Object

        Dim itemcredit4 As Object
        Dim currencycredit4 As Object
        Dim unitcredit4 As Object
        Dim quantitycredit4 As Object
        Dim unitpricecredit4 As Object
        Dim pricecredit4 As Object

        Dim itemcredit5 As Object
        Dim currencycredit5 As Object
        Dim unitcredit5 As Object
        Dim quantitycredit5 As Object
        Dim unitpricecredit5 As Object
        Dim pricecredit5 As Object

        Dim itemcredit6 As Object
        Dim currencycredit6 As Object
        Dim unitcredit6 As Object
        Dim quantitycredit6 As Object
        Dim unitpricecredit6 As Object
        Dim pricecredit6 As Object

        Dim itemcredit7 As Object
        Dim currencycredit7 As Object
        Dim unitcredit7 As Object
        Dim quantitycredit7 As Object
        Dim unitpricecredit7 As Object
        Dim pricecredit7 As Object

        Dim itemcredit8 As Object
        Dim currencycredit8 As Object
        Dim unitcredit8 As Object
        Dim quantitycredit8 As Object
        Dim unitpricecredit8 As Object
        Dim pricecredit8 As Object

        Dim itemcredit9 As Object
        Dim currencycredit9 As Object
        Dim unitcredit9 As Object
        Dim quantitycredit9 As Object
        Dim unitpricecredit9 As Object
        Dim pricecredit9 As Object

        Dim itemcredit10 As Object
        Dim currencycredit10 As Object
        Dim unitcredit10 As Object
        Dim quantitycredit10 As Object
        Dim unitpricecredit10 As Object
        Dim pricecredit10 As Object

        Dim itemcredit11 As Object
        Dim currencycredit11 As Object
        Dim unitcredit11 As Object
        Dim quantitycredit11 As Object
        Dim unitpricecredit11 As Object
        Dim pricecredit11 As Object

        Dim itemcredit12 As Object
        Dim currencycredit12 As Object
        Dim unitcredit12 As Object
        Dim quantitycredit12 As Object
        Dim unitpricecredit12 As Object
        Dim pricecredit12 As Object

        Dim itemcredit13 As Object
        Dim currencycredit13 As Object
        Dim unitcredit13 As Object
        Dim quantitycredit13 As Object
        Dim unitpricecredit13 As Object
        Dim pricecredit13 As Object

        Dim itemcredit14 As Object
        Dim currencycredit14 As Object
        Dim unitcredit14 As Object
        Dim quantitycredit14 As Object
        Dim unitpricecredit14 As Object
        Dim pricecredit14 As Object

        Dim itemcredit15 As Object
        Dim currencycredit15 As Object
        Dim unitcredit15 As Object
        Dim quantitycredit15 As Object
        Dim unitpricecredit15 As Object
        Dim pricecredit15 As Object

        Dim itemcredit16 As Object
        Dim currencycredit16 As Object
        Dim unitcredit16 As Object
        Dim quantitycredit16 As Object
        Dim unitpricecredit16 As Object
        Dim pricecredit16 As Object


        ' Totalprice16 collects credit amounts in USD, and Totalprice2 collects those in every
        ' other currency. TotalpriceUSD and TotalpriceVND later hold debit minus credit for each
        ' currency.
        Dim TotalpriceUSD As Double = 0
        Dim Totalprice16 As Double = 0
        Dim TotalpriceVND As Double = 0
        Dim Totalprice2 As Double = 0

        ' Debit sums from the sixteen debit slots, split the same way: USD, and everything else
        ' counted as VND.
        Dim DebitUSD As Double = 0
        Dim DebitVND As Double = 0


        Dim Lirst_sql As String
        Dim dsPL As New DataSet

        ' The logistics row is read once more, into the local dsPL. Debit and credit slots come
        ' from this copy, not from the form-level tables.
        Lirst_sql = " select * from logistics "
        Lirst_sql = Lirst_sql & " where logistics_id=@LogisticsID "


        Dim cnPL As New SqlClient.SqlConnection(strconnDG)
        Dim cmdPL As New SqlClient.SqlCommand(Lirst_sql, cnPL)
        cmdPL.Parameters.AddWithValue("@LogisticsID", "" & gLogisticsID)
        Dim adpPL As New SqlClient.SqlDataAdapter(cmdPL)
        ' Fill opens and closes cnPL itself, because the connection is closed when Fill is called.
        adpPL.Fill(dsPL)

        'Danh mục chi phí phải thu khách hàng
        Dim i As Integer = 1
        Dim intDebit As Integer = 1
        'debit VND, USD  
        intDebit = 1
        ' Sixteen debit slots. A slot counts only when its quantity text is non-empty. Its pre-tax
        ' price is then converted to Double by the addition, so an empty or non-numeric price in a
        ' counted slot raises an error. Example: slot 1 USD 100, slot 2 VND 500000 and slot 3 with
        ' no quantity give DebitUSD 100 and DebitVND 500000.
        Do While intDebit <= 16
            ' AndAlso skips the item lookup when the query returned no row, so an empty table
            ' leaves both debit sums at 0.
            If dsPL.Tables(0).Rows.Count > 0 AndAlso (dsPL.Tables(0).Rows(0).Item("quantitydebit" & intDebit).ToString <> "") Then
                'List CURRENCY DEBIT (ZZZPLDebit) 
                If UCase(dsPL.Tables(0).Rows(0).Item("currencydebit" & intDebit).ToString) = "USD" Then
                    DebitUSD = DebitUSD + dsPL.Tables(0).Rows(0).Item("pricetruocthuedebit" & intDebit).ToString
                Else
                    ' Any currency other than USD, an empty one included, is added to the VND sum.
                    DebitVND = DebitVND + dsPL.Tables(0).Rows(0).Item("pricetruocthuedebit" & intDebit).ToString
                End If
            End If
            intDebit = intDebit + 1
        Loop
        'Tong Bao Gia 
        itemcredit = ocrptDocument.ReportDefinition.ReportObjects("txttongbaogia")
        ' Quoted total, VND first and then USD, each with two decimals. With no counted debit
        ' slots both show as zero.
        itemcredit.Text = "VND " & FormatNumber(DebitVND.ToString, 2) & ";     USD " & FormatNumber(DebitUSD.ToString, 2)


        ' Gia 1
        If dsPL.Tables(0).Rows.Count > 0 Then
            If dsPL.Tables(0).Rows(0).Item("quantityCredit1").ToString <> "" Then

                ' The object name is built from i, not from the slot number, which is how the
                ' packing reaches the report.
                itemcredit1 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                ' Item name and note are joined with two spaces, so an empty note leaves trailing
                ' spaces.
                itemcredit1.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit1").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit1").ToString

                currencycredit1 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit1.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit1").ToString

                unitcredit1 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit1.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit1").ToString

                quantitycredit1 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit1.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit1").ToString

                unitpricecredit1 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                ' FormatNumber converts the text to a number. An empty or non-numeric unit price
                ' on a filled slot therefore raises an error and ends the run through the handler.
                unitpricecredit1.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit1").ToString, 2)

                pricecredit1 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit1.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit1").ToString, 2)

                ' The currency is compared after UCase, as in the debit loop. Only "USD" in any
                ' case goes to Totalprice16; any other text, including an empty currency, goes to
                ' Totalprice2.
                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit1").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit1").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit1").ToString
                End If
                i = i + 1
            End If
            'GIa 2
            If dsPL.Tables(0).Rows(0).Item("quantityCredit2").ToString <> "" Then

                itemcredit2 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit2.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit2").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit2").ToString

                currencycredit2 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit2.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit2").ToString

                unitcredit2 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit2.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit2").ToString

                quantitycredit2 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit2.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit2").ToString

                unitpricecredit2 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit2.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit2").ToString, 2)

                pricecredit2 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit2.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit2").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit2").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit2").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit2").ToString
                End If
                i = i + 1
            End If

            If dsPL.Tables(0).Rows(0).Item("quantityCredit3").ToString <> "" Then

                itemcredit3 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit3.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit3").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit3").ToString

                currencycredit3 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit3.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit3").ToString

                unitcredit3 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit3.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit3").ToString

                quantitycredit3 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit3.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit3").ToString

                unitpricecredit3 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit3.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit3").ToString, 2)

                pricecredit3 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit3.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit3").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit3").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit3").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit3").ToString
                End If
                i = i + 1
            End If

            If dsPL.Tables(0).Rows(0).Item("quantityCredit4").ToString <> "" Then

                itemcredit4 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit4.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit4").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit4").ToString

                currencycredit4 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit4.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit4").ToString

                unitcredit4 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit4.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit4").ToString

                quantitycredit4 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit4.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit4").ToString

                unitpricecredit4 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit4.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit4").ToString, 2)

                pricecredit4 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit4.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit4").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit4").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit4").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit4").ToString
                End If
                i = i + 1
            End If

            If dsPL.Tables(0).Rows(0).Item("quantityCredit5").ToString <> "" Then

                itemcredit5 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit5.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit5").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit5").ToString

                currencycredit5 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit5.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit5").ToString

                unitcredit5 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit5.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit5").ToString

                quantitycredit5 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit5.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit5").ToString

                unitpricecredit5 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit5.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit5").ToString, 2)

                pricecredit5 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit5.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit5").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit5").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit5").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit5").ToString
                End If
                i = i + 1
            End If

            If dsPL.Tables(0).Rows(0).Item("quantityCredit6").ToString <> "" Then

                itemcredit6 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit6.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit6").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit6").ToString

                currencycredit6 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit6.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit6").ToString

                unitcredit6 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit6.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit6").ToString

                quantitycredit6 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit6.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit6").ToString

                unitpricecredit6 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit6.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit6").ToString, 2)

                pricecredit6 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit6.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit6").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit6").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit6").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit6").ToString
                End If
                i = i + 1
            End If

            If dsPL.Tables(0).Rows(0).Item("quantityCredit7").ToString <> "" Then

                itemcredit7 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit7.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit7").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit7").ToString

                currencycredit7 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit7.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit7").ToString

                unitcredit7 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit7.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit7").ToString

                quantitycredit7 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit7.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit7").ToString

                unitpricecredit7 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit7.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit7").ToString, 2)

                pricecredit7 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit7.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit7").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit7").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit7").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit7").ToString
                End If
                i = i + 1
            End If

            If dsPL.Tables(0).Rows(0).Item("quantityCredit8").ToString <> "" Then

                itemcredit8 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit8.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit8").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit8").ToString

                currencycredit8 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit8.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit8").ToString

                unitcredit8 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit8.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit8").ToString

                quantitycredit8 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit8.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit8").ToString

                unitpricecredit8 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit8.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit8").ToString, 2)

                pricecredit8 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit8.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit8").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit8").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit8").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit8").ToString
                End If
                i = i + 1
            End If

            If dsPL.Tables(0).Rows(0).Item("quantityCredit9").ToString <> "" Then

                itemcredit9 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit9.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit9").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit9").ToString

                currencycredit9 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit9.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit9").ToString

                unitcredit9 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit9.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit9").ToString

                quantitycredit9 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit9.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit9").ToString

                unitpricecredit9 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit9.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit9").ToString, 2)

                pricecredit9 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit9.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit9").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit9").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit9").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit9").ToString
                End If
                i = i + 1
            End If

            If dsPL.Tables(0).Rows(0).Item("quantityCredit10").ToString <> "" Then

                itemcredit10 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit10.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit10").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit10").ToString

                currencycredit10 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit10.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit10").ToString

                unitcredit10 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit10.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit10").ToString

                quantitycredit10 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit10.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit10").ToString

                unitpricecredit10 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit10.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit10").ToString, 2)

                pricecredit10 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit10.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit10").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit10").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit10").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit10").ToString
                End If
                i = i + 1
            End If

            If dsPL.Tables(0).Rows(0).Item("quantityCredit11").ToString <> "" Then

                itemcredit11 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit11.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit11").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit11").ToString

                currencycredit11 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit11.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit11").ToString

                unitcredit11 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit11.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit11").ToString

                quantitycredit11 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit11.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit11").ToString

                unitpricecredit11 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit11.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit11").ToString, 2)

                pricecredit11 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit11.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit11").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit11").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit11").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit11").ToString
                End If
                i = i + 1
            End If

            If dsPL.Tables(0).Rows(0).Item("quantityCredit12").ToString <> "" Then

                itemcredit12 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit12.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit12").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit12").ToString

                currencycredit12 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit12.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit12").ToString

                unitcredit12 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit12.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit12").ToString

                quantitycredit12 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit12.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit12").ToString

                unitpricecredit12 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit12.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit12").ToString, 2)

                pricecredit12 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit12.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit12").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit12").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit12").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit12").ToString
                End If
                i = i + 1
            End If

            If dsPL.Tables(0).Rows(0).Item("quantityCredit13").ToString <> "" Then

                itemcredit13 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit13.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit13").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit13").ToString

                currencycredit13 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit13.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit13").ToString

                unitcredit13 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit13.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit13").ToString

                quantitycredit13 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit13.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit13").ToString

                unitpricecredit13 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit13.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit13").ToString, 2)

                pricecredit13 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit13.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit13").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit13").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit13").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit13").ToString
                End If
                i = i + 1
            End If

            If dsPL.Tables(0).Rows(0).Item("quantityCredit14").ToString <> "" Then

                itemcredit14 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit14.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit14").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit14").ToString

                currencycredit14 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit14.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit14").ToString

                unitcredit14 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit14.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit14").ToString

                quantitycredit14 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit14.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit14").ToString

                unitpricecredit14 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit14.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit14").ToString, 2)

                pricecredit14 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit14.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit14").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit14").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit14").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit14").ToString
                End If
                i = i + 1
            End If

            If dsPL.Tables(0).Rows(0).Item("quantityCredit15").ToString <> "" Then

                itemcredit15 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit15.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit15").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit15").ToString

                currencycredit15 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit15.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit15").ToString

                unitcredit15 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit15.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit15").ToString

                quantitycredit15 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit15.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit15").ToString

                unitpricecredit15 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit15.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit15").ToString, 2)

                pricecredit15 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit15.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit15").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit15").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit15").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit15").ToString
                End If
                i = i + 1
            End If

            ' Last slot. With all sixteen filled, i ends at 17, and report rows 1 to 16 are all
            ' used.
            If dsPL.Tables(0).Rows(0).Item("quantityCredit16").ToString <> "" Then

                itemcredit16 = ocrptDocument.ReportDefinition.ReportObjects("txtitem" & i)
                itemcredit16.Text = dsPL.Tables(0).Rows(0).Item("itemsCredit16").ToString & "  " & dsPL.Tables(0).Rows(0).Item("noteCredit16").ToString

                currencycredit16 = ocrptDocument.ReportDefinition.ReportObjects("txtcur" & i)
                currencycredit16.Text = dsPL.Tables(0).Rows(0).Item("currencyCredit16").ToString

                unitcredit16 = ocrptDocument.ReportDefinition.ReportObjects("txtunit" & i)
                unitcredit16.Text = dsPL.Tables(0).Rows(0).Item("container_typeCredit16").ToString

                quantitycredit16 = ocrptDocument.ReportDefinition.ReportObjects("txtquantity" & i)
                quantitycredit16.Text = dsPL.Tables(0).Rows(0).Item("quantityCredit16").ToString

                unitpricecredit16 = ocrptDocument.ReportDefinition.ReportObjects("txtUnitprice" & i)
                unitpricecredit16.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("Unitpricecredit16").ToString, 2)

                pricecredit16 = ocrptDocument.ReportDefinition.ReportObjects("txtprice" & i)
                pricecredit16.Text = FormatNumber(dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit16").ToString, 2)

                If UCase(dsPL.Tables(0).Rows(0).Item("currencyCredit16").ToString) = "USD" Then
                    Totalprice16 = Totalprice16 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit16").ToString
                Else
                    Totalprice2 = Totalprice2 + dsPL.Tables(0).Rows(0).Item("pricetruocthueCredit16").ToString
                End If
                i = i + 1
            End If
        End If

        'load Tong USM reports
        Dim totalUSDVND As Object

        ' Credit totals line, with the non-USD group labelled VND first and USD second.
        totalUSDVND = ocrptDocument.ReportDefinition.ReportObjects("totalUSDVND")
        totalUSDVND.Text = "Total" & "   VND " & FormatNumber(Totalprice2, 2) & "  USD " & FormatNumber(Totalprice16, 2)


        'CÔng thức lợi nhuận: Debit - Credit
        TotalpriceUSD = DebitUSD - Totalprice16
        TotalpriceVND = DebitVND - Totalprice2

        Dim totalloinhuan As Object

        totalloinhuan = ocrptDocument.ReportDefinition.ReportObjects("txtloinhuan")
        totalloinhuan.Text = "Total" & "   VND " & FormatNumber(TotalpriceVND, 2) & "; USD " & FormatNumber(TotalpriceUSD, 2)
        ' ShowReport receives the filled document together with CrystalReportViewer1. The print
        ' options below are set on the same document afterwards, and the document and viewer
        ' refreshes follow them.
        ShowReport(CrystalReportViewer1, ocrptDocument)

        'set margin for print
        Dim oPageMargins As Object
        ' Margins come from the globals only when flag is 1.
        If flag = 1 Then
            oPageMargins = ocrptDocument.PrintOptions.PageMargins

            oPageMargins.topMargin = gTopM
            oPageMargins.bottomMargin = gBottomM
            oPageMargins.leftMargin = gLeftM
            oPageMargins.rightMargin = gRightM
            ' The edited values in oPageMargins reach the document only through ApplyPageMargins.
            ocrptDocument.PrintOptions.ApplyPageMargins(CType(oPageMargins, PageMargins))
        End If
        'set orientation for report
        If frmMain.mnuReportOrientationPortrait.Checked Then
            ocrptDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        Else
            ocrptDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
        End If

        ocrptDocument.Refresh()
        CrystalReportViewer1.Refresh()

        CrystalReportViewer1.Show()

        Exit Sub
ErrorHandler:
        ' The document is closed and disposed only when it is not the viewer's current source, so
        ' an error after ShowReport leaves the displayed document alone. The form is then closed
        ' before msgErr reports the error.
        If ocrptDocument IsNot Nothing AndAlso ocrptDocument IsNot CrystalReportViewer1.ReportSource Then ocrptDocument.Close() : ocrptDocument.Dispose()
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub

    ''' <summary>
    ''' The form is hidden when frmInBoundRemarks.CountBill is above 1, and the report is built
    ''' either way.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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


    ''' <summary>
    ''' Toggling the checkbox reruns the whole PrintRpt, all four queries and the debit and credit
    ''' read included.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' Rebuilds the report from fresh database reads, so changes saved to the logistics row since
    ''' the last run appear.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub
End Class

' Builds a Crystal report for the record keyed by gPrintCongvanID and shows it in the form's
' viewer when the form loads. PrintRpt loads the .rpt file from the startup folder and fills named
' text objects from one logistics row joined to its customer. It then empties tempInNhatKy and
' copies into it, through ADODB, each nhatkylohang row with the same blob_id. Last, it applies the
' database logon to the report and its tables, sets margins, paper size and orientation, and hands
' the report to the viewer.
Imports System.Data.SqlClient
Imports System.Math
Imports System.IO
Imports ADODB
Imports CrystalDecisions.Shared
Public Class frmPrintNhatky
    Dim Vessel As String
    Dim VoyAge As String
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' When flag is 1, PrintRpt replaces the report's page margins with gTopM, gBottomM, gLeftM and
    ''' gRightM, so it must be set before the form loads.
    ''' </summary>
    Public flag As Integer
    Dim oTableCountContainerType As New DataTable
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO , " & _
                                                " Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    Private Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "
    Sub PrintRpt()
        ' Any runtime error from here on jumps to ErrHandler, which closes the form and reports
        ' the error instead of showing a partial report.
        On Error GoTo ErrHandler
        Dim objReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim Rptname As String = "rptPhieuXNK_Nhatky"
        Dim ReportPath As String = Application.StartupPath & "\" & Rptname & ".rpt"
        ' A missing report file ends the method before any query runs or tempInNhatKy is cleared.
        If Not File.Exists(ReportPath) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & ReportPath, "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim crtableLogoninfo As CrystalDecisions.Shared.TableLogOnInfo
        Dim CrTable As CrystalDecisions.CrystalReports.Engine.Table
        Dim r As Object
        Dim sSQL As String
        Dim oField As Object

        objReport.Load(ReportPath)
        Dim dt As New DataSet
        ' Single quotes in the id are doubled so the value stays inside the SQL literal, e.g.
        ' O'Brien becomes O''Brien.
        sSQL = "select * from logistics left join customer on logistics.customerid_showtc=customer.customer_id where blob_id='" & Replace(gPrintCongvanID, "'", "''") & "' "
        dt = ReadDataSet(sSQL)
        Dim i As Integer
        ' Only the first returned row is used; with no rows, every text object keeps its
        ' design-time text.
        If dt.Tables(0).Rows.Count > 0 Then
            oField = objReport.ReportDefinition.ReportObjects.Item("txtref")
            oField.Text = dt.Tables(0).Rows(0).Item("ref").ToString
            oField = objReport.ReportDefinition.ReportObjects.Item("txtnguoithuchien")
            oField.Text = dt.Tables(0).Rows(0).Item("nhanvienchungtu").ToString
            oField = objReport.ReportDefinition.ReportObjects.Item("txtloaidichvu")
            oField.Text = dt.Tables(0).Rows(0).Item("itemsitc").ToString
            oField = objReport.ReportDefinition.ReportObjects.Item("txttencongty")
            oField.Text = dt.Tables(0).Rows(0).Item("company").ToString
            oField = objReport.ReportDefinition.ReportObjects.Item("txtsohopdong")
            oField.Text = dt.Tables(0).Rows(0).Item("ShipperRef").ToString
            oField = objReport.ReportDefinition.ReportObjects.Item("txtAWB")
            ' The three values are joined by " / ", so "A", "B" and "C" give "A / B / C".
            oField.Text = dt.Tables(0).Rows(0).Item("MBLCARRIER").ToString & " / " & dt.Tables(0).Rows(0).Item("MBLMAWB").ToString & " / " & dt.Tables(0).Rows(0).Item("HBLHAWB").ToString
            oField = objReport.ReportDefinition.ReportObjects.Item("txtKIEN")
            oField.Text = dt.Tables(0).Rows(0).Item("SOKIEN").ToString & " / " & dt.Tables(0).Rows(0).Item("SOKGS").ToString & " Kgs"
            oField = objReport.ReportDefinition.ReportObjects.Item("txtnoinhanhang")
            oField.Text = "POL: " & dt.Tables(0).Rows(0).Item("POL").ToString & "  /  POD: " & dt.Tables(0).Rows(0).Item("POD").ToString
            oField = objReport.ReportDefinition.ReportObjects.Item("txtnoigiaohang")
            oField.Text = dt.Tables(0).Rows(0).Item("noigiaohang").ToString
            oField = objReport.ReportDefinition.ReportObjects.Item("txttkhq")
            oField.Text = dt.Tables(0).Rows(0).Item("tkhq").ToString
            oField = objReport.ReportDefinition.ReportObjects.Item("txtngayphancong")
            oField.Text = dt.Tables(0).Rows(0).Item("ngayphancong").ToString
            oField = objReport.ReportDefinition.ReportObjects.Item("txtemailkhachhang")
            oField.Text = dt.Tables(0).Rows(0).Item("emailkhachhang").ToString
            oField = objReport.ReportDefinition.ReportObjects.Item("txtSubjectLoHang")
            oField.Text = dt.Tables(0).Rows(0).Item("SubjectLoHang").ToString
            oField = objReport.ReportDefinition.ReportObjects.Item("txtluuykhac")
            oField.Text = dt.Tables(0).Rows(0).Item("luuykhac").ToString

            oField = objReport.ReportDefinition.ReportObjects.Item("txtghichugiaoviec")
            Dim ad As String
            ' The remarks are split on carriage returns, and in each piece a line feed becomes two
            ' spaces, so a CRLF break leaves two spaces at the start of the next piece. Because ad
            ' starts as Nothing, the first concatenation treats it as an empty string.
            Dim delims() As String = Split(dt.Tables(0).Rows(0).Item("remarks_giaoviec").ToString, vbCr)
            For oj As Integer = 0 To delims.Length - 1
                ad = ad & (delims(oj)).Replace(Chr(10), "  ")

                ' Pads each piece with spaces up to about Width \ 10 characters, measured on the
                ' piece before its line feeds were replaced. With Width 1000 and a 40-character
                ' piece, y runs from 40 to 100, which adds 61 spaces. A piece longer than 100
                ' characters gets no padding.
                For y As Integer = delims(oj).Length To oField.Width \ 10
                    ad = ad & " "
                Next

            Next
            oField.Text = ad
        End If

        Dim ocn As New SqlClient.SqlConnection(strconnDG)

        Dim dtInvoice As New DataSet
        Dim sSQLDetail As String
        Dim clsInvoiceDetail As ADODB.Command
        Dim rsnhatky As ADODB.Recordset
        sSQLDetail = "select  * from nhatkylohang where blob_id='" & Replace(gPrintCongvanID, "'", "''") & "' "

        dtInvoice = ReadDataSet(sSQLDetail)
        Dim ocmdDetail As New System.Data.SqlClient.SqlCommand(sSQLDetail, ocn)
        Dim oadpDetail As New System.Data.SqlClient.SqlDataAdapter(ocmdDetail)
        clsInvoiceDetail = New ADODB.Command
        clsInvoiceDetail.ActiveConnection = strconn
        ' This clears every row in tempInNhatKy, not only rows for this blob_id, so the table
        ' holds just the current print's rows. Option 1 is adCmdText.
        clsInvoiceDetail.CommandText = "delete from tempInNhatKy  "
        clsInvoiceDetail.Execute(, , 1)
        rsnhatky = New ADODB.Recordset
        If dtInvoice.Tables(0).Rows.Count > 0 Then
            For i = 0 To dtInvoice.Tables(0).Rows.Count - 1
                Dim sSQLResult As String
                sSQLResult = "SELECT * "
                sSQLResult = sSQLResult & "FROM tempInNhatKy "

                ' The recordset is opened and closed again for each source row, and each opening
                ' adds exactly one record.
                rsnhatky.Open(sSQLResult, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)

                With rsnhatky
                    .AddNew()
                    ' Each copied row gets a fresh id, and blob_id is stored wrapped in braces in
                    ' GUID string form.
                    .Fields("TempInNhatKy").Value = uniqueidentifier.NewId()
                    .Fields("blob_id").Value = "{" & gPrintCongvanID & "}"

                    ' Values are passed as strings through ToString, so ADO converts them to the
                    ' column types.
                    .Fields("ngay").Value = dtInvoice.Tables(0).Rows(i).Item("ngay").ToString
                    .Fields("noidung").Value = dtInvoice.Tables(0).Rows(i).Item("noidung").ToString
                    .Fields("userupdate").Value = dtInvoice.Tables(0).Rows(i).Item("userupdate").ToString
                    .Fields("dateupdate").Value = dtInvoice.Tables(0).Rows(i).Item("dateupdate").ToString
                    .Update()

                End With
                rsnhatky.Close()
            Next
        End If

        ' The logon is set on the report and again on each table, so every table reads from
        ' strServer and strDatabase rather than from the connection saved in the .rpt file.
        objReport.SetDatabaseLogon(strUserId, strPassword, strServer, strDatabase)
        For Each CrTable In objReport.Database.Tables
            crtableLogoninfo = CrTable.LogOnInfo
            With crtableLogoninfo.ConnectionInfo
                .ServerName = strServer
                .UserID = strUserId
                .Password = strPassword
                .DatabaseName = strDatabase
            End With
            CrTable.ApplyLogOnInfo(crtableLogoninfo)
        Next CrTable

        If flag = 1 Then
            r = objReport.PrintOptions.PageMargins
            r.topMargin = gTopM
            r.bottomMargin = gBottomM
            r.leftMargin = gLeftM
            r.rightMargin = gRightM
        End If

        objReport.PrintOptions.PaperSize = PaperSize.PaperA4
        ' Orientation follows the checked state of the main form's portrait menu item, and any
        ' other state gives landscape.
        If frmMain.mnuReportOrientationPortrait.Checked = True Then
            objReport.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            objReport.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If

        Me.CrystalReportViewer1.ReportSource = objReport
        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.Show()
        Exit Sub
' The form is closed before the message is shown, and the recordset is closed last.
ErrHandler:
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rsnhatky)
    End Sub
    ''' <summary>
    ''' Handles this form's own Load event, so the report is rebuilt, and tempInNhatKy refilled,
    ''' each time the form is loaded.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PrintRpt()
    End Sub
End Class

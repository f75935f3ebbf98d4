' Builds and shows a printed container-supply order for the booking in gBookingID. On load the
' form opens a Crystal report file from the application folder, then runs QueryBooking and
' QueryVessel into the same DataTable variable. It copies fields from the first row of each result
' into named text objects on the report. Both queries open their own connection from strconnDG,
' show the wait cursor while filling, and report failures through DisplayMessage instead of
' raising. Page margins are then taken from globals and orientation from the main form's menu, and
' the report is handed to the viewer.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ADODB
Imports System.Data.SqlClient
Public Class frmSupplyContainerOrder

    ''' <summary>
    ''' Loads the booking row joined to its customer, only where Continued = 1. Any error jumps to
    ''' the handler, which closes the connection and shows the error; the caller then gets an empty
    ''' or unchanged table.
    ''' </summary>
    Public Sub QueryBooking(ByRef oTable As DataTable)
        On Error GoTo ErrorHandler
        Dim oConn As New SqlClient.SqlConnection(strconnDG)
        Dim oDataSet As New System.Data.DataSet
        Dim strSQL As String = "Select * from (ContainerOutboundNotify inner join CUSTOMER On CUSTOMER.CUSTOMER_ID=ContainerOutboundNotify.Customer_ID) " & _
                               " Where ContainerOutboundNotifyID=@BookingID And ContainerOutboundNotify.Continued=1"
        Dim oCommand As New SqlClient.SqlCommand(strSQL, oConn)
        ' Concatenating with "" sends the id as a string even when gBookingID is Nothing or empty.
        oCommand.Parameters.AddWithValue("@BookingID", "" & gBookingID)
        Dim oDataAdapter As New SqlClient.SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()
        ' The fill goes into a new DataSet, so the caller's old table is cleared here and then
        ' simply replaced by reference when the fill succeeds.
        If Not IsNothing(oTable) Then
            oTable.Clear()
        End If

        oDataAdapter.Fill(oDataSet, "Booking")
        ' oTable is ByRef, so the caller's variable now points at the query result, not the table
        ' it passed in.
        oTable = oDataSet.Tables(0)
        oConn.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        ' Reached from any failed step; the caller's table is left cleared if the error came after
        ' the Clear above, otherwise unchanged.
        oConn.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' Same pattern and error handling as QueryBooking, but returns the vessel name and voyage
    ''' joined as "name - voyage", the ETD and the booking's CloseTime; because both joins are
    ''' inner, a booking without a sailing schedule or vessel yields no rows.
    ''' </summary>
    Public Sub QueryVessel(ByRef oTable As DataTable)
        On Error GoTo ErrorHandler
        Dim oConn As New SqlClient.SqlConnection(strconnDG)
        Dim oDataSet As New System.Data.DataSet
        Dim strSQL As String = "Select Vessel.Vessel +' - '+ SailingSchedule.Voyno as Vessel,SailingSchedule.ETD,ContainerOutboundNotify.CloseTime "
        strSQL += " from ((ContainerOutboundNotify inner join SailingSchedule On SailingSchedule.SailingScheduleID=ContainerOutboundNotify.SailingScheduleID) "
        strSQL += " Inner Join Vessel on Vessel.Vessel_ID=SailingSchedule.Vessel_ID ) "
        strSQL &= " Where ContainerOutboundNotify.ContainerOutboundNotifyID=@BookingID" & _
                  " And ContainerOutboundNotify.Continued=1"

        Dim oCommand As New SqlClient.SqlCommand(strSQL, oConn)
        oCommand.Parameters.AddWithValue("@BookingID", "" & gBookingID)
        Dim oDataAdapter As New SqlClient.SqlDataAdapter(oCommand)
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()
        If Not IsNothing(oTable) Then
            oTable.Clear()
        End If

        ' The table name is irrelevant here; only Tables(0) is read.
        oDataAdapter.Fill(oDataSet, "Booking")
        oTable = oDataSet.Tables(0)
        oConn.Close()
        Me.Cursor = Cursors.Default
        Exit Sub
ErrorHandler:
        oConn.Close()
        Me.Cursor = Cursors.Default
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub frmSupplyContainerOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim oTable As New Data.DataTable

            Dim rpt As New ReportDocument

            Dim rptName As String = "ReportLenhCapContainer"
            Dim rptFileName As String = Application.StartupPath & "\" & rptName & ".rpt"

            ' Exiting here skips both queries and leaves the viewer with no report source.
            If Not System.IO.File.Exists(rptFileName) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & rptFileName, "", 48)
                Exit Sub
            End If
            rpt.Load(rptFileName)

            ' After this call oTable refers to the table QueryBooking filled, or is empty if the
            ' booking was not found, not Continued, or the query failed.
            QueryBooking(oTable)
            ' With no row, every booking field keeps whatever text the report design holds.
            If oTable.Rows.Count > 0 Then
                ' Item looks up report objects by name; a name missing from the .rpt throws, which
                ' jumps to the Catch and skips all remaining setup.
                Dim Booking As TextObject = rpt.ReportDefinition.ReportObjects.Item("BookingNO")
                Booking.Text = oTable.Rows(0).Item("BookingNo").ToString
                Dim Shipper As TextObject = rpt.ReportDefinition.ReportObjects.Item("Company")
                Shipper.Text = oTable.Rows(0).Item("Company").ToString & " - " & oTable.Rows(0).Item("Representative").ToString
                Dim Issued As TextObject = rpt.ReportDefinition.ReportObjects.Item("DaiDien")
                Issued.Text = oTable.Rows(0).Item("ReceiptContainer").ToString
                Dim DeliverAddress As TextObject = rpt.ReportDefinition.ReportObjects.Item("DiaChi")
                DeliverAddress.Text = oTable.Rows(0).Item("Address").ToString
                Dim ContactPerson As TextObject = rpt.ReportDefinition.ReportObjects.Item("Tel")
                ContactPerson.Text = oTable.Rows(0).Item("Tel").ToString
                Dim Phone As TextObject = rpt.ReportDefinition.ReportObjects.Item("Fax")
                Phone.Text = oTable.Rows(0).Item("Fax").ToString
                Dim GP20 As TextObject = rpt.ReportDefinition.ReportObjects.Item("GP20")
                ' A count of zero prints as blank; for example SoLuong20GP = 3 prints "3", 0
                ' prints "", and a null already gives "".
                GP20.Text = IIf(oTable.Rows(0).Item("SoLuong20GP").ToString = "0", "", oTable.Rows(0).Item("SoLuong20GP").ToString)
                Dim GP40 As TextObject = rpt.ReportDefinition.ReportObjects.Item("GP40")
                GP40.Text = IIf(oTable.Rows(0).Item("SoLuong40GP").ToString = "0", "", oTable.Rows(0).Item("SoLuong40GP").ToString)
                Dim HC40 As TextObject = rpt.ReportDefinition.ReportObjects.Item("HC40")
                HC40.Text = IIf(oTable.Rows(0).Item("SoLuong40HC").ToString = "0", "", oTable.Rows(0).Item("SoLuong40HC").ToString)
                Dim HC45 As TextObject = rpt.ReportDefinition.ReportObjects.Item("HC45")
                HC45.Text = IIf(oTable.Rows(0).Item("SoLuong45HC").ToString = "0", "", oTable.Rows(0).Item("SoLuong45HC").ToString)
                Dim RF20 As TextObject = rpt.ReportDefinition.ReportObjects.Item("RF20")
                RF20.Text = IIf(oTable.Rows(0).Item("SoLuong20RF").ToString = "0", "", oTable.Rows(0).Item("SoLuong20RF").ToString)
                Dim RF40 As TextObject = rpt.ReportDefinition.ReportObjects.Item("RF40")
                RF40.Text = IIf(oTable.Rows(0).Item("SoLuong40RF").ToString = "0", "", oTable.Rows(0).Item("SoLuong40RF").ToString)
                Dim Special As TextObject = rpt.ReportDefinition.ReportObjects.Item("Special")
                Special.Text = oTable.Rows(0).Item("SpencialEquipment").ToString

                Dim NhietDo As TextObject = rpt.ReportDefinition.ReportObjects.Item("NhietDo")
                NhietDo.Text = oTable.Rows(0).Item("Cold").ToString
                Dim ThongGio As TextObject = rpt.ReportDefinition.ReportObjects.Item("ThongGio")
                ThongGio.Text = oTable.Rows(0).Item("Ventilation").ToString

                Dim NoiLayContainer As TextObject = rpt.ReportDefinition.ReportObjects.Item("NoiLayContainer")
                NoiLayContainer.Text = oTable.Rows(0).Item("EmptyContainerPlace").ToString
                Dim PhuongAn As TextObject = rpt.ReportDefinition.ReportObjects.Item("PhuongAn")
                PhuongAn.Text = oTable.Rows(0).Item("PackingWay").ToString
                ' Each variable receives the object named in Item, not the one its own name
                ' suggests: YeuCauHaRong shows CustomsLiquiDate, NoiHaBai shows
                ' FullReturnContainerPlace.
                Dim NoiHaBai As TextObject = rpt.ReportDefinition.ReportObjects.Item("YeuCauHaRong")
                NoiHaBai.Text = oTable.Rows(0).Item("CustomsLiquiDate").ToString
                Dim NgayHaBai As TextObject = rpt.ReportDefinition.ReportObjects.Item("NoiHaBai")
                NgayHaBai.Text = oTable.Rows(0).Item("FullReturnContainerPlace").ToString
                Dim ThoiHanHaBai As TextObject = rpt.ReportDefinition.ReportObjects.Item("ThoiHanHaBai")
                Dim sDeclaration As String = oTable.Rows(0).Item("ClosingTime").ToString
                ' The text is split on carriage returns, and each piece is padded with spaces
                ' instead of keeping the break.
                Dim s() As String = Split(sDeclaration, vbCr)
                sDeclaration = ""
                For i = 0 To s.Length - 1
                    sDeclaration &= s(i)
                    ' The loop runs from the piece's length up to Width \ 10 inclusive; with Width
                    ' 1000 a 30-character piece gets 71 spaces (30 to 100), while a piece longer
                    ' than 100 characters gets none.
                    For j = s(i).Length To ThoiHanHaBai.Width \ 10
                        sDeclaration &= " "
                    Next
                Next
                ThoiHanHaBai.Text = sDeclaration
                Dim ChuyenTai As TextObject = rpt.ReportDefinition.ReportObjects.Item("ChuyenTai")
                ChuyenTai.Text = oTable.Rows(0).Item("Tranship").ToString
                Dim CangDoHang As TextObject = rpt.ReportDefinition.ReportObjects.Item("CangDoHang")
                CangDoHang.Text = oTable.Rows(0).Item("PortOfUnLoading").ToString
                Dim DichCuoiCung As TextObject = rpt.ReportDefinition.ReportObjects.Item("DichCuoiCung")
                DichCuoiCung.Text = oTable.Rows(0).Item("Destination").ToString
                Dim Remarks As TextObject = rpt.ReportDefinition.ReportObjects.Item("Remarks")
                Remarks.Text = oTable.Rows(0).Item("Remarks").ToString

                Dim NgayLam As TextObject = rpt.ReportDefinition.ReportObjects.Item("NgayLam")
                ' CDate parses the text under the current culture; a null BookingDate becomes "",
                ' which CDate rejects, so the exception lands in the Catch.
                NgayLam.Text = CDate(oTable.Rows(0).Item("BookingDate").ToString)
                Dim NguoiGuiBooking As TextObject = rpt.ReportDefinition.ReportObjects.Item("NguoiGuiBooking")
                NguoiGuiBooking.Text = oTable.Rows(0).Item("BookingPerson").ToString

            End If

            ' Reusing oTable is fine because the booking fields are already copied; QueryVessel
            ' clears that table and replaces the reference.
            QueryVessel(oTable)
            If oTable.Rows.Count > 0 Then
                Dim XuatTrenTau As TextObject = rpt.ReportDefinition.ReportObjects.Item("XuatTrenTau")
                XuatTrenTau.Text = oTable.Rows(0).Item("Vessel").ToString

                Dim DiNgay As TextObject = rpt.ReportDefinition.ReportObjects.Item("DiNgay")
                ' If short-circuits, so CDate runs only on a non-empty ETD, and the date is
                ' reformatted by CStr in the current culture.
                DiNgay.Text = If(oTable.Rows(0).Item("ETD").ToString = "", "", CStr(CDate(oTable.Rows(0).Item("ETD").ToString)))

                Dim NgayHetHan As TextObject = rpt.ReportDefinition.ReportObjects.Item("NgayHetHan")
                ' CloseTime is shown as its raw ToString form, unlike ETD, which is reparsed.
                NgayHetHan.Text = oTable.Rows(0).Item("CloseTime").ToString
            End If

            CrystalReportViewer1.ReportSource = rpt
            Dim oP As Object, rpM As CrystalDecisions.Shared.PageMargins
            ' oP is typed Object, so the margin properties below are set through late binding on
            ' the report's PageMargins value, which then has to be written back with
            ' ApplyPageMargins.
            oP = rpt.PrintOptions.PageMargins
            oP.topMargin = gTopM
            oP.bottomMargin = gBottomM
            oP.leftMargin = gLeftM
            oP.rightMargin = gRightM
            rpt.PrintOptions.ApplyPageMargins(oP)
            ' Orientation follows the check state of a menu item on the main form's default
            ' instance, so it must be set before this form loads.
            If frmMain.mnuReportOrientationPortrait.Checked = True Then
                rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                rpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            End If

            ' Refresh comes after all text, margin and orientation settings so the viewer renders
            ' them.
            rpt.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()


        Catch ex As Exception
            ' Any exception in the setup ends up here; depending on where it was thrown, the
            ' viewer may not yet have a report source.
            MsgBox(Err.Description)

        End Try


    End Sub
End Class

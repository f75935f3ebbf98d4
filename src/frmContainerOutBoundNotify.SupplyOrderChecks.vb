' Holds booking-screen handlers that check a booking's data before supply orders are issued and
' open the related forms and panels. CheckTranshipPort checks that the feeder and mother schedules
' share a port. Menu handlers read the current row of dgdContianerOutboundNotify, copy its booking
' ID into the shared gBookingID or gPrintBookingID, and then show a report or print form.
' ShowfraSplit fills and shows the split/order panel. The per-type quantities typed there are then
' checked by checkorder and CheckContainerCount against the [Order] table and the grid's booked
' counts.
Imports System.Data.SqlClient
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Returns True only when at least one port on the feeder schedule's ETASchedule rows also
    ''' appears in MotherTranShip for the mother schedule, with Continued=1 on both sides. For
    ''' example, if the feeder calls ports A and B and the mother's tranship list has B, one row
    ''' comes back and the result is True. If an exception is raised, the catch shows it and the
    ''' function returns the Boolean default, False.
    ''' </summary>
    Function CheckTranshipPort(ByVal SailingScheduleID As String, ByVal MotherSailingScheduleID As String) As Boolean
        Try

            ' An empty ID on either side is rejected before any query runs, so the subquery never
            ' compares against an empty schedule.
            If SailingScheduleID.ToString = "" Or MotherSailingScheduleID.ToString = "" Then
                DisplayMessage(True, "Please check Transite Port and POD of Mother again!")
                Return False
            End If
            Dim sSQL As String = "select PortID From ETASchedule "
            ' Both IDs are put into the SQL text as literals, so each single quote is doubled to
            ' keep the string closed where it should be.
            sSQL = sSQL & "Where SailingScehduleID='" & SailingScheduleID.Replace("'", "''") & "' And Continued=1 "
            sSQL = sSQL & " And PortID In  (Select PortID from MotherTranShip Where MotherSailingScheduleID='" & MotherSailingScheduleID.Replace("'", "''") & "' And Continued=1)"

            Dim dta As New DataTable
            dta = ReadTable(sSQL)

            ' Only whether a row exists matters; which shared port matched is not used.
            If dta.Rows.Count > 0 Then
                Return True
            Else
                DisplayMessage(True, "The Feeder Tranship ports invalid (with Mother Vessel),please check again!")
                Return False
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description)
        End Try

    End Function

    Private Sub cboVessel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVessel.SelectedValueChanged

    End Sub
    ' Thêm Hàm Supply Empty Container
    Private Sub smnuSupply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSupply.Click
        On Error GoTo Err
        ' Counts the selected rows only to require a selection. The row that is then used is
        ' CurrentRow, which is the cell-focus row and is not necessarily the selected one.
        Dim NumRow As Integer = dgdContianerOutboundNotify.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If NumRow = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.")
            Exit Sub
        End If
        Dim Row As Integer
        If dgdContianerOutboundNotify.Rows.Count > 0 Then
            Row = dgdContianerOutboundNotify.CurrentRow.Index
        Else
            Exit Sub
        End If
        ' A row whose Editable value is 0 is blocked, so a supply order can only be started from
        ' the booking row marked as editable.
        If dgdContianerOutboundNotify.Item("Editable", Row).Value = 0 Then ' chi booking cuoi cung da duoc kieu foc hoac edit moi cap lenh
            DisplayMessage(True, "This not the Final Edit Booking, You have to select the Final edit Booking")
            Exit Sub
        End If
        ' The booking key goes into the shared gBookingID before the report form opens modelessly
        ' with this form as its owner.
        gBookingID = dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", Row).Value.ToString
        VB6.ShowForm(frmRptSupplyEmptyContainer, 0, Me)
        Exit Sub
' Any runtime error in the handler jumps here and ends it silently, with no message.
Err:
    End Sub

    Private Sub mnuDataSupplyMTCntainer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDataSupplyMTCntainer.Click
        On Error GoTo Err
        Dim Row As Integer
        If dgdContianerOutboundNotify.Rows.Count > 0 Then
            Row = dgdContianerOutboundNotify.CurrentRow.Index
        Else
            Exit Sub
        End If

        ' Unlike smnuSupply_Click, this handler does not check Editable, so any current row can
        ' open the data form.
        gBookingID = dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", Row).Value.ToString
        VB6.ShowForm(frmRptDataSupplyContainerNotify, 0, Me)
        Exit Sub
Err:
    End Sub

    ''' <summary>Report > Booking ALVARA: prints the current booking in the ALVARA workbook.</summary>
    Private Sub BookingALVARAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookingALVARAToolStripMenuItem.Click
        On Error GoTo Err
        ' Exits when the grid has no current row, which also protects the Index read on the next
        ' line.
        If dgdContianerOutboundNotify.CurrentRow Is Nothing Then Exit Sub
        gPrintBookingID = dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", dgdContianerOutboundNotify.CurrentRow.Index).Value.ToString
        VB6.ShowForm(frmPrintBookingALVARA, 0, Me)
        Exit Sub
Err:
        ' Errors here, unlike in the other On Error handlers in this file, are reported through
        ' msgErr.
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub cbosale_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosale.SelectedIndexChanged
        Try
            ' An empty text or a SelectedIndex of -1 means no list item is chosen, so no lookup is
            ' made.
            If cbosale.Text = "" Then
                Exit Sub
            End If
            If cbosale.SelectedIndex = -1 Then
                Exit Sub
            End If
            ' When the typed text maps to no ID, the message is shown but the code goes on. The
            ' query then runs with the empty ID, and txtSaleName keeps its previous text unless a
            ' Sale row matches.
            If FindValueID(cbosale, CStr(cbosale.Text.Trim)) = "" Then MsgBox("Sale Này Không Có trong Cơ Sở Dữ Liệu")

            Dim strSQL As String
            strSQL = "select * from Sale" & " Where " & "Sale_ID=@SaleID"
            Dim tabsale As New DataTable
            Using cnnsale As New SqlConnection(strconnDG)
            cnnsale.Open()
            Dim cmdtype As New SqlCommand(strSQL, cnnsale)
            ' The ID goes in as a parameter, so no quote escaping is needed here, unlike
            ' CheckTranshipPort.
            cmdtype.Parameters.AddWithValue("@SaleID", FindValueID(cbosale, CStr(cbosale.Text.Trim)))
            Dim sdtpNVCT As New SqlDataAdapter(cmdtype)
            sdtpNVCT.Fill(tabsale)
            End Using
            ' Only the first matching Sale row is used; any further rows are ignored.
            If tabsale.Rows.Count > 0 Then
                txtSaleName.Text = tabsale.Rows(0).Item("SaleName").ToString
            Else

            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try


    End Sub

    Private Sub mnuSupplyContainerOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSupplyContainerOrder.Click
        On Error GoTo Err
        Dim Row As Integer
        ' An empty grid ends the handler. ShowfraSplit repeats the same row check and reads the
        ' current row itself.
        If dgdContianerOutboundNotify.Rows.Count > 0 Then
            Row = dgdContianerOutboundNotify.CurrentRow.Index
        Else
            Exit Sub
        End If

        ShowfraSplit()
        Exit Sub
Err:
    End Sub

    Private Sub mnuSupplyContainerOderData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSupplyContainerOderData.Click
        On Error GoTo Err
        Dim Row As Integer
        ' Same flow as mnuSupplyContainerOrder_Click: both menu items open the same split panel.
        If dgdContianerOutboundNotify.Rows.Count > 0 Then
            Row = dgdContianerOutboundNotify.CurrentRow.Index
        Else
            Exit Sub
        End If

        ShowfraSplit()
        Exit Sub
Err:
    End Sub
    ' tim kiem 
    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
    End Sub
    ' ham export ra excel
    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdContianerOutboundNotify.Rows.Count > 0 Then
                ' Menus are disabled while the export runs and turned back on afterwards. The
                ' catch re-enables them too, so a failed export does not leave the menus locked.
                SetMenu(False)
                ExportExecel(dgdContianerOutboundNotify, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            SetMenu(True)
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub chkFirst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFirst.CheckedChanged
        Try
            ' Each date picker can only be edited while its matching checkbox is ticked.
            DTPFirstSend.Enabled = chkFirst.Checked
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub chkSecond_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSecond.CheckedChanged
        Try
            DTPSecondSend.Enabled = chkSecond.Checked
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkThird_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkThird.CheckedChanged
        Try
            DTPThirdSend.Enabled = chkThird.Checked
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub smnuComPany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuComPany.Click
        Try
            ' gSForm and gSCombo are set to this form's name and the target combo's name before
            ' the list dialog opens. ShowDialog blocks until the dialog is closed.
            gSForm = Me.Name
            gSCombo = cboCompany.Name
            Dim frm As New frmListCustomer
            frm.ShowDialog(Me)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub smnuTranship_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuTranship.Click
        Try
            gSForm = Me.Name
            gSCombo = cbotranship.Name
            Dim frm As New frmListPort
            frm.ShowDialog(Me)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cxtsmnuPortUploading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cxtsmnuPortUploading.Click
        Try
            gSForm = Me.Name
            gSCombo = cboPortOfUnLoading.Name
            Dim frm As New frmListPort
            frm.ShowDialog(Me)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cxtsmnuDestination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cxtsmnuDestination.Click
        Try
            gSForm = Me.Name
            gSCombo = cboDestination.Name
            Dim frm As New frmListPort
            frm.ShowDialog(Me)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub dtpBookingDate_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpBookingDate.Leave
        Try
            ' Only sets the form-level dtp flag when focus leaves the booking date picker; nothing
            ' in this handler reads it.
            dtp = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the split-booking panel from the current grid row, then shows it only for users whose
    ''' gDepartment is "SALE", compared without regard to case. Other users get two messages
    ''' instead, the second naming the row's SupplyOrderPlace value.
    ''' </summary>
    Public Sub ShowfraSplit()
        Try
            Dim row As Integer
            If dgdContianerOutboundNotify.RowCount > 0 Then
                row = dgdContianerOutboundNotify.CurrentRow.Index
            Else
                Exit Sub
            End If

            txtRemarksSplit.Text = dgdContianerOutboundNotify.Item("Remarks", row).Value.ToString
            txtNguoiDaiDienNhanConatiner.Text = dgdContianerOutboundNotify.Item("ReceiptContainer", row).Value.ToString
            txtBookingCompany.Text = dgdContianerOutboundNotify.Item("Company", row).Value.ToString
            ' The order company starts out the same as the booking company.
            txtCompanyOrder.Text = txtBookingCompany.Text
            txtBookingReceiptContainer.Text = dgdContianerOutboundNotify.Item("ReceiptContainer", row).Value.ToString

            ' The receiver field is first filled from the grid's ReceiptContainer. If the database
            ' lookup below finds a row, it is overwritten with that row's ReceiptContainer.
            txtNguoiDaiDienNhanConatiner.Text = txtBookingReceiptContainer.Text
            txt20GPBooking.Text = dgdContianerOutboundNotify.Item("GP20", row).Value.ToString
            txt40GPBooking.Text = dgdContianerOutboundNotify.Item("GP40", row).Value.ToString
            txt20RFBooking.Text = dgdContianerOutboundNotify.Item("RF20", row).Value.ToString
            txt40RFBooking.Text = dgdContianerOutboundNotify.Item("RF40", row).Value.ToString
            txt40HCBooking.Text = dgdContianerOutboundNotify.Item("HC40", row).Value.ToString
            txt45HCBooking.Text = dgdContianerOutboundNotify.Item("HC45", row).Value.ToString
            txt40RHBooking.Text = dgdContianerOutboundNotify.Item("RH40", row).Value.ToString

            Dim supplyer As String = dgdContianerOutboundNotify.Item("SupplyOrderPlace", row).Value.ToString.Trim
            ' All seven quantity/type box pairs are disabled first. Only the types the booking
            ' actually has, with a database quantity above 0, are re-enabled below, so the user
            ' cannot order a type that was never booked.
            If UCase(gDepartment) = "SALE" Then
                txtQuanTity20gp.Enabled = False
                txt20GP.Enabled = False

                txtQuanTity40GP.Enabled = False
                TXT40GP.Enabled = False

                txtQuanTity40HC.Enabled = False
                txt40HC.Enabled = False

                txtQuanTity45HC.Enabled = False
                txt45HC.Enabled = False

                txtQuanTity20RF.Enabled = False
                txt20RF.Enabled = False

                txtQuanTity40RF.Enabled = False
                txt40RF.Enabled = False

                txtQuanTity40RH.Enabled = False
                txt40RH.Enabled = False

                txtMainBookingNo.Text = dgdContianerOutboundNotify.Item("BookingNo", row).Value.ToString.Trim
                txtSubBookingNo.Text = txtMainBookingNo.Text
                ' gBookingID is taken from the row's ContainerOutBoundNotifyId before the lookup;
                ' the main and sub booking numbers both start as the row's BookingNo.
                gBookingID = dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", row).Value.ToString.Trim
                Dim sSQL As String = "select ReceiptContainer, CMND, "
                sSQL = sSQL & " GP20=CASE " & " WHEN SoLuong20GP > 0 THEN '20GP' END,"
                sSQL = sSQL & " GP40= CASE WHEN SoLuong40GP > 0 THEN '40GP' END,"
                sSQL = sSQL & " HC40=CASE " & " WHEN SoLuong40HC > 0 THEN '40HC' END,"
                sSQL = sSQL & " HC45= CASE WHEN SoLuong45HC > 0 THEN '45HC' END,"
                sSQL = sSQL & " RF20= CASE WHEN SoLuong20RF > 0 THEN '20RF' END,"
                sSQL = sSQL & " RF40=CASE " & " WHEN SoLuong40RF > 0 THEN '40RF' END,"
                sSQL = sSQL & " RH40= CASE WHEN SoLuong40RH > 0 THEN '40RH' END,"
                sSQL = sSQL & " SoLuong20GP,SoLuong40GP,SoLuong40HC,SoLuong45HC,SoLuong20RF,SoLuong40RF,SoLuong40RH "
                sSQL = sSQL & " from ContainerOutboundNotify "
                ' Looks the booking up by BookingNo rather than by row ID and keeps only rows with
                ' Continued=1. When several rows match, only the first is used below.
                sSQL = sSQL & " Where BookingNo =@BookingNo And Continued=1"

                Using Cnn As New SqlConnection(strconnDG)
                Cnn.Open()
                Dim cmd As New SqlCommand(sSQL, Cnn)
                cmd.Parameters.AddWithValue("@BookingNo", txtMainBookingNo.Text)
                Dim Da As New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                Da.Fill(dt)
                If dt.Rows.Count > 0 Then
                    ' Each positive quantity enables its pair and pre-fills the box with the
                    ' booked amount. For example, SoLuong40HC = 2 enables the 40HC pair and puts 2
                    ' in txtQuanTity40HC. A 0 leaves that pair disabled and its text unchanged.
                    If dt.Rows(0).Item("SoLuong20GP") > 0 Then
                        txtQuanTity20gp.Enabled = True
                        txt20GP.Enabled = True
                        txtQuanTity20gp.Text = dt.Rows(0).Item("SoLuong20GP")
                    End If
                    If dt.Rows(0).Item("SoLuong40GP") > 0 Then
                        txtQuanTity40GP.Enabled = True
                        TXT40GP.Enabled = True
                        txtQuanTity40GP.Text = dt.Rows(0).Item("SoLuong40GP")
                    End If
                    If dt.Rows(0).Item("SoLuong40HC") > 0 Then
                        txtQuanTity40HC.Enabled = True
                        txt40HC.Enabled = True
                        txtQuanTity40HC.Text = dt.Rows(0).Item("SoLuong40HC")
                    End If
                    If dt.Rows(0).Item("SoLuong45HC") > 0 Then
                        txtQuanTity45HC.Enabled = True
                        txt45HC.Enabled = True
                        txtQuanTity45HC.Text = dt.Rows(0).Item("SoLuong45HC")
                    End If
                    If dt.Rows(0).Item("SoLuong20RF") > 0 Then
                        txtQuanTity20RF.Enabled = True
                        txt20RF.Enabled = True
                        txtQuanTity20RF.Text = dt.Rows(0).Item("SoLuong20RF")
                    End If
                    If dt.Rows(0).Item("SoLuong40RF") > 0 Then
                        txtQuanTity40RF.Enabled = True
                        txt40RF.Enabled = True
                        txtQuanTity40RF.Text = dt.Rows(0).Item("SoLuong40RF")
                    End If
                    If dt.Rows(0).Item("SoLuong40RH") > 0 Then
                        txtQuanTity40RH.Enabled = True
                        txt40RH.Enabled = True
                        txtQuanTity40RH.Text = dt.Rows(0).Item("SoLuong40RH")
                    End If

                    txtNguoiDaiDienNhanConatiner.Text = dt.Rows(0).Item("ReceiptContainer").ToString
                    txtCMNDSplit.Text = dt.Rows(0).Item("CMND").ToString
                End If
                End Using

                ' The panel is shown and brought to the front whether or not the booking row was
                ' found in the database.
                fraReportSplitBooking.Visible = True
                fraReportSplitBooking.BringToFront()
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, This shot key is not for you.", "Bạn cần được cấp quyền."))
                DisplayMessage(True, "The Supply Order is supplied by " & Chr(34) & supplyer & Chr(34))

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub mnuSplitSupplyContainerOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSplitSupplyContainerOrder.Click
    End Sub

    ''' <summary>
    ''' Builds a notice when the booking already has rows in [Order], and returns an empty string
    ''' when it has none. If an exception is raised, the message is displayed and the function
    ''' returns Nothing.
    ''' </summary>
    Function checkorder() As String
        Try
            Dim mSoluong, mTong As Integer
            Dim mthongbao As String = ""
            ' The three arrays are parallel: index i names the [Order] sum column, the grid column
            ' and the quantity box for the same container type.
            Dim filed() As String = {"SoLuong45HC", "SoLuong20RF", "SoLuong40RF", "SoLuong20GP", "SoLuong40GP", "SoLuong40HC", "SoLuong40RH"}
            Dim fieldOder() As String = {"HC45", "RF20", "RF40", "GP20", "GP40", "HC40", "RH40"}
            Dim ArrText() As TextBox = {txtQuanTity45HC, txtQuanTity20RF, txtQuanTity40RF, txtQuanTity20gp, txtQuanTity40GP, txtQuanTity40HC, txtQuanTity40RH}

            mSoluong = 0
            Dim sSQL As String = ""
            sSQL = "select  OrderDate,Daidien,CMND, sum(SoLuong45HC) as SoLuong45HC,  sum(SoLuong20RF) as  SoLuong20RF,"
            sSQL = sSQL & "sum(SoLuong40RF) as SoLuong40RF,  sum(SoLuong40RH) as SoLuong40RH,"
            sSQL = sSQL & "sum(SoLuong20GP) as SoLuong20GP,   sum(SoLuong40GP) as  SoLuong40GP, sum(SoLuong40HC) as SoLuong40HC "
            sSQL = sSQL & " From [Order] "
            ' Grouping also by OrderDate, Daidien and CMND can give several rows per booking. Only
            ' the first row's date and sums are used.
            sSQL = sSQL & " Where BookingNo=@BookingNo Group by BookingNo,OrderDate,Daidien,CMND "

            Using Cnn As New SqlConnection(strconnDG)
            Cnn.Open()
            Dim cmd As New SqlCommand(sSQL, Cnn)
            cmd.Parameters.AddWithValue("@BookingNo", txtMainBookingNo.Text.Trim)
            Dim Da As New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            Da.Fill(dt)
            If dt.Rows.Count > 0 Then
                ' The notice shows txtBookingNo's text, while the query uses txtMainBookingNo.
                mthongbao = "Số Booking : " & txtBookingNo.Text & " đã được cấp lệnh vào ngày " & dt.Rows(0).Item("Orderdate").ToString
            End If

            For i = 0 To filed.Length - 1
                If dt.Rows.Count > 0 Then
                    ' mSoluong is only reassigned when a row exists, so with no orders it stays 0
                    ' for every type.
                    mSoluong = dt.Rows(0).Item(filed(i))
                End If
                ' mTong adds up both the ordered sums and the typed amounts over all seven types,
                ' giving one combined count. For example, 3 already ordered 20GP plus 2 typed for
                ' 40HC gives 5. A non-empty box is converted from text by late binding.
                mTong = mTong + mSoluong + IIf(ArrText(i).Text <> "", ArrText(i).Text, 0)
            Next

            If dt.Rows.Count > 0 Then
                ' The total is appended only when earlier orders exist. Typed amounts alone give
                ' no notice.
                mthongbao = mthongbao & " với số lượng : " & mTong
            End If
            checkorder = mthongbao
            End Using

        Catch ex As Exception
            DisplayMessage(True, Err.Description)
        End Try

    End Function
    ''' <summary>
    ''' For each container type, adds the quantity already ordered for this booking in [Order] to
    ''' the amount typed in the split panel. Returns False, after a message box, as soon as that
    ''' total exceeds the count booked in the current grid row's column for the type. Returns True
    ''' when no type exceeds. If an exception is raised, it is displayed and the function returns
    ''' the Boolean default, False.
    ''' </summary>
    Function CheckContainerCount() As Boolean
        Try

            Dim i As Integer
            Dim sQL As String = ""
            Dim mSoluong, sluong As Integer

            sQL = "select   sum(SoLuong45HC) as SoLuong45HC,  sum(SoLuong20RF) as  SoLuong20RF,"
            sQL = sQL & "sum(SoLuong40RF) as SoLuong40RF,"
            sQL = sQL & "sum(SoLuong20GP) as SoLuong20GP,   sum(SoLuong40GP) as  SoLuong40GP, sum(SoLuong40HC) as SoLuong40HC ,  sum(SoLuong40RH) as SoLuong40RH"
            sQL = sQL & " From [Order] "
            ' Grouping only by BookingNo gives at most one row of per-type sums for the booking.
            sQL = sQL & " Where BookingNo=@BookingNo Group by BookingNo"

            Dim filed() As String = {"SoLuong45HC", "SoLuong20RF", "SoLuong40RF", "SoLuong20GP", "SoLuong40GP", "SoLuong40HC", "SoLuong40RH"}
            Dim fieldOder() As String = {"HC45", "RF20", "RF40", "GP20", "GP40", "HC40", "RH40"}
            Dim ArrText() As TextBox = {txtQuanTity45HC, txtQuanTity20RF, txtQuanTity40RF, txtQuanTity20gp, txtQuanTity40GP, txtQuanTity40HC, txtQuanTity40RH}

            Using Cnn As New SqlConnection(strconnDG)
            Cnn.Open()
            Dim cmd As New SqlCommand(sQL, Cnn)
            cmd.Parameters.AddWithValue("@BookingNo", txtMainBookingNo.Text.Trim)
            Dim Da As New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            Da.Fill(dt)
            For i = 0 To filed.Length - 1

                ' slaif is reset to 0 for each type, so with no earlier orders only the typed
                ' amount is counted.
                Dim slaif As Integer = 0
                If dt.Rows.Count > 0 Then
                    slaif = dt.Rows(0).Item(filed(i))
                End If

                mSoluong = slaif + IIf(ArrText(i).Text <> "", ArrText(i).Text, 0)
                ' The booked count comes from the grid's current row, so the panel must still
                ' match that row when this runs.
                sluong = dgdContianerOutboundNotify.Item(fieldOder(i), dgdContianerOutboundNotify.CurrentRow.Index).Value

                ' Equality is allowed. For example, 5 booked 20GP, with 3 already ordered and 2
                ' typed, gives 5, which passes; typing 3 would give 6 and fail.
                If mSoluong > sluong Then
                    MsgBox("The Supply Container is more than Book Container")
                    Return False
                End If
            Next
            End Using


            Return True
        Catch ex As Exception
            DisplayMessage(True, Err.Description)
        End Try
    End Function
End Class

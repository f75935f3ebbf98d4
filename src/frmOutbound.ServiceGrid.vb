' Lists service-client orders in the dgdHBL grid and moves the form between its Normal and Edit
' states. Rows come from ReadDataSet through QueryPort or Button1, are bound to the grid and then
' numbered by InsertAutoNumberToGrid. The Edit menu checks rights and billonline, adds a
' billonline row, sets mStatus to "Edit", disables the grid and fills the tabs through RefreshData
' and the Query* loaders. QueryPort later re-enables the grid and resets vitri. Delete, approve
' and print actions read the key from the grid's ServiceClientID column, and the print actions
' share it through gOutboundID.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports System.Data.SqlClient
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class frmOutbound
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the caption from the status. Any value other than "Normal", "Edit" or "Add" leaves the
    ''' current caption in place.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)

        If mStatus = "Normal" Then
            Me.Text = "Service_Client "

        ElseIf mStatus = "Edit" Then
            Me.Text = "Service_Client -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Service_Client -> Add."
        End If
    End Sub
    ''' <summary>
    ''' Builds the list query with MakeQueryPort, binds its first table to the grid and renumbers
    ''' the rows. If the query fails, the handler shows the error before the binding, so the grid
    ''' keeps its old rows.
    ''' </summary>
    Private Sub QueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_Handler
        Dim Conn As New SqlClient.SqlConnection(strconnDG)
        Dim Rs As New DataSet
        Dim sSQL As String


        ' Only an explicit Nothing takes this branch, because an omitted argument arrives as an
        ' empty string; in that case index is forced to 1.
        If IsNothing(argCriteria) Then
            sSQL = MakeQueryPort("", 1)
        Else
            sSQL = MakeQueryPort(argCriteria, index)
        End If

        Rs = ReadDataSet(sSQL)
        dgdHBL.DataSource = Rs.Tables(0)
        ' The Edit action disables the grid, so reloading the list is what makes it usable again.
        If Not dgdHBL.Enabled Then dgdHBL.Enabled = True
        ' vitri holds the row chosen for editing; a fresh list starts it back at the first row.
        vitri = 0
        Me.Cursor = Cursors.Default


        ' Binding replaces every row, so the numbers must be written again after each load.
        InsertAutoNumberToGrid(dgdHBL)
        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description))

    End Sub
    Private Sub UpdateFrame()
        On Error GoTo Err_Handler

        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Any minimum size set first is overwritten, because the form is then sized to fill the main
    ''' form below its menu and toolbar. Example: with a main form 800 high, a 24-pixel menu and a
    ''' 25-pixel toolbar, Top is 24+25+18 = 67 and Height is 800-10-67 = 723.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo Err_Handler
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        ' Both branches of each IIf give 540, so the minimum height is 540 whether or not the tabs
        ' are shown.
        If (Me.Height < VB.IIf(TabControl1.Visible = True, 540, 540)) Then Me.Height = VB.IIf(TabControl1.Visible = True, 540, 540)
        If Me.Width < 700 Then Me.Width = 700

        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 10

        ' Width was just set to the main form's width less 10, so the narrow branch runs only when
        ' the main form is 620 pixels wide or less. Example for the wide branch: Height 723 with
        ' visible tabs 300 high gives a grid height of 723-60-335 = 328.
        If Me.Width > 610 Then
            dgdHBL.Height = (Me.Height - 60) - VB.IIf(TabControl1.Visible = True, TabControl1.Height + 35, 40)
        Else
            dgdHBL.Height = (Me.Height - 110) - VB.IIf(TabControl1.Visible = True, TabControl1.Height + 5, 40)
        End If

        ' The tab control always sits 40 pixels below the grid's bottom edge, so it follows any
        ' change to the grid height above.
        TabControl1.Top = dgdHBL.Height + dgdHBL.Top + 40
        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub dgdPort_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo Err_Handler
        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub dgdPort_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub


    ''' <summary>
    ''' Loads one visa record, joined to its service-client row and customer, into the visa tab
    ''' controls. The record is picked by the form field mVisaID.
    ''' </summary>
    Private Sub RefreshDataVisa(ByVal index As Integer)
        Dim rsIndex, rsTo, rsOp As PDSAListItemString
        Dim PortData As DataSet
        Dim SQLStr As String
        Try
            PortData = New DataSet
            ' Doubling each quote keeps the id inside the SQL string literal.
            SQLStr = " select * from visa_visa left join visa_serviceclient on visa_serviceClient.serviceclientid=visa_visa.serviceclientid left join customer on customer.customer_id=visa_serviceclient.clientid " & _
           " where visa_visa.VISAID='" & Replace(mVisaID, "'", "''") & "' "
            PortData = ReadDataSet(SQLStr)


            ' With no matching row, every control keeps whatever it showed before.
            If PortData.Tables(0).Rows.Count > 0 Then

                ' ToString turns a DBNull column into an empty string, so a null column clears its
                ' control instead of failing.
                txtsocv.Text = PortData.Tables(0).Rows(0)("socv").ToString
                cboloaicv.Text = PortData.Tables(0).Rows(0)("loaicv").ToString

                txtngaycv.Text = PortData.Tables(0).Rows(0)("ngaycv").ToString
                cbodonviguikhach.Text = PortData.Tables(0).Rows(0)("donviguikhach").ToString
                cboGiatrithithuc.Text = PortData.Tables(0).Rows(0)("giatrithithuc").ToString
                cboNoinhanthithuc.Text = PortData.Tables(0).Rows(0)("noinhanthithuc").ToString
                cbohovaten.Text = PortData.Tables(0).Rows(0)("hovaten").ToString
                txthovatenkhac.Text = PortData.Tables(0).Rows(0)("hotenkhac").ToString
                cbogioitinh.Text = PortData.Tables(0).Rows(0)("gioitinh").ToString
                txtngaysinh.Text = PortData.Tables(0).Rows(0)("ngaysinh").ToString
                txtdungden.Text = PortData.Tables(0).Rows(0)("dungden").ToString
                cbonguoi.Text = PortData.Tables(0).Rows(0)("nguoi").ToString
                txtnoisinh.Text = PortData.Tables(0).Rows(0)("noisinh").ToString
                cboquoctichhiennay.Text = PortData.Tables(0).Rows(0)("quoctichhiennay").ToString
                txtsohochieu.Text = PortData.Tables(0).Rows(0)("sohochieu").ToString
                cboLoaihochieu.Text = PortData.Tables(0).Rows(0)("loaihochieu").ToString

                ' Date pickers take their value from the text. If the text cannot be read as a
                ' date, an error is raised and the Catch skips every field after this one.
                dtpxinNCTu.Text = PortData.Tables(0).Rows(0)("xinNCtu").ToString
                dtpxinNCden.Text = PortData.Tables(0).Rows(0)("xinNCden").ToString
                txtnghenghiep.Text = PortData.Tables(0).Rows(0)("nghenghiep").ToString
                txtnoilamviec.Text = PortData.Tables(0).Rows(0)("noilamviec").ToString
                txtlamviectai.Text = PortData.Tables(0).Rows(0)("lamviectai").ToString
                txtdakiemtra.Text = PortData.Tables(0).Rows(0)("dakiemtra").ToString
                txttinhtrang.Text = PortData.Tables(0).Rows(0)("tinhtrang").ToString
                txtghichucv.Text = PortData.Tables(0).Rows(0)("ghichucv").ToString
                txtlydoroivietnam.Text = PortData.Tables(0).Rows(0)("lydoroivietnam").ToString
                cbodangdinhcutai.Text = PortData.Tables(0).Rows(0)("dangdinhcutai").ToString
                txthotenthannhanoVN.Text = PortData.Tables(0).Rows(0)("hotenthannhanoVietnam").ToString
                txtdiachithannhanoVN.Text = PortData.Tables(0).Rows(0)("diachithannhanoVietnam").ToString
                txtquanhe.Text = PortData.Tables(0).Rows(0)("quanhe").ToString

                txtVisa_So.Text = PortData.Tables(0).Rows(0)("visa_so").ToString
                txtVisa_Kyhieu.Text = PortData.Tables(0).Rows(0)("visa_kyhieu").ToString
                txtVisa_Cogiatritungay.Text = PortData.Tables(0).Rows(0)("visa_cogiatritungay").ToString
                txtVisa_MotNhieulan.Text = PortData.Tables(0).Rows(0)("visa_motnhieulan").ToString
                txtVisa_Hochieu.Text = PortData.Tables(0).Rows(0)("visa_hochieu").ToString
                txtVisa_denngay.Text = PortData.Tables(0).Rows(0)("visa_denngay").ToString
                txtVisa_Ngaycap.Text = PortData.Tables(0).Rows(0)("visa_ngaycap").ToString
                txtVisa_ghichu.Text = PortData.Tables(0).Rows(0)("visa_ghichu").ToString

            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    ''' <summary>
    ''' Loads the order header for mServiceClientID, joined to its service, customer and contract,
    ''' into the header controls. Only the first matching row is read.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        Dim rsIndex, rsTo, rsOp As PDSAListItemString
        Dim PortData As DataSet
        Dim SQLStr As String
        Try
            PortData = New DataSet
            SQLStr = " select * from visa_ServiceClient left join visa_service on visa_serviceClient.serviceid=visa_service.serviceid left join customer on customer.customer_id=visa_serviceclient.clientid " & _
           " left join visa_contract on visa_contract.contractID=visa_serviceClient.contractid where ServiceClientID='" & Replace(mServiceClientID, "'", "''") & "' "
            PortData = ReadDataSet(SQLStr)


            If PortData.Tables(0).Rows.Count > 0 Then
                cbotenCongty.Text = PortData.Tables(0).Rows(0)("company").ToString
                cboloaihinhdichvu.Text = PortData.Tables(0).Rows(0)("servicename").ToString
                ' Both dates share one Try, so a blank or unparseable booking date also skips the
                ' execution date. The pickers then keep their earlier values, and the error is shown.
                Try
                    txtNGAYBOOKING.Value = CDate(PortData.Tables(0).Rows(0)("ngaybooking").ToString)
                    txtNgaythuchien.Value = CDate(PortData.Tables(0).Rows(0)("ngaythuchien").ToString)
                Catch ex As Exception
                    MsgBox(msgErr(Me, Err.Description))
                End Try

                txtghichu.Text = PortData.Tables(0).Rows(0)("ghichu").ToString
                cboContract.Text = PortData.Tables(0).Rows(0)("sohopdong").ToString
                txtNoDebit.Text = PortData.Tables(0).Rows(0)("debitno").ToString

                txtNoCredit.Text = PortData.Tables(0).Rows(0)("Creditno").ToString
                txtref.Text = PortData.Tables(0).Rows(0)("ref").ToString

            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    Private Sub frmListPort_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub

    Private Sub txtPortCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub UpdateOrverWToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error GoTo Err_Handler

        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Fills the given combo with active ports (Continued=1), ordered by name. Port_Code is the
    ''' value column and "name-code" is the display text; for example, port "Port A" with code "P1"
    ''' shows as "Port A-P1". A call with no argument resolves to the other QueryPort overload.
    ''' </summary>
    Sub QueryPort(ByRef combo As Object)
        On Error GoTo Err_Handler
        Dim sub_colname As String = "Port_Code"
        Dim sub_fieldname As String = "Port"
        Dim strSQL As String
        strSQL = "Select Port_Code,Port + '-' + Port_Code as Port From Port where Continued=1 Order By Port "
        loadDataToObject(combo, strSQL, sub_colname, sub_fieldname)
        Exit Sub

Err_Handler:
        MsgBox(msgErr(Me, Err.Description))

    End Sub
    Sub QueryShippingline()

    End Sub
    Private Sub cboService_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' True only when the whole string is one or more decimal digits. "0123" passes, while "",
    ''' "-5", "1.5" and " 7" fail. A Nothing argument makes Regex.IsMatch throw.
    ''' </summary>
    Public Shared Function CheckNumber(ByVal number As String) As Boolean
        Return Regex.IsMatch(number, "^\d+$")
    End Function

    ''' <summary>
    ''' A right-click makes the clicked cell current, so menu actions that read CurrentRow work on
    ''' the row under the pointer. A header row (-1) is skipped, and any error is ignored.
    ''' </summary>
    Private Sub dgdHBL_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdHBL.CellMouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If e.RowIndex >= 0 Then dgdHBL.CurrentCell = dgdHBL.Rows(e.RowIndex).Cells(e.ColumnIndex)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A header click can reorder the rows, so the numbers are written again to match the new
    ''' order.
    ''' </summary>
    Private Sub dgdPort_ColumnHeaderMouseClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdHBL.ColumnHeaderMouseClick
        InsertAutoNumberToGrid(dgdHBL)
    End Sub


    ''' <summary>
    ''' Opens the selected order for editing. It needs Normal status and the View right, and it
    ''' stops if billonline already holds a row for this id, naming that row's userupdate. Otherwise
    ''' it records the edit in billonline before switching the form into Edit state. profit runs at
    ''' the end unless one of the early exits was taken.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem5.Click
        Dim Retval As Boolean
        Dim rsTemp As ADODB.Recordset
        Dim PortData, log As DataSet
        Dim Verify, Checkreuslt As Boolean

        Dim SQLStr As String
        Dim index As Integer = 0
        Dim Retval_approve As Integer
        Try
            PortData = New DataSet
            If dgdHBL.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", 48)
                Exit Sub
            End If


            index = dgdHBL.CurrentRow.Index
            vitri = index
            If index >= 0 Then
                ' And does not short-circuit, so the rights check runs even when the status is not
                ' Normal.
                If mStatus = "Normal" And UserRightForm.UserRight("frmService", "View") Then
                    mServiceClientID = dgdHBL.Item("ServiceClientID", index).Value.ToString


                    ' This lookup compares id with the bare ServiceClientID, while the row added
                    ' below stores the id wrapped in braces.
                    SQLStr = "select * from billonline where id='" & Replace(mServiceClientID, "'", "''") & "'"
                    PortData = ReadDataSet(SQLStr)
                    If PortData.Tables(0).Rows.Count > 0 Then
                        DisplayMessage(True, " Sorry,the proccess requires an access rigth to carry out, User:  " & (PortData.Tables(0).Rows(0)("userupdate").ToString), "", 48)

                        Exit Sub
                    End If

                    rsTemp = New Recordset
                    SQLStr = strCarrierSelect
                    SQLStr = SQLStr & "FROM billonline  "
                    ' The select list comes from strCarrierSelect; the final 1 is ADO's adCmdText,
                    ' so the string runs as SQL text.
                    rsTemp.Open(SQLStr, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)

                    With rsTemp
                        .AddNew()
                        .Fields("editid").Value = uniqueidentifier.NewId()
                        .Fields("id").Value = "{" & mServiceClientID & "}"

                        .Update()
                    End With
                    rsTemp.Close()
                    ' Showing the tabs, enabling OK and disabling the grid keeps the selection
                    ' fixed until QueryPort re-enables the grid.
                    TabControl1.Enabled = True
                    TabControl1.Visible = True
                    mStatus = "Edit"

                    cmdOK.Enabled = True
                    dgdHBL.Enabled = False
                    Call reText(mStatus)
                    ' The order header is loaded first, then the charges of its service, the
                    ' images, debit, credit, tracking, applicant and cash loan lists for the same order.
                    Call RefreshData(index)
                    Call QueryItem()
                    Call QueryHinhanh(0)
                    Call Querythemhinh(0)
                    Call Querydebit(0)
                    Call QueryCredit(0)
                    Call Querytheodoi(0)
                    Call Queryvisa(0)
                    Call QueryCashloan(0)
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                End If
            End If
            profit()
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
            ' rsTemp may still be open if the failure came after it was opened, so it is closed
            ' here.
            CloseRecordset(rsTemp)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one order by the ServiceClientID in the given grid row after a rights check and a
    ''' confirmation that names the company and service. It does not touch the grid, so the caller
    ''' must reload the list.
    ''' </summary>
    Sub DeleteRow(ByVal index As Integer)
        On Error GoTo Err_Handler
        Dim cmd As ADODB.Command
        Dim rsDeleted As New ADODB.Recordset
        Dim rsTemp As ADODB.Recordset
        Dim SQL, Caption, Message As String
        cmd = New ADODB.Command


        If Not UserRightForm.UserRight("frmService", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub

        End If


        Message = "Delete the : " & dgdHBL.Item("company", index).Value.ToString & "/" & dgdHBL.Item("servicename", index).Value.ToString
        ' Any answer other than 1 cancels the delete of this row only.
        If ConfirmMessage(True, Message) <> 1 Then Exit Sub

        cmd.let_ActiveConnection(strconn)
        cmd.CommandText = "delete from visa_serviceclient where ServiceClientID= '" & Replace(dgdHBL.Item("ServiceClientID", index).Value.ToString(), "'", "''") & "' "

        ' The final 1 is adCmdText, so CommandText runs as plain SQL.
        cmd.Execute(, , 1)


        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Deletes each selected row in turn; each one gets its own rights check and confirmation.
    ''' Because DeleteRow never rebinds the grid, the SelectedRows indexes stay valid through the
    ''' loop, and the list is reloaded only once at the end.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim selectedRowCount, i As Integer
        Dim sb As StringBuilder
        Dim sInvoices As String


        If dgdHBL.Rows.Count = 0 Then Exit Sub

        selectedRowCount = dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If selectedRowCount > 0 Then
            sb = New System.Text.StringBuilder

            For i = 0 To selectedRowCount - 1

                DeleteRow(dgdHBL.SelectedRows(i).Index)

            Next

        End If
        QueryPort()
    End Sub

    ''' <summary>
    ''' Lists every order for the service chosen in cboService, oldest update first. FindValueID
    ''' maps the combo text to its id. This bypasses QueryPort, so it neither re-enables the grid
    ''' nor resets vitri.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim PortData As DataSet
        Dim SQLStr As String


        PortData = New DataSet

        SQLStr = " select ServiceClientID,visa_service.ServiceID,visa_serviceclient.clientID,visa_serviceclient.contractID,sohopdong,company,ref,servicename,ngaybooking," & _
        "ngaythuchien,visa_serviceclient.ghichu,visa_serviceclient.UserUpdate ,visa_serviceclient.dateUpdate  from visa_serviceclient left join visa_service on visa_serviceclient.serviceid=visa_service.serviceid left join customer on customer.customer_id=visa_serviceclient.clientid left join visa_contract on visa_contract.contractID=visa_serviceClient.contractid  where visa_service.serviceid ='" & _
        FindValueID(cboService, cboService.Text) & "' order by visa_serviceclient.dateupdate "
        PortData = ReadDataSet(SQLStr)
        dgdHBL.DataSource = PortData.Tables(0)

        InsertAutoNumberToGrid(dgdHBL)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Flips the Approve flag on the debit/credit row that is current in dgddebitGrid, after
    ''' checking the Approve right. The current row is read before the rights check, so a grid with
    ''' no current row fails into the handler first.
    ''' </summary>
    Sub ApproveDebitGrid()

        On Error GoTo Err_Handler
        Dim index As Integer
        Dim rsTemp As New ADODB.Recordset
        Dim v_Approve As Boolean
        Dim SQL As String

        index = dgddebitGrid.CurrentRow.Index

        If Not UserRightForm.UserRight("frmService", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        SQL = "Select * from visa_debitcredit where debitcreditid= '" & Replace(dgddebitGrid.Item("debitcreditID_debit", index).Value.ToString, "'", "''") & "'"


        ' With no matching row, reading Approve fails on an empty recordset and the handler shows
        ' the error.
        rsTemp.Open(SQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
        v_Approve = Not rsTemp.Fields("Approve").Value
        ' Update writes just this one field to the open row; if several rows match, only the first
        ' is flipped.
        rsTemp.Update("Approve", v_Approve)
        rsTemp.Close()

        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description))
        CloseRecordset(rsTemp)
    End Sub
    ''' <summary>
    ''' Same toggle as ApproveDebitGrid, but it applies to the outbound row for the order that is
    ''' current in dgdHBL.
    ''' </summary>
    Sub ApproveIB()

        On Error GoTo Err_Handler
        Dim index As Integer
        Dim rsTemp As New ADODB.Recordset
        Dim v_Approve As Boolean
        Dim SQL As String

        index = dgdHBL.CurrentRow.Index

        If Not UserRightForm.UserRight("frmService", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        SQL = "Select * from outbound where ServiceClientID= '" & Replace(dgdHBL.Item("ServiceClientID", index).Value.ToString, "'", "''") & "'"


        rsTemp.Open(SQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
        v_Approve = Not rsTemp.Fields("Approve").Value
        rsTemp.Update("Approve", v_Approve)
        rsTemp.Close()

        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description))
        CloseRecordset(rsTemp)
    End Sub
    ''' <summary>
    ''' A click on the APPROVE column toggles approval, then reloads the whole list with default
    ''' criteria, which also resets vitri.
    ''' </summary>
    Private Sub dgdHBL_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdHBL.CellContentClick
        If dgdHBL.RowCount = 0 Then Exit Sub
        Dim ColumnIndex, RowIndex As Integer
        Dim index As Integer = dgdHBL.CurrentRow.Index
        On Error GoTo Err_Handler
        ColumnIndex = e.ColumnIndex
        RowIndex = e.RowIndex
        If ColumnIndex < 0 Then Exit Sub

        ' ApproveIB acts on CurrentRow, so the toggle runs only when the clicked row is also the
        ' current row.
        If UCase(dgdHBL.Columns(ColumnIndex).Name) = "APPROVE" And dgdHBL.CurrentCellAddress.Y = RowIndex Then
            ApproveIB()
            QueryPort()
        End If


        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description))

    End Sub

    ''' <summary>
    ''' Export is skipped for an empty grid; ExportXls builds the workbook from the grid itself.
    ''' </summary>
    Private Sub ExportXlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportXlsToolStripMenuItem.Click
        Try
            If dgdHBL.RowCount = 0 Then Exit Sub

            ExportXls.ExportExecel(Me.dgdHBL, Me)

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))

        End Try
    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        QueryCombo()
    End Sub

    ''' <summary>
    ''' Opens the sea bill print form for the current row, sharing its key through gOutboundID. If
    ''' an outbound row exists, its closefile must read "True"; a false or null value stops here.
    ''' When no outbound row exists, the form still opens.
    ''' </summary>
    Private Sub ArriToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)


        On Error GoTo Err_Handler
        Dim dsrp As DataSet
        Dim Sql As String
        If dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        Dim index As Integer
        If dgdHBL.RowCount > 0 Then
            index = dgdHBL.CurrentRow.Index
            gOutboundID = dgdHBL.Item("ServiceClientID", index).Value.ToString
            dsrp = New DataSet
            Sql = "select * from outbound where ServiceClientID='" & Replace(gOutboundID, "'", "''") & "' "
            dsrp = ReadDataSet(Sql)
            If dsrp.Tables(0).Rows.Count > 0 Then
                ' A bit column reads as "True" or "False" through ToString, and a null one as "",
                ' so only a set flag passes.
                If dsrp.Tables(0).Rows(0)("closefile").ToString = "True" Then
                Else
                    DisplayMessage(True, "Lô hàng chưa close.!", "", 48)
                    Exit Sub
                End If
            End If


            ShowForm(frmPrintBillSEAOriginal, 1, Me)

        End If
        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description))


    End Sub

    ''' <summary>
    ''' Same selection and closefile check as the sea handler above, but it opens the air bill print
    ''' form.
    ''' </summary>
    Private Sub DOToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)


        On Error GoTo Err_Handler
        Dim dsrp As DataSet
        Dim Sql As String
        If dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        Dim index As Integer
        If dgdHBL.RowCount > 0 Then
            index = dgdHBL.CurrentRow.Index
            gOutboundID = dgdHBL.Item("ServiceClientID", index).Value.ToString
            dsrp = New DataSet
            Sql = "select * from outbound where ServiceClientID='" & Replace(gOutboundID, "'", "''") & "' "
            dsrp = ReadDataSet(Sql)
            If dsrp.Tables(0).Rows.Count > 0 Then
                If dsrp.Tables(0).Rows(0)("closefile").ToString = "True" Then
                Else
                    DisplayMessage(True, "Lô hàng chưa close.!", "", 48)
                    Exit Sub
                End If
            End If


            ShowForm(frmPrintBillAIROriginal, 1, Me)

        End If
        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description))


    End Sub


End Class

' Manages the visa part of the outbound service form. It opens Add mode for a service-client
' record and proposes its next ref, lists service-client rows for a company, and loads a company's
' contracts. It shows or hides the visa tab by service type, lets the user drag a floating group
' box, and adds, edits, saves and deletes visa rows. Visa editing moves through mStatusVisa: the
' Add or Edit menu sets mStatusVisa and mVisaID and unlocks the fields with hidetext(True).
' cmdOkVisa then writes the row and returns to Normal, reloads the grid with Queryvisa(0) and
' locks the fields again. Most handlers drop any exception in an empty Catch.
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports ADODB
Partial Public Class frmOutbound
    Inherits System.Windows.Forms.Form

    Private Sub InsertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertToolStripMenuItem.Click
        ' Any exception ends the handler without a message; steps already run, such as the switch
        ' of mStatus to "Add", stay in effect.
        Try
            ' Add mode opens only from the Normal state and with the "Add" right on frmService.
            ' QueryCombo runs either way, before QueryItem fills the charge lists that it clears.
            QueryCombo()
            ' And evaluates both operands, so UserRight is called even when mStatus is not
            ' "Normal".
            If mStatus = "Normal" And UserRightForm.UserRight("frmService", "Add") Then
                TabControl1.Enabled = True
                TabControl1.Visible = True
                mServiceClientID = "{00000000-0000-0000-0000-000000000000}"
                cmdOK.Enabled = True
                ' mStatus changes before reText and ReFormat, so both receive the new "Add" state.
                mStatus = "Add"
                reText(mStatus)
                ReFormat()
                Dim ds As New DataSet
                Dim sql As String = "select ref from visa_serviceclient "
                ds = ReadDataSet(sql)
                ' The new ref is the highest numeric ref in visa_serviceclient plus one; refs that
                ' are not whole numbers are passed over. A highest ref of 41 gives ref "42".
                Dim highestRef As Integer = 0
                For Each r As DataRow In ds.Tables(0).Rows
                    Dim n As Integer
                    If Integer.TryParse(r("ref").ToString(), n) AndAlso n > highestRef Then highestRef = n
                Next
                ' With no rows, or no ref that parses as a whole number, highestRef stays 0 and
                ' the proposed ref is "1".
                txtref.Text = CStr(highestRef + 1)
                QueryItem()
                QueryHinhanh(0)
                Querythemhinh(0)
                Querydebit(0)
                QueryCredit(0)
                Querytheodoi(0)
                QueryCashloan(0)
                shownhanvien()
                Queryvisa(0)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills dgdHBL with service-client rows whose customer company equals the text in cboClient,
    ''' oldest update first.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim ds As New DataSet
            ' Single quotes in the company text are doubled, so O'Neil is sent as O''Neil. The
            ' WHERE test on company drops any row whose left join found no customer, because
            ' company is then NULL.
            Dim sql As String = " select ServiceClientID,visa_ServiceClient.ServiceID,visa_ServiceClient.clientID,visa_ServiceClient.contractid,sohopdong,company,ref,servicename,ngaybooking,ngaythuchien,visa_ServiceClient.ghichu,visa_ServiceClient.UserUpdate ,visa_ServiceClient.DateUpdate  from visa_serviceClient left join customer on visa_serviceclient.clientid=customer.customer_id left join visa_service on visa_serviceclient.serviceid=visa_service.serviceid left join visa_contract on visa_contract.contractID=visa_serviceClient.contractid where company ='" & Replace(cboClient.Text, "'", "''") & "' order by visa_ServiceClient.dateupdate "
            ds = ReadDataSet(sql)
            dgdHBL.DataSource = ds.Tables(0)
            ' Numbering is added only after the new table is bound, so it follows the rows just
            ' loaded.
            InsertAutoNumberToGrid(dgdHBL)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboloaihinhdichvu_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboloaihinhdichvu.Leave
        Try


        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboloaihinhdichvu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboloaihinhdichvu.SelectedIndexChanged
        Try


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Leave, SelectedIndexChanged and TextChanged of cbotenCongty run the same contract query.
    ''' Only Leave and SelectedIndexChanged also call shownhanvien.
    ''' </summary>
    Private Sub cbotenCongty_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbotenCongty.Leave
        Try
            Dim valuemember As String
            Dim displaymember As String
            Dim sql As String
            ' The old contract entries are cleared first, so a company with no contracts leaves
            ' cboContract empty.
            cboContract.Items.Clear()
            valuemember = "contractID"
            displaymember = "sohopdong"
            ' FindValueID turns the company text into an ID; the contract list is then filtered on
            ' that ID and ordered by sohopdong.
            sql = "Select  contractID,sohopdong From visa_contract where clientid='" & Replace(FindValueID(cbotenCongty, cbotenCongty.Text), "'", "''") & "' order by sohopdong "
            loadDataToObject(cboContract, sql, valuemember, displaymember)
            shownhanvien()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbotenCongty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbotenCongty.SelectedIndexChanged
        Try
            Dim valuemember As String
            Dim displaymember As String
            Dim sql As String
            cboContract.Items.Clear()
            valuemember = "contractID"
            displaymember = "sohopdong"
            sql = "Select  contractID,sohopdong From visa_contract where clientid='" & Replace(FindValueID(cbotenCongty, cbotenCongty.Text), "'", "''") & "' order by sohopdong "
            loadDataToObject(cboContract, sql, valuemember, displaymember)
            shownhanvien()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboContract.SelectedIndexChanged
        Try


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' TextChanged fires on every keystroke, so the contract query runs once for each character
    ''' typed. The inner Try lets a failed load pass without a message.
    ''' </summary>
    Private Sub cbotenCongty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbotenCongty.TextChanged
        Try
            Dim valuemember As String
            Dim displaymember As String
            Dim sql As String

            cboContract.Items.Clear()
            valuemember = "contractID"
            displaymember = "sohopdong"
            sql = "Select  contractID,sohopdong From visa_contract where clientid='" & Replace(FindValueID(cbotenCongty, cbotenCongty.Text), "'", "''") & "' order by sohopdong "
            Try
                loadDataToObject(cboContract, sql, valuemember, displaymember)
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Value True titles tabvisa "Visa" and shows its controls; False titles it "..." and hides
    ''' them. Only controls placed directly on tabvisa are switched, because the loop walks
    ''' tabvisa.Controls and not nested containers.
    ''' </summary>
    Public Sub EnableControl(ByVal Value As Boolean)
        Dim c As Control
        Try
            Select Case Value
                Case True
                    tabvisa.Text = "Visa"
                Case False
                    tabvisa.Text = "..."
            End Select
            For Each c In tabvisa.Controls
                c.Visible = Value
            Next
        Catch ex As Exception
            ' Unlike most handlers here, a failure in this method is shown to the user.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub
    Private Sub cboloaihinhdichvu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboloaihinhdichvu.TextChanged
        Try
            ' UCase makes the Like test case-insensitive. "Visa gia hạn" contains VISA and shows
            ' the visa controls, while "Passport" hides them.
            If UCase(cboloaihinhdichvu.Text) Like "*VISA*" Then
                EnableControl(True)
            Else
                EnableControl(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    ''' <summary>
    ''' Records where the cursor grabbed GroupBox3, in the box's own coordinates; MouseMove and
    ''' MouseUp measure from this point.
    ''' </summary>
    Private Sub GroupBox3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseDown
        X = e.X
        Y = e.Y
        Mdown = True
    End Sub

    Private Sub GroupBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseMove
        If Mdown = True Then
            ' e.X is relative to the box, so shifting Left by e.X - X keeps the grab point under
            ' the cursor. Grabbed at X = 10 with the mouse now at e.X = 25, Left grows by 15.
            Me.GroupBox3.Left = e.X - X + Me.GroupBox3.Left
            Me.GroupBox3.Top = e.Y - Y + Me.GroupBox3.Top
        End If
    End Sub

    Private Sub GroupBox3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseUp
        ' Applies the last offset and clears Mdown, so later moves without a button press leave
        ' the box in place.
        If Mdown = True Then
            Mdown = False
            Me.GroupBox3.Left = e.X - X + Me.GroupBox3.Left
            Me.GroupBox3.Top = e.Y - Y + Me.GroupBox3.Top
        End If
    End Sub

    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpxinNCden.ValueChanged

    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try


            GroupBox3.Visible = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Try


            GroupBox3.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the visa fields only in Add or Edit state. In every state the handler then returns to
    ''' Normal, locks the fields and reloads the visa grid.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkVisa.Click
        Try
            Dim odReS As New ADODB.Recordset
            Dim sql As String
            Try

                If mStatusVisa = "Add" Or mStatusVisa = "Edit" Then
                    Try
                        ' copyHistory runs before the write, and its failure is ignored, so the
                        ' save still goes ahead.
                        copyHistory("visa_visa", "visaid", mVisaID, "history")
                    Catch ex As Exception

                    End Try

                    sql = "Select * From visa_visa Where visaid='" & Replace(mVisaID, "'", "''") & "'"
                    odReS.Open(sql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                    With odReS
                        ' When no row matches mVisaID, a new row is added with a fresh visaid and
                        ' linked to the current service client through getID(mServiceClientID).
                        ' Otherwise the matched row is overwritten field by field.
                        If .EOF = True Then
                            .AddNew()
                            .Fields("visaid").Value = uniqueidentifier.NewId()
                            .Fields("serviceclientid").Value = getID(mServiceClientID)
                        End If
                        ' FindValueID's result for the chosen name is wrapped in braces before it
                        ' is stored as personid.
                        .Fields("personid").Value = "{" & FindValueID(cbohovaten, cbohovaten.Text) & "}"
                        .Fields("socv").Value = txtsocv.Text
                        .Fields("loaicv").Value = cboloaicv.Text
                        ' ngaycv goes through CDate on the control's value string and is then
                        ' formatted by ddMMMyyyy.
                        .Fields("ngaycv").Value = ddMMMyyyy(CDate(txtngaycv.Value.ToString()))
                        .Fields("donviguikhach").Value = cbodonviguikhach.Text
                        .Fields("giatrithithuc").Value = cboGiatrithithuc.Text
                        .Fields("noinhanthithuc").Value = cboNoinhanthithuc.Text
                        .Fields("hovaten").Value = cbohovaten.Text
                        .Fields("hotenkhac").Value = txthovatenkhac.Text
                        .Fields("gioitinh").Value = cbogioitinh.Text
                        .Fields("ngaysinh").Value = txtngaysinh.Text
                        .Fields("dungden").Value = txtdungden.Text
                        .Fields("nguoi").Value = cbonguoi.Text
                        .Fields("noisinh").Value = txtnoisinh.Text
                        .Fields("quoctichhiennay").Value = cboquoctichhiennay.Text
                        .Fields("sohochieu").Value = txtsohochieu.Text
                        .Fields("loaihochieu").Value = cboLoaihochieu.Text
                        ' Only the date part of each picker is kept for the requested period.
                        .Fields("xinnctu").Value = ddMMMyyyy(dtpxinNCTu.Value.Date)
                        .Fields("xinncden").Value = ddMMMyyyy(dtpxinNCden.Value.Date)
                        .Fields("nghenghiep").Value = txtnghenghiep.Text
                        .Fields("noilamviec").Value = txtnoilamviec.Text
                        .Fields("lamviectai").Value = txtlamviectai.Text
                        .Fields("dakiemtra").Value = txtdakiemtra.Text
                        .Fields("tinhtrang").Value = txttinhtrang.Text
                        .Fields("ghichucv").Value = txtghichucv.Text
                        .Fields("lydoroivietnam").Value = txtlydoroivietnam.Text
                        .Fields("dangdinhcutai").Value = cbodangdinhcutai.Text
                        .Fields("hotenthannhanovietnam").Value = txthotenthannhanoVN.Text
                        .Fields("diachithannhanovietnam").Value = txtdiachithannhanoVN.Text
                        .Fields("quanhe").Value = txtquanhe.Text
                        .Fields("visa_so").Value = txtVisa_So.Text
                        .Fields("visa_kyhieu").Value = txtVisa_Kyhieu.Text
                        .Fields("visa_cogiatritungay").Value = txtVisa_Cogiatritungay.Text
                        .Fields("visa_motnhieulan").Value = txtVisa_MotNhieulan.Text
                        .Fields("visa_hochieu").Value = txtVisa_Hochieu.Text
                        .Fields("visa_denngay").Value = txtVisa_denngay.Text
                        .Fields("visa_NGAYCAP").Value = txtVisa_Ngaycap.Text
                        .Fields("visa_ghichu").Value = txtVisa_ghichu.Text
                        ' Nothing reaches the database until Update; any exception above skips it,
                        ' and the Catch closes the recordset.
                        .Update()
                    End With
                    odReS.Close()
                End If
                mStatusVisa = "Normal"
                cmdOkVisa.Enabled = False
                ' The cancel handler sets the same Normal state and locks the fields again, which
                ' repeats what the lines above do.
                cmdcancelvisa_Click(sender, e)
                Queryvisa(0)
                hidetext(False)
            Catch ex As Exception
                ' On failure the message is shown and the steps after Update are skipped, so
                ' mStatusVisa stays Add or Edit and the user can press OK again.
                MsgBox(msgErr(Me, Err.Description))
                CloseRecordset(odReS)
            End Try
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' b True unlocks the visa entry fields for Add or Edit; save and cancel pass False. Only
    ''' Enabled changes, so the values in the fields stay as they are.
    ''' </summary>
    Public Sub hidetext(ByVal b As Boolean)
        Try
            txtsocv.Enabled = b
            txtngaycv.Enabled = b
            cbodonviguikhach.Enabled = b
            cboGiatrithithuc.Enabled = b
            cboNoinhanthithuc.Enabled = b
            cbohovaten.Enabled = b
            txthovatenkhac.Enabled = b
            cbogioitinh.Enabled = b
            txtngaysinh.Enabled = b
            txtdungden.Enabled = b
            cbonguoi.Enabled = b
            txtnoisinh.Enabled = b
            cboquoctichhiennay.Enabled = b
            txtsohochieu.Enabled = b
            cboLoaihochieu.Enabled = b
            dtpxinNCTu.Enabled = b
            dtpxinNCden.Enabled = b
            txtnghenghiep.Enabled = b
            txtnoilamviec.Enabled = b
            txtdakiemtra.Enabled = b
            txttinhtrang.Enabled = b
            txtghichucv.Enabled = b
            txtlydoroivietnam.Enabled = b
            cbodangdinhcutai.Enabled = b
            txthotenthannhanoVN.Enabled = b
            txtdiachithannhanoVN.Enabled = b
            txtquanhe.Enabled = b
            txtVisa_So.Enabled = b
            txtVisa_Kyhieu.Enabled = b
            txtVisa_Cogiatritungay.Enabled = b
            txtVisa_MotNhieulan.Enabled = b
            txtVisa_Hochieu.Enabled = b
            txtVisa_denngay.Enabled = b
            txtVisa_Ngaycap.Enabled = b
            txtVisa_ghichu.Enabled = b
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Leaves Add or Edit without writing anything. The field values stay on screen but are locked.
    ''' </summary>
    Private Sub cmdcancelvisa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdcancelvisa.Click
        Try
            Try
                mStatusVisa = "Normal"
                cmdOkVisa.Enabled = False
                hidetext(False)
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The fields are not cleared here, so the new visa starts from whatever values are showing.
    ''' </summary>
    Private Sub AddToolStripMenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem6.Click
        Try
            Try
                ' The rights message also appears when the visa state is not Normal, for example
                ' while an edit is still open, even if the user holds the Add right.
                If mStatusVisa = "Normal" And UserRightForm.UserRight("frmService", "Add") Then
                    cmdOkVisa.Enabled = True
                    mVisaID = "{00000000-0000-0000-0000-000000000000}"
                    mStatusVisa = "Add"
                    hidetext(True)
                Else
                    ' gLang "E" selects the English text; any other value gives the Vietnamese
                    ' one.
                    DisplayMessage(True, CStr(IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền.")), "", 48)
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub EditToolStripMenuItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem8.Click
        Try
            If DataGridView1.RowCount = 0 Then
                DisplayMessage(True, CStr(IIf(gLang = "E", "No Data", "Không có Dữ Liệu")), "", 48)
                Exit Sub
            End If
            Dim ri As Integer
            ' vitri keeps the edited row index for later use.
            ri = DataGridView1.CurrentRow.Index
            vitri = ri
            If ri >= 0 Then
                If mStatusVisa = "Normal" And UserRightForm.UserRight("frmService", "Edit") Then
                    cmdOkVisa.Enabled = True
                    ' Taking mVisaID from the grid's visaID column makes the next save find and
                    ' update that row, not add a new one.
                    mVisaID = DataGridView1.Item("visaID", ri).Value.ToString()
                    mStatusVisa = "Edit"
                    ' RefreshDataVisa fills the fields from the chosen row before they are
                    ' unlocked.
                    RefreshDataVisa(ri)
                    hidetext(True)
                Else
                    DisplayMessage(True, CStr(IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền.")), "", 48)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub DeleteToolStripMenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem6.Click
        Try
            Dim numRowChoose As Integer
            If DataGridView1.Rows.Count = 0 Then Exit Sub
            ' Only fully selected rows count, so a row that only holds the current cell is not
            ' deleted.
            numRowChoose = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If numRowChoose = 0 Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
                Exit Sub
            End If
            If numRowChoose > 0 Then
                Dim sb As New System.Text.StringBuilder
                For i As Integer = 0 To numRowChoose - 1
                    ' Each selected row's index is passed on in turn; Queryvisa(0) afterwards
                    ' reloads the grid from the database.
                    Deleterowvisa(DataGridView1.SelectedRows(i).Index)
                Next
            End If
            Queryvisa(0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboNoinhanthithuc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNoinhanthithuc.SelectedIndexChanged
        Try


        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtngaypsPhi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try


        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtunitdebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtunitdebit.TextChanged

    End Sub

    Private Sub txtpricenotaxcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpricenotaxcredit.TextChanged

    End Sub

    Private Sub txtpricetaxcredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpricetaxcredit.TextChanged

    End Sub

    Private Sub ViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewToolStripMenuItem.Click
        Try
            Dim ri As Integer
            Dim sql As String

            Try
                ' Opens the file named in the current dgdHinh row's File_path with the application
                ' Windows associates with it.
                ri = dgdHinh.CurrentRow.Index
                If ri >= 0 Then
                    Dim PathAndFile As String = dgdHinh.Item("File_path", ri).Value.ToString()
                    Try
                        ' The path is wrapped in double quotes so that paths with spaces reach
                        ' Process.Start as one name.
                        System.Diagnostics.Process.Start("""" & PathAndFile & """")
                    Catch
                        MessageBox.Show("No application is set up for this file. Please go to option settings and choose an editor for this file.", "No Default Application")
                    End Try
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PrintFormGiaHạnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintFormGiaHạnToolStripMenuItem.Click
        Try


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the period line of the letter form from each selected visa row, then shows GroupBox6.
    ''' </summary>
    Private Sub PrintFormCôngVănToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintFormCôngVănToolStripMenuItem.Click
        Try
            Dim numRowChoose As Integer
            Dim i As Integer
            Dim ds As New DataSet
            Dim sql As String
            If DataGridView1.Rows.Count = 0 Then Exit Sub
            numRowChoose = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If numRowChoose > 0 Then
                Dim sb As New System.Text.StringBuilder
                For i = 0 To numRowChoose - 1
                    sql = "select * from visa_visa where visaID='" & Replace(DataGridView1.Item("visaID", DataGridView1.SelectedRows(i).Index).Value.ToString(), "'", "''") & "' "
                    ds = ReadDataSet(sql)
                    If ds.Tables(0).Rows.Count > 0 Then
                        Dim strArr() As String
                        ' noinhanthithuc is split on "-" and its second part is used, so "A-B"
                        ' gives "B từ ngày …". A value with no "-" makes strArr(1) throw; the
                        ' empty Catch then skips GroupBox6.
                        strArr = ds.Tables(0).Rows(0)("noinhanthithuc").ToString().Split("-"c)
                        ' Each selected row overwrites txtrow1, so only the text from the last row
                        ' in the loop remains.
                        txtrow1.Text = strArr(1) & " từ ngày " & CDate(ds.Tables(0).Rows(0)("xinnctu").ToString()).ToString("dd/MM/yyyy") & " đến ngày " & CDate(ds.Tables(0).Rows(0)("xinncden").ToString()).ToString("dd/MM/yyyy")

                    End If
                Next
            End If
            GroupBox6.Visible = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ExportXMLFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportXMLFileToolStripMenuItem.Click
        Try


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Looks up pic records whose surname equals the typed name and fills the passport and personal
    ''' fields from the first row returned.
    ''' </summary>
    Private Sub cbohovaten_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbohovaten.Leave
        Try

            Dim ds As New DataSet
            Dim sql As String
            ' There is no ORDER BY, so when several people share a surname, which one fills the
            ' form is up to the database.
            sql = "select * from pic left join customer on customer.customer_id=pic.customer_id where surname='" & Replace(cbohovaten.Text, "'", "''") & "' "
            ds = ReadDataSet(sql)
            ' With no match the fields keep their current values and no message appears.
            If ds.Tables(0).Rows.Count > 0 Then
                txtsohochieu.Text = ds.Tables(0).Rows(0)("passportno").ToString()
                txthovatenkhac.Text = ds.Tables(0).Rows(0)("givename").ToString()
                cbogioitinh.Text = ds.Tables(0).Rows(0)("sex").ToString()
                txtngaysinh.Text = ds.Tables(0).Rows(0)("dateofbirth").ToString()
                txtnoisinh.Text = ds.Tables(0).Rows(0)("RegisteredDomicile").ToString()
                cboquoctichhiennay.Text = ds.Tables(0).Rows(0)("nationality").ToString()
                txtnoilamviec.Text = ds.Tables(0).Rows(0)("company").ToString()
                ' The passport expiry date is only shown in a message, not written to any field.
                DisplayMessage(True, "Date of Expiry(Passport) : " & ds.Tables(0).Rows(0)("dateofexpiry").ToString(), "", 48)
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class

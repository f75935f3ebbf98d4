Imports System.Data.SqlClient
Imports System.Data
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6


Partial Public Class frmCourierDocumnet
    Inherits System.Windows.Forms.Form

    Private Sub TextBox1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        Try
            Try
                txtAmountdebit.Text = CDbl(TextBox1.Text) + CDbl(txtPhiAdmin.Text) + CDbl(txtVATdebit.Text) + CDbl(txtphuphiDebit.Text)

            Catch ex As Exception
                txtAmountdebit.Text = 0
            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            Try
                txtphanTramPhuphiDebit_TextChanged(sender, e)
                txtphanTramPhiAdmin_TextChanged(sender, e)
                txtPhanTramVATDebit_TextChanged(sender, e)


                Try
                    txtAmountdebit.Text = CDbl(TextBox1.Text) + CDbl(txtPhiAdmin.Text) + CDbl(txtVATdebit.Text) + CDbl(txtphuphiDebit.Text)

                Catch ex As Exception
                    txtAmountdebit.Text = 0
                End Try
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCuocphicredit_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCuocphicredit.Leave
        Try
            Try
                txtAmountcredit.Text = CDbl(txtCuocphicredit.Text) + CDbl(txtVATcredit.Text) + CDbl(txtphuphiCredit.Text)
            Catch ex As Exception
                txtAmountcredit.Text = 0
            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCuocphicredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCuocphicredit.TextChanged


    End Sub
    Sub reText(ByVal mStatus As String)
        Select Case mStatus
            Case "Normal"
                Text = "Courier Document   F2: Search  F3: Add  F4: Edit  F5: Cancel  Enter: Ok"
            Case "Edit"
                Text = "Courier Document   F2: Search  F3: Add  F4: Edit  F5: Cancel  Enter: Ok   -> Edit."
            Case "Add"
                Text = "Courier Document   F2: Search  F3: Add  F4: Edit  F5: Cancel  Enter: Ok   -> Add."
        End Select
    End Sub
    ''' <summary>
    ''' Menu
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo L0
        txtngayPs.Enabled = argVisible
        cbokhachhang.Enabled = argVisible
        cbokhachhangVAT.Enabled = argVisible

        txtmatacvuHAWB.Enabled = argVisible
        TXTmaWB.Enabled = argVisible

        txtnhacungcap.Enabled = argVisible
        cboloaihang.Enabled = argVisible
        txtnoidi.Enabled = argVisible
        txtnoiden.Enabled = argVisible

        txtsokien.Enabled = argVisible
        txtmathang.Enabled = argVisible
        txttrongluongcan.Enabled = argVisible
        txttrongluongdo.Enabled = argVisible

        txtCBM.Enabled = argVisible
        txtngaynhan.Enabled = argVisible
        txtgionhan.Enabled = argVisible
        txtnguoinhan.Enabled = argVisible
        txtghichu.Enabled = argVisible
        GroupBox1.Enabled = argVisible

        GroupBox2.Enabled = argVisible


        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub


    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        Try


            If mStatus = "Normal" And UserRight("frmCourierDocumnet", "Add") Then
                DataGridView1.Enabled = False
                Button1.Enabled = True

                mStatus = "Add"
                reText(mStatus)
                SetMenu(True)

                mCourierID = "{00000000-0000-0000-0000-000000000000}"
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub Query(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim sql As String
        Dim ocn As New SqlConnection(strconnDG)
        Dim oda As SqlDataAdapter
        Dim dts As New DataSet
        Dim ocm As SqlCommand
        If IsNothing(argCriteria) Then
            sql = MakeQuery("", 1)
        Else
            sql = MakeQuery(argCriteria, index)
        End If
        ocn.Open()
        ocm = New SqlCommand(sql, ocn)
        oda = New SqlDataAdapter(ocm)
        Cursor = Cursors.WaitCursor
        oda.Fill(dts, "ChargeList")
        ocn.Dispose()
        oTable = dts.Tables(0)
        DataGridView1.DataSource = dts.Tables("ChargeList")
        If Not DataGridView1.Enabled Then
            DataGridView1.Enabled = True
        End If
        Cursor = Cursors.Default
        If DataGridView1.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)
        End If
        If location > 0 And location < DataGridView1.Rows.Count And DataGridView1.Rows.Count > 0 Then
            DataGridView1.Rows(location).Selected = True
            DataGridView1.CurrentCell = DataGridView1.Rows(location).Cells(2)
        End If

        InsertAutoNumberToGrid(DataGridView1)
        Exit Sub
L0:
        ocn.Dispose()
        Cursor = Cursors.Default
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Function MakeQuery(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        ' Make the SQL statement
        Dim sql As String
        sql = "select courierdocument.*, customer.company as khachhang,c.company as khachhangvat "
        sql = sql & "  From courierDocument left join customer on courierdocument.khachhangid =customer.customer_id left join customer as c on  courierdocument.khachhangvatid =c.customer_id "
        sql = sql & " where courierdocument.continued=1 "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            sql = sql & argCriteria
        End If
        sql = sql & " order by convert(datetime,ngayps) "
        Return sql

L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return sql
    End Function

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Try

            If DataGridView1.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim index As Integer = DataGridView1.CurrentRow.Index
            If index >= 0 Then
                If mStatus = "Normal" And UserRight("frmCourierDocumnet", "Edit") Then
                    SetMenu(True)
                    mCourierID = DataGridView1.Item("courierID", index).Value.ToString
                    mStatus = "Edit"
                    reText(mStatus)
                    RefreshData(index)
                    Button1.Enabled = (mStatus = "Edit")
                Else
                    DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", 48)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub RefreshData(ByVal index As Integer)
        Try
            Dim ds As New DataSet
            Dim sql As String = " select * from courierdocument where courierID='" & Replace(mCourierID, "'", "''") & "' and continued=1"
            ds = ReadDataSet(sql)
            cbokhachhang.Text = FindIDValue(cbokhachhang, ds.Tables(0).Rows(0).Item("khachhangid").ToString)
            cbokhachhangVAT.Text = FindIDValue(cbokhachhangVAT, ds.Tables(0).Rows(0).Item("khachhangvatid").ToString)

            txtngayPs.Text = ds.Tables(0).Rows(0).Item("ngayps").ToString
            txtmatacvuHAWB.Text = ds.Tables(0).Rows(0).Item("hawb").ToString
            TXTmaWB.Text = ds.Tables(0).Rows(0).Item("mawb").ToString
            txtnhacungcap.Text = ds.Tables(0).Rows(0).Item("nhacungcap").ToString
            cboloaihang.Text = ds.Tables(0).Rows(0).Item("loaihang").ToString
            cbomahang.Text = ds.Tables(0).Rows(0).Item("mahang").ToString
            txtnoidi.Text = ds.Tables(0).Rows(0).Item("noidi").ToString
            txtnoiden.Text = ds.Tables(0).Rows(0).Item("noiden").ToString
            txtsokien.Text = ds.Tables(0).Rows(0).Item("sokien").ToString
            txttrongluongcan.Text = ds.Tables(0).Rows(0).Item("trongluongcan").ToString
            txttrongluongdo.Text = ds.Tables(0).Rows(0).Item("trongluongdo").ToString
            txtCBM.Text = ds.Tables(0).Rows(0).Item("cbm").ToString
            txtmathang.Text = ds.Tables(0).Rows(0).Item("mathang").ToString
            txtngaynhan.Text = ds.Tables(0).Rows(0).Item("ngaynhan").ToString
            txtgionhan.Text = ds.Tables(0).Rows(0).Item("gionhan").ToString
            txtETD.Text = ds.Tables(0).Rows(0).Item("etd").ToString

            txtnguoinhan.Text = ds.Tables(0).Rows(0).Item("nguoinhan").ToString
            txtghichu.Text = ds.Tables(0).Rows(0).Item("ghichu").ToString
            cboPricedebit.Text = ds.Tables(0).Rows(0).Item("othersdebit").ToString
            txtzonedebit.Text = ds.Tables(0).Rows(0).Item("zonedebit").ToString
            Try
                chkManualDebit.Checked = CBool(ds.Tables(0).Rows(0).Item("ManualDebit").ToString)
            Catch ex As Exception

            End Try

            TextBox1.Text = ds.Tables(0).Rows(0).Item("CuocDebit").ToString
            txtphanTramPhuphiDebit.Text = ds.Tables(0).Rows(0).Item("phuPhiPhantramDebit").ToString
            txtphuphiDebit.Text = ds.Tables(0).Rows(0).Item("phuPhiDebit").ToString
            txtphanTramPhiAdmin.Text = ds.Tables(0).Rows(0).Item("AdminPhanTramDebit").ToString
            txtPhiAdmin.Text = ds.Tables(0).Rows(0).Item("AdminDebit").ToString
            txtPhanTramVATDebit.Text = ds.Tables(0).Rows(0).Item("vatPhanTramDebit").ToString
            txtVATdebit.Text = ds.Tables(0).Rows(0).Item("vATDebit").ToString
            txtAmountdebit.Text = ds.Tables(0).Rows(0).Item("Amountdebit").ToString


            cbopriceCredit.Text = ds.Tables(0).Rows(0).Item("othersCredit").ToString
            txtzoneCredit.Text = ds.Tables(0).Rows(0).Item("zoneCredit").ToString
            Try
                chkManualCredit.Checked = CBool(ds.Tables(0).Rows(0).Item("ManualCredit").ToString)
            Catch ex As Exception

            End Try
            txtCuocphicredit.Text = ds.Tables(0).Rows(0).Item("cuocCredit").ToString
            txtphanTramPhuphiCredit.Text = ds.Tables(0).Rows(0).Item("phuphiPhantramCredit").ToString
            txtphuphiCredit.Text = ds.Tables(0).Rows(0).Item("phuPhiCredit").ToString
            txtPhanTramVATCredit.Text = ds.Tables(0).Rows(0).Item("vatphanTramCredit").ToString
            txtVATcredit.Text = ds.Tables(0).Rows(0).Item("vatCredit").ToString
            txtAmountcredit.Text = ds.Tables(0).Rows(0).Item("AmountCredit").ToString

            '---Other Tab
            txtcur.Text = ds.Tables(0).Rows(0).Item("CUR").ToString
            txttilecom.Text = ds.Tables(0).Rows(0).Item("tlcom").ToString
            txtcom.Text = ds.Tables(0).Rows(0).Item("com").ToString
            txtprofit.Text = ds.Tables(0).Rows(0).Item("profit").ToString
            cboSale.Text = ds.Tables(0).Rows(0).Item("salename").ToString
            Try
                chkclose.Checked = CBool(ds.Tables(0).Rows(0).Item("close").ToString)
            Catch ex As Exception

            End Try

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
            mStatus = "Normal"
            reText(mStatus)
            SetMenu(False)
        End Try

    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Try


            If DataGridView1.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim NumOfRows As Integer = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If NumOfRows > 0 Then
                Dim arrayOfFields As New System.Text.StringBuilder
                For i As Integer = 0 To NumOfRows - 1
                    DeleteRow(DataGridView1.SelectedRows(i).Index())
                Next
            End If
            Query()


        Catch ex As Exception

        End Try
    End Sub
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo L0
        Dim rs As New ADODB.Recordset
        Dim cmd As New ADODB.Command


        If Not IsNothing(DataGridView1.Item("Approve", index)) Then
            If CBool(DataGridView1.Item("Approve", index).Value) Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If

        If Not IsNothing(DataGridView1.Item("Editable", index)) Then
            If Not DataGridView1.Item("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If
        If Not UserRight("frmCourierDocumnet", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        Dim str As String = "Delete the : " & DataGridView1.Item("hawb", index).Value.ToString
        If ConfirmMessage(True, str) = System.Windows.Forms.DialogResult.OK Then

            cmd.let_ActiveConnection(strconn)
            cmd.CommandText = "delete from courierdocument where courierid= '" & Replace(DataGridView1.Item("courierid", index).Value.ToString, "'", "''") & "' "
            cmd.Execute(, , ADODB.CommandTypeEnum.adCmdText)

        End If
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click


        Try


        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            Try
                gNameForm = Name
                VB6.ShowForm(frmFilter, 1, Me)
                If frmFilter.strQuery <> "Cancel" Then ' Nhan nut Cancel trong form filter. Xem nhu su kien cancel luoncd.
                    mFilter = frmFilter.strQuery
                    Query("  " & mFilter)
                End If

            Catch ex As Exception
                MsgBox(msgErr(Me, ex.Message, ""))
            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DebitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebitToolStripMenuItem.Click
        On Error GoTo L0

        Dim n As Integer = 0

        n = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)


        Exit Sub

L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim i As Integer = 0
        Try
            Dim ds As New DataSet

            Dim str As String = "select courierdocument.*, customer.company as khachhang,c.company as khachhangvat from courierDocument left join customer on courierdocument.khachhangid =customer.customer_id left join customer as c on  courierdocument.khachhangvatid =c.customer_id where KHACHHANGID='" & Replace(FindValueID(cbokhachhangDebit, cbokhachhangDebit.Text), "'", "''") & "' AND convert(datetime,ngayps) between '" & CDate(TextBox2.Text).Date.ToString("yyyyMMdd") & "' and '" & CDate(TextBox3.Text).Date.ToString("yyyyMMdd") & "' order by convert(datetime,ngayps) "
            ds = ReadDataSet(str)
            DataGridView1.DataSource = ds.Tables(0)


        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Try

            If TextBox2.Text = "" Or TextBox3.Text = "" Then
                Exit Sub
            End If
            If chkDebitnote.Checked Then

                gCourierCusID = FindValueID(cbokhachhangDebit, cbokhachhangDebit.Text)

                VB6.ShowForm(frmPrintDebitCourier, 1, Me)
            Else

                gCourierCusID = FindValueID(cbokhachhangDebit, cbokhachhangDebit.Text)

                VB6.ShowForm(frmPrintBangkeCourier, 1, Me)
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Try


            TextBox2.Text = DateTimePicker3.Value.Date
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try


            TextBox3.Text = DateTimePicker4.Value.Date
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmCourierDocumnet_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick


    End Sub

    Private Sub GroupBox3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try


            X = e.X
            Y = e.Y
            Mdown = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GroupBox3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub GroupBox3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub


    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim i As Integer = 0
        Try


            Try

                gCourierCusID = FindValueID(cbokhachhangcredit, cbokhachhangcredit.Text)

                VB6.ShowForm(frmPrintCreditCourier, 1, Me)

            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Try
            GroupBox3.Visible = False

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GroupBox3_Enter_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter
        Try

        Catch ex As Exception

        End Try
    End Sub

End Class

Imports System.Resources
Imports System.Text

Imports System.Data.SqlClient
Imports ADODB
Imports System.Threading.Thread
Imports System.Data.Sql
Imports System.Type
Imports Microsoft.Office.Interop.Excel
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frmOutbound
    Inherits System.Windows.Forms.Form

#Region "CONTROL HBL, MBL"
    Private Sub DebitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandler
        If Me.dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If dgdHBL.RowCount > 0 Then

            Dim rowIndex As Integer

            rowIndex = dgdHBL.CurrentRow.Index
            gOutboundID = dgdHBL.Item("ServiceClientID", rowIndex).Value.ToString
            Dim ds As DataSet
            ds = New DataSet
            Dim strquery As String = "select * from outbound where ServiceClientID='" & Replace(gOutboundID, "'", "''") & "' "
            ds = ReadDataSet(strquery)
            If ds.Tables(0).Rows.Count > 0 Then

                If ds.Tables(0).Rows(0)("closefile").ToString = "True" Then

                    ShowForm(frmBillCargomanifest, 1, Me)
                Else
                    General.DisplayMessage(True, "Lô hàng chưa close.!", , MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
        Else
            Exit Sub
        End If

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim rowIndex As Integer
        If Me.dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If dgdHBL.RowCount > 0 Then
            rowIndex = dgdHBL.CurrentRow.Index
            gServiceClientID = dgdHBL.Item("ServiceClientID", rowIndex).Value.ToString
            gServiceClientCusID = FindValueID(cboCusDebitIn, cboCusDebitIn.Text)
            gServiceID = dgdHBL.Item("ServiceID", rowIndex).Value.ToString

            If CHKUSd.Checked = False Then
                ShowForm(frmReportdebitOutUSD, 1, Me)
            Else : ShowForm(frmReportDebitOutNguyente, 1, Me)
            End If
        End If
        Exit Sub
    End Sub

    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        GroupBox4.Visible = False
    End Sub

    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter

    End Sub
    Private Sub DebitToolStripMenuItem_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub DebitToolStripMenuItem_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub DebitToolStripMenuItem_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub
    Private Sub GroupBox4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox4.MouseDown
        X = e.X
        Y = e.Y
        Mdown = True
    End Sub

    Private Sub GroupBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox4.MouseMove
        If Mdown Then
            GroupBox4.Left = e.X - X + GroupBox4.Left
            GroupBox4.Top = e.Y - Y + GroupBox4.Top
        End If
    End Sub

    Private Sub GroupBox4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox4.MouseUp
        If Mdown Then
            Mdown = False
            GroupBox4.Left = e.X - X + GroupBox4.Left
            GroupBox4.Top = e.Y - Y + GroupBox4.Top
        End If
    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim rowIndex As Integer
        If Me.dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If dgdHBL.RowCount > 0 Then
            rowIndex = dgdHBL.CurrentRow.Index
            gServiceClientID = dgdHBL.Item("ServiceClientID", rowIndex).Value.ToString
            gServiceClientCusID = FindValueID(cboCusCreditIn, cboCusCreditIn.Text)

            ShowForm(frmReportCreditOut, 1, Me)

        End If
        Exit Sub

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        GroupBox5.Visible = False

    End Sub
    Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

    End Sub
    Private Sub GroupBox5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox5.MouseDown
        X = e.X
        Y = e.Y
        Mdown = True
    End Sub

    Private Sub GroupBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox5.MouseMove
        If Mdown Then
            GroupBox5.Left = e.X - X + GroupBox5.Left
            GroupBox5.Top = e.Y - Y + GroupBox5.Top
        End If
    End Sub

    Private Sub GroupBox5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox5.MouseUp
        If Mdown Then
            Mdown = False
            GroupBox5.Left = e.X - X + GroupBox5.Left
            GroupBox5.Top = e.Y - Y + GroupBox5.Top
        End If
    End Sub

    Private Sub CreditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditToolStripMenuItem.Click
        On Error GoTo ErrHandler
        If Me.dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim Code As String
        Dim company As String
        cboCusDebitIn.Items.Clear()
        If dgdHBL.RowCount > 0 Then

            Dim rowIndex As Integer

            rowIndex = dgdHBL.CurrentRow.Index
            gOutboundID = dgdHBL.Item("ServiceClientID", rowIndex).Value.ToString
            Code = "Customer_ID"
            company = "company"

            Dim strQuery As String = "Select Customer_ID,company from visa_debitcredit left join customer on visa_debitcredit.clientID=customer.customer_id left join visa_serviceclient on visa_serviceclient.serviceclientid=visa_debitcredit.serviceclientid where visa_serviceclient.serviceclientid='" & Replace(gOutboundID, "'", "''") & "'  and debitcredit='Debit' "
            loadDataToObjectNoClear(cboCusDebitIn, strQuery, Code, company)
            Me.dtpfromdebit.Value = CType(dgdHBL.Item("ngaybooking", rowIndex).Value.ToString, Date)
            Me.dtptoDebit.Value = CType(dgdHBL.Item("ngaythuchien", rowIndex).Value.ToString, Date)
        End If
        GroupBox4.Visible = True
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub TabPage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CreditToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditToolStripMenuItem1.Click
        On Error GoTo ErrHandler
        If Me.dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim Code As String
        Dim company As String
        cboCusCreditIn.Items.Clear()
        If dgdHBL.RowCount > 0 Then

            Dim rowIndex As Integer

            rowIndex = dgdHBL.CurrentRow.Index
            gOutboundID = dgdHBL.Item("ServiceClientID", rowIndex).Value.ToString
            Dim ds As DataSet
            ds = New DataSet
            Dim strCloseQuery As String = "select * from outbound where ServiceClientID='" & Replace(gOutboundID, "'", "''") & "' "
            ds = ReadDataSet(strCloseQuery)
            If ds.Tables(0).Rows.Count > 0 Then

                If ds.Tables(0).Rows(0)("closefile").ToString = "True" Then

                Else
                    General.DisplayMessage(True, "Lô hàng chưa close.!", , MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
            Code = "CustomerID"
            company = "company"

            Dim strQuery As String = "Select CustomerID,company from outboundfreight left join customer on outboundfreight.CustomerID=customer.customer_id where outboundid='" & Replace(gOutboundID, "'", "''") & "'  and debitcredit='Credit' "
            loadDataToObjectNoClear(cboCusCreditIn, strQuery, Code, company)
        End If
        GroupBox5.Visible = True
        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description))


    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Try
            gNameForm = Me.Name
            ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                QueryShipper("  " & mFilter, 1)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub


    Private Function MakeQueryShipper(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler
        MakeQueryShipper = " select visa_serviceclient.ServiceClientID,visa_serviceclient.ServiceID,visa_serviceclient.clientID,visa_serviceclient.contractID,sohopdong,Ref,company,servicename,ngaybooking,ngaythuchien,visa_serviceclient.ghichu,visa_serviceclient.UserUpdate ,visa_serviceclient.DateUpdate,visa_visa.sohochieu as [Passport No.],socv as [Số CV]"
        MakeQueryShipper = MakeQueryShipper & " FROM visa_serviceclient left join visa_service on visa_serviceclient.serviceid=visa_service.serviceid left join customer on customer.customer_id=visa_serviceclient.clientid left join visa_contract on visa_contract.contractID=visa_serviceClient.contractid " & " left join visa_visa on visa_visa.serviceclientid= visa_serviceclient.serviceclientid"
        MakeQueryShipper = MakeQueryShipper & "  where continued=1 "
        MakeQueryShipper = MakeQueryShipper & "  "
        If IsNothing(argCriteria) = False And argCriteria.Trim <> "" Then MakeQueryShipper = MakeQueryShipper & argCriteria
        MakeQueryShipper = MakeQueryShipper & "order by visa_serviceclient.dateupdate desc "
        Exit Function

ErrHandler:
        General.DisplayMessage(True, Err.Description, , MsgBoxStyle.Exclamation)

    End Function

    Sub QueryShipper(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_Renamed
        Dim DB As SqlConnection = New SqlConnection(strconnDG)
        Dim ds As DataSet = New DataSet
        Dim strQuery As String
        If IsNothing(argCriteria) = True Then
            strQuery = MakeQueryShipper()
            index = 1
        Else
            strQuery = MakeQueryShipper(argCriteria, index)
        End If
        ds = ReadDataSet(strQuery)
        Me.dgdHBL.DataSource = ds.Tables(0)
        vitri = 0
        If vitri >= 0 And vitri <= Me.dgdHBL.Rows.Count And Me.dgdHBL.Rows.Count > 0 Then
            Me.dgdHBL.Rows(vitri).Selected = True
        End If
        InsertAutoNumberToGrid(dgdHBL)
        Exit Sub

Err_Renamed:
        General.DisplayMessage(True, Err.Description, , MsgBoxStyle.Exclamation)
    End Sub

    Private Sub BillToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrHandler
        If Me.dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If dgdHBL.RowCount > 0 Then

            Dim rowIndex As Integer

            rowIndex = dgdHBL.CurrentRow.Index
            gOutboundID = dgdHBL.Item("ServiceClientID", rowIndex).Value.ToString
            ShowForm(frmBillDALBEREN, 1, Me)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub BillContructionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandler
        If Me.dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If dgdHBL.RowCount > 0 Then

            Dim rowIndex As Integer

            rowIndex = dgdHBL.CurrentRow.Index
            gOutboundID = dgdHBL.Item("ServiceClientID", rowIndex).Value.ToString
            Dim ds As DataSet
            ds = New DataSet
            Dim strquery As String = "select * from outbound where ServiceClientID='" & Replace(gOutboundID, "'", "''") & "' "
            ds = ReadDataSet(strquery)
            If ds.Tables(0).Rows.Count > 0 Then

                If ds.Tables(0).Rows(0)("closefile").ToString = "True" Then

                Else
                    General.DisplayMessage(True, "Lô hàng chưa close.!", , MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
            ShowForm(frmBillInstruction, 1, Me)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub BillUnitedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandler
        If Me.dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If dgdHBL.RowCount > 0 Then

            Dim rowIndex As Integer

            rowIndex = dgdHBL.CurrentRow.Index
            gOutboundID = dgdHBL.Item("ServiceClientID", rowIndex).Value.ToString
            ShowForm(frmBillUnited, 1, Me)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub BillLORLALIXToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandler
        If Me.dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If dgdHBL.RowCount > 0 Then

            Dim rowIndex As Integer

            rowIndex = dgdHBL.CurrentRow.Index
            gOutboundID = dgdHBL.Item("ServiceClientID", rowIndex).Value.ToString
            ShowForm(frmBillLORLALIX, 1, Me)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandler

        ShowForm(frmJOBOut, 0, Me)

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub BillZirconToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandler
        If Me.dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If dgdHBL.RowCount > 0 Then

            Dim rowIndex As Integer

            rowIndex = dgdHBL.CurrentRow.Index
            gOutboundID = dgdHBL.Item("ServiceClientID", rowIndex).Value.ToString
            ShowForm(frmBillZircon, 1, Me)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

#End Region
#Region "DEBIT OUT"


#End Region

    Private Sub GroupBox12_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboItemsDebit1_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboItemsdebit3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboItemsdebit4_Leave(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub
    Private Sub cboItemsdebit4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboItemsdebit5_Leave(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub cboItemsdebit5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboItemsdebit6_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboItemsdebit6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboItemsdebit7_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboItemsdebit7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboItemsdebit8_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboItemsdebit8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboItemsdebit9_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboItemsdebit9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboItemsdebit10_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub QueryHinhanh(Optional ByVal location As Integer = 0)

        Try
            Dim ds As DataSet
            ds = New DataSet
            Dim strQuery As String
            strQuery = "Select path as [File_path] from dalnorel_hinh inner join visa_serviceclient on visa_serviceclient.ServiceClientID=dalnorel_hinh.blob_id where visa_serviceclient.ServiceClientID= '" + Replace(mServiceClientID, "'", "''") + "'  "
            ds = ReadDataSet(strQuery)
            dgdHinh.DataSource = (ds.Tables(0))
            Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdHinh)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Public Sub Querythemhinh(Optional ByVal location As Integer = 0)

        Try
            Dim ds As DataSet
            ds = New DataSet
            Dim strQuery As String
            strQuery = "Select hinhid,blob_id,path "
            strQuery += " From dalnorel_hinh "
            strQuery = strQuery + "Where  blob_id='" & Replace(mServiceClientID, "'", "''") & "'  "
            ds = ReadDataSet(strQuery)

            dgdThemhinh.DataSource = (ds.Tables(0))
            Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdThemhinh)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub
    Private Sub ThToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThToolStripMenuItem.Click
        Try
            If mStatusHinh = "Normal" Then

                mHinhID = "{00000000-0000-0000-0000-000000000000}"
                mStatusHinh = "Add"
                cmdOKHinh.Enabled = True
                cmdCancelHinh.Enabled = True
                ButtonX1.Enabled = True

            Else
                General.DisplayMessage(True, "Sorry, the proccess requires an access rigth to carry out.", , MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub XóaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XóaToolStripMenuItem1.Click
        If Me.dgdThemhinh.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Me.dgdThemhinh.Rows.GetRowCount(DataGridViewElementStates.Selected) > 0 Then
            Dim sb As New Text.StringBuilder
            Dim row As Integer = 0
            Dim i As Integer
            For i = 0 To Me.dgdThemhinh.Rows.GetRowCount(DataGridViewElementStates.Selected) - 1
                DeleteRowHinh(Me.dgdThemhinh.SelectedRows(i).Index)

                row = 1
            Next
            Querythemhinh()
            QueryHinhanh()
        End If
    End Sub
    Sub DeleteRowHinh(ByVal index As Integer)
        On Error GoTo ErrHandler
        Dim adcmd As New Command
        Dim adoRes As New Recordset
        Dim strMsg As String
        strMsg = "Bạn muốn xóa hình : " & Me.dgdThemhinh.Item("path", index).Value.ToString
        If General.ConfirmMessage(True, strMsg) = MsgBoxResult.Ok Then
            With adcmd
                .ActiveConnection = strconn
                .CommandText = "delete from dalnorel_hinh where hinhID= '" & Replace(dgdThemhinh.Item("hinhid", index).Value.ToString, "'", "''") & "' "
                .Execute()
            End With
        End If
        Exit Sub
ErrHandler:
        General.DisplayMessage(True, msgErr(Me, Err.Description))
    End Sub
    Private Sub cmdOKHinh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKHinh.Click

        Dim adoRes As New Recordset
        Dim adoRes1 As New Recordset
        Try
            Dim ds As New DataSet
            Dim strQuery As String
            Dim position As Integer = 0


            If dgdThemhinh.RowCount > 0 Then
                position = dgdThemhinh.CurrentRow.Index
            End If
            Dim chuoi As String = "0"
            strQuery = strCarrierSelect
            strQuery = strQuery & "FROM [option] "
            strQuery = strQuery & "WHERE frmName = 'frm' and OptionCode='PicturePath' And Continued=1 "
            adoRes1.Open(strQuery, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

            With adoRes1

                If Not .EOF Then
                    chuoi = .Fields("optionvalue").Value
                End If

            End With
            adoRes1.Close()
            Dim s As String() = chuoi.Split(New Char() {";"c})
            chuoi = s(0)

            If mStatusHinh = "Add" Then

                strQuery = "Select * From dalnorel_hinh Where hinhID='" & Replace(mHinhID, "'", "''") & "'"
                adoRes.Open(strQuery, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                With adoRes
                    If .EOF Then
                        .AddNew()
                        .Fields("hinhid").Value = uniqueidentifier.NewId()
                    End If
                    mHinhID = .Fields("hinhID").Value.ToString
                    .Fields("blob_id").Value = getID(Me.mServiceClientID)
                    .Fields("path").Value = (chuoi & Me.cboduongdan.Text)
                    .Update()
                End With
                adoRes.Close()
                Querythemhinh(position)
                QueryHinhanh()
                dgdThemhinh.Enabled = True
                cmdOKHinh.Enabled = False
                ButtonX1.Enabled = False
                mStatusHinh = "Normal"
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
            CloseRecordset(adoRes1)
            CloseRecordset(adoRes)
        End Try
    End Sub

    Private Sub cmdCancelHinh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelHinh.Click

        mStatusHinh = "Normal"
        dgdThemhinh.Enabled = True
        ButtonX1.Enabled = False
        cmdOKHinh.Enabled = False
    End Sub

    Private Sub dgdHinh_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdHinh.CellContentClick
        Try

        Catch ex As Exception
            General.DisplayMessage(True, "Xin kiểm tra lại Server.", , MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class

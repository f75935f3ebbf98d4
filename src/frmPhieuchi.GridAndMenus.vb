Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports System.Data
Imports System.Data.SqlClient
Imports System
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frmPhieuchi
    Inherits System.Windows.Forms.Form

    Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrorCancel
        Dim mRec As New ADODB.Recordset, mCMD As New ADODB.Command, mQuery As String
        Dim mSelect As String, mEOF As Boolean
        Dim Answer As Integer, mStr As String
        mQuery = "Select * from Phieuchi WHERE Phieuchiid = '" & Replace(dgdTaxInvoice.Item("Phieuchiid", index).Value.ToString, "'", "''") & "' And UserId='DBO' "
        mRec.Open(mQuery, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        mEOF = mRec.EOF
        mRec.Close()
        If Not mEOF Then
            DisplayMessage(True, "Sorry, Số phiếu chi này không thể xóa, xin liên hệ Admin.", , vbExclamation)
            Exit Sub
        End If
        If Not IsNothing(dgdTaxInvoice.Item("Approve", index)) Then
            If CType(dgdTaxInvoice.Item("Approve", index).Value, Boolean) = True Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , vbExclamation)
                Exit Sub
            End If
        End If
        If Not IsNothing(dgdTaxInvoice.Item("Editable", index)) Then
            If Not dgdTaxInvoice.Item("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , vbExclamation)
                Exit Sub
            End If
        End If
        If Not UserRightForm.UserRight("smnuother", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , vbExclamation)
            Exit Sub
        End If
        mStr = "Xóa số phiếu thu : " & dgdTaxInvoice.Item("soPhieuchi", index).Value.ToString
        If ConfirmMessage(True, mStr) <> DialogResult.OK Then
            Exit Sub
        End If
        With mCMD
            .let_ActiveConnection(strconn)
            .CommandText = "delete from Phieuchi " & "where Phieuchiid= '" & Replace(dgdTaxInvoice.Item("Phieuchiid", index).Value.ToString, "'", "''") & "' "
            .Execute(, , CommandTypeEnum.adCmdText)
        End With
        Exit Sub
ErrorCancel:
        DisplayMessage(True, Err.Description, , vbExclamation)
    End Sub
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
    End Sub
    Sub reText(ByVal mStatus As String)
        Select Case mStatus
            Case "Normal"
                Me.Text = "Phiếu chi "
            Case "Edit"
                Me.Text = "Phiếu chi -> Edit."
            Case "Add"
                Me.Text = "Phiếu chi -> Add."
        End Select
    End Sub
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Sub QueryShipper(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorCancel
        Dim oConnect As New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet(), strSQL As String
        If IsNothing(argCriteria) Then strSQL = Me.MakeQueryShipper(, 1) Else strSQL = MakeQueryShipper(argCriteria, index)
        Dim oCommand As New SqlClient.SqlCommand(strSQL, oConnect)
        Dim oAdapter As New SqlClient.SqlDataAdapter(oCommand)
        Dim usTotal As Double, vnTotal As Double
        Me.Cursor = Cursors.WaitCursor
        oConnect.Open()
        oAdapter.Fill(ds, "ShipperList")
        oConnect.Close()
        oTable = ds.Tables(0)
        dgdTaxInvoice.DataSource = ds.Tables("ShipperList")
        If dgdTaxInvoice.Enabled = False Then dgdTaxInvoice.Enabled = True
        Me.Cursor = Cursors.Default
        If dgdTaxInvoice.RowCount = 0 Then DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), , vbExclamation)
        Dim i As Integer
        Call InsertAutoNumberToGrid(dgdTaxInvoice)
        If dgdTaxInvoice.RowCount > 0 Then
            For i = 0 To dgdTaxInvoice.RowCount - 1
                If UCase(dgdTaxInvoice.Item("currency", i).Value.ToString) = "VND" Then
                    vnTotal = vnTotal + dgdTaxInvoice.Item("sotien", i).Value
                ElseIf UCase(dgdTaxInvoice.Item("currency", i).Value.ToString) = "USD" Then
                    usTotal = usTotal + dgdTaxInvoice.Item("sotien", i).Value
                End If
            Next
        End If
        ToolStripStatusLabel1.Text = "Total : " & FormatNumber(vnTotal.ToString, 2)
        ToolStripStatusLabel2.Text = "VND"
        ToolStripStatusLabel3.Text = "                     "
        ToolStripStatusLabel4.Text = "Total : " & FormatNumber(usTotal.ToString, 2)
        ToolStripStatusLabel5.Text = "USD"
        Exit Sub
ErrorCancel:
        Me.Cursor = Cursors.Default
        oConnect.Close()
        DisplayMessage(True, Err.Description, , vbExclamation)
    End Sub

    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrorCancel
        MenuStrip.Enabled = argVisible
        RefreshToolStripMenuItem.Enabled = True
        Exit Sub
ErrorCancel:
        DisplayMessage(True, Err.Description, , vbExclamation)
    End Sub

    Private Sub UpdateFrame()
        On Error GoTo ErrorCancel
        Exit Sub
ErrorCancel:
        DisplayMessage(True, Err.Description, , vbExclamation)
    End Sub

    Private Sub ReFormat()
        On Error GoTo ErrorCancel
        If WindowState = FormWindowState.Minimized Then Exit Sub
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8
        dgdTaxInvoice.Width = Me.Width - 20
        If Me.Width > 610 Then
            dgdTaxInvoice.Height = Me.Height - 100 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 35, 40)
        Else
            dgdTaxInvoice.Height = Me.Height - 130 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 5, 40)
        End If
        fraUpdate.Top = dgdTaxInvoice.Height + dgdTaxInvoice.Top
        txtShipper.Width = Me.Width - 300
        cmdFind.Left = txtShipper.Left + txtShipper.Width + 10
        txtShipper.Width = Me.Width - 297
        Exit Sub
ErrorCancel:
        DisplayMessage(True, Err.Description, , vbExclamation)
    End Sub
    Private Sub dgdShipper_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdTaxInvoice.CellContentClick
        On Error GoTo ErrorCancel
        If dgdTaxInvoice.RowCount = 0 Then Exit Sub
        Dim mCol As Integer, mCheck As Integer = dgdTaxInvoice.CurrentRow.Index
        Dim mRow As Integer
        mCol = e.ColumnIndex
        mRow = e.RowIndex
        If mCol < 0 Then Exit Sub
        If dgdTaxInvoice.Columns(mCol).Name = "Approve" And dgdTaxInvoice.CurrentCellAddress.Y = mCheck Then
            ApproveShipper()
            QueryShipper(mFilter, , mCheck)
        End If
        Exit Sub
ErrorCancel:
        DisplayMessage(True, Err.Description, , vbExclamation)
    End Sub
    Private Sub dgdShipper_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdTaxInvoice.CellContentDoubleClick
    End Sub
    Private Sub dgdShipper_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdTaxInvoice.ColumnHeaderMouseClick
        On Error GoTo ErrorCancel
        Call InsertAutoNumberToGrid(dgdTaxInvoice)
        Exit Sub
ErrorCancel:
        DisplayMessage(True, Err.Description, , vbExclamation)
    End Sub
    Private Sub dgdShipper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdTaxInvoice.KeyDown
        Dim index As Integer = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            If index > 0 Then
                Dim sb As New Text.StringBuilder
                For i As Integer = 0 To index - 1
                    DeleteRow(dgdTaxInvoice.SelectedRows(i).Index)
                Next
            End If
            QueryShipper(" " & mFilter)
        End If
    End Sub

    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        If cboFind.FindStringExact(cboFind.Text) = -1 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = CType(cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub
    Private Sub RefreshData(ByVal index As Integer)
        Dim ds As DataSet
        Try
            txtSophieuchi.Text = dgdTaxInvoice.Item("soPhieuchi", index).Value.ToString
            txtTKNo.Text = dgdTaxInvoice.Item("tkno", index).Value.ToString
            txtTKco.Text = dgdTaxInvoice.Item("tkco", index).Value.ToString
            dtpDate.Value = dgdTaxInvoice.Item("ngay", index).Value.ToString
            cboCustomer.Text = Module_CSCL.FindIDValue(cboCustomer, dgdTaxInvoice.Item("Customer_ID", index).Value.ToString)
            txtAddress.Text = dgdTaxInvoice.Item("address", index).Value.ToString
            txtTax.Text = dgdTaxInvoice.Item("taxcode", index).Value.ToString
            txtnoidungthu.Text = dgdTaxInvoice.Item("noidung", index).Value.ToString
            cbomethodpayment.Text = dgdTaxInvoice.Item("methodpayment", index).Value.ToString
            txtNguoinoptien.Text = dgdTaxInvoice.Item("nguoinoptien", index).Value.ToString
            txtChungtu.Text = dgdTaxInvoice.Item("chungtu", index).Value.ToString
            txtsotien.Text = dgdTaxInvoice.Item("sotien", index).Value.ToString
            txtmblcarrier.Text = dgdTaxInvoice.Item("mblcarrier", index).Value.ToString
            txtsohd.Text = dgdTaxInvoice.Item("sohd", index).Value.ToString
            cboCurrency.Text = dgdTaxInvoice.Item("currency", index).Value.ToString
            cbobillnumber.Text = dgdTaxInvoice.Item("billno", index).Value.ToString
            cboBank.Text = dgdTaxInvoice.Item("bank", index).Value.ToString
            txtthoihanhoantamung.Text = dgdTaxInvoice.Item("thoihanhoantamung", index).Value.ToString
            txtngaydi.Text = dgdTaxInvoice.Item("ngaydi", index).Value.ToString
            txtngayve.Text = dgdTaxInvoice.Item("ngayve", index).Value.ToString
            cboloai.Text = dgdTaxInvoice.Item("loai", index).Value.ToString
            o1.Text = ""
            o2.Text = ""
            o3.Text = ""
            o4.Text = ""
            o5.Text = ""
            o6.Text = ""
            o7.Text = ""
            o8.Text = ""
            o9.Text = ""
            o10.Text = ""
            o11.Text = ""
            o12.Text = ""
            ds = New DataSet()
            Dim sql As String = " select * from phieuchi where phieuchiid='" & Replace(mPhieuchiId, "'", "''") & "' and continued=1"
            ds = ReadDataSet(sql)
            If ds.Tables(0).Rows.Count > 0 Then
                Try
                    Try
                        o1.Text = ds.Tables(0).Rows(0).Item("olc").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        o2.Text = ds.Tables(0).Rows(0).Item("ofc").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        o3.Text = ds.Tables(0).Rows(0).Item("ozb").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        o4.Text = ds.Tables(0).Rows(0).Item("ifc").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        o5.Text = ds.Tables(0).Rows(0).Item("ilc").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        o6.Text = ds.Tables(0).Rows(0).Item("icb").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        o7.Text = ds.Tables(0).Rows(0).Item("cld").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        o8.Text = ds.Tables(0).Rows(0).Item("tk").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        o9.Text = ds.Tables(0).Rows(0).Item("ndc").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        o10.Text = ds.Tables(0).Rows(0).Item("ydc").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        o11.Text = ds.Tables(0).Rows(0).Item("nomi").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        o12.Text = ds.Tables(0).Rows(0).Item("sale").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        oRef.Text = ds.Tables(0).Rows(0).Item("ref").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        txtvesselVoy.Text = ds.Tables(0).Rows(0).Item("vesselvoy").ToString
                    Catch ex As Exception

                    End Try
                Catch ex As Exception

                End Try

            End If

        Catch ex As Exception
            DisplayMessage(True, Err.Description, , vbExclamation)
        End Try

    End Sub

    Private Sub frmListShipper_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
    End Sub

    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click

    End Sub

    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try

            If dgdTaxInvoice.RowCount > 0 Then
                SetMenu(False)
                ExportXls.ExportExecel(dgdTaxInvoice, Me)
                SetMenu(True)
            End If
            Exit Sub
        Catch ex As Exception
            SetMenu(True)
            MsgBox(msgErr(Me, ex.Message))
        End Try

    End Sub

    Private Sub smnutaxinvoivedetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtShipper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtShipper.KeyDown
        Try
            If e.KeyCode = 13 Then
                cmdFind.PerformClick()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        On Error GoTo ErrorCancel
        If mStatus = "Normal" And UserRightForm.UserRight("smnuother", "Add") Then
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            mPhieuchiId = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
            txtSophieuchi.Text = ""
            txtTKco.Text = "1111"
            txtTKNo.Text = ""
            dtpDate.Value = getdate()
            txtChungtu.Text = ""

            txtnoidungthu.Text = ""
            cboCustomer.Text = ""
            txtAddress.Text = ""
            cbomethodpayment.Text = ""
            txtTax.Text = ""
            txtNguoinoptien.Text = ""
            txtsotien.Text = ""
            cboCurrency.Text = ""
            txttienchu.Text = ""
            txtTigia.Text = "1"
            txtSophieuchi.Text = ""
            Querybank()

        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , vbExclamation)
        End If
        Exit Sub
ErrorCancel:
        DisplayMessage(True, Err.Description, , vbExclamation)
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            gNameForm = Me.Name
            Support.ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery = "Cancel" Then Exit Sub
            mFilter = frmFilter.strQuery
            QueryShipper("  " & mFilter)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        On Error GoTo ErrorCancel
        Me.Close()
        Exit Sub
ErrorCancel:
        DisplayMessage(True, Err.Description, , vbExclamation)
    End Sub

    Private Sub ChangeDetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDetailToolStripMenuItem.Click
        On Error GoTo ErrorCancel
        If dgdTaxInvoice.RowCount = 0 Then Exit Sub
        Dim IsApprove As Boolean, IsEditable As Boolean
        Dim mIndex As Integer, RowIndex As Integer = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If RowIndex = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , vbExclamation)
            Exit Sub
        End If
        mIndex = dgdTaxInvoice.CurrentRow.Index
        If mIndex < 0 Then Exit Sub
        IsApprove = dgdTaxInvoice.Item("Approve", mIndex).Value
        IsEditable = dgdTaxInvoice.Item("Editable", mIndex).Value
        If mStatus = "Normal" And IsApprove = False And IsEditable = True And UserRightForm.UserRight("smnuother", "Edit") Then
            dgdTaxInvoice.Height = 306
            dgdTaxInvoice.Enabled = False
            fraUpdate.Visible = True

            ReFormat()
            SetMenu(False)
            mPhieuchiId = dgdTaxInvoice.Item("Phieuchiid", mIndex).Value.ToString
            mStatus = "Edit"
            reText(mStatus)
            RefreshData(mIndex)
        Else
            DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), , vbExclamation)
        End If
        Querybank()
        Exit Sub
ErrorCancel:
        DisplayMessage(True, Err.Description, , vbExclamation)
    End Sub

    Private Sub DelateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelateToolStripMenuItem.Click
        Dim mRowIndex As Integer = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If mRowIndex = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , vbExclamation)
            Exit Sub
        End If
        Dim columnNumber As Integer = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If columnNumber > 0 Then
            Dim sb As New Text.StringBuilder()
            For i As Integer = 0 To columnNumber - 1
                DeleteRow(dgdTaxInvoice.SelectedRows(i).Index)
            Next
        End If
        QueryShipper(" " & mFilter)
    End Sub

    Private Sub cboCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomer.SelectedIndexChanged
        Dim addr, taxCode As String
        Dim idd As String
        idd = FindValueID(cboCustomer, cboCustomer.Text)
        Dim ds As DataSet
        ds = New DataSet()
        Dim sql As String = "select * from Customer where Customer_id='" & Replace(idd, "'", "''") & "' and continued=1 "
        ds = ReadDataSet(sql)
        If ds.Tables(0).Rows.Count > 0 Then
            addr = ds.Tables(0).Rows(0).Item("Address").ToString
            taxCode = ds.Tables(0).Rows(0).Item("TaxCode").ToString

        End If
        txtAddress.Text = addr
        txtTax.Text = taxCode

    End Sub
    Private Sub txtVAT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Kiểm tra ký tự nhập vào có phải là chữ số
        If e.KeyChar.ToString = "." Or e.KeyChar.ToString = "1" Or e.KeyChar.ToString = "2" Or e.KeyChar.ToString = "3" Or e.KeyChar.ToString = "4" Or e.KeyChar.ToString = "5" Or e.KeyChar.ToString = "6" Or e.KeyChar.ToString = "7" Or e.KeyChar.ToString = "8" Or e.KeyChar.ToString = "9" Or e.KeyChar.ToString = "0" Or e.KeyChar.ToString = Chr(8) Then Exit Sub

        e.KeyChar = Chr(48)
    End Sub

End Class

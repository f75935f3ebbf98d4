Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class frmHandlingOutbound_new
    Inherits System.Windows.Forms.Form

    Private Sub ReFormat()
        On Error GoTo ErrorHandler

        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 10

        If Me.Width > 610 Then
            dgdPort.Height = Me.Height - 60 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 35, 40)
            dgdNumber.Height = Me.Height - 60 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 35, 40)

        Else
            dgdNumber.Height = Me.Height - 110 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 5, 40)
            dgdPort.Height = Me.Height - 110 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 5, 40)
        End If

        fraUpdate.Top = dgdPort.Height + dgdPort.Top

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub dgdPort_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        On Error GoTo ErrorHandler
        InsertAutoNumberToGrid(dgdPort)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrorHandler

        cbobillmaster.Text = dgdPort.Item("blh_no", index).Value.ToString()
        cboagencyname.Text = dgdPort.Item("agencyname", index).Value.ToString()
        txtUnit.Text = dgdPort.Item("unit", index).Value.ToString()
        txtQuantity.Text = dgdPort.Item("quantity", index).Value.ToString()
        txtNo.Text = dgdPort.Item("no", index).Value.ToString()
        txtngay.Text = dgdPort.Item("ngay", index).Value.ToString()
        txtPriceDebitTruocthue.Text = dgdPort.Item("pricedebittruocthue", index).Value.ToString()
        txtTaxPricedebit.Text = dgdPort.Item("taxpricedebit", index).Value.ToString()
        txtPrice.Text = dgdPort.Item("pricedebit", index).Value.ToString()
        txtPriceCreditTruocThue.Text = dgdPort.Item("pricecredittruocthue", index).Value.ToString()
        txtTaxPriceCredit.Text = dgdPort.Item("taxpricecredit", index).Value.ToString()
        txtpricecredit.Text = dgdPort.Item("pricecredit", index).Value.ToString()

        cbocurr.Text = dgdPort.Item("currency", index).Value.ToString()
        cbocharge.Text = dgdPort.Item("charge_code", index).Value.ToString()

        txtDate.Text = dgdPort.Item("ngaythanhtoan", index).Value.ToString()
        txtDoc.Text = dgdPort.Item("chungtuthanhtoan", index).Value.ToString()
        txtSoPTPC.Text = dgdPort.Item("soptpc", index).Value.ToString()
        chkPayment.Checked = dgdPort.Item("checkthanhtoan", index).Value.ToString()
        chkprint.Checked = dgdPort.Item("checkprint", index).Value.ToString()

        txtremarksCredit.Text = dgdPort.Item("remarkscredit", index).Value.ToString()
        txtremarks.Text = dgdPort.Item("remarks", index).Value.ToString()

        If chkPayment.Checked Then
            ShowPay(True)
        Else
            ShowPay(False)
        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListPort_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub

    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = Me.Name
            VB6.ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                QueryPort("  " & mFilter, 1, 0)
                QueryPortnumber("  " & mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdPort.RowCount > 0 Then
                SetMenu(False)
                ExportXls.ExportExecel(dgdPort, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            SetMenu(True)
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtPortCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub UpdateOrverWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub SelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgdPort.SelectedRows.Count > 0 Then
            Dim index As Integer
            index = dgdPort.CurrentRow.Index
            SearchCombo()
            Me.Close()
        End If
    End Sub
    Public Sub QueryShippingline()

    End Sub

    Private Sub cboService_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Shared Function CheckNumber(ByVal number As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(number, "^\d+$")
    End Function

    Private Sub dgdPort_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdPort.CellContentClick
        On Error GoTo ErrorHandler
        Dim intrecord As Integer
        Dim intcol As Integer
        Dim introw As Integer

        If dgdPort.RowCount = 0 Then Exit Sub

        intrecord = dgdPort.CurrentRow.Index
        intcol = e.ColumnIndex
        introw = e.RowIndex

        If intcol < 0 Or introw < 0 Then Exit Sub
        If UCase(dgdPort.Columns(intcol).Name) = "APPROVE" And dgdPort.CurrentCellAddress.Y = intrecord Then
            ApprovePort()
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub dgdPort_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdPort.CellContentDoubleClick
        Dim intrecord As Integer
        Dim blid As String
        intrecord = dgdPort.CurrentRow.Index
        blid = dgdPort.Item("bl_id", intrecord).Value.ToString


        QueryPort(" and handlingoutbound.bl_id='" & Replace(blid, "'", "''") & "'", 1, 0)
    End Sub

    Private Sub dgdPort_ColumnHeaderMouseClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdPort.ColumnHeaderMouseClick
        InsertAutoNumberToGrid(dgdPort)
    End Sub

    Private Sub cbobillmaster_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobillmaster.Leave
        Dim _agencyname As String
        If cbobillmaster.Text = "" Then
            Exit Sub
        End If
        Dim _ds As New DataSet
        Dim _sql As String

        _sql = " select agencyname from billofladingib where blib_no ='" & Replace(cbobillmaster.Text.Trim, "'", "''") & "' and continued=1 "
        _ds = ReadDataSet(_sql)
        If _ds.Tables(0).Rows.Count > 0 Then
            _agencyname = _ds.Tables(0).Rows(0)("agencyname").ToString.Trim
        Else
            _agencyname = ""
        End If
        If _agencyname = "" Then
            txtAgencyfromBill.Text = ""
        Else
            Dim _ds2 As New DataSet
            Dim array As String() = _agencyname.Split(vbCrLf)
            _sql = " select agency_id,agencyname from agency where agencyname like '%" & Replace(array(0).Trim, "'", "''") & "%'"
            _ds2 = ReadDataSet(_sql)
            If _ds2.Tables(0).Rows.Count > 0 Then
                txtAgencyfromBill.Text = _ds2.Tables(0).Rows(0)("agencyname").ToString
            Else
                txtAgencyfromBill.Text = ""
                DisplayMessage(True, " Bill này không có Agency hay chưa nhập vào.", "", 48)
            End If
        End If
    End Sub

    Private Sub cbobillmaster_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobillmaster.SelectedIndexChanged

    End Sub
    Private Sub smnudelete_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnudelete.Click
        Dim count As Integer = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If count > 0 Then
            Dim sb As New System.Text.StringBuilder()

            For index As Integer = 0 To count - 1
                DeleteRow(dgdPort.SelectedRows(index).Index)
            Next
        End If

        QueryPort(mFilter, 1, 0)

    End Sub
    Sub ShowPay(ByVal b As Boolean)
        txtSoPTPC.Enabled = b
        txtDoc.Enabled = b
        txtDate.Enabled = b
    End Sub

    Private Sub chkPayment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPayment.CheckedChanged
        If chkPayment.Checked Then
            ShowPay(True)
        Else
            ShowPay(False)
        End If
    End Sub
    Private Sub chkPayment_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPayment.CheckStateChanged
        If chkPayment.Checked Then
            ShowPay(True)
        Else
            ShowPay(False)
        End If
    End Sub
    Private Sub DebitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebitToolStripMenuItem.Click
        Dim count As Integer = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If count = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        If dgdPort.RowCount = 0 Then Exit Sub
        Dim intrecord As Integer = dgdPort.CurrentRow.Index
        Dim _ds As New DataSet
        Dim _sql As String
        _sql = " select blh_no from billoflading_house where blh_id='" & Replace(dgdPort.Item("bl_id", intrecord).Value.ToString, "'", "''") & "' and continued=1 "
        _ds = ReadDataSet(_sql)
        If _ds.Tables(0).Rows.Count > 0 Then
            txtBillNoIn.Text = _ds.Tables(0).Rows(0)("blh_no").ToString
        Else
            txtBillNoIn.Text = ""
        End If
        gBillOutBoundDebit = dgdPort.Item("bl_id", intrecord).Value.ToString
        Dim id As String
        Dim company As String

        Dim ds2 As New DataSet
        Dim sql As String
        id = "Customer_id"
        company = "company"
        sql = "select distinct customer_id,company " _
        & " from handlingOutbound left join customer on customer.customer_id=handlingOutbound.customerid" _
        & " where bl_id= '" & Replace(dgdPort.Item("bl_id", intrecord).Value.ToString, "'", "''") & "' and  checkprint=1 and handlingOutbound.continued=1 and pricedebit<>0 and pricecredit=0  " ' ấy cái debit~ nó lưu ở pricedebit
        ds2 = ReadDataSet(sql)
        If ds2.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        loadDataToObject(cboCustomerIn, sql, id, company)
        gBillOutBoundDebit = dgdPort.Item("bl_id", intrecord).Value.ToString
        gCusIdOutboundDebit = cboCustomerIn.Text

        GroupBoxInDebit.Visible = True
    End Sub
    Private Sub cmdInDebit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInDebit.Click

        If txtBillNoIn.Text = "" Then Exit Sub
        If cboCustomerIn.Text = "" Then Exit Sub
        If gBillOutBoundDebit = "" Then Exit Sub

        gIndebit1 = ""
        gCusIdOutboundDebit = FindValueID(cboCustomerIn, cboCustomerIn.Text)
        frmRPTDebitCreditcusOutbound.ShowDialog()

    End Sub

    Private Sub cmdExitDebit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitDebit.Click
        txtBillNoIn.Text = ""
        cboCustomerIn.Text = ""
        gBillOutBoundDebit = ""
        gCusIdOutboundDebit = ""
        GroupBoxInDebit.Visible = False
    End Sub

    Private Sub cmdInCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInCredit.Click

        If txtBillNoInCredit.Text = "" Then Exit Sub
        If cboCustomerInCredit.Text = "" Then Exit Sub
        If gBillOutboundCredit = "" Then Exit Sub

        gCusIdOutboundCredit = FindValueID(cboCustomerInCredit, cboCustomerInCredit.Text)
        frmRPTDebitCreditcusInboundcredit_new.ShowDialog()

    End Sub

    Private Sub CreditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditToolStripMenuItem.Click
        Dim count As Integer = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If count = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        If dgdPort.RowCount = 0 Then Exit Sub
        Dim intrecord As Integer = dgdPort.CurrentRow.Index
        Dim _ds As New DataSet
        Dim _sql As String
        _sql = " select blh_no from billoflading_house where blh_id='" & Replace(dgdPort.Item("bl_id", intrecord).Value.ToString, "'", "''") & "' and continued=1 "
        _ds = ReadDataSet(_sql)
        If _ds.Tables(0).Rows.Count > 0 Then
            txtBillNoInCredit.Text = _ds.Tables(0).Rows(0)("blh_no").ToString
        Else
            txtBillNoInCredit.Text = ""
        End If
        gBillOutboundCredit = dgdPort.Item("bl_id", intrecord).Value.ToString
        Dim id As String
        Dim company As String

        Dim ds2 As New DataSet
        Dim sql As String
        id = "Customer_id"
        company = "company"
        sql = "select distinct customer_id,company " _
        & " from handlingoutbound left join customer on customer.customer_id=handlingoutbound.customerid" _
        & " where bl_id= '" & Replace(dgdPort.Item("bl_id", intrecord).Value.ToString, "'", "''") & "' and  checkprint=1 and handlingoutbound.continued=1 and pricecredit<>0 and pricedebit=0  "
        ds2 = ReadDataSet(sql)
        If ds2.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        loadDataToObject(cboCustomerInCredit, sql, id, company)
        gBillOutboundCredit = dgdPort.Item("bl_id", intrecord).Value.ToString
        gCusIdOutboundCredit = cboCustomerInCredit.Text

        GroupBoxInCredit.Visible = True
    End Sub
    Private Sub cmdExitCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitCredit.Click
        txtBillNoInCredit.Text = ""
        cboCustomerInCredit.Text = ""
        gBillOutboundCredit = ""
        gCusIdOutboundCredit = ""
        GroupBoxInCredit.Visible = False
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        Try
            Dim _ds As New DataSet
            Dim _ds2 As New DataSet
            Dim _sql As String

            _sql = "select Items,Currency,Container_type,Quantity,PricebuyTruocthue,TaxPricebuy,Pricebuy,Notebuy,PricebanTruocthue as PriceSaleTruocthue,taxPriceban as TaxPriceSale,Priceban as Pricesale,noteban as Notesale,Remarks,Remarkscredit as [Remarks Credit],userid as UserUpdate,updatetime as TimeUpdate" _
            & " from freight_charge_ob" _
            & " where blh_id= '" & Replace(FindValueID(cbobillmaster, cbobillmaster.Text), "'", "''") & "' and freight_charge_ob.continued =1 "
            _ds2 = ReadDataSet(_sql)
            If _ds2.Tables(0).Rows.Count > 0 Then
                dgdview.DataSource = _ds2.Tables(0)
            Else
                dgdview.DataSource = Nothing
            End If
            InsertAutoNumberToGrid(dgdview)

        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try

    End Sub
End Class

Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Math
Imports ADODB
Imports Microsoft.office.interop.excel
Imports System.Text
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form

    Private Sub Query(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim SQL As String
        Dim SqlConnectPort As New SqlConnection(strconnDG)
        Dim dsPort As New DataSet
        If IsNothing(argCriteria) = True Then
            SQL = MakeQueryPort("", 1)
        Else
            SQL = MakeQueryPort(argCriteria, index)
        End If
        Dim PortCommand As New SqlCommand(SQL, SqlConnectPort)
        Dim daPort As New SqlDataAdapter(PortCommand)
        Me.Cursor = Cursors.WaitCursor
        SqlConnectPort.Open()
        daPort.Fill(dsPort, "PortList")
        SqlConnectPort.Close()
        oTable = dsPort.Tables(0)
        dgdPort.DataSource = dsPort.Tables("PortList")

        If dgdPort.Enabled = False Then
            dgdPort.Enabled = True
        End If
        Me.Cursor = Cursors.Default
        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MsgBoxStyle.Exclamation)
        End If

        'Insert usernumber
        InsertAutoNumberToGrid(dgdPort)
        Exit Sub

ErrorHandler:
        If SqlConnectPort IsNot Nothing Then SqlConnectPort.Close()
        MsgBox(MsgErr(Me, Err.Description, ""))
    End Sub

    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrorHandler
        MenuStrip.Enabled = argVisible
        Exit Sub

ErrorHandler:
        MsgBox(MsgErr(Me, Err.Description, ""))
    End Sub

    Private Sub UpdateFrame()
        On Error GoTo ErrorHandler
        Exit Sub

ErrorHandler:
        MsgBox(MsgErr(Me, Err.Description, ""))
    End Sub

    Private Sub ReFormat()
        On Error GoTo ErrorHandler
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8
        dgdPort.Width = Me.Width - 35

        If Me.Width > 610 Then
            dgdPort.Height = (Me.Height - 80) - IIf(TabControl1.Visible = True, TabControl1.Height + 35, 40)
        Else
            dgdPort.Height = (Me.Height - 110) - IIf(TabControl1.Visible = True, TabControl1.Height + 5, 40)
        End If

        TabControl1.Width = Me.Width - 30
        TabControl1.Top = dgdPort.Height + dgdPort.Top
        Exit Sub

ErrorHandler:
        MsgBox(MsgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub dgdPort_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        On Error GoTo ErrorHandler
        'Insert usernumber
        InsertAutoNumberToGrid(dgdPort)
        Exit Sub

ErrorHandler:
        MsgBox(MsgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim nCountRow As Integer, i As Integer
        nCountRow = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            If nCountRow > 0 Then
                Dim strDelete As New System.Text.StringBuilder
                For i = 0 To nCountRow - 1
                    DeleteRow(dgdPort.SelectedRows(i).Index)
                Next i
            End If
            Query("  " & mFilter, 1, 0)
        End If
    End Sub

    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrorHandler
        cbocus.Text = dgdPort("customer", index).Value
        txtquotationNo.Text = dgdPort("quotationno", index).Value
        txtterms.Text = dgdPort("terms", index).Value
        txtvaliddate.Text = dgdPort("validdate", index).Value
        cboType.Text = dgdPort("type", index).Value
        cboPortOfLoading.Text = dgdPort("pol", index).Value
        cboPortOfUnLoading.Text = dgdPort("pod", index).Value
        txtTransittime.Text = dgdPort("transittime", index).Value
        cboTransitPort.Text = dgdPort("transitport", index).Value
        cboShippingLines.Text = dgdPort("shippingline", index).Value
        cboSalename.Text = dgdPort("salename", index).Value
        txtFrequency.Text = dgdPort("frequency", index).Value
        txtremarks.Text = dgdPort("remarks", index).Value
        txtroutingcode.Text = dgdPort("routing", index).Value
        Exit Sub

ErrorHandler:
        MsgBox(MsgErr(Me, Err.Description, ""))
    End Sub
    Public Sub QueryCombo()
        Try

            Dim strValue As String
            Dim strDisplay As String
            Dim strConn As String
            strValue = "Port_ID"
            strDisplay = "Port"
            strConn = "Select Port_ID,Port From Port where Continued=1 Order By Port desc"
            loadDataToObject(cboPortOfUnLoading, strConn, strValue, strDisplay)
            loadDataToObject(cboPortOfLoading, strConn, strValue, strDisplay)
            loadDataToObject(cboTransitPort, strConn, strValue, strDisplay)
            cbocus.Items.Clear()
            cbocusdebit.Items.Clear()
            cbocuscredit.Items.Clear()
            strValue = "customer_id"
            strDisplay = "company"
            strConn = "Select customer_id,company From customer where continued=1 order by company "
            loadDataToObject(cbocus, strConn, strValue, strDisplay)
            loadDataToObject(cbocusdebit, strConn, strValue, strDisplay)
            loadDataToObject(cbocuscredit, strConn, strValue, strDisplay)
            cboSalename.Items.Clear()
            strValue = "sale_id"
            strDisplay = "salename"
            strConn = "Select sale_id,salename From sale order by salename "
            loadDataToObject(cboSalename, strConn, strValue, strDisplay)
            cboitemcredit.Items.Clear()
            cboitemdebit.Items.Clear()
            strValue = "charge_id"
            strDisplay = "charge_code"
            strConn = "Select charge_id,charge_code From charge order by charge_code "
            loadDataToObject(cboitemdebit, strConn, strValue, strDisplay)
            loadDataToObject(cboitemcredit, strConn, strValue, strDisplay)
            strValue = "quotationid"
            strDisplay = "quotationno"
            cbofrom.Items.Clear()
            cboTo.Items.Clear()
            strConn = "Select distinct quotationid,quotationno From quotation   "
            loadDataToObject(cbofrom, strConn, strValue, strDisplay)
            loadDataToObject(cboTo, strConn, strValue, strDisplay)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub RefreshDatarate(ByVal index As Integer)
        Try
            If dgddebitGrid.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If 0 <= index Then
                If mStatusRate = "Normal" And UserRightForm.UserRight("mnuquotation", "Edit") = True Then
                    Me.cmdok_debit.Enabled = True
                    mRateId = dgddebitGrid("outboundfreightID_debit", index).Value.ToString()
                    mStatusRate = "Edit"
                    RefreshDatadebitgrid(index)
                    Me.cbocusdebit.Enabled = True
                    Me.cboitemdebit.Enabled = True
                    Me.txtcurrdebit.Enabled = True
                    Me.txtunitdebit.Enabled = True
                    Me.txtquantitydebit.Enabled = True
                    Me.txtunitpricedebit.Enabled = True
                    Me.txtpricenotaxdebit.Enabled = True
                    Me.txtexdebit.Enabled = True
                    Me.txttaxdebit.Enabled = True
                    Me.txtpricetaxdebit.Enabled = True
                    Me.txtpricedebit.Enabled = True
                    Me.txtremarksdebit.Enabled = True
                    Me.chkosdebit.Enabled = True
                    Me.chkpaydebit.Enabled = True
                    Me.txtinvoicedebit.Enabled = True
                    Me.txtinvoicenodebit.Enabled = True
                    Me.txtunitdebit.Enabled = True
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.",
                    "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If
            End If

        Catch ex As Exception
            MsgBox(MsgErr(Me, Err.Description, ""))
        End Try
    End Sub
    Private Sub RefreshDatarateCredit(ByVal index As Integer)
        Try
            If dgdCreditGrid.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If 0 <= index Then
                If mStatusRateCredit = "Normal" And UserRightForm.UserRight("mnuquotation", "Edit") = True Then
                    Me.cmdok_credit.Enabled = True
                    mRateCreditId = dgdCreditGrid("outboundfreightID_credit", index).Value.ToString()
                    mStatusRateCredit = "Edit"
                    RefreshDataCreditgrid(index)
                    Me.cbocuscredit.Enabled = True
                    Me.cboitemcredit.Enabled = True
                    Me.txtcurrcredit.Enabled = True
                    Me.txtunitcredit.Enabled = True
                    Me.txtquantitycredit.Enabled = True
                    Me.txtunitpricecredit.Enabled = True
                    Me.txtpricenotaxcredit.Enabled = True
                    Me.txtexcredit.Enabled = True
                    Me.txttaxcredit.Enabled = True
                    Me.txtpricetaxcredit.Enabled = True
                    Me.txtpricecredit.Enabled = True
                    Me.txtremarkscredit.Enabled = True
                    Me.chkoscredit.Enabled = True
                    Me.chkpaycredit.Enabled = True
                    Me.txtinvoicecredit.Enabled = True
                    Me.txtinvoicenocredit.Enabled = True
                    Me.txtunitcredit.Enabled = True
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.",
                    "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                End If
            End If

        Catch ex As Exception
            MsgBox(MsgErr(Me, Err.Description, ""))
        End Try
    End Sub
    Private Sub RefreshDataCreditgrid(ByVal index As Integer)
        Try
            cbocuscredit.Text = dgdCreditGrid("company_credit", index).Value.ToString()
            cboitemcredit.Text = dgdCreditGrid("item_credit", index).Value.ToString()
            txtcurrcredit.Text = dgdCreditGrid("currency_credit", index).Value.ToString()
            txtunitcredit.Text = dgdCreditGrid("containertype_credit", index).Value.ToString()
            txtquantitycredit.Text = dgdCreditGrid("quantity_credit", index).Value.ToString()
            txtunitpricecredit.Text = dgdCreditGrid("unitprice_credit", index).Value.ToString()
            txtpricenotaxcredit.Text = dgdCreditGrid("pricetruocthue_credit", index).Value.ToString()
            txtpricenotaxvndcredit.Text = dgdCreditGrid("pricenotaxvnd_credit", index).Value.ToString()
            txtexcredit.Text = dgdCreditGrid("tigia_credit", index).Value.ToString()
            txttaxcredit.Text = dgdCreditGrid("taxprice_credit", index).Value.ToString()
            txtpricetaxcredit.Text = dgdCreditGrid("pricethue_credit", index).Value.ToString()
            txtpricecredit.Text = dgdCreditGrid("price_credit", index).Value.ToString()
            txtremarkscredit.Text = dgdCreditGrid("note_credit", index).Value.ToString()
            chkoscredit.Checked = dgdCreditGrid("Os_credit", index).Value.ToString() <> "" AndAlso dgdCreditGrid("Os_credit", index).Value.ToString()
            chkpaycredit.Checked = dgdCreditGrid("paycheck_credit", index).Value.ToString() <> "" AndAlso dgdCreditGrid("paycheck_credit", index).Value.ToString()
            txtinvoicecredit.Text = dgdCreditGrid("ngay_credit", index).Value.ToString()
            txtinvoicenocredit.Text = dgdCreditGrid("ngayhoadon_credit", index).Value.ToString()

        Catch ex As Exception
            MsgBox(MsgErr(Me, ex.Message, ""))
        End Try
    End Sub
    Private Sub RefreshDatadebitgrid(ByVal index As Integer)
        Try
            cbocusdebit.Text = dgddebitGrid("company_debit", index).Value.ToString()
            cboitemdebit.Text = dgddebitGrid("item_debit", index).Value.ToString()
            txtcurrdebit.Text = dgddebitGrid("currency_debit", index).Value.ToString()
            txtunitdebit.Text = dgddebitGrid("containertype_debit", index).Value.ToString()
            txtquantitydebit.Text = dgddebitGrid("quantity_debit", index).Value.ToString()
            txtunitpricedebit.Text = dgddebitGrid("unitprice_debit", index).Value.ToString()
            txtpricenotaxdebit.Text = dgddebitGrid("pricetruocthue_debit", index).Value.ToString()
            txtpricenotaxvnddebit.Text = dgddebitGrid("pricenotaxvnd_debit", index).Value.ToString()
            txtexdebit.Text = dgddebitGrid("tigia_debit", index).Value.ToString()
            txttaxdebit.Text = dgddebitGrid("taxprice_debit", index).Value.ToString()
            txtpricetaxdebit.Text = dgddebitGrid("pricethue_debit", index).Value.ToString()
            txtpricedebit.Text = dgddebitGrid("price_debit", index).Value.ToString()
            txtremarksdebit.Text = dgddebitGrid("note_debit", index).Value.ToString()
            chkosdebit.Checked = dgddebitGrid("Os_debit", index).Value.ToString() <> "" AndAlso dgddebitGrid("Os_debit", index).Value.ToString()
            chkpaydebit.Checked = dgddebitGrid("paycheck_debit", index).Value.ToString() <> "" AndAlso dgddebitGrid("paycheck_debit", index).Value.ToString()
            txtinvoicedebit.Text = dgddebitGrid("ngay_debit", index).Value.ToString()
            txtinvoicenodebit.Text = dgddebitGrid("ngayhoadon_debit", index).Value.ToString()

        Catch ex As Exception
            MsgBox(MsgErr(Me, ex.Message, ""))
        End Try
    End Sub
    Private Sub frmListPort_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub
    ' Search information of form on Data
    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = Me.Name
            VB6.ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                Query("  " & mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(MsgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdPort.RowCount > 0 Then
                SetMenu(False)
                'Export To Excel
                ExportExecel(dgdPort, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            MsgBox(MsgErr(Me, ex.Message, ""))
            SetMenu(True)
        End Try
    End Sub

    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim n As Integer
        If dgdPort.SelectedRows.Count > 0 Then
            n = dgdPort.CurrentRow.Index
            gSearchID = dgdPort("Port_ID", n).Value.ToString()
            gSearchCode = dgdPort("Port_Code", n).Value.ToString()
            SearchCombo()

            Me.Close()

        End If
    End Sub


    Private Sub UpdateOrverWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrorHandler

        Exit Sub

ErrorHandler:
        MsgBox(MsgErr(Me, Err.Description, ""))
    End Sub

    Private Sub SelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim n As Integer
        If dgdPort.SelectedRows.Count > 0 Then
            n = dgdPort.CurrentRow.Index
            SearchCombo()

            Me.Close()

        End If
    End Sub
    Public Sub QueryPort(ByRef combo)
        On Error GoTo ErrorHandler
        Dim strValue As String
        Dim strDisplay As String
        Dim strConn As String
        strValue = "Port_Code"
        strDisplay = "Port"
        strConn = "Select Port_Code,Port + '-' + Port_Code as Port From Port where Continued=1 Order By Port "
        loadDataToObject(combo, strConn, strValue, strDisplay)
        Exit Sub
ErrorHandler:
        MsgBox(MsgErr(Me, Err.Description, ""))
    End Sub

    Public Sub QueryShippingline()
        On Error GoTo ErrorHandler
        Dim strValue As String
        Dim strDisplay As String
        Dim strConn As String
        strValue = "shippinglineid"
        strDisplay = "shippingline"
        strConn = "Select shippinglineid, shippingline From shippingline  Order By shippingline"
        loadDataToObject(cboShippingLines, strConn, strValue, strDisplay)
        Exit Sub
ErrorHandler:
        MsgBox(MsgErr(Me, Err.Description, ""))
    End Sub

    Private Sub ImportFromExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrorHandler

        Exit Sub

ErrorHandler:

    End Sub
    Public Sub Approveservice()
        On Error GoTo ErrorHandler
        Dim intRow As Integer = dgdPort.CurrentRow.Index
        Dim rsCurrency As New ADODB.Recordset
        Dim bolApprove As Boolean
        If Not dgdPort("Editable", intRow).Value Or _
            Not UserRightForm.UserRight("mnupricing", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.",
            "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        Else
            Dim strSearch As String = "Select * from Service where ServiceID = '" & Replace(dgdPort("Serviceid", intRow).Value.ToString, "'", "''") & "'"
            rsCurrency.Open(strSearch, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
            bolApprove = Not rsCurrency.Fields("Approve").Value
            rsCurrency.Update("Approve", bolApprove)
            rsCurrency.Close()
        End If
        Exit Sub
ErrorHandler:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        Module_CSCL.CloseRecordset(rsCurrency)
    End Sub

    Private Sub dgdPort_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo ErrorHandler
        If dgdPort.RowCount = 0 Then Exit Sub
        Dim n As Integer = dgdPort.CurrentRow.Index
        Dim nCol As Integer = e.ColumnIndex
        Dim nRol As Integer = e.RowIndex
        If nCol < 0 Then Exit Sub
        If dgdPort.Columns(nCol).Name = "Approve" And _
            dgdPort.CurrentCellAddress.Y = n Then
            Approveservice()
            Query("  " & mFilter, 1, 0)
        End If
        Exit Sub
ErrorHandler:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        Exit Sub
    End Sub
    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        Try
            If mQuotationId = "{00000000-0000-0000-0000-000000000000}" Then
                DisplayMessage(True, "Sorry, Xin kiểm tra lại thông tin bảng báo giá.", "", MsgBoxStyle.Exclamation)
            ElseIf mStatusRate = "Normal" And UserRightForm.UserRight("mnuquotation", "Add") = True Then
                Me.dgdPort.Enabled = False
                Me.TabControl1.Visible = True
                ReFormat()
                SetMenu(False)
                mRateId = "{00000000-0000-0000-0000-000000000000}"
                mStatusRate = "Add"
                reTextrate(mStatusRate)
                Me.cmdok_debit.Enabled = True
                Me.cbocusdebit.Enabled = True
                Me.cboitemdebit.Enabled = True
                Me.txtcurrdebit.Enabled = True
                Me.txtunitdebit.Enabled = True
                Me.txtquantitydebit.Enabled = True
                Me.txtunitpricedebit.Enabled = True
                Me.txtpricenotaxdebit.Enabled = True
                Me.txtexdebit.Enabled = True
                Me.txttaxdebit.Enabled = True
                Me.txtpricetaxdebit.Enabled = True
                Me.txtpricedebit.Enabled = True
                Me.txtremarksdebit.Enabled = True
                Me.chkosdebit.Enabled = True
                Me.chkpaydebit.Enabled = True
                Me.txtinvoicedebit.Enabled = True
                Me.txtinvoicenodebit.Enabled = True
                Me.txtunitdebit.Enabled = True
            Else

                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.",
                  "Bạn Phải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Dim index As Integer
        Try
            index = Me.dgddebitGrid.CurrentRow.Index

            If index >= 0 Then
                If mStatusRate = "Normal" And UserRightForm.UserRight("mnuquotation", "Edit") = True Then
                    QueryCombo()
                    Me.TabControl1.Visible = True
                    mRateId = dgddebitGrid("outboundfreightid_debit", index).Value.ToString()
                    RefreshDatarate(index)
                    mStatusRate = "Edit"
                    reTextrate(mStatusRate)
                    Me.cmdok_debit.Enabled = True
                Else
                    DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

            End If
            Exit Sub


        Catch ex As Exception
        End Try
    End Sub

End Class

#Region "Imports"

Imports ADODB
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Drawing.Color
#End Region

Partial Public Class frmPhieuthu
    Inherits System.Windows.Forms.Form

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim obs As New ADODB.Recordset
        Try
            Dim tam As Integer = 0
            Dim dem As Integer
            Dim strID As String

            If Me.txtSophieuthu.Text = "" Then
                DisplayMessage(True, "Xin kiểm tra lại số phiếu thu !", "", 48)
                Exit Sub
            End If

            If Me.cboBank.Text = "" Then
                DisplayMessage(True, " Chưa chọn Bank.", "", 48)
                Exit Sub
            End If

            If Me.cbomethodpayment.Text = "" Then
                DisplayMessage(True, " Chưa chọn PTTT.", "", 48)
                Exit Sub
            End If

            Dim strsql As String
            Dim rs As New DataSet

            strsql = "select * from phieuthu where customer_id='{" + FindValueID(Me.cboCustomer, Me.cboCustomer.Text) + "}' and billno='" + Replace(Me.cbobillnumber.Text.Trim, "'", "''") + "' and continued=1 "
            rs = ReadDataSet(strsql)
            If rs.Tables(0).Rows.Count > 0 Then
            End If

            If mStatus = "Edit" Then
                tam = Me.dgdTaxInvoice.CurrentRow.Index
            End If

            Dim rsStt As New DataSet

            ' đếm số record
            strsql = "select count(*) as dem from phieuthu"
            rsStt = ReadDataSet(strsql)
            dem = 0
            Try
                dem = rsStt.Tables(0).Rows(0).Item("dem").ToString
            Catch ex As Exception

            End Try


            If CheckData() = False Then
                Exit Sub
            End If

            If (mStatus = "Add" Or mStatus = "Edit") Then

                strsql = "SELECT * "
                strsql = strsql + "FROM phieuthu "
                strsql = strsql + "WHERE phieuthuid = '" + mPhieuthuId + "' AND phieuthuid <> '{00000000-0000-0000-0000-000000000000}' "

                obs.Open(strsql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

                With obs
                    If obs.EOF Then
                        .AddNew()
                        .Fields("phieuthuid").Value = uniqueidentifier.NewId
                        Try
                            .Fields("STT").Value = dem + 1
                        Catch ex As Exception

                        End Try


                    End If

                    strID = .Fields("phieuthuid").Value

                    .Fields("Customer_ID").Value = "{" + FindValueID(Me.cboCustomer, Me.cboCustomer.Text) + "}"
                    .Fields("sophieuthu").Value = UCase(Trim(txtSophieuthu.Text))
                    .Fields("tkco").Value = UCase(Trim(txtTKco.Text))
                    .Fields("tkno").Value = UCase(Trim(txtTKNo.Text))
                    .Fields("ngay").Value = UCase(Trim(dtpDate.Value.Date))
                    .Fields("pttt").Value = UCase(Trim(Me.cbomethodpayment.Text))
                    .Fields("nguoinoptien").Value = UCase(Trim(Me.txtNguoinoptien.Text))
                    .Fields("chungtu").Value = UCase(Trim(Me.txtChungtu.Text))
                    .Fields("noidung").Value = UCase(Trim(Me.txtnoidungthu.Text))
                    .Fields("sotien").Value = UCase(Trim(Me.txtsotien.Text))
                    .Fields("currency").Value = UCase(Trim(Me.cboCurrency.Text))
                    .Fields("billno").Value = UCase(Trim(Me.cbobillnumber.Text))
                    .Fields("tigia").Value = UCase(Trim(Me.txtTigia.Text))
                    .Fields("bank").Value = UCase(Trim(Me.cboBank.Text))

                    .Update()
                    DisplayMessage(True, "Save OK.!", "", 48)
                End With
                obs.Close()

            End If

            Me.fraUpdate.Visible = False

            If mStatus = "Edit" Then
                QueryShipper(" and sophieuthu='" & Replace(Me.txtSophieuthu.Text.Trim, "'", "''") & "' ", 1, tam)
            Else
                QueryShipper(mFilter, 1)
            End If

            ReFormat()
            SetMenu(True)
            mStatus = "Normal"

            blnUpdated = True
            reText(mStatus)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
            CloseRecordset(obs)
        End Try
    End Sub

    Public Sub QueryBillnumber()
        On Error GoTo ErrorHandler
        Dim strValueMember As String
        Dim strDisplayMember As String
        Dim sSQL As String

        '===================
        '1) Clear Combo box
        '===================

        Me.cbobillnumber.Items.Clear()

        '===================
        '1) Truy vấn dữ liệu Shipper
        '===================

        ' Nạp danh sách vào Combo
        strValueMember = "blOB_id"
        strDisplayMember = "mblmawb"

        sSQL = "Select blob_id, mblmawb From outbound where continued=1 Order By mblmawb"

        Call loadDataToObject_(Me.cbobillnumber, sSQL, strValueMember, strDisplayMember)

        '===================
        '1) Truy vấn dữ liệu Shipper
        '===================

        ' Nạp danh sách vào Combo
        strValueMember = "blib_id"
        strDisplayMember = "HBL"

        sSQL = "Select blib_id, HBL From inbound where continued=1 Order By hbl"

        Call loadDataToObject_(Me.cbobillnumber, sSQL, strValueMember, strDisplayMember)

        '===================
        '1) Truy vấn dữ liệu Shipper
        '===================

        ' Nạp danh sách vào Combo
        strValueMember = "blob_id"
        strDisplayMember = "ref"

        sSQL = "Select blob_id, ref From logistics where continued=1 Order By ref"

        Call loadDataToObject_(Me.cbobillnumber, sSQL, strValueMember, strDisplayMember)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Public Sub QueryCurrency()
        On Error GoTo ErrorHandler
        Dim strValueMember As String
        Dim strDisplayMember As String
        Dim sSQL As String

        '===================
        '1) Truy vấn dữ liệu
        '===================

        ' Nạp danh sách vào Combo

        strValueMember = "CurrencyID"
        strDisplayMember = "Currency"

        sSQL = "Select CurrencyID,Currency From Currency where Continued=1 "

        Call loadDataToObject(Me.cboCurrency, sSQL, strValueMember, strDisplayMember)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Public Sub QueryCustomer()
        On Error GoTo ErrorHandler

        Dim strValueMember As String
        Dim strDisplayMember As String
        Dim sSQL As String

        '===================
        '1) Truy vấn dữ liệu Customer
        '===================

        ' Nạp danh sách vào Combo
        strValueMember = "Customer_ID"
        strDisplayMember = "company"

        sSQL = "Select Customer_ID,company From Customer where Continued=1 Order By Company asc"

        Call loadDataToObject(Me.cboCustomer, sSQL, strValueMember, strDisplayMember)

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub Querybank()
        On Error GoTo ErrorHandler

        Dim strValueMember As String
        Dim strDisplayMember As String
        Dim sSQL As String

        ' Nạp danh sách vào Combo
        strValueMember = "bank"
        strDisplayMember = "bank"

        sSQL = "Select distinct bank From ACCOUNTBANK Order By bank "

        Call loadDataToObject(Me.cboBank, sSQL, strValueMember, strDisplayMember)

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub frmListShipper_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler

        mStatus = "Normal"
        blnUpdated = False
        mPhieuthuId = "{00000000-0000-0000-0000-000000000000}"

        Me.Cursor = Cursors.WaitCursor

        fraUpdate.Visible = False
        loaiCus = 0
        billIBID = ""
        billID = ""
        BillOBID = ""
        logisticsID = ""


        Call QueryCurrency()

        ' thiết lập dữ liệu cho lưới
        Call SetDefaultGrid(Me.dgdTaxInvoice, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

        Call LoadComboFind(Me.cboFind, Me.dgdTaxInvoice)

        Call QueryCustomer()
        Call Querybank()
        Call QueryBillnumber()

        ' Lấy giá trị bộ lọc
        Me.cboFind.Text = objUserSetting.GetCParm("frmListShipper.cboFind", "SHIPPER")
        Me.mFilter = objUserSetting.GetCParm("frmListShipper.mFilter")


        If gOptCurProfile = "CALTEZA_IOB" = False Then
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        UpdateFrame()

        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = Cursors.Default

        Call ReFormat()

        If gSComboBillTaxInvoice <> "" Then
            QueryShipper_tax("", 1)
        End If

        gSComboBillTaxInvoice = ""
        Me.BackColor = gMaunen
        Me.fraUpdate.BackColor = gMauFra

        Exit Sub

ErrorHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub frmListShipper_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrorHandler

        Exit Sub

ErrorHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrorHandler

        gSComboBillTaxInvoice = ""

        Exit Sub

ErrorHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Function MakeQueryShipper(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        Dim mSQL As String

        On Error GoTo ErrorHandler
        mSQL = strCustomerTaxSelect
        mSQL += " ,taxinvoiceid,tigia,bank "
        mSQL += " FROM phieuthu left join customer on phieuthu.customer_id=customer.customer_id "
        mSQL += "WHERE "

        mSQL = mSQL & "( phieuthu.Continued = 1 "
        mSQL = mSQL & ") "

        If (IsNothing(argCriteria) = False) And (argCriteria <> "") Then
            mSQL += argCriteria
        End If


        If (mStatus = "Add") Or (mStatus = "Edit") Or (mStatus = "Normal") Then
            mSQL = mSQL + strCustomerTaxOrder2
            MakeQueryShipper = mSQL
        Else
            MakeQueryShipper = mSQL
        End If

        Exit Function

ErrorHandler:
        DisplayMessage(True, Err.Description, "", 48)

    End Function

    ' Tạo và trả về số Code của Shipper mới
    Public Function CodeShipper() As String
        Try
            Dim rsShipperList As New ADODB.Recordset
            Dim soluong As Integer
            Dim Code, kytu As String
            Dim sSQLusers As DataTable
            ' Sinh tự động mã khách hàng

            kytu = "S"

            Try
                Dim strSql As String
                strSql = "Select count(*) From phieuthu "
                sSQLusers = New DataTable
                sSQLusers = ReadTable(strSql)

                soluong = CDbl(sSQLusers.Rows(0).Item(0).ToString + 1)
                Code = soluong.ToString + (CDate(uniqueidentifier.Getdate).Month).ToString + (CDate(uniqueidentifier.Getdate).Year).ToString
            Catch ex As Exception
                DisplayMessage(True, Err.Description, "", 48)
            End Try

            CodeShipper = Code

        Catch ex As Exception

        End Try
    End Function

    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Public Sub ApproveShipper()
        On Error GoTo ErrorHandler

        Dim Index As Integer
        Dim strSQL As String
        Dim blnApprove As Boolean

        ' Lấy số dòng hiện hành
        Index = Me.dgdTaxInvoice.CurrentRow.Index

        If Not Me.dgdTaxInvoice.Item("Editable", Index).Value Or Not UserRight("smnuother", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If

        ' Khóa bản ghi hiện hành
        strSQL = "Select * from phieuthu where phieuthuID= '" & Me.dgdTaxInvoice.Item("phieuthuID", Index).Value.ToString & "'"
        rsShipperList.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

        blnApprove = Not (rsShipperList.Fields("Approve").Value)

        rsShipperList.Update("Approve", blnApprove)
        rsShipperList.Close()

        Exit Sub

ErrorHandler:
        DisplayMessage(True, Err.Description, "", 48)
        CloseRecordset(Me.rsShipperList)

    End Sub

    Public Sub DeleteRow(ByVal index As Integer)
        Dim rsShipperList As New ADODB.Recordset
        Dim result As Boolean
        Dim msg As String

        On Error GoTo ErrorHandler

        rsShipperList.Open("Select * from phieuthu WHERE phieuthuid = '" & Me.dgdTaxInvoice.Item("phieuthuid", index).Value.ToString & "' And UserId='DBO' ", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        result = rsShipperList.EOF
        rsShipperList.Close()
        If result = False Then
            DisplayMessage(True, "Sorry, Phiếu thu này không thể xóa được, xin liên hệ Admin.", "", 48)
            Exit Sub
        End If
        If IsNothing(Me.dgdTaxInvoice.Item("Approve", index)) = False Then
            If Me.dgdTaxInvoice.Item("Approve", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If

        If IsNothing(Me.dgdTaxInvoice.Item("Editable", index)) = False Then
            If Not Me.dgdTaxInvoice.Item("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If

        If UserRight("smnuother", "Delete") = False Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If

        ' Confirm Delete message
        msg = "Xóa số phiếu thu : " & Me.dgdTaxInvoice.Item("sophieuthu", index).Value.ToString
        If ConfirmMessage(True, msg) <> vbOK Then
            Exit Sub
        End If

        ' Khoa bản ghi hiện hành
        Me.rsShipperList.Open("Select * from phieuthu where phieuthuid= '" & Me.dgdTaxInvoice.Item("phieuthuid", index).Value.ToString & "'", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

        Me.rsShipperList.Fields("continued").Value = 0 ' update truong
        Me.rsShipperList.Update() ' ghi
        Me.rsShipperList.Requery()
        Me.rsShipperList.Close()

        blnUpdated = True

        Exit Sub

ErrorHandler:
        DisplayMessage(True, Err.Description, "", 48)
        CloseRecordset(Me.rsShipperList)

    End Sub

    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click


    End Sub

    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            MyBase.Text = "Phiếu thu "
        ElseIf mStatus = "Edit" Then
            MyBase.Text = "Phiếu thu -> Edit."
        ElseIf mStatus = "Add" Then
            MyBase.Text = "Phiếu thu -> Add."
        End If
    End Sub

    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub

    Public Sub QueryShipper(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        Dim dtagShipperList As SqlDataAdapter
        Dim cmdShipperList As SqlCommand
        Dim cnShipperList As New SqlConnection(strconnDG)
        Dim dstShipperList As New DataSet
        Dim i As Integer
        Dim kn As Double
        Dim vnd As Double
        On Error GoTo ErrorHandler

        If IsNothing(argCriteria) Then
            strQuery = MakeQueryShipper("", 1)
        Else
            strQuery = MakeQueryShipper(argCriteria, index)
        End If

        cmdShipperList = New SqlCommand(strQuery, cnShipperList)
        dtagShipperList = New SqlDataAdapter(cmdShipperList)

        Me.Cursor = Cursors.WaitCursor
        cnShipperList.Open()

        dtagShipperList.Fill(dstShipperList, "ShipperList")
        cnShipperList.Close()

        oTable = dstShipperList.Tables(0)

        Me.dgdTaxInvoice.DataSource = dstShipperList.Tables("ShipperList")

        If Me.dgdTaxInvoice.Enabled = False Then
            Me.dgdTaxInvoice.Enabled = True
        End If
        Me.Cursor = Cursors.Default

        If Me.dgdTaxInvoice.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)
        End If
        InsertAutoNumberToGrid(Me.dgdTaxInvoice)
        If Me.dgdTaxInvoice.RowCount > 0 Then
            For i = 0 To Me.dgdTaxInvoice.RowCount - 1
                ' A receipt with no amount adds nothing to the totals.
                If IsDBNull(Me.dgdTaxInvoice.Item("sotien", i).Value) Then Continue For
                If UCase(Me.dgdTaxInvoice.Item("Currency", i).Value.ToString) = "VND" Then
                    vnd = vnd + CDbl(Me.dgdTaxInvoice.Item("sotien", i).Value)
                ElseIf UCase(Me.dgdTaxInvoice.Item("Currency", i).Value.ToString) = "USD" Then
                    kn = kn + CDbl(Me.dgdTaxInvoice.Item("sotien", i).Value)
                End If
            Next
        End If

        ToolStripStatusLabel1.Text = "Total : " & FormatNumber(vnd.ToString, 2)
        ToolStripStatusLabel2.Text = "VND"
        ToolStripStatusLabel3.Text = "                     "
        ToolStripStatusLabel4.Text = "Total : " & FormatNumber(kn.ToString, 2)
        ToolStripStatusLabel5.Text = "USD"
        Exit Sub

ErrorHandler:
        DisplayMessage(True, Err.Description, "", 48)
        cnShipperList.Close()

    End Sub
    Public Sub QueryShipper_tax(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        Dim dtagShipperList As SqlDataAdapter
        Dim cmdShipperList As SqlCommand
        Dim cnShipperList As New SqlConnection(strconnDG)
        Dim dstShipperList As New DataSet
        Dim strhh As String
        Dim strQuery As String
        On Error GoTo ErrorHandler

        strhh = " and taxinvoiceid='" & gSComboBillTaxInvoice & "' "
        strQuery = MakeQueryShipper(strhh, index)
        cmdShipperList = New SqlCommand(strQuery, cnShipperList)
        dtagShipperList = New SqlDataAdapter(cmdShipperList)

        Me.Cursor = Cursors.WaitCursor
        cnShipperList.Open()

        dtagShipperList.Fill(dstShipperList, "ShipperList")
        cnShipperList.Close()

        oTable = dstShipperList.Tables(0)

        Me.dgdTaxInvoice.DataSource = dstShipperList.Tables("ShipperList")

        If Me.dgdTaxInvoice.Enabled = False Then
            Me.dgdTaxInvoice.Enabled = True
        End If
        Me.Cursor = Cursors.Default

        If Me.dgdTaxInvoice.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)
        End If
        InsertAutoNumberToGrid(Me.dgdTaxInvoice)
        Exit Sub

ErrorHandler:
        DisplayMessage(True, Err.Description, "", 48)
        cnShipperList.Close()

    End Sub

    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrorHandler


        Me.MenuStrip.Enabled = argVisible
        Me.RefreshToolStripMenuItem.Enabled = True

        Exit Sub

ErrorHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub UpdateFrame()
        On Error GoTo ErrorHandler


        Exit Sub

ErrorHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

End Class

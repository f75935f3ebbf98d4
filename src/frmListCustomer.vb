Option Strict Off
Option Explicit On
' Danh mục khách hàng (List > Client): the rows of customer; find, add, edit, delete (Continued = 0).
' Opened modally as a picker (gSForm/gSCombo set by the caller), Select hands the chosen
' customer_id back through gSearchID and SearchCombo.
Public Class frmListCustomer
    ''' <summary>"Normal", "Add" or "Edit": what cmdOK does with the update frame.</summary>
    Private mStatus As String
    ''' <summary>customer_id of the row being edited.</summary>
    Private mCustomerId As String
    Public blnUpdated As Boolean
    Public oTable As DataTable
    Private Const strCustomerSelect As String = "SELECT customer_id, Customer_Code, company, EnglishName, Address, addressTiengviet, taxcode, Tel, Fax, Email, ATTN FROM customer WHERE ISNULL(continued, 1) = 1 ORDER BY company "

    Private Sub frmListCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        mStatus = "Normal"
        blnUpdated = False
        fraUpdate.Visible = False
        ' Select only means something when a caller waits for the choice.
        smnuSelect.Visible = Me.Modal
        dgdList.AutoGenerateColumns = False
        SetDefaultGrid(dgdList, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        LoadComboFind(cboFind, dgdList)
        cboFind.Text = objUserSetting.GetCParm("frmListCustomer.cboFind", "Company")
        QueryCustomer()
        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListCustomer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error Resume Next
        objUserSetting.SetCParm("frmListCustomer.cboFind", cboFind.Text)
    End Sub

    Private Sub QueryCustomer(Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        Me.Cursor = Cursors.WaitCursor
        oTable = ReadTable(strCustomerSelect)
        dgdList.DataSource = oTable
        Me.Cursor = Cursors.Default
        If location > 0 And location < dgdList.RowCount Then dgdList.CurrentCell = dgdList.Rows(location).Cells("company")
        InsertAutoNumberToGrid(dgdList)
        Exit Sub
ErrHandler:
        Me.Cursor = Cursors.Default
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub SetMenu(ByVal argVisible As Boolean)
        MenuStrip.Enabled = argVisible
        dgdList.Enabled = argVisible
        fraUpdate.Visible = Not argVisible
    End Sub

    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Edit" Then
            Me.Text = "List of Clients -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "List of Clients -> Add."
        Else
            Me.Text = "List of Clients"
        End If
    End Sub

    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrHandler
        If txtFind.Text.Trim <> "" And FindValueID(cboFind, cboFind.Text.Trim) <> "" Then
            FindCombo(txtFind.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdList)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        If e.KeyCode = Keys.Enter Then cmdFind.PerformClick()
    End Sub

    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        If cboFind.FindStringExact(cboFind.Text) = -1 And cboFind.Items.Count > 0 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = DirectCast(cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub

    Private Sub ClearData()
        txtCode.Text = "" : txtCompany.Text = "" : txtEnglishName.Text = "" : txtTaxCode.Text = ""
        txtAddress.Text = "" : txtAddressTV.Text = "" : txtTel.Text = "" : txtFax.Text = ""
        txtEmail.Text = "" : txtATTN.Text = ""
    End Sub

    Private Sub RefreshData(ByVal index As Integer)
        txtCode.Text = dgdList("Customer_Code", index).Value.ToString
        txtCompany.Text = dgdList("company", index).Value.ToString
        txtEnglishName.Text = dgdList("EnglishName", index).Value.ToString
        txtTaxCode.Text = dgdList("taxcode", index).Value.ToString
        txtAddress.Text = dgdList("Address", index).Value.ToString
        txtAddressTV.Text = dgdList("addressTiengviet", index).Value.ToString
        txtTel.Text = dgdList("Tel", index).Value.ToString
        txtFax.Text = dgdList("Fax", index).Value.ToString
        txtEmail.Text = dgdList("Email", index).Value.ToString
        txtATTN.Text = dgdList("ATTN", index).Value.ToString
    End Sub

    Private Sub smnuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuAdd.Click
        If mStatus = "Normal" And UserRight("frmListCustomer", "Add") Then
            mCustomerId = ""
            ClearData()
            mStatus = "Add"
            reText(mStatus)
            SetMenu(False)
            txtCode.Focus()
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub smnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEdit.Click
        If dgdList.CurrentRow Is Nothing Then Exit Sub
        If mStatus = "Normal" And UserRight("frmListCustomer", "Edit") Then
            Dim index As Integer = dgdList.CurrentRow.Index
            mCustomerId = dgdList("customer_id", index).Value.ToString
            RefreshData(index)
            mStatus = "Edit"
            reText(mStatus)
            SetMenu(False)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>A client with visa jobs (visa_serviceclient) stays; others are withdrawn (Continued = 0).</summary>
    Private Sub smnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDelete.Click
        On Error GoTo ErrHandler
        If dgdList.CurrentRow Is Nothing Then Exit Sub
        If Not UserRight("frmListCustomer", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim index As Integer = dgdList.CurrentRow.Index
        Dim id As String = dgdList("customer_id", index).Value.ToString
        If CInt(ScalarParams("SELECT COUNT(*) FROM visa_serviceclient WHERE clientid = @p0", id)) > 0 Then
            DisplayMessage(True, "The client can not be removed. There are transactions that relate to this client.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If ConfirmMessage(True, "Delete the client: " & dgdList("company", index).Value.ToString) <> MsgBoxResult.Ok Then Exit Sub
        ExecParams("UPDATE customer SET continued = 0 WHERE customer_id = @p0", id)
        blnUpdated = True
        QueryCustomer(index)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrHandler
        Dim location As Integer = 0
        If txtCompany.Text.Trim = "" Then
            DisplayMessage(True, "The Name is invalid. Please check again.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If mStatus = "Add" Then
            ExecParams("INSERT INTO customer (customer_id, Customer_Code, company, EnglishName, taxcode, Address, addressTiengviet, Tel, Fax, Email, ATTN, continued) " & _
                       "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, 1)", _
                       NewId(), txtCode.Text.Trim, txtCompany.Text.Trim, txtEnglishName.Text.Trim, txtTaxCode.Text.Trim, txtAddress.Text.Trim, _
                       txtAddressTV.Text.Trim, txtTel.Text.Trim, txtFax.Text.Trim, txtEmail.Text.Trim, txtATTN.Text.Trim)
        ElseIf mStatus = "Edit" Then
            location = dgdList.CurrentRow.Index
            ExecParams("UPDATE customer SET Customer_Code = @p1, company = @p2, EnglishName = @p3, taxcode = @p4, Address = @p5, addressTiengviet = @p6, " & _
                       "Tel = @p7, Fax = @p8, Email = @p9, ATTN = @p10, updatetime = GETDATE() WHERE customer_id = @p0", _
                       mCustomerId, txtCode.Text.Trim, txtCompany.Text.Trim, txtEnglishName.Text.Trim, txtTaxCode.Text.Trim, txtAddress.Text.Trim, _
                       txtAddressTV.Text.Trim, txtTel.Text.Trim, txtFax.Text.Trim, txtEmail.Text.Trim, txtATTN.Text.Trim)
        End If
        mStatus = "Normal"
        reText(mStatus)
        SetMenu(True)
        blnUpdated = True
        QueryCustomer(location)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        mStatus = "Normal"
        reText(mStatus)
        SetMenu(True)
    End Sub

    ''' <summary>Picker: the chosen customer_id goes back to the caller's combo (gSForm.gSCombo).</summary>
    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSelect.Click
        If dgdList.CurrentRow Is Nothing Then Exit Sub
        Dim index As Integer = dgdList.CurrentRow.Index
        gSearchID = dgdList("customer_id", index).Value.ToString
        gSearchCode = dgdList("company", index).Value.ToString
        SearchCombo()
        Me.Close()
    End Sub

    Private Sub dgdList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdList.CellDoubleClick
        If e.RowIndex >= 0 And smnuSelect.Visible Then smnuSelect.PerformClick()
    End Sub

    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdList.RowCount > 0 Then ExportExecel(dgdList, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Report Cus. Market: the chosen client's card with the markets of its bookings.</summary>
    Private Sub smnuReportCusMarket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuReportCusMarket.Click
        Try
            If dgdList.CurrentRow Is Nothing Then Exit Sub
            Dim id As String = dgdList("customer_id", dgdList.CurrentRow.Index).Value.ToString
            Dim frm As New frmReportCusMarket
            frm.oTable = ReadParams("SELECT * FROM customer WHERE customer_id = @p0", id)
            frm.oTableMarket = ReadParams("SELECT DISTINCT Market.MarketCode, Market.Market FROM ContainerOutboundNotify INNER JOIN Market ON Market.Market_ID = ContainerOutboundNotify.Market_ID " & _
                                          "WHERE ContainerOutboundNotify.customer_id = @p0 ORDER BY Market.MarketCode", id)
            frm.Show()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Report Cus. PIC: the chosen client's card with its persons (PIC).</summary>
    Private Sub smnuReportCusPIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuReportCusPIC.Click
        Try
            If dgdList.CurrentRow Is Nothing Then Exit Sub
            Dim id As String = dgdList("customer_id", dgdList.CurrentRow.Index).Value.ToString
            Dim frm As New frmReportCusPIC
            frm.oTable = ReadParams("SELECT * FROM customer WHERE customer_id = @p0", id)
            frm.oTablePIC = ReadParams("SELECT * FROM PIC WHERE customer_id = @p0 AND ISNULL(continued, 1) = 1 ORDER BY PIC", id)
            frm.Show()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub smnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        Close()
    End Sub

    Private Sub dgdList_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdList.ColumnHeaderMouseClick
        InsertAutoNumberToGrid(dgdList)
    End Sub
End Class

Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class DALNOREL_BookingSea
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrorHandler
        Dim mApprove As Boolean
        Dim mIndex As Integer
        Dim mSelected As Integer
        Dim mEditable As Boolean
        mSelected = dgdNhanvien.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If mSelected = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MessageBoxIcon.Information)
            Exit Sub
        End If
        If dgdNhanvien.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MessageBoxIcon.Information)
            Exit Sub
        End If
        With dgdNhanvien
            mIndex = .CurrentRow.Index
            If mIndex >= 0 Then
                mApprove = .Item("Approve", mIndex).Value
                mEditable = .Item("Editable", mIndex).Value
                If mStatus = "Normal" And mApprove = False And mEditable = True And UserRightForm.UserRight("frmDALNOREL_BookingSea", "Edit") Then
                    dgdNhanvien.Height = 430
                    dgdNhanvien.Enabled = False
                    tabUpdate.Visible = True
                    ReFormat()
                    SetMenu(False)
                    mCode = dgdNhanvien.Item("Manhanvien", mIndex).Value
                    mID = dgdNhanvien.Item("ID", mIndex).Value.ToString
                    mStatus = "Edit"
                    reText(mStatus)
                    RefreshData(mIndex)
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "You must assign access."), "", MessageBoxIcon.Information)
                End If
            End If
        End With
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Error)
    End Sub
  
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Booking Sea "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Booking Sea -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Booking Sea -> Add."
        End If
    End Sub
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrorHandler
        Me.Close()
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Error)
    End Sub
    Private Sub QueryNhanvien(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim cnnRec As SqlClient.SqlConnection
        Dim cmmRec As SqlClient.SqlCommand
        Dim adpOffice As SqlClient.SqlDataAdapter
        Dim dtsOffice As DataSet
        Dim strQuery As String
        cnnRec = New SqlClient.SqlConnection(strconnDG)
        dtsOffice = New DataSet
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryNhanvien("", 1)
        Else
            strQuery = MakeQueryNhanvien(argCriteria, index)
        End If

        cmmRec = New SqlClient.SqlCommand(strQuery, cnnRec)
        adpOffice = New SqlClient.SqlDataAdapter(cmmRec)

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        cnnRec.Open()
        adpOffice.Fill(dtsOffice, "Office")
        cnnRec.Close()
        oTable = dtsOffice.Tables(0)

        dgdNhanvien.DataSource = dtsOffice.Tables("Office")

        If dgdNhanvien.Enabled = False Then dgdNhanvien.Enabled = True
        If location > 0 And location < dgdNhanvien.Rows.Count And dgdNhanvien.Rows.Count > 0 Then
            dgdNhanvien.Rows(location).Selected = True
            dgdNhanvien.CurrentCell = dgdNhanvien.Rows(location).Cells(1)
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default
        If dgdNhanvien.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MessageBoxIcon.Information)
        End If
        InsertAutoNumberToGrid(dgdNhanvien)
        Exit Sub
ErrorHandler:
        If Not cnnRec Is Nothing Then cnnRec.Close()
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Error)
    End Sub

    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrorHandler
        MenuStrip.Enabled = argVisible
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Error)
    End Sub
    Private Sub UpdateFrame()
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Error)
    End Sub
    Private Sub ReFormat()

    End Sub
    Private Sub dgdOffice_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim mIndexRow As Integer
        mIndexRow = dgdNhanvien.CurrentRow.Index
        Dim intColumnIndex As Integer
        On Error GoTo ErrorHandler
        intColumnIndex = e.ColumnIndex
        Dim intRowIndex As Integer = e.RowIndex
        If intColumnIndex < 0 Then Exit Sub
        If dgdNhanvien.Columns(intColumnIndex).Name.ToUpper() = "APPROVE" And dgdNhanvien.CurrentCellAddress.Y = mIndexRow Then
            ApproveOffice()
        End If

        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Error)
    End Sub
    Private Sub dgdThietbi_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        InsertAutoNumberToGrid(dgdNhanvien)
    End Sub

    Private Sub dgdOffice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim mSelected, i As Integer
        mSelected = dgdNhanvien.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            If mSelected > 0 Then
                Dim stb As New Text.StringBuilder

                For i = 0 To mSelected - 1
                    DeleteRow(dgdNhanvien.SelectedRows(i).Index)
                Next
            End If
            QueryNhanvien("", 1, 0)
        End If
    End Sub

    Private Sub smnuDisplayDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        smnuDisplayDepartment.Checked = Not smnuDisplayDepartment.Checked
        UpdateFrame()
    End Sub

    Private Sub smnuDisplayName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        smnuDisplayName.Checked = Not smnuDisplayName.Checked
        UpdateFrame()
    End Sub

    Private Sub smnuDisplayCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        smnuDisplayCode.Checked = Not smnuDisplayCode.Checked
        UpdateFrame()
    End Sub
    Public Sub empty()
        txtShipper.Text = ""
        txtConsignee.Text = ""
        txtNotify.Text = ""
        txtPONumber.Text = ""
        txtSCACCode.Text = ""
        txtServiceContract.Text = ""
        txtServiceEnquired.Text = ""
        cboVesselVoy.Text = ""
        cboPortOfLoading.Text = ""
        cboPortOfDischarge.Text = ""
        cboPlaceOfDelivery.Text = ""
        txtcargoReceiptMode.Text = ""
        txtServiceInquired.Text = ""
        txtVolumn.Text = ""
        txtCommodity.Text = ""
        txtTypePackage.Text = ""
        txtGWeightMeas.Text = ""
        txtReeferShipment.Text = ""
        txtFreshAirExchange.Text = ""
        txtVent.Text = ""
        txtAgriculture.Text = ""
        txtStuffing.Text = ""
        txtReturnFull.Text = ""
        txtFreightCharge.Text = ""
        txtSpecialRequirement.Text = ""
        txtShipperConfirmation.Text = ""
    End Sub
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrorHandler
        ' The request's fields into the three tabs, as cmdOK saves them.
        With dgdNhanvien
            txtShipper.Text = .Item("SHIPPER", index).Value.ToString
            txtConsignee.Text = .Item("CONSIGNEE", index).Value.ToString
            txtNotify.Text = .Item("NOTIFYPARTY", index).Value.ToString
            txtPONumber.Text = .Item("PONUMBER", index).Value.ToString
            txtServiceContract.Text = .Item("SERVICECONTRACTNUMBER", index).Value.ToString
            txtServiceEnquired.Text = .Item("SERVICEENQUIRED", index).Value.ToString
            txtSCACCode.Text = .Item("SCACCODE", index).Value.ToString
            cboVesselVoy.Text = .Item("VESSELVOY", index).Value.ToString
            If Not IsDBNull(.Item("ETD", index).Value) Then dtpETD.Value = .Item("ETD", index).Value
            cboPortOfLoading.Text = .Item("PORTOFLOADING", index).Value.ToString
            cboPortOfDischarge.Text = .Item("PORTOFDISCHARGE", index).Value.ToString
            cboPlaceOfDelivery.Text = .Item("PLACEOFDELIVERY", index).Value.ToString
            txtServiceInquired.Text = .Item("SERVICEINQUIRED", index).Value.ToString
            txtcargoReceiptMode.Text = .Item("CARGORECEIPTMODE", index).Value.ToString
            txtVolumn.Text = .Item("VOLUMENUMBEREQUIPMENTTYPE", index).Value.ToString
            txtCommodity.Text = .Item("COMMODITY", index).Value.ToString
            txtTypePackage.Text = .Item("NUMBERTYPEOFPACKAGE", index).Value.ToString
            txtGWeightMeas.Text = .Item("GROSSWEIGHTMEASUREMENT", index).Value.ToString
            txtReeferShipment.Text = .Item("REEFERSHIPMENTFORREEFER", index).Value.ToString
            txtFreshAirExchange.Text = .Item("FRESHAIREXCHANGEREQUIREMENTS", index).Value.ToString
            txtVent.Text = .Item("Ventilation", index).Value.ToString
            txtAgriculture.Text = .Item("AGRICULTURESHIPMENTS", index).Value.ToString
            txtStuffing.Text = .Item("STUFFINGPLACE", index).Value.ToString
            txtReturnFull.Text = .Item("RETUNRFULLCONTAINER", index).Value.ToString
            txtFreightCharge.Text = .Item("FREIGHTCHARGES", index).Value.ToString
            txtSpecialRequirement.Text = .Item("SPECIALREQUIREMENTS", index).Value.ToString
            txtShipperConfirmation.Text = .Item("SHIPPERCONFIRMATION", index).Value.ToString
        End With
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Error)
    End Sub

    Private Sub frmListOffice_Move(ByVal sender As Object, ByVal e As System.EventArgs)
        ReFormat()
    End Sub
    Private Sub QueryBranch()
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Error)
    End Sub

    Private Sub smnuExportEcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportEcel.Click
        Try
            If dgdNhanvien.RowCount > 0 Then
                ExportExecel(dgdNhanvien, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

   
#Region "Equipment"
#Region "Query Equipment"

    Public Sub QueryGridEquipment(Optional ByVal location As Integer = 0)
        Try

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    Private Function CheckDataEquipment() As Boolean
        Try

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
        Return False
    End Function
    Private Sub RefreshDataEquipment(ByVal index As Integer)
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Error)

    End Sub

    Private Sub cmdOKEquipment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub cmdCancelEquipment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub tabUpdate_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub cboEquip_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub dgdEquipment_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

    Public Sub ApproveEquipment()
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MessageBoxIcon.Error)

    End Sub
#End Region
    Private Sub TabItem2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If IsNothing(tabUpdate.SelectedPanel) Then Exit Sub
            If mStatus = "Add" Then

                If mID = "{00000000-0000-0000-0000-000000000000}" Then
                    MsgBox("Input Office")
                    tabUpdate.SelectedTabIndex = 0
                End If


            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LọcThôngTinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LọcThôngTinToolStripMenuItem.Click
        Try
            gNameForm = Me.Name
            ShowForm(frmFilter, 1, Me)
            If Not frmFilter.strQuery = "Cancel" Then
                mFilter = frmFilter.strQuery
                QueryNhanvien("  " + mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub fraUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboNotify_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class

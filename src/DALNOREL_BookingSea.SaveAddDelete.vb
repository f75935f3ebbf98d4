' Keeps a grid of shipment booking requests (shipper, consignee, vessel, ports, cargo) and lets
' the user add, save, approve and remove them. The grid is filled through QueryNhanvien.
' MakeQueryNhanvien builds SQL that keeps only rows with Continued = 1, so a removal only sets
' Continued to 0 and the row drops out of the list. mStatus ("Normal", "Add" or "Edit") and mID
' hold the editing state between the menu handlers and cmdOK. Cancel, Save and closing the form
' all return the form to "Normal" with the edit tabs hidden.
Imports VB = Microsoft.VisualBasic
Imports System.Object
Imports System.String
Imports ADODB
Imports System.Data.SqlClient

Partial Public Class DALNOREL_BookingSea
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Function CheckData() As Boolean


    End Function
    ''' <summary>
    ''' Drops any pending edits: nothing is written, the tabs are hidden and the grid is usable
    ''' again.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCanCel.Click
        On Error GoTo ErrorHandler

        tabUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdNhanvien.Enabled = True

        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Saves only while mStatus is "Add" or "Edit"; in any other state the click does nothing.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler
        Dim rsLoc As New Recordset
        Dim cmdSelect As New ADODB.Command
        ' The three tabs' fields go into the request being edited (mID), or into a new row on Add
        ' (mID is then the placeholder, which no row has).
        If mStatus = "Add" Or mStatus = "Edit" Then
            cmdSelect.ActiveConnection = strconn
            cmdSelect.CommandText = "SELECT * FROM DALNOREL_BookingSea WHERE ID = ?"
            ' The ID goes in as a parameter rather than being pasted into the SQL text, so quotes
            ' in mID cannot break the query.
            cmdSelect.Parameters.Append(cmdSelect.CreateParameter("ID", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, mID))
            rsLoc.Open(cmdSelect, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            With rsLoc
                If .EOF Then
                    .AddNew()
                    ' A new row gets a fresh identifier here. mID keeps the placeholder, so a
                    ' second Save without another Add would insert yet another row.
                    .Fields("ID").Value = uniqueidentifier.NewId()
                End If
                .Fields("SHIPPER").Value = txtShipper.Text.Trim
                .Fields("CONSIGNEE").Value = txtConsignee.Text.Trim
                .Fields("NOTIFYPARTY").Value = txtNotify.Text.Trim
                .Fields("PONUMBER").Value = txtPONumber.Text.Trim
                .Fields("SERVICECONTRACTNUMBER").Value = txtServiceContract.Text.Trim
                .Fields("SERVICEENQUIRED").Value = txtServiceEnquired.Text.Trim
                .Fields("SCACCODE").Value = txtSCACCode.Text.Trim
                .Fields("VESSELVOY").Value = cboVesselVoy.Text.Trim
                ' .Date drops the picker's time part, so only the day is stored.
                .Fields("ETD").Value = dtpETD.Value.Date
                .Fields("PORTOFLOADING").Value = cboPortOfLoading.Text.Trim
                .Fields("PORTOFDISCHARGE").Value = cboPortOfDischarge.Text.Trim
                .Fields("PLACEOFDELIVERY").Value = cboPlaceOfDelivery.Text.Trim
                .Fields("SERVICEINQUIRED").Value = txtServiceInquired.Text.Trim
                .Fields("CARGORECEIPTMODE").Value = txtcargoReceiptMode.Text.Trim
                .Fields("VOLUMENUMBEREQUIPMENTTYPE").Value = txtVolumn.Text.Trim
                .Fields("COMMODITY").Value = txtCommodity.Text.Trim
                .Fields("NUMBERTYPEOFPACKAGE").Value = txtTypePackage.Text.Trim
                .Fields("GROSSWEIGHTMEASUREMENT").Value = txtGWeightMeas.Text.Trim
                .Fields("REEFERSHIPMENTFORREEFER").Value = txtReeferShipment.Text.Trim
                .Fields("FRESHAIREXCHANGEREQUIREMENTS").Value = txtFreshAirExchange.Text.Trim
                .Fields("Ventilation").Value = txtVent.Text.Trim
                .Fields("AGRICULTURESHIPMENTS").Value = txtAgriculture.Text.Trim
                .Fields("STUFFINGPLACE").Value = txtStuffing.Text.Trim
                .Fields("RETUNRFULLCONTAINER").Value = txtReturnFull.Text.Trim
                .Fields("FREIGHTCHARGES").Value = txtFreightCharge.Text.Trim
                .Fields("SPECIALREQUIREMENTS").Value = txtSpecialRequirement.Text.Trim
                .Fields("SHIPPERCONFIRMATION").Value = txtShipperConfirmation.Text.Trim
                ' Nothing is written until Update; an error before it jumps to the handler with
                ' the recordset left open and the form still in edit mode.
                .Update()
            End With
            rsLoc.Close()
            ' Reloads the grid so a new or changed row shows at once, then restores the same
            ' layout, menu and status as Cancel. blnUpdated records that data changed.
            QueryNhanvien("", 1, 0)
            tabUpdate.Visible = False
            ReFormat()
            SetMenu(True)
            mStatus = "Normal"
            reText(mStatus)
            blnUpdated = True
        End If
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Sets the starting state before the grid is filled; mID starts as the placeholder, so a Save
    ''' reached without Add inserts instead of overwriting.
    ''' </summary>
    Private Sub frmListOffice_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler
        mStatus = "Normal"
        blnUpdated = False
        mID = "{00000000-0000-0000-0000-000000000000}"
        tabUpdate.Visible = False
        SetDefaultGrid(dgdNhanvien, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        QueryNhanvien()
        UpdateFrame()
        ReFormat()
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub frmListOffice_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrHandler
        Call ReFormat()
        Exit Sub
ErrHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Reuses the Cancel handler so closing mid-edit leaves mStatus "Normal" and discards unsaved
    ''' input.
    ''' </summary>
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrorHandler
        cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' argCriteria is added straight after the closing bracket, so it must start with its own
    ''' connector. For example, " AND SHIPPER = 'X'" gives "... WHERE ( Continued = 1 ) AND SHIPPER
    ''' = 'X'".
    ''' </summary>
    Private Function MakeQueryNhanvien(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim szSQL As String
        szSQL = " select * "
        szSQL = szSQL & " FROM DALNOREL_BookingSea "
        szSQL = szSQL & "WHERE "
        szSQL = szSQL & " ("
        szSQL = szSQL & " Continued = 1 "
        szSQL = szSQL & ") "

        ' VB compares Nothing as equal to "", so a Nothing or empty argCriteria both give the base
        ' query.
        If Not IsNothing(argCriteria) And Not (argCriteria = "") Then
            MakeQueryNhanvien = szSQL & argCriteria
        Else
            MakeQueryNhanvien = szSQL
        End If

        Exit Function
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
        ' On error the base query is still returned, so the caller gets the unfiltered list rather
        ' than an empty string.
        MakeQueryNhanvien = szSQL
    End Function

    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrorHandler
        ' The same refusal message is shown when the user has the right but the form is not in
        ' "Normal" status, for example while another add is open.
        If mStatus = "Normal" And UserRightForm.UserRight("frmDALNOREL_BookingSea", "Add") Then

            tabUpdate.Visible = True
            ReFormat()
            SetMenu(False)

            ' Resetting mID makes the lookup in cmdOK find no row, which sends Save down the
            ' insert path.
            mID = "{00000000-0000-0000-0000-000000000000}"
            mCode = ""
            mStatus = "Add"
            reText(mStatus)

            empty()

            tabUpdate.SelectedTabIndex = 0
        Else
            DisplayMessage(True, "Sorry, the proccess requires an access rigth to carry out.", "", MsgBoxStyle.Exclamation)
        End If
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
    End Sub
    ''' <summary>
    ''' Toggles the Approve flag of the current grid row: true becomes false and false becomes true.
    ''' </summary>
    Public Sub ApproveOffice()
        On Error GoTo ErrorHandler
        If dgdNhanvien.RowCount = 0 Then Exit Sub
        Dim Index As Integer
        Index = dgdNhanvien.CurrentRow.Index

        ' Refuses when the row is locked for editing or the user lacks the Approve right. It then
        ' reloads the list, passing the current row index.
        If Not dgdNhanvien.Item("Editable", Index).Value Or Not UserRightForm.UserRight("frmDALNOREL_BookingSea", "Approve") Then
            DisplayMessage(True, "Sorry, the proccess requires an access rigth to carry out.", "", MsgBoxStyle.Exclamation)
            QueryNhanvien("", 1, Index)
            Exit Sub
        End If
        Dim szsql As String = "Select * from DALNOREL_BookingSea where Id= '" & dgdNhanvien.Item("ID", Index).Value.ToString.Replace("'", "''") & "' and continued=1 "
        ' Uses the shared rsOfficeList recordset. The error handler closes it through
        ' CloseRecordset, so a failure does not leave it open for the next call.
        rsOfficeList.Open(szsql, CALTEZAEnv.CALTEZAConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        Dim ApproveValue As Boolean
        ApproveValue = Not rsOfficeList.Fields("Approve").Value
        rsOfficeList.Update("Approve", ApproveValue)
        rsOfficeList.Close()
        QueryNhanvien("", 1, Index)
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
        CloseRecordset(rsOfficeList)
    End Sub

    ''' <summary>
    ''' index is a grid row, not a database ID. The row is read from dgdNhanvien before any database
    ''' work, so the grid must not be refreshed between selecting and calling this.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrorHandler
        Dim RSKiemtra As New ADODB.Recordset
        Dim iCheckEOF As Boolean
        ' Any active linked row in VELTEVANchitietthuclaphopdong blocks the removal. This check
        ' runs first, before the approval, lock and rights checks.
        Dim szSQl As String = "Select * from VELTEVANchitietthuclaphopdong WHERE nhanvienID = '" & dgdNhanvien.Item("id", index).Value.ToString.Replace("'", "''") & "' and continued=1 "
        RSKiemtra.Open(szSQl, CALTEZAEnv.CALTEZAConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        iCheckEOF = RSKiemtra.EOF
        RSKiemtra.Close()
        If Not iCheckEOF Then
            DisplayMessage(True, "Nhân viên này không thể xóa, vì có tron danh sách thực lắp của Hợp đồng.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The approval check comes before the lock and rights checks, so an approved row is
        ' refused with the approval message even if it is also locked.
        If Not IsNothing(dgdNhanvien.Item("Approve", index)) Then
            If dgdNhanvien.Item("Approve", index).Value Then
                DisplayMessage(True, "Xin lỗi, dữ liệu này đã được Duyệt.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If Not IsNothing(dgdNhanvien.Item("Editable", index)) Then
            If Not dgdNhanvien.Item("Editable", index).Value Then
                DisplayMessage(True, "Xin lỗi, dữ liêu này đã bị khóa phần EDIT.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If Not UserRightForm.UserRight("frmDALNOREL_BookingSea", "Delete") Then
            DisplayMessage(True, "Xin lỗi, bạn cần được phân quyền để thực hiện chức năng này.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim Msg As String
        Msg = "Bạn thật sự muốn xóa nhân viên : " & dgdNhanvien.Item("hoten", index).Value.ToString
        ' Only an explicit OK from the confirmation removes the row; any other answer returns
        ' without changes.
        If ConfirmMessage(True, Msg) = vbOK Then

            szSQl = "Select * from DALNOREL_BookingSea where Id= '" & dgdNhanvien.Item("ID", index).Value.ToString.Replace("'", "''") & "'"
            rsOfficeList.Open(szsql, CALTEZAEnv.CALTEZAConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            ' A soft delete: the row stays in the table. Setting continued to 0 takes it out of
            ' every list built by MakeQueryNhanvien.
            rsOfficeList.Fields("continued").Value = 0
            rsOfficeList.Update()
            rsOfficeList.Requery()
            rsOfficeList.Close()
            ' The grid is not refreshed here, so callers reload it themselves, as smnuDelete_Click
            ' does after its loop.
            blnUpdated = True
        End If
        Exit Sub
ErrorHandler:
        DisplayMessage(True, msgErr(Me, Err.Description, ""), "", MsgBoxStyle.Exclamation)
        CloseRecordset(rsOfficeList)
    End Sub

    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        ' As the Delete key on the grid (dgdOffice_KeyDown): each selected request, then the list again.
        Dim mSelected, i As Integer
        ' Counts the selected rows once, before any removal. Because DeleteRow does not reload the
        ' grid, SelectedRows keeps the same rows and indexes for the whole loop.
        mSelected = dgdNhanvien.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If mSelected = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        For i = 0 To mSelected - 1
            DeleteRow(dgdNhanvien.SelectedRows(i).Index)
        Next
        ' One reload after all rows are processed; rows that were refused stay in the list
        ' unchanged.
        QueryNhanvien("", 1, 0)
    End Sub
End Class

Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports ADODB
Partial Public Class frmLogistics
    Inherits System.Windows.Forms.Form

    Sub QueryCombo()
        Try
            Dim ColumnName As String
            Dim StrSQLmanh As String
            Dim displayMember As String
            Dim valueMember As String 'ok

            Me.cboMBLCarrier.Items.Clear()

            Dim strSql As String
            ColumnName = "ref"
            valueMember = "ref"
            If UCase(gDepartment) = "SALE" Then
                strSql = "Select distinct ref,ref From Logistics where salecode='" & Replace(gSaleCode, "'", "''") & "' and Continued=1 "
            Else
                strSql = "Select distinct ref,ref From Logistics where Continued=1 "
            End If
            loadDataToObject(cboMBLCarrier, strSql, ColumnName, valueMember)


            ColumnName = "blob_id"
            valueMember = "MBLMAWB"
            Me.cboCopyHBL.Items.Clear()
            Me.cboMBLTo.Items.Clear()
            strSql = "Select distinct blob_id,MBLMAWB From Logistics where Continued=1  "

            loadDataToObject(cboCopyHBL, strSql, ColumnName, valueMember)

            loadDataToObject(cboMBLTo, strSql, ColumnName, valueMember)

            ColumnName = "items"
            valueMember = "items"
            cboitems.Items.Clear()
            strSql = "Select distinct items from theodoilohanglogistics order by items "
            loadDataToObject(cboitems, strSql, ColumnName, valueMember)

            cboops.Items.Clear()
            ColumnName = "usr"
            valueMember = "usr"
            strSql = "Select  usr from userlist order by usr "
            loadDataToObject(cboops, strSql, ColumnName, valueMember)

            ColumnName = "blob_id"
            valueMember = "HBLHAWB"
            Me.txtHBLHAWB.Items.Clear()
            strSql = "Select distinct blob_id,HBLHAWB,dateupdate From Logistics where Continued=1 order by dateUpdate desc "
            loadDataToObject(txtHBLHAWB, strSql, ColumnName, valueMember)



            ColumnName = "terminalName"
            valueMember = "terminalName"
            cboCY.Items.Clear()
            strSql = "Select terminalName,terminalName From terminal where Continued=1 Order By terminalName "
            loadDataToObject(cboCY, strSql, ColumnName, valueMember)

            ColumnName = "shippingline"
            valueMember = "shippingline"
            cboCarrier.Items.Clear()
            strSql = "Select shippingline,shippingline From shippingline where Continued=1 Order By shippingline "
            loadDataToObject(cboCarrier, strSql, ColumnName, valueMember)

            ColumnName = "Agency_Id"
            valueMember = "AgencyName"
            cboagency.Items.Clear()
            strSql = "Select Agency_Id,AgencyName from agency where CONTINUED=1 Order by agencyname"
            loadDataToObject(cboagency, strSql, ColumnName, valueMember)


            ColumnName = "shipper"
            valueMember = "shipper"
            cboShipper.Items.Clear()
            strSql = "Select distinct Shipper from Logistics where CONTINUED=1 Order by shipper "
            loadDataToObject(cboShipper, strSql, ColumnName, valueMember)

            ColumnName = "consignee"
            valueMember = "consignee"
            strSql = "Select distinct consignee from Logistics where CONTINUED=1 Order by consignee "
            loadDataToObject(cboConsignee, strSql, ColumnName, valueMember)

            ColumnName = "notify"
            valueMember = "notify"
            cboNotify.Items.Clear()
            strSql = "Select distinct notify from Logistics where CONTINUED=1 Order by notify "
            loadDataToObject(cboNotify, strSql, ColumnName, valueMember)

            ColumnName = "salecode"
            valueMember = "salecode"
            cboSale.Items.Clear()
            strSql = "Select salecode,salecode from sale where CONTINUED=1 Order by salecode "
            loadDataToObject(cboSale, strSql, ColumnName, valueMember)


            ColumnName = "customer_id"
            valueMember = "company"
            strSql = "Select customer_id,company from customer where CONTINUED=1 Order by company "
            cbocusdebit.Items.Clear()
            cbocuscredit.Items.Clear()
            loadDataToObject(cbocusdebit, strSql, ColumnName, valueMember)
            loadDataToObject(cbocuscredit, strSql, ColumnName, valueMember)
            cboitemdebit.Items.Clear()
            cboitemcredit.Items.Clear()
            ColumnName = "charge"
            valueMember = "charge"
            strSql = "Select charge,charge from charge where CONTINUED=1 Order by charge "

            Dim displayMember1 As String
            Dim valueMember1 As String
            displayMember1 = "charge_id" ' ten cua cot
            valueMember1 = "charge_code" 'ten cac phan tu cua cot
            strSql = "Select charge_id,charge_code from charge where CONTINUED=1 Order by charge_code "
            loadDataToObject(cboitemcredit, strSql, displayMember1, valueMember1)
            loadDataToObject(cboitemdebit, strSql, displayMember1, valueMember1)

            txtPOL.Items.Clear()
            ColumnName = "POL"
            valueMember = "POL"
            strSql = "Select distinct POL,POL from Logistics where CONTINUED=1 Order by POL "
            loadDataToObject(txtPOL, strSql, ColumnName, valueMember)

            txtPOD.Items.Clear()
            ColumnName = "POd"
            valueMember = "POd"
            strSql = "Select distinct POd,POd from Logistics where CONTINUED=1 Order by POd "
            loadDataToObject(txtPOD, strSql, ColumnName, valueMember)

            cbopodcode.Items.Clear()
            ColumnName = "port_code"
            valueMember = "port_code"
            strSql = "Select port_code,port from port where CONTINUED=1 Order by port_code "
            loadDataToObject(cbopodcode, strSql, ColumnName, valueMember)
            loadDataToObject(cbopolCode, strSql, ColumnName, valueMember)

            txtPOR.Items.Clear()
            ColumnName = "POr"
            valueMember = "POr"
            strSql = "Select distinct POr,POr from Logistics where CONTINUED=1 Order by POr "
            loadDataToObject(txtPOR, strSql, ColumnName, valueMember)

            txtDel.Items.Clear()
            ColumnName = "del"
            valueMember = "del"
            strSql = "Select distinct del,del from Logistics where CONTINUED=1 Order by del "
            loadDataToObject(txtDel, strSql, ColumnName, valueMember)

            txtDest.Items.Clear()
            ColumnName = "dest"
            valueMember = "dest"
            strSql = "Select distinct dest,dest from Logistics where CONTINUED=1 Order by dest "
            loadDataToObject(txtDest, strSql, ColumnName, valueMember)

            cboquotationNo.Items.Clear()
            ColumnName = "quotationid"
            valueMember = "quotationNo"
            If UCase(gDepartment) = "SALE" Then
                strSql = "Select quotationid,quotationNo from quotation where salename ='" & Replace(strUserId, "'", "''") & "' order by quotationNo "
            Else
                strSql = "Select quotationid,quotationNo from quotation  order by quotationNo "
            End If
            loadDataToObject(cboquotationNo, strSql, ColumnName, valueMember)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Function CheckData() As Boolean
        On Error GoTo local_error
        Exit Function

local_error:
        MsgBox(msgErr(Me, Err.Description))
    End Function

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Try
            mStatus = "Normal"
            reText(mStatus)
            cmdOK.Enabled = False
            dgdHBL.Enabled = True
            TabControl1.Enabled = False

            Dim Cmd As New ADODB.Command
            Try
                Cmd.ActiveConnection = strconn
                With Cmd
                    .CommandText = "delete from billonline where id= '" & Replace(mLogisticsID, "'", "''") & "' and userupdate='" & Replace(strUserId, "'", "''") & "'"
                    .Execute(, , 1)
                End With
            Catch ex As Exception

            End Try
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        'Kiem tra du lieu truoc khi cap nhat - SAVE
        Try

            Dim rsData As New ADODB.Recordset
            Dim intRow As Integer

            Dim strSql_Renamed As String
            Dim TempIDLogistics As String

            intRow = 0 ' chua xac dinh duoc bi loi


            If mStatus = "Edit" Then intRow = dgdHBL.CurrentRow.Index

            If txteta.Text = "" Or txtetd.Text = "" Then
                DisplayMessage(True, "ETD, ETA ?")
                Exit Sub
            End If
            If txteta.Text.ToString.Trim.Length = 11 Then
            Else
                DisplayMessage(True, "ETD, ETA (dd-MMM-yyyy)")
                Exit Sub
            End If
            If txtetd.Text.ToString.Trim.Length = 11 Then
            Else
                DisplayMessage(True, "ETD, ETA (dd-MMM-yyyy)")
                Exit Sub
            End If


            If UserRightForm.UserRight("mnuLogistics", "Edit") = True Then

                Try
                    copyHistory("Logistics", "blob_id", mLogisticsID, "history")
                Catch ex As Exception

                End Try
                If mStatus = "Add" Or mStatus = "Edit" Then
                    strSql_Renamed = strCarrierSelect
                    strSql_Renamed = strSql_Renamed & "FROM Logistics "
                    strSql_Renamed = strSql_Renamed & "WHERE BLOB_ID = '" & Replace(mLogisticsID, "'", "''") & "' and continued=1 "
                    rsData.Open(strSql_Renamed, strconn, 2, 3, 1) ' ket noi voi cach dong
                    Try

                    'Truong hop la them moi
                    With rsData
                        If .EOF Then
                            .AddNew()
                            .Fields("BLOB_ID").Value = uniqueidentifier.NewId()
                        End If

                        TempIDLogistics = .Fields("BLOB_ID").Value

                        .Fields("itemAlvaRa").Value = cboitemALVARA.Text
                        .Fields("ops").Value = cboops.Text
                        .Fields("tkhq").Value = txttkhq.Text

                        .Fields("tongsoluong").Value = txttongsoluong.Text
                        .Fields("tongsoluong1").Value = txttongsoluong1.Text
                        .Fields("tongsoluong2").Value = txttongsoluong2.Text

                        .Fields("loai").Value = loai.Text
                        .Fields("loai1").Value = loai1.Text
                        .Fields("loai2").Value = loai2.Text


                        .Fields("tongkien").Value = tongkien.Text
                        .Fields("tongkg").Value = tongkg.Text
                        .Fields("tongkhoi").Value = tongkhoi.Text

                        .Fields("LCL").Value = chklcl.Checked
                        .Fields("FCL").Value = chkfcl.Checked
                        .Fields("Consol").Value = chkconsol.Checked
                        .Fields("air").Value = chkair.Checked


                        .Fields("closeFile").Value = chkClose.Checked

                        .Fields("MBLCarrier").Value = txtMBLCarrier.Text
                        .Fields("MBLMAWB").Value = txtMBLMAWB.Text
                        .Fields("HBLHAWB").Value = txtHBLHAWB.Text
                        .Fields("BKNo").Value = txtBKNo.Text

                        .Fields("ref").Value = txtRef.Text
                        .Fields("CY_CFS_ITEM").Value = txtCYCFS.Text
                        .Fields("bl_type").Value = txtBL_Type.Text
                        .Fields("vessel").Value = txtVessel.Text
                        .Fields("voyage").Value = txtVoyage.Text
                        .Fields("ETA").Value = txteta.Text
                        .Fields("SAILINGDATE").Value = txtetd.Text
                        .Fields("pol").Value = txtPOL.Text
                        .Fields("poR").Value = txtPOR.Text
                        .Fields("podcode").Value = cbopodcode.Text
                        .Fields("polcode").Value = cbopolCode.Text
                        .Fields("pod").Value = txtPOD.Text
                        .Fields("del").Value = txtDel.Text
                        .Fields("dest").Value = txtDest.Text
                        .Fields("remarks").Value = txtRemarks.Text
                        .Fields("importCy").Value = cboCY.Text
                        .Fields("shippingline").Value = cboCarrier.Text
                        .Fields("salecode").Value = cboSale.Text

                        .Fields("AgencyName").Value = txtAgencyName.Text
                        .Fields("shipper").Value = txtShipper.Text
                        .Fields("consignee").Value = txtConsignee.Text
                        .Fields("notify").Value = txtNotify.Text
                        .Fields("saycontainer").Value = txtSayContainer.Text
                        .Fields("ShippingMARKS").Value = txtShippingMarks.Text
                        .Fields("DESCRIPTION").Value = txtDescription.Text
                        .Fields("FreightAmount").Value = txtFreightAmount.Text
                        .Fields("FreightPayableAt").Value = txtFreightPayableAt.Text
                        .Fields("PlaceAndDate").Value = txtPlaceAndDate.Text
                        .Fields("NumberOfOriginal").Value = txtNumberOfOriginal.Text
                        .Fields("Prepaid").Value = txtPP.Text
                        .Fields("Collect").Value = txtCC.Text
                        .Fields("OnboardDate").Value = txtOnboardDate.Text
                        .Fields("ShipperRef").Value = txtShipperRef.Text

                        .Fields("remarks").Value = txtRemarks.Text
                        .Fields("paidreceived").Value = txtPaidReceived.Text
                        .Fields("pkgs").Value = txtPackages.Text
                        .Fields("sentHPGDate").Value = txtSentHPG.Text


                        .Fields("nodebit").Value = txtNoDebit.Text
                        .Fields("nocredit").Value = txtNoCredit.Text
                        .Update()

                    End With

                    Finally
                        CloseRecordset(rsData)
                    End Try

                    dgdHBL.Enabled = True
                    ReFormat()

                    QueryPort(mFilter, 1, intRow)

                    mStatus = "Normal"
                    cmdOK.Enabled = False
                    reText(mStatus)
                    blnUpdated = True
                    TabControl1.Enabled = False

                End If
                Dim Cmd As New ADODB.Command
                Try
                    Cmd.ActiveConnection = strconn
                    With Cmd
                        .CommandText = "delete from billonline where id= '" & Replace(mLogisticsID, "'", "''") & "' and userupdate='" & Replace(strUserId, "'", "''") & "'"
                        .Execute(, , 1)
                    End With
                Catch ex As Exception

                End Try
            Else
                DisplayMessage(True, "Bạn cần được phân quyền.!")
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub

    Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        On Error GoTo local_error
        mStatus = "Normal"
        mStatusHinh = "Normal"
        mStatusContainer = "Normal"
        mStatusDebit = "Normal"
        mStatusCredit = "Normal"
        mStatusTheodoi = "Normal"
        ButtonX1.Enabled = False
        cmdOKHinh.Enabled = False
        blnUpdated = False
        Label126.Visible = True
        'Lay cac thong tin tu gia tri KhaiBao trong Form frmCommand
        SetDefaultGrid(dgdHBL, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

        mLogisticsID = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = Cursors.WaitCursor

        mID = "{00000000-0000-0000-0000-000000000000}"

        'Lay Combo TP, Gia,Truong
        QueryCombo()
        QueryUserReport()
        If gOptCurProfile <> "CALTEZA_IOB" Then
            'Doc profile cua chuong trinh
            Call objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If

        If mFlag = 0 Then
            QueryShipper()
        Else
            QueryShipper("  and " & mText1 & " like N'%" & Replace(mText2, "'", "''") & "%'")
        End If
        mFlag = 0

        UpdateFrame()

        'Lay kich thuoc ban dau cua Form - GetDefault Form
        'Kich thuoc ban dau cua form
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = Cursors.Default
        ReFormat()
        Me.BackColor = gMaunen
        TabControl1.BackColor = gMauFra
        TabPage1.BackColor = gMauFra
        Containers.BackColor = gMauFra
        cmdCancel_Click(eventSender, eventArgs)


        Exit Sub
local_error:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Public Sub EnableControl(ByVal Value As Boolean)
        Try

        Catch ex As Exception
            DisplayMessage(True, Err.Description)
        End Try
    End Sub

    Private Sub frmListPort_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo local_error

        Exit Sub
local_error:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo local_error
        cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
local_error:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo local_error

        Dim strSQL As String
        'Tao ra Query tu Table

        strSQL = " select blob_id,stuff(ref,1,8,'') as [order],REF,BKNo,MBLCarrier,MBLMAWB,HBLHAWB,shipper,consignee,notify,nodebit,nocredit,approve,editable,continued,userupdate" _
 & " ,DateUpdate "
        strSQL = strSQL & " FROM Logistics "
        strSQL = strSQL & "WHERE  "
        strSQL = strSQL & " Continued = 1 "


        If Not (IsNothing(argCriteria)) And argCriteria.Trim <> "" Then

            strSQL = strSQL & argCriteria
            MakeQueryPort = strSQL
            Exit Function
        End If


        MakeQueryPort = strSQL & "order by dateupdate desc "

        Exit Function
local_error:
        MsgBox(msgErr(Me, Err.Description))
        MakeQueryPort = strSQL
    End Function

    Public Function CodePort() As Integer
        Dim rsList As Recordset
        rsList = New Recordset
        rsList.Open("select Count(Port_Code) as CountNo" _
                    & " from Port", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

        CodePort = rsList.Fields("CountNo").Value
        rsList.Close()
    End Function

    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Logistics "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Logistics -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Logistics -> Add."
        End If
    End Sub
End Class

' Saves one inbound bill-of-lading record from the form into the inbound table and reloads the
' list grid that shows these records. On save, cmdOK_Click checks the cargo-type boxes and the
' ETA/ETD text. It then copies history, opens the row matching mInboundID through ADO (or adds one
' with a new id) and writes every form field into it. It re-queries the grid through QueryPort,
' which builds its SQL with MakeQueryPort and binds it with SqlClient. Load resets all status
' fields to "Normal" and the ids to the zero GUID before filling combos and the grid. mStatus,
' mInboundID, mFilter and blnUpdated are the state the handlers share.
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports System
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.Office.Interop


Partial Public Class frmInbound
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Writes only when the user holds the Edit right on mnuInbound and mStatus is "Add" or "Edit".
    ''' Any error outside the inner Try blocks lands in the outer Catch, which shows msgErr, and the
    ''' Finally still closes the recordset.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim adoNew As Recordset
        adoNew = New Recordset
        Try
            Dim strOpcode As String
            Dim strBL As String
            Dim strLCLCODE As String
            Dim iPos As Integer = 0

            'Kiem tra truong bat buoc nhap
            If (chkfcl.Checked = False And chklcl.Checked = False And chkconsol.Checked = False And chkair.Checked = False) Then
                General.DisplayMessage(True, "Kiểm tra loại hàng FCL,LCL,Consol.!", "", 48)
                Exit Sub
            End If

            ' In Edit mode the current grid row index is kept so QueryPort can reselect the same
            ' position after the reload; in Add mode it stays 0, which QueryPort treats as no
            ' reselection.
            If (mStatus = "Edit") Then
                iPos = dgdHBL.CurrentRow.Index
            End If

            If txteta.Text = "" Then
                General.DisplayMessage(True, "ETA ?", "", 48)
                Exit Sub
            End If
            ' Only the length is checked, not the content: a two-digit day, three-letter month and
            ' four-digit year plus two hyphens make 2+1+3+1+4 = 11 characters.
            If txteta.Text.ToString.Trim.Length = 11 Then

            Else
                General.DisplayMessage(True, "ETD, ETA (dd-MMM-yyyy)", "", 48)
                Exit Sub
            End If

            ' An empty ETD also fails here, since its trimmed length is 0.
            If txtetd.Text.ToString.Trim.Length = 11 Then

            Else
                General.DisplayMessage(True, "ETD, ETA (dd-MMM-yyyy)", "", 48)
                Exit Sub
            End If
            ' These three mask checks only show a warning; the save continues with whatever text
            ' the masked boxes hold.
            If (txtdateOfMasterBill.MaskFull = False) Then
                General.DisplayMessage(True, "Xin kiểm tra ngày phát hành Vận đơn gốc! ", "", 48)
            End If
            If (txtDateOfBillOfLading.MaskFull = False) Then
                General.DisplayMessage(True, "Xin kiểm tra ngày phát hành Vận đơn! ", "", 48)
            End If
            If (txtDepartureDate.MaskFull = False) Then
                General.DisplayMessage(True, "Xin kiểm tra ngày khởi hành ! ", "", 48)
            End If
            If (UserRightForm.UserRight("mnuInbound", "Edit")) Then
                If mStatus = "Add" Or mStatus = "Edit" Then
                    Try
                        ' History is copied before the row is overwritten; a failure here is
                        ' swallowed so the save still goes ahead.
                        Call copyHistory("inbound", "blib_id", mInboundID, "history")
                    Catch ex As Exception

                    End Try

                    ' Selects the row with this id and continued=1, with single quotes doubled.
                    ' The dynamic cursor with optimistic locking lets fields be assigned directly
                    ' and written back by Update.
                    strOpcode = strCarrierSelect
                    strOpcode = strOpcode & "FROM inbound "
                    strOpcode = strOpcode & "WHERE BLIB_ID = '" & Replace(mInboundID, "'", "''") & "' and continued=1 "
                    adoNew.Open(strOpcode, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                    With adoNew
                        'Chuan bi them
                        If adoNew.EOF Then
                            .AddNew()
                            .Fields("BLIB_ID").Value = uniqueidentifier.NewId
                        End If
                        strBL = .Fields("BLIB_ID").Value
                        ' The six fields below each have their own Try, so a failure on one of
                        ' them does not stop the others. A failure from sohoso down to ghichu
                        ' skips the rest of that group, but the assignments after the group still
                        ' run.
                        Try

                            Try
                                .Fields("ops").Value = cboops.Text.Trim()
                            Catch ex As Exception

                            End Try

                            Try
                                .Fields("polCode").Value = cboPOL.Text.Trim()
                            Catch ex As Exception

                            End Try

                            Try
                                .Fields("podCode").Value = cbopodCode.Text.Trim()
                            Catch ex As Exception

                            End Try

                            Try
                                .Fields("itemALVARA").Value = cboitemALVARA.Text.Trim()
                            Catch ex As Exception

                            End Try

                            Try
                                .Fields("email").Value = cboemail.Text.Trim()
                            Catch ex As Exception

                            End Try

                            Try
                                .Fields("TKHQ").Value = TXTTKHQ.Text.Trim()
                            Catch ex As Exception

                            End Try

                            .Fields("sohoso").Value = txtsohoso.Text.Trim()
                            .Fields("namdangkyhoso").Value = txtnamdangky.Text.Trim()
                            .Fields("chucNangCuaChungTu").Value = cboDocumentFunction.Text.Trim()
                            .Fields("loaichuyendi").Value = cboLoaichuyendi.Text.Trim()
                            .Fields("tentau").Value = txtNameOfShip.Text.Trim()
                            .Fields("soIMO").Value = txtIMONumber.Text.Trim()
                            .Fields("thoiGianDen").Value = txtDateTimeOfArrivalDeparture.Text.Trim()
                            .Fields("hohieu").Value = txtCallSign.Text.Trim()

                            .Fields("nguoiGuiHang").Value = txtconsigner.Text.Trim()
                            .Fields("nguoiNhanHang").Value = txtconsignee_Manifest.Text.Trim()
                            .Fields("cangden").Value = cbocangDen.Text.Trim()
                            .Fields("cangChuyentai").Value = cboportOftransit.Text.Trim()
                            .Fields("cangGiaohang").Value = cboPortOfDestination.Text.Trim()
                            .Fields("cangXephang").Value = cboPortOfLoad.Text.Trim()
                            .Fields("cangDoHang").Value = cboPortOfUnload.Text.Trim()
                            .Fields("soVanDon").Value = txtBillOfLading.Text.Trim()
                            .Fields("ngayPhatHanhVanDon").Value = txtDateOfBillOfLading.Text.Trim()
                            .Fields("soVanDonGoc").Value = txtMasterBillNumber.Text.Trim()
                            .Fields("ngayPhatHanhVanDonGoc").Value = txtdateOfMasterBill.Text.Trim()
                            .Fields("ngayKhoiHanh").Value = txtDepartureDate.Text.Trim()
                            .Fields("tongSoKienLoaiKien").Value = txtNumberAndKindOfPackage.Text.Trim()

                            .Fields("hscode").Value = txthscode.Text.Trim()
                            .Fields("notify1").Value = txtnotify1.Text.Trim()
                            .Fields("notify2").Value = txtnotify2.Text.Trim()
                            .Fields("diadiemgiaohang").Value = txtdiadiemgiaohang.Text.Trim()
                            .Fields("loaihang").Value = txtloaihang.Text.Trim()
                            .Fields("ghichu").Value = txtghichu.Text.Trim()



                        Catch ex As Exception
                        End Try

                        ' From here on, assignments sit outside any inner Try, so one failing
                        ' field aborts the save through the outer Catch and Update is never
                        ' reached.
                        .Fields("LCL").Value = chklcl.Checked
                        .Fields("FCL").Value = chkfcl.Checked
                        .Fields("Consol").Value = chkconsol.Checked
                        .Fields("air").Value = chkair.Checked

                        .Fields("tongsoluong").Value = txttongsoluong.Text
                        .Fields("tongsoluong1").Value = txttongsoluong1.Text
                        .Fields("tongsoluong2").Value = txttongsoluong2.Text

                        .Fields("loai").Value = loai.Text
                        .Fields("loai1").Value = loai1.Text
                        .Fields("loai2").Value = loai2.Text

                        .Fields("tongkien").Value = tongkien.Text
                        .Fields("tongkg").Value = tongkg.Text
                        .Fields("tongkhoi").Value = tongkhoi.Text
                        ' An empty commission box is stored as 0; the other text boxes are passed
                        ' to their fields exactly as typed.
                        .Fields("bkkcomm").Value = IIf(txtBKKComm.Text = "", 0, txtBKKComm.Text)

                        .Fields("kho").Value = txtKho.Text
                        .Fields("ManifestDate").Value = txtManifest.Text
                        .Fields("sentHPGDate").Value = txtSentHPG.Text

                        .Fields("closeFile").Value = chkClose.Checked
                        .Fields("nhanlenh").Value = chkNhanlenh.Checked
                        .Fields("ngaynhanlenh").Value = txtNgayNhanlenh.Text
                        .Fields("nguoinhanlenh").Value = txtNguoinhanlenh.Text
                        .Fields("Mbl").Value = txtMBL.Text
                        .Fields("hbl").Value = txtHBL.Text
                        .Fields("ref").Value = txtRef.Text
                        .Fields("CY_CFS_ITEM").Value = txtTerms.Text
                        .Fields("bl_type").Value = txtBL_Type.Text
                        .Fields("vessel").Value = txtVessel.Text
                        .Fields("voyage").Value = txtVoyage.Text
                        .Fields("ETA").Value = txteta.Text
                        .Fields("SAILINGDATE").Value = txtetd.Text
                        .Fields("pol").Value = txtPOL.Text
                        .Fields("pod").Value = txtPOD.Text
                        .Fields("del").Value = txtDel.Text
                        .Fields("dest").Value = txtDest.Text
                        .Fields("importCy").Value = cboCY.Text
                        .Fields("shippingline").Value = cboCarrier.Text
                        .Fields("salecode").Value = cboSale.Text
                        .Fields("AgencyName").Value = txtAgencyName.Text
                        .Fields("shipper").Value = txtShipper.Text
                        .Fields("consignee").Value = txtConsignee.Text
                        .Fields("notify").Value = txtNotify.Text
                        .Fields("ShippingMARKS").Value = txtShippingMarks.Text
                        .Fields("DESCRIPTION").Value = txtDescription.Text
                        .Fields("pkgs").Value = txtPackages.Text
                        .Fields("saycontainer").Value = txtSaycontainer.Text
                        .Fields("kgavailable").Value = txtChargeA.Text
                        .Fields("remarks").Value = txtRemarks.Text
                        .Fields("paidreceived").Value = txtPaidReceived.Text

                        .Fields("nodebit").Value = txtNoDebit.Text

                        .Fields("nocredit").Value = txtNoCredit.Text

                        ' After Update, the grid is re-enabled and both OK buttons are disabled.
                        ' The list is reloaded with the current filter and saved row index, then
                        ' the form returns to "Normal" with its title reset. blnUpdated records
                        ' that a save happened.
                        .Update()
                    End With
                    adoNew.Close()
                    dgdHBL.Enabled = True
                    Call ReFormat()
                    cmdOK.Enabled = False
                    cmdOKAll.Enabled = False

                    Call QueryPort(mFilter, 1, iPos)
                    mStatus = "Normal"
                    Call reText(mStatus)
                    blnUpdated = True

                    TabControl1.Enabled = False
                End If

                ' The billonline row for this inbound id and the current user is removed with
                ' errors ignored. This runs whenever the user has the right, even when mStatus is
                ' neither "Add" nor "Edit".
                Dim Cmd As New ADODB.Command
                Try
                    Cmd.ActiveConnection = strconn
                    Cmd.CommandText = "delete from billonline where id= '" & Replace(mInboundID, "'", "''") & "' and userupdate='" & Replace(Variable.strUserId, "'", "''") & "' "
                    Cmd.Execute(, , 1)
                    Cmd.ActiveConnection.Close()
                Catch ex As Exception
                End Try
            Else
                General.DisplayMessage(True, "Bạn cần được phân quyền.!", "", 48)

            End If

        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
        Finally
            CloseRecordset(adoNew)
        End Try
    End Sub


    ''' <summary>
    ''' Statuses and ids are reset first, because the lookups and cancel handlers called later work
    ''' from them. Any error jumps to ErrorHandler, which skips the rest of the load after showing
    ''' the message.
    ''' </summary>
    Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler
        cmdOKHinh.Enabled = False
        ButtonX1.Enabled = False

        mStatusCashLoan = "Normal"
        mCashLoanID = "{00000000-0000-0000-0000-000000000000}"
        mStatus = "Normal"
        mStatusHinh = "Normal"
        mStatusContainer = "Normal"
        mStatusDebit = "Normal"
        mStatusCredit = "Normal"
        mStatusTheodoi = "Normal"
        mTheodoiid = "{00000000-0000-0000-0000-000000000000}"
        blnUpdated = False
        SetDefaultGrid(Me.dgdHBL, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

        mInboundID = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = Cursors.WaitCursor

        Call QueryUserReport()
        Call QueryCombo()

        ' The saved form profile is applied for every profile except CALTEZA_IOB.
        If gOptCurProfile <> "CALTEZA_IOB" Then
            Call objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        ' A nonzero mFlag loads the grid pre-filtered with mText1 as the column name, used as
        ' given, and mText2 as a quote-doubled like-pattern. mFlag is cleared afterwards so later
        ' loads start unfiltered.
        If mFlag = 0 Then
            Call QueryShipper("", 1, 0)
        Else
            Call QueryShipper("  and " + mText1 + " like N'%" + Replace(mText2, "'", "''") + "%'", 1, 0)
        End If
        mFlag = 0
        Call UpdateFrame()
        ' CShort turns the 90%/85% size of ctrFrmMain into a Short. ReFormat below then replaces
        ' this size to fill frmMain unless the form is minimized.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = Cursors.Default
        Call ReFormat()
        SetDefaultGrid(Me.dgdHBL, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Me.BackColor = gMaunen
        TabControl1.BackColor = gMauFra
        TabPage1.BackColor = gMauFra
        Containers.BackColor = gMauFra
        ' The cancel handler runs here to put the editing controls into their idle state. The
        ' debit and credit cancel handlers at the end do the same for those sections.
        cmdCancel_Click(eventSender, eventArgs)


        Call Button50_Click(eventSender, eventArgs)
        ' Each port combo is filled separately through QueryPort_.
        QueryPort_(cboPortOfDestination)
        QueryPort_(cboPortOfLoad)

        QueryPort_(cboportOftransit)

        QueryPort_(cboPortOfUnload)

        QueryPort_(cbocangDen)


        cmdcancel_debit_Click(eventSender, eventArgs)
        cmdcancel_credit_Click(eventSender, eventArgs)

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    Public Sub EnableControl(ByVal Value As Boolean)
        Dim objControl As Control
        Try
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    Private Sub frmListPort_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Closing the form runs the same path as pressing Cancel.
    ''' </summary>
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrorHandler
        Call cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Builds the grid query. For the SALE department (compared case-insensitively) only rows whose
    ''' salecode equals gSaleCode are listed; otherwise every continued row is listed. argCriteria
    ''' is appended directly after the WHERE condition, so it must begin with " and ". For example,
    ''' " and MBL like N'%X%'" yields "... WHERE Continued = 1  and MBL like N'%X%'order by
    ''' dateupdate". The [order] column is REF with its first seven characters removed by STUFF.
    ''' </summary>
    Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strQuery As String
        If UCase(gDepartment) = "SALE" Then
            strQuery = " select blib_id,stuff(ref,1,7,'') as [order],REF,MBL,HBL,shipper,consignee,notify,nodebit,nocredit,approve,editable,continued,userupdate ,DateUpdate "
            strQuery = strQuery & " FROM inbound "

            strQuery = strQuery & "WHERE  "
            strQuery = strQuery & " (Continued = 1) and (salecode='" & Replace(gSaleCode, "'", "''") & "')  "
            If Not IsNothing(argCriteria) And argCriteria.Trim <> "" Then
                strQuery = strQuery & argCriteria

            End If

            Return strQuery & "order by dateupdate  "
        End If

        strQuery = " select blib_id,stuff(ref,1,7,'') as [order],REF,MBL,HBL,shipper,consignee,notify,nodebit,nocredit,approve,editable,continued,userupdate ,DateUpdate "
        strQuery = strQuery & " FROM inbound "

        strQuery = strQuery & "WHERE  "
        strQuery = strQuery & " Continued = 1 "
        If Not IsNothing(argCriteria) And argCriteria.Trim <> "" Then
            strQuery = strQuery & argCriteria

        End If

        Return strQuery & "order by dateupdate  "

' On error the partly built query string is returned after the message.
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strQuery
    End Function
    ''' <summary>
    ''' Returns the number of non-null Port_Code values in Port, since COUNT of a column skips
    ''' NULLs.
    ''' </summary>
    Public Function CodePort() As Integer
        Dim CurPortCode As Integer
        Dim adoCodePortType As New Recordset
        adoCodePortType.Open("select Count(Port_Code) as CountNo from Port", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
        CurPortCode = adoCodePortType.Fields("CountNo").Value
        adoCodePortType.Close()
        CodePort = CurPortCode
    End Function

    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Any status other than the three listed leaves the window title unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Inbound "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Inbound -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Inbound -> Add."
        End If
    End Sub

    ''' <summary>
    ''' Nothing as criteria falls back to an empty filter. The result fills the DataSet table
    ''' "PortList", whose first table is also kept in oTable, and is bound to the grid.
    ''' </summary>
    Private Sub QueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim Connect As New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim mySelectQuery As String
        If IsNothing(argCriteria) Then
            mySelectQuery = MakeQueryPort("", 1)
        Else
            mySelectQuery = MakeQueryPort(argCriteria, index)
        End If
        Dim Cmd As New SqlClient.SqlCommand(mySelectQuery, Connect)
        Dim Adp As New SqlClient.SqlDataAdapter(Cmd)
        Me.Cursor = Cursors.WaitCursor
        Connect.Open()
        Adp.Fill(ds, "PortList")
        Connect.Close()
        oTable = ds.Tables(0)
        dgdHBL.DataSource = ds.Tables("PortList")
        If (dgdHBL.Enabled = False) Then dgdHBL.Enabled = True
        ' A row is reselected only when 0 < location < row count; for example, location 3 with 10
        ' rows selects row 3 and makes its third cell current. Row 0 and out-of-range indexes
        ' leave the default selection.
        If location > 0 And location < dgdHBL.Rows.Count And dgdHBL.Rows.Count > 0 Then
            dgdHBL.Rows(location).Selected = True
            dgdHBL.CurrentCell = dgdHBL.Rows(location).Cells(2)

        End If
        Me.Cursor = Cursors.Default
        ' InsertAutoNumberToGrid runs after every reload, since rebinding replaces the rows.
        Call InsertAutoNumberToGrid(Me.dgdHBL)

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        ' Closes the connection if the error happened after it was opened.
        If Connect IsNot Nothing Then Connect.Close()
    End Sub
    Private Sub UpdateFrame()
        On Error GoTo ErrorHandler


        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' Positions the form just below frmMain's menu and tool strip plus 18 pixels, with a 10-pixel
    ''' margin. For example, a main height of 800 with a 24-pixel menu and a 25-pixel tool strip
    ''' gives Top 67 and Height 723. A minimized form is left as it is.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrorHandler

        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 10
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


    Private Sub dgdPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub


End Class

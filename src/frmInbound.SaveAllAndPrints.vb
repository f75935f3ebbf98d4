Imports ADODB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class frmInbound
    Inherits System.Windows.Forms.Form

  
    Private Sub cmdOKAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKAll.Click
        Try
            Dim rs As Recordset = New Recordset
            Dim BLib_ID As String
            Dim Tmp As String
            Dim i As Integer
            Dim vRowIndex As Integer = 0
            If chkfcl.Checked = False And chklcl.Checked = False And chkconsol.Checked = False And chkair.Checked = False Then
                DisplayMessage(True, "Kiểm tra loại hàng FCL,LCL,Consol.!", "", 48)
                Exit Sub
            End If
            If mStatus = "Edit" Then
                vRowIndex = dgdHBL.CurrentRow.Index()
            End If
            If txteta.Text = "" Then
                DisplayMessage(True, "ETA ?", "", 48)
                Exit Sub
            End If

            Dim dsChk As DataSet
            dsChk = New DataSet
            Dim strSQLChk As String
            strSQLChk = "select blib_id from inbound where ref='" & Replace(Me.cboMBL.Text, "'", "''") & "' and continued=1 "
            dsChk = ReadDataSet(strSQLChk)
            Dim strMsg As String
            strMsg = " Chú ý các Bill House sẽ được copy dữ liệu. Bạn thật sự muốn làm ?"
            If ConfirmMessage(True, strMsg) = 1 Then
                Dim rowindex As Integer
                Dim strSQL As String
                If dsChk.Tables(0).Rows.Count > 0 Then
                    For rowindex = 0 To dsChk.Tables(0).Rows.Count - 1
                        If mStatus = "Add" Or mStatus = "Edit" Then
                            strSQL = strCarrierSelect
                            strSQL = strSQL & "FROM inbound "
                            strSQL = strSQL & "WHERE BLIB_ID = '" & dsChk.Tables(0).Rows(rowindex).Item("blib_id").ToString & "' and continued=1 "
                            rs.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                            Try
                            With rs
                                If rs.EOF Then
                                    .AddNew()
                                    .Fields("BLIB_ID").Value = uniqueidentifier.NewId
                                End If
                                BLib_ID = .Fields("BLIB_ID").Value

                                Try
                                    .Fields("loaiChungtu").Value = txtnamdangky.Text.Trim()
                                    .Fields("chucNangCuaChungTu").Value = cboDocumentFunction.Text.Trim()

                                    .Fields("loaichuyendi").Value = cboLoaichuyendi.Text.Trim()
                                    .Fields("tentau").Value = txtNameOfShip.Text.Trim()
                                    .Fields("soIMO").Value = txtIMONumber.Text.Trim()
                                    .Fields("thoiGianDen").Value = txtDateTimeOfArrivalDeparture.Text.Trim()
                                    .Fields("hohieu").Value = txtCallSign.Text.Trim()

                                    .Fields("nguoiGuiHang").Value = txtconsigner.Text.Trim()
                                    .Fields("nguoiNhanHang").Value = txtconsignee_Manifest.Text.Trim()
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
                                .Fields("bkkcomm").Value = IIf(txtBKKComm.Text = "", 0, txtBKKComm.Text)
                                .Fields("kho").Value = txtKho.Text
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
                                .Fields("saycontainer").Value = txtSaycontainer.Text
                                .Fields("ShippingMARKS").Value = txtShippingMarks.Text
                                .Fields("DESCRIPTION").Value = txtDescription.Text
                                .Fields("kgavailable").Value = txtChargeA.Text
                                .Fields("pkgs").Value = txtPackages.Text
                                .Fields("nodebit").Value = txtNoDebit.Text
                                .Fields("nocredit").Value = txtNoCredit.Text
                                .Update()


                            End With
                            Finally
                                CloseRecordset(rs)
                            End Try
                        End If
                    Next
                End If
            Else
                Exit Sub
            End If
            dgdHBL.Enabled = True
            ReFormat()
            QueryPort(mFilter, 1, vRowIndex)
            mStatus = "Normal"
            blnUpdated = True
            cmdOK.Enabled = False
            cmdOKAll.Enabled = False
            Dim cmd As ADODB.Command
            cmd = New ADODB.Command
            Try
                cmd.ActiveConnection = strconn
                cmd.CommandText = "delete from billonline where id= '" & Replace(mInboundID, "'", "''") & "' and userupdate='" & Replace(Variable.strUserId, "'", "''") & "' "
                cmd.Execute()
                cmd.ActiveConnection.Close()

            Catch ex As Exception

            End Try

        Catch ex As Exception

            MsgBox(msgErr(Me, Err.Description, ""))

        End Try

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKCopy.Click
        If chkbill.Checked = True Then
            CopyHBL("inbound", "blib_id", FindValueID(cboCopyHBL, cboCopyHBL.Text), "blib_id", FindValueID(cboCopyHBLFrom, cboCopyHBLFrom.Text))
        ElseIf chkfreight.Checked = True Then
            CopyHBLFreight("Inboundfreight", "inboundid", FindValueID(cboCopyHBL, cboCopyHBL.Text), "inboundid", FindValueID(cboCopyHBLFrom, cboCopyHBLFrom.Text))

        End If

        QueryPort("", 1, 0)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitCopy.Click
        GroupBox3.Visible = False
    End Sub


    Private Sub GroupBox3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub GroupBox3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseDown
        X = e.X
        Y = e.Y
        Mdown = True
    End Sub

    Private Sub GroupBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseMove
        If Mdown = True Then
            GroupBox3.Left = e.X - X + GroupBox3.Left
            GroupBox3.Top = e.Y - Y + GroupBox3.Top
        End If
    End Sub

    Private Sub GroupBox3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseUp
        If Mdown = True Then
            Mdown = False
            GroupBox3.Left = e.X - X + GroupBox3.Left
            GroupBox3.Top = e.Y - Y + GroupBox3.Top
        End If
    End Sub

    Private Sub CopyFromToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyFromToolStripMenuItem.Click
        GroupBox3.Visible = True

    End Sub

    Private Sub ExportXlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportXlsToolStripMenuItem.Click

        Try
            If dgdHBL.RowCount = 0 Then Exit Sub
            ExportXls.ExportExecel(dgdHBL, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        QueryCombo()

    End Sub

    Private Sub ArriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArriToolStripMenuItem.Click
        On Error GoTo PROC_ERR

        Dim cntDemo As Integer
        cntDemo = dgdHBL.Rows.GetRowCount(windows.Forms.DataGridViewElementStates.Selected)
        If cntDemo = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)

            Exit Sub
        End If

        If dgdHBL.RowCount > 0 Then
            Dim iRowIndex As Integer = dgdHBL.CurrentRow.Index()


            gInboundID = dgdHBL("BLIB_ID", iRowIndex).Value.ToString()

            Dim ds As DataSet
            ds = New DataSet
            Dim strSQL As String
            strSQL = "select * from inbound where blib_id='" & gInboundID & "' "
            ds = ReadDataSet(strSQL)
            If ds.Tables(0).Rows.Count > 0 Then
                If ds.Tables(0).Rows(0).Item("closefile").ToString = "True" Then

                Else
                    DisplayMessage(True, "Lô hàng chưa close.!", "", 48)
                    Exit Sub
                End If
            End If
            VB6.ShowForm(frmPrintArrival, VB6.FormShowConstants.Modal, Me)
        End If

PROC_EXIT:
        Exit Sub

PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
        Resume PROC_EXIT
    End Sub

    Private Sub DOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DOToolStripMenuItem.Click
        On Error GoTo PROC_ERR

        Dim cntDemo As Integer
        cntDemo = dgdHBL.Rows.GetRowCount(windows.Forms.DataGridViewElementStates.Selected)
        If cntDemo = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)

            Exit Sub
        End If
        If dgdHBL.RowCount > 0 Then
            Dim iRowIndex As Integer = dgdHBL.CurrentRow.Index()


            gInboundID = dgdHBL("BLIB_ID", iRowIndex).Value.ToString()
            Dim ds As DataSet
            ds = New DataSet
            Dim strSQL As String
            strSQL = "select * from inbound where blib_id='" & gInboundID & "' "
            ds = ReadDataSet(strSQL)
            If ds.Tables(0).Rows.Count > 0 Then
                If ds.Tables(0).Rows(0).Item("closefile").ToString = "True" Then

                Else
                    DisplayMessage(True, "Lô hàng chưa close.!", "", 48)
                    Exit Sub
                End If
            End If
            VB6.ShowForm(frmPrintDO, VB6.FormShowConstants.Modal, Me)

        End If

PROC_EXIT:
        Exit Sub

PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
        Resume PROC_EXIT
    End Sub

    Private Sub DebitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebitToolStripMenuItem.Click
        On Error GoTo PROC_ERR

        Dim cntDemo As Integer
        cntDemo = dgdHBL.Rows.GetRowCount(windows.Forms.DataGridViewElementStates.Selected)
        If cntDemo = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)

            Exit Sub
        End If
        cboCusDebitIn.Items.Clear()
        If dgdHBL.RowCount > 0 Then
            Dim iRowIndex As Integer = dgdHBL.CurrentRow.Index()


            gInboundID = dgdHBL("BLib_ID", iRowIndex).Value.ToString()
            Dim ds As DataSet
            ds = New DataSet
            Dim strSQL As String
            strSQL = "select * from inbound where blib_id='" & gInboundID & "' "
            ds = ReadDataSet(strSQL)
            If ds.Tables(0).Rows.Count > 0 Then
                If ds.Tables(0).Rows(0).Item("closefile").ToString = "True" Then

                Else
                    DisplayMessage(True, "Lô hàng chưa close.!", "", 48)
                    Exit Sub
                End If
            End If
            Dim svalue As String
            Dim sDisplay As String
            Dim sSql As String
            svalue = "CustomerID"
            sDisplay = "company"
            sSql = "Select CustomerID,company from inboundfreight left join customer on inboundfreight.CustomerID=customer.customer_id where inboundid='" & gInboundID & "'  and debitcredit='Debit' "
            loadDataToObjectNoClear(cboCusDebitIn, sSql, svalue, sDisplay)

        End If
        GroupBox4.Visible = True


PROC_EXIT:
        Exit Sub

PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
        Resume PROC_EXIT
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim cntDemo As Integer
        cntDemo = dgdHBL.Rows.GetRowCount(windows.Forms.DataGridViewElementStates.Selected)
        If cntDemo = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        If dgdHBL.RowCount > 0 Then
            Dim iRowIndex As Integer = dgdHBL.CurrentRow.Index()

            gInboundID = dgdHBL("BLib_ID", iRowIndex).Value.ToString()
            gInboundCusID = FindValueID(cboCusDebitIn, cboCusDebitIn.Text)
            If CHKUSd.Checked = False Then
                VB6.ShowForm(frmReportDebitusd, VB6.FormShowConstants.Modal, Me)
            Else
                VB6.ShowForm(frmReportDebitNguyente, VB6.FormShowConstants.Modal, Me)
            End If
        End If
    End Sub

    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        GroupBox4.Visible = False
    End Sub

    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub DebitToolStripMenuItem_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DebitToolStripMenuItem.MouseDown

    End Sub

    Private Sub DebitToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DebitToolStripMenuItem.MouseMove

    End Sub

    Private Sub DebitToolStripMenuItem_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DebitToolStripMenuItem.MouseUp

    End Sub

    Private Sub GroupBox4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox4.MouseDown
        X = e.X
        Y = e.Y
        Mdown = True
    End Sub

    Private Sub GroupBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox4.MouseMove
        If Mdown = True Then
            GroupBox4.Left = e.X - X + GroupBox4.Left
            GroupBox4.Top = e.Y - Y + GroupBox4.Top
        End If
    End Sub

    Private Sub GroupBox4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox4.MouseUp
        If Mdown = True Then
            Mdown = False
            GroupBox4.Left = e.X - X + GroupBox4.Left
            GroupBox4.Top = e.Y - Y + GroupBox4.Top
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim cntDemo As Integer
        cntDemo = dgdHBL.Rows.GetRowCount(windows.Forms.DataGridViewElementStates.Selected)
        If cntDemo = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        If dgdHBL.RowCount > 0 Then
            Dim iRowIndex As Integer = dgdHBL.CurrentRow.Index()

            gInboundID = dgdHBL("BLib_ID", iRowIndex).Value.ToString()
            gInboundCusID = FindValueID(cboCusCreditIn, cboCusCreditIn.Text)
            VB6.ShowForm(frmReportCredit, VB6.FormShowConstants.Modal, Me)
        End If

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
        If Mdown = True Then
            GroupBox5.Left = e.X - X + GroupBox5.Left
            GroupBox5.Top = e.Y - Y + GroupBox5.Top
        End If
    End Sub

    Private Sub GroupBox5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox5.MouseUp
        If Mdown = True Then
            Mdown = False
            GroupBox5.Left = e.X - X + GroupBox5.Left
            GroupBox5.Top = e.Y - Y + GroupBox5.Top
        End If
    End Sub

    Private Sub CreditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditToolStripMenuItem.Click
        On Error GoTo PROC_ERR

        Dim cntDemo As Integer
        cntDemo = dgdHBL.Rows.GetRowCount(windows.Forms.DataGridViewElementStates.Selected)
        If cntDemo = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)

            Exit Sub
        End If

        cboCusCreditIn.Items.Clear()
        If dgdHBL.RowCount > 0 Then
            Dim iRowIndex As Integer = dgdHBL.CurrentRow.Index()


            gInboundID = dgdHBL("BLib_ID", iRowIndex).Value.ToString()
            Dim ds As DataSet
            ds = New DataSet
            Dim strSQL As String
            strSQL = "select * from inbound where blib_id='" & gInboundID & "' "
            ds = ReadDataSet(strSQL)
            If ds.Tables(0).Rows.Count > 0 Then
                If ds.Tables(0).Rows(0).Item("closefile").ToString = "True" Then

                Else
                    DisplayMessage(True, "Lô hàng chưa close.!", "", 48)
                    Exit Sub
                End If
            End If
            Dim svalue As String
            Dim sDisplay As String
            Dim sSql As String
            svalue = "CustomerID"
            sDisplay = "company"
            sSql = "Select CustomerID,company from INboundfreight left join customer on inboundfreight.CustomerID=customer.customer_id where inboundid='" & gInboundID & "'  and debitcredit='Credit' "
            loadDataToObjectNoClear(cboCusCreditIn, sSql, svalue, sDisplay)

        End If
        GroupBox5.Visible = True


PROC_EXIT:
        Exit Sub

PROC_ERR:
        MsgBox(msgErr(Me, Err.Description, ""))
        Resume PROC_EXIT
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Try
            gNameForm = Me.Name
            VB6.ShowForm(frmFilter, VB6.FormShowConstants.Modal, Me)
            If frmFilter.strQuery = "Cancel" Then Exit Sub
            mFilter = frmFilter.strQuery
            QueryShipper("  " & mFilter, 1, 0)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub
    Private Function MakeQueryShipper(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo PROC_ERR
        MakeQueryShipper = ""
        If UCase(gDepartment) = "SALE" Then
            MakeQueryShipper = " select blib_id,stuff(ref,1,7,'') as [order],REF,MBL,HBL,shipper,consignee,notify,nodebit,nocredit,approve,editable,continued,userupdate ,DateUpdate "
            MakeQueryShipper = MakeQueryShipper & " from Inbound WHERE  "
            MakeQueryShipper = MakeQueryShipper & "("
            MakeQueryShipper = MakeQueryShipper & " Continued = 1 "
            MakeQueryShipper = MakeQueryShipper & ") and (salecode = '" & Replace(gSaleCode, "'", "''") & "')"

            If IsNothing(argCriteria) = False And argCriteria <> "" Then
                MakeQueryShipper = MakeQueryShipper & argCriteria
            End If

            If mStatus = "Add" Or mStatus = "Edit" Or mStatus = "Normal" Then
                MakeQueryShipper = MakeQueryShipper & " order by dateupdate  "
            End If

        Else
            MakeQueryShipper = " select blib_id,stuff(ref,1,7,'') as [order],REF,MBL,HBL,shipper,consignee,notify,nodebit,nocredit,approve,editable,continued,userupdate ,DateUpdate "
            MakeQueryShipper = MakeQueryShipper & " from Inbound WHERE  "
            MakeQueryShipper = MakeQueryShipper & "("
            MakeQueryShipper = MakeQueryShipper & " Continued = 1 "
            MakeQueryShipper = MakeQueryShipper & ") "
            If IsNothing(argCriteria) = False And argCriteria <> "" Then
                MakeQueryShipper = MakeQueryShipper & argCriteria
            End If
            If mStatus = "Add" Or mStatus = "Edit" Or mStatus = "Normal" Then
                MakeQueryShipper = MakeQueryShipper & " order by dateupdate  "
            End If
        End If
PROC_EXIT:
        Exit Function

PROC_ERR:
        DisplayMessage(True, Err.Description, "", 48)
        Resume PROC_EXIT
    End Function


End Class

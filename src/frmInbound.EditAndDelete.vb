' Handles editing, deleting and approving inbound bill-of-lading records listed in the dgdHBL
' grid, with ADODB and ReadDataSet as the database paths. Editing runs in a fixed order.
' EditToolStripMenuItem_Click checks the row's Approve and Editable flags, the user's right and
' the billonline table. It then inserts a billonline row for the record and sets mInboundID and
' mStatus. RefreshData then fills the controls from inbound, and the Query loaders and profit fill
' the detail grids and totals. Delete and approve run the same row and right checks and then write
' to inbound, after which QueryPort("", 1, 0) reloads the grid. Button1 loads the grid by the ref
' typed in cboMBL and stores the matching condition in mFilter.
Imports ADODB
Imports System.Security.Cryptography
Imports System.Math
Imports System.Text.RegularExpressions
Partial Public Class frmInbound
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks the record up by mInboundID, not by the index argument, so mInboundID must be set
    ''' before the call, as EditToolStripMenuItem_Click does.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        Try
            Dim objData As New DataSet
            Dim sSQL As String
            ' Doubling single quotes keeps an ID such as O'B inside the SQL literal as O''B.
            ' continued=1 restricts the lookup to active rows.
            sSQL = " select * from inbound where blib_id='" & Replace(mInboundID, "'", "''") & "' and continued=1"
            objData = ReadDataSet(sSQL)
            ' Each of these first six reads has its own empty Catch. A missing column or an empty
            ' result therefore skips only that one control and leaves its previous text.
            Try
                cboitemALVARA.Text = objData.Tables(0).Rows(0).Item("itemALVARA").ToString
            Catch ex As Exception

            End Try
            Try
                cboops.Text = objData.Tables(0).Rows(0).Item("ops").ToString
            Catch ex As Exception

            End Try
            Try
                cboPOL.Text = objData.Tables(0).Rows(0).Item("polcode").ToString
            Catch ex As Exception

            End Try
            Try
                cbopodCode.Text = objData.Tables(0).Rows(0).Item("podcode").ToString
            Catch ex As Exception

            End Try
            Try
                cboemail.Text = objData.Tables(0).Rows(0).Item("email").ToString
            Catch ex As Exception

            End Try
            Try
                TXTTKHQ.Text = objData.Tables(0).Rows(0).Item("TKHQ").ToString
            Catch ex As Exception

            End Try
            ' From here on, failures are not isolated. If the query returned no row, Rows(0)
            ' throws at this point, every later control keeps its old value, and the outer Catch
            ' shows the error.
            txtsohoso.Text = objData.Tables(0).Rows(0).Item("sohoso").ToString
            txtnamdangky.Text = objData.Tables(0).Rows(0).Item("namdangkyhoso").ToString
            cboDocumentFunction.Text = objData.Tables(0).Rows(0).Item("chucNangCuaChungTu").ToString
            cboLoaichuyendi.Text = objData.Tables(0).Rows(0).Item("loaichuyendi").ToString
            txtNameOfShip.Text = objData.Tables(0).Rows(0).Item("tentau").ToString
            txtIMONumber.Text = objData.Tables(0).Rows(0).Item("soIMO").ToString
            txtDateTimeOfArrivalDeparture.Text = objData.Tables(0).Rows(0).Item("thoiGianDen").ToString
            txtCallSign.Text = objData.Tables(0).Rows(0).Item("hohieu").ToString
            txtconsigner.Text = objData.Tables(0).Rows(0).Item("nguoiGuiHang").ToString
            txtconsignee_Manifest.Text = objData.Tables(0).Rows(0).Item("nguoiNhanHang").ToString
            cbocangDen.Text = objData.Tables(0).Rows(0).Item("cangden").ToString
            cboportOftransit.Text = objData.Tables(0).Rows(0).Item("cangChuyentai").ToString
            cboPortOfDestination.Text = objData.Tables(0).Rows(0).Item("cangGiaohang").ToString
            cboPortOfLoad.Text = objData.Tables(0).Rows(0).Item("cangXephang").ToString
            cboPortOfUnload.Text = objData.Tables(0).Rows(0).Item("cangDoHang").ToString
            txtBillOfLading.Text = objData.Tables(0).Rows(0).Item("soVanDon").ToString
            txtDateOfBillOfLading.Text = objData.Tables(0).Rows(0).Item("ngayPhatHanhVanDon").ToString
            txtMasterBillNumber.Text = objData.Tables(0).Rows(0).Item("soVanDonGoc").ToString
            txtdateOfMasterBill.Text = objData.Tables(0).Rows(0).Item("ngayPhatHanhVanDonGoc").ToString
            txtDepartureDate.Text = objData.Tables(0).Rows(0).Item("ngayKhoiHanh").ToString
            txtNumberAndKindOfPackage.Text = objData.Tables(0).Rows(0).Item("tongSoKienLoaiKien").ToString
            txthscode.Text = objData.Tables(0).Rows(0).Item("hscode").ToString
            txtnotify1.Text = objData.Tables(0).Rows(0).Item("notify1").ToString
            txtnotify2.Text = objData.Tables(0).Rows(0).Item("notify2").ToString
            txtdiadiemgiaohang.Text = objData.Tables(0).Rows(0).Item("diadiemgiaohang").ToString
            txtloaihang.Text = objData.Tables(0).Rows(0).Item("loaihang").ToString
            txtghichu.Text = objData.Tables(0).Rows(0).Item("ghichu").ToString
            txttongsoluong.Text = objData.Tables(0).Rows(0).Item("tongsoluong").ToString
            txttongsoluong1.Text = objData.Tables(0).Rows(0).Item("tongsoluong1").ToString
            txttongsoluong2.Text = objData.Tables(0).Rows(0).Item("tongsoluong2").ToString
            loai.Text = objData.Tables(0).Rows(0).Item("loai").ToString
            loai1.Text = objData.Tables(0).Rows(0).Item("loai1").ToString
            loai2.Text = objData.Tables(0).Rows(0).Item("loai2").ToString
            tongkien.Text = objData.Tables(0).Rows(0).Item("tongkien").ToString
            tongkg.Text = objData.Tables(0).Rows(0).Item("tongkg").ToString
            tongkhoi.Text = objData.Tables(0).Rows(0).Item("tongkhoi").ToString
            ' Checked receives a string that VB converts to Boolean, so "True" or "False" works. A
            ' null column gives "", which fails the conversion and aborts the remaining
            ' assignments through the outer Catch.
            chkfcl.Checked = objData.Tables(0).Rows(0).Item("FCL").ToString
            chklcl.Checked = objData.Tables(0).Rows(0).Item("LCL").ToString
            chkconsol.Checked = objData.Tables(0).Rows(0).Item("Consol").ToString
            chkair.Checked = objData.Tables(0).Rows(0).Item("air").ToString
            txtBKKComm.Text = objData.Tables(0).Rows(0).Item("bkkcomm").ToString
            txtManifest.Text = objData.Tables(0).Rows(0).Item("ManifestDate").ToString
            txtSentHPG.Text = objData.Tables(0).Rows(0).Item("sentHPGDate").ToString
            chkClose.Checked = objData.Tables(0).Rows(0).Item("closeFile").ToString
            txtPackages.Text = objData.Tables(0).Rows(0).Item("pkgs").ToString
            txtKho.Text = objData.Tables(0).Rows(0).Item("Kho").ToString
            chkNhanlenh.Checked = objData.Tables(0).Rows(0).Item("nhanlenh").ToString
            txtNgayNhanlenh.Text = objData.Tables(0).Rows(0).Item("ngaynhanlenh").ToString
            txtNguoinhanlenh.Text = objData.Tables(0).Rows(0).Item("nguoinhanlenh").ToString

            txtMBL.Text = objData.Tables(0).Rows(0).Item("MBL").ToString
            txtHBL.Text = objData.Tables(0).Rows(0).Item("HBL").ToString
            txtRef.Text = objData.Tables(0).Rows(0).Item("ref").ToString
            txtTerms.Text = objData.Tables(0).Rows(0).Item("CY_CFS_ITEM").ToString
            txtBL_Type.Text = objData.Tables(0).Rows(0).Item("bl_type").ToString
            txtVessel.Text = objData.Tables(0).Rows(0).Item("vessel").ToString
            txtVoyage.Text = objData.Tables(0).Rows(0).Item("voyage").ToString
            txteta.Text = objData.Tables(0).Rows(0).Item("ETA").ToString
            txtetd.Text = objData.Tables(0).Rows(0).Item("SAILINGDATE").ToString
            txtPOL.Text = objData.Tables(0).Rows(0).Item("pol").ToString
            txtPOD.Text = objData.Tables(0).Rows(0).Item("pod").ToString
            txtDel.Text = objData.Tables(0).Rows(0).Item("del").ToString
            txtDest.Text = objData.Tables(0).Rows(0).Item("dest").ToString
            cboCY.Text = objData.Tables(0).Rows(0).Item("importCy").ToString
            cboCarrier.Text = objData.Tables(0).Rows(0).Item("shippingline").ToString
            cboSale.Text = objData.Tables(0).Rows(0).Item("salecode").ToString
            txtAgencyName.Text = objData.Tables(0).Rows(0).Item("AgencyName").ToString
            txtShipper.Text = objData.Tables(0).Rows(0).Item("shipper").ToString
            txtConsignee.Text = objData.Tables(0).Rows(0).Item("consignee").ToString
            txtNotify.Text = objData.Tables(0).Rows(0).Item("notify").ToString
            txtShippingMarks.Text = objData.Tables(0).Rows(0).Item("ShippingMARKS").ToString
            txtDescription.Text = objData.Tables(0).Rows(0).Item("DESCRIPTION").ToString
            txtSaycontainer.Text = objData.Tables(0).Rows(0).Item("saycontainer").ToString
            txtChargeA.Text = objData.Tables(0).Rows(0).Item("kgavailable").ToString
            txtRemarks.Text = objData.Tables(0).Rows(0).Item("remarks").ToString
            txtPaidReceived.Text = objData.Tables(0).Rows(0).Item("PaidReceived").ToString
            txtNoDebit.Text = objData.Tables(0).Rows(0).Item("nodebit").ToString
            txtNoCredit.Text = objData.Tables(0).Rows(0).Item("nocredit").ToString

        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        End Try
    End Sub


    Private Sub frmListPort_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub
    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtPortCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub UpdateOrverWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo errorHandler


        Exit Sub
errorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        Exit Sub
    End Sub


    ''' <summary>
    ''' The combo's value member is Port_Code and its display member joins code and name with a
    ''' dash, so code X with name Y shows as "X-Y". Only ports with both show=1 and Continued=1 are
    ''' listed, ordered by code.
    ''' </summary>
    Public Sub QueryPort_(ByRef combo As Object)
        On Error GoTo errorHandler
        Dim strSQL As String
        Dim strDataVLD As String
        Dim strDisplay As String
        strDataVLD = "Port_Code"
        strDisplay = "Port"
        strSQL = "Select Port_Code,Port_code + '-' + Port as Port From Port where show=1 and Continued=1 Order By Port_code "
        loadDataToObject(combo, strSQL, strDataVLD, strDisplay)
        Exit Sub
errorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub
    Public Sub QueryShippingline()
    End Sub

    Private Sub cboService_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the whole string is one or more decimal digits. "123" gives True,
    ''' while "", "12a" and "-5" give False. .NET's \d also accepts non-ASCII decimal digits, and $
    ''' also matches before a final newline.
    ''' </summary>
    Shared Function CheckNumber(ByVal number As String) As Boolean
        Dim numeric As Boolean
        numeric = Regex.IsMatch(number, "^\d+$")
        Return numeric
    End Function

    ''' <summary>
    ''' Right-clicking a row makes it the current cell, so menu actions that read CurrentRow, such
    ''' as Edit, act on the clicked row. Header clicks (RowIndex -1) are ignored, and a click on the
    ''' row header (ColumnIndex -1) throws into the empty Catch.
    ''' </summary>
    Private Sub dgdHBL_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdHBL.CellMouseDown
        Try
            If (e.Button = MouseButtons.Right) AndAlso (e.RowIndex >= 0) Then
                Me.dgdHBL.CurrentCell = Me.dgdHBL.Rows(e.RowIndex).Cells(e.ColumnIndex)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on every column-header click, so InsertAutoNumberToGrid is applied again after the
    ''' grid's row order may have changed.
    ''' </summary>
    Private Sub dgdPort_ColumnHeaderMouseClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdHBL.ColumnHeaderMouseClick
        InsertAutoNumberToGrid(dgdHBL)
    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Try
            Dim mApprove As Boolean
            Dim mEditable As Boolean
            Dim sSQL As String
            Dim rs As Recordset
            Dim mSQL As String
            Dim objData As New DataSet
            ' With no rows, CurrentRow below would be Nothing, so the method stops here with a
            ' message.
            If dgdHBL.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Dim iRow As Integer
            iRow = dgdHBL.CurrentRow.Index
            ' vitri keeps the grid position of the row being edited.
            vitri = iRow
            If iRow >= 0 Then
                mApprove = dgdHBL.Item("Approve", iRow).Value
                mEditable = dgdHBL.Item("Editable", iRow).Value

                ' All four conditions must hold: the form is in Normal mode, the row is not
                ' approved, the row is editable, and the user has the Edit right. And is used, not
                ' AndAlso, so UserRight is evaluated every time.
                If mStatus = "Normal" And mApprove = False And mEditable = True And UserRight("mnuinbound", "Edit") Then
                    mInboundID = dgdHBL.Item("BLIB_ID", iRow).Value.ToString
                    ' An existing billonline row with this id means the record is already held for
                    ' editing, and the message names that row's userupdate.
                    sSQL = "select * from billonline where id='" & Replace(mInboundID, "'", "''") & "'"
                    objData = ReadDataSet(sSQL)
                    If objData.Tables(0).Rows.Count > 0 Then
                        DisplayMessage(True, " Sorry,the proccess requires an access rigth to carry out, User:  " & CStr(objData.Tables(0).Rows(0).Item("userupdate").ToString()), "", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    TabControl1.Enabled = True
                    ' Appends a billonline row for this record, with a fresh editid and the id
                    ' wrapped in braces. This is the row that the check above finds on a later
                    ' Edit attempt.
                    rs = New Recordset
                    mSQL = strCarrierSelect
                    mSQL = mSQL & "FROM billonline  "
                    ' Opens an updatable recordset with a dynamic cursor and optimistic locking.
                    ' The final 1 is adCmdText, so mSQL is run as SQL text.
                    rs.Open(mSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                    With rs
                        .AddNew()
                        .Fields("editid").Value = uniqueidentifier.NewId
                        .Fields("id").Value = "{" & mInboundID & "}"
                        .Update()
                    End With
                    rs.Close()
                    cmdOK.Enabled = True
                    cmdOKAll.Enabled = True
                    ' Disabling the grid stops the selection from moving to another record while
                    ' this one is in edit mode.
                    dgdHBL.Enabled = False

                    ' mStatus must become "Edit" before reText and the loaders run. A second Edit
                    ' click then fails the "Normal" test above and shows the access message.
                    mStatus = "Edit"
                    reText(mStatus)
                    RefreshData(iRow)
                    QueryHinhanh(0)
                    Querythemhinh(0)
                    QueryContainer(0)
                    Querydebit(0)
                    QueryCredit(0)
                    ' Every detail loader is called with 0, after RefreshData has filled the
                    ' header fields from mInboundID.
                    Querytheodoi(0)
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)

                End If
            End If
            ' Runs even when the edit was refused, recomputing the totals from whatever the debit
            ' and credit grids currently hold.
            profit()
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        End Try
    End Sub
    ''' <summary>
    ''' Sums the pricenotaxvnd_debit column of the debit grid and the pricenotaxvnd_credit column of
    ''' the credit grid, then shows both sums and their difference with no decimals. For example,
    ''' debits of 1,000,000 and 500,000 and a credit of 1,200,000 give 1,500,000, 1,200,000 and
    ''' 300,000. A cell that cannot be added, such as a null, is skipped by its own Catch instead of
    ''' stopping the loop.
    ''' </summary>
    Public Sub profit()
        Dim b As Double = 0
        Dim bd As Double = 0
        Try
            For i = 0 To dgddebitGrid.Rows.Count - 1

                Try

                    b = b + dgddebitGrid.Item("pricenotaxvnd_debit", i).Value
                Catch ex As Exception

                End Try

            Next

            For i = 0 To dgdCreditGrid.Rows.Count - 1

                Try

                    bd = bd + dgdCreditGrid.Item("pricenotaxvnd_credit", i).Value
                Catch ex As Exception

                End Try

            Next

            Try
                txttongthu.Text = FormatNumber(b.ToString, 0)
            Catch ex As Exception

            End Try
            Try
                txttongchi.Text = FormatNumber(bd.ToString, 0)
            Catch ex As Exception

            End Try
            Try
                txtprofit.Text = FormatNumber(b - bd, 0)
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' A row is deleted only if it is not approved, is editable, the user holds the Delete right,
    ''' and the HBL confirmation returns Ok. The first failed check shows a message and stops. Any
    ''' runtime error, including a missing column, goes to errorHandler.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo errorHandler
        Dim rs As New Recordset
        Dim Cmd As New Command
        If Not IsNothing(dgdHBL.Item("Approve", index)) Then
            If dgdHBL.Item("Approve", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)

                Exit Sub
            End If
        End If
        If Not IsNothing(dgdHBL.Item("Editable", index)) Then
            If Not dgdHBL.Item("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If UserRight("mnuInbound", "Delete") = False Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim strSt As String

        strSt = "Delete the HBL: " & dgdHBL.Item("HBL", index).Value.ToString
        If ConfirmMessage(True, strSt) <> MsgBoxResult.Ok Then Exit Sub

        With Cmd
            .ActiveConnection = strconn
            ' The row's blib_id is quote-doubled into the literal. The command opens its own
            ' connection from strconn and closes it after executing.
            .CommandText = "delete from inbound where BLib_Id= '" & Replace(dgdHBL.Item("blib_id", index).Value.ToString, "'", "''") & "' "
            .Execute()
            .ActiveConnection.Close()
        End With

        Exit Sub
errorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
    End Sub
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim iNumRec As Integer
        Dim I As Integer
        If dgdHBL.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Counts the selected rows once, so DeleteRow is called once per row in the selection,
        ' each with its own confirmation.
        iNumRec = dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If iNumRec > 0 Then
            Dim strMsg As New System.Text.StringBuilder
            For I = 0 To iNumRec - 1
                DeleteRow(dgdHBL.SelectedRows(I).Index)
            Next
        End If
        ' Reloads the grid only after the loop, so the selected-row indexes stay valid while rows
        ' are being deleted.
        QueryPort("", 1, 0)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim com As New DataSet
        Dim select_ As String
        ' UCase makes the department check case-insensitive. Users of the SALE department only see
        ' rows carrying their own gSaleCode.
        If UCase(gDepartment) = "SALE" Then
            ' stuff(ref,1,7,'') drops the first seven characters of ref to form [order], so a ref
            ' of ABCDEFG123 gives 123.
            select_ = " select blib_id,stuff(ref,1,7,'') as [order],REF,MBL,HBL,shipper,consignee,notify,nodebit,nocredit,approve,editable,continued,userupdate ,DateUpdate  from inbound where ref='" & Replace(cboMBL.Text, "'", "''") & "' and salecode='" & Replace(gSaleCode, "'", "''") & "' order by dateupdate  "
        Else
            select_ = " select blib_id,stuff(ref,1,7,'') as [order],REF,MBL,HBL,shipper,consignee,notify,nodebit,nocredit,approve,editable,continued,userupdate ,DateUpdate  from inbound where ref='" & Replace(cboMBL.Text, "'", "''") & "' order by dateupdate  "

        End If

        com = ReadDataSet(select_)
        dgdHBL.DataSource = com.Tables(0)
        ' mFilter begins with " and " so it can be appended to another WHERE clause that selects
        ' the same ref.
        mFilter = " and ref = '" & Replace(cboMBL.Text, "'", "''") & "' "
        InsertAutoNumberToGrid(dgdHBL)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtShipper.Text = cboShipper.Text
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtConsignee.Text = cboConsignee.Text
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtNotify.Text = cboNotify.Text
    End Sub

    ''' <summary>
    ''' Looks the agency up by exact name. It writes the name and address lines, then a "Tel: …  Fax
    ''' : …" line only when the stored name is not empty. With no match, the user is asked to check
    ''' the entry.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim com As New DataSet
        Dim select_ As String
        select_ = "select * from agency where agencyname='" & Replace(cboagency.Text, "'", "''") & "'"
        com = ReadDataSet(select_)
        If com.Tables(0).Rows.Count > 0 Then
            txtAgencyName.Text = com.Tables(0).Rows(0).Item("agencyname").ToString & vbCrLf
            txtAgencyName.Text &= com.Tables(0).Rows(0).Item("Address").ToString & vbCrLf
            If com.Tables(0).Rows(0).Item("agencyname").ToString <> "" Then
                txtAgencyName.Text &= "Tel: " & com.Tables(0).Rows(0).Item("tel").ToString & "  "
                txtAgencyName.Text &= "Fax : " & com.Tables(0).Rows(0).Item("fax").ToString & vbCrLf
            End If


        Else
            DisplayMessage(True, "Please check again.!", "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Assigning a Date to Text converts it with the current culture's format.
        txtetd.Text = dtpETD.Value.Date
        Dim mon As Integer = dtpETD.Value.Month
        Dim mon_ As String
        ' Pads the month to two digits but not the day, so day 5 of month 3 produces "5-03-"
        ' followed by the four-digit year.
        If mon < 10 Then
            mon_ = "0" & mon.ToString()
        Else
            mon_ = mon.ToString()
        End If


        txtDateOfBillOfLading.Text = dtpETD.Value.Day.ToString + "-" + mon_ + "-" + dtpETD.Value.Year.ToString
        ' The master bill date and the departure date are copied from the bill-of-lading date, so
        ' all three match.
        txtdateOfMasterBill.Text = txtDateOfBillOfLading.Text
        txtDepartureDate.Text = txtDateOfBillOfLading.Text
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        txteta.Text = dtpETA.Value.Date
    End Sub
    ''' <summary>
    ''' Flips the Approve flag of the current grid row's inbound record. It first checks the Approve
    ''' right, then reads the flag through an updatable recordset. If no record matches, reading
    ''' Fields fails, and the handler shows the error and closes the recordset.
    ''' </summary>
    Public Sub ApproveIB()
        On Error GoTo errorHandler
        Dim mApprove As Boolean
        Dim rs As Recordset
        Dim i As Integer
        rs = New Recordset
        i = dgdHBL.CurrentRow.Index
        If UserRight("mnuInbound", "Approve") = False Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim strSt As String
        strSt = "Select * from inbound where blib_id= '" & Replace(dgdHBL.Item("blib_id", i).Value.ToString, "'", "''") & "'"

        rs.Open(strSt, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
        mApprove = Not rs.Fields("Approve").Value
        ' This form of Update writes the new value to the current record in a single call.
        rs.Update("Approve", mApprove)
        rs.Close()
        Exit Sub
errorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        CloseRecordset(rs)
    End Sub

    ''' <summary>
    ''' Only a content click in the Approve column, on the row that holds the current cell, toggles
    ''' approval. The grid is then reloaded so the checkbox shows the stored value.
    ''' </summary>
    Private Sub dgdHBL_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdHBL.CellContentClick
        If dgdHBL.RowCount = 0 Then Exit Sub
        Dim iRow As Integer
        Dim mCol As Integer
        Dim iRowPos As Integer
        iRow = dgdHBL.CurrentRow.Index
        On Error GoTo errorHandler
        mCol = e.ColumnIndex
        iRowPos = e.RowIndex
        ' A negative column index comes from the row header, which has no column name to test.
        If mCol < 0 Then Exit Sub

        If UCase(dgdHBL.Columns(mCol).Name) = "APPROVE" And dgdHBL.CurrentCellAddress.Y = iRowPos Then
            ApproveIB()
            QueryPort("", 1, 0)
        End If
        Exit Sub
errorHandler:
        MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)

    End Sub

End Class

' Deletes tax invoices shown in the grid, raises a receipt (phieuthu) from one invoice's live
' detail lines and marks the matching handling charges paid, and loads, colours, lays out and
' reacts to keys and clicks on that grid. Row-by-row reads and writes go through ADO recordsets
' and commands on strconn, while the grid itself is filled by a SqlDataAdapter on strconnDG. The
' grid is the shared state: DeleteRow and InsertPhieuthu read the invoice id, serial number and
' flags from a row index, and QueryShipper rebinds the grid afterwards, which makes earlier
' indexes stale. Most procedures that touch data or layout send any runtime error to a PROC_ERR
' label that shows Err.Description.
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Partial Public Class frmTaxInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes one invoice after a chain of refusals, each showing a message and returning before
    ''' any write: an invoice row with UserId DBO, an approved row, a row whose Editable flag is
    ''' off, then the user's Delete right on smnuother. Only when all pass is the user asked to
    ''' confirm, with the serial number in the prompt.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo PROC_ERR

        Dim r As Boolean
        Dim rs As New Recordset
        Dim comm As New Command

        Dim mSQL, msg As String
        ' Every id put into SQL in this file has its single quotes doubled, so an id such as O'B
        ' is written as O''B inside the literal.
        mSQL = "Select count(*) cnt from taxdetail WHERE taxinvoiceid = '" & Replace(Me.dgdTaxInvoice("taxinvoiceid", index).Value.ToString, "'", "''") & "'  "
        rs.Open(mSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        ' VB reads the second = as a comparison, so r is True when the invoice has no taxdetail
        ' rows and False otherwise.
        r = rs.Fields("cnt").Value = 0
        rs.Close()


        mSQL = "Select * from taxinvoice WHERE taxinvoiceid = '" & Replace(Me.dgdTaxInvoice("taxinvoiceid", index).Value.ToString, "'", "''") & "' And UserId='DBO' "
        rs.Open(mSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        ' EOF is copied before Close because a closed recordset can't be asked; False means a
        ' DBO-owned row exists, which blocks deletion.
        Dim tmp As Boolean = rs.EOF
        rs.Close()
        If tmp = False Then
            DisplayMessage(True, "Sorry, The Tax invoice can not be removed.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Not IsNothing(Me.dgdTaxInvoice("Approve", index)) Then
            If CBool(Me.dgdTaxInvoice("Approve", index).Value) = True Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If Not IsNothing(Me.dgdTaxInvoice("Editable", index)) Then
            If Not Me.dgdTaxInvoice("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        ' The user's right is checked only after the row-level checks, so a locked row gets its
        ' refusal even for a user who holds the right.
        If Not UserRightForm.UserRight("smnuother", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        Else

            msg = "Delete the TaxInvoice: " & Me.dgdTaxInvoice("serialNo", index).Value.ToString
            If ConfirmMessage(True, msg) = MsgBoxResult.Ok Then
                ' set active connection
                comm.ActiveConnection = strconn
                ' blnUpdated is set only after Execute returns; an error in Execute jumps to
                ' PROC_ERR and leaves it as it was.
                comm.CommandText = "delete from taxinvoice where taxinvoiceId= '" & Replace(Me.dgdTaxInvoice("taxinvoiceid", index).Value.ToString, "'", "''") & "' "
                comm.Execute(Options:=CommandTypeEnum.adCmdText)
                blnUpdated = True
            End If
        End If
        Exit Sub
PROC_ERR:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub
    ''' <summary>
    ''' Builds one receipt for the invoice at grid row index, then marks the bill's handling charges
    ''' paid with the receipt number. The steps run in order: sum the live detail lines, number the
    ''' receipt, read customer, payment method and bill number, stop if this invoice already has a
    ''' receipt, save the receipt, then look the bill up as inbound, outbound master or house bill.
    ''' No transaction wraps the steps, so a receipt saved by Update stays even when a later step
    ''' fails or exits.
    ''' </summary>
    Public Sub InsertPhieuthu(ByVal index As Integer)
        On Error GoTo PROC_ERR
        Dim rs As New Recordset
        Dim rs_detail As New Recordset

        Dim strSql As String
        Dim ds, ds_taxinv As New DataSet
        Dim ds_sophieuthu As DataSet
        Dim tongthanhtien As Double = 0
        Dim sophieuthu, phieuthuid, cusId As String
        Dim pttt As String
        Dim i As Integer
        Dim ssophieuthu As String
        Dim billnumber As String
        Dim noidung As String
        strSql = "Select * from taxdetail WHERE taxinvoiceid = '" & Replace(Me.dgdTaxInvoice("taxinvoiceid", index).Value.ToString, "'", "''") & "'  and continued=1 "
        ds = ReadDataSet(strSql)
        ' With no continued detail lines nothing is written and no message appears.
        If ds.Tables(0).Rows.Count > 0 Then
            tongthanhtien = 0
            noidung = ""
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' thanhtien text is converted to Double by the + operator; lines of 100 and 250
                ' give 350, and an empty value raises an error that ends in PROC_ERR.
                tongthanhtien = tongthanhtien + ds.Tables(0).Rows(i)("thanhtien").ToString()
                noidung = noidung + ds.Tables(0).Rows(i)("clucidat").ToString() + "; "
            Next
            ' Only the first line's exchangerate is used; with contents A and B and a rate of 1.5
            ' the text is "A; B;  Tỉ giá: 1.5 VND", later upper-cased.
            noidung = noidung + " Tỉ giá: " + ds.Tables(0).Rows(0)("exchangerate").ToString() + " VND"
            'Tạo phiếu thu
            ds_sophieuthu = ReadDataSet("select count(*) as tong from phieuthu ")
            If ds_sophieuthu.Tables(0).Rows.Count > 0 Then
                ' A count(*) with no grouping yields one row, so the number is normally built
                ' here: 5 existing receipts give 6, followed by the four-digit year of
                ' uniqueidentifier.Getdate.
                ssophieuthu = ds_sophieuthu.Tables(0).Rows(0)("tong").ToString + 1
                sophieuthu = ssophieuthu & (CDate(uniqueidentifier.Getdate()).Year.ToString)
            Else
                sophieuthu = uniqueidentifier.Getdate().ToString
            End If

            ds_taxinv = ReadDataSet("select customer_id,methodpayment,billnumber from taxinvoice where taxinvoiceid='" & Replace(Me.dgdTaxInvoice("taxinvoiceid", index).Value.ToString, "'", "''") & "' and continued=1 ")
            If ds_taxinv.Tables(0).Rows.Count > 0 Then
                cusId = ds_taxinv.Tables(0).Rows(0)("customer_id").ToString()
                pttt = ds_taxinv.Tables(0).Rows(0)("methodpayment").ToString()
                billnumber = ds_taxinv.Tables(0).Rows(0)("billnumber").ToString()
            Else
                cusId = "{00000000-0000-0000-0000-000000000000}"
            End If
            ' Ids lacking a brace are wrapped, so ABC becomes {ABC}, matching the braced form
            ' written into receipts.
            If Not cusId Like "*{*" Then
                cusId = "{" & cusId & "}"
            End If


            'This phieu thu existed or not
            Dim ds_phieuthu As New DataSet
            Dim checkphieu As String
            checkphieu = " select * from phieuthu where customer_id='" + Replace(cusId, "'", "''") + "' and billno='" + Replace(billnumber, "'", "''") + "' and continued=1 "
            ds_phieuthu = ReadDataSet(checkphieu)
            ' Only a receipt of this very invoice stops a new one: another invoice of the same
            ' customer and bill gets its own receipt.
            For Each r As DataRow In ds_phieuthu.Tables(0).Rows
                ' Braces are trimmed and case ignored, so a stored {ab-1} matches a grid value
                ' AB-1.
                If String.Compare(r("taxinvoiceid").ToString.Trim("{"c, "}"c), Me.dgdTaxInvoice("taxinvoiceid", index).Value.ToString.Trim("{"c, "}"c), True) = 0 Then Exit Sub
            Next
            'Insert vao phieu thu
            strSql = "SELECT top 1 * "
            ' One row is enough: the recordset is opened only to get an updatable cursor for
            ' AddNew, and the existing row is not changed.
            strSql = strSql & "FROM phieuthu "
            rs.Open(strSql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            With rs
                .AddNew()
                .Fields("phieuthuid").Value = uniqueidentifier.NewId()
                ' The new id is read back from the field, though nothing later in this method uses
                ' phieuthuid.
                phieuthuid = .Fields("phieuthuid").Value
                .Fields("TaxInvoiceID").Value = "{" & Me.dgdTaxInvoice("taxinvoiceid", index).Value.ToString & "}"

                .Fields("Customer_ID").Value = cusId
                .Fields("sophieuthu").Value = sophieuthu
                .Fields("tkco").Value = ""
                .Fields("tkno").Value = ""
                ' The date part of dtpDate goes in as text, so the time of day is dropped.
                .Fields("ngay").Value = UCase(Trim(dtpDate.Value.Date))
                .Fields("pttt").Value = pttt
                .Fields("nguoinoptien").Value = ""
                .Fields("chungtu").Value = billnumber
                .Fields("noidung").Value = UCase(noidung)
                .Fields("sotien").Value = tongthanhtien
                .Fields("currency").Value = "VND"
                .Fields("billno").Value = billnumber
                .Update()
            End With
            rs.Close()
            'Update thanh toan
            Dim ds_tax, ds_billofladingIB, ds_account As New DataSet
            Dim strsql_billofladingIB, strsql_tax, strsql_handlingIB As String
            Dim billId As String
            Dim company As String
            ' With no live customer row company stays empty, and the LIKE patterns below become
            ' %%, matching any non-null agencyname.
            strsql_tax = "select company from customer where customer_id='" + Replace(cusId, "'", "''") + "'and continued=1 "
            ds_tax = ReadDataSet(strsql_tax)
            If ds_tax.Tables(0).Rows.Count > 0 Then

                company = ds_tax.Tables(0).Rows(0)("company").ToString()
            End If
            Dim ds_handling_inbound As New DataSet
            Dim com As New Command
            ' The bill number is looked up in order: inbound bills, then outbound master bills,
            ' then house bills; the first table with a live match decides which charges are
            ' marked.
            strsql_billofladingIB = " select blib_id from billofladingIB where blib_no='" + Replace(billnumber, "'", "''") + "' and continued=1 "
            ds_billofladingIB = ReadDataSet(strsql_billofladingIB)
            If ds_billofladingIB.Tables(0).Rows.Count > 0 Then
                ' This read only tests for rows; the same filter is then opened as an updatable
                ' recordset, so MoveFirst never runs on an empty set, where it would raise an
                ' error.
                strsql_handlingIB = " select * from handlinginbound where blib_id='" + Replace(ds_billofladingIB.Tables(0).Rows(0)("blib_id").ToString(), "'", "''") + "' and agencyname like N'%" + Replace(company, "'", "''") + "%' and continued=1 and pricedebit <>0 "
                ds_handling_inbound = ReadDataSet(strsql_handlingIB)
                If ds_handling_inbound.Tables(0).Rows.Count > 0 Then
                    strSql = "SELECT * "
                    strSql = strSql & "FROM handlingInbound where  blib_id='" + Replace(ds_billofladingIB.Tables(0).Rows(0)("blib_id").ToString(), "'", "''") + "' and agencyname like N'%" + Replace(company, "'", "''") + "%' and continued=1 and pricedebit <>0 "
                    rs_detail.Open(Source:=strSql, ActiveConnection:=strconn, CursorType:=CursorTypeEnum.adOpenDynamic, LockType:=LockTypeEnum.adLockOptimistic, Options:=CommandTypeEnum.adCmdText)
                    With rs_detail
                        .MoveFirst()
                        While Not .EOF
                            ' Each charge is flagged paid and given the bill number, the receipt
                            ' date and the receipt number in soptpc.
                            .Fields("thanhtoan").Value = 1
                            .Fields("chungtu").Value = billnumber
                            .Fields("ngaythanhtoan").Value = UCase(Trim(dtpDate.Value.Date))
                            .Fields("soptpc").Value = sophieuthu
                            .Update()
                            .MoveNext()
                        End While
                    End With

                Else
                    ' Ending here skips the notice dialog, but the saved receipt remains.
                    Exit Sub
                End If

            Else
                strsql_billofladingIB = " select bl_id from billoflading where bl_no='" + Replace(billnumber, "'", "''") + "' and continued=1 "
                ds_billofladingIB = ReadDataSet(strsql_billofladingIB)
                If ds_billofladingIB.Tables(0).Rows.Count > 0 Then
                    strsql_handlingIB = " select * from handlingoutbound where bl_id='" + Replace(ds_billofladingIB.Tables(0).Rows(0)("bl_id").ToString(), "'", "''") + "' and agencyname like N'%" + Replace(company, "'", "''") + "%' and continued=1 and pricedebit <>0 "
                    ds_handling_inbound = ReadDataSet(strsql_handlingIB)
                    If ds_handling_inbound.Tables(0).Rows.Count > 0 Then
                        strSql = "SELECT * "
                        strSql = strSql & "FROM handlingOutbound where  bl_id='" + Replace(ds_billofladingIB.Tables(0).Rows(0)("bl_id").ToString(), "'", "''") + "' and agencyname like N'%" + Replace(company, "'", "''") + "%' and continued=1 and pricedebit <>0 "
                        rs_detail.Open(Source:=strSql, ActiveConnection:=strconn, CursorType:=CursorTypeEnum.adOpenDynamic, LockType:=LockTypeEnum.adLockOptimistic, Options:=CommandTypeEnum.adCmdText)
                        With rs_detail
                            .MoveFirst()
                            While Not .EOF
                                .Fields("thanhtoan").Value = 1
                                .Fields("chungtu").Value = billnumber
                                .Fields("ngaythanhtoan").Value = UCase(Trim(dtpDate.Value.Date))
                                .Fields("soptpc").Value = sophieuthu
                                .Update()
                                .MoveNext()
                            End While
                        End With

                    Else
                        Exit Sub
                    End If
                Else
                    ' A house bill's blh_id is matched against bl_id in handlingoutbound, the same
                    ' table the master-bill branch updates.
                    strsql_billofladingIB = " select blh_id from billoflading_house where blh_no='" + Replace(billnumber, "'", "''") + "' and continued=1 "
                    ds_billofladingIB = ReadDataSet(strsql_billofladingIB)
                    ' A bill number found nowhere has no charge to mark, so it ends as when no
                    ' charge matches: the receipt stays saved.
                    If ds_billofladingIB.Tables(0).Rows.Count = 0 Then Exit Sub
                    strsql_handlingIB = " select * from handlingoutbound where bl_id='" + Replace(ds_billofladingIB.Tables(0).Rows(0)("blh_id").ToString(), "'", "''") + "' and agencyname like N'%" + Replace(company, "'", "''") + "%' and continued=1 and pricedebit <>0 "
                    ds_handling_inbound = ReadDataSet(strsql_handlingIB)
                    If ds_handling_inbound.Tables(0).Rows.Count > 0 Then
                        strSql = "SELECT * "
                        strSql = strSql & "FROM handlingOutbound where  bl_id='" + Replace(ds_billofladingIB.Tables(0).Rows(0)("blh_id").ToString(), "'", "''") + "' and agencyname like N'%" + Replace(company, "'", "''") + "%' and continued=1 and pricedebit <>0 "
                        rs_detail.Open(Source:=strSql, ActiveConnection:=strconn, CursorType:=CursorTypeEnum.adOpenDynamic, LockType:=LockTypeEnum.adLockOptimistic, Options:=CommandTypeEnum.adCmdText)
                        With rs_detail
                            .MoveFirst()
                            While Not .EOF
                                .Fields("thanhtoan").Value = 1
                                .Fields("chungtu").Value = billnumber
                                .Fields("ngaythanhtoan").Value = UCase(Trim(dtpDate.Value.Date))
                                .Fields("soptpc").Value = sophieuthu
                                .Update()
                                .MoveNext()
                            End While
                        End With
                    Else
                        Exit Sub
                    End If
                End If

            End If
            ' Reached only after one of the three update loops, so rs_detail is open here.
            rs_detail.Close()
            If company <> "" Then
                strsql_tax = "select * from handlingOutbound where continued=1 and bl_id='" + Replace(billId, "'", "''") + "'  and pricedebit <>0 and agencyname='" + Replace(company, "'", "''") + "' "
            End If

            ' The notice with the receipt number shows only when charges were found and marked.
            Dim dlg As New frmThongbao
            dlg.txtnoidung.Text = "Phiếu thu: " + sophieuthu + " đã được tạo, xin xem chi tiết trong phần Phiếu thu."
            dlg.ShowDialog()

        Else
        End If

        Exit Sub
PROC_ERR:
        ' Both recordsets are passed to CloseRecordset whatever step failed, including those never
        ' opened.
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        CloseRecordset(rs)
        CloseRecordset(rs_detail)
    End Sub
    Public Function checkSumTacDetailPhieuthu(ByVal cusId As String, ByVal taxinvoiceId As String) As Boolean
        'select taxdetail
        Dim ds As New DataSet
        Dim strSql As String = "select * from taxdetail where taxinvoiceid= '" + Replace(taxinvoiceId, "'", "''") + "' and continued=1 "
        Dim totalchinhxac As Double
    End Function

    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
    End Sub
    ''' <summary>
    ''' Sets the window title for Normal, Edit or Add; any other value leaves the title as it was.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Tax invoice "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Tax invoice -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Tax invoice -> Add."
        End If
    End Sub
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Reloads the grid with rows from the query MakeQueryShipper builds; location is accepted but
    ''' not read here.
    ''' </summary>
    Public Sub QueryShipper(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo PROC_ERR

        Dim m_comm As SqlCommand
        Dim m_dataadapter As SqlDataAdapter
        Dim m_cnnDG As New SqlConnection(strconnDG)
        Dim i As Integer
        Dim strSql As String
        Dim DataSetTmp As New DataSet

        ' The optional default is an empty string, not Nothing, so only a caller passing Nothing
        ' explicitly gets the fixed criteria with index 1.
        If IsNothing(argCriteria) Then
            strSql = MakeQueryShipper("", 1)
        Else
            strSql = MakeQueryShipper(argCriteria, index)
        End If

        m_comm = New SqlCommand(strSql, m_cnnDG)

        m_dataadapter = New SqlDataAdapter(m_comm)

        Me.Cursor = Cursors.WaitCursor
        m_cnnDG.Open()

        m_dataadapter.Fill(DataSetTmp, "ShipperList")
        m_cnnDG.Close()
        ' oTable keeps the same table that the grid is bound to.
        oTable = DataSetTmp.Tables(0)
        dgdTaxInvoice.DataSource = DataSetTmp.Tables("ShipperList")

        If dgdTaxInvoice.Enabled = False Then
            dgdTaxInvoice.Enabled = True
        End If
        Me.Cursor = Cursors.Default

        If dgdTaxInvoice.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MsgBoxStyle.Exclamation)
        End If


        For i = 0 To dgdTaxInvoice.RowCount - 1

            If Me.dgdTaxInvoice("details", i).Value.ToString <> "" Then
                Dim item As String = Me.dgdTaxInvoice("details", i).Value.ToString
                ' Only the second dot-separated part is kept: A.B.C shows as B, and text with no
                ' dot is left unchanged.
                Dim ar() As String = item.Split("."c)
                If ar.Length > 1 Then
                    Me.dgdTaxInvoice("details", i).Value = ar(1)
                Else

                End If
            End If
            ' Rows whose huy value reads True in any case are painted yellow with black text.
            If UCase(Me.dgdTaxInvoice("huy", i).Value.ToString) = "TRUE" Then
                Me.dgdTaxInvoice.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                Me.dgdTaxInvoice.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                Me.dgdTaxInvoice.Rows(i).DefaultCellStyle.SelectionForeColor = Color.Blue
            End If
        Next
        ' Numbering runs after the colouring loop, once every row is bound.
        InsertAutoNumberToGrid(dgdTaxInvoice)
        Exit Sub
PROC_ERR:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' argVisible switches the whole menu strip, while Refresh is set enabled either way.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo PROC_ERR

        ' set menu
        MenuStrip.Enabled = argVisible
        RefreshToolStripMenuItem.Enabled = True

        Exit Sub
PROC_ERR:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub UpdateFrame()
        On Error GoTo PROC_ERR

        Exit Sub
PROC_ERR:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Docks the form under frmMain's menu and toolbar, fills the main window and sizes the grid,
    ''' leaving room below it for fraUpdate when that frame is visible; nothing is done while
    ''' minimized.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo PROC_ERR
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8
        If Me.Width > 610 Then

            dgdTaxInvoice.Width = Me.Width - 20
            ' For a form 800 wide and 500 high with a visible frame 100 high, the grid gets 500 -
            ' 60 - 135 = 305; a form 600 wide gets 500 - 110 - 105 = 285.
            dgdTaxInvoice.Height = Me.Height - 60 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 35, 40)

        Else
            dgdTaxInvoice.Width = Me.Width - 20

            dgdTaxInvoice.Height = Me.Height - 110 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 5, 40)
        End If
        fraUpdate.Top = dgdTaxInvoice.Height + dgdTaxInvoice.Top
        txtShipper.Width = Me.Width - 300

        cmdOK.Left = txtCusSign.Left
        cmdCancel.Left = cmdOK.Left + 100
        ' cmdFind is placed from the width Me.Width - 300 set above, before the final width of
        ' Me.Width - 297 is applied.
        cmdFind.Left = txtShipper.Left + txtShipper.Width + 10
        txtShipper.Width = Me.Width - 297
        Exit Sub
PROC_ERR:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub


    Private Sub dgdShipper_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdTaxInvoice.CellContentClick
        On Error GoTo PROC_ERR
        If dgdTaxInvoice.RowCount = 0 Then Exit Sub


        Dim lngRow, lngCol, lngCurRow As Integer

        lngCurRow = dgdTaxInvoice.CurrentRow.Index
        lngCol = e.ColumnIndex

        lngRow = e.RowIndex

        ' A negative column index means the row header was clicked, which has no action.
        If lngCol < 0 Then Exit Sub

        If dgdTaxInvoice.Columns(lngCol).Name = "Approve" And dgdTaxInvoice.CurrentCellAddress.Y = lngCurRow Then
            ' After ApproveShipper the grid is reloaded with the current filter mFilter.
            ApproveShipper()
            QueryShipper(mFilter, 1, lngCurRow)
        End If

        Exit Sub
PROC_ERR:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub dgdShipper_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdTaxInvoice.CellContentDoubleClick
    End Sub

    Private Sub dgdShipper_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdTaxInvoice.ColumnHeaderMouseClick
        On Error GoTo PROC_ERR
        ' A header click is when an automatic-sort column reorders rows, so the numbering is
        ' rebuilt to follow the new order.
        InsertAutoNumberToGrid(dgdTaxInvoice)
        Exit Sub
PROC_ERR:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub dgdShipper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdTaxInvoice.KeyDown
        Dim iSumSelectedRows As Integer = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If e.KeyCode = Keys.Delete Then

            If iSumSelectedRows > 0 Then
                Dim i As Integer
                Dim strIDs As New System.Text.StringBuilder()

                ' DeleteRow doesn't reload the grid, so the selected indexes stay valid through
                ' the loop and each row asks for its own confirmation.
                For i = 0 To iSumSelectedRows - 1
                    DeleteRow(dgdTaxInvoice.SelectedRows(i).Index)
                Next


            End If
            ' The reload uses default criteria rather than mFilter, and it runs on every Delete
            ' key press, even with nothing selected.
            QueryShipper()
        End If
    End Sub

    Private Sub cboFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        ' Text that matches no item exactly, ignoring case, is replaced by the first item's Value;
        ' setting Text raises this event again, which stops once the text matches an item.
        If cboFind.FindStringExact(cboFind.Text) = -1 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = CType(cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub

End Class

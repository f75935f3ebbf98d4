' Handles the tax-invoice form's cancel panel, its debit-charge grid and its print menus. The row
' chosen in dgdTaxInvoice drives both cancellation (Button7 calls AddHuy) and the print commands,
' which copy that row's IDs into global fields before opening a print form. Button2 fills dgdCus
' with the debit charges for the chosen bill and customer, trying inbound, outbound and logistics
' freight in that order. Ticking CheckPrint in that grid goes through dgdCus_CellContentClick to
' add, which sets or clears PayCheck on the matching freight row. GroupBox4 can be dragged with
' the mouse through three handlers that share X, Y and Mdown.
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frmTaxInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the cancel panel's settings to the selected invoice, then refreshes the list and
    ''' hides the panel. With no row selected it shows a prompt and stops before any write.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            Dim icount As Integer
            icount = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If (icount = 0) Then
                Call DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
                Exit Sub
            End If
            Dim soLuongDong As Integer
            ' This is the same count as icount, taken again. The loop below runs only when exactly
            ' one row is selected, so at most one invoice is written per click.
            soLuongDong = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim kiemtrahuy As Integer
            kiemtrahuy = 0
            If (soLuongDong = 1) Then
                Dim sBuilder As Text.StringBuilder
                sBuilder = New Text.StringBuilder
                Dim j As Integer

                For j = 0 To soLuongDong - 1 Step 1
                    AddHuy(dgdTaxInvoice.SelectedRows(j).Index)
                    kiemtrahuy = 1


                Next
            End If
            ' The confirmation, refresh and panel hiding run even when the single-row branch was
            ' skipped. An error thrown by the refresh lands in the Catch, and GroupBox4 then stays
            ' visible.
            Call DisplayMessage(True, "OK", "", 48)
            RefreshToolStripMenuItem_Click(sender, e)
            GroupBox4.Visible = False
        Catch ex As Exception
            Call DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub
    ''' <summary>
    ''' Writes chkHuy and txtLydohuy into the taxinvoice row whose TaxInvoiceID matches the
    ''' dgdTaxInvoice row at index. The index is a grid row position, not a database key.
    ''' </summary>
    Public Sub AddHuy(ByVal index As Integer)
        On Error GoTo Err

        Dim RsCustomer As ADODB.Recordset
        RsCustomer = New ADODB.Recordset
        Dim sSQL As String

        ' Single quotes in the ID are doubled so the value stays inside the SQL string literal.
        sSQL = "Select * from taxinvoice where TaxInvoiceID= '" & dgdTaxInvoice.Item("taxinvoiceID", index).Value.ToString.Replace("'", "''") & "'"

        ' A dynamic cursor with optimistic locking makes the recordset updatable. If no row
        ' matches, the recordset is at EOF, the field assignments below raise an error, and
        ' control jumps to Err.
        RsCustomer.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)

        ' The checkbox state is stored as a Boolean, and the reason text is stored exactly as
        ' typed. An empty box stores an empty string.
        RsCustomer.Fields("huy").Value = chkHuy.Checked
        RsCustomer.Fields("lydohuy").Value = txtLydohuy.Text

        ' Update writes the change to the database. Requery and Close follow, so nothing is left
        ' open after a successful call.
        RsCustomer.Update()
        RsCustomer.Requery()
        RsCustomer.Close()

        Exit Sub
Err:
        ' The error path shows the message and then closes the recordset through CloseRecordset,
        ' because the normal Close line was skipped.
        Call DisplayMessage(True, msgErr(Me, Err.Description, ""), "", 48)
        CloseRecordset(RsCustomer)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        GroupBox4.Visible = False
    End Sub

    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    ''' <summary>
    ''' Records where the press happened inside GroupBox4 and starts a drag. X and Y are the offsets
    ''' that MouseMove measures against.
    ''' </summary>
    Private Sub GroupBox4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox4.MouseDown
        X = e.X
        Y = e.Y
        Mdown = True
    End Sub

    ''' <summary>
    ''' e.X is relative to the group box, which moves with the mouse, so the box shifts by how far
    ''' the pointer strayed from the grab point. Example: grabbed at X=10, the next move reports
    ''' e.X=25, so Left grows by 15 and the point under the cursor is 10 again.
    ''' </summary>
    Private Sub GroupBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox4.MouseMove
        If Mdown Then
            GroupBox4.Left = e.X - X + GroupBox4.Left
            GroupBox4.Top = e.Y - Y + GroupBox4.Top
        End If
    End Sub

    ''' <summary>
    ''' Ends the drag and applies one last offset, so a release after a quick movement still lands
    ''' the box under the cursor.
    ''' </summary>
    Private Sub GroupBox4_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox4.MouseUp
        If Mdown Then
            Mdown = False
            GroupBox4.Left = e.X - X + GroupBox4.Left
            GroupBox4.Top = e.Y - Y + GroupBox4.Top
        End If
    End Sub

    Private Sub fraUpdate_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraUpdate.Enter

    End Sub

    ''' <summary>
    ''' Opens frmBaocaoThue only when LoginSucceeded is set. Otherwise the click does nothing.
    ''' </summary>
    Private Sub BáoCáoThuếToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BáoCáoThuếToolStripMenuItem.Click
        On Error GoTo Err
        If (LoginSucceeded) Then
            ShowForm(frmBaocaoThue, , Me)
        End If
        Exit Sub
Err:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Rebuilds dgdCus with the Debit charges for the bill in cbobillnumber and the customer in
    ''' cboCus. Each source table is tried in turn, and the first that returns rows fills the grid.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim freightds, inboundds, masterds As DataSet
            freightds = New DataSet
            inboundds = New DataSet
            masterds = New DataSet
            Dim isql As String
            Dim index As Integer
            Dim i As Integer
            index = 0

            ' When RadioOther is checked the grid is left exactly as it was, not cleared.
            If (RadioOther.Checked = True) Then
                Exit Sub
            Else

                ' An empty ID from FindValueID means the typed customer text matched no entry. The
                ' grid is emptied so no stale charges remain.
                If (FindValueID(cboCus, cboCus.Text) = "") Then
                    dgdCus.Rows.Clear()
                    Exit Sub
                End If

                ' If this query fails, masterds stays the empty DataSet made above. The Tables(0)
                ' access below then throws, and the outer Catch clears the grid.
                Try
                    isql = " select * from inboundfreight left join inbound on inboundfreight.inboundid= inbound.blib_id where inboundid ='" & Replace(FindValueID(cbobillnumber, cbobillnumber.Text), "'", "''") & "' and customerid='" & Replace(FindValueID(cboCus, cboCus.Text), "'", "''") & "' and debitcredit='Debit'"
                    masterds = ReadDataSet(isql)
                Catch ex As Exception
                    Call DisplayMessage(True, Err.Description, "", 48)
                End Try

                ' Rows are added one at a time after this Clear, so index always equals i. The
                ' three branches share the same index counter.
                dgdCus.Rows.Clear()
                If (masterds.Tables(0).Rows.Count > 0) Then
                    For i = 0 To masterds.Tables(0).Rows.Count - 1 Step 1
                        dgdCus.Rows.Add(1)

                        dgdCus("blib_id", index).Value = masterds.Tables(0).Rows(i)("inboundid").ToString
                        dgdCus("freightid", index).Value = masterds.Tables(0).Rows(i)("inboundfreightid").ToString
                        dgdCus("CustomerIDdebit", index).Value = masterds.Tables(0).Rows(i)("CustomerID").ToString
                        dgdCus("hbl", index).Value = masterds.Tables(0).Rows(i)("hbl").ToString
                        ' Looks up the charge name for this line's itemid. If no charge row
                        ' matches, the Itemsdebit cell is left empty.
                        isql = " select * from charge where charge_id='" & masterds.Tables(0).Rows(i)("itemid").ToString.Replace("'", "''") & "'"
                        inboundds = ReadDataSet(isql)
                        If inboundds.Tables(0).Rows.Count > 0 Then
                            dgdCus("Itemsdebit", index).Value = inboundds.Tables(0).Rows(0)("charge").ToString
                        End If
                        dgdCus("CONTAINER_TYPEdebit", index).Value = masterds.Tables(0).Rows(i)("CONTAINERTYPE").ToString
                        dgdCus("soluong", index).Value = masterds.Tables(0).Rows(i)("Quantity").ToString
                        Try
                            ' unitprice times tigia gives the grid's unit price. Example:
                            ' unitprice 10 and tigia 23000 show as 230000. If either value is not
                            ' numeric (an empty tigia, for instance), CDbl throws and the raw
                            ' unitprice is used instead.
                            dgdCus("unitprice", index).Value = CDbl(masterds.Tables(0).Rows(i)("unitprice").ToString) * CDbl(masterds.Tables(0).Rows(i)("tigia").ToString)
                        Catch ex As Exception
                            ' If unitprice itself is not numeric, this line throws too. That error
                            ' reaches the outer Catch, which clears the whole grid.
                            dgdCus("unitprice", index).Value = CDbl(masterds.Tables(0).Rows(i)("unitprice").ToString)
                        End Try

                        ' The amount, tax rate, tax amount and total are copied as stored text.
                        ' Nothing is recalculated here from quantity or unit price.
                        dgdCus("thanhtien", index).Value = masterds.Tables(0).Rows(i)("pricenotaxvnd").ToString
                        dgdCus("thue", index).Value = masterds.Tables(0).Rows(i)("taxprice").ToString
                        dgdCus("tienthue", index).Value = masterds.Tables(0).Rows(i)("pricethue").ToString
                        dgdCus("tong", index).Value = masterds.Tables(0).Rows(i)("price").ToString

                        dgdCus("noteDebit", index).Value = masterds.Tables(0).Rows(i)("Note").ToString
                        dgdCus("paycheckDebit", index).Value = masterds.Tables(0).Rows(i)("payCheck").ToString

                        index = index + 1
                    Next
                Else
                    ' Runs only when inbound freight returned no rows. Outbound freight uses the
                    ' same bill and customer filter, but reads mblmawb into the hbl column instead
                    ' of hbl.
                    isql = " select * from outboundfreight left join outbound on outboundfreight.outboundid= outbound.blob_id where outboundid ='" & Replace(FindValueID(cbobillnumber, cbobillnumber.Text), "'", "''") & "' and customerid='" & Replace(FindValueID(cboCus, cboCus.Text), "'", "''") & "' and debitcredit='Debit'"
                    masterds = ReadDataSet(isql)

                    If (masterds.Tables(0).Rows.Count > 0) Then
                        For i = 0 To masterds.Tables(0).Rows.Count - 1 Step 1
                            dgdCus.Rows.Add(1)

                            dgdCus("blib_id", index).Value = masterds.Tables(0).Rows(i)("outboundid").ToString
                            dgdCus("CustomerIDdebit", index).Value = masterds.Tables(0).Rows(i)("CustomerID").ToString
                            dgdCus("freightid", index).Value = masterds.Tables(0).Rows(i)("outboundfreightid").ToString
                            dgdCus("hbl", index).Value = masterds.Tables(0).Rows(i)("mblmawb").ToString
                            isql = " select * from charge where charge_id='" & masterds.Tables(0).Rows(i)("itemid").ToString.Replace("'", "''") & "'"
                            inboundds = ReadDataSet(isql)
                            If inboundds.Tables(0).Rows.Count > 0 Then
                                dgdCus("Itemsdebit", index).Value = inboundds.Tables(0).Rows(0)("charge").ToString
                            End If
                            dgdCus("soluong", index).Value = masterds.Tables(0).Rows(i)("Quantity").ToString
                            Try
                                dgdCus("unitprice", index).Value = CDbl(masterds.Tables(0).Rows(i)("unitprice").ToString) * CDbl(masterds.Tables(0).Rows(i)("tigia").ToString)
                            Catch ex As Exception
                                dgdCus("unitprice", index).Value = CDbl(masterds.Tables(0).Rows(i)("unitprice").ToString)
                            End Try

                            dgdCus("CONTAINER_TYPEdebit", index).Value = masterds.Tables(0).Rows(i)("CONTAINERtYPE").ToString

                            dgdCus("thanhtien", index).Value = masterds.Tables(0).Rows(i)("pricenotaxvnd").ToString
                            dgdCus("thue", index).Value = masterds.Tables(0).Rows(i)("taxprice").ToString
                            dgdCus("tienthue", index).Value = masterds.Tables(0).Rows(i)("pricethue").ToString
                            dgdCus("tong", index).Value = masterds.Tables(0).Rows(i)("price").ToString

                            dgdCus("noteDebit", index).Value = masterds.Tables(0).Rows(i)("Note").ToString
                            dgdCus("paycheckDebit", index).Value = masterds.Tables(0).Rows(i)("payCheck").ToString

                            index = index + 1
                        Next
                    Else
                        ' This is the last fallback. If logistics freight is empty as well, the
                        ' grid stays cleared with no message.
                        isql = " select * from logisticsfreight left join logistics on logisticsfreight.logisticsid= logistics.blob_id where logisticsid ='" & Replace(FindValueID(cbobillnumber, cbobillnumber.Text), "'", "''") & "' and customerid='" & Replace(FindValueID(cboCus, cboCus.Text), "'", "''") & "' and debitcredit='Debit'"
                        masterds = ReadDataSet(isql)
                        If (masterds.Tables(0).Rows.Count > 0) Then
                            For i = 0 To masterds.Tables(0).Rows.Count - 1 Step 1
                                dgdCus.Rows.Add(1)

                                dgdCus("blib_id", index).Value = masterds.Tables(0).Rows(i)("logisticsid").ToString
                                dgdCus("CustomerIDdebit", index).Value = masterds.Tables(0).Rows(i)("CustomerID").ToString
                                dgdCus("freightid", index).Value = masterds.Tables(0).Rows(i)("logisticsfreightid").ToString
                                dgdCus("hbl", index).Value = masterds.Tables(0).Rows(i)("mblmawb").ToString
                                isql = " select * from charge where charge_id='" & masterds.Tables(0).Rows(i)("itemid").ToString.Replace("'", "''") & "'"
                                inboundds = ReadDataSet(isql)
                                If inboundds.Tables(0).Rows.Count > 0 Then
                                    dgdCus("Itemsdebit", index).Value = inboundds.Tables(0).Rows(0)("charge").ToString
                                End If
                                dgdCus("soluong", index).Value = masterds.Tables(0).Rows(i)("Quantity").ToString
                                Try
                                    dgdCus("unitprice", index).Value = CDbl(masterds.Tables(0).Rows(i)("unitprice").ToString) * CDbl(masterds.Tables(0).Rows(i)("tigia").ToString)
                                Catch ex As Exception
                                    dgdCus("unitprice", index).Value = CDbl(masterds.Tables(0).Rows(i)("unitprice").ToString)
                                End Try

                                dgdCus("CONTAINER_TYPEdebit", index).Value = masterds.Tables(0).Rows(i)("CONTAINERTYPE").ToString
                                dgdCus("thanhtien", index).Value = masterds.Tables(0).Rows(i)("pricenotaxvnd").ToString
                                dgdCus("thue", index).Value = masterds.Tables(0).Rows(i)("taxprice").ToString
                                dgdCus("tienthue", index).Value = masterds.Tables(0).Rows(i)("pricethue").ToString
                                dgdCus("tong", index).Value = masterds.Tables(0).Rows(i)("price").ToString

                                dgdCus("noteDebit", index).Value = masterds.Tables(0).Rows(i)("Note").ToString
                                dgdCus("paycheckDebit", index).Value = masterds.Tables(0).Rows(i)("payCheck").ToString

                                index = index + 1
                            Next
                        End If
                    End If

                End If
            End If
            ' Runs after whichever branch filled the grid, including when no rows were added.
            InsertAutoNumberToGrid(dgdCus)

        Catch ex As Exception
            ' Any failure while filling the grid leaves it empty rather than half-filled.
            dgdCus.Rows.Clear()
        End Try

    End Sub


    Private Sub cboCus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCus.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Each toggle of chkLogistics reloads the bill number list through QueryBillnumber.
    ''' </summary>
    Private Sub chkLogistics_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLogistics.CheckedChanged
        QueryBillnumber()
    End Sub

    ''' <summary>
    ''' Handles clicks in dgdCus and passes CheckPrint toggles to add. The row comes from CurrentRow
    ''' rather than e.RowIndex.
    ''' </summary>
    Private Sub dgdCus_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCus.CellContentClick
        On Error GoTo err
        If dgdCus.RowCount = 0 Then
            Exit Sub
        End If
        Dim currentRow As Integer
        currentRow = dgdCus.CurrentRow.Index
        Dim currentCol As Integer
        currentCol = e.ColumnIndex
        Dim currentRowGrid As Integer = e.RowIndex
        If currentCol < 0 Then
            Exit Sub
        End If

        ' Moving the current cell to column 1 and calling EndEdit commits a pending checkbox edit
        ' into the cell value. Without this, add would read the value from before the click.
        dgdCus.Rows(currentRow).Selected = True
        dgdCus.CurrentCell = dgdCus.Rows(currentRow).Cells(1)
        dgdCus.EndEdit()


        ' The second test checks that the current cell really moved to currentRow. If it did not,
        ' no database write happens.
        If dgdCus.Columns(currentCol).Name = "CheckPrint" And dgdCus.CurrentCellAddress.Y = currentRow Then
            add(currentRow)
        End If



        Exit Sub
err:
        Call DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' Syncs one dgdCus row's CheckPrint state into the freight tables. The same freightid is
    ''' looked up in inbound, outbound and logistics freight, and every table with a matching row is
    ''' updated.
    ''' </summary>
    Public Sub add(ByVal index As Integer)
        Dim hbl As String
        Dim kh As String
        Dim item As String
        Dim rs As New DataSet
        Dim i As Integer
        Dim rsx As New ADODB.Recordset
        Dim str As String
        Dim str1 As String
        ' The cell value is compared with the text "True". A ticked box takes the first branch,
        ' and anything else, including an empty cell, takes the clearing branch.
        If dgdCus("Checkprint", index).Value = "True" Then
            Try
                hbl = dgdCus("hbl", index).Value
                kh = dgdCus("CustomerIDdebit", index).Value
                item = dgdCus("itemsdebit", index).Value
                str = " select * from inboundfreight where inboundfreightid='" & Replace(System.Convert.ToString(dgdCus("freightid", index).Value), "'", "''") & "'"
                ' The single rsx object is reused for all three tables. Each Open needs the Close
                ' before it, because opening a recordset that is already open raises an error.
                rsx.Open(str, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                If rsx.EOF = False Then
                    rsx.Fields("PayCheck").Value = True
                    ' The date text depends on the current culture. Where the midnight time reads
                    ' "12:00:00 AM", removing it leaves the date part plus a trailing space. In
                    ' other formats the time stays in the text.
                    rsx.Fields("ngay").Value = dtpDate.Value.Date.ToString.Replace("12:00:00 AM", "")
                    ' Ngayhoadon receives the invoice number text from txtInvoiceNo, not a date.
                    rsx.Fields("Ngayhoadon").Value = txtInvoiceNo.Text
                    rsx.Update()
                End If
                rsx.Close()
                str = " select * from outboundfreight where outboundfreightid='" & Replace(System.Convert.ToString(dgdCus("freightid", index).Value), "'", "''") & "'"
                rsx.Open(str, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                If rsx.EOF = False Then
                    rsx.Fields("PayCheck").Value = True
                    rsx.Fields("ngay").Value = dtpDate.Value.Date.ToString.Replace("12:00:00 AM", "")
                    rsx.Fields("Ngayhoadon").Value = txtInvoiceNo.Text
                    rsx.Update()
                End If
                rsx.Close()
                str = " select * from logisticsfreight where logisticsfreightid='" & Replace(System.Convert.ToString(dgdCus("freightid", index).Value), "'", "''") & "'"
                rsx.Open(str, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                If rsx.EOF = False Then
                    rsx.Fields("PayCheck").Value = True
                    rsx.Fields("ngay").Value = dtpDate.Value.Date.ToString.Replace("12:00:00 AM", "")
                    rsx.Fields("Ngayhoadon").Value = txtInvoiceNo.Text
                    rsx.Update()
                End If
                rsx.Close()
            Catch ex As Exception
                ' A failure stops the remaining tables from being updated. Any table already
                ' written keeps its change.
                Call DisplayMessage(True, Err.Description, "", 48)
                CloseRecordset(rsx)
            End Try
        Else
            Try
                hbl = dgdCus("hbl", index).Value
                kh = dgdCus("CustomerIDdebit", index).Value
                item = dgdCus("itemsdebit", index).Value
                str = " select * from inboundfreight where inboundfreightid='" & Replace(System.Convert.ToString(dgdCus("freightid", index).Value), "'", "''") & "'"
                rsx.Open(str, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                If rsx.EOF = False Then
                    ' Unticking reverses the tick branch: PayCheck becomes False, and both ngay
                    ' and Ngayhoadon become empty strings rather than nulls.
                    rsx.Fields("PayCheck").Value = False
                    rsx.Fields("ngay").Value = ""
                    rsx.Fields("Ngayhoadon").Value = ""
                    rsx.Update()
                End If
                rsx.Close()
                str = " select * from outboundfreight where outboundfreightid='" & Replace(System.Convert.ToString(dgdCus("freightid", index).Value), "'", "''") & "'"
                rsx.Open(str, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                If rsx.EOF = False Then
                    rsx.Fields("PayCheck").Value = False
                    rsx.Fields("ngay").Value = ""
                    rsx.Fields("Ngayhoadon").Value = ""
                    rsx.Update()
                End If
                rsx.Close()
                str = " select * from logisticsfreight where logisticsfreightid='" & Replace(System.Convert.ToString(dgdCus("freightid", index).Value), "'", "''") & "'"
                rsx.Open(str, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                If rsx.EOF = False Then
                    rsx.Fields("PayCheck").Value = False
                    rsx.Fields("ngay").Value = ""
                    rsx.Fields("Ngayhoadon").Value = ""
                    rsx.Update()
                End If
                rsx.Close()
            Catch ex As Exception
                Call DisplayMessage(True, Err.Description, "", 48)
                CloseRecordset(rsx)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Prints the standard VAT invoice for the current dgdTaxInvoice row. The trimmed TaxInvoiceID
    ''' goes into gTaxInvoiceID before a new frmPrintVAT is created and shown.
    ''' </summary>
    Private Sub HóaĐơnThườngToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HóaĐơnThườngToolStripMenuItem.Click
        On Error GoTo err
        Dim icount As Integer
        ' The selection check only guards against nothing being selected. The invoice used is
        ' CurrentRow, which may differ from the selected row.
        icount = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If (icount = 0) Then
            Call DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        Dim index As Integer
        If dgdTaxInvoice.Rows.Count > 0 Then
            index = dgdTaxInvoice.CurrentRow.Index
        Else
            Exit Sub
        End If
        gTaxInvoiceID = dgdTaxInvoice.Item("TaxInvoiceID", index).Value.ToString.Trim
        Dim frm As New frmPrintVAT
        frm.Show()
        Exit Sub
err:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Follows the same steps as the standard print command, but opens frmPrintVAT_Xuatkhau.
    ''' </summary>
    Private Sub HóaĐơnXuấtKhẩuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HóaĐơnXuấtKhẩuToolStripMenuItem.Click
        On Error GoTo err
        Dim icount As Integer
        icount = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If (icount = 0) Then
            Call DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        Dim index As Integer
        If dgdTaxInvoice.Rows.Count > 0 Then
            index = dgdTaxInvoice.CurrentRow.Index
        Else
            Exit Sub
        End If
        gTaxInvoiceID = dgdTaxInvoice.Item("TaxInvoiceID", index).Value.ToString.Trim
        Dim frm As New frmPrintVAT_Xuatkhau
        frm.Show()
        Exit Sub
err:
        MsgBox(msgErr(Me, Err.Description, ""))


    End Sub

    ''' <summary>
    ''' Opens frmPrintVAT_Attach after storing the current row's TaxInvoiceID, Customer_ID and
    ''' invoiceno in gTaxInvoiceID, gTaxInvoice_cusID and gSohoadon. All three are trimmed.
    ''' </summary>
    Private Sub AttachListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttachListToolStripMenuItem.Click
        Try
            Dim icount As Integer
            icount = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If (icount = 0) Then
                Call DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
                Exit Sub
            End If
            Dim index As Integer
            If dgdTaxInvoice.Rows.Count > 0 Then
                index = dgdTaxInvoice.CurrentRow.Index
            Else
                Exit Sub
            End If
            gTaxInvoiceID = dgdTaxInvoice.Item("TaxInvoiceID", index).Value.ToString.Trim
            ' A null Customer_ID or invoiceno cell makes ToString throw. The Catch then shows the
            ' error, and no form opens.
            gTaxInvoice_cusID = dgdTaxInvoice.Item("Customer_ID", index).Value.ToString.Trim
            gSohoadon = dgdTaxInvoice.Item("invoiceno", index).Value.ToString.Trim
            Dim frm As New frmPrintVAT_Attach
            frm.Show()
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try

    End Sub
End Class

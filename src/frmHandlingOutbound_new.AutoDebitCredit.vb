' Generates outbound debit and credit note lines for a house bill and supports editing and viewing
' them on this form. A run starts from the bill picked in cbobillmaster. It finds the active house
' bill, reads that bill's active freight charges and saves two handlingoutbound rows per charge
' through ADO: a credit line built from the buy side and a debit line built from the sale side. It
' then hands a filter on the bill to QueryPort. Several text boxes recompute a rounded total from
' quantity, pre-tax price and a tax percentage. Button1 passes the selected charge and customer to
' a report dialog through globals.
Partial Public Class frmHandlingOutbound_new
    Inherits System.Windows.Forms.Form

#Region "CALTEZA"

    ''' <summary>
    ''' Builds note lines from freight charges. It returns early, writing nothing, when no bill is
    ''' picked, no active house bill matches, or the bill has no active charges. When the bill
    ''' already has note lines with amounts, it asks before adding more.
    ''' </summary>
    Private Sub cmdAuto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAuto.Click
        Dim i, idex, j As Integer
        Dim rs As New ADODB.Recordset
        Dim dt As New DataSet
        Dim dt1, dsxuat As DataSet
        Dim blid, blno As String
        Dim valueSql As String

        dsxuat = New DataSet
        ' Row count of all note lines, deleted ones included. It is read once, so every credit and
        ' debit note written in this run gets the same suffix in its number; each run adds lines,
        ' so the next run, for this bill or another, gets a higher one.
        Dim sqlsotp As String = "select count(*)as stt from handlingoutbound "
        dsxuat = ReadDataSet(sqlsotp)
        Dim sott As String = dsxuat.Tables(0).Rows(0).Item("stt").ToString

        Dim sql1 As String

        ' The row count above is read before this check, so it is queried even when no bill is
        ' selected.
        If cbobillmaster.Text = "" Then Exit Sub

        Dim dt2 As New DataSet

        Dim thanhcong As Boolean = False
        ' FindValueID turns the combo's text into an id, and single quotes are doubled so the
        ' value stays inside the SQL literal. Only the first returned row is used.
        Dim sqlbill1 As String = " select * from billoflading_house where blh_id= '" & Replace(FindValueID(cbobillmaster, cbobillmaster.Text), "'", "''") & "' and continued=1 "
        dt2 = ReadDataSet(sqlbill1)
        ' If no active house bill matches, nothing is written.
        If dt2.Tables(0).Rows.Count > 0 Then
            blid = dt2.Tables(0).Rows(0).Item("blh_id").ToString
            blno = dt2.Tables(0).Rows(0).Item("blh_no").ToString
        Else
            Exit Sub
        End If

        dt1 = New DataSet
        ' The aliases pricesale and notesale rename priceban and noteban, so the debit blocks read
        ' the sale side under those names. Every later loop walks this result.
        valueSql = "select items,customeriddebit,customeridcredit,currency,container_type,pricebuytruocthue,taxpricebuy,pricebuy,notebuy,pricebantruocthue,taxpriceban,priceban as pricesale,noteban as notesale,tax,Quantity,Remarks,Remarkscredit,userid as UserUpdate,updatetime as TimeUpdate from freight_charge_ob where blh_id= '" & Replace(FindValueID(cbobillmaster, cbobillmaster.Text), "'", "''") & "' and freight_charge_ob.continued=1 "
        dt1 = ReadDataSet(valueSql)
        If dt1.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        ' A bill counts as already noted when any active line has a debit or credit amount other
        ' than the text '0'. That is the text the inserts below store for the side a line leaves
        ' empty.
        sql1 = " select * from handlingoutbound where bl_id='" & Replace(blid, "'", "''") & "' and continued=1 and ((pricedebit<>'0')or (pricecredit<>'0')) "
        dt = ReadDataSet(sql1)

        If dt.Tables(0).Rows.Count > 0 Then
            Dim mess As String = "Bill nay đã có ghi Debit/Credit, Bạn có muốn ghi thêm không? "
            ' Lines are added only when ConfirmMessage returns 1. Any other answer writes nothing
            ' and shows no success message, but QueryPort still runs at the end.
            Dim ret As Integer = ConfirmMessage(True, mess)
            If ret = 1 Then
                ' Each charge row gives two rows, credit then debit, all with the same number
                ' suffix. For example, 3 charges produce 6 rows: three numbered CNOUT plus suffix
                ' and three numbered DNOUT plus suffix.
                For idex = 0 To dt1.Tables(0).Rows.Count - 1
                    Dim s As String = "SELECT top 1 * "
                    s = s & "FROM handlingoutbound "
                    ' The TOP 1 query only opens an updatable dynamic cursor with optimistic
                    ' locking on the table. AddNew appends a fresh row and Update saves it. The
                    ' final argument 1 marks the source as command text. The recordset is closed
                    ' after each row so the same object can be reopened for the next one.
                    rs.Open(s, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                    With rs
                        .AddNew()
                        .Fields("handlingoutboundid").Value = uniqueidentifier.NewId
                        ' The bill id and the customer id are stored wrapped in braces.
                        .Fields("bl_id").Value = "{" & blid & "}"
                        ' Note number is prefix, month without padding, then the line count. For
                        ' example, month 7 with 152 note lines gives "CNOUT7152".
                        .Fields("no").Value = "CNOUT" & CDate(uniqueidentifier.Getdate).Month.ToString + sott
                        ' The server's date, without its time, is stored as a date, so the datetime
                        ' column takes it whatever the regional date order.
                        .Fields("ngay").Value = CDate(uniqueidentifier.Getdate).Date
                        ' The credit line goes to the charge's credit customer. It carries the buy
                        ' note and buy prices, and its debit amounts are set to the text "0".
                        .Fields("customerid").Value = "{" & dt1.Tables(0).Rows(idex).Item("customeridCredit").ToString & "}"
                        .Fields("unit").Value = dt1.Tables(0).Rows(idex).Item("container_type").ToString
                        .Fields("agencyname").Value = dt1.Tables(0).Rows(idex).Item("notebuy").ToString
                        .Fields("pricecredittruocthue").Value = dt1.Tables(0).Rows(idex).Item("pricebuytruocthue").ToString
                        .Fields("taxpricecredit").Value = dt1.Tables(0).Rows(idex).Item("taxpricebuy").ToString
                        .Fields("pricecredit").Value = dt1.Tables(0).Rows(idex).Item("pricebuy").ToString

                        .Fields("pricedebittruocthue").Value = "0"
                        .Fields("taxpricedebit").Value = "0"
                        .Fields("pricedebit").Value = "0"

                        ' The tax column is written as "0" on every line rather than copied from
                        ' the charge's tax column.
                        .Fields("tax").Value = "0"
                        .Fields("currency").Value = dt1.Tables(0).Rows(idex).Item("currency").ToString
                        .Fields("quantity").Value = dt1.Tables(0).Rows(idex).Item("quantity").ToString
                        .Fields("remarks").Value = dt1.Tables(0).Rows(idex).Item("remarks").ToString
                        .Fields("remarkscredit").Value = dt1.Tables(0).Rows(idex).Item("remarkscredit").ToString
                        .Fields("charge_code").Value = dt1.Tables(0).Rows(idex).Item("items").ToString
                        .Fields("thanhtoan").Value = False
                        .Fields("chungtu").Value = ""
                        .Fields("ngaythanhtoan").Value = ""
                        .Fields("soptpc").Value = ""
                        .Fields("checkprint").Value = True
                        .Update()
                    End With
                    rs.Close()
                    'DEBIT
                    s = "SELECT top 1 * "
                    s = s & "FROM handlingoutbound "
                    rs.Open(s, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                    With rs
                        .AddNew()
                        .Fields("handlingoutboundid").Value = uniqueidentifier.NewId
                        .Fields("bl_id").Value = "{" & blid & "}"
                        ' Same month and suffix as the credit line, so the pair differs only in
                        ' prefix, for example "CNOUT7152" and "DNOUT7152".
                        .Fields("no").Value = "DNOUT" & CDate(uniqueidentifier.Getdate).Month.ToString + sott
                        .Fields("ngay").Value = CDate(uniqueidentifier.Getdate).Date
                        ' The debit line goes to the charge's debit customer with the sale note
                        ' and sale prices, and its credit amounts are "0".
                        .Fields("customerid").Value = "{" & dt1.Tables(0).Rows(idex).Item("customeridDebit").ToString & "}"
                        .Fields("unit").Value = dt1.Tables(0).Rows(idex).Item("container_type").ToString
                        .Fields("agencyname").Value = dt1.Tables(0).Rows(idex).Item("notesale").ToString
                        .Fields("pricedebittruocthue").Value = dt1.Tables(0).Rows(idex).Item("pricebantruocthue").ToString
                        .Fields("taxpricedebit").Value = dt1.Tables(0).Rows(idex).Item("taxpriceban").ToString
                        .Fields("pricedebit").Value = dt1.Tables(0).Rows(idex).Item("pricesale").ToString

                        .Fields("pricecredittruocthue").Value = "0"
                        .Fields("taxpricecredit").Value = "0"
                        .Fields("pricecredit").Value = "0"

                        .Fields("tax").Value = "0"
                        .Fields("currency").Value = dt1.Tables(0).Rows(idex).Item("currency").ToString
                        .Fields("quantity").Value = dt1.Tables(0).Rows(idex).Item("quantity").ToString
                        .Fields("remarks").Value = dt1.Tables(0).Rows(idex).Item("remarks").ToString
                        .Fields("remarkscredit").Value = dt1.Tables(0).Rows(idex).Item("remarkscredit").ToString
                        .Fields("charge_code").Value = dt1.Tables(0).Rows(idex).Item("items").ToString
                        .Fields("thanhtoan").Value = False
                        .Fields("chungtu").Value = ""
                        .Fields("ngaythanhtoan").Value = ""
                        .Fields("soptpc").Value = ""
                        .Fields("checkprint").Value = True
                        .Update()
                        ' The flag is set only after a debit row is saved, so the success message
                        ' needs at least one full pair to have been written.
                        thanhcong = True
                    End With
                    rs.Close()
                Next
            End If
        Else
            ' Runs when the bill has no note lines with amounts, so no question is asked. It
            ' writes the same two rows per charge as the confirmed branch, so a change to the
            ' fields written must be made in both branches.
            For i = 0 To dt1.Tables(0).Rows.Count - 1
                Dim s As String = "SELECT top 1 * "
                s = s & "FROM handlingoutbound "
                rs.Open(s, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                With rs
                    .AddNew()
                    .Fields("handlingoutboundid").Value = uniqueidentifier.NewId
                    .Fields("bl_id").Value = "{" & blid & "}"
                    .Fields("no").Value = "CNOUT" & CDate(uniqueidentifier.Getdate).Month.ToString + sott
                    .Fields("ngay").Value = CDate(uniqueidentifier.Getdate).Date
                    .Fields("customerid").Value = "{" & dt1.Tables(0).Rows(i).Item("customeridCredit").ToString & "}"
                    .Fields("unit").Value = dt1.Tables(0).Rows(i).Item("container_type").ToString
                    .Fields("agencyname").Value = dt1.Tables(0).Rows(i).Item("notebuy").ToString
                    .Fields("pricecredittruocthue").Value = dt1.Tables(0).Rows(i).Item("pricebuytruocthue").ToString
                    .Fields("taxpricecredit").Value = dt1.Tables(0).Rows(i).Item("taxpricebuy").ToString
                    .Fields("pricecredit").Value = dt1.Tables(0).Rows(i).Item("pricebuy").ToString

                    .Fields("pricedebittruocthue").Value = "0"
                    .Fields("taxpricedebit").Value = "0"
                    .Fields("pricedebit").Value = "0"

                    .Fields("quantity").Value = dt1.Tables(0).Rows(i).Item("quantity").ToString
                    .Fields("tax").Value = "0"
                    .Fields("currency").Value = dt1.Tables(0).Rows(i).Item("currency").ToString
                    .Fields("remarks").Value = dt1.Tables(0).Rows(i).Item("remarks").ToString
                    .Fields("remarkscredit").Value = dt1.Tables(0).Rows(i).Item("remarkscredit").ToString
                    .Fields("charge_code").Value = dt1.Tables(0).Rows(i).Item("items").ToString
                    .Fields("thanhtoan").Value = False
                    .Fields("chungtu").Value = ""
                    .Fields("ngaythanhtoan").Value = ""
                    .Fields("soptpc").Value = ""
                    .Fields("checkprint").Value = True
                    .Update()
                End With
                rs.Close()
                'debit
                s = "SELECT top 1 * "
                s = s & "FROM handlingOutbound "
                rs.Open(s, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                With rs
                    .AddNew()
                    .Fields("handlingoutboundid").Value = uniqueidentifier.NewId
                    .Fields("bl_id").Value = "{" & blid & "}"
                    .Fields("no").Value = "DNOUT" & CDate(uniqueidentifier.Getdate).Month.ToString + sott
                    .Fields("ngay").Value = CDate(uniqueidentifier.Getdate).Date
                    .Fields("customerid").Value = "{" & dt1.Tables(0).Rows(i).Item("customeridDebit").ToString & "}"
                    .Fields("unit").Value = dt1.Tables(0).Rows(i).Item("container_type").ToString
                    .Fields("agencyname").Value = dt1.Tables(0).Rows(i).Item("notesale").ToString
                    .Fields("quantity").Value = dt1.Tables(0).Rows(i).Item("quantity").ToString
                    .Fields("pricedebittruocthue").Value = dt1.Tables(0).Rows(i).Item("pricebantruocthue").ToString
                    .Fields("taxpricedebit").Value = dt1.Tables(0).Rows(i).Item("taxpriceban").ToString
                    .Fields("pricedebit").Value = dt1.Tables(0).Rows(i).Item("pricesale").ToString

                    .Fields("pricecredittruocthue").Value = "0"
                    .Fields("taxpricecredit").Value = "0"
                    .Fields("pricecredit").Value = "0"

                    .Fields("tax").Value = "0"
                    .Fields("currency").Value = dt1.Tables(0).Rows(i).Item("currency").ToString
                    .Fields("remarks").Value = dt1.Tables(0).Rows(i).Item("remarks").ToString
                    .Fields("remarkscredit").Value = dt1.Tables(0).Rows(i).Item("remarkscredit").ToString
                    .Fields("charge_code").Value = dt1.Tables(0).Rows(i).Item("items").ToString
                    .Fields("thanhtoan").Value = False
                    .Fields("chungtu").Value = ""
                    .Fields("ngaythanhtoan").Value = ""
                    .Fields("soptpc").Value = ""
                    .Fields("checkprint").Value = True
                    .Update()
                    thanhcong = True
                End With
                rs.Close()
            Next
        End If
        ' Nothing is shown when the user declined or no row was saved.
        If thanhcong = True Then
            DisplayMessage(True, "Debit/Credit OK.", "", 48)
        End If

        ' Runs on every path past the early exits, including a declined confirmation. It passes an
        ' extra condition on this bill's id with quotes doubled.
        QueryPort(" and handlingoutbound.bl_id='" & Replace(blid, "'", "''") & "'", 1, 0)

    End Sub
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click

    End Sub

    Private Sub fraUpdate_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraUpdate.Enter

    End Sub

    Private Sub txtPriceDebitTruocthue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPriceDebitTruocthue.TextChanged
        Try
            ' Total is quantity times pre-tax price plus the tax percent of that amount, rounded
            ' to 2 decimals. For example, quantity 2, price 100 and tax 10 give 200 + 10*200/100 =
            ' 220, shown as "220.00" in the current number format. An empty or non-numeric field
            ' makes CDbl throw, and the catch leaves the total unchanged.
            txtPrice.Text = FormatNumber((CDbl(txtQuantity.Text) * CDbl(txtPriceDebitTruocthue.Text)) + (CDbl(txtTaxPricedebit.Text) * (CDbl(txtQuantity.Text) * CDbl(txtPriceDebitTruocthue.Text))) / 100, 2)
        Catch ex As Exception

        End Try


    End Sub

    Private Sub txtTaxPricedebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTaxPricedebit.TextChanged
        Try
            ' Same debit formula as the pre-tax handler, rerun when the tax percent changes, so
            ' the total tracks either input.
            txtPrice.Text = FormatNumber((CDbl(txtQuantity.Text) * CDbl(txtPriceDebitTruocthue.Text)) + (CDbl(txtTaxPricedebit.Text) * (CDbl(txtQuantity.Text) * CDbl(txtPriceDebitTruocthue.Text))) / 100, 2)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtPriceCreditTruocThue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPriceCreditTruocThue.TextChanged
        Try

            ' Credit total uses the same formula with the credit inputs. It is recomputed only
            ' from this box, because the credit tax and quantity change handlers have empty
            ' bodies, so editing those two leaves txtpricecredit as it was.
            txtpricecredit.Text = FormatNumber((CDbl(txtQuantity.Text) * CDbl(txtPriceCreditTruocThue.Text)) + (CDbl(txtTaxPriceCredit.Text) * (CDbl(txtQuantity.Text) * CDbl(txtPriceCreditTruocThue.Text))) / 100, 2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtTaxPriceCredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTaxPriceCredit.TextChanged

    End Sub

    Private Sub txtQuantity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQuantity.TextChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' All three values and a selected port row are required. If any is missing, no globals are
        ' set and no dialog opens.
        If txtBillNoIn.Text = "" Then Exit Sub
        If cboCustomerIn.Text = "" Then Exit Sub
        If gBillOutBoundDebit = "" Then Exit Sub

        If dgdPort.CurrentRow Is Nothing Then Exit Sub
        Dim indexport As Integer = dgdPort.CurrentRow.Index

        ' The charge code of the selected row and the customer's id are stored in globals before
        ' ShowDialog, so they are already set when the modal report form opens.
        gIndebit1 = dgdPort.Item("charge_code", indexport).Value.ToString
        gCusIdOutboundDebit = FindValueID(cboCustomerIn, cboCustomerIn.Text)
        frmRPTDebitCreditcusOutbound.ShowDialog()
    End Sub

    Private Sub dgdNumber_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdNumber.CellContentClick
        ' Uses the grid's current row, not e.RowIndex, to find the clicked number.
        Dim indexNumber As Integer = dgdNumber.CurrentRow.Index

        Dim NumberItem As String = dgdNumber.Item("so", indexNumber).Value.ToString

        ' All lines written in one run share a number suffix, so filtering on a number such as
        ' "CNOUT7152" picks up every credit line of that run for each charge, not just one row.
        QueryPort(" and handlingoutbound.no='" & Replace(NumberItem, "'", "''") & "'", 1, 0)


    End Sub

#End Region

End Class

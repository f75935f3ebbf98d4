' Loads the debit charges of one bill and customer into the Dgdcus grid, and keeps the receipt
' amount in step as rows are ticked as paid. Button2_Click looks the bill up in the inbound, then
' outbound, then logistics freight tables, stops at the first that returns rows, and fills each
' grid row with a company name and a charge name from two extra queries. Ticking or unticking a
' row's pay-check cell goes through dgdCus_CellContentClick to add. That call writes PayCheck
' straight to the database, adds or takes off the row's price in txtsotien and giatruocthue, and
' uses the row Tag to remember which rows it added. Each change to txtsotien refreshes the amount
' in words, and CHKPC_CheckedChanged proposes the next receipt number from the last one stored.
Imports Microsoft.Office.Interop
Partial Public Class frmPhieuthu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares a value for splicing between single quotes in the SQL text built below. Nothing and
    ''' DBNull become an empty string, and each quote is doubled, so it's becomes it''s and stays
    ''' inside the literal.
    ''' </summary>
    Private Function QuoteSqlValue(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value.ToString().Replace("'", "''")
    End Function

    ''' <summary>
    ''' Runs on every change, including the ones made by Button2_Click and add, so txttienchu
    ''' follows the amount in the currency shown in cboCurrency. An empty box leaves the previous
    ''' words in place, and text that CDbl cannot parse jumps to the handler, which shows the error.
    ''' </summary>
    Private Sub txtsotien_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsotien.TextChanged
        On Error GoTo ErrHandler
        If Not txtsotien.Text = "" Then
            txttienchu.Text = Convert.VNumberToWord(CDbl(txtsotien.Text.ToString()), cboCurrency.Text)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub txtChungtu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChungtu.TextChanged

    End Sub

    Private Sub Label19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label19.Click

    End Sub

    Private Sub Label25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label25.Click

    End Sub

    Private Sub Label24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtTigia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTigia.TextChanged

    End Sub

    Private Sub Label29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label30.Click

    End Sub

    Private Sub cboKhachhang_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKhachhang.SelectedIndexChanged

    End Sub

    Private Sub Label27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label27.Click

    End Sub

    Private Sub txtnoidungthu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnoidungthu.TextChanged

    End Sub

    Private Sub ReviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReviewToolStripMenuItem.Click

        ' Each click opens a new, modeless review window, and earlier ones stay open.
        Dim f As New frmReviewPhieuThu
        f.Show()

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the debit grid for the bill in cbobillnumber and the customer chosen in
    ''' cboKhachhang. The amount is reset to 0 first because the grid rows, and with them the Tag
    ''' marks that add relies on, are thrown away here.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            txtsotien.Text = "0"
            Dim i As Integer
            'Dua khach hang vao combobox
            i = 0
            ' The queries below resolve the customer id from cboCustomer, so it must carry the
            ' chosen customer before they are built.
            cboCustomer.Text = cboKhachhang.Text

            'HIEN CAC SO HANG
            Dim desds As New DataSet, Descr As New DataSet, Des As New DataSet, J As Integer
            Dim s As String
            Dim strCustomer As String
            Dim strItems As String
            Dim strCurrency As String
            Dim str As String
            ' J is the grid row being filled. The grid is cleared once before the first query, and
            ' each fallback query only runs when the one before found nothing, so J starts from 0
            ' in whichever branch fills it.
            J = 0
            ' Inbound freight is searched first, and outbound and logistics are only queried when
            ' this returns no debit rows. A bill id found in more than one table therefore only
            ' shows its inbound charges.
            s = " select * from inboundfreight left join inbound on inbound.blib_id=inboundfreight.inboundid  where inboundid ='" & QuoteSqlValue(FindValueID(cbobillnumber, cbobillnumber.Text)) & "' and customerid='" & QuoteSqlValue(FindValueID(cboCustomer, cboCustomer.Text)) & "' and debitcredit='Debit'"
            Des = ReadDataSet(s)
            Dgdcus.Rows.Clear()
            Dim k As Integer
            If Des.Tables(0).Rows.Count > 0 Then
                For k = 0 To Des.Tables(0).Rows.Count - 1
                    Dgdcus.Rows.Add(1)

                    ' blib_id holds the freight row's own id, not the bill id; add uses it to find
                    ' the database row to flag.
                    Dgdcus.Item("blib_id", J).Value = Des.Tables(0).Rows(k)("inboundfreightid").ToString
                    Dgdcus.Item("CustomerIDdebit", J).Value = Des.Tables(0).Rows(k)("CustomerID").ToString
                    ' The inbound branch puts the hbl field in this column, while the outbound and
                    ' logistics branches put mblmawb there.
                    Dgdcus.Item("hbl", J).Value = Des.Tables(0).Rows(k)("hbl").ToString

                    ' Two lookups per freight row, one for the company and one for the charge
                    ' name; when either finds nothing, that cell is left empty.
                    strCustomer = " select * from customer where customer_id='" & QuoteSqlValue(Des.Tables(0).Rows(k)("CustomerID").ToString) & "'"
                    desds = ReadDataSet(strCustomer)
                    If desds.Tables(0).Rows.Count > 0 Then
                        Dgdcus.Item("customer", J).Value = desds.Tables(0).Rows(0)("company").ToString
                    End If

                    str = " select * from charge where charge_id='" & QuoteSqlValue(Des.Tables(0).Rows(k)("itemid").ToString) & "'"
                    Descr = ReadDataSet(str)
                    If Descr.Tables(0).Rows.Count > 0 Then

                        Dgdcus.Item("Itemsdebit", J).Value = Descr.Tables(0).Rows(0)("charge").ToString

                    End If
                    Dgdcus.Item("CURRENCYdebit", J).Value = Des.Tables(0).Rows(k)("CURRENCY").ToString
                    Dgdcus.Item("CONTAINER_TYPEdebit", J).Value = Des.Tables(0).Rows(k)("CONTAINERTYPE").ToString

                    Dgdcus.Item("QuantityDebit", J).Value = Des.Tables(0).Rows(k)("Quantity").ToString

                    Dgdcus.Item("UnitPriceDebit", J).Value = Des.Tables(0).Rows(k)("pricenotaxvnd").ToString
                    Dgdcus.Item("Pricetruocthuedebit", J).Value = Des.Tables(0).Rows(k)("Pricethue").ToString
                    Dgdcus.Item("TaxPriceDebit", J).Value = Des.Tables(0).Rows(k)("TaxPrice").ToString
                    Dgdcus.Item("PriceDebit", J).Value = Des.Tables(0).Rows(k)("Price").ToString
                    Dgdcus.Item("noteDebit", J).Value = Des.Tables(0).Rows(k)("Note").ToString
                    ' The stored flag is loaded as text, but these rows get no Tag, so their price
                    ' is not part of txtsotien until they are ticked again after loading.
                    Dgdcus.Item("paycheckDebit", J).Value = Des.Tables(0).Rows(k)("payCheck").ToString
                    Dgdcus.Item("tigiaDebit", J).Value = Des.Tables(0).Rows(k)("tigia").ToString
                    J = J + 1
                Next
            Else
                ' Fallback for bills with no inbound debit rows. The grid is filled the same way,
                ' but the id comes from outboundfreightid and the bill number from mblmawb.
                s = " select * from outboundfreight left join outbound on outboundfreight.outboundid=outbound.blob_id where outboundid ='" & QuoteSqlValue(FindValueID(cbobillnumber, cbobillnumber.Text)) & "' and customerid='" & QuoteSqlValue(FindValueID(cboCustomer, cboCustomer.Text)) & "' and debitcredit='Debit'"
                Des = ReadDataSet(s)

                If Des.Tables(0).Rows.Count > 0 Then
                    For k = 0 To Des.Tables(0).Rows.Count - 1
                        Dgdcus.Rows.Add(1)

                        Dgdcus.Item("blib_id", J).Value = Des.Tables(0).Rows(k)("outboundfreightid").ToString
                        Dgdcus.Item("CustomerIDdebit", J).Value = Des.Tables(0).Rows(k)("CustomerID").ToString
                        Dgdcus.Item("hbl", J).Value = Des.Tables(0).Rows(k)("mblmawb").ToString

                        strCustomer = " select * from customer where customer_id='" & QuoteSqlValue(Des.Tables(0).Rows(k)("CustomerID").ToString) & "'"
                        desds = ReadDataSet(strCustomer)
                        If desds.Tables(0).Rows.Count > 0 Then
                            Dgdcus.Item("customer", J).Value = desds.Tables(0).Rows(0)("company").ToString
                        End If

                        str = " select * from charge where charge_id='" & QuoteSqlValue(Des.Tables(0).Rows(k)("itemid").ToString) & "'"
                        Descr = ReadDataSet(str)
                        If Descr.Tables(0).Rows.Count > 0 Then

                            Dgdcus.Item("Itemsdebit", J).Value = Descr.Tables(0).Rows(0)("charge").ToString

                        End If
                        Dgdcus.Item("CURRENCYdebit", J).Value = Des.Tables(0).Rows(k)("CURRENCY").ToString
                        Dgdcus.Item("CONTAINER_TYPEdebit", J).Value = Des.Tables(0).Rows(k)("CONTAINERTYPE").ToString

                        Dgdcus.Item("QuantityDebit", J).Value = Des.Tables(0).Rows(k)("Quantity").ToString

                        Dgdcus.Item("UnitPriceDebit", J).Value = Des.Tables(0).Rows(k)("pricenotaxvnd").ToString
                        Dgdcus.Item("Pricetruocthuedebit", J).Value = Des.Tables(0).Rows(k)("Pricethue").ToString
                        Dgdcus.Item("TaxPriceDebit", J).Value = Des.Tables(0).Rows(k)("TaxPrice").ToString
                        Dgdcus.Item("PriceDebit", J).Value = Des.Tables(0).Rows(k)("Price").ToString
                        Dgdcus.Item("noteDebit", J).Value = Des.Tables(0).Rows(k)("Note").ToString
                        Dgdcus.Item("paycheckDebit", J).Value = Des.Tables(0).Rows(k)("payCheck").ToString
                        Dgdcus.Item("tigiaDebit", J).Value = Des.Tables(0).Rows(k)("tigia").ToString
                        J = J + 1
                    Next
                Else
                    ' Last fallback, logistics freight; if this also returns nothing, the grid
                    ' stays empty.
                    s = " select * from logisticsfreight left join logistics on logistics.blob_id=logisticsfreight.logisticsid where logisticsid ='" & QuoteSqlValue(FindValueID(cbobillnumber, cbobillnumber.Text)) & "' and customerid='" & QuoteSqlValue(FindValueID(cboCustomer, cboCustomer.Text)) & "' and debitcredit='Debit'"
                    Des = ReadDataSet(s)
                    If Des.Tables(0).Rows.Count > 0 Then
                        For k = 0 To Des.Tables(0).Rows.Count - 1
                            Dgdcus.Rows.Add(1)

                            Dgdcus.Item("blib_id", J).Value = Des.Tables(0).Rows(k)("logisticsfreightid").ToString
                            Dgdcus.Item("CustomerIDdebit", J).Value = Des.Tables(0).Rows(k)("CustomerID").ToString
                            Dgdcus.Item("hbl", J).Value = Des.Tables(0).Rows(k)("mblmawb").ToString

                            strCustomer = " select * from customer where customer_id='" & QuoteSqlValue(Des.Tables(0).Rows(k)("CustomerID").ToString) & "'"
                            desds = ReadDataSet(strCustomer)
                            If desds.Tables(0).Rows.Count > 0 Then
                                Dgdcus.Item("customer", J).Value = desds.Tables(0).Rows(0)("company").ToString
                            End If

                            str = " select * from charge where charge_id='" & QuoteSqlValue(Des.Tables(0).Rows(k)("itemid").ToString) & "'"
                            Descr = ReadDataSet(str)
                            If Descr.Tables(0).Rows.Count > 0 Then

                                Dgdcus.Item("Itemsdebit", J).Value = Descr.Tables(0).Rows(0)("charge").ToString

                            End If
                            Dgdcus.Item("CURRENCYdebit", J).Value = Des.Tables(0).Rows(k)("CURRENCY").ToString
                            Dgdcus.Item("CONTAINER_TYPEdebit", J).Value = Des.Tables(0).Rows(k)("CONTAINERTYPE").ToString

                            Dgdcus.Item("QuantityDebit", J).Value = Des.Tables(0).Rows(k)("Quantity").ToString

                            Dgdcus.Item("UnitPriceDebit", J).Value = Des.Tables(0).Rows(k)("pricenotaxvnd").ToString
                            Dgdcus.Item("Pricetruocthuedebit", J).Value = Des.Tables(0).Rows(k)("Pricethue").ToString
                            Dgdcus.Item("TaxPriceDebit", J).Value = Des.Tables(0).Rows(k)("TaxPrice").ToString
                            Dgdcus.Item("PriceDebit", J).Value = Des.Tables(0).Rows(k)("Price").ToString
                            Dgdcus.Item("noteDebit", J).Value = Des.Tables(0).Rows(k)("Note").ToString
                            Dgdcus.Item("paycheckDebit", J).Value = Des.Tables(0).Rows(k)("payCheck").ToString
                            Dgdcus.Item("tigiaDebit", J).Value = Des.Tables(0).Rows(k)("tigia").ToString
                            J = J + 1
                        Next
                    End If
                End If
            End If
            InsertAutoNumberToGrid(Me.Dgdcus)

        Catch ex As Exception
            ' On any failure the half-filled grid is cleared, so no partial list is left to tick.
            Dgdcus.Rows.Clear()
            Call DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)

        End Try
    End Sub

    ''' <summary>
    ''' Turns a click in the pay-check column into a call to add for the current row.
    ''' </summary>
    Private Sub dgdCus_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgdcus.CellContentClick
        On Error GoTo ErrHandler
        If Dgdcus.RowCount = 0 Then Exit Sub
        Dim index As Integer, columnIndex As Integer, RowIndex As Integer
        index = Dgdcus.CurrentRow.Index
        columnIndex = e.ColumnIndex
        RowIndex = e.RowIndex
        ' Header clicks arrive with a column index of -1 and are ignored.
        If columnIndex < 0 Then Exit Sub
        Dgdcus.Rows(index).Selected = True
        ' Moving the current cell off the checkbox and ending the edit commits the click, so add
        ' reads the cell's new value rather than the one from before the click.
        Dgdcus.CurrentCell = Dgdcus.Rows(index).Cells(1)
        Dgdcus.EndEdit()
        ' The row comes from CurrentRow, not e.RowIndex. The CurrentCellAddress check confirms
        ' that the move above stayed on that same row before add runs.
        If Dgdcus.Columns(columnIndex).Name = "PayCheckDebit" And Dgdcus.CurrentCellAddress.Y = index Then
            add(index)
        End If
        Exit Sub
ErrHandler:
        Call DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub
    ''' <summary>
    ''' Applies a tick or untick of one grid row. The PayCheck flag is written to the database at
    ''' once, then the row's Pricedebit is added to or taken from txtsotien, and its
    ''' Pricetruocthuedebit from giatruocthue. Example: with txtsotien at 100 and a row priced 250,
    ''' ticking gives 350 and tags the row, and unticking brings it back to 100.
    ''' </summary>
    Sub add(ByVal index As Integer)

        Dim strbill_id As String
        Dim strCustomerid As String
        Dim strItems As String
        Dim strQuantity As String
        Dim s, dname As String
        Dim desds As New DataSet
        Dim rs As New ADODB.Recordset
        ' Only a cell whose value equals the text True counts as ticked; any other value,
        ' including an empty cell, takes the untick path.
        If Dgdcus.Item("PayCheckDebit", index).Value = "True" Then
            Try
                strbill_id = Dgdcus.Item("hbl", index).Value
                strCustomerid = Dgdcus.Item("CustomerIDdebit", index).Value
                strItems = Dgdcus.Item("itemsdebit", index).Value
                strQuantity = Dgdcus.Item("quantitydebit", index).Value
                ' The id in blib_id may belong to any of the three freight tables, so each table
                ' is tried in turn and any row with that id is updated. Tables without it are
                ' opened and closed unchanged.
                s = " select * from inboundfreight where inboundfreightid='" & QuoteSqlValue(Dgdcus.Item("blib_id", index).Value) & "'"
                ' A dynamic cursor with optimistic locking lets the fetched row be edited in place
                ' and saved with Update.
                rs.Open(s, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                If rs.EOF = False Then

                    rs.Fields.Item("PayCheck").Value = True
                    rs.Update()
                End If

                rs.Close()
                s = " select * from outboundfreight where outboundfreightid='" & QuoteSqlValue(Dgdcus.Item("blib_id", index).Value) & "'"
                rs.Open(s, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                If rs.EOF = False Then

                    rs.Fields.Item("PayCheck").Value = True
                    rs.Update()
                End If

                rs.Close()
                s = " select * from logisticsfreight where logisticsfreightid='" & QuoteSqlValue(Dgdcus.Item("blib_id", index).Value) & "'"
                rs.Open(s, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                If rs.EOF = False Then

                    rs.Fields.Item("PayCheck").Value = True
                    rs.Update()
                End If

                rs.Close()
            Catch ex As Exception
                ' A failed database step is reported and the recordset closed, but the Try below
                ' still adjusts the amount.
                Call DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
                CloseRecordset(rs)
            End Try
            Try

                ' Assigning txtsotien also refreshes the words through txtsotien_TextChanged. If a
                ' price cannot be converted, the exception is swallowed; a failure on this first
                ' line leaves the amount, Tag and giatruocthue as they were.
                Me.txtsotien.Text = CDbl(Me.txtsotien.Text) + CDbl(Dgdcus.Item("Pricedebit", index).Value)
                ' The Tag marks this row's price as counted in the total, which is what lets the
                ' untick branch take it off again.
                Dgdcus.Rows(index).Tag = True
                giatruocthue = giatruocthue + CDbl(Dgdcus.Item("Pricetruocthuedebit", index).Value)
            Catch ex As Exception

            End Try
        Else

            Try
                strbill_id = Dgdcus.Item("hbl", index).Value
                strCustomerid = Dgdcus.Item("CustomerIDdebit", index).Value
                strItems = Dgdcus.Item("itemsdebit", index).Value
                strQuantity = Dgdcus.Item("quantitydebit", index).Value
                ' Same three-table search as the tick branch, this time clearing the flag.
                s = " select * from inboundfreight where inboundfreightid='" & QuoteSqlValue(Dgdcus.Item("blib_id", index).Value) & "'"
                rs.Open(s, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                If rs.EOF = False Then

                    rs.Fields.Item("PayCheck").Value = False
                    rs.Update()
                End If

                rs.Close()
                s = " select * from outboundfreight where outboundfreightid='" & QuoteSqlValue(Dgdcus.Item("blib_id", index).Value) & "'"
                rs.Open(s, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                If rs.EOF = False Then

                    rs.Fields.Item("PayCheck").Value = False
                    rs.Update()
                End If

                rs.Close()
                s = " select * from logisticsfreight where logisticsfreightid='" & QuoteSqlValue(Dgdcus.Item("blib_id", index).Value) & "'"
                rs.Open(s, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                If rs.EOF = False Then

                    rs.Fields.Item("PayCheck").Value = False
                    rs.Update()
                End If

                rs.Close()
            Catch ex As Exception
                Call DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
                CloseRecordset(rs)
            End Try
            Try
                If Dgdcus.Rows(index).Tag IsNot Nothing Then
                    ' Reverses the addition made when the row was ticked since the last load. Rows
                    ' that loaded already ticked were never added, so nothing is taken off for them.
                    Me.txtsotien.Text = CDbl(Me.txtsotien.Text) - CDbl(Dgdcus.Item("Pricedebit", index).Value)
                    Dgdcus.Rows(index).Tag = Nothing
                    giatruocthue = giatruocthue - CDbl(Dgdcus.Item("Pricetruocthuedebit", index).Value)
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub cboBank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBank.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Proposes the next receipt number in the form PT-sequence-ddMMyy, treating the receipt with
    ''' the highest stt as the last one issued. It runs on every change of the box, whether it is
    ''' checked or unchecked.
    ''' </summary>
    Private Sub CHKPC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHKPC.CheckedChanged

        Dim s As String
        Dim J As Integer
        Dim thangg As String
        Try
            J = 0

            Dim des As New DataSet


            s = "select * from phieuTHU where stt=(select max(stt) from phieuthu) "
            des = ReadDataSet(s)
            If des.Tables(0).Rows.Count > 0 Then


                ' solonnhat and sott are not locals, so the last stt and sequence stay on the form
                ' after this handler finishes.
                solonnhat = des.Tables(0).Rows(0)("stt").ToString
                Dim sps As String = des.Tables(0).Rows(0)("sophieuthu").ToString
                Dim arr() As Char = {"-"c}
                Dim words() As String

                ' Splitting on hyphens gives PT, the sequence and the date part. PT-7-150324
                ' yields 7 and 150324, and characters 2 to 3 of the date part, 03, are its month.
                words = sps.Split(arr)

                ' words(2) needs a stored number with at least two hyphens. Otherwise the
                ' exception reaches the outer Catch and txtSophieuthu is left unchanged.
                sott = words(1)
                Dim sothang, month As String
                sothang = words(2).Substring(2, 2)

                Dim tam As Date = CDate(Getdate)
                Dim thangtiep As Date = tam.Date
                month = thangtiep.Month
                Try
                    ' Turns the current month number into the same two-digit form as the stored
                    ' month, so 3 becomes 03 and can be compared with sothang.
                    Select Case Microsoft.VisualBasic.UCase(month)
                        Case "1"
                            thangg = "01"
                        Case "2"
                            thangg = "02"
                        Case "3"
                            thangg = "03"
                        Case "4"
                            thangg = "04"
                        Case "5"
                            thangg = "05"
                        Case "6"
                            thangg = "06"
                        Case "7"
                            thangg = "07"
                        Case "8"
                            thangg = "08"
                        Case "9"
                            thangg = "09"
                        Case "10"
                            thangg = "10"
                        Case "11"
                            thangg = "11"
                        Case "12"
                            thangg = "12"

                    End Select
                    Try
                        ' The sequence restarts at 1 when the current month differs from the last
                        ' receipt's month, and otherwise continues. A last sequence of 7 in the
                        ' same month gives 8.
                        If Not thangg = sothang Then
                            J = 1
                        Else
                            J = CInt(sott) + 1
                        End If
                    Catch ex As Exception

                    End Try
                Catch ex As Exception

                End Try
            Else
                ' With no receipts stored yet, the sequence starts at 1 and the month is padded
                ' directly.
                J = 1
                thangg = Getdate.Month.ToString("00")
            End If

            ' The day is padded to two digits, followed by the month and then the last two digits
            ' of the four-digit year. Sequence 8 on day 5, month 03, in a year ending 24 gives
            ' PT-8-050324.
            Me.txtSophieuthu.Text = "PT-" & J.ToString & "-" & IIf(CDate(Getdate).Day < 10, "0" & CDate(Getdate).Day.ToString, CDate(Getdate).Day.ToString) & thangg & CDate(Getdate).Year.ToString.Remove(0, 2)

        Catch ex As Exception

        End Try
    End Sub

End Class

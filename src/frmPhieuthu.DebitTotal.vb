' Fills the receipt amount from the debit lines of one shipment or logistics record. A click on
' cmdget uses loaiCus to pick the table: Inbound for 1, outbound for 3, logistics for 4. It reads
' the row whose id matches the form's current id and adds the price of every debit slot assigned
' to the customer chosen in cboKhachhang. USD slots are multiplied by the rate in txtTigia, other
' slots are added unchanged, and the total goes to txtsotien with the currency set to VND. The
' form fields loaiCus, billIBID, BillOBID and logisticsID must be set before the click, and any
' error ends the handler through a message box.
Imports ADODB
Partial Public Class frmPhieuthu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All work runs inside one Try, so the first failing step stops the rest. Fields changed
    ''' before it, such as cboCustomer or a filled-in txtTigia, keep their new values, while
    ''' txtsotien is left untouched.
    ''' </summary>
    Private Sub cmdget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdget.Click
        Try
            ' Copied before any exit check, so cboCustomer follows cboKhachhang even when the
            ' handler then returns without computing anything.
            cboCustomer.Text = cboKhachhang.Text
            ' Starts empty and is replaced by the result of ReadDataSet in whichever branch runs;
            ' when no branch is taken it is never read.
            Dim ds As New DataSet

            ' The receipt text is saved here and written back unchanged at the end; nothing in
            ' between alters it, so the button leaves the description as the user typed it.
            Dim M_Text As String = txtnoidungthu.Text
            Dim A As String
            ' Running total for the receipt. It starts at 0 and stays 0 when loaiCus is not 1, 3
            ' or 4, or when no row or slot matches.
            Dim Moneyttoan As Double = 0

            Dim i As Integer
            ' Returns only when all three ids are blank. One id is enough to pass, so the branch
            ' chosen by loaiCus may still run its query with an empty id for its own table.
            If BillOBID = "" And billIBID = "" And logisticsID = "" Then Exit Sub
            ' With no customer, no slot can match, so nothing is computed; txtTigia stays as it
            ' was because the rate step comes after this check.
            If cboKhachhang.Text = "" Then Exit Sub
            ' A blank rate becomes the USD rate of the receipt date (the CURRENCY table) and is
            ' written back into the box. A zero rate is kept, and every USD line then adds 0.
            If txtTigia.Text = "" Then
                ' The date is passed as the DateTimePicker value's ToString, so its text follows
                ' the current culture's date format.
                txtTigia.Text = Module_CSCL.tigia("USD", dtpDate.Value.ToString)
            End If
            ' Inbound shipment, keyed by billIBID. The three branches are separate If blocks, but
            ' loaiCus can match at most one of them.
            If loaiCus = 1 Then

                '-----------Lay ma kh----------
                A = " select * from Inbound where blib_id='" & Replace(billIBID, "'", "''") & "' and continued=1 "
                ' The query text doubles single quotes in the id so that it stays one string
                ' literal, and it keeps only rows with continued=1. The first table of the result
                ' is then read.
                ds = ReadDataSet(A)
                ' Only the first returned row is summed, and any other rows with the same id are
                ' ignored. When no row comes back, the total stays 0.
                If ds.Tables(0).Rows.Count > 0 Then
                    ' Every slot is tested the same way: its CustomerIDDebitN text must equal the
                    ' id FindValueID returns for the trimmed customer name. A DBNull id becomes an
                    ' empty string and matches only an empty lookup result. FindValueID is called
                    ' again for each slot.
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit1").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        ' A blank or null quantity skips the slot. Any other quantity, including
                        ' 0, lets the slot's price count, and the quantity value itself does not
                        ' enter the sum.
                        If ds.Tables(0).Rows(0).Item("QuantityDebit1").ToString <> "" Then
                            ' UCase makes the currency test ignore case, so usd and Usd count as
                            ' USD. Every other code, including a blank one, is added without
                            ' conversion.
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit1").ToString) = "USD" Then
                                ' Both operands are strings, and late binding converts them to
                                ' Double under the current culture before multiplying. For
                                ' example, a price of 12.5 at rate 24000 adds 300000. A blank or
                                ' non-numeric price or rate cannot be converted and throws, which
                                ' ends the click in the Catch.
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit1").ToString * txtTigia.Text
                            Else
                                ' Adding a Double and a string converts the price text to Double
                                ' and adds it as a number rather than joining text. For example, a
                                ' total of 300000 plus a VND price of 150000 gives 450000.
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit1").ToString

                            End If
                        End If
                    End If
                    ' Slot 2 repeats slot 1's checks on its own columns. Slots are independent, so
                    ' one customer can collect several slots from the same row.
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit2").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit2").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit2").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit2").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit2").ToString

                            End If
                        End If
                    End If
                    ' The customer id, quantity, currency and price columns all carry the slot
                    ' number, so each slot reads only its own four columns.
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit3").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit3").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit3").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit3").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit3").ToString
                            End If
                        End If
                    End If
                    ' Slots 4 to 10 follow the same pattern. A change to the matching or
                    ' conversion rule has to be repeated in every slot of all three branches to
                    ' keep them consistent.
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit4").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit4").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit4").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit4").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit4").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit5").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit5").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit5").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit5").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit5").ToString

                            End If
                        End If

                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit6").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit6").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit6").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit6").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit6").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit7").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit7").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit7").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit7").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit7").ToString

                            End If
                        End If

                    End If
                    ' txtTigia is read again for every USD slot, but nothing changes it during the
                    ' click, so all slots in one click use the same rate.
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit8").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit8").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit8").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit8").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit8").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit9").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit9").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit9").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit9").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit9").ToString

                            End If
                        End If
                    End If
                    ' Slot 10 is the last slot checked for Inbound rows; logistics rows are
                    ' checked up to slot 16.
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit10").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit10").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit10").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit10").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit10").ToString

                            End If
                        End If

                    End If

                End If
            End If
            ' Outbound shipment: the same ten-slot sum as the Inbound branch, keyed by BillOBID
            ' against blob_id.
            If loaiCus = 3 Then

                '-----------Lay ma kh----------
                A = " select * from outbound where blob_id='" & Replace(BillOBID, "'", "''") & "' and continued=1 "
                ' An exception thrown by ReadDataSet, or by indexing Tables(0), goes straight to
                ' the Catch and no total is written.
                ds = ReadDataSet(A)
                ' As for Inbound, only Rows(0) is used; an empty result leaves the total at 0.
                If ds.Tables(0).Rows.Count > 0 Then
                    ' The lookup uses the trimmed combo text, while the early exit tested the
                    ' untrimmed text. A name made only of spaces therefore passes that check and
                    ' is looked up as an empty string.
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit1").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit1").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit1").ToString) = "USD" Then
                                ' All USD lines in all branches use one rate: the txtTigia value
                                ' at the time of the click.
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit1").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit1").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit2").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit2").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit2").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit2").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit2").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit3").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit3").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit3").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit3").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit3").ToString
                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit4").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit4").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit4").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit4").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit4").ToString

                            End If
                        End If
                    End If
                    ' When a customer appears in several outbound slots, each of those slots is
                    ' added.
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit5").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit5").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit5").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit5").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit5").ToString

                            End If
                        End If

                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit6").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit6").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit6").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit6").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit6").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit7").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit7").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit7").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit7").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit7").ToString

                            End If
                        End If

                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit8").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit8").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit8").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit8").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit8").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit9").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit9").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit9").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit9").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit9").ToString

                            End If
                        End If
                    End If
                    ' Last outbound slot; after it the total holds every matching slot of this
                    ' row.
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit10").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit10").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit10").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit10").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit10").ToString

                            End If
                        End If

                    End If

                End If
            End If

            ' Logistics record, keyed by logisticsID. Unlike the shipment branches, it checks
            ' sixteen debit slots.
            If loaiCus = 4 Then

                '-----------Lay ma kh----------
                A = " select * from logistics where logistics_id='" & Replace(logisticsID, "'", "''") & "' and continued=1 "
                ' Uses the same quote doubling and continued=1 filter as the other branches.
                ds = ReadDataSet(A)
                ' If no logistics row has that id with continued=1, the total stays 0, and
                ' txtsotien is still overwritten with 0 at the end.
                If ds.Tables(0).Rows.Count > 0 Then
                    ' Matching, the quantity check and the USD conversion here are the same as in
                    ' the shipment slots.
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit1").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit1").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit1").ToString) = "USD" Then
                                ' Example with two matching slots: a USD price of 20 at rate 25000
                                ' adds 500000 here, and a VND price of 80000 in slot 2 brings the
                                ' total to 580000.
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit1").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit1").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit2").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit2").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit2").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit2").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit2").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit3").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit3").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit3").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit3").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit3").ToString
                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit4").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit4").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit4").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit4").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit4").ToString

                            End If
                        End If
                    End If
                    ' A non-numeric price text throws in both branches, not only in the USD one,
                    ' because the non-USD addition also converts the text to a number.
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit5").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit5").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit5").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit5").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit5").ToString

                            End If
                        End If

                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit6").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit6").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit6").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit6").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit6").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit7").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit7").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit7").ToString) = "USD" Then
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit7").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit7").ToString

                            End If
                        End If

                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit8").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit8").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit8").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit8").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit8").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit9").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit9").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit9").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit9").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit9").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit10").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit10").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit10").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit10").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit10").ToString

                            End If
                        End If

                    End If
                    ' Slots 11 to 16 exist only in this branch, so a logistics total can include
                    ' up to sixteen lines.
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit11").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit11").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit11").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit11").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit11").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit12").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit12").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit12").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit12").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit12").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit13").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit13").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit13").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit13").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit13").ToString

                            End If
                        End If

                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit14").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit14").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit14").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit14").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit14").ToString

                            End If
                        End If
                    End If
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit15").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit15").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit15").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit15").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit15").ToString

                            End If
                        End If
                    End If
                    ' Slot 16 is the last slot read, and the total after it is final.
                    If ds.Tables(0).Rows(0).Item("CustomerIDDebit16").ToString = FindValueID(cboKhachhang, cboKhachhang.Text.Trim) Then
                        If ds.Tables(0).Rows(0).Item("QuantityDebit16").ToString <> "" Then
                            If UCase(ds.Tables(0).Rows(0).Item("CurrencyDebit16").ToString) = "USD" Then

                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit16").ToString * txtTigia.Text
                            Else
                                Moneyttoan = Moneyttoan + ds.Tables(0).Rows(0).Item("PriceDebit16").ToString

                            End If
                        End If

                    End If


                End If
            End If

            ' Restores the receipt text saved at the start.
            txtnoidungthu.Text = M_Text
            ' Implicit conversion under the current culture turns the Double into text with no
            ' rounding or formatting. A total of 580000 shows as 580000, and fractional USD
            ' results keep their decimals.
            txtsotien.Text = Moneyttoan
            ' The total is labeled VND. USD lines were converted with the rate, and every other
            ' line was counted at face value under this label.
            cboCurrency.Text = "VND"
        Catch ex As Exception
            ' Inside a Catch block, Err.Description holds the caught exception's message, and the
            ' empty string and 48 are passed to DisplayMessage as they are. txtsotien keeps its
            ' previous value.
            DisplayMessage(True, Err.Description, "", 48)
        End Try

    End Sub
End Class

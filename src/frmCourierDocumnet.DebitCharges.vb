' Imports and the start of the form class are here; the code fills the debit side of a courier
' document from its form fields and runs when Button5 is pressed. The button handler picks
' getPricedebit or getPricedebit_new by radio button. getPricedebit adds the fixed price and eight
' price-per-kg tiers into a base charge, and reads surcharge and commission rates from customer
' rows. It then derives surcharge, commission, admin fee, VAT, total and profit. Each step reads
' the text the previous step wrote into a text box, so the order of the steps matters.
Imports VB = Microsoft.VisualBasic
Partial Public Class frmCourierDocumnet
    Inherits System.Windows.Forms.Form

#Region "Pricedebit"
    ''' <summary>
    ''' Works out the customer charge, surcharge, admin fee, VAT, total, commission and profit from
    ''' the form fields. Both branches compute the same figures. Only the "P" branch also takes the
    ''' commission rate from the supplier row when the customer row has none. Any error not caught
    ''' by an inner Try abandons the rest, including the profit, and its message is shown.
    ''' </summary>
    Public Sub getPricedebit()
        Try
            ' Like "*P*" matches any product-type text that contains a P anywhere.
            If cbomahang.Text Like "*P*" Then
                ' The zone is the part of the price text after the first hyphen, so "A-3" gives
                ' "3". Text with no hyphen makes index 1 fail, which jumps to the outer Catch and
                ' skips every figure below, profit included.
                txtzonedebit.Text = Split(cboPricedebit.Text, "-")(1)
                Dim estTotal As Double = 0
                Try
                    ' The text is converted to Double implicitly here, so a blank or non-numeric
                    ' fixed price throws and the empty Catch leaves it out of the sum.
                    estTotal += txtpriceFix.Text
                Catch ex As Exception
                End Try
                Try
                    ' Each tier adds price times weight in its own Try, so one blank tier
                    ' contributes nothing and does not stop the others. A price of 10 with 2.5 kg
                    ' adds 25.
                    estTotal += txtpricep1.Text * CDbl(txtkgp1.Text)
                Catch ex As Exception
                End Try
                Try
                    estTotal += txtpricep2.Text * CDbl(txtkgp2.Text)
                Catch ex As Exception
                End Try
                Try
                    estTotal += txtpricep3.Text * CDbl(txtkgp3.Text)
                Catch ex As Exception
                End Try

                Try
                    estTotal += ttpricep4.Text * CDbl(txtkgp4.Text)
                Catch ex As Exception
                End Try
                Try
                    estTotal += txtpricep5.Text * CDbl(txtkgp5.Text)
                Catch ex As Exception
                End Try
                Try
                    estTotal += txtpricep6.Text * CDbl(txtkgp6.Text)
                Catch ex As Exception
                End Try
                Try
                    estTotal += txtpricep7.Text * CDbl(txtkgp7.Text)
                Catch ex As Exception
                End Try
                Try
                    estTotal += txtpricep8.Text * CDbl(txtkgp8.Text)
                Catch ex As Exception
                End Try
                ' The base charge is stored as text with two decimals, and every later step parses
                ' it back with CDbl.
                TextBox1.Text = FormatNumber(estTotal.ToString, 2)

                Dim ds As New DataSet
                ' The supplier is looked up by the id FindValueID returns, with single quotes
                ' doubled for the SQL literal, and only rows with continued=1 match. If no row
                ' matches, both rate boxes keep whatever they held before.
                Dim sql As String = "select * from customer where customer_id ='" & Replace(FindValueID(txtnhacungcap, txtnhacungcap.Text), "'", "''") & "' and continued=1 "
                ds = ReadDataSet(sql)
                If ds.Tables(0).Rows.Count > 0 Then
                    Try
                        txtphanTramPhuphiDebit.Text = ds.Tables(0).Rows(0).Item("phuphicourier").ToString
                        txttilecom.Text = ds.Tables(0).Rows(0).Item("tilecom").ToString

                    Catch ex As Exception
                        txtphanTramPhuphiDebit.Text = 0
                    End Try
                End If
                Dim ds1 As New DataSet
                ' The customer row is read after the supplier row, so when it exists its
                ' commission rate replaces the supplier's rate.
                Dim sql1 As String = "select * from customer where customer_id ='" & Replace(FindValueID(cbokhachhang, cbokhachhang.Text), "'", "''") & "' and continued=1 "
                ds1 = ReadDataSet(sql1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    Try
                        txttilecom.Text = ds1.Tables(0).Rows(0).Item("tilecom").ToString

                    Catch ex As Exception
                        txttilecom.Text = 0
                    End Try
                End If

                ' The surcharge and the commission each have their own Try, so an empty or
                ' non-numeric rate gives 0 and no earlier commission feeds the profit.
                Try
                    ' The rate is used as a plain multiplier, so 0.05 on a base of 1000 gives a
                    ' surcharge of 50.00.
                    txtphuphiDebit.Text = FormatNumber(CDbl(TextBox1.Text) * CDbl(txtphanTramPhuphiDebit.Text), 2)
                Catch ex As Exception
                    txtphuphiDebit.Text = 0
                End Try
                Try
                    txtcom.Text = FormatNumber(CDbl(TextBox1.Text) * CDbl(txttilecom.Text), 2)
                Catch ex As Exception
                    txtcom.Text = 0
                End Try
                ' The admin rate is set to 0 just before it is used, so the admin fee always comes
                ' out as 0.
                txtphanTramPhiAdmin.Text = 0
                Try
                    txtPhiAdmin.Text = FormatNumber(CDbl(TextBox1.Text) * CDbl(txtphanTramPhiAdmin.Text), 2)
                Catch ex As Exception
                    txtPhiAdmin.Text = 0
                End Try

                ' VAT is fixed at 0.1 and charged on the base plus the surcharge: (1000 + 50) ×
                ' 0.1 = 105.00.
                txtPhanTramVATDebit.Text = 0.1
                Try
                    txtVATdebit.Text = FormatNumber((CDbl(TextBox1.Text) + CDbl(txtphuphiDebit.Text)) * CDbl(txtPhanTramVATDebit.Text), 2)
                Catch ex As Exception
                    txtVATdebit.Text = 0
                End Try

                Try
                    ' The total adds base, admin fee, VAT and surcharge, so 1000 + 0 + 105 + 50 =
                    ' 1155.00. If any part fails to parse, the total is 0.
                    txtAmountdebit.Text = FormatNumber(CDbl(TextBox1.Text) + CDbl(txtPhiAdmin.Text) + CDbl(txtVATdebit.Text) + CDbl(txtphuphiDebit.Text), 2)
                Catch ex As Exception
                    txtAmountdebit.Text = 0
                End Try

            Else
                ' This branch repeats the steps above for product types without a P. Here the
                ' supplier row supplies only the surcharge rate.
                txtzonedebit.Text = Split(cboPricedebit.Text, "-")(1)
                Dim estTotal As Double = 0
                Try
                    estTotal += txtpriceFix.Text
                Catch ex As Exception
                End Try
                Try
                    estTotal += txtpricep1.Text * CDbl(txtkgp1.Text)
                Catch ex As Exception
                End Try
                Try
                    estTotal += txtpricep2.Text * CDbl(txtkgp2.Text)
                Catch ex As Exception
                End Try
                Try
                    estTotal += txtpricep3.Text * CDbl(txtkgp3.Text)
                Catch ex As Exception
                End Try

                Try
                    estTotal += ttpricep4.Text * CDbl(txtkgp4.Text)
                Catch ex As Exception
                End Try
                Try
                    estTotal += txtpricep5.Text * CDbl(txtkgp5.Text)
                Catch ex As Exception
                End Try
                Try
                    estTotal += txtpricep6.Text * CDbl(txtkgp6.Text)
                Catch ex As Exception
                End Try
                Try
                    estTotal += txtpricep7.Text * CDbl(txtkgp7.Text)
                Catch ex As Exception
                End Try
                Try
                    estTotal += txtpricep8.Text * CDbl(txtkgp8.Text)
                Catch ex As Exception
                End Try
                TextBox1.Text = FormatNumber(estTotal.ToString, 2)
                Dim ds As New DataSet
                Dim sql As String = "select * from customer where customer_id ='" & Replace(FindValueID(txtnhacungcap, txtnhacungcap.Text), "'", "''") & "' and continued=1 "
                ds = ReadDataSet(sql)
                ' With no active supplier row, the surcharge rate from the previous calculation
                ' stays in place.
                If ds.Tables(0).Rows.Count > 0 Then
                    Try
                        txtphanTramPhuphiDebit.Text = ds.Tables(0).Rows(0).Item("phuphicourier").ToString
                    Catch ex As Exception
                        txtphanTramPhuphiDebit.Text = 0
                    End Try
                End If
                Dim ds1 As New DataSet
                Dim sql1 As String = "select * from customer where customer_id ='" & Replace(FindValueID(cbokhachhang, cbokhachhang.Text), "'", "''") & "' and continued=1 "
                ds1 = ReadDataSet(sql1)
                ' With no active customer row, the commission rate is not reset, so the previous
                ' value is used.
                If ds1.Tables(0).Rows.Count > 0 Then
                    Try
                        txttilecom.Text = ds1.Tables(0).Rows(0).Item("tilecom").ToString

                    Catch ex As Exception
                        txttilecom.Text = 0
                    End Try
                End If

                Try
                    txtphuphiDebit.Text = FormatNumber(CDbl(TextBox1.Text) * CDbl(txtphanTramPhuphiDebit.Text), 2)
                Catch ex As Exception
                    txtphuphiDebit.Text = 0
                End Try
                Try
                    txtcom.Text = FormatNumber(CDbl(TextBox1.Text) * CDbl(txttilecom.Text), 2)
                Catch ex As Exception
                    txtcom.Text = 0
                End Try
                txtphanTramPhiAdmin.Text = 0
                Try
                    txtPhiAdmin.Text = FormatNumber(CDbl(TextBox1.Text) * CDbl(txtphanTramPhiAdmin.Text), 2)
                Catch ex As Exception
                    txtPhiAdmin.Text = 0
                End Try

                txtPhanTramVATDebit.Text = 0.1
                Try
                    txtVATdebit.Text = FormatNumber((CDbl(TextBox1.Text) + CDbl(txtphuphiDebit.Text)) * CDbl(txtPhanTramVATDebit.Text), 2)
                Catch ex As Exception
                    txtVATdebit.Text = 0
                End Try

                Try
                    txtAmountdebit.Text = FormatNumber(CDbl(TextBox1.Text) + CDbl(txtPhiAdmin.Text) + CDbl(txtVATdebit.Text) + CDbl(txtphuphiDebit.Text), 2)
                Catch ex As Exception
                    txtAmountdebit.Text = 0
                End Try
            End If

            ' Profit is the base charge minus the credit-side cost minus commission, leaving out
            ' surcharge, VAT and admin fee. A base of 1000 with cost 600 and commission 30 gives
            ' 370.00. It runs after either branch.
            Try
                txtprofit.Text = FormatNumber(CDbl(TextBox1.Text) - CDbl(txtCuocphicredit.Text) - CDbl(txtcom.Text), 2)
            Catch ex As Exception
                txtprofit.Text = 0
            End Try

        Catch ex As Exception
            ' Only failures outside the inner Try blocks reach here, such as the zone split or a
            ' failed dataset read. Their message is shown and the remaining figures are left
            ' unchanged.
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' If neither radio button is checked, nothing is calculated. Errors from either method
            ' are swallowed by the empty Catch, so no message is shown for them.
            If RadioButton1.Checked = True Then
                getPricedebit()

            ElseIf RadioButton2.Checked = True Then
                getPricedebit_new()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class

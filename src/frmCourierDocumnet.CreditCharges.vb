' Calculates the charge fields on a courier document form, in a credit group and a debit group of
' text boxes, by reading and writing their Text values. Button7 fills the credit group through one
' of two price routines; the Leave and TextChanged handlers recompute the dependent fields when a
' rate box is edited. Each step parses the boxes it needs with CDbl and writes a two-decimal
' result with FormatNumber, so later steps re-parse earlier output. The order is surcharge, then
' VAT, then total. A failed parse either writes 0, keeps the old value, or skips the rest of the
' handler.
Partial Public Class frmCourierDocumnet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the credit charge from a fixed part plus up to eight price-times-kg tiers. It then
    ''' adds a surcharge rate read from the customer record, VAT on charge plus surcharge, the
    ''' total, and a profit figure.
    ''' </summary>
    Public Sub getpriceCredit()
        Try
            Dim cboValue As String = cbopriceCredit.Text
            ' The zone is the second "-" separated part, so "A-3-x" gives "3". Text with no "-"
            ' throws here, and the outer Catch shows the message without updating any charge
            ' field.
            Dim cboArr() As String = cboValue.Split("-"c)
            txtzoneCredit.Text = cboArr(1)

            Dim pricefix As Double = 0.0

            ' Each term has its own Try, so a blank or non-numeric box drops only that term. With
            ' fix 100, tier 1 at 10 per kg for 2 kg, and the other boxes empty, pricefix is 120.
            Try
                pricefix = pricefix + CDbl(txtpriceFixcredit.Text)
            Catch ex As Exception

            End Try
            Try
                pricefix = pricefix + CDbl(txtpricep1credit.Text) * CDbl(txtkgp1credit.Text)
            Catch ex As Exception

            End Try
            Try
                pricefix = pricefix + (CDbl(txtpricep2credit.Text) * CDbl(txtkgp2credit.Text))
            Catch ex As Exception

            End Try
            Try
                pricefix = pricefix + (CDbl(txtpricep3credit.Text) * CDbl(txtkgp3credit.Text))
            Catch ex As Exception

            End Try
            Try
                pricefix = pricefix + (CDbl(ttpricep4credit.Text) * CDbl(txtkgp4credit.Text))
            Catch ex As Exception

            End Try
            Try
                pricefix = pricefix + (CDbl(txtpricep5credit.Text) * CDbl(txtkgp5credit.Text))
            Catch ex As Exception

            End Try
            Try
                pricefix = pricefix + (CDbl(txtpricep6credit.Text) * CDbl(txtkgp6credit.Text))
            Catch ex As Exception

            End Try
            Try
                pricefix = pricefix + (CDbl(txtpricep7credit.Text) * CDbl(txtkgp7credit.Text))
            Catch ex As Exception

            End Try
            Try
                pricefix = pricefix + (CDbl(txtpricep8credit.Text) * CDbl(txtkgp8credit.Text))
            Catch ex As Exception

            End Try
            txtCuocphicredit.Text = FormatNumber(pricefix.ToString, 2)
            Dim ds As New DataSet
            ' Single quotes in the looked-up id are doubled before being placed in the literal.
            ' Only rows with continued=1 count. If no row matches, the surcharge rate box keeps
            ' its previous text.
            Dim sqlselect As String = "select * from customer where customer_id ='" & Replace(FindValueID(txtnhacungcap, txtnhacungcap.Text), "'", "''") & "' and continued=1 "
            ds = ReadDataSet(sqlselect)
            If ds.Tables(0).Rows.Count > 0 Then
                Try
                    txtphanTramPhuphiCredit.Text = ds.Tables(0).Rows(0).Item("phuphicourier").ToString
                Catch ex As Exception
                    ' A missing column lands here. A null column gives an empty string instead,
                    ' which later fails CDbl and yields a surcharge of 0.
                    txtphanTramPhuphiCredit.Text = 0
                End Try
            End If
            Try
                ' Example: 120 at rate 0.05 gives 6.00. VAT at 0.1 is then (120 + 6) * 0.1 =
                ' 12.60, and the total is 138.60.
                txtphuphiCredit.Text = FormatNumber((CDbl(txtCuocphicredit.Text) * CDbl(txtphanTramPhuphiCredit.Text)), 2)
            Catch ex As Exception
                txtphuphiCredit.Text = 0
            End Try
            ' The numeric 0.1 is converted to text and parsed back by CDbl below as the VAT
            ' multiplier.
            txtPhanTramVATCredit.Text = 0.1
            Try
                txtVATcredit.Text = FormatNumber(((CDbl(txtCuocphicredit.Text) + CDbl(txtphuphiCredit.Text)) * CDbl(txtPhanTramVATCredit.Text)), 2)
            Catch ex As Exception
                txtVATcredit.Text = 0
            End Try
            Try
                txtAmountcredit.Text = FormatNumber(CDbl(txtCuocphicredit.Text) + CDbl(txtVATcredit.Text) + CDbl(txtphuphiCredit.Text), 2)
            Catch ex As Exception
                txtAmountcredit.Text = 0
            End Try
            Try
                ' Profit is TextBox1 minus the computed charge minus txtcom, so 200 - 120 - 10
                ' gives 70.00. Any unparsable box gives 0.
                txtprofit.Text = FormatNumber(CDbl(TextBox1.Text) - CDbl(txtCuocphicredit.Text) - CDbl(txtcom.Text), 2)
            Catch ex As Exception
                txtprofit.Text = 0
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same as getpriceCredit except that the charge is copied unchanged from txtfixpricecredit,
    ''' with no tier arithmetic. The surcharge, VAT, total and profit steps then run on that copied
    ''' text.
    ''' </summary>
    Public Sub getpriceCredit_new()
        Try
            Dim cboValue As String = cbopriceCredit.Text
            Dim cboArr() As String = cboValue.Split("-"c)
            txtzoneCredit.Text = cboArr(1)

            ' The text is copied without FormatNumber, so a value that CDbl cannot parse makes the
            ' surcharge, VAT and total each fall back to 0.
            txtCuocphicredit.Text = txtfixpricecredit.Text

            Dim ds As New DataSet
            Dim sqlselect As String = "select * from customer where customer_id ='" & Replace(FindValueID(txtnhacungcap, txtnhacungcap.Text), "'", "''") & "' and continued=1 "
            ds = ReadDataSet(sqlselect)
            If ds.Tables(0).Rows.Count > 0 Then
                Try
                    txtphanTramPhuphiCredit.Text = ds.Tables(0).Rows(0).Item("phuphicourier").ToString
                Catch ex As Exception
                    txtphanTramPhuphiCredit.Text = 0
                End Try
            End If
            Try
                txtphuphiCredit.Text = FormatNumber((CDbl(txtCuocphicredit.Text) * CDbl(txtphanTramPhuphiCredit.Text)), 2)
            Catch ex As Exception
                txtphuphiCredit.Text = 0
            End Try
            txtPhanTramVATCredit.Text = 0.1
            Try
                txtVATcredit.Text = FormatNumber(((CDbl(txtCuocphicredit.Text) + CDbl(txtphuphiCredit.Text)) * CDbl(txtPhanTramVATCredit.Text)), 2)
            Catch ex As Exception
                txtVATcredit.Text = 0
            End Try
            Try
                txtAmountcredit.Text = FormatNumber(CDbl(txtCuocphicredit.Text) + CDbl(txtVATcredit.Text) + CDbl(txtphuphiCredit.Text), 2)
            Catch ex As Exception
                txtAmountcredit.Text = 0
            End Try
            Try
                txtprofit.Text = FormatNumber(CDbl(TextBox1.Text) - CDbl(txtCuocphicredit.Text) - CDbl(txtcom.Text), 2)
            Catch ex As Exception
                txtprofit.Text = 0
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' RadioButton3 selects the tiered price and RadioButton4 the fixed price. With neither
    ''' checked, nothing is recalculated.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            If RadioButton3.Checked Then
                getpriceCredit()
            ElseIf RadioButton4.Checked Then
                getpriceCredit_new()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The debit surcharge is based on TextBox1 alone. VAT is recomputed on the new surcharge
    ''' before the total.
    ''' </summary>
    Private Sub txtphanTramPhuphiDebit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtphanTramPhuphiDebit.Leave
        Try
            ' The VAT handler is called after the surcharge is written so that its base includes
            ' the new surcharge. A parse failure on this line skips VAT and the total entirely.
            txtphuphiDebit.Text = FormatNumber(CDbl(TextBox1.Text) * CDbl(txtphanTramPhuphiDebit.Text), 2)
            txtPhanTramVATDebit_Leave(sender, e)
            Try
                txtAmountdebit.Text = FormatNumber(CDbl(TextBox1.Text) + CDbl(txtPhiAdmin.Text) + CDbl(txtVATdebit.Text) + CDbl(txtphuphiDebit.Text), 2)

            Catch ex As Exception
                txtAmountdebit.Text = 0
            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtphanTramPhuphiDebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtphanTramPhuphiDebit.TextChanged
        Try
            ' Runs on every keystroke. Empty or partial text that CDbl rejects jumps to the outer
            ' Catch, leaving every debit field as it was.
            txtphuphiDebit.Text = FormatNumber(CDbl(TextBox1.Text) * CDbl(txtphanTramPhuphiDebit.Text), 2)
            ' Calls the VAT TextChanged handler, which recomputes VAT and the total. The line
            ' below then writes the same total again.
            txtPhanTramVATDebit_TextChanged(sender, e)
            Try
                txtAmountdebit.Text = FormatNumber(CDbl(TextBox1.Text) + CDbl(txtPhiAdmin.Text) + CDbl(txtVATdebit.Text) + CDbl(txtphuphiDebit.Text), 2)

            Catch ex As Exception
                txtAmountdebit.Text = 0
            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtphanTramPhiAdmin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtphanTramPhiAdmin.Leave
        Try
            ' On leaving, the admin fee is rate times TextBox1 only. With TextBox1 200 and rate
            ' 0.02 that is 4.00. VAT is not refreshed here, though its base includes this fee.
            txtPhiAdmin.Text = FormatNumber(CDbl(txtphanTramPhiAdmin.Text) * CDbl(TextBox1.Text), 2)
            Try
                txtAmountdebit.Text = FormatNumber(CDbl(TextBox1.Text) + CDbl(txtPhiAdmin.Text) + CDbl(txtVATdebit.Text) + CDbl(txtphuphiDebit.Text), 2)

            Catch ex As Exception
                txtAmountdebit.Text = 0
            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtphanTramPhiAdmin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtphanTramPhiAdmin.TextChanged
        Try
            Try
                ' While typing, the base also includes the debit surcharge: 0.02 * (200 + 10) =
                ' 4.20. Leaving the box then overwrites it with the Leave formula's result.
                txtPhiAdmin.Text = FormatNumber(CDbl(txtphanTramPhiAdmin.Text) * (CDbl(TextBox1.Text) + CDbl(txtphuphiDebit.Text)), 2)

            Catch ex As Exception

            End Try
            ' The total is still recomputed when the fee parse above fails, using the fee text
            ' already in the box.
            Try
                txtAmountdebit.Text = FormatNumber(CDbl(TextBox1.Text) + CDbl(txtPhiAdmin.Text) + CDbl(txtVATdebit.Text) + CDbl(txtphuphiDebit.Text), 2)

            Catch ex As Exception
                txtAmountdebit.Text = 0
            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtPhanTramVATDebit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPhanTramVATDebit.Leave
        Try
            ' The debit VAT base is TextBox1 plus surcharge plus admin fee. For 200, 10 and 4 at
            ' 0.1 it is 21.40, giving a total of 200 + 4 + 21.40 + 10 = 235.40.
            txtVATdebit.Text = FormatNumber(CDbl(txtPhanTramVATDebit.Text) * (CDbl(TextBox1.Text) + CDbl(txtphuphiDebit.Text) + CDbl(txtPhiAdmin.Text)), 2)
            Try
                txtAmountdebit.Text = FormatNumber(CDbl(TextBox1.Text) + CDbl(txtPhiAdmin.Text) + CDbl(txtVATdebit.Text) + CDbl(txtphuphiDebit.Text), 2)

            Catch ex As Exception
                txtAmountdebit.Text = 0
            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtPhanTramVATDebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPhanTramVATDebit.TextChanged
        Try
            ' Same formula as the Leave handler, evaluated on each keystroke. It is also reached
            ' from the debit surcharge TextChanged handler.
            txtVATdebit.Text = FormatNumber(CDbl(txtPhanTramVATDebit.Text) * (CDbl(TextBox1.Text) + CDbl(txtphuphiDebit.Text) + CDbl(txtPhiAdmin.Text)), 2)
            Try
                txtAmountdebit.Text = FormatNumber(CDbl(TextBox1.Text) + CDbl(txtPhiAdmin.Text) + CDbl(txtVATdebit.Text) + CDbl(txtphuphiDebit.Text), 2)

            Catch ex As Exception
                txtAmountdebit.Text = 0
            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtphanTramPhuphiCredit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtphanTramPhuphiCredit.Leave
        Try
            ' The surcharge, then VAT on the new surcharge, then the total are refreshed here.
            txtphuphiCredit.Text = FormatNumber(CDbl(txtCuocphicredit.Text) * CDbl(txtphanTramPhuphiCredit.Text), 2)
            txtPhanTramVATCredit_Leave(sender, e)
            Try
                txtAmountcredit.Text = FormatNumber(CDbl(txtCuocphicredit.Text) + CDbl(txtVATcredit.Text) + CDbl(txtphuphiCredit.Text), 2)

            Catch ex As Exception
                txtAmountcredit.Text = 0
            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtphanTramPhuphiCredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtphanTramPhuphiCredit.TextChanged
    End Sub

    Private Sub txtPhanTramVATCredit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPhanTramVATCredit.Leave
        Try
            ' Credit VAT has no admin fee in its base, only charge plus surcharge. With 120 and 6
            ' at 0.1 it is 12.60.
            txtVATcredit.Text = FormatNumber((CDbl(txtCuocphicredit.Text) + CDbl(txtphuphiCredit.Text)) * CDbl(txtPhanTramVATCredit.Text), 2)
            Try
                ' Recomputed here so that a VAT rate edit alone also updates the credit total.
                txtAmountcredit.Text = FormatNumber(CDbl(txtCuocphicredit.Text) + CDbl(txtVATcredit.Text) + CDbl(txtphuphiCredit.Text), 2)

            Catch ex As Exception
                txtAmountcredit.Text = 0
            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtPhanTramVATCredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPhanTramVATCredit.TextChanged
    End Sub

End Class

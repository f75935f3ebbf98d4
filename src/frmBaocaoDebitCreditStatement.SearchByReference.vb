' Loads the debit and credit charge lines of one reference into two grids, totals their amounts
' into four text boxes, and fills a company picker from a search box. The reference search runs
' two queries that differ only in the debitcredit filter and keeps both query texts in form-level
' fields. It then fills and totals each grid in turn. After that it calls sum(), applies the
' optional freeze settings and runs InsertAutoNumberToGrid on each grid. The company search is
' independent and only touches cboagencyname.
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports DevComponents.DotNetBar.SuperGrid
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class frmBaocaoDebitCreditStatement
    Inherits System.Windows.Forms.Form

#Region "Declare"
#End Region

    ''' <summary>
    ''' Runs for the reference typed in txtrefout. Any exception that escapes the inner Try blocks
    ''' stops the handler at that point and is shown through DisplayMessage, so the grids may be
    ''' left partly filled. Such exceptions come from the queries, a missing column or non-numeric
    ''' freeze settings.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            dgdGrid_Sum.Rows.Clear()
            Dim ds, ds_, ds_debit, ds_credit, ds_debit_sum, ds_credit_sum As New DataSet
            Dim ThanhTienTruocThue, TongThanhTienTruocThue, ThanhTienSauThue, tongsauthue As Double
            Dim sql, sql1 As String
            ' Single quotes in the reference are doubled before it goes inside the quoted SQL
            ' literal, so O'Brien becomes O''Brien. The left joins keep service rows whose
            ' customer or charge record is missing, and those rows show empty company and tenphi
            ' cells. Ordering converts ngayphatsinhphi to datetime, so every stored value must be
            ' parseable by the server.
            sql = " select visa_serviceclient.*,tenphi,company,visa_debitcredit.*,visa_charges.* from visa_serviceclient left join visa_debitcredit on visa_serviceclient.serviceclientid= visa_debitcredit.serviceclientid left join customer on visa_debitcredit.clientid=customer.customer_id left join visa_charges on visa_debitcredit.chargesid=visa_charges.chargesid where  ref='" & txtrefout.Text.Replace("'", "''") & "'   " & _
            " and debitcredit='Debit' " & _
            " order by convert(datetime,ngayphatsinhphi) "
            ' Same query as the debit one except for the Credit filter. Any change to the joins or
            ' columns belongs in both strings, because both grids read the same column names.
            sql1 = " select visa_serviceclient.*,tenphi,company,visa_debitcredit.*,visa_charges.* from visa_serviceclient left join visa_debitcredit on visa_serviceclient.serviceclientid= visa_debitcredit.serviceclientid left join customer on visa_debitcredit.clientid=customer.customer_id left join visa_charges on visa_debitcredit.chargesid=visa_charges.chargesid where  ref='" & txtrefout.Text.Replace("'", "''") & "'" & _
            " and debitcredit='Credit' " & _
            " order by convert(datetime,ngayphatsinhphi) "
            ds = New DataSet
            ds_debit = ReadDataSet(sql)
            ds_credit = ReadDataSet(sql1)
            ' The exact query texts are kept in sqloutdebit and sqloutcredit and replaced on each
            ' search.
            sqloutdebit = sql
            sqloutcredit = sql1

            Dim i, maubackcolor As Integer
            Dim j As Integer
            Dim txtInvoiceNo As System.Windows.Forms.TextBox
            Dim cmdPaid As System.Windows.Forms.ComboBox
            Dim ID, ServiceClientid As String
            j = 0


            ' Each grid is cleared in its own Try so that a failure on one does not stop the
            ' other. The fill loops address new rows by j counting from 0, which lines up only
            ' when the clear succeeded.
            Try
                dgdCreditGrid_outbound.Rows.Clear()
            Catch ex As Exception

            End Try
            Try
                dgddebitGrid_outbound.Rows.Clear()
            Catch ex As Exception

            End Try

            ' Color.FromArgb reads the Integer as ARGB, so &HFFFF00FF is opaque magenta.
            ' Subtracting 100 per row gives &HFFFF009B for the second row and &HFFFF0037 for the
            ' third. The fourth borrows into the higher bytes and becomes &HFFFEFFD3, so row
            ' colours drift rather than alternate.
            maubackcolor = &HFFFF00FF
            For i = 0 To ds_debit.Tables(0).Rows.Count - 1
                ' Each source row adds exactly one grid row, so j equals i here. DBNull cells
                ' become empty strings through ToString.
                dgddebitGrid_outbound.Rows.Add(1)
                dgddebitGrid_outbound.Rows(j).DefaultCellStyle.BackColor = Color.FromArgb(maubackcolor)
                dgddebitGrid_outbound.Rows(j).DefaultCellStyle.ForeColor = Color.Black

                dgddebitGrid_outbound.Item("debitcreditid", j).Value = ds_debit.Tables(0).Rows(i).Item("debitcreditID").ToString
                dgddebitGrid_outbound.Item("serviceclientID", j).Value = ds_debit.Tables(0).Rows(i).Item("serviceclientID").ToString
                dgddebitGrid_outbound.Item("clientid", j).Value = ds_debit.Tables(0).Rows(i).Item("clientid").ToString
                dgddebitGrid_outbound.Item("company_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("company").ToString
                dgddebitGrid_outbound.Item("Item_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("tenphi").ToString

                dgddebitGrid_outbound.Item("currency_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("currency").ToString
                dgddebitGrid_outbound.Item("quantity_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("quantity").ToString
                dgddebitGrid_outbound.Item("unitprice_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("unitprice").ToString
                dgddebitGrid_outbound.Item("pricetruocthue_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("pricetruocthue").ToString
                dgddebitGrid_outbound.Item("tigia_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("tigia").ToString
                dgddebitGrid_outbound.Item("pricenotaxvnd_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                dgddebitGrid_outbound.Item("taxprice_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("taxprice").ToString
                dgddebitGrid_outbound.Item("pricethue_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("pricethue").ToString
                dgddebitGrid_outbound.Item("price_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("price").ToString

                dgddebitGrid_outbound.Item("note_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("note").ToString
                dgddebitGrid_outbound.Item("paycheck_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("paycheck").ToString
                dgddebitGrid_outbound.Item("Os_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("os").ToString
                dgddebitGrid_outbound.Item("ngay_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("ngay").ToString
                dgddebitGrid_outbound.Item("ngayhoadon_debit", j).Value = ds_debit.Tables(0).Rows(i).Item("ngayhoadon").ToString
                dgddebitGrid_outbound.Item("debitcredit_", j).Value = ds_debit.Tables(0).Rows(i).Item("debitcredit").ToString

                j += 1
                maubackcolor = maubackcolor - 100
            Next

            ' The Count guard only skips an empty loop. With no rows, both totals stay zero.
            If ds_debit.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds_debit.Tables(0).Rows.Count - 1
                    Try

                        ' Adding a String to a Double makes VB parse the text with the current
                        ' culture. A DBNull cell gives "" and a non-numeric cell throws too. The
                        ' Catch then skips only that amount, and the row's pricenotaxvnd is
                        ' still added in its own Try.
                        tongsauthue += ds_debit.Tables(0).Rows(i).Item("pricetruocthue").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        TongThanhTienTruocThue += ds_debit.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                    Catch ex As Exception

                    End Try

                Next
            End If


            ' The pricetruocthue total keeps two decimals, while the pricenotaxvnd total is
            ' rounded to whole units. For pricetruocthue cells 10.5, empty and 4, the first box
            ' shows 14.50 under a culture that uses a dot separator.
            txttongNguyenteOutDebit.Text = FormatNumber(tongsauthue, 2)
            txttongVNDoutDebit.Text = FormatNumber(TongThanhTienTruocThue, 0)


            ' j restarts at 0 for the credit grid, but maubackcolor is not reset, so credit rows
            ' continue the colour sequence. After three debit rows, the first credit row gets
            ' &HFFFEFFD3.
            j = 0
            For i = 0 To ds_credit.Tables(0).Rows.Count - 1
                dgdCreditGrid_outbound.Rows.Add(1)
                dgdCreditGrid_outbound.Rows(j).DefaultCellStyle.BackColor = Color.FromArgb(maubackcolor)
                dgdCreditGrid_outbound.Rows(j).DefaultCellStyle.ForeColor = Color.Black
                ' Credit grid columns carry a _credit suffix, except debitcredit; the debit grid
                ' uses debitcredit_ for that value. The source column names are the same for both
                ' grids.
                dgdCreditGrid_outbound.Item("debitcreditid_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("debitcreditID").ToString
                dgdCreditGrid_outbound.Item("serviceclientID_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("serviceclientID").ToString
                dgdCreditGrid_outbound.Item("clientid_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("clientid").ToString
                dgdCreditGrid_outbound.Item("company_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("company").ToString
                dgdCreditGrid_outbound.Item("Item_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("tenphi").ToString

                dgdCreditGrid_outbound.Item("currency_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("currency").ToString
                dgdCreditGrid_outbound.Item("quantity_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("quantity").ToString
                dgdCreditGrid_outbound.Item("unitprice_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("unitprice").ToString
                dgdCreditGrid_outbound.Item("pricetruocthue_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("pricetruocthue").ToString
                dgdCreditGrid_outbound.Item("tigia_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("tigia").ToString
                dgdCreditGrid_outbound.Item("pricenotaxvnd_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                dgdCreditGrid_outbound.Item("taxprice_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("taxprice").ToString
                dgdCreditGrid_outbound.Item("pricethue_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("pricethue").ToString

                dgdCreditGrid_outbound.Item("price_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("price").ToString


                dgdCreditGrid_outbound.Item("note_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("note").ToString
                dgdCreditGrid_outbound.Item("paycheck_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("paycheck").ToString
                dgdCreditGrid_outbound.Item("Os_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("os").ToString
                dgdCreditGrid_outbound.Item("ngay_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("ngay").ToString
                dgdCreditGrid_outbound.Item("ngayhoadon_credit", j).Value = ds_credit.Tables(0).Rows(i).Item("ngayhoadon").ToString
                dgdCreditGrid_outbound.Item("debitcredit", j).Value = ds_credit.Tables(0).Rows(i).Item("debitcredit").ToString

                j += 1
                maubackcolor = maubackcolor - 100
            Next

            If ds_credit.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds_credit.Tables(0).Rows.Count - 1
                    Try
                        ' Summed the same way as the debit totals: ThanhTienSauThue collects
                        ' pricetruocthue and ThanhTienTruocThue collects pricenotaxvnd. A blank or
                        ' non-numeric cell is skipped on its own.
                        ThanhTienSauThue += ds_credit.Tables(0).Rows(i).Item("pricetruocthue").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        ThanhTienTruocThue += ds_credit.Tables(0).Rows(i).Item("pricenotaxvnd").ToString
                    Catch ex As Exception

                    End Try

                Next
            End If


            txttongnguyenteoutcredit.Text = FormatNumber(ThanhTienSauThue, 2)
            txttongvndoutcredit.Text = FormatNumber(ThanhTienTruocThue, 0)
            ' sum() runs only after both grids and all four total boxes hold this reference's
            ' data. dgdGrid_Sum was emptied at the start of the handler.
            sum()
            ' Both grids share the same freeze settings. A row is frozen only when the grid has
            ' more rows than the number given: with txtFreezeRow at 2, a five-row grid freezes row
            ' index 2 and a two-row grid is left alone. Non-numeric text throws in CInt and ends
            ' the handler through the outer Catch.
            If txtFreezeRow.Text <> "" Then
                If dgddebitGrid_outbound.Rows.Count > CInt(txtFreezeRow.Text) Then
                    dgddebitGrid_outbound.Rows(txtFreezeRow.Text).Frozen = True
                End If
            End If
            ' Column freezing follows the same rule, checked against the column count.
            If txtFreezeCol.Text <> "" Then
                If dgddebitGrid_outbound.Columns.Count > CInt(txtFreezeCol.Text) Then
                    dgddebitGrid_outbound.Columns(CInt(txtFreezeCol.Text)).Frozen = True
                End If
            End If
            If txtFreezeRow.Text <> "" Then
                If dgdCreditGrid_outbound.Rows.Count > CInt(txtFreezeRow.Text) Then
                    dgdCreditGrid_outbound.Rows(txtFreezeRow.Text).Frozen = True
                End If
            End If
            If txtFreezeCol.Text <> "" Then
                If dgdCreditGrid_outbound.Columns.Count > CInt(txtFreezeCol.Text) Then
                    dgdCreditGrid_outbound.Columns(CInt(txtFreezeCol.Text)).Frozen = True
                End If
            End If
            ' Numbering runs last, after freezing, on both grids.
            Call InsertAutoNumberToGrid(dgddebitGrid_outbound)
            Call InsertAutoNumberToGrid(dgdCreditGrid_outbound)

        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Refills cboagencyname with customers whose continued flag is 1 and whose company contains
    ''' the trimmed txtcode text, sorted by company. An empty box gives like '%%', which matches
    ''' every such customer with a non-null company. Errors are swallowed, which leaves the combo
    ''' cleared.
    ''' </summary>
    Private Sub cmdcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcode.Click
        Try
            cboagencyname.Items.Clear()
            cboagencyname.Text = ""
            Dim valueMember As String
            valueMember = "Customer_id"
            Dim sql, displayMember, sw As String
            displayMember = "Company"
            sql = "Select Customer_id,  company From customer  where company like '%" & txtcode.Text.Trim().Replace("'", "''") & "%' and continued=1 Order By company"
            ' Customer_id becomes the value member and Company the display member, matching the
            ' two selected columns.
            loadDataToObject_(cboagencyname, sql, valueMember, displayMember)
        Catch ex As Exception

        End Try

    End Sub

End Class

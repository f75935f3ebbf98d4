' Builds a customer's debit and credit statement for a date range, optionally narrowed to one
' service type, and shows it in two grids. The search button runs a Debit query and a Credit query
' with the same filters. It copies each result row by row into its grid, then totals the pre-tax
' foreign-currency and VND amounts into text boxes. After that it applies the freeze settings and
' row numbering. One row counter and one color value are carried from the debit grid into the
' credit grid. Load sizes the form against the main window, and Cancel closes it.
Partial Public Class frmBaocaoDebitCreditStatement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole search in one pass: validate, build SQL, load both result sets, fill the
    ''' debit grid and its totals, then the credit grid and its totals, then call sum, freeze and
    ''' number the rows. Any exception that escapes the inner Try blocks lands in the outer Catch.
    ''' Steps already done, such as filled grids, stay on screen.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try

            ' This clear has no Try of its own, unlike the two grid clears further down, so a
            ' failure here goes straight to the outer Catch before any query runs.
            dgdGrid_Sum.Rows.Clear()
            Dim i, i_outbound, j, j_sum_outbound, j_sum_inbound, j_sum_note As Integer
            Dim tongnguyente_inbound, tongVND_inbound, tongnguyente_outbound, tongVND_outbound, Sothutu_dong As Double
            Dim AutoNum_inbound, AutoNum_outbound As DataSet
            Dim sqlout_debit, sqlout_credit As String
            Dim DataSet_outboundGrid_debit As New DataSet
            Dim DataSet_outboundGrid_credit As New DataSet
            Dim dataset_Sum As New DataSet
            Dim dataset_outboundNote As New DataSet
            Dim color_index As Integer


            ' A blank customer name stops the search before any SQL is built. The customer ID in
            ' both queries comes from this combo box's text.
            If cboagencyname.Text = "" Then
                General.DisplayMessage(True, "Xin nhập tên khách hàng.!", "", 48)
                Exit Sub
            End If
            ' When chkall is checked, only the customer filter applies. Otherwise the queries also
            ' filter on the service ID from cboloaihinhdichvu. Both branches sort by serviceid and
            ' then by date, so rows of one service stay together in each grid.
            If chkall.Checked = True Then
                ' The dates go into the SQL text as yyyyMMdd, which the server reads the same way
                ' whatever its language. The WHERE clause
                ' tests visa_debitcredit columns, so service rows with no matching charge drop out
                ' despite the left join. Apostrophes in the customer ID are doubled to stay inside
                ' the quoted literal.
                sqlout_debit = " select visa_serviceclient.*,tenphi,company,visa_debitcredit.*,visa_charges.* from visa_serviceclient left join visa_debitcredit on visa_serviceclient.serviceclientid= visa_debitcredit.serviceclientid left join customer on visa_debitcredit.clientid=customer.customer_id left join visa_charges on visa_debitcredit.chargesid=visa_charges.chargesid where  convert(datetime,ngayphatsinhphi) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and  '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'   and debitcredit='Debit' and visa_debitcredit.clientId='" & Replace(Module_CSCL.FindValueID(cboagencyname, cboagencyname.Text), "'", "''") & "' order by serviceid, convert(datetime,ngayphatsinhphi) "

                sqlout_credit = " select visa_serviceclient.*,tenphi,company,visa_debitcredit.*,visa_charges.* from visa_serviceclient left join visa_debitcredit on visa_serviceclient.serviceclientid= visa_debitcredit.serviceclientid left join customer on visa_debitcredit.clientid=customer.customer_id left join visa_charges on visa_debitcredit.chargesid=visa_charges.chargesid where  convert(datetime,ngayphatsinhphi) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and  '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'   and debitcredit='Credit' and visa_debitcredit.clientId='" & Replace(Module_CSCL.FindValueID(cboagencyname, cboagencyname.Text), "'", "''") & "' order by serviceid, convert(datetime,ngayphatsinhphi) "

            Else


                ' This is the same query as in the checked branch, plus
                ' visa_serviceclient.serviceid. Its value is taken from the service-type combo and
                ' quoted the same way as the customer ID.
                sqlout_debit = " select visa_serviceclient.*,tenphi,company,visa_debitcredit.*,visa_charges.* from visa_serviceclient left join visa_debitcredit on visa_serviceclient.serviceclientid= visa_debitcredit.serviceclientid left join customer on visa_debitcredit.clientid=customer.customer_id left join visa_charges on visa_debitcredit.chargesid=visa_charges.chargesid where  convert(datetime,ngayphatsinhphi) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and  '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'   and debitcredit='Debit' and visa_serviceclient.serviceid='" & Replace(Module_CSCL.FindValueID(cboloaihinhdichvu, cboloaihinhdichvu.Text), "'", "''") & "' and visa_debitcredit.clientId='" & Replace(Module_CSCL.FindValueID(cboagencyname, cboagencyname.Text), "'", "''") & "' order by serviceid, convert(datetime,ngayphatsinhphi) "

                sqlout_credit = " select visa_serviceclient.*,tenphi,company,visa_debitcredit.*,visa_charges.* from visa_serviceclient left join visa_debitcredit on visa_serviceclient.serviceclientid= visa_debitcredit.serviceclientid left join customer on visa_debitcredit.clientid=customer.customer_id left join visa_charges on visa_debitcredit.chargesid=visa_charges.chargesid where  convert(datetime,ngayphatsinhphi) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and  '" & dtpto.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'   and debitcredit='Credit' and visa_serviceclient.serviceid='" & Replace(Module_CSCL.FindValueID(cboloaihinhdichvu, cboloaihinhdichvu.Text), "'", "''") & "' and visa_debitcredit.clientId='" & Replace(Module_CSCL.FindValueID(cboagencyname, cboagencyname.Text), "'", "''") & "' order by serviceid, convert(datetime,ngayphatsinhphi) "

            End If


            Dim DataSet_Note As New DataSet

            ' Two separate round trips, one per side. The rest of the method reads only Tables(0)
            ' of each result.
            DataSet_outboundGrid_debit = Module_CSCL.ReadDataSet(sqlout_debit)
            DataSet_outboundGrid_credit = Module_CSCL.ReadDataSet(sqlout_credit)

            ' The exact query texts are kept in the form-level fields sqloutdebit and
            ' sqloutcredit. Nothing in this method reads them back.
            sqloutdebit = sqlout_debit
            sqloutcredit = sqlout_credit

            'Gan noi dung cho dataset Outbound : nguyenlieu
            j_sum_outbound = 0
            ' Any exception from clearing is swallowed, so the grids are refilled even if a clear
            ' fails.
            Try : dgdCreditGrid_outbound.Rows.Clear() : Catch ex As Exception : End Try
            Try : dgddebitGrid_outbound.Rows.Clear() : Catch ex As Exception : End Try

            ' The back color starts from this packed ARGB integer and drops by 100 for every row
            ' added. For example, debit rows 0, 1 and 2 get -65281, -65381 and -65481, and the
            ' next row gets -65581.
            color_index = -65281

            ' i_outbound is still zero here from Integer's default, and the grid was just cleared.
            ' So the grid row index and the result row index j move together.
            For j = 0 To DataSet_outboundGrid_debit.Tables(0).Rows.Count - 1
                dgddebitGrid_outbound.Rows.Add(1)
                ' Style is set right after Rows.Add. The index therefore points at the row just
                ' appended.
                dgddebitGrid_outbound.Rows(i_outbound).DefaultCellStyle.BackColor = Color.FromArgb(color_index)
                dgddebitGrid_outbound.Rows(i_outbound).DefaultCellStyle.ForeColor = Color.Black

                ' ToString on each field turns a database NULL into an empty string, so a charge
                ' with no matching row still fills every cell without throwing.
                dgddebitGrid_outbound.Item("debitcreditid", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("debitcreditID").ToString
                dgddebitGrid_outbound.Item("serviceclientID", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("serviceclientID").ToString
                dgddebitGrid_outbound.Item("clientid", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("clientid").ToString
                dgddebitGrid_outbound.Item("company_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("company").ToString

                dgddebitGrid_outbound.Item("Item_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("tenphi").ToString
                dgddebitGrid_outbound.Item("currency_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("currency").ToString

                dgddebitGrid_outbound.Item("quantity_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("quantity").ToString
                dgddebitGrid_outbound.Item("unitprice_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("unitprice").ToString
                dgddebitGrid_outbound.Item("pricetruocthue_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("pricetruocthue").ToString

                dgddebitGrid_outbound.Item("tigia_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("tigia").ToString
                dgddebitGrid_outbound.Item("pricenotaxvnd_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("pricenotaxvnd").ToString

                dgddebitGrid_outbound.Item("taxprice_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("taxprice").ToString
                dgddebitGrid_outbound.Item("pricethue_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("pricethue").ToString
                dgddebitGrid_outbound.Item("price_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("price").ToString

                dgddebitGrid_outbound.Item("note_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("note").ToString
                dgddebitGrid_outbound.Item("paycheck_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("paycheck").ToString
                dgddebitGrid_outbound.Item("Os_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("os").ToString

                dgddebitGrid_outbound.Item("ngay_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("ngay").ToString
                dgddebitGrid_outbound.Item("ngayhoadon_debit", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("ngayhoadon").ToString

                ' The debit grid's type column is named "debitcredit_". The credit grid uses
                ' "debitcredit" without the underscore, so each name must match its own grid's
                ' column.
                dgddebitGrid_outbound.Item("debitcredit_", i_outbound).Value = DataSet_outboundGrid_debit.Tables(0).Rows(j).Item("debitcredit").ToString


                i_outbound = i_outbound + 1
                color_index = color_index - 100

            Next

            ' Totals are summed in a second pass over the same rows, apart from the display loop.
            ' Only pricetruocthue and pricenotaxvnd count toward the totals.
            If DataSet_outboundGrid_debit.Tables(0).Rows.Count > 0 Then
                For i = 0 To DataSet_outboundGrid_debit.Tables(0).Rows.Count - 1
                    Try
                        ' Each sum has its own Try. A row whose value fails CDbl, such as a
                        ' blank one, skips only that amount and keeps the other.
                        tongnguyente_outbound = tongnguyente_outbound + CDbl(DataSet_outboundGrid_debit.Tables(0).Rows(i).Item("pricetruocthue").ToString)
                    Catch ex As Exception
                    End Try
                    Try
                        tongVND_outbound = tongVND_outbound + CDbl(DataSet_outboundGrid_debit.Tables(0).Rows(i).Item("pricenotaxvnd").ToString)
                    Catch ex As Exception

                    End Try

                Next

            End If

            ' Foreign-currency totals show two decimals and VND totals show none, using the
            ' current culture's separators. For example, 1234.567 shows as "1,234.57" and 1500000
            ' as "1,500,000" under US settings.
            txttongNguyenteOutDebit.Text = FormatNumber(tongnguyente_outbound, 2)
            txttongVNDoutDebit.Text = FormatNumber(tongVND_outbound, 0)
            ' The row index is reset for the credit grid, but color_index is not. Credit rows
            ' continue the color sequence where the debit rows stopped.
            i_outbound = 0


            ' This mirrors the debit loop, but every column name carries the _credit suffix except
            ' the last.
            For j = 0 To DataSet_outboundGrid_credit.Tables(0).Rows.Count - 1
                dgdCreditGrid_outbound.Rows.Add(1)
                dgdCreditGrid_outbound.Rows(i_outbound).DefaultCellStyle.BackColor = Color.FromArgb(color_index)
                dgdCreditGrid_outbound.Rows(i_outbound).DefaultCellStyle.ForeColor = Color.Black

                dgdCreditGrid_outbound.Item("debitcreditid_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("debitcreditID").ToString
                dgdCreditGrid_outbound.Item("serviceclientID_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("serviceclientID").ToString
                dgdCreditGrid_outbound.Item("clientid_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("clientid").ToString
                dgdCreditGrid_outbound.Item("company_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("company").ToString

                dgdCreditGrid_outbound.Item("Item_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("tenphi").ToString
                dgdCreditGrid_outbound.Item("currency_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("currency").ToString

                dgdCreditGrid_outbound.Item("quantity_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("quantity").ToString
                dgdCreditGrid_outbound.Item("unitprice_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("unitprice").ToString
                dgdCreditGrid_outbound.Item("pricetruocthue_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("pricetruocthue").ToString

                dgdCreditGrid_outbound.Item("tigia_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("tigia").ToString
                dgdCreditGrid_outbound.Item("pricenotaxvnd_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("pricenotaxvnd").ToString

                dgdCreditGrid_outbound.Item("taxprice_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("taxprice").ToString
                dgdCreditGrid_outbound.Item("pricethue_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("pricethue").ToString
                dgdCreditGrid_outbound.Item("price_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("price").ToString

                dgdCreditGrid_outbound.Item("note_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("note").ToString
                dgdCreditGrid_outbound.Item("paycheck_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("paycheck").ToString
                dgdCreditGrid_outbound.Item("Os_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("os").ToString

                dgdCreditGrid_outbound.Item("ngay_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("ngay").ToString
                dgdCreditGrid_outbound.Item("ngayhoadon_credit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("ngayhoadon").ToString

                dgdCreditGrid_outbound.Item("debitcredit", i_outbound).Value = DataSet_outboundGrid_credit.Tables(0).Rows(j).Item("debitcredit").ToString


                i_outbound = i_outbound + 1
                color_index = color_index - 100

            Next
            ' Credit totals accumulate in the variables named _inbound, which start at zero. They
            ' never mix with the debit totals above.
            If DataSet_outboundGrid_credit.Tables(0).Rows.Count > 0 Then
                For i = 0 To DataSet_outboundGrid_credit.Tables(0).Rows.Count - 1
                    Try
                        tongnguyente_inbound = tongnguyente_inbound + CDbl(DataSet_outboundGrid_credit.Tables(0).Rows(i).Item("pricetruocthue").ToString)
                    Catch ex As Exception
                    End Try
                    Try
                        tongVND_inbound = tongVND_inbound + CDbl(DataSet_outboundGrid_credit.Tables(0).Rows(i).Item("pricenotaxvnd").ToString)
                    Catch ex As Exception

                    End Try


                Next

            End If
            ' As with debit, the foreign-currency total uses two decimals and the VND total none.
            txttongnguyenteoutcredit.Text = FormatNumber(tongnguyente_inbound, 2)
            txttongvndoutcredit.Text = FormatNumber(tongVND_inbound, 0)

            ' sum is called only after all four total text boxes and both grids are filled.
            sum()
            ' The freeze text boxes apply the same row and column index to both grids. Setting
            ' Frozen on a DataGridView row also freezes every row above it, and on a column every
            ' column to its left.
            If txtFreezeRow.Text <> "" Then
                ' The Count check keeps the index in range. For example, "2" with five rows
                ' freezes index 2, while with two rows nothing is frozen. Non-numeric text makes
                ' CInt throw, which goes to the outer Catch after the grids are already filled.
                If dgddebitGrid_outbound.Rows.Count > CInt(txtFreezeRow.Text) Then
                    dgddebitGrid_outbound.Rows(CInt(txtFreezeRow.Text)).Frozen = True
                End If
            End If
            If txtFreezeCol.Text <> "" Then
                ' A column is checked against Columns.Count, not the row count. For example, "3"
                ' freezes index 3 only when the grid has four or more columns.
                If dgddebitGrid_outbound.Columns.Count > CInt(txtFreezeCol.Text) Then
                    dgddebitGrid_outbound.Columns(CInt(txtFreezeCol.Text)).Frozen = True
                End If
            End If
            If txtFreezeRow.Text <> "" Then
                If dgdCreditGrid_outbound.Rows.Count > CInt(txtFreezeRow.Text) Then
                    dgdCreditGrid_outbound.Rows(CInt(txtFreezeRow.Text)).Frozen = True
                End If
            End If
            If txtFreezeCol.Text <> "" Then
                If dgdCreditGrid_outbound.Columns.Count > CInt(txtFreezeCol.Text) Then
                    dgdCreditGrid_outbound.Columns(CInt(txtFreezeCol.Text)).Frozen = True
                End If
            End If

            ' Numbering runs last, after freezing, on each grid separately.
            InsertAutoNumberToGrid(dgddebitGrid_outbound)
            InsertAutoNumberToGrid(dgdCreditGrid_outbound)
        Catch ex As Exception

            ' Err.Description holds the message of the exception just caught. It is shown with the
            ' same style code 48 as the empty-customer warning.
            General.DisplayMessage(True, Err.Description, "", 48)

        End Try

    End Sub
    ''' <summary>
    ''' QueryAgency runs first, before the form is positioned and colored.
    ''' </summary>
    Private Sub frmCantruCongnoNhapXuat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        QueryAgency()
        ' The form is placed just below the main window's menu and toolbar with an extra 18 pixel
        ' gap. For example, a menu of 24 and a toolbar of 25 give Top = 67.
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        ' Height fills the rest of the main window less 10 pixels. For example, a main height of
        ' 800 and Top 67 give 723. Width is the main window's width less 8.
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8
        ' The form and its three tab pages take their colors from gMaunen and gMauFra.
        Me.BackColor = gMaunen
        TabPage5.BackColor = gMauFra
        TabPage11.BackColor = gMauFra
        TabPage1.BackColor = gMauFra

    End Sub

    ''' <summary>
    ''' Closes only this form.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class

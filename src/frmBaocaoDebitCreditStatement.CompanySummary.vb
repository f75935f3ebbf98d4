' Builds a per-company debit and credit summary for the current user. It copies rows from six
' optional source queries into the dalnorel_Sum table, then reads them back grouped by company.
' sum must run first: it clears the user's rows, inserts one row per source row, then calls
' ShowSum and numbers the grid. ShowSum fills dgdGrid_Sum and the six total text boxes. The delete
' and the grouped read both filter on Variable.strUserId, and both methods report errors through
' General.DisplayMessage instead of throwing.
Partial Public Class frmBaocaoDebitCreditStatement
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Rebuilds this user's rows in dalnorel_Sum from the six source queries, then fills the grid
    ''' and the totals. Debit queries fill only the debit columns of a row and credit queries only
    ''' the credit columns, so each inserted row carries one side.
    ''' </summary>
    Sub sum()
        ' rs is reused by every pass and closed at the end of each; the catch closes it too if a
        ' failure leaves it open.
        Dim rsSum, rs As New ADODB.Recordset
        Try
            Dim rscmd As New ADODB.Command

            rscmd.ActiveConnection = Module_CSCL.strconn
            ' The user's earlier rows go first, so running the report again does not add to old
            ' totals; single quotes in the id are doubled to keep the literal intact.
            rscmd.CommandText = "delete from dalnorel_Sum where userid='" + Replace(Variable.strUserId, "'", "''") + "' "
            rscmd.Execute()

            Dim sel As Integer = 0
            Dim ds As New DataSet
            ' Each pass reads its query into a DataSet, opens a writable recordset on
            ' dalnorel_sum, adds one row per result row and writes it with Update; an empty query
            ' string skips the pass.
            If sqloutdebit <> "" Then
                ds = Module_CSCL.ReadDataSet(sqloutdebit)
                ' The top 1 select only gives the recordset the table's columns for AddNew; cursor
                ' type 2 and lock type 3 are ADODB's dynamic cursor and optimistic locking, which
                ' let it accept new rows.
                rs.Open("select top 1 * from dalnorel_sum", Module_CSCL.strconn, 2, 3)
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    With rs
                        .AddNew()
                        .Fields("id").Value = uniqueidentifier.NewId
                        Try
                            ' Reading a column the query does not return throws, and the catch
                            ' then writes a fixed GUID literal; otherwise the value is wrapped in
                            ' braces to form GUID text.
                            .Fields("customerid").Value = "{" + ds.Tables(0).Rows(i)("customerid").ToString + "}"
                        Catch ex As Exception
                            .Fields("customerid").Value = "{00000000-0000-0000-0000-000000000000}"
                        End Try
                        ' If the query has no company column, the field is left unassigned for
                        ' this row.
                        Try
                            .Fields("company").Value = ds.Tables(0).Rows(i)("company").ToString
                        Catch ex As Exception

                        End Try
                        ' The three amount columns have no catch of their own, so a query without
                        ' pricenotaxvnd, taxprice or pricethue ends the whole run in the outer
                        ' catch.
                        .Fields("thanhtiendebit").Value = ds.Tables(0).Rows(i)("pricenotaxvnd").ToString
                        .Fields("thuedebit").Value = ds.Tables(0).Rows(i)("taxprice").ToString
                        .Fields("tienthuedebit").Value = ds.Tables(0).Rows(i)("pricethue").ToString

                        ' Only this pass falls back to 0 when the price column is missing; in the
                        ' other five passes that failure reaches the outer catch.
                        Try
                            .Fields("tongtiendebit").Value = ds.Tables(0).Rows(i)("price").ToString
                        Catch ex As Exception
                            .Fields("tongtiendebit").Value = 0
                        End Try
                        ' Update writes each row at once, so rows written before a later failure
                        ' remain in the table.
                        .Update()
                    End With
                Next
                ' Closing here lets the next pass reopen the same recordset object.
                rs.Close()
            End If

            ' Same steps as the debit pass but into the credit columns, so each row carries one
            ' side and ShowSum's grouped sums put both sides of a company on one grid row.
            If sqloutcredit <> "" Then
                ds = Module_CSCL.ReadDataSet(sqloutcredit)
                rs.Open("select top 1 * from dalnorel_sum", Module_CSCL.strconn, 2, 3)
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    With rs
                        .AddNew()
                        .Fields("id").Value = uniqueidentifier.NewId
                        Try
                            .Fields("customerid").Value = "{" + ds.Tables(0).Rows(i)("customerid").ToString + "}"
                        Catch ex As Exception
                            .Fields("customerid").Value = "{00000000-0000-0000-0000-000000000000}"
                        End Try
                        Try
                            .Fields("company").Value = ds.Tables(0).Rows(i)("company").ToString
                        Catch ex As Exception

                        End Try
                        .Fields("thanhtiencredit").Value = ds.Tables(0).Rows(i)("pricenotaxvnd").ToString
                        .Fields("thuecredit").Value = ds.Tables(0).Rows(i)("taxprice").ToString
                        .Fields("tienthuecredit").Value = ds.Tables(0).Rows(i)("pricethue").ToString
                        .Fields("tongtiencredit").Value = ds.Tables(0).Rows(i)("price").ToString

                        .Update()
                    End With
                Next
                rs.Close()
            End If

            ' Third source, written to the debit columns like the first.
            If sqlindebit <> "" Then
                ds = Module_CSCL.ReadDataSet(sqlindebit)
                rs.Open("select top 1 * from dalnorel_sum", Module_CSCL.strconn, 2, 3)
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    With rs
                        .AddNew()
                        .Fields("id").Value = uniqueidentifier.NewId
                        Try
                            .Fields("customerid").Value = "{" + ds.Tables(0).Rows(i)("customerid").ToString + "}"
                        Catch ex As Exception
                            .Fields("customerid").Value = "{00000000-0000-0000-0000-000000000000}"
                        End Try
                        Try
                            .Fields("company").Value = ds.Tables(0).Rows(i)("company").ToString
                        Catch ex As Exception

                        End Try
                        .Fields("thanhtiendebit").Value = ds.Tables(0).Rows(i)("pricenotaxvnd").ToString
                        .Fields("thuedebit").Value = ds.Tables(0).Rows(i)("taxprice").ToString
                        .Fields("tienthuedebit").Value = ds.Tables(0).Rows(i)("pricethue").ToString
                        .Fields("tongtiendebit").Value = ds.Tables(0).Rows(i)("price").ToString

                        .Update()
                    End With
                Next
                rs.Close()
            End If


            ' Fourth source, written to the credit columns.
            If sqlincredit <> "" Then
                ds = Module_CSCL.ReadDataSet(sqlincredit)
                rs.Open("select top 1 * from dalnorel_sum", Module_CSCL.strconn, 2, 3)
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    With rs
                        .AddNew()
                        .Fields("id").Value = uniqueidentifier.NewId
                        Try
                            .Fields("customerid").Value = "{" + ds.Tables(0).Rows(i)("customerid").ToString + "}"
                        Catch ex As Exception
                            .Fields("customerid").Value = "{00000000-0000-0000-0000-000000000000}"
                        End Try
                        Try
                            .Fields("company").Value = ds.Tables(0).Rows(i)("company").ToString
                        Catch ex As Exception

                        End Try
                        .Fields("thanhtiencredit").Value = ds.Tables(0).Rows(i)("pricenotaxvnd").ToString
                        .Fields("thuecredit").Value = ds.Tables(0).Rows(i)("taxprice").ToString
                        .Fields("tienthuecredit").Value = ds.Tables(0).Rows(i)("pricethue").ToString
                        .Fields("tongtiencredit").Value = ds.Tables(0).Rows(i)("price").ToString

                        .Update()
                    End With
                Next
                rs.Close()
            End If

            ' Fifth source, debit side.
            If sqllogdebit <> "" Then
                ds = Module_CSCL.ReadDataSet(sqllogdebit)
                rs.Open("select top 1 * from dalnorel_sum", Module_CSCL.strconn, 2, 3)
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    With rs
                        .AddNew()
                        .Fields("id").Value = uniqueidentifier.NewId
                        Try
                            .Fields("customerid").Value = "{" + ds.Tables(0).Rows(i)("customerid").ToString + "}"
                        Catch ex As Exception
                            .Fields("customerid").Value = "{00000000-0000-0000-0000-000000000000}"
                        End Try
                        Try
                            .Fields("company").Value = ds.Tables(0).Rows(i)("company").ToString
                        Catch ex As Exception

                        End Try
                        .Fields("thanhtiendebit").Value = ds.Tables(0).Rows(i)("pricenotaxvnd").ToString
                        .Fields("thuedebit").Value = ds.Tables(0).Rows(i)("taxprice").ToString
                        .Fields("tienthuedebit").Value = ds.Tables(0).Rows(i)("pricethue").ToString
                        .Fields("tongtiendebit").Value = ds.Tables(0).Rows(i)("price").ToString

                        .Update()
                    End With
                Next
                rs.Close()
            End If

            ' Sixth source, credit side; it is the last insert before the read-back.
            If sqllogcredit <> "" Then
                ds = Module_CSCL.ReadDataSet(sqllogcredit)
                rs.Open("select top 1 * from dalnorel_sum", Module_CSCL.strconn, 2, 3)
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    With rs
                        .AddNew()
                        .Fields("id").Value = uniqueidentifier.NewId
                        Try
                            .Fields("customerid").Value = "{" + ds.Tables(0).Rows(i)("customerid").ToString + "}"
                        Catch ex As Exception
                            .Fields("customerid").Value = "{00000000-0000-0000-0000-000000000000}"
                        End Try
                        Try
                            .Fields("company").Value = ds.Tables(0).Rows(i)("company").ToString
                        Catch ex As Exception

                        End Try
                        .Fields("thanhtiencredit").Value = ds.Tables(0).Rows(i)("pricenotaxvnd").ToString
                        .Fields("thuecredit").Value = ds.Tables(0).Rows(i)("taxprice").ToString
                        .Fields("tienthuecredit").Value = ds.Tables(0).Rows(i)("pricethue").ToString
                        .Fields("tongtiencredit").Value = ds.Tables(0).Rows(i)("price").ToString

                        .Update()
                    End With
                Next
                rs.Close()
            End If
            ' ShowSum reads back only after every pass has inserted its rows, and numbering runs
            ' after ShowSum has added the grid rows.
            ShowSum()
            Module_CSCL.InsertAutoNumberToGrid(dgdGrid_Sum)

        Catch ex As Exception
            ' On failure the message is shown and nothing is rethrown; ShowSum is not called, so
            ' the grid and totals are not refreshed.
            General.DisplayMessage(True, Err.Description, "", 48)
            CloseRecordset(rs)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the user's rows grouped by company, adds one grid row per company with rounded
    ''' amounts, and fills the six totals from the unrounded sums.
    ''' </summary>
    Sub ShowSum()
        Try
            Dim ds As New DataSet
            Dim sel As Integer = 0
            Dim sql As String
            Dim summoneydebit As Double = 0
            Dim summonythuedebit As Double = 0
            Dim summoneytotaldebit As Double = 0
            Dim summoneycredit As Double = 0
            Dim summonythuecredit As Double = 0
            Dim summoneytotalcredit As Double = 0
            ' isnull around each sum turns a company with no rows on one side into 0 instead of
            ' NULL, so CDbl below always gets a number. For example, a debit row of 1000 and a
            ' credit row of 400 for one company give one result row with 1000 debit and 400
            ' credit.
            sql = "select company,isnull(sum (thanhtiendebit),0) as thanhtiendebit,isnull(sum(tienthuedebit),0) as tienthuedebit,isnull(sum(tongtiendebit),0) as tongtiendebit,isnull(sum (thanhtiencredit),0) as thanhtiencredit,isnull(sum(tienthuecredit),0) as tienthuecredit,isnull(sum(tongtiencredit),0) as tongtiencredit from dalnorel_sum where userid='" + Replace(Variable.strUserId, "'", "''") + "' group by company"
            ds = Module_CSCL.ReadDataSet(sql)
            ' With no rows the loop is skipped and every total box shows 0.
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' sel counts the rows this loop adds from 0, so it points at the new row only
                    ' when the grid starts empty.
                    dgdGrid_Sum.Rows.Add(1)
                    dgdGrid_Sum("company", sel).Value = ds.Tables(0).Rows(i)("company").ToString
                    ' FormatNumber with 0 rounds to whole units and groups digits according to the
                    ' regional settings.
                    dgdGrid_Sum("thanhtiendebit", sel).Value = FormatNumber(ds.Tables(0).Rows(i)("thanhtiendebit").ToString, 0)
                    dgdGrid_Sum("tienthuedebit", sel).Value = FormatNumber(ds.Tables(0).Rows(i)("tienthuedebit").ToString, 0)
                    dgdGrid_Sum("tongtiendebit", sel).Value = FormatNumber(ds.Tables(0).Rows(i)("tongtiendebit").ToString, 0)
                    dgdGrid_Sum("thanhtiencredit", sel).Value = FormatNumber(ds.Tables(0).Rows(i)("thanhtiencredit").ToString, 0)
                    dgdGrid_Sum("tienthuecredit", sel).Value = FormatNumber(ds.Tables(0).Rows(i)("tienthuecredit").ToString, 0)
                    dgdGrid_Sum("tongtiencredit", sel).Value = FormatNumber(ds.Tables(0).Rows(i)("tongtiencredit").ToString, 0)


                    ' Totals add the unformatted values, not the displayed ones. For example,
                    ' 1000.4 and 2500.4 show as 1,000 and 2,500 in the grid but total 3500.8,
                    ' which shows as 3,501.
                    summoneydebit += CDbl(ds.Tables(0).Rows(i)("thanhtiendebit").ToString)
                    summonythuedebit += CDbl(ds.Tables(0).Rows(i)("tienthuedebit").ToString)
                    summoneytotaldebit += CDbl(ds.Tables(0).Rows(i)("tongtiendebit").ToString)
                    summoneycredit += CDbl(ds.Tables(0).Rows(i)("thanhtiencredit").ToString)
                    summonythuecredit += CDbl(ds.Tables(0).Rows(i)("tienthuecredit").ToString)
                    summoneytotalcredit += CDbl(ds.Tables(0).Rows(i)("tongtiencredit").ToString)
                    sel += 1
                Next
            End If
            ' Boxes 1 to 3 hold the debit amount before tax, the tax and the total; boxes 4 to 6
            ' hold the same three for credit.
            txttong1.Text = FormatNumber(summoneydebit, 0)
            txttong2.Text = FormatNumber(summonythuedebit, 0)
            txttong3.Text = FormatNumber(summoneytotaldebit, 0)
            txttong4.Text = FormatNumber(summoneycredit, 0)
            txttong5.Text = FormatNumber(summonythuecredit, 0)
            txttong6.Text = FormatNumber(summoneytotalcredit, 0)
        Catch ex As Exception
            ' A failing query or conversion shows the error, and any grid rows or totals set
            ' before it stay as they are.
            General.DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

End Class

' Fills the credit price breakdown boxes on the courier document form whenever the credit price
' combo loses focus or its text changes. The combo text is split on dashes: the first segment is
' read as a price, the second as a zone code, and segments three to seven (the last cut at a
' dollar sign) form the rate code looked up in express_rate together with the weight held in
' trongluong. A matched rate row whose doc value contains P is treated as tiered: a CND-end row
' for the zone and pwd sets the fixed part, and up to eight P tier rows split the weight into
' bands. A final pass fills the separate fixed kg and price boxes from the same rate row. Every
' error is swallowed, so boxes keep whatever values they had when the error occurred.
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Office.Interop
Imports System.Management
Imports Microsoft.VisualBasic.DateAndTime
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmCourierDocumnet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Also runs on every keystroke, so text with fewer than seven dash-separated segments throws
    ''' at the index on the next lines and the outer Catch leaves every box unchanged.
    ''' </summary>
    Private Sub cbopriceCredit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbopriceCredit.Leave, cbopriceCredit.TextChanged
        Dim docp As String = Nothing

        Try
            Dim arr() As String = cbopriceCredit.Text.ToString.Split("-")
            ' Example: for text A-B-C-D-E-F-G$H the rate code is C-D-E-F-G, arr(1) (B) is later
            ' the zone code and arr(2) (C) the pwd value in the joined queries.
            Dim pricecode As String = arr(2) & "-" & arr(3) & "-" & arr(4) & "-" & arr(5) & "-" & arr(6).Split("$")(0)

            Dim ds As New DataSet
            ' Apostrophes in the code are doubled inside the LIKE pattern and trongluong is
            ' inserted as it is; only the first returned row is ever read.
            Dim select1 As String = "select * from express_rate where code like '%" & pricecode.Replace("'", "''") & "%' and weight='" & trongluong & "'"
            ds = ReadDataSet(select1)
            If ds.Tables(0).Rows.Count > 0 Then

                ' docp is set only here, so it stays Nothing for a missing or non-P row, which
                ' later makes the tier count 0.
                If ds.Tables(0).Rows(0).Item("doc").ToString Like "*P*" Then
                    docp = ds.Tables(0).Rows(0).Item("doc").ToString
                Else
                    ' Non-tiered rate: fixed kg is the whole weight and fixed price is the first
                    ' combo segment formatted to two decimals, not multiplied by weight.
                    Dim arrpro() As String = cbopriceCredit.Text.Split("-")

                    txtKgfixcredit.Text = trongluong.ToString
                    txtpriceFixcredit.Text = FormatNumber(arrpro(0), 2)
                End If
            Else
                ' No matching rate row: the fixed boxes are zeroed here and the tier boxes are
                ' cleared further down.
                txtKgfixcredit.Text = 0
                txtpriceFixcredit.Text = 0
            End If

            Dim data As New DataSet

            Dim doc As String = "CND-end"
            ' If the first query found no row, the fixed boxes were set to 0 above, the base charge
            ' is skipped and the tiers are still reset below.
            If ds.Tables(0).Rows.Count > 0 AndAlso ds.Tables(0).Rows(0).Item("doc").ToString Like "*P*" Then
                ' Tiered rate: the CND-end row for this zone and pwd supplies the fixed kg and
                ' price; if it is missing, the fixed boxes keep their earlier contents, since the
                ' P branch above never set them.
                Dim select2 As String = "select * from express_rate left join express_zone on express_rate.zoneid=express_zone.id where express_rate.code like '%" & pricecode.Replace("'", "''") & "%' and express_zone.code='" & arr(1).Replace("'", "''") & "' and pwd='" & arr(2).Replace("'", "''") & "' and doc like '" & doc & "'"
                data = ReadDataSet(select2)
                If data.Tables(0).Rows.Count > 0 Then
                    Try
                        Dim weight As String = data.Tables(0).Rows(0).Item("weight").ToString
                        txtKgfixcredit.Text = weight
                    Catch ex As Exception
                        txtKgfix.Text = 0
                    End Try

                    Try
                        Dim price As String = data.Tables(0).Rows(0).Item("price").ToString()

                        txtpriceFixcredit.Text = price
                    Catch ex As Exception
                        txtpriceFixcredit.Text = 0
                    End Try

                End If
            Else

            End If

            Dim data1 As New DataSet

            ' All eight tier pairs are cleared first, so tiers above the count show 0, and a tier
            ' whose row is missing stays 0 and subtracts nothing in later tiers.
            txtkgp1credit.Text = 0
            txtpricep1credit.Text = 0
            txtkgp2credit.Text = 0
            txtpricep2credit.Text = 0
            txtkgp3credit.Text = 0
            txtpricep3credit.Text = 0
            txtkgp4credit.Text = 0
            ttpricep4credit.Text = 0
            txtkgp5credit.Text = 0
            txtpricep5credit.Text = 0
            txtkgp6credit.Text = 0
            txtpricep6credit.Text = 0
            txtkgp7credit.Text = 0
            txtpricep7credit.Text = 0
            txtkgp8credit.Text = 0
            txtpricep8credit.Text = 0

            Dim num As Integer = 0

            Try
                ' The tier count is the second character of docp, for example P3 gives 3; with
                ' docp Nothing or a non-digit there the call throws, num stays 0 and the loop is
                ' skipped.
                num = CInt(docp.Substring(1, 1))
            Catch ex As Exception

            End Try

            For index1 = 1 To num
                ' Tier rows are matched by doc LIKE P<n>-end against the same code, zone and pwd
                ' as the CND-end row.
                Dim docf As String = "P" & index1.ToString & "-end"
                Dim select3 As String = "select * from express_rate left join express_zone on express_rate.zoneid=express_zone.id where express_rate.code like '%" & pricecode.Replace("'", "''") & "%' and express_zone.code='" & arr(1).Replace("'", "''") & "' and pwd='" & arr(2).Replace("'", "''") & "' and doc like '" & docf & "'"
                data1 = ReadDataSet(select3)

                If data1.Tables(0).Rows.Count > 0 Then
                    ' An exception anywhere in this Try, such as CInt on a non-numeric weight or
                    ' box, drops only the rest of this tier and the loop goes on to the next.
                    Try
                        Dim weight As String = data1.Tables(0).Rows(0).Item("weight").ToString
                        Dim price As String = data1.Tables(0).Rows(0).Item("price").ToString()
                        ' A tier's kg is its row weight, treated as a running total, minus the
                        ' fixed kg and every earlier tier's kg; the last tier also subtracts
                        ' weight minus trongluong so the bands add up to trongluong. Example:
                        ' fixed 2, P1 weight 5, P2 weight 10, trongluong 7, count 2: tier 1 is 5 -
                        ' 2 = 3, tier 2 is 10 - 3 - 2 - (10 - 7) = 2, and 2 + 3 + 2 = 7.
                        If index1 = 1 Then
                            If index1 = CInt(docp.Substring(1, 1)) Then
                                txtkgp1credit.Text = CInt(weight) - CInt(txtKgfixcredit.Text) - (CInt(weight) - trongluong)
                                txtpricep1credit.Text = price
                            Else
                                txtkgp1credit.Text = CInt(weight) - CInt(txtKgfixcredit.Text)
                                txtpricep1credit.Text = price
                            End If
                        End If

                        ' Same rule as tier 1, also subtracting tier 1's kg read back from its
                        ' text box; each later block subtracts one more earlier box.
                        If index1 = 2 Then
                            If index1 = CInt(docp.Substring(1, 1)) Then
                                txtkgp2credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text) - (CInt(weight) - trongluong)
                                txtpricep2credit.Text = price
                            Else
                                txtkgp2credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text)
                                txtpricep2credit.Text = price
                            End If
                        End If


                        If index1 = 3 Then
                            If index1 = CInt(docp.Substring(1, 1)) Then
                                txtkgp3credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text) - CInt(txtkgp2credit.Text) - (CInt(weight) - trongluong)
                                txtpricep3credit.Text = price
                            Else
                                txtkgp3credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text) - CInt(txtkgp2credit.Text)
                                txtpricep3credit.Text = price
                            End If
                        End If

                        ' The fourth tier's price is written to ttpricep4credit; each of the other
                        ' tiers writes its txtpricep box.
                        If index1 = 4 Then
                            If index1 = CInt(docp.Substring(1, 1)) Then
                                txtkgp4credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text) - CInt(txtkgp2credit.Text) - CInt(txtkgp3credit.Text) - (CInt(weight) - trongluong)
                                ttpricep4credit.Text = price
                            Else
                                txtkgp4credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text) - CInt(txtkgp2credit.Text) - CInt(txtkgp3credit.Text)
                                ttpricep4credit.Text = price
                            End If
                        End If

                        If index1 = 5 Then
                            If index1 = CInt(docp.Substring(1, 1)) Then
                                txtkgp5credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text) - CInt(txtkgp2credit.Text) - CInt(txtkgp3credit.Text) - CInt(txtkgp4credit.Text) - (CInt(weight) - trongluong)
                                txtpricep5credit.Text = price
                            Else
                                txtkgp5credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text) - CInt(txtkgp2credit.Text) - CInt(txtkgp3credit.Text) - CInt(txtkgp4credit.Text)
                                txtpricep5credit.Text = price
                            End If
                        End If

                        If index1 = 6 Then
                            If index1 = CInt(docp.Substring(1, 1)) Then
                                txtkgp6credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text) - CInt(txtkgp2credit.Text) - CInt(txtkgp3credit.Text) - CInt(txtkgp4credit.Text) - CInt(txtkgp5credit.Text) - (CInt(weight) - trongluong)
                                txtpricep6credit.Text = price
                            Else
                                txtkgp6credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text) - CInt(txtkgp2credit.Text) - CInt(txtkgp3credit.Text) - CInt(txtkgp4credit.Text) - CInt(txtkgp5credit.Text)
                                txtpricep6credit.Text = price
                            End If
                        End If

                        If index1 = 7 Then
                            If index1 = CInt(docp.Substring(1, 1)) Then
                                txtkgp7credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text) - CInt(txtkgp2credit.Text) - CInt(txtkgp3credit.Text) - CInt(txtkgp4credit.Text) - CInt(txtkgp5credit.Text) - CInt(txtkgp6credit.Text) - (CInt(weight) - trongluong)
                                txtpricep7credit.Text = price
                            Else
                                txtkgp7credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text) - CInt(txtkgp2credit.Text) - CInt(txtkgp3credit.Text) - CInt(txtkgp4credit.Text) - CInt(txtkgp5credit.Text) - CInt(txtkgp6credit.Text)
                                txtpricep7credit.Text = price
                            End If

                        End If

                        ' Last handled tier; a count of 9 would fetch a row on the ninth pass but
                        ' match none of these blocks.
                        If index1 = 8 Then
                            If index1 = CInt(docp.Substring(1, 1)) Then
                                txtkgp8credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text) - CInt(txtkgp2credit.Text) - CInt(txtkgp3credit.Text) - CInt(txtkgp4credit.Text) - CInt(txtkgp5credit.Text) - CInt(txtkgp6credit.Text) - CInt(txtkgp7credit.Text) - (CInt(weight) - trongluong)
                                txtpricep8credit.Text = price
                            Else
                                txtkgp8credit.Text = CInt(weight) - CInt(txtkgp1credit.Text) - CInt(txtKgfixcredit.Text) - CInt(txtkgp2credit.Text) - CInt(txtkgp3credit.Text) - CInt(txtkgp4credit.Text) - CInt(txtkgp5credit.Text) - CInt(txtkgp6credit.Text) - CInt(txtkgp7credit.Text)
                                txtpricep8credit.Text = price
                            End If
                        End If

                    Catch ex As Exception

                    End Try
                End If

            Next

            '////////////fix
            Dim arr1() As String = cbopriceCredit.Text.ToString.Split("-")
            ' The rate code is rebuilt from the same text and looked up with the same weight, so
            ' this query matches the same rows as the first one.
            Dim pricecodef As String = arr1(2) & "-" & arr1(3) & "-" & arr1(4) & "-" & arr1(5) & "-" & arr1(6).Split("$")(0)

            Dim ds1 As New DataSet
            Dim select11 As String = "select * from express_rate where code like '%" & pricecodef.Replace("'", "''") & "%' and weight='" & trongluong & "'"
            ds1 = ReadDataSet(select11)

            Dim arrfixpro() As String = cbopriceCredit.Text.Split("-")
            If ds1.Tables(0).Rows.Count > 0 Then
                ' Tiered rate: the fixed boxes get the whole weight and the first segment times
                ' trongluong, for example 12.5 at 4 gives 50.00.
                If ds1.Tables(0).Rows(0).Item("doc").ToString Like "*P*" Then
                    Dim docfix As String = ds1.Tables(0).Rows(0).Item("doc").ToString
                    txtfixkgCredit.Text = trongluong.ToString
                    Try
                        ' A non-numeric first segment makes CDbl throw, and the inner Catch leaves
                        ' the price box with its previous text.
                        txtfixpricecredit.Text = FormatNumber(CDbl(arrfixpro(0)) * trongluong, 2)
                    Catch ex As Exception

                    End Try
                Else
                    txtfixkgCredit.Text = trongluong.ToString
                    ' Non-tiered rate: the first segment is shown unmultiplied, the same value
                    ' written to txtpriceFixcredit earlier.
                    txtfixpricecredit.Text = FormatNumber(arrfixpro(0), 2)


                End If
            Else
                ' No matching rate row: both fixed boxes are zeroed, as the credit fixed boxes
                ' were above.
                txtfixkgCredit.Text = 0
                txtfixpricecredit.Text = 0
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Does nothing; a new selection changes the combo's Text, which raises TextChanged and reruns
    ''' the calculation in cbopriceCredit_Leave.
    ''' </summary>
    Private Sub cbopriceCredit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbopriceCredit.SelectedIndexChanged

        Try

        Catch ex As Exception

        End Try
    End Sub

End Class

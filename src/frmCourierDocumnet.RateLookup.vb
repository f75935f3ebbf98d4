' Looks up courier rates for a shipment and fills the form's price fields from them. getDebit
' checks the required inputs and takes the larger of the weighed and measured weights. It then
' fills cboPricedebit with selling rates quoted to the chosen customer and cbopriceCredit with
' cost rates, both from the express rate tables, matched by port, effective date and exact weight.
' Each entry is written as price-zone-code$tag, and getPricedebit_new later splits the chosen
' debit entry on "-" to read its zone. getPricedebit_new then uses txtfixPrice as the base and
' derives surcharge, commission, admin fee, VAT, total and profit from it, reading rates from the
' customer table.
Partial Public Class frmCourierDocumnet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills both rate combo boxes for the current shipment. The form field trongluong is set here
    ''' before any query uses it. Any exception, from a database read or elsewhere, ends the method
    ''' without a message, which can leave one or both lists empty.
    ''' </summary>
    Sub getDebit()
        Try
            ' Each required field is checked in turn; the first empty one shows its message and
            ' stops the lookup before either list is cleared.
            If txtnhacungcap.Text = "" Then
                General.DisplayMessage(True, "Xin chọn Nhà cung cấp.!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If txtnoidi.Text = "" Then
                General.DisplayMessage(True, "Xin chọn nơi đi.!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If txtnoiden.Text = "" Then
                General.DisplayMessage(True, "Xin chọn nơi đến.!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If cboloaihang.Text = "" Then
                General.DisplayMessage(True, "Xin chọn loại hàng.!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If txttrongluongcan.Text = "" Then
                General.DisplayMessage(True, "Xin nhập trọng lượng cân.!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If txttrongluongdo.Text = "" Then
                General.DisplayMessage(True, "Xin nhập trọng lượng đo.!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' This checks that txtETD has text, but the effective date in every query below comes
            ' from dtpETD.Value.
            If txtETD.Text = "" Then
                General.DisplayMessage(True, "Xin nhập ngày Eff...!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' Each weight is parsed with CDbl in the current culture. Text that is not a number
            ' counts as 0 instead of stopping the lookup, so the other weight alone decides the
            ' chargeable weight.
            Dim TrongLuongCan As Double
            Dim TrongLuongDo As Double
            Try
                TrongLuongCan = CDbl(txttrongluongcan.Text)
            Catch ex As Exception
                TrongLuongCan = 0
            End Try
            Try
                TrongLuongDo = CDbl(txttrongluongdo.Text)
            Catch ex As Exception
                TrongLuongDo = 0
            End Try
            ' The chargeable weight is the larger of the two, for example weighed 3.5 and measured
            ' 4 gives 4. On a tie the measured value is used, which is the same number.
            If TrongLuongDo >= TrongLuongCan Then
                trongluong = TrongLuongDo
            Else
                trongluong = TrongLuongCan
            End If
            Dim py As String
            Dim yp As String
            If cbomahang.Text = "DGLO" Then
                py = "BD"
            ElseIf cbomahang.Text = "XGLO" Then
                py = "CND"
            ElseIf cbomahang.Text = "XGLO-P1" Then
                py = "P1"
            ElseIf cbomahang.Text = "XGLO-P2" Then
                py = "P2"
            ElseIf cbomahang.Text = "XGLO-P3" Then
                py = "P3"
            ElseIf cbomahang.Text = "XGLO-P4" Then
                py = "P4"
            ElseIf cbomahang.Text = "XGLO-P5" Then
                py = "P5"
            ElseIf cbomahang.Text = "XGLO-P6" Then
                py = "P6"
            ElseIf cbomahang.Text = "XGLO-P7" Then
                py = "P7"
            ElseIf cbomahang.Text = "XGLO-P8" Then
                py = "P8"
            ElseIf cbomahang.Text = "XGLO-P9" Then
                py = "P9"
            ElseIf cbomahang.Text = "ECONOMIC" Then
                py = "AE"
            End If
            py = ""

            ' yp is not reset per row, so a row whose doc matches none of the known codes gets the
            ' tag of the row before it, or "" if it is the first such row.
            yp = ""
            ' A goods type whose text contains "2" or "4" is treated as export and matched on the
            ' destination port (txtnoiden). Any other type is treated as import and matched on the
            ' origin port (txtnoidi).
            If cboloaihang.Text Like "*2*" Or cboloaihang.Text Like "*4*" Then

                ' The list is cleared before the query, so rates from an earlier lookup never stay
                ' visible, even when this query returns nothing.
                cboPricedebit.Items.Clear()
                cboPricedebit.Text = ""
                Dim dt As New DataSet
                Dim tg1, tg2 As String
                ' Rate codes containing "selling" and types containing "export" select the selling
                ' export rates. Both are matched with LIKE '%…%', so any code or type that
                ' contains these words also matches.
                tg1 = "selling" : tg2 = "export"
                Dim query As String
                ' The two weight bounds are the same value, so only a rate row at exactly the
                ' chargeable weight matches. The date goes into the SQL as yyyyMMdd, which the server
                ' reads in any culture; the weight goes in as text in the current culture's format.
                query = "select DISTINCT Express_Rate.ID, Express_Rate.ZoneID, Express_Rate.Code,Express_Rate.Type,Express_Rate.weight, Express_Rate.price,PORT.PORT, Express_Rate.effDate,doc,express_zone.code as zone "

                query = query & " from (((express_rate left join express_quotation on express_rate.code=express_quotation.codeselling) left join express_zone on express_rate.zoneid=express_zone.id ) left join express_port_zone on express_port_zone.zoneid=express_zone.id) left join port on express_port_zone.portid=port.port_id " & _
                        " where port like '%" & Replace(txtnoiden.Text.Trim, "'", "''") & "%'" & _
                        " and effdate<='" & dtpETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and weight >= '" & trongluong & "' and weight <= '" & trongluong & "'" & _
                        " and express_rate.code like '%" & tg1 & "%' and type like '%" & tg2 & "%' and express_quotation.customerid='" & Replace(FindValueID(cbokhachhang, cbokhachhang.Text), "'", "''") & "' "
                query = query & " " & _
                        " ORDER BY price "
                ' Rows arrive sorted by price, so the cheapest matching rate is listed first.
                dt = ReadDataSet(query)
                If dt.Tables(0).Rows.Count > 0 Then
                    For j = 0 To dt.Tables(0).Rows.Count - 1
                        ' The doc code becomes a short tag: AE gives ECO, BD gives DGLO, CND gives
                        ' XGLO, and any other code containing "P" gives PER.
                        If (dt.Tables(0).Rows(j).Item("doc").ToString = "AE") Then
                            yp = "ECO"
                        ElseIf (dt.Tables(0).Rows(j).Item("doc").ToString = "BD") Then
                            yp = "DGLO"
                        ElseIf (dt.Tables(0).Rows(j).Item("doc").ToString = "CND") Then
                            yp = "XGLO"
                        ElseIf (dt.Tables(0).Rows(j).Item("doc").ToString Like "*P*") Then
                            yp = "PER"
                        End If
                        Dim a As String
                        ' Example: price 12.5, zone Z3, code selling1 and doc AE give
                        ' "12.5-Z3-selling1$ECO". getPricedebit_new reads the zone as the second
                        ' "-"-separated part of this text.
                        a = dt.Tables(0).Rows(j).Item("price").ToString & "-" & dt.Tables(0).Rows(j).Item("zone").ToString & "-" & dt.Tables(0).Rows(j).Item("code").ToString & "$" & yp
                        cboPricedebit.Items.Add(a)
                    Next
                End If
            Else
                ' Import branch: it is the same as the export branch above, but it matches the
                ' origin port and types containing "import".
                cboPricedebit.Items.Clear()
                cboPricedebit.Text = ""
                Dim dt As New DataSet
                Dim tg1, tg2 As String
                tg1 = "selling" : tg2 = "import"
                Dim query As String
                query = "select DISTINCT Express_Rate.ID, Express_Rate.ZoneID, Express_Rate.Code,Express_Rate.Type,Express_Rate.weight, Express_Rate.price,PORT.PORT, Express_Rate.effDate,doc, express_zone.code as zone "

                query = query & " from (((express_rate left join express_quotation on express_rate.code=express_quotation.codeselling) left join express_zone on express_rate.zoneid=express_zone.id ) left join express_port_zone on express_port_zone.zoneid=express_zone.id) left join port on express_port_zone.portid=port.port_id " & _
                        " where port like '%" & Replace(txtnoidi.Text.Trim, "'", "''") & "%'" & _
                        " and effdate<='" & dtpETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and weight >= '" & trongluong & "' and weight <= '" & trongluong & "'" & _
                        " and express_rate.code like '%" & tg1 & "%' and type like '%" & tg2 & "%' and express_quotation.customerid='" & Replace(FindValueID(cbokhachhang, cbokhachhang.Text), "'", "''") & "' "
                query = query & " " & _
                        " ORDER BY price "
                dt = ReadDataSet(query)
                If dt.Tables(0).Rows.Count > 0 Then
                    For j = 0 To dt.Tables(0).Rows.Count - 1
                        If (dt.Tables(0).Rows(j).Item("doc").ToString = "AE") Then
                            yp = "ECO"
                        ElseIf (dt.Tables(0).Rows(j).Item("doc").ToString = "BD") Then
                            yp = "DGLO"
                        ElseIf (dt.Tables(0).Rows(j).Item("doc").ToString = "CND") Then
                            yp = "XGLO"
                        ElseIf (dt.Tables(0).Rows(j).Item("doc").ToString Like "*P*") Then
                            yp = "PER"
                        End If
                        Dim a As String
                        a = dt.Tables(0).Rows(j).Item("price").ToString & "-" & dt.Tables(0).Rows(j).Item("zone").ToString & "-" & dt.Tables(0).Rows(j).Item("code").ToString & "$" & yp
                        cboPricedebit.Items.Add(a)
                    Next
                End If
            End If

            ' The cost list uses the same export/import split, port choice and exact-weight match
            ' as the selling list.
            If cboloaihang.Text Like "*2*" Or cboloaihang.Text Like "*4*" Then

                cbopriceCredit.Items.Clear()
                cbopriceCredit.Text = ""
                Dim dt As New DataSet
                Dim tg1, tg2 As String
                ' Cost rates are matched on codes containing "cost". No customerid condition is
                ' added, so the list does not depend on the chosen customer.
                tg1 = "cost" : tg2 = "export"
                Dim query As String
                query = "select DISTINCT Express_Rate.ID, Express_Rate.ZoneID, Express_Rate.Code,Express_Rate.Type,Express_Rate.weight, Express_Rate.price,PORT.PORT, Express_Rate.effDate,express_zone.code as zone,doc "

                query = query & " from (((express_rate left join express_quotation on express_rate.code=express_quotation.codeselling) left join express_zone on express_rate.zoneid=express_zone.id ) left join express_port_zone on express_port_zone.zoneid=express_zone.id) left join port on express_port_zone.portid=port.port_id " & _
                        " where port like '%" & Replace(txtnoiden.Text.Trim, "'", "''") & "%'" & _
                        " and effdate<='" & dtpETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and weight >= '" & trongluong & "' and weight <= '" & trongluong & "'" & _
                        " and express_rate.code like '%" & tg1 & "%' and type like '%" & tg2 & "%'  "
                query = query & " " & _
                        " ORDER BY price "
                dt = ReadDataSet(query)
                If dt.Tables(0).Rows.Count > 0 Then
                    For j = 0 To dt.Tables(0).Rows.Count - 1
                        If (dt.Tables(0).Rows(j).Item("doc").ToString = "AE") Then
                            yp = "ECO"
                        ElseIf (dt.Tables(0).Rows(j).Item("doc").ToString = "BD") Then
                            yp = "DGLO"
                        ElseIf (dt.Tables(0).Rows(j).Item("doc").ToString = "CND") Then
                            yp = "XGLO"
                        ElseIf (dt.Tables(0).Rows(j).Item("doc").ToString Like "*P*") Then
                            yp = "PER"
                        End If
                        Dim a As String
                        a = dt.Tables(0).Rows(j).Item("price").ToString & "-" & dt.Tables(0).Rows(j).Item("zone").ToString & "-" & dt.Tables(0).Rows(j).Item("code").ToString & "$" & yp
                        ' Cost entries use the same price-zone-code$tag text as the debit entries.
                        ' yp carries over from the earlier loops if the first cost row's doc
                        ' matches no tag.
                        cbopriceCredit.Items.Add(a)
                    Next
                End If
            Else


                ' Import cost branch: it matches the origin port and types containing "import",
                ' with no customer condition.
                cbopriceCredit.Items.Clear()
                cbopriceCredit.Text = ""
                Dim dt As New DataSet
                Dim tg1, tg2 As String
                tg1 = "cost" : tg2 = "import"
                Dim query As String
                query = "select DISTINCT Express_Rate.ID, Express_Rate.ZoneID, Express_Rate.Code,Express_Rate.Type,Express_Rate.weight, Express_Rate.price,PORT.PORT, Express_Rate.effDate,express_zone.code as zone,doc "

                query = query & " from (((express_rate left join express_quotation on express_rate.code=express_quotation.codeselling) left join express_zone on express_rate.zoneid=express_zone.id ) left join express_port_zone on express_port_zone.zoneid=express_zone.id) left join port on express_port_zone.portid=port.port_id " & _
                        " where port like '%" & Replace(txtnoidi.Text.Trim, "'", "''") & "%'" & _
                        " and effdate<='" & dtpETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and weight >= '" & trongluong & "' and weight <= '" & trongluong & "'" & _
                        " and express_rate.code like '%" & tg1 & "%' and type like '%" & tg2 & "%'  "
                query = query & " " & _
                        " ORDER BY price "
                dt = ReadDataSet(query)
                If dt.Tables(0).Rows.Count > 0 Then
                    For j = 0 To dt.Tables(0).Rows.Count - 1
                        If (dt.Tables(0).Rows(j).Item("doc").ToString = "AE") Then
                            yp = "ECO"
                        ElseIf (dt.Tables(0).Rows(j).Item("doc").ToString = "BD") Then
                            yp = "DGLO"
                        ElseIf (dt.Tables(0).Rows(j).Item("doc").ToString = "CND") Then
                            yp = "XGLO"
                        ElseIf (dt.Tables(0).Rows(j).Item("doc").ToString Like "*P*") Then
                            yp = "PER"
                        End If
                        Dim a As String
                        a = dt.Tables(0).Rows(j).Item("price").ToString & "-" & dt.Tables(0).Rows(j).Item("zone").ToString & "-" & dt.Tables(0).Rows(j).Item("code").ToString & "$" & yp
                        cbopriceCredit.Items.Add(a)
                    Next
                End If
            End If


        Catch ex As Exception

        End Try
    End Sub
    Sub getDebit_new()
        Try

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Recomputes the debit-side figures after a debit rate is chosen. The base is txtfixPrice,
    ''' copied into TextBox1, not the price part of the selected entry. Each figure falls back to 0
    ''' if its inputs do not parse. Example: base 100, surcharge rate 0.2, commission rate 0.05,
    ''' credit 70 gives surcharge 20.00, commission 5.00, VAT 12.00, total 132.00 and profit 25.00.
    ''' </summary>
    Sub getPricedebit_new()
        Dim dt1 As DataSet
        Dim query As String
        Try
            Dim tg() As String
            ' If the selected text has no "-", tg(1) throws and the outer catch shows the error,
            ' leaving every field unchanged.
            tg = cboPricedebit.Text.Split(New [Char]() {"-"c})
            ' The second "-"-separated part of the selected entry is taken as the zone; for
            ' "12.5-Z3-selling1$ECO" this is "Z3".
            txtzonedebit.Text = tg(1)
            TextBox1.Text = txtfixPrice.Text
            dt1 = New DataSet
            ' The supplier's surcharge rate is read only from an active row (continued=1). If no
            ' such row exists, txtphanTramPhuphiDebit keeps whatever value it already had.
            query = "select * from customer where customer_id ='" & Replace(FindValueID(txtnhacungcap, txtnhacungcap.Text), "'", "''") & "' and continued=1 "
            dt1 = ReadDataSet(query)
            If dt1.Tables(0).Rows.Count > 0 Then
                Try
                    txtphanTramPhuphiDebit.Text = dt1.Tables(0).Rows(0).Item("phuphicourier").ToString
                Catch ex As Exception
                    txtphanTramPhuphiDebit.Text = 0
                End Try
            End If

            Dim dt2 As DataSet
            dt2 = New DataSet
            ' The customer's commission rate comes from its active row in the same way. With no
            ' row, txttilecom keeps its earlier value.
            query = "select * from customer where customer_id ='" & Replace(FindValueID(cbokhachhang, cbokhachhang.Text), "'", "''") & "' and continued=1 "
            dt2 = ReadDataSet(query)
            If dt2.Tables(0).Rows.Count > 0 Then
                Try
                    txttilecom.Text = dt2.Tables(0).Rows(0).Item("tilecom").ToString
                Catch ex As Exception
                    txttilecom.Text = 0
                End Try
            End If
            Try
                ' Surcharge is base times the surcharge rate. FormatNumber writes it with grouping
                ' separators, which CDbl reads back in the same culture when VAT and the total are
                ' computed.
                txtphuphiDebit.Text = FormatNumber(CDbl(TextBox1.Text) * CDbl(txtphanTramPhuphiDebit.Text), 2)
            Catch ex As Exception
                txtphuphiDebit.Text = 0
            End Try
            ' An empty or non-numeric commission rate gives a commission of 0, as the other
            ' figures do, so no earlier commission feeds the profit.
            Try
                txtcom.Text = FormatNumber(CDbl(TextBox1.Text) * CDbl(txttilecom.Text), 2)
            Catch ex As Exception
                txtcom.Text = 0
            End Try

            ' The admin rate is set to 0 before use, so the admin fee always comes out as 0.
            txtphanTramPhiAdmin.Text = 0
            Try
                txtPhiAdmin.Text = FormatNumber(CDbl(TextBox1.Text) * CDbl(txtphanTramPhiAdmin.Text), 2)
            Catch ex As Exception
                txtPhiAdmin.Text = 0
            End Try

            ' VAT is fixed at 0.1 of base plus surcharge. It must come after the surcharge line,
            ' because it reads txtphuphiDebit.
            txtPhanTramVATDebit.Text = 0.1
            Try
                txtVATdebit.Text = FormatNumber((CDbl(TextBox1.Text) + CDbl(txtphuphiDebit.Text)) * CDbl(txtPhanTramVATDebit.Text), 2)
            Catch ex As Exception
                txtVATdebit.Text = 0
            End Try

            Try
                ' The total adds base, admin fee, VAT and surcharge, so every one of those fields
                ' must already be computed above.
                txtAmountdebit.Text = FormatNumber((CDbl(TextBox1.Text) + CDbl(txtPhiAdmin.Text) + CDbl(txtVATdebit.Text) + CDbl(txtphuphiDebit.Text)), 2)
            Catch ex As Exception
                txtAmountdebit.Text = 0
            End Try
            Try
                ' Profit subtracts the credit cost and the commission from the base.
                ' txtCuocphicredit must already hold a number, or profit becomes 0.
                txtprofit.Text = FormatNumber(CDbl(TextBox1.Text) - CDbl(txtCuocphicredit.Text) - CDbl(txtcom.Text), 2)
            Catch ex As Exception
                txtprofit.Text = 0
            End Try

        Catch ex As Exception
            ' Errors outside the inner Try blocks, such as a selected entry with no "-" or a
            ' failed customer read, are shown in a message box. Fields set before the error keep
            ' their new values.
            MsgBox(ex.Message)
        End Try


    End Sub


End Class

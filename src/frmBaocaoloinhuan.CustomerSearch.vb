Imports ADODB
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class frmBaocaoloinhuan
    Inherits System.Windows.Forms.Form

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            Try

                DataGridView1.Rows.Clear()
                txttongthu.Text = ""
                txttongchi.Text = ""
                txtnetProfit.Text = ""
                Dim row As Integer

                Dim khoa As Integer
                khoa = -65281

                If cboChinhanh.Text = "" Then Exit Sub
                If cbocusdebit.Text = "" Then Exit Sub
                Dim myData As New DataSet
                Dim dsTQE, dsInBound, dslogistic As New DataSet
                DataGridView1.Rows.Clear()
                Dim sSqlTQE, sSqlInbound, sSqllogistic As String

                sSqlTQE = "select DISTINCT REF from outbound left join outboundfreight on outbound.blob_id=outboundfreight.outboundid where  customerid ='" & FindValueID(cbocusdebit, cbocusdebit.Text) & "' and debitcredit='Debit' "
                sSqlInbound = "select DISTINCT REF from inbound left join inboundfreight on inbound.blib_id=inboundfreight.inboundid where  customerid ='" & FindValueID(cbocusdebit, cbocusdebit.Text) & "' and debitcredit='Debit' "
                sSqllogistic = "select DISTINCT REF from logistics left join logisticsfreight on logistics.blob_id=logisticsfreight.logisticsid where  customerid ='" & FindValueID(cbocusdebit, cbocusdebit.Text) & "' and debitcredit='Debit' "

                dsTQE = ReadDataSet(sSqlTQE)
                dsInBound = ReadDataSet(sSqlInbound)
                dslogistic = ReadDataSet(sSqllogistic)

                Dim handlingDebitUsd As Double = 0
                Dim ofDebitUsd As Double = 0
                Dim serviceDebitUsd As Double = 0
                Dim handlingDebitVnd As Double = 0
                Dim ofDebitVnd As Double = 0
                Dim serviceDebitVnd As Double = 0
                Dim handlingCreditUsd As Double = 0
                Dim ofCreditUsd As Double = 0
                Dim serviceCreditUsd As Double = 0
                Dim handlingCreditVnd As Double = 0
                Dim ofCreditVnd As Double = 0
                Dim serviceCreditVnd As Double = 0


                Dim rows As Integer

                If dsTQE.Tables(0).Rows.Count > 0 Then
                    For rows = 0 To dsTQE.Tables(0).Rows.Count - 1
                        khoa = khoa - 100
                        DataGridView1.Rows.Add(1)
                        row = DataGridView1.RowCount - 2
                        DataGridView1.Rows(row).DefaultCellStyle.BackColor = Color.FromArgb(khoa)
                        DataGridView1.Rows(row).DefaultCellStyle.ForeColor = Color.Black

                        'add du lieu thong tin chung vào dataGridView1

                        Dim sSql2 As String = " select * from outbound where ref= '" & dsTQE.Tables(0).Rows(rows)("ref").ToString & "' "
                        Dim dsCommon As New DataSet
                        dsCommon = ReadDataSet(sSql2)
                        If dsCommon.Tables(0).Rows.Count > 0 Then
                            DataGridView1.Item("Column1", row).Value = row + 1

                            DataGridView1.Item("Column2", row).Value = dsCommon.Tables(0).Rows(0)("ref").ToString  'ko phai inbound
                            Try
                                Dim shipper() As String
                                shipper = dsCommon.Tables(0).Rows(0)("shipper").ToString.Split(ControlChars.Cr)
                                DataGridView1.Item("Column3", row).Value = shipper(0)  'shipper
                            Catch ex As Exception

                            End Try
                            DataGridView1.Item("Column4", row).Value = dsCommon.Tables(0).Rows(0)("agencyname").ToString

                            If dsCommon.Tables(0).Rows(0)("air").ToString = "True" Then
                                DataGridView1.Item("Column5", row).Value = dsCommon.Tables(0).Rows(0)("mblmawb").ToString
                                DataGridView1.Item("Column6", row).Value = dsCommon.Tables(0).Rows(0)("hblhawb").ToString
                            Else
                                DataGridView1.Item("Column5", row).Value = dsCommon.Tables(0).Rows(0)("mblcarrier").ToString
                                DataGridView1.Item("Column6", row).Value = dsCommon.Tables(0).Rows(0)("mblmawb").ToString
                            End If

                            DataGridView1.Item("Column12", row).Value = dsCommon.Tables(0).Rows(0)("itemALVARA").ToString
                            If dsCommon.Tables(0).Rows(0)("itemALVARA1").ToString <> "" Then
                                DataGridView1.Item("Column12", row).Value += "/ " & dsCommon.Tables(0).Rows(0)("itemALVARA1").ToString
                            End If
                            If dsCommon.Tables(0).Rows(0)("itemALVARA2").ToString <> "" Then
                                DataGridView1.Item("Column12", row).Value += "/ " & dsCommon.Tables(0).Rows(0)("itemALVARA2").ToString
                            End If

                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ILC*" Then DataGridView1.Item("ServiceName", row).Value = "HANG LE NHAP"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*IFC*" Then DataGridView1.Item("ServiceName", row).Value = "HANG CONT NHAP"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OLC*" Then DataGridView1.Item("ServiceName", row).Value = "HANG LE XUAT"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OFC*" Then DataGridView1.Item("ServiceName", row).Value = "HANG CONT XUAT"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ICB*" Then DataGridView1.Item("ServiceName", row).Value = "PHAT LENH HANG NHAP"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*TK*" Then DataGridView1.Item("ServiceName", row).Value = "VAN TAI NOI BO"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CUS*" Then DataGridView1.Item("ServiceName", row).Value = "DICH VU THONG QUAN"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*WH*" Then DataGridView1.Item("ServiceName", row).Value = "DICH VU KHO HANG"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CLD*" Then DataGridView1.Item("ServiceName", row).Value = "HANG COLOAD"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CSL*" Then DataGridView1.Item("ServiceName", row).Value = "HANG CONSOL TU DONG"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*NDC*" Then DataGridView1.Item("ServiceName", row).Value = "SU DUNG TAU ALVARA"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*YDC*" Then DataGridView1.Item("ServiceName", row).Value = "SU DUNG TAU KHAC"

                            DataGridView1.Item("Column13", row).Value = dsCommon.Tables(0).Rows(0)("salecode").ToString

                            DataGridView1.Item("Column14", row).Value = dsCommon.Tables(0).Rows(0)("ops").ToString

                            DataGridView1.Item("Column15", row).Value = dsCommon.Tables(0).Rows(0)("userupdate").ToString

                            DataGridView1.Item("carrier", row).Value = dsCommon.Tables(0).Rows(0)("shippingline").ToString   'ko phai inbound

                            DataGridView1.Item("pol", row).Value = dsCommon.Tables(0).Rows(0)("pol").ToString

                            DataGridView1.Item("pod", row).Value = dsCommon.Tables(0).Rows(0)("pod").ToString
                        End If

                        'lay thong tin, so luong tu containertype
                        Dim sSql8 As String = ""
                        Dim ds8 As New DataSet
                        Dim sumKg, sumKien, sumKhoi As Double
                        sumKg = 0
                        sumKien = 0
                        sumKhoi = 0
                        Dim str, lcl As String
                        str = ""
                        lcl = ""
                        Dim row20, row40 As Integer
                        row20 = 0
                        row40 = 0
                        Dim charge_Price As Double = 0
                        Dim expense_Price As Double = 0

                        Dim sSql3, currency As String
                        Dim collectOTVND, expenseOTVND As Double

                        collectOTVND = 0
                        expenseOTVND = 0


                        handlingDebitUsd = 0
                        ofDebitUsd = 0
                        serviceDebitUsd = 0
                        handlingDebitVnd = 0
                        ofDebitVnd = 0
                        serviceDebitVnd = 0
                        handlingCreditUsd = 0
                        ofCreditUsd = 0
                        serviceCreditUsd = 0
                        handlingCreditVnd = 0
                        ofCreditVnd = 0
                        serviceCreditVnd = 0

                        Dim dsQcbl As New DataSet
                        Dim sSql7 As String = "select * from outbound where ref='" & dsTQE.Tables(0).Rows(rows)("ref").ToString & "' "
                        dsQcbl = ReadDataSet(sSql7)

                        If dsQcbl.Tables(0).Rows.Count > 0 Then
                            For k1 = 0 To dsQcbl.Tables(0).Rows.Count - 1
                                sSql8 = "select * from containertype where outboundid='" & dsQcbl.Tables(0).Rows(k1)("blob_id").ToString & "'"
                                ds8 = ReadDataSet(sSql8)
                                If ds8.Tables(0).Rows.Count > 0 Then
                                    For m As Integer = 0 To ds8.Tables(0).Rows.Count - 1
                                        Try
                                            sumKg += CDbl(ds8.Tables(0).Rows(m)("sokg").ToString)
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            sumKien += CDbl(ds8.Tables(0).Rows(m)("sokien").ToString)
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            sumKhoi += CDbl(ds8.Tables(0).Rows(m)("sokhoi").ToString)
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            str += ds8.Tables(0).Rows(m)("containerno").ToString & "/" & ds8.Tables(0).Rows(m)("seal").ToString & "/" & ds8.Tables(0).Rows(m)("containertype").ToString & "; "
                                        Catch ex As Exception

                                        End Try
                                        lcl = ds8.Tables(0).Rows(m)("type").ToString
                                        If ds8.Tables(0).Rows(m)("containertype").ToString Like "*20*" Then
                                            row20 = row20 + 1
                                        ElseIf ds8.Tables(0).Rows(m)("containertype").ToString Like "*40*" Then
                                            row40 = row40 + 1
                                        End If
                                    Next
                                End If

                                'kiem tra currency, debi
                                sSql3 = ""
                                Dim ds3 As New DataSet
                                currency = ""


                                '--------------------------------------------neu debit-------------------------------------------

                                sSql3 = "select * from outboundfreight left join charge on outboundfreight.itemid =charge.charge_id " & _
                                        " where outboundid='" & dsQcbl.Tables(0).Rows(k1)("blob_id").ToString & "' "
                                ds3 = ReadDataSet(sSql3)
                                If ds3.Tables(0).Rows.Count > 0 Then


                                    For freight As Integer = 0 To ds3.Tables(0).Rows.Count - 1
                                        If ds3.Tables(0).Rows(freight)("currency").ToString.Trim = "USD" Or ds3.Tables(0).Rows(freight)("currency").ToString.Trim = "VND" Then
                                            ' A VND line counts in the VND sums only: its pricetruocthue is in VND, not USD.
                                            Dim isUsd As Boolean = ds3.Tables(0).Rows(freight)("currency").ToString.Trim = "USD"


                                            '--------------------------------------------------2 cai nay set tam de test------------------------------------
                                            If ds3.Tables(0).Rows(freight)("debitcredit").ToString = "Debit" Then
                                                If UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then handlingDebitUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    handlingDebitVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If
                                                If UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*OF*" Or UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*O/F*" Then
                                                    If isUsd Then ofDebitUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    ofDebitVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If
                                                If Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*OF*" And Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*O/F*" And Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*HANDLING*" Then

                                                    If isUsd Then serviceDebitUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    serviceDebitVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If

                                                If isUsd Then charge_Price += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                collectOTVND += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                            End If

                                            '--------------neu credit --------------------
                                            If ds3.Tables(0).Rows(freight)("debitcredit").ToString = "Credit" Then
                                                If UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*OF*" Or UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*O/F*" Then
                                                    If isUsd Then ofCreditUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    ofCreditVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If

                                                If Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*OF*" And Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*O/F*" And Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then serviceCreditUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    serviceCreditVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If

                                                If isUsd Then expense_Price += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                expenseOTVND += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                            End If
                                        End If

                                        '------------------------------------
                                        currency &= ds3.Tables(0).Rows(freight)("dvt").ToString & "; "
                                    Next

                                End If

                            Next
                            Try
                                If dsQcbl.Tables(0).Rows(0)("FCL").ToString = "True" Then

                                    DataGridView1.Item("Column7", row).Value = row20.ToString

                                    DataGridView1.Item("Column8", row).Value = row40.ToString

                                Else

                                    DataGridView1.Item("lcl", row).Value = sumKhoi.ToString
                                End If


                            Catch ex As Exception

                            End Try
                        End If
                        '------------------moc cost------------------------
                        'cost
                        Try
                            DataGridView1.Item("handling", row).Value = FormatNumber(handlingDebitVnd.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("CollectOF", row).Value = (FormatNumber(ofDebitVnd.ToString, 2))
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("CollectServicecharge", row).Value = (FormatNumber(serviceDebitVnd.ToString, 2))
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("ExpenseOF", row).Value = FormatNumber(ofCreditVnd.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("ExpenseServicecharge", row).Value = FormatNumber(serviceCreditVnd.ToString, 2)
                        Catch ex As Exception

                        End Try


                        DataGridView1.Item("Column9", row).Value = FormatNumber(charge_Price.ToString, 2)
                        DataGridView1.Item("Column10", row).Value = FormatNumber(expense_Price.ToString(), 2)
                        DataGridView1.Item("Column11", row).Value = FormatNumber((charge_Price - expense_Price).ToString, 2)
                        DataGridView1.Item("Column16", row).Value = FormatNumber(collectOTVND.ToString, 0)
                        DataGridView1.Item("Column17", row).Value = FormatNumber(expenseOTVND.ToString, 0)
                        DataGridView1.Item("Column18", row).Value = FormatNumber((collectOTVND - expenseOTVND).ToString, 0)

                    Next
                End If

                'insert inbound
                '-------------------------------------------------------------
                If dsInBound.Tables(0).Rows.Count > 0 Then
                    For rows = 0 To dsInBound.Tables(0).Rows.Count - 1
                        khoa = khoa - 100
                        DataGridView1.Rows.Add(1)
                        row = DataGridView1.RowCount - 2
                        DataGridView1.Rows(row).DefaultCellStyle.BackColor = Color.FromArgb(khoa)
                        DataGridView1.Rows(row).DefaultCellStyle.ForeColor = Color.Black

                        Dim sSql22 As String = " select * from inbound where ref= '" & dsInBound.Tables(0).Rows(rows)("ref").ToString & "' "
                        Dim dsCommon_In As New DataSet
                        dsCommon_In = ReadDataSet(sSql22)


                        If dsCommon_In.Tables(0).Rows.Count > 0 Then
                            DataGridView1.Item("Column1", row).Value = row + 1

                            DataGridView1.Item("Column2", row).Value = dsCommon_In.Tables(0).Rows(0)("ref").ToString  'ko phai inbound

                            Try
                                Dim shipper() As String
                                shipper = dsCommon_In.Tables(0).Rows(0)("shipper").ToString.Split(ControlChars.Cr)
                                DataGridView1.Item("Column3", row).Value = shipper(0)  'shipper

                            Catch ex As Exception

                            End Try
                            DataGridView1.Item("Column4", row).Value = dsCommon_In.Tables(0).Rows(0)("agencyname").ToString

                            If dsCommon_In.Tables(0).Rows(0)("air").ToString = "True" Then
                                DataGridView1.Item("Column5", row).Value = dsCommon_In.Tables(0).Rows(0)("mbl").ToString
                                DataGridView1.Item("Column6", row).Value = dsCommon_In.Tables(0).Rows(0)("hbl").ToString
                            Else
                                DataGridView1.Item("Column5", row).Value = dsCommon_In.Tables(0).Rows(0)("mbl").ToString
                                DataGridView1.Item("Column6", row).Value = dsCommon_In.Tables(0).Rows(0)("hbl").ToString
                            End If

                            DataGridView1.Item("Column12", row).Value = dsCommon_In.Tables(0).Rows(0)("itemALVARA").ToString
                            If dsCommon_In.Tables(0).Rows(0)("itemALVARA1").ToString <> "" Then
                                DataGridView1.Item("Column12", row).Value += "/ " & dsCommon_In.Tables(0).Rows(0)("itemALVARA1").ToString
                            End If
                            If dsCommon_In.Tables(0).Rows(0)("itemALVARA2").ToString <> "" Then
                                DataGridView1.Item("Column12", row).Value += "/ " & dsCommon_In.Tables(0).Rows(0)("itemALVARA2").ToString
                            End If

                            If UCase(dsCommon_In.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ILC*" Then DataGridView1.Item("ServiceName", row).Value = "HANG LE NHAP"
                            If UCase(dsCommon_In.Tables(0).Rows(0)("itemALVARA").ToString) Like "*IFC*" Then DataGridView1.Item("ServiceName", row).Value = "HANG CONT NHAP"
                            If UCase(dsCommon_In.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OLC*" Then DataGridView1.Item("ServiceName", row).Value = "HANG LE XUAT"
                            If UCase(dsCommon_In.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OFC*" Then DataGridView1.Item("ServiceName", row).Value = "HANG CONT XUAT"
                            If UCase(dsCommon_In.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ICB*" Then DataGridView1.Item("ServiceName", row).Value = "PHAT LENH HANG NHAP"
                            If UCase(dsCommon_In.Tables(0).Rows(0)("itemALVARA").ToString) Like "*TK*" Then DataGridView1.Item("ServiceName", row).Value = "VAN TAI NOI BO"
                            If UCase(dsCommon_In.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CUS*" Then DataGridView1.Item("ServiceName", row).Value = "DICH VU THONG QUAN"
                            If UCase(dsCommon_In.Tables(0).Rows(0)("itemALVARA").ToString) Like "*WH*" Then DataGridView1.Item("ServiceName", row).Value = "DICH VU KHO HANG"
                            If UCase(dsCommon_In.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CLD*" Then DataGridView1.Item("ServiceName", row).Value = "HANG COLOAD"
                            If UCase(dsCommon_In.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CSL*" Then DataGridView1.Item("ServiceName", row).Value = "HANG CONSOL TU DONG"
                            If UCase(dsCommon_In.Tables(0).Rows(0)("itemALVARA").ToString) Like "*NDC*" Then DataGridView1.Item("ServiceName", row).Value = "SU DUNG TAU ALVARA"
                            If UCase(dsCommon_In.Tables(0).Rows(0)("itemALVARA").ToString) Like "*YDC*" Then DataGridView1.Item("ServiceName", row).Value = "SU DUNG TAU KHAC"

                            DataGridView1.Item("Column13", row).Value = dsCommon_In.Tables(0).Rows(0)("salecode").ToString

                            DataGridView1.Item("Column14", row).Value = dsCommon_In.Tables(0).Rows(0)("ops").ToString

                            DataGridView1.Item("Column15", row).Value = dsCommon_In.Tables(0).Rows(0)("userupdate").ToString

                            DataGridView1.Item("carrier", row).Value = dsCommon_In.Tables(0).Rows(0)("shippingline").ToString

                            DataGridView1.Item("pol", row).Value = dsCommon_In.Tables(0).Rows(0)("pol").ToString

                            DataGridView1.Item("pod", row).Value = dsCommon_In.Tables(0).Rows(0)("pod").ToString
                        End If
                        'lay thong tin, so luong tu containertype
                        Dim sSql8 As String = ""
                        Dim ds8 As New DataSet
                        Dim sumKg, sumKien, sumKhoi As Double
                        sumKg = 0
                        sumKien = 0
                        sumKhoi = 0
                        Dim str, lcl As String
                        str = ""
                        lcl = ""
                        Dim row20, row40 As Integer
                        row20 = 0
                        row40 = 0
                        Dim charge_Price As Double = 0
                        Dim expense_Price As Double = 0
                        Dim sSql3 As String
                        Dim currency As String
                        Dim collectOTVND, expenseOTVND As Double

                        collectOTVND = 0
                        expenseOTVND = 0

                        handlingDebitUsd = 0
                        ofDebitUsd = 0
                        serviceDebitUsd = 0
                        handlingDebitVnd = 0
                        ofDebitVnd = 0
                        serviceDebitVnd = 0
                        handlingCreditUsd = 0
                        ofCreditUsd = 0
                        serviceCreditUsd = 0
                        handlingCreditVnd = 0
                        ofCreditVnd = 0
                        serviceCreditVnd = 0

                        Dim dsQcbl As New DataSet
                        Dim sSql7 As String = "select * from inbound where ref='" & dsInBound.Tables(0).Rows(rows)("ref").ToString & "' "
                        dsQcbl = ReadDataSet(sSql7)


                        If dsQcbl.Tables(0).Rows.Count > 0 Then

                            For k1 = 0 To dsQcbl.Tables(0).Rows.Count - 1
                                sSql8 = "select * from containerrepair where inboundid='" & dsQcbl.Tables(0).Rows(k1)("blib_id").ToString & "'"
                                ds8 = ReadDataSet(sSql8)
                                If ds8.Tables(0).Rows.Count > 0 Then
                                    For m As Integer = 0 To ds8.Tables(0).Rows.Count - 1
                                        Try
                                            sumKg += CDbl(ds8.Tables(0).Rows(m)("sokg").ToString)
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            sumKien += CDbl(ds8.Tables(0).Rows(m)("sokien").ToString)
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            sumKhoi += CDbl(ds8.Tables(0).Rows(m)("sokhoi").ToString)
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            str += ds8.Tables(0).Rows(m)("containerno").ToString & "/" & ds8.Tables(0).Rows(m)("seal").ToString & "/" & ds8.Tables(0).Rows(m)("containertype").ToString & "; "
                                        Catch ex As Exception

                                        End Try
                                        lcl = ds8.Tables(0).Rows(m)("type").ToString
                                        If ds8.Tables(0).Rows(m)("containertype").ToString Like "*20*" Then
                                            row20 = row20 + 1
                                        ElseIf ds8.Tables(0).Rows(m)("containertype").ToString Like "*40*" Then
                                            row40 = row40 + 1
                                        End If
                                    Next
                                End If

                                'kiem tra currency, debi
                                sSql3 = ""
                                Dim ds3 As New DataSet
                                currency = ""
                                sSql3 = "select * from inboundfreight left join charge on inboundfreight.itemid =charge.charge_id " & _
                                        " where inboundid='" & dsQcbl.Tables(0).Rows(k1)("blib_id").ToString & "' "
                                ds3 = ReadDataSet(sSql3)
                                If ds3.Tables(0).Rows.Count > 0 Then

                                    For freight As Integer = 0 To ds3.Tables(0).Rows.Count - 1
                                        If ds3.Tables(0).Rows(freight)("currency").ToString.Trim = "USD" Or ds3.Tables(0).Rows(freight)("currency").ToString.Trim = "VND" Then
                                            ' A VND line counts in the VND sums only: its pricetruocthue is in VND, not USD.
                                            Dim isUsd As Boolean = ds3.Tables(0).Rows(freight)("currency").ToString.Trim = "USD"


                                            '--------------------------------------------------2 cai nay set tam de test------------------------------------
                                            If ds3.Tables(0).Rows(freight)("debitcredit").ToString = "Debit" Then
                                                If UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then handlingDebitUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    handlingDebitVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If
                                                If UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*OF*" Or UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*O/F*" Then
                                                    If isUsd Then ofDebitUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    ofDebitVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If
                                                If Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*OF*" And Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*O/F*" And Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*HANDLING*" Then

                                                    If isUsd Then serviceDebitUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    serviceDebitVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If

                                                If isUsd Then charge_Price += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                collectOTVND += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                            End If
                                            If ds3.Tables(0).Rows(freight)("debitcredit").ToString = "Credit" Then
                                                If UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*OF*" Or UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*O/F*" Then
                                                    If isUsd Then ofCreditUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    ofCreditVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If

                                                If Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*OF*" And Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*O/F*" And Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*HANDLING*" Then

                                                    If isUsd Then serviceCreditUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    serviceCreditVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If

                                                If isUsd Then expense_Price += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                expenseOTVND += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                            End If
                                        End If

                                        '------------------------------------
                                        currency &= ds3.Tables(0).Rows(freight)("dvt").ToString & "; "
                                    Next
                                End If
                            Next


                            Try
                                If dsQcbl.Tables(0).Rows(0)("FCL").ToString = "True" Then

                                    DataGridView1.Item("Column7", row).Value = row20.ToString
                                    DataGridView1.Item("Column8", row).Value = row40.ToString

                                Else

                                    DataGridView1.Item("lcl", row).Value = sumKhoi.ToString

                                End If


                            Catch ex As Exception

                            End Try
                        End If

                        Try
                            DataGridView1.Item("handling", row).Value = FormatNumber(handlingDebitVnd.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("CollectOF", row).Value = (FormatNumber(ofDebitVnd.ToString, 2))
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("CollectServicecharge", row).Value = (FormatNumber(serviceDebitVnd.ToString, 2))
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("ExpenseOF", row).Value = FormatNumber(ofCreditVnd.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("ExpenseServicecharge", row).Value = FormatNumber(serviceCreditVnd.ToString, 2)
                        Catch ex As Exception

                        End Try


                        DataGridView1.Item("Column9", row).Value = FormatNumber(charge_Price.ToString, 2)
                        DataGridView1.Item("Column10", row).Value = FormatNumber(expense_Price.ToString(), 2)
                        DataGridView1.Item("Column11", row).Value = FormatNumber((charge_Price - expense_Price).ToString, 2)
                        DataGridView1.Item("Column16", row).Value = FormatNumber((collectOTVND).ToString, 0)
                        DataGridView1.Item("Column17", row).Value = FormatNumber((expenseOTVND).ToString, 0)

                        DataGridView1.Item("Column18", row).Value = FormatNumber((collectOTVND - expenseOTVND).ToString, 0)
                    Next
                End If
                'ket thuc, inbound
                '-------------------------------------------------------------------------------------




                '-------------bắt đầu logistic


                'loigistic mới thêm

                If dslogistic.Tables(0).Rows.Count > 0 Then
                    For rows = 0 To dslogistic.Tables(0).Rows.Count - 1
                        khoa = khoa - 100
                        DataGridView1.Rows.Add(1)
                        row = DataGridView1.RowCount - 2
                        DataGridView1.Rows(row).DefaultCellStyle.BackColor = Color.FromArgb(khoa)
                        DataGridView1.Rows(row).DefaultCellStyle.ForeColor = Color.Black

                        'add du lieu thong tin chung vào dataGridView1

                        Dim sSql2 As String = " select * from logistics where ref= '" & dslogistic.Tables(0).Rows(rows)("ref").ToString & "' "
                        Dim dsCommon As New DataSet
                        dsCommon = ReadDataSet(sSql2)
                        If dsCommon.Tables(0).Rows.Count > 0 Then
                            DataGridView1.Item("Column1", row).Value = row + 1

                            DataGridView1.Item("Column2", row).Value = dsCommon.Tables(0).Rows(0)("ref").ToString  'ko phai inbound
                            Try
                                Dim shipper() As String
                                shipper = dsCommon.Tables(0).Rows(0)("shipper").ToString.Split(ControlChars.Cr)
                                DataGridView1.Item("Column3", row).Value = shipper(0)  'shipper
                            Catch ex As Exception

                            End Try
                            DataGridView1.Item("Column4", row).Value = dsCommon.Tables(0).Rows(0)("agencyname").ToString

                            If dsCommon.Tables(0).Rows(0)("air").ToString = "True" Then
                                DataGridView1.Item("Column5", row).Value = dsCommon.Tables(0).Rows(0)("mblmawb").ToString
                                DataGridView1.Item("Column6", row).Value = dsCommon.Tables(0).Rows(0)("hblhawb").ToString
                            Else
                                DataGridView1.Item("Column5", row).Value = dsCommon.Tables(0).Rows(0)("mblcarrier").ToString
                                DataGridView1.Item("Column6", row).Value = dsCommon.Tables(0).Rows(0)("mblmawb").ToString
                            End If

                            DataGridView1.Item("Column12", row).Value = dsCommon.Tables(0).Rows(0)("itemALVARA").ToString
                            If dsCommon.Tables(0).Rows(0)("itemALVARA1").ToString <> "" Then
                                DataGridView1.Item("Column12", row).Value += "/ " & dsCommon.Tables(0).Rows(0)("itemALVARA1").ToString
                            End If
                            If dsCommon.Tables(0).Rows(0)("itemALVARA2").ToString <> "" Then
                                DataGridView1.Item("Column12", row).Value += "/ " & dsCommon.Tables(0).Rows(0)("itemALVARA2").ToString
                            End If

                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ILC*" Then DataGridView1.Item("ServiceName", row).Value = "HANG LE NHAP"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*IFC*" Then DataGridView1.Item("ServiceName", row).Value = "HANG CONT NHAP"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OLC*" Then DataGridView1.Item("ServiceName", row).Value = "HANG LE XUAT"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*OFC*" Then DataGridView1.Item("ServiceName", row).Value = "HANG CONT XUAT"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*ICB*" Then DataGridView1.Item("ServiceName", row).Value = "PHAT LENH HANG NHAP"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*TK*" Then DataGridView1.Item("ServiceName", row).Value = "VAN TAI NOI BO"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CUS*" Then DataGridView1.Item("ServiceName", row).Value = "DICH VU THONG QUAN"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*WH*" Then DataGridView1.Item("ServiceName", row).Value = "DICH VU KHO HANG"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CLD*" Then DataGridView1.Item("ServiceName", row).Value = "HANG COLOAD"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*CSL*" Then DataGridView1.Item("ServiceName", row).Value = "HANG CONSOL TU DONG"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*NDC*" Then DataGridView1.Item("ServiceName", row).Value = "SU DUNG TAU ALVARA"
                            If UCase(dsCommon.Tables(0).Rows(0)("itemALVARA").ToString) Like "*YDC*" Then DataGridView1.Item("ServiceName", row).Value = "SU DUNG TAU KHAC"

                            DataGridView1.Item("Column13", row).Value = dsCommon.Tables(0).Rows(0)("salecode").ToString

                            DataGridView1.Item("Column14", row).Value = dsCommon.Tables(0).Rows(0)("ops").ToString

                            DataGridView1.Item("Column15", row).Value = dsCommon.Tables(0).Rows(0)("userupdate").ToString

                            DataGridView1.Item("carrier", row).Value = dsCommon.Tables(0).Rows(0)("shippingline").ToString   'ko phai inbound

                            DataGridView1.Item("pol", row).Value = dsCommon.Tables(0).Rows(0)("pol").ToString

                            DataGridView1.Item("pod", row).Value = dsCommon.Tables(0).Rows(0)("pod").ToString
                        End If

                        'lay thong tin, so luong tu containertype
                        Dim sSql8 As String = ""
                        Dim ds8 As New DataSet
                        Dim sumKg, sumKien, sumKhoi As Double
                        sumKg = 0
                        sumKien = 0
                        sumKhoi = 0
                        Dim str, lcl As String
                        str = ""
                        lcl = ""
                        Dim row20, row40 As Integer
                        row20 = 0
                        row40 = 0
                        Dim charge_Price As Double = 0
                        Dim expense_Price As Double = 0

                        Dim sSql3, currency As String
                        Dim collectOTVND, expenseOTVND As Double

                        collectOTVND = 0
                        expenseOTVND = 0


                        handlingDebitUsd = 0
                        ofDebitUsd = 0
                        serviceDebitUsd = 0
                        handlingDebitVnd = 0
                        ofDebitVnd = 0
                        serviceDebitVnd = 0
                        handlingCreditUsd = 0
                        ofCreditUsd = 0
                        serviceCreditUsd = 0
                        handlingCreditVnd = 0
                        ofCreditVnd = 0
                        serviceCreditVnd = 0

                        Dim dsQcbl As New DataSet
                        Dim sSql7 As String = "select * from logistics where ref='" & dslogistic.Tables(0).Rows(rows)("ref").ToString & "' "
                        dsQcbl = ReadDataSet(sSql7)

                        If dsQcbl.Tables(0).Rows.Count > 0 Then
                            For k1 = 0 To dsQcbl.Tables(0).Rows.Count - 1
                                sSql8 = "select * from containerlogistics where outboundid='" & dsQcbl.Tables(0).Rows(k1)("blob_id").ToString & "'"
                                ds8 = ReadDataSet(sSql8)
                                If ds8.Tables(0).Rows.Count > 0 Then
                                    For m As Integer = 0 To ds8.Tables(0).Rows.Count - 1
                                        Try
                                            sumKg += CDbl(ds8.Tables(0).Rows(m)("sokg").ToString)
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            sumKien += CDbl(ds8.Tables(0).Rows(m)("sokien").ToString)
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            sumKhoi += CDbl(ds8.Tables(0).Rows(m)("sokhoi").ToString)
                                        Catch ex As Exception

                                        End Try
                                        Try
                                            str += ds8.Tables(0).Rows(m)("containerno").ToString & "/" & ds8.Tables(0).Rows(m)("seal").ToString & "/" & ds8.Tables(0).Rows(m)("containertype").ToString & "; "
                                        Catch ex As Exception

                                        End Try
                                        lcl = ds8.Tables(0).Rows(m)("type").ToString
                                        If ds8.Tables(0).Rows(m)("containertype").ToString Like "*20*" Then
                                            row20 = row20 + 1
                                        ElseIf ds8.Tables(0).Rows(m)("containertype").ToString Like "*40*" Then
                                            row40 = row40 + 1
                                        End If
                                    Next
                                End If

                                'kiem tra currency, debi
                                sSql3 = ""
                                Dim ds3 As New DataSet
                                currency = ""


                                '--------------------------------------------neu debit-------------------------------------------

                                sSql3 = "select * from logisticsfreight left join charge on logisticsfreight.itemid =charge.charge_id " & _
                                        " where logisticsid='" & dsQcbl.Tables(0).Rows(k1)("blob_id").ToString & "' "
                                ds3 = ReadDataSet(sSql3)
                                If ds3.Tables(0).Rows.Count > 0 Then


                                    For freight As Integer = 0 To ds3.Tables(0).Rows.Count - 1
                                        If ds3.Tables(0).Rows(freight)("currency").ToString.Trim = "USD" Or ds3.Tables(0).Rows(freight)("currency").ToString.Trim = "VND" Then
                                            ' A VND line counts in the VND sums only: its pricetruocthue is in VND, not USD.
                                            Dim isUsd As Boolean = ds3.Tables(0).Rows(freight)("currency").ToString.Trim = "USD"


                                            '--------------------------------------------------2 cai nay set tam de test------------------------------------
                                            If ds3.Tables(0).Rows(freight)("debitcredit").ToString = "Debit" Then
                                                If UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then handlingDebitUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    handlingDebitVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If
                                                If UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*OF*" Or UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*O/F*" Then
                                                    If isUsd Then ofDebitUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    ofDebitVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If
                                                If Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*OF*" And Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*O/F*" And Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then serviceDebitUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    serviceDebitVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If

                                                If isUsd Then charge_Price += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                collectOTVND += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                            End If

                                            '--------------neu credit --------------------
                                            If ds3.Tables(0).Rows(freight)("debitcredit").ToString = "Credit" Then
                                                If UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*OF*" Or UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*O/F*" Then
                                                    If isUsd Then ofCreditUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    ofCreditVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If

                                                If Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*OF*" And Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*O/F*" And Not UCase(ds3.Tables(0).Rows(freight)("charge").ToString) Like "*HANDLING*" Then
                                                    If isUsd Then serviceCreditUsd += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                    serviceCreditVnd += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                                End If

                                                If isUsd Then expense_Price += ds3.Tables(0).Rows(freight)("pricetruocthue").ToString
                                                expenseOTVND += ds3.Tables(0).Rows(freight)("pricenotaxvnd").ToString
                                            End If
                                        End If

                                        '------------------------------------
                                        currency &= ds3.Tables(0).Rows(freight)("dvt").ToString & "; "
                                    Next

                                End If

                            Next
                            Try
                                If dsQcbl.Tables(0).Rows(0)("FCL").ToString = "True" Then

                                    DataGridView1.Item("Column7", row).Value = row20.ToString

                                    DataGridView1.Item("Column8", row).Value = row40.ToString

                                Else

                                    DataGridView1.Item("lcl", row).Value = sumKhoi.ToString

                                End If
                            Catch ex As Exception

                            End Try
                        End If

                        'cost
                        Try
                            DataGridView1.Item("handling", row).Value = FormatNumber(handlingDebitVnd.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("CollectOF", row).Value = FormatNumber(ofDebitVnd.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("CollectServicecharge", row).Value = FormatNumber(serviceDebitVnd.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("ExpenseOF", row).Value = FormatNumber(ofCreditVnd.ToString, 2)
                        Catch ex As Exception

                        End Try
                        Try
                            DataGridView1.Item("ExpenseServicecharge", row).Value = FormatNumber(serviceCreditVnd.ToString, 2)
                        Catch ex As Exception

                        End Try

                        DataGridView1.Item("Column9", row).Value = FormatNumber(charge_Price.ToString, 2)
                        DataGridView1.Item("Column10", row).Value = FormatNumber(expense_Price.ToString(), 2)

                        DataGridView1.Item("Column11", row).Value = FormatNumber((charge_Price - expense_Price).ToString, 2)
                        DataGridView1.Item("Column16", row).Value = FormatNumber(collectOTVND.ToString, 0)
                        DataGridView1.Item("Column17", row).Value = FormatNumber(expenseOTVND.ToString, 0)

                        DataGridView1.Item("Column18", row).Value = FormatNumber((collectOTVND - expenseOTVND).ToString, 0)


                    Next
                End If

                '-------ket thuc logistic
                '-----------------------------------------

                InsertAutoNumberToGrid(DataGridView1)
                SumReport()
                'insert shortkey
                DataGridView2.Item("debitVND", 0).Value = FormatNumber(ILC.ToString, 0)
                DataGridView2.Item("creditVND", 0).Value = FormatNumber(ILC_.ToString, 0)
                DataGridView2.Item("profitVND", 0).Value = FormatNumber(ILC - ILC_.ToString, 0)
                DataGridView2.Item("others", 0).Value = FormatNumber(ILC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 1).Value = FormatNumber(IFC.ToString, 0)
                DataGridView2.Item("creditVND", 1).Value = FormatNumber(IFC_.ToString, 0)
                DataGridView2.Item("profitVND", 1).Value = FormatNumber(IFC - IFC_.ToString, 0)
                DataGridView2.Item("others", 1).Value = FormatNumber(IFC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 2).Value = FormatNumber(OLC.ToString, 0)
                DataGridView2.Item("creditVND", 2).Value = FormatNumber(OLC_.ToString, 0)
                DataGridView2.Item("profitVND", 2).Value = FormatNumber(OLC - OLC_.ToString, 0)
                DataGridView2.Item("others", 2).Value = FormatNumber(OLC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 3).Value = FormatNumber(OFC.ToString, 0)
                DataGridView2.Item("creditVND", 3).Value = FormatNumber(OFC_.ToString, 0)
                DataGridView2.Item("profitVND", 3).Value = FormatNumber(OFC - OFC_.ToString, 0)
                DataGridView2.Item("others", 3).Value = FormatNumber(OFC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 4).Value = FormatNumber(ICB.ToString, 0)
                DataGridView2.Item("creditVND", 4).Value = FormatNumber(ICB_.ToString, 0)
                DataGridView2.Item("profitVND", 4).Value = FormatNumber(ICB - ICB_.ToString, 0)
                DataGridView2.Item("others", 4).Value = FormatNumber(ICB_SL.ToString, 0)

                DataGridView2.Item("debitVND", 5).Value = FormatNumber(TK.ToString, 0)
                DataGridView2.Item("creditVND", 5).Value = FormatNumber(TK_.ToString, 0)
                DataGridView2.Item("profitVND", 5).Value = FormatNumber(TK - TK_.ToString, 0)
                DataGridView2.Item("others", 5).Value = FormatNumber(TK_SL.ToString, 0)

                DataGridView2.Item("debitVND", 6).Value = FormatNumber(CUS.ToString, 0)
                DataGridView2.Item("creditVND", 6).Value = FormatNumber(CUS_.ToString, 0)
                DataGridView2.Item("profitVND", 6).Value = FormatNumber(CUS - CUS_.ToString, 0)
                DataGridView2.Item("others", 6).Value = FormatNumber(CUS_SL.ToString, 0)

                DataGridView2.Item("debitVND", 7).Value = FormatNumber(WH.ToString, 0)
                DataGridView2.Item("creditVND", 7).Value = FormatNumber(WH_.ToString, 0)
                DataGridView2.Item("profitVND", 7).Value = FormatNumber(WH - WH_.ToString, 0)
                DataGridView2.Item("others", 7).Value = FormatNumber(WH_SL.ToString, 0)

                DataGridView2.Item("debitVND", 8).Value = FormatNumber(CLD.ToString, 0)
                DataGridView2.Item("creditVND", 8).Value = FormatNumber(CLD_.ToString, 0)
                DataGridView2.Item("profitVND", 8).Value = FormatNumber(CLD - CLD_.ToString, 0)
                DataGridView2.Item("others", 8).Value = FormatNumber(CLD_SL.ToString, 0)

                DataGridView2.Item("debitVND", 9).Value = FormatNumber(CSL.ToString, 0)
                DataGridView2.Item("creditVND", 9).Value = FormatNumber(CSL_.ToString, 0)
                DataGridView2.Item("profitVND", 9).Value = FormatNumber(CSL - CSL_.ToString, 0)
                DataGridView2.Item("others", 9).Value = FormatNumber(CSL_SL.ToString, 0)

                DataGridView2.Item("debitVND", 10).Value = FormatNumber(NDC.ToString, 0)
                DataGridView2.Item("creditVND", 10).Value = FormatNumber(NDC_.ToString, 0)
                DataGridView2.Item("profitVND", 10).Value = FormatNumber(NDC - NDC_.ToString, 0)
                DataGridView2.Item("others", 10).Value = FormatNumber(NDC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 11).Value = FormatNumber(YDC.ToString, 0)
                DataGridView2.Item("creditVND", 11).Value = FormatNumber(YDC_.ToString, 0)
                DataGridView2.Item("profitVND", 11).Value = FormatNumber(YDC - YDC_.ToString, 0)
                DataGridView2.Item("others", 11).Value = FormatNumber(YDC_SL.ToString, 0)

                DataGridView2.Item("debitVND", 12).Value = FormatNumber(other.ToString, 0)
                DataGridView2.Item("creditVND", 12).Value = FormatNumber(other_.ToString, 0)
                DataGridView2.Item("profitVND", 12).Value = FormatNumber(other - other_.ToString, 0)
                DataGridView2.Item("others", 12).Value = FormatNumber(other_SL.ToString, 0)


                DataGridView2.Item("debitVND", 13).Value = 0
                DataGridView2.Item("creditVND", 13).Value = 0
                DataGridView2.Item("profitVND", 13).Value = 0
                For i1 As Integer = 0 To DataGridView2.RowCount - 2
                    Try
                        DataGridView2.Item("debitVND", 13).Value += CDbl(DataGridView2.Item("debitVND", i1).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView2.Item("creditVND", 13).Value += CDbl(DataGridView2.Item("creditVND", i1).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView2.Item("profitVND", 13).Value += CDbl(DataGridView2.Item("profitVND", i1).Value)
                    Catch ex As Exception

                    End Try
                Next

                DataGridView2.Item("debitVND", 13).Value = FormatNumber(DataGridView2.Item("debitVND", 13).Value, 0)
                DataGridView2.Item("creditVND", 13).Value = FormatNumber(DataGridView2.Item("creditVND", 13).Value, 0)
                DataGridView2.Item("profitVND", 13).Value = FormatNumber(DataGridView2.Item("profitVND", 13).Value, 0)



                '--------------------------------------------------------------------------------------
                'sum report

                row = row + 1
                For j As Integer = 0 To DataGridView1.RowCount - 2
                    Try
                        DataGridView1.Item("handling", row).Value += CDbl(DataGridView1.Item("handling", j).Value)

                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item("CollectOF", row).Value += CDbl(DataGridView1.Item("CollectOF", j).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item("CollectServicecharge", row).Value += CDbl(DataGridView1.Item("CollectServicecharge", j).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item("ExpenseOF", row).Value += CDbl(DataGridView1.Item("ExpenseOF", j).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item("ExpenseServicecharge", row).Value += CDbl(DataGridView1.Item("ExpenseServicecharge", j).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item("Column9", row).Value += CDbl(DataGridView1.Item("Column9", j).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item("Column10", row).Value += CDbl(DataGridView1.Item("Column10", j).Value)
                    Catch ex As Exception

                    End Try
                Next

                Try
                    DataGridView1.Item("handling", row).Value = FormatNumber(DataGridView1.Item("handling", row).Value, 0)

                Catch ex As Exception

                End Try

                Try
                    DataGridView1.Item("CollectOF", row).Value = FormatNumber(DataGridView1.Item("CollectOF", row).Value, 0)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1.Item("CollectServicecharge", row).Value = FormatNumber(DataGridView1.Item("CollectServicecharge", row).Value)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1.Item("ExpenseOF", row).Value = FormatNumber(DataGridView1.Item("ExpenseOF", row).Value, 0)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1.Item("ExpenseServicecharge", row).Value = FormatNumber(DataGridView1.Item("ExpenseServicecharge", row).Value, 0)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1.Item("Column9", row).Value = FormatNumber(DataGridView1.Item("Column9", row).Value, 2)
                Catch ex As Exception

                End Try
                Try
                    DataGridView1.Item("Column10", row).Value = FormatNumber(DataGridView1.Item("Column10", row).Value, 2)
                Catch ex As Exception

                End Try

                'end sum report
                '----------------------------------------------------------------


            Catch ex As Exception
                DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
            End Try
        Catch ex As Exception

        End Try

    End Sub


End Class

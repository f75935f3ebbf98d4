' Works out the outstanding USD and VND balances for four groups of charges on this form. Each
' function has the same steps. It totals a charge grid per currency, totals the rows of a matching
' payment grid whose paid flag is 1, and subtracts the second total from the first. It then writes
' both remainders into two text boxes and returns them joined in one string. The functions share
' no variables, only the form's grids and text boxes, so they can run in any order and always
' reflect the grids at call time.
Imports System.Management.Instrumentation
Imports Excel = Microsoft.Office.Interop.Excel
Imports AxDIS
Imports System.Drawing
Imports ADODB
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmCongno
    Inherits System.Windows.Forms.Form

#Region "Công nợ khách hàng"
    ''' <summary>
    ''' Charges come from the freightsale column of dgdFreight, and payments from
    ''' dgdCongnoKhachHang. For example, freight rows of USD 100, USD 50 and VND 2000000, with
    ''' payments of USD 30 (flag 1) and USD 20 (flag 0), give USD 120 and VND 2000000. The function
    ''' returns "120USD-2000000VND". If any step throws, the message is shown and the function
    ''' returns Nothing.
    ''' </summary>
    Public Function fCongnoKH() As String
        Try
            Dim i As Integer
            Dim strControl As String = ""
            Dim dsData As New DataSet()
            Dim dsCR As New DataSet
            Dim dslymo As New DataSet()
            Dim dsgoicuoc As New DataSet()
            'Khoi tao gia tri cua tong USd va VND
            Dim stringValue As Double = 0
            Dim stringValungvn As Double = 0
            Dim stringValue1 As Double = 0
            Dim stringValungvn1 As Double = 0
            ' Doan code toinh toan cac cong no khach hang
            For i = 0 To dgdFreight.Rows.Count - 1
                ' UCase makes the currency match case-insensitive, so "usd" counts too. Rows in
                ' any other currency are skipped in both loops.
                If UCase(dgdFreight.Item("unit", i).Value) = "USD" Then
                    ' The cell value is added through late binding, so a cell that cannot convert
                    ' to a number throws and ends the whole calculation in the Catch.
                    stringValue = stringValue + dgdFreight.Item("freightsale", i).Value
                End If
            Next
            For i = 0 To dgdFreight.Rows.Count - 1
                If UCase(dgdFreight.Item("unit", i).Value) = "VND" Then
                    stringValungvn = stringValungvn + dgdFreight.Item("freightsale", i).Value
                End If
            Next


            For i = 0 To dgdCongnoKhachHang.Rows.Count - 1
                ' A payment counts only when its flag equals exactly 1. VB's And evaluates both
                ' sides, so the flag cell is read on every row.
                If UCase(dgdCongnoKhachHang.Item("loaitiente1", i).Value) = "USD" And dgdCongnoKhachHang.Item("dathanhtoankh", i).Value = 1 Then
                    stringValue1 = stringValue1 + dgdCongnoKhachHang.Item("sotien1", i).Value
                End If
            Next
            For i = 0 To dgdCongnoKhachHang.Rows.Count - 1
                If UCase(dgdCongnoKhachHang.Item("loaitiente1", i).Value) = "VND" And dgdCongnoKhachHang.Item("dathanhtoankh", i).Value = 1 Then
                    stringValungvn1 = stringValungvn1 + dgdCongnoKhachHang.Item("sotien1", i).Value
                End If
            Next


            ' Charges minus paid amounts. The result goes negative when payments exceed charges,
            ' and it is shown that way.
            stringValungvn = stringValungvn - stringValungvn1
            stringValue = stringValue - stringValue1
            ' The text boxes use FormatString, while the return value below uses plain ToString.
            ' So the display and the returned string can format the same number differently.
            txtsotienKHNo.Text = "VND (" & FormatString(stringValungvn) & ")"
            txtsotienKHTra.Text = "USD (" & FormatString(stringValue) & ")"
            ' The result has the fixed shape "<USD>USD-<VND>VND". A negative USD amount gives a
            ' second minus sign, as in "-5USD-100VND".
            fCongnoKH = stringValue.ToString + "USD-" + stringValungvn.ToString + "VND"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "Công nợ hãng tàu"
    ''' <summary>
    ''' Same steps as fCongnoKH. Here the charges use the freight column of the same dgdFreight
    ''' rows, and the payments come from dgdCongNohangTau's loaitiente, dathanhtoan and sotien
    ''' columns. Results go to txtsotienNoHT and txtsotienTraHT.
    ''' </summary>
    Public Function fCongnoHT() As String
        Try
            Dim i As Integer
            Dim strControl As String = ""
            Dim dsData As New DataSet()
            Dim dsCR As New DataSet
            Dim dslymo As New DataSet()
            Dim dsgoicuoc As New DataSet()
            'Khoi tao gia tri cua tong USd va VND
            Dim stringValue As Double = 0
            Dim stringValungvn As Double = 0
            Dim stringValue1 As Double = 0
            Dim stringValungvn1 As Double = 0
            ' Doan code toinh toan cac cong no hang tau
            For i = 0 To dgdFreight.Rows.Count - 1
                If UCase(dgdFreight.Item("unit", i).Value) = "USD" Then
                    ' Reads freight, not freightsale, so one freight row adds to both balances
                    ' with its two different amounts.
                    stringValue = stringValue + dgdFreight.Item("freight", i).Value
                End If
            Next
            For i = 0 To dgdFreight.Rows.Count - 1
                If UCase(dgdFreight.Item("unit", i).Value) = "VND" Then
                    stringValungvn = stringValungvn + dgdFreight.Item("freight", i).Value
                End If
            Next


            For i = 0 To dgdCongNohangTau.Rows.Count - 1
                ' Paid rows are picked by dathanhtoan equal to 1, as in the other functions.
                If UCase(dgdCongNohangTau.Item("loaitiente", i).Value) = "USD" And dgdCongNohangTau.Item("dathanhtoan", i).Value = 1 Then
                    stringValue1 = stringValue1 + dgdCongNohangTau.Item("sotien", i).Value
                End If
            Next
            For i = 0 To dgdCongNohangTau.Rows.Count - 1
                If UCase(dgdCongNohangTau.Item("loaitiente", i).Value) = "VND" And dgdCongNohangTau.Item("dathanhtoan", i).Value = 1 Then
                    stringValungvn1 = stringValungvn1 + dgdCongNohangTau.Item("sotien", i).Value
                End If
            Next


            ' A remainder of zero means the payments marked as paid match the charges in that
            ' currency.
            stringValungvn = stringValungvn - stringValungvn1
            stringValue = stringValue - stringValue1
            txtsotienNoHT.Text = "VND (" & FormatString(stringValungvn) & ")"
            txtsotienTraHT.Text = "USD (" & FormatString(stringValue) & ")"
            ' Same string shape as fCongnoKH. On an exception the function returns Nothing after
            ' the message box.
            fCongnoHT = stringValue.ToString + "USD-" + stringValungvn.ToString + "VND"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "Hàm tính công nợ handling"
    ''' <summary>
    ''' Charges are the price column of dgdhandling, grouped by its currency column. Payments are
    ''' the handlingsotien rows of dgCongnoHandling whose handlingdathanhtoan is 1. Results go to
    ''' txtCongnohandlingVND and txtCongnohandlingUSD.
    ''' </summary>
    Public Function fCongnoHandling() As String
        Try
            Dim i As Integer
            Dim strControl As String = ""
            Dim dslymo As New DataSet()
            Dim dsgoicuoc As New DataSet()
            'Khoi tao gia tri cua tong USd va VND
            Dim stringValue As Double = 0
            Dim stringValungvn As Double = 0
            Dim stringValue1 As Double = 0
            Dim stringValungvn1 As Double = 0
            ' Doan code toinh toan cac cong no handling
            For i = 0 To dgdhandling.Rows.Count - 1
                If UCase(dgdhandling.Item("currency", i).Value) = "USD" Then
                    stringValue = stringValue + dgdhandling.Item("price", i).Value
                End If
            Next
            For i = 0 To dgdhandling.Rows.Count - 1
                If UCase(dgdhandling.Item("currency", i).Value) = "VND" Then
                    stringValungvn = stringValungvn + dgdhandling.Item("price", i).Value
                End If
            Next
            ' Payment rows in currencies other than USD or VND are never subtracted.
            For i = 0 To dgCongnoHandling.Rows.Count - 1
                If UCase(dgCongnoHandling.Item("handlingloaitiente", i).Value) = "USD" And dgCongnoHandling.Item("handlingdathanhtoan", i).Value = 1 Then
                    stringValue1 = stringValue1 + dgCongnoHandling.Item("handlingsotien", i).Value
                End If
            Next
            For i = 0 To dgCongnoHandling.Rows.Count - 1
                If UCase(dgCongnoHandling.Item("handlingloaitiente", i).Value) = "VND" And dgCongnoHandling.Item("handlingdathanhtoan", i).Value = 1 Then
                    stringValungvn1 = stringValungvn1 + dgCongnoHandling.Item("handlingsotien", i).Value
                End If
            Next
            stringValungvn = stringValungvn - stringValungvn1
            stringValue = stringValue - stringValue1
            txtCongnohandlingVND.Text = "VND (" & FormatString(stringValungvn) & ")"
            txtCongnohandlingUSD.Text = "USD (" & FormatString(stringValue) & ")"
            ' Returns the unformatted remainders, USD first and then VND.
            fCongnoHandling = stringValue.ToString + "USD-" + stringValungvn.ToString + "VND"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region
#Region "Hàm tính công nợ commission"
    ''' <summary>
    ''' Charges are the pricecs column of dgdViewCS by currencycs. Payments are the cssotien rows of
    ''' dgdCongnoCS whose csdathanhtoan is 1. Results go to txtCongnoCSVND and txtCongnoCSUSD.
    ''' </summary>
    Public Function fCongnoCS() As String
        Try
            Dim i As Integer
            Dim strControl As String = ""
            Dim dslymo As New DataSet()
            Dim dsgoicuoc As New DataSet()
            'Khoi tao gia tri cua tong USd va VND
            Dim stringValue As Double = 0
            Dim stringValungvn As Double = 0
            Dim stringValue1 As Double = 0
            Dim stringValungvn1 As Double = 0
            ' Doan code toinh toan cac cong no commission
            For i = 0 To dgdViewCS.Rows.Count - 1
                If UCase(dgdViewCS.Item("currencycs", i).Value) = "USD" Then
                    stringValue = stringValue + dgdViewCS.Item("pricecs", i).Value
                End If
            Next
            For i = 0 To dgdViewCS.Rows.Count - 1
                If UCase(dgdViewCS.Item("currencycs", i).Value) = "VND" Then
                    stringValungvn = stringValungvn + dgdViewCS.Item("pricecs", i).Value
                End If
            Next
            For i = 0 To dgdCongnoCS.Rows.Count - 1
                ' As in the other functions, an unpaid row (flag not 1) still owes its full
                ' amount, because it is left out of the paid total.
                If UCase(dgdCongnoCS.Item("csloaitiente", i).Value) = "USD" And dgdCongnoCS.Item("csdathanhtoan", i).Value = 1 Then
                    stringValue1 = stringValue1 + dgdCongnoCS.Item("cssotien", i).Value
                End If
            Next
            For i = 0 To dgdCongnoCS.Rows.Count - 1
                If UCase(dgdCongnoCS.Item("csloaitiente", i).Value) = "VND" And dgdCongnoCS.Item("csdathanhtoan", i).Value = 1 Then
                    stringValungvn1 = stringValungvn1 + dgdCongnoCS.Item("cssotien", i).Value
                End If
            Next
            ' For example, charges of VND 500000 and a paid row of VND 200000 leave VND 300000.
            stringValungvn = stringValungvn - stringValungvn1
            stringValue = stringValue - stringValue1
            txtCongnoCSVND.Text = "VND (" & FormatString(stringValungvn) & ")"
            txtCongnoCSUSD.Text = "USD (" & FormatString(stringValue) & ")"
            ' Same "<USD>USD-<VND>VND" shape as the other three functions.
            fCongnoCS = stringValue.ToString + "USD-" + stringValungvn.ToString + "VND"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region


End Class

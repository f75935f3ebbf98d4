' Fills the receipt-number text box when either of two check boxes changes, taking the phieuthu
' row with the largest stt as the previous receipt. Each handler splits that receipt's sophieuthu
' on hyphens to get its sequence and its two-digit month. If the month from
' uniqueidentifier.Getdate() differs, the sequence restarts at 1; otherwise it goes up by one. The
' new number has the form prefix-sequence-DDMMYY. Both handlers read the same row whatever its
' prefix, so they continue one shared sequence, and each also stores the previous stt and sequence
' in the form fields solonnhat and sott.
Partial Public Class frmPhieuthu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every CheckedChanged, so both checking and unchecking rebuild the number.
    ''' </summary>
    Private Sub CHKVCGBN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHKVCGBN.CheckedChanged
        Try
            Dim Stt As Integer
            Stt = 0
            Dim manh As String()
            Dim ds As New DataSet
            ' Picks the single row whose stt equals the table maximum, which is the latest
            ' receipt.
            Dim q As String = "select * from phieuTHU where stt=(select max(stt) from phieuthu) "
            ds = ReadDataSet(q)
            Dim thangNay As String = ""
            If ds.Tables(0).Rows.Count > 0 Then
                solonnhat = ds.Tables(0).Rows(0).Item("stt").ToString
                Dim line As String = ds.Tables(0).Rows(0).Item("sophieuthu").ToString
                manh = line.Split(New Char() {"-"c})
                ' The sequence part stays a string here and is converted with CInt only when the
                ' month matches.
                sott = manh(1)
                ' Takes characters 2 and 3 of the DDMMYY part, e.g. "150324" gives "03". If the
                ' number has fewer than three parts or a short third part, the exception is
                ' swallowed by the outer Catch and the text box keeps its old value.
                Dim thangCuoi As String = manh(2).Substring(2, 2)
                Dim dt As DateTime = CDate(uniqueidentifier.Getdate())
                Dim ngay As Date = dt.Date
                ' Converting the Integer month gives no leading zero (March becomes "3"), so the
                ' chain below pads it to match the two-digit thangCuoi.
                Dim thang As String = ngay.Month
                Try
                    Dim chuoiThang As String = UCase(thang)
                    If chuoiThang = "1" Then
                        thangNay = "01"
                    ElseIf chuoiThang = "2" Then
                        thangNay = "02"
                    ElseIf chuoiThang = "3" Then
                        thangNay = "03"
                    ElseIf chuoiThang = "4" Then
                        thangNay = "04"
                    ElseIf chuoiThang = "5" Then
                        thangNay = "05"
                    ElseIf chuoiThang = "6" Then
                        thangNay = "06"
                    ElseIf chuoiThang = "7" Then
                        thangNay = "07"
                    ElseIf chuoiThang = "8" Then
                        thangNay = "08"
                    ElseIf chuoiThang = "9" Then
                        thangNay = "09"
                    ElseIf chuoiThang = "10" Then
                        thangNay = "10"
                    ElseIf chuoiThang = "11" Then
                        thangNay = "11"
                    ElseIf chuoiThang = "12" Then
                        thangNay = "12"
                    End If
                    Try
                        ' Only the month is compared, not the year, so the sequence restarts
                        ' whenever the month changes.
                        If thangNay <> thangCuoi Then
                            Stt = 1
                        Else
                            ' If sott is not numeric, CInt throws, the inner Catch leaves Stt at
                            ' 0, and the number is still built with 0.
                            Stt = CInt(sott) + 1
                        End If
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                End Try
            Else
                ' With no earlier receipt, the sequence starts at 1 and the month is padded
                ' directly with the "00" format.
                Stt = 1
                thangNay = CDate(uniqueidentifier.Getdate()).Month.ToString("00")
            End If
            ' The day is padded by IIf and the year loses its first two digits. For example, after
            ' "VCGBC-7-150324", on 20 March 2024 this gives "VCGBC-8-200324", and on 1 April 2024
            ' it gives "VCGBC-1-010424".
            txtSophieuthu.Text = "VCGBC-" + Stt.ToString + "-" + IIf(CDate(uniqueidentifier.Getdate()).Day < 10, "0" + CDate(uniqueidentifier.Getdate()).Day.ToString, CDate(uniqueidentifier.Getdate()).Day.ToString) + thangNay + (CDate(uniqueidentifier.Getdate()).Year).ToString.Remove(0, 2)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as the handler above, but with the "MRGBC-" prefix.
    ''' </summary>
    Private Sub CHKMTGBN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHKMTGBN.CheckedChanged
        Try
            Dim Stt As Integer
            Stt = 0
            Dim manh As String()
            Dim ds As New DataSet
            Dim q As String = "select * from phieuTHU where stt=(select max(stt) from phieuthu) "
            ds = ReadDataSet(q)
            Dim thangNay As String = ""
            If ds.Tables(0).Rows.Count > 0 Then
                solonnhat = ds.Tables(0).Rows(0).Item("stt").ToString
                Dim line As String = ds.Tables(0).Rows(0).Item("sophieuthu").ToString
                manh = line.Split(New Char() {"-"c})
                sott = manh(1)
                Dim thangCuoi As String = manh(2).Substring(2, 2)
                Dim dt As DateTime = CDate(uniqueidentifier.Getdate())
                Dim ngay As Date = dt.Date
                Dim thang As String = ngay.Month
                Try
                    Dim chuoiThang As String = UCase(thang)
                    If chuoiThang = "1" Then
                        thangNay = "01"
                    ElseIf chuoiThang = "2" Then
                        thangNay = "02"
                    ElseIf chuoiThang = "3" Then
                        thangNay = "03"
                    ElseIf chuoiThang = "4" Then
                        thangNay = "04"
                    ElseIf chuoiThang = "5" Then
                        thangNay = "05"
                    ElseIf chuoiThang = "6" Then
                        thangNay = "06"
                    ElseIf chuoiThang = "7" Then
                        thangNay = "07"
                    ElseIf chuoiThang = "8" Then
                        thangNay = "08"
                    ElseIf chuoiThang = "9" Then
                        thangNay = "09"
                    ElseIf chuoiThang = "10" Then
                        thangNay = "10"
                    ElseIf chuoiThang = "11" Then
                        thangNay = "11"
                    ElseIf chuoiThang = "12" Then
                        thangNay = "12"
                    End If
                    Try
                        If thangNay <> thangCuoi Then
                            Stt = 1
                        Else
                            Stt = CInt(sott) + 1
                        End If
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                End Try
            Else
                Stt = 1
                thangNay = CDate(uniqueidentifier.Getdate()).Month.ToString("00")
            End If
            ' Builds the same DDMMYY suffix as the other handler, so both kinds of number can be
            ' parsed by either handler.
            txtSophieuthu.Text = "MRGBC-" + Stt.ToString + "-" + IIf(CDate(uniqueidentifier.Getdate()).Day < 10, "0" + CDate(uniqueidentifier.Getdate()).Day.ToString, CDate(uniqueidentifier.Getdate()).Day.ToString) + thangNay + (CDate(uniqueidentifier.Getdate()).Year).ToString.Remove(0, 2)
        Catch ex As Exception
        End Try
    End Sub

End Class

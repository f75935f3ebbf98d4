' Checks a debit customer's credit when it is picked in cbocusdebit and warns when it is over its
' debt limit or has overdue shipments. The amount from tienCongno is compared with the customer's
' Remarks_Customer value first, and a breach stops the handler. Only after that are unpaid Debit
' freight rows checked against ETA plus the customer's hancongno days.
Imports System.Data.SqlClient
Imports System.Data.DataTableReader
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum
Partial Public Class frmQuotationInbound
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Any error ends the handler with an error message.
    ''' </summary>
    Private Sub cbocusdebit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocusdebit.SelectedIndexChanged
        Try

            ' check so tien

            Dim tienno As Double = 0
            tienno = tienCongno(FindValueID(cbocusdebit, cbocusdebit.Text), "A") ' check công nợ

            Dim strsql As String
            strsql = "select * from customer where customer_id = '" + Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") + "'"
            ds = ReadDataSet(strsql)
            If ds.tables(0).rows.count > 0 Then
                Try
                    ' If Remarks_Customer is empty or not numeric, CDbl throws and the empty Catch
                    ' skips the limit check. Equality counts as a breach: 5000 owed against a 5000
                    ' limit warns.
                    If tienno >= CDbl(ds.Tables(0).Rows(0)("Remarks_Customer").Tostring) Then
                        DisplayMessage(True, "Hạn công nợ đã vượt quá.! (" + tienno.Tostring + ")", "", vbExclamation)
                        Exit Sub
                    End If
                Catch ex As Exception
                End Try
            End If

            Dim dsds As New DataSet
            Dim songay As Integer
            Dim ngay As String
            ngay = " select * from customer where customer_id= '" + Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") + "'"
            dsds = ReadDataSet(ngay)
            Try
                ' A missing customer row or a non-integer hancongno gives 0 grace days.
                songay = CInt(dsds.Tables(0).Rows(0)("hancongno").Tostring)
            Catch ex As Exception
                songay = 0
            End Try

            Dim ctucongno As String = ""
            Dim dscn As New DataSet
            Dim congno As String
            congno = " select * from INboundfreight left join INbound on INbound.blib_id =INboundfreight.INboundid where debitcredit='Debit' and customerid='" + Replace(FindValueID(cbocusdebit, cbocusdebit.Text), "'", "''") + "'"
            dscn = ReadDataSet(congno)
            If dscn.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dscn.tables(0).rows.count - 1
                    ' Compared as text, so a null or empty paycheck is not treated as unpaid.
                    If dscn.Tables(0).Rows(i)("paycheck").Tostring = "False" Then
                        Try
                            ' ETA 1 March with 30 days is flagged from 31 March on. A row whose
                            ' ETA is bad is silently skipped.
                            If CDate(Getdate()) >= CDate(dscn.Tables(0).Rows(i)("ETA").Tostring).AddDays(songay) Then
                                ctucongno += dscn.Tables(0).Rows(i)("ref").Tostring + "; "
                            End If
                        Catch ex As Exception
                        End Try

                    End If
                Next
            End If


            ' The refs end with "; ", and the list is shown only once the limit check has passed.
            If ctucongno <> "" Then
                DisplayMessage(True, "Vượt quá ngày công nợ, với các lô hàng : " + ctucongno, "", vbExclamation)
            End If

        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", vbExclamation)
        End Try
    End Sub

End Class

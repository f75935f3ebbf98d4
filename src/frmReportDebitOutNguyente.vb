Option Strict Off
Option Explicit On
' Giấy báo nợ nguyên tệ (Services Client > Debit, "Nguyên tệ" ticked, Button10 of frmOutbound): the
' Debit lines (visa_debitcredit) of the service client gServiceClientID for the client
' gServiceClientCusID, dated within frmOutbound's From/To, in their original currency, printed
' through ReportDebitnguyente.rpt like frmReportDebitOut; Save to SOA keeps the total in soa.
Public Class frmReportDebitOutNguyente
    ''' <summary>When 1, the report uses the global margins gTopM, gBottomM, gLeftM and gRightM; so it does once Format > Page Format > Margins has set any of them.</summary>
    Public flag As Integer
    ''' <summary>Values carried from the last report build to the SOA save.</summary>
    Private sochungtu, ngay, customerid, CUR As String
    Private amountdebit, amountcredit, total As Double

    Private Sub SetText(ByVal rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal name As String, ByVal text As String)
        Dim o As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects(name)
        o.Text = text
    End Sub

    Public Sub PrintRpt()
        Try
            sochungtu = ""
            ngay = Getdate().Date.ToShortDateString
            customerid = gServiceClientCusID
            CUR = ""
            amountdebit = 0
            amountcredit = 0
            total = 0
            Dim cryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim ReportName As String = "ReportDebitnguyente"
            Dim full_path As String = System.Windows.Forms.Application.StartupPath & "\" & ReportName & ".rpt"
            If Not System.IO.File.Exists(full_path) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & full_path)
                Exit Sub
            End If
            cryRpt.Load(full_path)
            SetText(cryRpt, "txtngay", "Date :  " & ngay)

            ' The job: its ref, debit note number and service.
            Dim tbJob As DataTable = ReadParams("SELECT visa_serviceclient.ref, visa_serviceclient.debitno, visa_serviceclient.ngaybooking, visa_serviceclient.ngaythuchien, visa_service.ServiceName " & _
                "FROM visa_serviceclient LEFT JOIN visa_service ON visa_serviceclient.serviceid = visa_service.serviceid WHERE visa_serviceclient.ServiceClientID = @p0", gServiceClientID)
            If tbJob.Rows.Count > 0 Then
                sochungtu = tbJob.Rows(0)("debitno").ToString
                SetText(cryRpt, "REF", tbJob.Rows(0)("ref").ToString)
                SetText(cryRpt, "txtrefno", sochungtu)
                SetText(cryRpt, "txtphi", tbJob.Rows(0)("ServiceName").ToString & "  " & tbJob.Rows(0)("ngaybooking").ToString & " - " & tbJob.Rows(0)("ngaythuchien").ToString)
            End If

            Dim tbCus As DataTable = ReadParams("SELECT company, addressTiengviet FROM customer WHERE customer_id = @p0", If(customerid = "", Guid.Empty.ToString, customerid))
            If tbCus.Rows.Count > 0 Then
                SetText(cryRpt, "Consignee_1", tbCus.Rows(0)("company").ToString)
                SetText(cryRpt, "txtcus", tbCus.Rows(0)("company").ToString & vbCr & tbCus.Rows(0)("addressTiengviet").ToString)
            End If

            ' Debit lines in their own currency: one numbered set of objects per line.
            Dim strSql As String = "SELECT visa_debitcredit.*, visa_charges.tenphi FROM visa_debitcredit LEFT JOIN visa_charges ON visa_debitcredit.chargesid = visa_charges.chargesid " & _
                "WHERE visa_debitcredit.ServiceClientID = @p0 AND visa_debitcredit.debitcredit = 'Debit' "
            If customerid <> "" Then strSql = strSql & "AND visa_debitcredit.clientid = @p1 "
            Dim tb As DataTable = ReadParams(strSql & "ORDER BY pax, ngayphatsinhphi, note", gServiceClientID, customerid)
            Dim lineNo As Integer = 1
            Dim totalVnd As Double = 0, manyCur As Boolean = False
            For i As Integer = 0 To tb.Rows.Count - 1
                Dim r As DataRow = tb.Rows(i)
                If IsDate(r("ngayphatsinhphi").ToString) Then
                    Dim d As Date = CDate(r("ngayphatsinhphi").ToString).Date
                    If d < frmOutbound.dtpfromdebit.Value.Date Or d > frmOutbound.dtptoDebit.Value.Date Then Continue For
                End If
                SetText(cryRpt, "txtitem" & lineNo, lineNo.ToString & "/" & r("tenphi").ToString & " " & r("pax").ToString & " " & r("note").ToString)
                SetText(cryRpt, "txtcur" & lineNo, r("currency").ToString)
                SetText(cryRpt, "txtquantity" & lineNo, FormatNumber(Val(r("quantity").ToString), 2))
                SetText(cryRpt, "txtUnitprice" & lineNo, FormatNumber(Val(r("unitprice").ToString), 2))
                SetText(cryRpt, "txtprice" & lineNo, FormatNumber(Val(r("pricetruocthue").ToString), 2))
                SetText(cryRpt, "txttigia" & lineNo, FormatNumber(Val(r("tigia").ToString), 0))
                SetText(cryRpt, "txtvat" & lineNo, r("taxprice").ToString)
                SetText(cryRpt, "txtpricevnd" & lineNo, FormatNumber(Val(r("price").ToString), 0))
                ' As in frmReportDebitNguyente, the total is in the currency of the lines, or in
                ' VND from their VND amounts when they are in more than one currency.
                If lineNo > 1 And CUR <> r("currency").ToString Then manyCur = True
                CUR = r("currency").ToString
                total = total + Val(r("pricetruocthue").ToString)
                totalVnd = totalVnd + Val(r("price").ToString)
                lineNo += 1
            Next
            If manyCur Then
                total = totalVnd
                CUR = "VND"
            End If
            amountdebit = total
            SetText(cryRpt, "totalUSDVND", "Total   " & CUR & "  " & FormatNumber(total, 2))
            SetText(cryRpt, "txtDUETO", "TOTAL AMOUNT DUE :  " & CUR & " " & FormatNumber(total, 2))
            If total > 0 Then SetText(cryRpt, "txtsayVND", ENumberToWord(total, CUR))

            ' Bank account text chosen in cbotk.
            SetText(cryRpt, "txttaikhoan", getOptionValue("debit", "debit", "debit", cbotk.Text, "C"))

            If flag = 1 Or gTopM <> 0 Or gBottomM <> 0 Or gLeftM <> 0 Or gRightM <> 0 Then
                Dim objPageMargins As Object = cryRpt.PrintOptions.PageMargins
                objPageMargins.topMargin = gTopM
                objPageMargins.bottomMargin = gBottomM
                objPageMargins.leftMargin = gLeftM
                objPageMargins.rightMargin = gRightM
                cryRpt.PrintOptions.ApplyPageMargins(objPageMargins)
            End If
            If frmMain.mnuReportOrientationPortrait.Checked = True Then
                cryRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            Else
                cryRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End If
            CrystalReportViewer1.ReportSource = cryRpt
            cryRpt.Refresh()
            CrystalReportViewer1.Refresh()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub frmReportDebitOutNguyente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbotk.Items.AddRange(New Object() {"Account 1", "Account 2", "Account 3"})
        PrintRpt()
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub

    ''' <summary>Keeps the debit total of the last build in soa (one row per document number and client).</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If customerid = "" Then Exit Sub
            Dim soaid As Object = ScalarParams("SELECT soaid FROM soa WHERE sochungtu = @p0 AND customerid = @p1", sochungtu, customerid)
            If soaid Is Nothing OrElse IsDBNull(soaid) Then
                ExecParams("INSERT INTO soa (soaid, customerid, ngay, sochungtu, amountdebit, amountcredit, chiho, total, cur, iol) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, '0', @p6, @p7, 'O')", _
                           NewId(), customerid, ngay, sochungtu, amountdebit, amountcredit, total, CUR)
            Else
                ExecParams("UPDATE soa SET ngay = @p1, amountdebit = @p2, amountcredit = @p3, chiho = '0', total = @p4, cur = @p5, iol = 'O' WHERE soaid = @p0", _
                           soaid, ngay, amountdebit, amountcredit, total, CUR)
            End If
            DisplayMessage(True, "Complete.!(SOA)")
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub
End Class

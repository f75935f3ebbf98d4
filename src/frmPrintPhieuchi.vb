''' <summary>
''' Builds a printable report for one phieuchi record, chosen by the global gPhieuchiID, and shows
''' it in CrystalReportViewer1 when the form loads. The load handler reads the record and its linked
''' customer through ReadDataSet, loads ReportPhieuchi.rpt from the application's startup folder,
''' and writes each value into named text objects of the report layout. Many values are written more
''' than once, because the layout holds extra copies of its fields under names ending in 1 or _. The
''' company name and address come from getOptionValue and the preparer comes from strUserName, so
''' those globals must be set before the form opens. If any step throws, the error is shown through
''' DisplayMessage and the report document is closed and disposed.
''' </summary>
Public Class frmPrintPhieuchi
    ''' <summary>
    ''' Each lookup below lets an exception reach the Catch at the end. That happens if an object
    ''' name is missing from the layout or if a date or amount cannot be parsed. Nothing is shown in
    ''' that case.
    ''' </summary>
    Private Sub frmPrintVAT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try
            Dim txtAddress, txtdiachikhachhang1, txtdonvi As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim ds, ds1 As New DataSet
            ' Single quotes in the ID are doubled so the ID stays inside the SQL string literal.
            ' Only records with continued=1 match. Every value below is read from row 0 of the
            ' sorted result, so if several rows share the ID, the lowest sophieuchi is printed.
            Dim sql As String = " select * from phieuchi  where phieuchiid= '" & Replace(CStr(gPhieuchiID), "'", "''") & "' and continued=1 order by sophieuchi "
            ds = ReadDataSet(sql)
            ' When no row matches, the empty Else branch runs and the form opens with an empty
            ' viewer and no message.
            If ds.Tables(0).Rows.Count > 0 Then
                Dim reportName As String = "ReportPhieuchi".ToString()
                Dim Reportfullname As String = Application.StartupPath & "\" & reportName & ".rpt"

                ' Lay duong dan report
                If Not System.IO.File.Exists(Reportfullname) Then
                    ' A missing .rpt file is reported with its full path, and the handler stops
                    ' before any field is filled.
                    DisplayMessage(True, "Không có file Report:" & vbCrLf & Reportfullname, "", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                rpt.Load(Reportfullname)

                ' The left join keeps the phieuchi row even when no customer is linked. In that
                ' case the customer columns come back as DBNull, and ToString turns them into
                ' empty text. This query does not apply the continued=1 filter.
                Dim sql1 As String = "select englishname,taxcode,address,sotaikhoan from phieuchi left join customer on phieuchi.customer_id=customer.customer_id where phieuchiid= '" & Replace(CStr(gPhieuchiID), "'", "''") & "'"
                ds1 = ReadDataSet(sql1)
                ' If this query returns no rows, the customer fields keep the text they were given
                ' in the report design.
                If ds1.Tables(0).Rows.Count > 0 Then
                    Dim txttenkhachhang As CrystalDecisions.CrystalReports.Engine.TextObject
                    txttenkhachhang = rpt.ReportDefinition.ReportObjects("txttenkhachhang")
                    txttenkhachhang.Text = ds1.Tables(0).Rows(0).Item("englishname").ToString()

                    ' txtAddress is reused later for the company address. Here it points at the
                    ' customer address object.
                    txtAddress = rpt.ReportDefinition.ReportObjects("txtdiachikhachhang")
                    txtAddress.Text = ds1.Tables(0).Rows(0).Item("address").ToString()

                    Dim txtmasothue As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtmasothue = rpt.ReportDefinition.ReportObjects("txtmasothue")
                    txtmasothue.Text = ds1.Tables(0).Rows(0).Item("taxcode").ToString()

                    Dim txttenkhachhang1 As CrystalDecisions.CrystalReports.Engine.TextObject
                    txttenkhachhang1 = rpt.ReportDefinition.ReportObjects("txttenkhachhang1")
                    txttenkhachhang1.Text = ds1.Tables(0).Rows(0).Item("englishname").ToString()

                    txtdiachikhachhang1 = rpt.ReportDefinition.ReportObjects("txtdiachikhachhang1")
                    txtdiachikhachhang1.Text = ds1.Tables(0).Rows(0).Item("address").ToString()

                End If

                Dim txthinhthucthanhtoan As CrystalDecisions.CrystalReports.Engine.TextObject
                txthinhthucthanhtoan = rpt.ReportDefinition.ReportObjects("txthinhthucthanhtoan")
                ' pttt fills three objects. This one gets the bare value. The two below append the
                ' bank in parentheses, so pttt "X" with bank "Y" gives "X(Y)".
                txthinhthucthanhtoan.Text = ds.Tables(0).Rows(0).Item("pttt").ToString()

                ' Declared As Object, so the Text assignment below is resolved late at run time
                ' instead of being checked against the TextObject type.
                Dim txtpttt As Object = rpt.ReportDefinition.ReportObjects("txtpttt")
                txtpttt.Text = ds.Tables(0).Rows(0).Item("pttt").ToString() & "(" & ds.Tables(0).Rows(0).Item("bank").ToString() & ")"
                Dim txtpttt1 As Object = rpt.ReportDefinition.ReportObjects("txtpttt1")
                txtpttt1.Text = ds.Tables(0).Rows(0).Item("pttt").ToString() & "(" & ds.Tables(0).Rows(0).Item("bank").ToString() & ")"
                ' An empty billno leaves both bill objects as designed. Otherwise each gets the "
                ' Bill No. : " prefix.
                If ds.Tables(0).Rows(0).Item("billno").ToString() = "" Then
                Else
                    Dim txtbill As Object = rpt.ReportDefinition.ReportObjects("txtbill")
                    txtbill.Text = " Bill No. : " & ds.Tables(0).Rows(0).Item("billno").ToString()
                    Dim txtbill1 As Object = rpt.ReportDefinition.ReportObjects("txtbill1")
                    txtbill1.Text = " Bill No. : " & ds.Tables(0).Rows(0).Item("billno").ToString()
                End If

                Dim txtngay As CrystalDecisions.CrystalReports.Engine.TextObject
                txtngay = rpt.ReportDefinition.ReportObjects("txtngay")
                ' The midnight time suffix is removed before CDate parses the text under the
                ' current culture. Day, month and year then go into separate objects, and the next
                ' two lines repeat the parse for month and year.
                txtngay.Text = CDate(ds.Tables(0).Rows(0).Item("ngay").ToString.Replace("12:00:00 AM", "")).Day.ToString()
                Dim txtthang As Object = rpt.ReportDefinition.ReportObjects("txtthang")
                txtthang.Text = CDate(ds.Tables(0).Rows(0).Item("ngay").ToString.Replace("12:00:00 AM", "")).Month.ToString()
                Dim txtnam As Object = rpt.ReportDefinition.ReportObjects("txtnam")
                txtnam.Text = CDate(ds.Tables(0).Rows(0).Item("ngay").ToString.Replace("12:00:00 AM", "")).Year.ToString()

                Dim txtngay1 As CrystalDecisions.CrystalReports.Engine.TextObject
                txtngay1 = rpt.ReportDefinition.ReportObjects("txtngay1")
                txtngay1.Text = CDate(ds.Tables(0).Rows(0).Item("ngay").ToString.Replace("12:00:00 AM", "")).Day.ToString()
                Dim txtthang1 As Object = rpt.ReportDefinition.ReportObjects("txtthang1")
                txtthang1.Text = CDate(ds.Tables(0).Rows(0).Item("ngay").ToString.Replace("12:00:00 AM", "")).Month.ToString()
                Dim txtnam1 As Object = rpt.ReportDefinition.ReportObjects("txtnam1")
                txtnam1.Text = CDate(ds.Tables(0).Rows(0).Item("ngay").ToString.Replace("12:00:00 AM", "")).Year.ToString()

                txtdonvi = rpt.ReportDefinition.ReportObjects("txtdonvi")
                ' The company name and address come from getOptionValue, not from the record.
                ' txtAddress now points at the company address object.
                txtdonvi.Text = getOptionValue("companyname", "ALL", "All", "Name", "C")
                txtAddress = rpt.ReportDefinition.ReportObjects("txtdiachi")
                txtAddress.Text = getOptionValue("companyaddress", "ALL", "All", "address", "C")

                Dim txtsophieuchi As CrystalDecisions.CrystalReports.Engine.TextObject
                txtsophieuchi = rpt.ReportDefinition.ReportObjects("txtsophieuchi")
                txtsophieuchi.Text = ds.Tables(0).Rows(0).Item("sophieuchi").ToString()

                Dim txtsotien As CrystalDecisions.CrystalReports.Engine.TextObject
                txtsotien = rpt.ReportDefinition.ReportObjects("txtsotien")
                ' The amount is rounded to whole units and grouped, then the currency code is
                ' appended. For example, sotien 1500000 with currency "USD" gives "1,500,000 USD"
                ' in a culture that groups with commas. An empty or non-numeric sotien makes CDbl
                ' throw.
                txtsotien.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("sotien").ToString()), 0) & " " & ds.Tables(0).Rows(0).Item("currency").ToString()

                Dim txtsophieuchi1 As CrystalDecisions.CrystalReports.Engine.TextObject
                txtsophieuchi1 = rpt.ReportDefinition.ReportObjects("txtsophieuchi1")
                txtsophieuchi1.Text = ds.Tables(0).Rows(0).Item("sophieuchi").ToString()

                Dim txtsotien1 As CrystalDecisions.CrystalReports.Engine.TextObject
                txtsotien1 = rpt.ReportDefinition.ReportObjects("txtsotien1")
                txtsotien1.Text = FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("sotien").ToString()), 0) & " " & ds.Tables(0).Rows(0).Item("currency").ToString()

                Dim txtnoidung As CrystalDecisions.CrystalReports.Engine.TextObject
                txtnoidung = rpt.ReportDefinition.ReportObjects("txtnoidung")
                txtnoidung.Text = ds.Tables(0).Rows(0).Item("noidung").ToString()

                Dim txttkno As CrystalDecisions.CrystalReports.Engine.TextObject
                txttkno = rpt.ReportDefinition.ReportObjects("txttkno")
                txttkno.Text = ds.Tables(0).Rows(0).Item("tkno").ToString()
                'txttkco
                Dim txttkco As CrystalDecisions.CrystalReports.Engine.TextObject
                txttkco = rpt.ReportDefinition.ReportObjects("txttkco")
                txttkco.Text = ds.Tables(0).Rows(0).Item("tkco").ToString()


                'txtchungtu
                Dim txtchungtu As CrystalDecisions.CrystalReports.Engine.TextObject
                txtchungtu = rpt.ReportDefinition.ReportObjects("txtchungtu")
                txtchungtu.Text = ds.Tables(0).Rows(0).Item("chungtu").ToString()

                Dim txtnoidung1 As CrystalDecisions.CrystalReports.Engine.TextObject
                txtnoidung1 = rpt.ReportDefinition.ReportObjects("txtnoidung1")
                txtnoidung1.Text = ds.Tables(0).Rows(0).Item("noidung").ToString()

                Dim txttkno1 As CrystalDecisions.CrystalReports.Engine.TextObject
                txttkno1 = rpt.ReportDefinition.ReportObjects("txttkno1")
                txttkno1.Text = ds.Tables(0).Rows(0).Item("tkno").ToString()
                'txttkco
                Dim txttkco1 As CrystalDecisions.CrystalReports.Engine.TextObject
                txttkco1 = rpt.ReportDefinition.ReportObjects("txttkco1")
                txttkco1.Text = ds.Tables(0).Rows(0).Item("tkco").ToString()


                'txtchungtu
                Dim txtchungtu1 As CrystalDecisions.CrystalReports.Engine.TextObject
                txtchungtu1 = rpt.ReportDefinition.ReportObjects("txtchungtu1")
                txtchungtu1.Text = ds.Tables(0).Rows(0).Item("chungtu").ToString()

                Dim txttienbangchu As CrystalDecisions.CrystalReports.Engine.TextObject
                txttienbangchu = rpt.ReportDefinition.ReportObjects("txttienbangchu")
                ' The amount is formatted as a rounded whole number, then turned back into a
                ' Double with CDbl, so VNumberToWord receives a value with no fractional part. For
                ' example, 1234.6 becomes "1,235" and then 1235. The same expression fills all
                ' four amount-in-words objects.
                txttienbangchu.Text = VNumberToWord(CDbl(FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("sotien").ToString()), 0)), ds.Tables(0).Rows(0).Item("currency").ToString())
                Dim txttienbangchu_ As Object = rpt.ReportDefinition.ReportObjects("txttienbangchu_")
                txttienbangchu_.Text = VNumberToWord(CDbl(FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("sotien").ToString()), 0)), ds.Tables(0).Rows(0).Item("currency").ToString())
                Dim txttienbangchu1_ As Object = rpt.ReportDefinition.ReportObjects("txttienbangchu1_")
                txttienbangchu1_.Text = VNumberToWord(CDbl(FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("sotien").ToString()), 0)), ds.Tables(0).Rows(0).Item("currency").ToString())

                Dim txtnguoilap As CrystalDecisions.CrystalReports.Engine.TextObject
                txtnguoilap = rpt.ReportDefinition.ReportObjects("txtnguoilap")
                ' Both preparer objects show the logged-in user held in strUserName, not a column
                ' of the record.
                txtnguoilap.Text = strUserName
                Dim txtnguoilap1 As CrystalDecisions.CrystalReports.Engine.TextObject
                txtnguoilap1 = rpt.ReportDefinition.ReportObjects("txtnguoilap1")
                txtnguoilap1.Text = strUserName

                'txtnguoinhan 
                Dim txtnguoinhan As Object = rpt.ReportDefinition.ReportObjects("txtnguoinhan")
                ' Both recipient objects are filled from the nguoinoptien column.
                txtnguoinhan.Text = ds.Tables(0).Rows(0).Item("nguoinoptien").ToString()
                Dim txtnguoinhan1 As Object = rpt.ReportDefinition.ReportObjects("txtnguoinhan1")
                txtnguoinhan1.Text = ds.Tables(0).Rows(0).Item("nguoinoptien").ToString()

                Dim txtngaythangnam As CrystalDecisions.CrystalReports.Engine.TextObject
                txtngaythangnam = rpt.ReportDefinition.ReportObjects("txtngaythangnam")
                ' The date is spelled out with the literal labels "Ngày", "Tháng" and "Năm" around
                ' the day, month and year. Here the full column text is parsed directly, without
                ' removing the time.
                txtngaythangnam.Text = "Ngày " & CDate(ds.Tables(0).Rows(0).Item("ngay").ToString()).Day.ToString() & " Tháng " & CDate(ds.Tables(0).Rows(0).Item("ngay").ToString()).Month.ToString() & " Năm " & CDate(ds.Tables(0).Rows(0).Item("ngay").ToString()).Year.ToString()

                Dim txttienbangchu1 As CrystalDecisions.CrystalReports.Engine.TextObject
                txttienbangchu1 = rpt.ReportDefinition.ReportObjects("txttienbangchu1")
                txttienbangchu1.Text = VNumberToWord(CDbl(FormatNumber(CDbl(ds.Tables(0).Rows(0).Item("sotien").ToString()), 0)), ds.Tables(0).Rows(0).Item("currency").ToString())
                Dim txtngaythangnam1 As CrystalDecisions.CrystalReports.Engine.TextObject
                txtngaythangnam1 = rpt.ReportDefinition.ReportObjects("txtngaythangnam1")
                txtngaythangnam1.Text = "Ngày " & CDate(ds.Tables(0).Rows(0).Item("ngay").ToString()).Day.ToString() & " Tháng " & CDate(ds.Tables(0).Rows(0).Item("ngay").ToString()).Month.ToString() & " Năm " & CDate(ds.Tables(0).Rows(0).Item("ngay").ToString()).Year.ToString()

                ' The paper size is set to A4 on the document before it is handed to the viewer.
                rpt.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                Me.CrystalReportViewer1.Refresh()
                ' The viewer now holds rpt as its source. On success rpt is not disposed in this
                ' method, so it stays alive for as long as the viewer refers to it.
                Me.CrystalReportViewer1.ReportSource = rpt
                rpt.Refresh()
                Me.CrystalReportViewer1.Show()
            Else

            End If

        Catch ex As Exception
            ' Shows the message, then closes and disposes the half-filled document. The viewer is
            ' never given a source, so it stays empty.
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
            rpt.Close()
            rpt.Dispose()
        End Try
    End Sub

    Private Sub frmPrintPhieuchi_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Runs after the form has closed and passes the viewer together with Nothing to
        ' ShowReport.
        ShowReport(CrystalReportViewer1, Nothing)
    End Sub

    ''' <summary>
    ''' This handler is also attached to MyBase.Load but has no body, so all loading work happens in
    ''' frmPrintVAT_Load.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
End Class

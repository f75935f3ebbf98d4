' Builds a printable Crystal Reports view of one phieuthu record when the form loads. It reads the
' record chosen by the shared gPhieuthuID and its customer, loads ReportPhieuthu.rpt from the
' application folder, and writes the values into named text objects in the layout. Most fields are
' written twice, to a plain name and a "1"-suffixed twin, so both copies on the layout show the
' same data. The signature line comes from the shared strUserName rather than from the database.
' When the form closes, the viewer is handed back to ShowReport with Nothing.
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmPrintPhieuthu

    ''' <summary>
    ''' Runs when the form loads and does all the work: two queries, a file check, filling every
    ''' text object, then binding to CrystalReportViewer1. Any failure partway leaves later objects
    ''' with the layout's own text.
    ''' </summary>
    Private Sub frmPrintVAT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim crReportPhieuthu As ReportDocument

            'Create a new report document.
            crReportPhieuthu = New ReportDocument

            Dim dsPhieuThuReport, dsCustomer As DataSet


            dsPhieuThuReport = New DataSet
            dsCustomer = New DataSet


            Dim sSQL As String

            '-- Lay thong tin phieu thu
            sSQL = " select * from phieuthu " & _
               " where phieuthuid= '" & Replace(gPhieuthuID, "'", "''") & "' and continued=1 order by sophieuthu "

            dsPhieuThuReport = ReadDataSet(sSQL)

            ' With no matching row the sub exits silently through the Else branch, so the viewer
            ' is never given a report.
            If dsPhieuThuReport.Tables(0).Rows.Count > 0 Then
                Dim rptName As String
                rptName = "ReportPhieuthu"

                ' The layout is expected beside the executable; for a startup folder of C:\App the
                ' path is C:\App\ReportPhieuthu.rpt.
                Dim rptPath As String = Application.StartupPath & "\" & rptName & ".rpt"

                ' Checking before Load lets a missing layout produce a readable message with the
                ' full path, instead of an exception from the engine.
                If IO.File.Exists(rptPath) = False Then
                    DisplayMessage(True, "Không có file Report:" + vbCrLf + rptPath, , MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                crReportPhieuthu.Load(rptPath)

                Dim sSQLBuyer As String
                ' A left join keeps the phieuthu row even with no matching customer; englishname
                ' and address then come back as DBNull, and ToString turns them into empty
                ' strings. taxcode is selected but not used here.
                sSQLBuyer = "select englishname,taxcode,address from phieuthu left join customer on phieuthu.customer_id=customer.customer_id where phieuthuid= '" & Replace(gPhieuthuID, "'", "''") & "'"
                dsCustomer = ReadDataSet(sSQLBuyer)

                ' If this query returns nothing, the four customer text objects keep whatever text
                ' the layout holds.
                If dsCustomer.Tables(0).Rows.Count > 0 Then

                    Dim txttenkhachhang As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txttenkhachhang")
                    txttenkhachhang.Text = dsCustomer.Tables(0).Rows(0)("englishname").ToString()
                    Dim txtdiachikhachhang As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtdiachikhachhang")
                    txtdiachikhachhang.Text = dsCustomer.Tables(0).Rows(0)("address").ToString()

                    Dim txttenkhachhang1 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txttenkhachhang1")
                    txttenkhachhang1.Text = dsCustomer.Tables(0).Rows(0)("englishname").ToString()
                    Dim txtdiachikhachhang1 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtdiachikhachhang1")
                    txtdiachikhachhang1.Text = dsCustomer.Tables(0).Rows(0)("address").ToString()

                End If

                Dim txtpttt = crReportPhieuthu.ReportDefinition.ReportObjects("txtpttt")
                ' Payment text is pttt followed by bank in parentheses, so a row with pttt "X" and
                ' an empty bank prints "X()".
                txtpttt.Text = dsPhieuThuReport.Tables(0).Rows(0)("pttt").ToString() & "(" & dsPhieuThuReport.Tables(0).Rows(0)("bank").ToString() & ")"
                Dim txtpttt1 = crReportPhieuthu.ReportDefinition.ReportObjects("txtpttt1")
                txtpttt1.Text = dsPhieuThuReport.Tables(0).Rows(0)("pttt").ToString() & "(" & dsPhieuThuReport.Tables(0).Rows(0)("bank").ToString() & ")"

                ' An empty billno leaves txtbill and txtbill1 with their layout text; otherwise
                ' both get the " Bill No. : " prefix.
                If dsPhieuThuReport.Tables(0).Rows(0)("billno").ToString() = "" Then
                Else
                    Dim txtbill = crReportPhieuthu.ReportDefinition.ReportObjects("txtbill")
                    txtbill.Text = " Bill No. : " & dsPhieuThuReport.Tables(0).Rows(0)("billno").ToString()
                    Dim txtbill1 = crReportPhieuthu.ReportDefinition.ReportObjects("txtbill1")
                    txtbill1.Text = " Bill No. : " & dsPhieuThuReport.Tables(0).Rows(0)("billno").ToString()
                End If


                Dim txtngay As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtngay")
                ' The midnight time text is stripped before CDate parses the rest with the current
                ' culture. The day, month and year then go to three separate objects. The date is
                ' parsed again for each field rather than kept in a variable.
                txtngay.Text = CDate(dsPhieuThuReport.Tables(0).Rows(0)("ngay").ToString().Replace("12:00:00 AM", "")).Day.ToString()
                Dim txtthang = crReportPhieuthu.ReportDefinition.ReportObjects("txtthang")
                txtthang.Text = CDate(dsPhieuThuReport.Tables(0).Rows(0)("ngay").ToString().Replace("12:00:00 AM", "")).Month.ToString()
                Dim txtnam = crReportPhieuthu.ReportDefinition.ReportObjects("txtnam")
                txtnam.Text = CDate(dsPhieuThuReport.Tables(0).Rows(0)("ngay").ToString().Replace("12:00:00 AM", "")).Year.ToString()

                Dim txtngay1 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtngay1")
                txtngay1.Text = CDate(dsPhieuThuReport.Tables(0).Rows(0)("ngay").ToString().Replace("12:00:00 AM", "")).Day.ToString()
                Dim txtthang1 = crReportPhieuthu.ReportDefinition.ReportObjects("txtthang1")
                txtthang1.Text = CDate(dsPhieuThuReport.Tables(0).Rows(0)("ngay").ToString().Replace("12:00:00 AM", "")).Month.ToString()
                Dim txtnam1 = crReportPhieuthu.ReportDefinition.ReportObjects("txtnam1")
                txtnam1.Text = CDate(dsPhieuThuReport.Tables(0).Rows(0)("ngay").ToString().Replace("12:00:00 AM", "")).Year.ToString()


                Dim txtdonvi As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtdonvi")
                ' Company name and address come from getOptionValue, not from the phieuthu row.
                txtdonvi.Text = getOptionValue("companyname", "ALL", "All", "Name", "C")
                Dim txtdiachi As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtdiachi")
                txtdiachi.Text = getOptionValue("companyaddress", "ALL", "All", "address", "C")

                Dim txtsophieuthu2 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtsophieuthu")
                txtsophieuthu2.Text = dsPhieuThuReport.Tables(0).Rows(0)("sophieuthu").ToString()
                Dim txtsotien As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtsotien")
                ' FormatNumber with 0 digits rounds to a whole number with group separators, so
                ' 1234567.6 becomes "1,234,568" under a comma-grouping culture. A space and the
                ' currency column are then appended.
                txtsotien.Text = FormatNumber(CDbl(dsPhieuThuReport.Tables(0).Rows(0)("sotien").ToString()), 0) & " " & dsPhieuThuReport.Tables(0).Rows(0)("currency").ToString()

                Dim txtsophieuthu3 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtsophieuthu1")
                txtsophieuthu3.Text = dsPhieuThuReport.Tables(0).Rows(0)("sophieuthu").ToString()
                Dim txtsotien1 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtsotien1")
                txtsotien1.Text = FormatNumber(CDbl(dsPhieuThuReport.Tables(0).Rows(0)("sotien").ToString()), 0) & " " & dsPhieuThuReport.Tables(0).Rows(0)("currency").ToString

                Dim txtnoidung As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtnoidung")
                txtnoidung.Text = dsPhieuThuReport.Tables(0).Rows(0)("noidung").ToString()
                Dim txttkno2 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txttkno")
                txttkno2.Text = dsPhieuThuReport.Tables(0).Rows(0)("tkno").ToString()
                Dim txttkco2 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txttkco")
                txttkco2.Text = dsPhieuThuReport.Tables(0).Rows(0)("tkco").ToString()
                Dim txtchungtu2 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtchungtu")
                txtchungtu2.Text = dsPhieuThuReport.Tables(0).Rows(0)("chungtu").ToString()

                Dim txtnoidung1 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtnoidung1")
                txtnoidung1.Text = dsPhieuThuReport.Tables(0).Rows(0)("noidung").ToString()
                Dim txttkno3 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txttkno1")
                txttkno3.Text = dsPhieuThuReport.Tables(0).Rows(0)("tkno").ToString()
                Dim txttkco3 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txttkco1")
                txttkco3.Text = dsPhieuThuReport.Tables(0).Rows(0)("tkco").ToString()
                Dim txtchungtu3 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtchungtu1")
                txtchungtu3.Text = dsPhieuThuReport.Tables(0).Rows(0)("chungtu").ToString()

                Dim txttienbangchu As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txttienbangchu")
                ' VNumberToWord receives the rounded, grouped string, not the raw amount, plus the
                ' currency code. Some calls pass sotien through CDbl first and some pass the
                ' string straight to FormatNumber; both reach it as a numeric value.
                txttienbangchu.Text = VNumberToWord(FormatNumber(dsPhieuThuReport.Tables(0).Rows(0)("sotien").ToString(), 0), dsPhieuThuReport.Tables(0).Rows(0)("currency").ToString)
                Dim txttienbangchu2 = crReportPhieuthu.ReportDefinition.ReportObjects("txttienbangchu_")
                txttienbangchu2.Text = VNumberToWord(FormatNumber(CDbl(dsPhieuThuReport.Tables(0).Rows(0)("sotien").ToString()), 0), dsPhieuThuReport.Tables(0).Rows(0)("currency").ToString)

                Dim txttienbangchu3 = crReportPhieuthu.ReportDefinition.ReportObjects("txttienbangchu1_")
                txttienbangchu3.Text = VNumberToWord(FormatNumber(CDbl(dsPhieuThuReport.Tables(0).Rows(0)("sotien").ToString()), 0), dsPhieuThuReport.Tables(0).Rows(0)("currency").ToString)

                Dim txtnguoinop = crReportPhieuthu.ReportDefinition.ReportObjects("txtnguoinop")
                ' Both copies print the nguoinoptien column unchanged.
                txtnguoinop.Text = dsPhieuThuReport.Tables(0).Rows(0)("nguoinoptien").ToString()
                Dim txtnguoinop1 = crReportPhieuthu.ReportDefinition.ReportObjects("txtnguoinop1")
                txtnguoinop1.Text = dsPhieuThuReport.Tables(0).Rows(0)("nguoinoptien").ToString()

                Dim txtnguoilap As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtnguoilap")
                ' Both copies get strUserName, the shared session value, whatever user created the
                ' stored record.
                txtnguoilap.Text = strUserName
                Dim txtnguoilap1 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtnguoilap1")
                txtnguoilap1.Text = strUserName

                '---In cai ngay
                Dim txtngaythangnam As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtngaythangnam")
                ' Unlike the earlier date fields, CDate here parses the full date-time text. The
                ' result reads "Ngày d Tháng m Năm yyyy".
                txtngaythangnam.Text = "Ngày " & CDate(dsPhieuThuReport.Tables(0).Rows(0)("ngay").ToString()).Day.ToString() & " Tháng " & CDate(dsPhieuThuReport.Tables(0).Rows(0)("ngay").ToString()).Month.ToString() & " Năm " & CDate(dsPhieuThuReport.Tables(0).Rows(0)("ngay").ToString()).Year.ToString()
                Dim txttienbangchu4 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txttienbangchu1")
                txttienbangchu4.Text = VNumberToWord(FormatNumber(dsPhieuThuReport.Tables(0).Rows(0)("sotien").ToString(), 0), dsPhieuThuReport.Tables(0).Rows(0)("currency").ToString)
                Dim txtngaythangnam1 As CrystalDecisions.CrystalReports.Engine.TextObject = crReportPhieuthu.ReportDefinition.ReportObjects("txtngaythangnam1")
                txtngaythangnam1.Text = "Ngày " & CDate(dsPhieuThuReport.Tables(0).Rows(0)("ngay").ToString()).Day.ToString() & " Tháng " & CDate(dsPhieuThuReport.Tables(0).Rows(0)("ngay").ToString()).Month.ToString() & " Năm " & CDate(dsPhieuThuReport.Tables(0).Rows(0)("ngay").ToString()).Year.ToString()

                '---Dua ra book
                crReportPhieuthu.PrintOptions.PaperSize = CrystalDecisions.[Shared].PaperSize.PaperA4
                With CrystalReportViewer1
                    ' This Refresh runs before ReportSource is assigned. The document Refresh
                    ' after binding is what makes the viewer render with the text values set
                    ' above.
                    .Refresh()
                    .ReportSource = crReportPhieuthu
                End With
                crReportPhieuthu.Refresh()
                CrystalReportViewer1.Show()

            Else

                Exit Sub
            End If


        Catch ex As Exception
            ' Any error lands here: a bad date string, a non-numeric sotien, a missing column, or
            ' a text object name absent from the layout. It is shown as a message, and the form
            ' stays open.
            DisplayMessage(True, ex.Message, , MsgBoxStyle.Exclamation)
        End Try
    End Sub


    Private Sub frmPrintPhieuthu_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Passes the viewer to ShowReport with Nothing when the form closes.
        ShowReport(CrystalReportViewer1, Nothing)
    End Sub

    ''' <summary>
    ''' This handler is also attached to the form's Load event, but its body is empty, so it adds
    ''' nothing to loading.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class

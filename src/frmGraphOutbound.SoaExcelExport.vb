' The form fills the main window below its menu and toolbar, and builds a statement-of-account
' workbook in Excel from the summary grid. The statement click runs SOA, which opens a template
' next to the program and fills customer header cells from a customer query. It then writes
' summary grid rows from row 11 on, totals the debit and credit columns, adds a balance line and
' an aging bucket for the date span, and saves a timestamped copy in the user's documents folder.
' Checking the from-to box disables the customer combo.
Partial Public Class frmGraphOutbound
    Inherits System.Windows.Forms.Form

#Region "Load"
   Private Sub frmCantruCongnoNhapXuat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      QueryAgency()
        ' The top edge sits below the main menu and toolbar plus 18 pixels, and the height takes
        ' the rest of the main window less 10. For example, a menu of 24 and a toolbar of 25 give
        ' a top of 67, and a main height of 700 then gives a form height of 623.
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8
        Me.BackColor = gMaunen
        TabPage5.BackColor = gMauFra
        TabPage11.BackColor = gMauFra
        TabPage1.BackColor = gMauFra
    End Sub
#End Region
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
#Region "SOA"
   ''' <summary>
   ''' Every exit goes through Finally, which quits Excel. That includes the early exits and the
   ''' normal path after SaveAs, so the visible workbook closes once the copy is saved.
   ''' </summary>
   Sub SOA()
      Dim exApp As Excel.Application
      Try
         Dim ArrTitle() = New String(25) {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
         exApp = New Excel.Application
         exApp.Visible = True
         Dim dts As DataSet
         dts = New DataSet
         Dim exBooks As Excel.Workbooks
         Dim exBook As Excel._Workbook
         Dim Sheets As Excel.Sheets
         Dim Sheet As Excel._Worksheet
         exBooks = exApp.Workbooks
         Dim path As String
         path = Option_Renamed.StartupPath & "\SOA.xls"
         ' If the template is missing, Open throws, and the Catch below reports it.
         exBook = exBooks.Open(path)
         Sheets = exBook.Worksheets
         Sheet = CType(Sheets(1), Excel._Worksheet)
         If Sheet Is Nothing Then
            exApp.Quit()
            Exit Sub
         End If
         Dim ipatch, i, j, k, m, n As Integer
         Dim ten1, diachi, tencongty, fax, tel, taxcode As String
         Dim ds1 As DataSet

         ' m is the next detail row to write and starts at 11. Because z is RowCount - 1 and the
         ' loop stops at z - 1, the last grid row is never written. For example, 5 grid rows give
         ' i = 0..3, sheet rows 11..14, and m ends at 15.
         n = 9
         m = 11
         Dim l As Integer = m
         Dim z As Integer = dgdGrid_Sum.RowCount - 1
         Dim q As Integer = 0

         Dim tt As String = ""
         Dim tongipatch As Double

         Dim grandthanhtiencredit, grandthanhtiendebit, grandsum1dien, grandtienthuecredit, grandtienthuedebit, grandsum1VND As Double
         Dim tencty, tongagencyname, sql2 As String
         Dim magency As String = ""

         Dim ds As DataSet
         ds = New DataSet
         ' With no customer chosen, nothing is written and Finally still quits Excel.
         If cboagencyname.Text = "" Then
            DisplayMessage(True, "Xin chọn Khách hàng để xuất SOA. !", "", 48)
            Exit Sub
         End If
         ' The customer id comes from the combo's text, and single quotes are doubled before it
         ' goes into the SQL. If no row is found, the header fields stay Nothing, so the header
         ' cells get only their labels.
         sql2 = " select * from customer where customer_id='" & CStr(FindValueID(cboagencyname, cboagencyname.Text)).Replace("'", "''") & "'"
         ds = ReadDataSet(sql2)
         If ds.Tables(0).Rows.Count > 0 Then
            tencongty = ds.Tables(0).Rows(0)!company.ToString
            diachi = ds.Tables(0).Rows(0)!address.ToString
            tel = ds.Tables(0).Rows(0)!tel.ToString
            fax = ds.Tables(0).Rows(0)!fax.ToString
            taxcode = ds.Tables(0).Rows(0)!taxcode.ToString
         End If

         Sheet.Range("b4").Value2 = tencongty
         Sheet.Range("b5").Value2 = "Add :" & diachi
         Sheet.Range("b6").Value2 = "Tel: " & tel & " Fax: " & fax
         Sheet.Range("b7").Value2 = "Taxcode :" & taxcode
         Sheet.Range("h4").Value2 = Getdate.ToString.Replace("12:00:00 AM", "")
         ' The span is in whole days. From 1 March to 31 March gives 30.
         Sheet.Range("h6").Value2 = dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate
         Sheet.Range("h7").Value2 = dtpFrom.Value.Date.ToString.Replace("12:00:00 AM", "") & "     " & dtpto.Value.Date.ToString.Replace("12:00:00 AM", "")

         For i = 0 To z - 1

            Sheet.Range("a" & m).Value2 = i + 1
            Sheet.Range("d" & m).Value2 = dgdGrid_Sum.Item("THANHTIENDEBIT", i).Value
            Sheet.Range("e" & m).Value2 = dgdGrid_Sum.Item("tienthuedebit", i).Value
            Sheet.Range("f" & m).Value2 = dgdGrid_Sum.Item("tongtiendebit", i).Value

            Sheet.Range("g" & m).Value2 = dgdGrid_Sum.Item("thanhtiencredit", i).Value
            Sheet.Range("h" & m).Value2 = dgdGrid_Sum.Item("tienthuecredit", i).Value
            Sheet.Range("i" & m).Value2 = dgdGrid_Sum.Item("tongtiencredit", i).Value

            ' CDbl throws on a DBNull or non-numeric cell, which aborts the export into the Catch.
            grandthanhtiendebit = grandthanhtiendebit + CDbl(dgdGrid_Sum.Item("THANHTIENDEBIT", i).Value)
            grandtienthuedebit = grandtienthuedebit + CDbl(dgdGrid_Sum.Item("tienthuedebit", i).Value)
            grandsum1VND = grandsum1VND + CDbl(dgdGrid_Sum.Item("tongtiendebit", i).Value)


            grandthanhtiencredit = grandthanhtiencredit + CDbl(dgdGrid_Sum.Item("THANHTIENcredit", i).Value)
            grandtienthuecredit = grandtienthuecredit + CDbl(dgdGrid_Sum.Item("tienthuecredit", i).Value)
            grandsum1dien = grandsum1dien + CDbl(dgdGrid_Sum.Item("tongtiencredit", i).Value)

            m = m + 1
         Next i
         Dim dp As Double = 0
         Dim dtdue As Double = 0
         Dim dukien As Double = 0
         Dim totaldue As Double = 0
         tongagencyname = getOptionValue("companyname", "ALL", "All", "Name", "C")
         ' The balance is total debit minus total credit, written three rows below the last detail
         ' row. For example, debit 1,500,000 and credit 400,000 give dp = 1,100,000, which is due
         ' to the company name from the options. A zero or negative dp is shown as due to the
         ' customer, as an absolute value.
         dp = grandsum1VND - grandsum1dien
         If dp > 0 Then
            Sheet.Range("c" & m + 3).Value2 = "Due to " & tongagencyname & " : VND " & FormatNumber(dp.ToString, 2)
         Else
            Sheet.Range("c" & m + 3).Value2 = "Due to : " & tencongty & " : VND " & FormatNumber(Math.Abs(dp).ToString, 2)
         End If

         Sheet.Range("c" & m + 5).Value2 = "Từ 1-30"
         Sheet.Range("d" & m + 5).Value2 = "Từ 31-60"
         Sheet.Range("e" & m + 5).Value2 = "Từ 61-90"
         Sheet.Range("f" & m + 5).Value2 = "Over 90 days"
         ' Only one of the four buckets on row m + 6 can take the span: 1–30 in C, 31–60 in D,
         ' 61–90 in E, over 90 in F. A span of 45 lands in D, and a span of 0 or less writes
         ' nothing.
         If dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate > 0 And dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate < 31 Then
            Sheet.Range("c" & m + 6).Value2 = dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate
         End If
         If dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate > 30 And dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate < 61 Then
            Sheet.Range("d" & m + 6).Value2 = dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate
         End If
         If dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate > 60 And dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate < 91 Then
            Sheet.Range("e" & m + 6).Value2 = dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate
         End If
         If dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate > 90 Then
            Sheet.Range("f" & m + 6).Value2 = dtpto.Value.Date.ToOADate - dtpFrom.Value.Date.ToOADate
         End If
         ' The file name carries the current date and time down to the millisecond.
         path = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\SOA " & Now.ToString("yyyyMMdd HHmmssfff") & ".xls"
         ' The copy is saved as a shared workbook, and the millisecond timestamp keeps repeated
         ' exports from overwriting each other.
         exBook.SaveAs(path, AccessMode:=Excel.XlSaveAsAccessMode.xlShared)

      Catch ex As Exception
         ' The first box asks the user to close any running Excel and try again, and the second
         ' shows the error text.
         MsgBox("Không xuất được file excel" & vbCrLf & _
                     " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")
         MsgBox(Err.Description)
      Finally
         If exApp IsNot Nothing Then exApp.Quit()
      End Try

   End Sub
   Private Sub cmdstatement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdstatement.Click
      Try
         ' SOA handles its own exceptions, so this Catch sees only what escapes SOA's Catch or
         ' Finally.
         SOA()
      Catch ex As Exception
         MsgBox(msgErr(Me, ex.Message, ""))
      End Try
   End Sub
#End Region
   Private Sub cmdOKNgay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
   End Sub
   Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFromTo.CheckedChanged
        ' While the from-to box is checked, no customer can be picked, and SOA then stops at its
        ' empty-customer check if the combo text is blank.
        If chkFromTo.Checked = True Then
            cboagencyname.Enabled = False
        Else
            cboagencyname.Enabled = True
        End If
    End Sub
   Private Sub dgdCreditGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCreditGrid_outbound.CellContentClick

    End Sub
    Private Sub dgddebitGrid_outbound_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgddebitGrid_outbound.CellContentClick

    End Sub
    Private Sub txtsum1VND_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtsum1USD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttongNguyenteOutDebit.TextChanged

    End Sub

    Private Sub TabPage11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage11.Click

    End Sub
End Class

' Lets the user pick a shipment reference, lists the tracked documents stored against it, and
' exports that list into an Excel handover template. querycombo (run on load) and Button1 build a
' query for distinct refs from Outbound, inbound or logistics, depending on which radio button is
' checked, and pass it to loadDataToObject together with cboref. Sale users are limited to their
' own sale code, and every user only sees rows with Continued=1. Button4 looks up the chosen ref
' and appends the joined tracking rows to DataGridView1. Button3 reads that grid back by column
' name and writes it into the workbook. The radio buttons, cboref, DataGridView1 and the globals
' gDepartment and gSaleCode are the state these handlers share.
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop.Excel
Imports System.Environment

Public Class frmBienbangiaochungtu

    ''' <summary>
    ''' Resets the screen: unlike querycombo, this also empties the grid before the ref list is
    ''' rebuilt with the same three queries.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim strCode As String
            Dim sCode As String
            Dim wh As String
            ' Button4 only ever appends rows, so this is the one place the document list starts
            ' over.
            DataGridView1.Rows.Clear()
            cboref.Items.Clear()
            strCode = "ref"
            wh = "ref"
            ' Each radio button is tested with its own If, so every checked button runs its query
            ' against the same cboref.
            If RadioButton1.Checked = True Then
                ' UCase makes the department test case-insensitive, so "Sale" and "sale" both
                ' match. Doubling single quotes keeps a code such as O'B inside the SQL literal as
                ' O''B.
                If UCase(gDepartment) = "SALE" Then
                    ' ref is selected twice and passed as both strCode and wh, so loadDataToObject
                    ' gets the same column for both of those arguments.
                    sCode = "Select distinct ref,ref From Outbound where salecode='" & Replace(gSaleCode, "'", "''") & "' and Continued=1 "

                Else
                    sCode = "Select distinct ref,ref From Outbound where Continued=1 "
                End If
                loadDataToObject(cboref, sCode, strCode, wh)
            End If
            If RadioButton2.Checked = True Then
                If UCase(gDepartment) = "SALE" Then
                    sCode = "Select distinct ref,ref From inbound where salecode='" & Replace(gSaleCode, "'", "''") & "' and Continued=1 "

                Else
                    sCode = "Select distinct ref,ref From inbound where Continued=1 "
                End If
                loadDataToObject(cboref, sCode, strCode, wh)
            End If
            If RadioButton3.Checked = True Then
                If UCase(gDepartment) = "SALE" Then
                    sCode = "Select distinct ref,ref From logistics where salecode='" & Replace(gSaleCode, "'", "''") & "' and Continued=1 "

                Else
                    sCode = "Select distinct ref,ref From logistics where Continued=1 "
                End If
                loadDataToObject(cboref, sCode, strCode, wh)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Declared outside the Try so the Finally block can still reach the Excel instance after
        ' an error.
        Dim appExcel As Excel.Application = Nothing
        Try
            Dim arrChar() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}

            appExcel = New Excel.Application
            appExcel.Visible = True '<--For Debug
            Dim dsU As DataSet
            Dim row As Integer
            dsU = New DataSet
            Dim wb As Workbooks = appExcel.Workbooks
            ' The template must sit beside the executable; the workbook opened from it is saved
            ' under a new name, so the template file itself is not overwritten.
            Dim xlPath = StartupPath & "\Bienbanbangiao.xls"
            Dim wBook As _Workbook = wb.Open(xlPath)
            Dim Sheets As Sheets = wBook.Worksheets
            ' Worksheets is 1-based, so Sheets(1) is the first sheet of the template.
            Dim wSheet As _Worksheet = DirectCast(Sheets(1), Excel.Worksheet)
            If wSheet Is Nothing Then
                appExcel.Quit()
                Return
            End If
            Dim j As Integer
            ' Data rows start at sheet row 9, under the header cells E5, A6 and A7. For example,
            ' grid row 0 goes to row 9 and grid row 2 goes to row 11.
            j = 9
            ' With an empty grid, neither the header fields nor any rows are filled, but the
            ' untouched template is still saved below.
            If DataGridView1.Rows.Count > 0 Then
                wSheet.Range("e5").Value2 = txtngayin.Text
                wSheet.Range("a6").Value2 = "Kính gửi : " & txtkinhgui.Text
                wSheet.Range("a7").Value2 = "Người nhận : " & txtnguoinhan.Text
                For row = 0 To DataGridView1.Rows.Count - 1

                    ' Cells are read by grid column name, so renaming any of these five columns
                    ' would make the export throw and end in the error messages.
                    wSheet.Range("a" & j).Value2 = DataGridView1.Item("ref", row).Value
                    wSheet.Range("b" & j).Value2 = DataGridView1.Item("sochungtu", row).Value
                    wSheet.Range("c" & j).Value2 = DataGridView1.Item("ngaychungtu", row).Value
                    wSheet.Range("d" & j).Value2 = DataGridView1.Item("loaichungtu", row).Value
                    wSheet.Range("e" & j).Value2 = DataGridView1.Item("bangoc", row).Value
                    j = j + 1
                Next

            End If
            Dim filename As String
            ' The name carries the date and time down to the second, so exports made at
            ' different times target different files.
            filename = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Bienbanbangiao_" & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
            ' Format 51 is Excel's Open XML workbook format, which matches the .xlsx extension
            ' given to the file name.
            wBook.SaveAs(filename, 51, , , , , XlSaveAsAccessMode.xlExclusive)
        Catch ex As Exception
            ' The first message tells the user to close any open Excel and run again; the second
            ' shows the underlying error text.
            MsgBox("Không xuất được file excel" & vbCrLf & " Tắt chương trình Excel nếu đang mở và chạy lại chừơng trình ")

            MsgBox(Err.Description)

        Finally
            ' Runs on success, on failure and on the early Return, so the Excel process started
            ' above is shut down in every case.
            If appExcel IsNot Nothing Then appExcel.Quit()
        End Try

    End Sub
    ''' <summary>
    ''' Same ref queries as Button1 but leaves the grid untouched; it only empties and reloads
    ''' cboref.
    ''' </summary>
    Overloads Sub querycombo()
        Try
            Dim strCode As String
            Dim sCode As String
            Dim wh As String
            cboref.Items.Clear()
            strCode = "ref"
            wh = "ref"
            If RadioButton1.Checked = True Then
                If UCase(gDepartment) = "SALE" Then
                    sCode = "Select distinct ref,ref From Outbound where salecode='" & Replace(gSaleCode, "'", "''") & "' and Continued=1 "

                Else
                    sCode = "Select distinct ref,ref From Outbound where Continued=1 "
                End If
                loadDataToObject(cboref, sCode, strCode, wh)
            End If
            If RadioButton2.Checked = True Then
                If UCase(gDepartment) = "SALE" Then
                    sCode = "Select distinct ref,ref From inbound where salecode='" & Replace(gSaleCode, "'", "''") & "' and Continued=1 "

                Else
                    sCode = "Select distinct ref,ref From inbound where Continued=1 "
                End If
                loadDataToObject(cboref, sCode, strCode, wh)
            End If
            If RadioButton3.Checked = True Then
                If UCase(gDepartment) = "SALE" Then
                    sCode = "Select distinct ref,ref From logistics where salecode='" & Replace(gSaleCode, "'", "''") & "' and Continued=1 "

                Else
                    sCode = "Select distinct ref,ref From logistics where Continued=1 "
                End If
                loadDataToObject(cboref, sCode, strCode, wh)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboref as soon as the form opens, using whichever radio button is checked by default;
    ''' querycombo already reports its own errors.
    ''' </summary>
    Private Sub frmBienbangiaochungtu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            querycombo()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            Dim dt As DataSet
            Dim i, j, k, mBackcolor As Integer
            Dim sCode, sSql As String

            Dim dtsJobOutbound, dtsJobInbound, dtsJoblogistics As DataSet
            Dim sSqlJobInbound, sSqlJoblogistics, sSqlJobOutbound As String
            ' Without a chosen ref there is nothing to search, so the grid is left as it is.
            If cboref.Text = "" Then Exit Sub
            dt = New DataSet

            ' Passed to Color.FromArgb as a packed ARGB integer and lowered by 100 for each added
            ' row, so consecutive rows get slightly different shades. The value starts fresh on
            ' every click.
            mBackcolor = -65281
            ' Rows are appended after whatever the grid already holds, so repeated searches pile
            ' up until Button1 clears it. Each new row is written at index j, which then advances
            ' by one.
            j = DataGridView1.RowCount - 1
            If RadioButton1.Checked Then
                ' LIKE with % on both sides matches any ref containing the typed text, so "12"
                ' also finds "A123". Every matching shipment then gets its own detail query below.
                sSql = "select * from outbound where ref like '%" & Replace(cboref.Text, "'", "''") & "%'"
                dt = ReadDataSet(sSql)
                If dt.Tables(0).Rows.Count > 0 Then

                    For i = 0 To dt.Tables(0).Rows.Count - 1
                        dtsJobOutbound = New DataSet
                        'Lấy thông tin đã được save trong theodoilohang
                        sSqlJobOutbound = _
                          " select *,theodoilohang.remarks as loaichungtu from outbound left join theodoilohang on outbound.blob_id=theodoilohang.outboundid" _
                          & " where blob_id = '" & Replace(dt.Tables(0).Rows(i).Item("blob_id").ToString, "'", "''") & "' and intheodoi=1 "
                        ' Only rows with intheodoi=1 are returned. The tracking remarks come back
                        ' aliased as loaichungtu, the name read into the grid's document-type
                        ' column.
                        dtsJobOutbound = ReadDataSet(sSqlJobOutbound)
                        If dtsJobOutbound.Tables(0).Rows.Count > 0 Then

                            For k = 0 To dtsJobOutbound.Tables(0).Rows.Count - 1

                                DataGridView1.Rows.Add(1)
                                DataGridView1.Rows(j).DefaultCellStyle.BackColor = Color.FromArgb(mBackcolor)
                                DataGridView1.Rows(j).DefaultCellStyle.ForeColor = Color.Black
                                DataGridView1.Item("REF", j).Value = dtsJobOutbound.Tables(0).Rows(k).Item("ref").ToString
                                ' The items column is what fills the grid's sochungtu column.
                                DataGridView1.Item("sochungtu", j).Value = dtsJobOutbound.Tables(0).Rows(k).Item("items").ToString
                                DataGridView1.Item("ngaychungtu", j).Value = dtsJobOutbound.Tables(0).Rows(k).Item("ngaychungtu").ToString
                                DataGridView1.Item("loaichungtu", j).Value = dtsJobOutbound.Tables(0).Rows(k).Item("loaichungtu").ToString
                                DataGridView1.Item("bangoc", j).Value = dtsJobOutbound.Tables(0).Rows(k).Item("bangoc").ToString

                                mBackcolor -= 100
                                j += 1
                            Next
                        End If
                    Next
                End If
            End If

            If RadioButton2.Checked Then
                sSql = "select * from inbound where ref like '%" & Replace(cboref.Text, "'", "''") & "%'"
                dt = ReadDataSet(sSql)
                If dt.Tables(0).Rows.Count > 0 Then
                    For i = 0 To dt.Tables(0).Rows.Count - 1
                        dtsJobInbound = New DataSet
                        ' Inbound joins on blib_id to inboundid and aliases the remarks as
                        ' loaichungtu1, the name read in the loop below.
                        sSqlJobInbound = _
                          " select *,theodoilohanginbound.remarks as loaichungtu1 " _
                          & " from inbound left join theodoilohanginbound on inbound.blib_id=theodoilohanginbound.inboundid" _
                          & " where blib_id = '" & Replace(dt.Tables(0).Rows(i).Item("blib_id").ToString, "'", "''") & "' and intheodoi=1 "
                        dtsJobInbound = ReadDataSet(sSqlJobInbound)
                        If dtsJobInbound.Tables(0).Rows.Count > 0 Then
                            For k = 0 To dtsJobInbound.Tables(0).Rows.Count - 1

                                DataGridView1.Rows.Add(1)
                                ' The remark is read into str first and then written to the
                                ' loaichungtu cell, which keeps the grid's columns the same as in
                                ' the other two branches.
                                Dim str As String = dtsJobInbound.Tables(0).Rows(k).Item("loaichungtu1").ToString
                                DataGridView1.Rows(j).DefaultCellStyle.BackColor = Color.FromArgb(mBackcolor)
                                DataGridView1.Rows(j).DefaultCellStyle.ForeColor = Color.Black
                                DataGridView1.Item("REF", j).Value = dtsJobInbound.Tables(0).Rows(k).Item("ref").ToString
                                DataGridView1.Item("sochungtu", j).Value = dtsJobInbound.Tables(0).Rows(k).Item("items").ToString
                                DataGridView1.Item("ngaychungtu", j).Value = dtsJobInbound.Tables(0).Rows(k).Item("ngaychungtu").ToString
                                DataGridView1.Item("loaichungtu", j).Value = str
                                DataGridView1.Item("bangoc", j).Value = dtsJobInbound.Tables(0).Rows(k).Item("bangoc").ToString
                                mBackcolor -= 100
                                j += 1
                            Next

                        End If
                    Next
                End If
            End If


            If RadioButton3.Checked Then
                sSql = "select * from logistics where ref like '%" & Replace(cboref.Text, "'", "''") & "%'"
                dt = ReadDataSet(sSql)
                If dt.Tables(0).Rows.Count > 0 Then
                    For i = 0 To dt.Tables(0).Rows.Count - 1
                        dtsJoblogistics = New DataSet
                        ' Logistics joins on blob_id to logisticsid, and like outbound aliases its
                        ' remarks as loaichungtu.
                        sSqlJoblogistics = _
                           " select *,theodoilohanglogistics.remarks as loaichungtu " _
                           & " from logistics left join theodoilohanglogistics on logistics.blob_id=theodoilohanglogistics.logisticsid" _
                           & " where blob_id = '" & Replace(dt.Tables(0).Rows(i).Item("blob_id").ToString, "'", "''") & "' and intheodoi=1 "
                        dtsJoblogistics = ReadDataSet(sSqlJoblogistics)
                        If dtsJoblogistics.Tables(0).Rows.Count > 0 Then

                            For k = 0 To dtsJoblogistics.Tables(0).Rows.Count - 1
                                DataGridView1.Rows.Add(1)
                                DataGridView1.Rows(j).DefaultCellStyle.BackColor = Color.FromArgb(mBackcolor)
                                DataGridView1.Rows(j).DefaultCellStyle.ForeColor = Color.Black
                                DataGridView1.Item("REF", j).Value = dtsJoblogistics.Tables(0).Rows(k).Item("ref").ToString
                                DataGridView1.Item("sochungtu", j).Value = dtsJoblogistics.Tables(0).Rows(k).Item("items").ToString
                                DataGridView1.Item("ngaychungtu", j).Value = dtsJoblogistics.Tables(0).Rows(k).Item("ngaychungtu").ToString
                                DataGridView1.Item("loaichungtu", j).Value = dtsJoblogistics.Tables(0).Rows(k).Item("loaichungtu").ToString
                                DataGridView1.Item("bangoc", j).Value = dtsJoblogistics.Tables(0).Rows(k).Item("bangoc").ToString
                                mBackcolor -= 100
                                j += 1
                            Next
                        End If

                    Next
                End If
            End If


            ' Called once, after all three branches, so it works on the complete grid, including
            ' rows from earlier searches.
            Call InsertAutoNumberToGrid(DataGridView1)
        Catch ex As Exception
            ' A failing query stops the search here; rows already added before the failure stay in
            ' the grid.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class

' Exports inbound bills of lading to Excel for one consignee and an ETA range. On load, the
' consignee combo is filled from distinct consignees of continued bills. Clicking OK runs
' SetExcelValue, which gets the matching bills from QueryBill, the widest container count from
' CountMaxContainer, and each bill's containers from QueryContainer. The results are written into
' a template workbook and saved under a new name. All three queries read the same shared filter
' state: the two date pickers and the combo text.
Imports System.Windows.Forms
Imports Microsoft.Office.Interop

Public Class frmReportDetailQuantityInbound

    ''' <summary>
    ''' Holds the template path first, then is reassigned to the output file name just before
    ''' saving.
    ''' </summary>
    Dim Path As String
    ''' <summary>
    ''' Binds the distinct consignees of continued bills, sorted by name, to cboshipper, with
    ''' consignee as both display and value; any error is only shown in a message.
    ''' </summary>
    Public Sub QueryVessel()
        On Error GoTo ErrLine
        Dim sql, ValueMember, DisplayMember As String
        ValueMember = "consignee"
        DisplayMember = "consignee"
        sql = "Select distinct consignee "
        sql = sql & " From billofladingib where continued=" & 1 & " "
        sql = sql & " "
        sql = sql & "Order By consignee"

        Dim Tb As DataTable
        Tb = New DataTable()
        ' The empty table created on the line above is discarded and replaced by ReadTable's
        ' result.
        Tb = ReadTable(sql)
        cboshipper.DisplayMember = DisplayMember
        cboshipper.ValueMember = ValueMember
        cboshipper.DataSource = Tb
        Exit Sub
ErrLine:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dtpLeavingDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cboVessel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrLine


        Exit Sub
ErrLine:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Returns Nothing when the query throws, which SetExcelValue treats as nothing to export;
    ''' typed text "ABC" matches every consignee starting with ABC, such as "ABC TRADING".
    ''' </summary>
    Public Function QueryBill() As DataTable
        QueryBill = Nothing
        Dim sql As String
        Try


            sql = "select BLib_ID,BLib_NO,"
            sql = sql & " POL,POD,DEL,DEST,descriptionofgoods "
            sql = sql & " From BillOfLadingib  "
            ' Consignee is a prefix match, and single quotes are doubled so the text stays inside
            ' the literal. ETA is read as a date and the range is sent as yyyyMMdd, which the
            ' server reads the same in any culture.
            sql = sql & " Where BillOfLadingib.Continued=1 And convert(datetime,ETA) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpTo.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and consignee like '" & cboshipper.Text.Trim.Replace("'", "''") & "%'  Order By BLib_NO "

            QueryBill = ReadTable(sql)

        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Each container row is returned as one string joined as number/ amount /weight/ meas, which
    ''' is written as-is into a single sheet cell.
    ''' </summary>
    Public Function QueryContainer(ByVal BLibID As String) As DataTable
        QueryContainer = Nothing
        Try
            Dim sql As String
            sql = "Select Container_No + '/ '+ convert(nvarchar(100),Amount) + ' /' + convert(nvarchar(100),GROSSWEIGHT) + '/ ' + convert(nvarchar(100),MEAS) as Container_No "
            sql = sql & " From (Cargoib INNER JOIN Container On Cargoib.CTN_ID=Container.CTN_ID)"
            sql = sql & " Where Cargoib.BLib_ID='" & BLibID.Replace("'", "''") & "' And Cargoib.Continued=1 "
            QueryContainer = ReadTable(sql)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Applies the same bill filters as QueryBill, counts containers per bill, and returns the
    ''' largest count; for example, counts 3, 1 and 5 sort descending so 5 is returned. It returns 0
    ''' when no bill has containers, and Nothing if the query throws.
    ''' </summary>
    Public Function CountMaxContainer() As Object
        CountMaxContainer = Nothing
        Try
            Dim sSQL As String
            sSQL = "Select Count(Container_No) as MaxContainer"
            sSQL = sSQL & " From ((Cargoib INNER JOIN Container On Cargoib.CTN_ID=Container.CTN_ID)"
            sSQL = sSQL & " INNER JOIN BillOfLadingib On Cargoib.BLib_ID=BillOfLadingib.BLib_ID)"
            sSQL = sSQL & " "
            sSQL = sSQL & " Where BillOfLadingib.Continued=1 And convert(datetime,ETA) between '" & dtpFrom.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & dtpTo.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and consignee like '" & cboshipper.Text.Trim.Replace("'", "''") & "%'   "
            sSQL = sSQL & " And Cargoib.Continued=1 "
            sSQL = sSQL & " Group By Cargoib.BLib_ID "
            sSQL = sSQL & " order By MaxContainer DESC "
            Dim Tb As DataTable
            Tb = New DataTable
            Tb = ReadTable(sSQL)
            If Tb.Rows.Count = 0 Then
                CountMaxContainer = 0
            Else
                CountMaxContainer = Tb.Rows(0).Item("MaxContainer")
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Function


    ''' <summary>
    ''' Consignees must be loaded before the user can pick one for the export filter.
    ''' </summary>
    Private Sub frmCheckLoadingList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call QueryVessel()
        Me.BackColor = gMaunen
    End Sub

    ''' <summary>
    ''' Row 1 is the header and data starts at row 2, one row per bill: column A holds the bill
    ''' number, B to E are cleared, and F to H hold POL, POD and DEST. Containers fill the columns
    ''' from Alpha(8) rightward.
    ''' </summary>
    Public Sub SetExcelValue()

        Dim bt As DataTable
        bt = QueryBill()
        If bt Is Nothing Then Exit Sub
        If bt.Rows.Count = 0 Then
            MsgBox("No data")
            Exit Sub
        End If
        ' Excel is started only after bills are confirmed, so the "No data" case never launches
        ' it.
        Dim xlx As New Excel.Application
        Try


            xlx.Visible = True

            Dim WB As Excel.Workbook
            Dim WS As Excel.Worksheet
            Dim WBS As Excel.Sheets
            Dim WBK As Excel.Workbooks
            WBK = xlx.Workbooks
            Path = StartupPath & "\CheckLoadingListIB.xls"
            WB = WBK.Open(Path)
            WBS = WB.Worksheets
            WS = WBS.Item(1)
            ' Exit Sub here still passes through Finally, so Quit is called again there.
            If WS Is Nothing Then
                xlx.Quit()
                Exit Sub
            End If
            Dim ii As Integer = 2
            ' Computed once for the whole export, so every bill puts its description in the same
            ' column.
            Dim MaxContainer As Integer = CountMaxContainer()
            For i As Integer = 0 To bt.Rows.Count - 1

                Dim blibid As String
                blibid = bt.Rows.Item(i).Item("BLib_ID").ToString
                WS.Range("A" & ii).Value2 = bt.Rows.Item(i).Item("BLib_NO").ToString
                WS.Range("B" & ii).Value2 = ""
                WS.Range("C" & ii).Value2 = ""
                WS.Range("D" & ii).Value2 = ""
                WS.Range("E" & ii).Value2 = ""
                WS.Range("F" & ii).Value2 = bt.Rows.Item(i).Item("POl").ToString
                WS.Range("G" & ii).Value2 = bt.Rows.Item(i).Item("pod").ToString
                WS.Range("H" & ii).Value2 = bt.Rows.Item(i).Item("dest").ToString
                Dim col As Integer = 8
                Dim tb As DataTable
                tb = QueryContainer(blibid)
                For j As Integer = 0 To tb.Rows.Count - 1
                    ' Header row 1 above each container column gets a running number starting at
                    ' 2.
                    WS.Range(Alpha(col + j + 1) & 1).Value2 = j + 2
                    WS.Range(Alpha(col + j) & ii).Value2 = tb.Rows.Item(j).Item("Container_No").ToString

                Next

                ' Placed past the widest bill's containers; for example, with MaxContainer 5,
                ' containers use Alpha(8) to Alpha(12) and the description goes to Alpha(15).
                WS.Range(Alpha(col + MaxContainer + 2) & 1).Value2 = "DESCRIPTTION CONTAINER"
                WS.Range(Alpha(col + MaxContainer + 2) & ii).Value2 = bt.Rows.Item(i).Item("DESCRIPTIONofgoods").ToString
                ii = ii + 1
            Next
            ' Colons and the dates' slashes are replaced because Windows file names cannot contain them.
            Path = "c:\Inbound " & (cboshipper.Text & " " & dtpFrom.Value.Date & "   " & dtpTo.Value.Date & "  " & Now.ToString.Replace(":", " ")).Replace("/", "-") & ".xls"

            ' Saved in shared access mode; Finally then quits Excel, whether or not the save
            ' succeeded.
            WB.SaveAs(Path, , , , , , Excel.XlSaveAsAccessMode.xlShared)
        Catch ex As Exception
            ' Shows a fixed message, then the error text; Finally still quits Excel after Exit
            ' Sub.
            MsgBox("Không xuất được file excel" & vbCrLf & " Tắt chương trình Excel nếu đang mở và chạy lại chương trình ")
            MsgBox(Err.Description)
            Exit Sub
        Finally
            xlx.Quit()
        End Try

    End Sub


    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Call SetExcelValue()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shortens the consignee text to its first line and at most its first two space-separated
    ''' words; for example, "ABC TRADING CO" becomes "ABC TRADING". Because the queries match by
    ''' prefix, the shortened text still finds the full names.
    ''' </summary>
    Private Sub cboshipper_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboshipper.Leave

        If cboshipper.Text = "" Then
            Exit Sub
        End If
        Dim st As String() = cboshipper.Text.Split(vbCrLf)
        Dim s1 As String() = st(0).Split(" ")
        If s1.Length >= 2 Then
            cboshipper.Text = s1(0).Trim + " " + s1(1)
        ElseIf s1.Length = 1 Then
            cboshipper.Text = s1(0).Trim
        End If
    End Sub

    Private Sub cboshipper_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboshipper.SelectedIndexChanged

    End Sub
End Class

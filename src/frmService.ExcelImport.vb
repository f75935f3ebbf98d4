' Imports shipping service routes from an Excel sheet into the service table, toggles a service's
' approval flag from the grid, and puts the form into rate-adding mode. importfrom lets the user
' pick a workbook through OpenFileDialog1, reads sheet1 with Excel automation, makes sure each
' destination port exists in the port table, and inserts a service only when no row with the same
' pol_code, pod_code and shippingline exists. The grid click handler calls Approveservice and then
' QueryPort so the grid shows the new state. The methods share form state such as FileName, ds,
' strconn, mFilter, mServiceId, mStatusRate and mRateId.
Imports DALNOREL.Module_CSCL
Imports DALNOREL.General
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Partial Public Class frmService
    Inherits System.Windows.Forms.Form

#Region "Excel with ADO Reading and Writing Excel Functions"
    '98-2003
    Sub importfrom()

        Dim cn As System.Data.OleDb.OleDbConnection
        Dim i, TDong As Integer
        Dim xls_da As System.Data.OleDb.OleDbDataAdapter
        Dim MyExcel As Excel.Application
        Dim Cmd, Cmd1 As System.Data.OleDb.OleDbCommand
        Dim k, stt As Integer
        Dim dt As DataTable
        Dim nguyen As Boolean
        Dim recSuat As ADODB.Recordset
        Dim sheet, tenexcel As String

        Dim count As String
        Dim sheets As Excel.Sheets
        Dim numtotal As Integer
        Dim strsql, Tableality As String

        Dim xlBook As Excel.Workbook
        Dim xlBooks As Excel.Workbooks
        Dim xlsheet As Excel.Worksheet

        'start here
        Dim unit As Object
        Dim pod_code, pol_code As Object
        Dim shippingline, transitport, serviceType As Object
        Dim totaletd, via1 As Object
        Dim areav1, country, reefer As Object
        Dim routingcode As Object
        Dim remarks As Object


        Try
            FileName = ""
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                FileName = OpenFileDialog1.FileName
            Else
                Exit Sub
            End If
            dt = New DataTable


            tenexcel = FileName
            sheet = "sheet1"
            Tableality = "sheet1"

            'bắt đầu check xem bao nhiêu dong

            Dim strcon As String
            strcon = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= " & tenexcel & "; Extended Properties=""Excel 8.0;HDR=no;"""



            'cách1
            MyExcel = New Excel.Application
            xlBooks = MyExcel.Workbooks
            xlBook = xlBooks.Open(tenexcel)
            sheets = xlBook.Sheets
            xlsheet = sheets.Item(Tableality)
            numtotal = xlsheet.UsedRange.Rows.Count ' Jet (OLE DB) is not on Mono: the used range's rows, as its count(*) of [sheet1$] counted them


            k = 1
            stt = 0
            recSuat = New ADODB.Recordset
            nguyen = True

            ' Row 1 is treated as a header, so the loop starts at row 2; with a used range of 5
            ' rows it reads rows 2 to 5, four records, and a header-only sheet imports nothing.
            For i = 2 To numtotal


                Dim str1 As Object
                ' Column E holds the destination port code, with quotes doubled before it goes
                ' into the LIKE pattern; the match is a substring, so several ports can match and
                ' only the first returned row is used.
                str1 = (" select port_id,port_code,port from port Where Continued=1 and port_code like '%" & Replace(CStr(xlsheet.Range("E" & i).Value), "'", "''") & "%' ")
                ds = ReadDataSet(str1)
                If ds.Tables(0).Rows.Count > 0 Then
                    ' pod_code is built as port name, a dash, then port code, so port "HAIPHONG"
                    ' with code "VNHPH" becomes "HAIPHONG-VNHPH".
                    pod_code = ds.Tables(0).Rows(0).Item("port") + "-" + ds.Tables(0).Rows(0).Item("port_code")

                Else

                    ' With no matching port, the column E value serves as both halves and is
                    ' inserted as a new port, so later rows with the same code find it.
                    pod_code = xlsheet.Range("E" & i).Value + "-" + xlsheet.Range("E" & i).Value
                    Dim recSuat2 As New ADODB.Recordset
                    Dim strsql2 As String
                    strsql2 = "Insert into  port(port_id,port_code,port) values('" + NewId() + "','" & Replace(CStr(xlsheet.Range("E" & i).Value), "'", "''") & "','" & Replace(CStr(xlsheet.Range("E" & i).Value), "'", "''") & "' ) "
                    recSuat2.Open(strsql2, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                End If
                ' Quotes are removed because pod_code is concatenated unescaped into the duplicate
                ' check below.
                pod_code = pod_code.ToString.Replace("'", "")
                shippingline = UCase(xlsheet.Range("B" & i).Value)
                serviceType = UCase(xlsheet.Range("C" & i).Value)
                pol_code = UCase(xlsheet.Range("D" & i).Value)
                transitport = UCase(xlsheet.Range("F" & i).Value + "-" + xlsheet.Range("G" & i).Value)
                via1 = UCase(xlsheet.Range("H" & i).Value)
                areav1 = UCase(xlsheet.Range("J" & i).Value)
                country = UCase(xlsheet.Range("I" & i).Value)
                ' A TRUE in column K stores 1, and anything else stores 0.
                reefer = IIf(xlsheet.Range("K" & i).Value = True, 1, 0)
                totaletd = UCase(xlsheet.Range("L" & i).Value)
                routingcode = UCase(xlsheet.Range("M" & i).Value)
                remarks = UCase(xlsheet.Range("N" & i).Value)

                ' The service count is re-read on every row so each new servicename is count plus
                ' one; with 10 rows present the next insert gets 11, then 12.
                strsql = "select  count(*) as stt  From service "
                recSuat.Open(strsql, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                stt = CInt(recSuat.Fields("stt").Value)
                recSuat.Close()
                ' An empty shipping line in column B ends the whole import at that row; rows
                ' already inserted stay, and Finally still closes Excel.
                If shippingline = "" Then Exit Sub
                ' The pol_code, pod_code and shippingline triple is the duplicate key, so rows
                ' already in the table, or repeated in the sheet, are skipped silently.
                strsql = "select  * From service " _
                 & "where pol_code='" & Replace(CStr(pol_code), "'", "''") & "' and pod_code='" & pod_code & "' and shippingline='" & Replace(CStr(shippingline), "'", "''") & "'"
                recSuat.Open(strsql, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' EOF means no service with this key exists, so a new row is added through the
                ' same recordset.
                If recSuat.EOF Then
                    With recSuat
                        .AddNew()
                        .Fields("serviceid").Value = NewId()
                        .Fields("servicename").Value = stt + 1
                        .Fields("pod_code").Value = UCase(pod_code)
                        .Fields("pol_code").Value = pol_code
                        .Fields("shippingline").Value = UCase(shippingline)
                        .Fields("type").Value = serviceType
                        .Fields("transitport").Value = UCase(transitport)
                        .Fields("totaletd").Value = totaletd
                        .Fields("type").Value = serviceType
                        .Fields("via1").Value = UCase(via1)
                        .Fields("areav1").Value = UCase(areav1)
                        .Fields("country").Value = UCase(country)
                        .Fields("reefer").Value = reefer
                        .Fields("routingcode").Value = UCase(routingcode)
                        .Fields("remarks").Value = UCase(remarks)
                        .Update()
                    End With
                End If
                ' recSuat is reused on every iteration, so it must be closed before the next Open.
                recSuat.Close()
            Next
        Catch ex As Exception
            ' Any error stops the remaining rows; rows inserted before it are kept.
            DisplayMessage(True, ex.Message, "", 48)

        Finally
            ' The workbook is closed without saving and Excel is quit whether the import
            ' succeeded, failed or exited early.
            If Not xlBook Is Nothing Then xlBook.Close(False)
            If Not MyExcel Is Nothing Then MyExcel.Quit()
        End Try
    End Sub

    Private Sub ImportFromExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportFromExcelToolStripMenuItem.Click
        ' importfrom handles its own errors, and anything else reaching here is dropped without a
        ' message.
        On Error GoTo err_Renamed
        importfrom()
        Exit Sub
err_Renamed:
    End Sub

#End Region

    Public Sub Approveservice()
        On Error GoTo Err_Renamed
        Dim Approve As Boolean
        Dim i As Integer

        i = dgdPort.CurrentRow.Index
        Dim recSuat As New ADODB.Recordset

        ' Both the row's Editable cell and the Approve right on mnupricing are required; the
        ' message language follows gLang.
        If Not dgdPort("Editable", i).Value Or Not UserRight("mnupricing", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        Else
            Dim sSql As String
            ' The service row is reopened by the grid row's Serviceid, and its stored Approve
            ' value is flipped and written back, so true becomes false and false becomes true.
            sSql = "Select * from Service where ServiceID = '" & Replace(dgdPort("Serviceid", i).Value.ToString, "'", "''") & "'"
            recSuat.Open(sSql, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Approve = Not recSuat.Fields("Approve").Value
            recSuat.Update("Approve", Approve)
            recSuat.Close()
        End If
        Exit Sub
' On any error the message is shown and the recordset is closed through CloseRecordset.
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
        CloseRecordset(recSuat)
    End Sub




    Private Sub dgdPort_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdPort.CellContentClick
        On Error GoTo Err_Renamed
        Dim i, column As Integer

        ' An empty grid has no current row to read, so the handler stops here.
        If dgdPort.RowCount = 0 Then Exit Sub
        i = dgdPort.CurrentRow.Index
        column = e.ColumnIndex

        Dim row As Integer
        row = e.RowIndex


        ' A negative column index means the click was outside a data column.
        If column < 0 Then Exit Sub
        ' Only a click in the Approve column of the current row toggles approval, and the grid is
        ' then reloaded with mFilter to show the new value.
        If dgdPort.Columns(column).Name = "Approve" And dgdPort.CurrentCellAddress.Y = i Then
            Approveservice()
            QueryPort(mFilter, 1, 0)
        End If

        Exit Sub
Err_Renamed:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub



    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        Try
            If mServiceId = "{00000000-0000-0000-0000-000000000000}" Then
                DisplayMessage(True, "Sorry, Xin kiểm tra lại Service.", "", 48)
                Exit Sub
            End If
            ' Adding is allowed only from the Normal state with the Add right; the grid is
            ' disabled and the tab shown while the new rate is edited, and reTextrate receives the
            ' Add state.
            If mStatusRate = "Normal" And UserRight("mnupricing", "Add") Then
                dgdPort.Enabled = False
                TabControl1.Visible = True
                ReFormat()
                SetMenu(False)
                mRateId = "{00000000-0000-0000-0000-000000000000}"
                mStatusRate = "Add"
                reTextrate(mStatusRate)
                Button2.Enabled = True
                empty()

            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Phải Đựơc Cầp Quyền"), "", 48)
            End If

        Catch ex As Exception
        End Try
    End Sub


End Class

' Loads the debt grids for the current bill of lading or file number, exports the selected
' booking's surcharge header and nonzero quantity columns into an Excel freight template, and
' flips the Approve flag on bookings and freight rows. The four bill-based grid loaders read the
' form fields mbillNo and mfileNo, and QueryGridKH reads mfileNo only, so those fields must be set
' before any loader is called. Search stores the chosen filter in mFilter, and the booking
' approval later reuses it to reload the grid at the same row. Each approval reads the stored flag
' from the database, writes its negation, then reloads its grid.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports ADODB
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.Office.Interop
Partial Public Class frmCongno
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the commission-sale debt grid with active rows for the current bill of lading. The
    ''' filter uses mbillNo alone; mfileNo only takes part in the emptiness check, so with mbillNo
    ''' empty and mfileNo set the query runs against bl_no = ''.
    ''' </summary>
    Public Sub QueryGridCS()
        Try

            Dim objData1 As New DataSet
            ' The grid is unbound only when both numbers are empty. VB's And evaluates both sides,
            ' which is harmless here because both are plain string comparisons.
            If mbillNo = "" And mfileNo = "" Then
                dgdCongnoCS.DataSource = Nothing
            Else

                ' Replace doubles each single quote so the value stays inside the SQL literal,
                ' e.g. AB'C is sent as 'AB''C'. continued=1 keeps only rows that are still active.
                objData1 = ReadDataSet("Select CongnoCommissionsaleID,CongnoCommissionsale.containeroutboundnotifyid,bl_no,sohoadon,sotien,loaitiente,tigia,ngay,nguoi,CongnoCommissionsale.editable,CongnoCommissionsale.approve,CongnoCommissionsale.continued,CongnoCommissionsale.updatetime,CongnoCommissionsale.userupdate,dathanhtoan,collect From CongnoCommissionsale left join  containeroutboundnotify on containeroutboundnotify.containeroutboundnotifyid=CongnoCommissionsale.containeroutboundnotifyid where CongnoCommissionsale.continued=1 and bl_no='" & Replace(mbillNo, "'", "''") & "' ")
                dgdCongnoCS.DataSource = objData1.Tables(0)
                ' Runs after binding, since setting DataSource replaces whatever rows the grid
                ' held before.
                InsertAutoNumberToGrid(dgdCongnoCS)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as QueryGridCS, reading the commission-customer debt table into dgdCongnoCC.
    ''' </summary>
    Public Sub QueryGridCc()
        Try

            Dim objData1 As New DataSet
            If mbillNo = "" And mfileNo = "" Then
                dgdCongnoCC.DataSource = Nothing
            Else

                objData1 = ReadDataSet("Select CongnoCommissionCusID,CongnoCommissionCus.containeroutboundnotifyid,bl_no,sohoadon,sotien,loaitiente,tigia,ngay,nguoi,CongnoCommissionCus.editable,CongnoCommissionCus.approve,CongnoCommissionCus.continued,CongnoCommissionCus.updatetime,CongnoCommissionCus.userupdate,dathanhtoan,collect From CongnoCommissionCus left join  containeroutboundnotify on containeroutboundnotify.containeroutboundnotifyid=CongnoCommissionCus.containeroutboundnotifyid where CongnoCommissionCus.continued=1 and bl_no='" & Replace(mbillNo, "'", "''") & "' ")
                dgdCongnoCC.DataSource = objData1.Tables(0)
                InsertAutoNumberToGrid(dgdCongnoCC)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern for handling debts, but with an inner join, so a handling row whose
    ''' containeroutboundnotifyid has no matching notify record is not shown.
    ''' </summary>
    Public Sub QueryGridHandling()
        Try

            Dim objData1 As New DataSet
            If mbillNo = "" And mfileNo = "" Then
                dgCongnoHandling.DataSource = Nothing
            Else

                objData1 = ReadDataSet("Select congnohandlingid,congnohandling.containeroutboundnotifyid,bl_no,sohoadon,sotien,loaitiente,tigia,ngay,nguoi,congnohandling.editable,congnohandling.approve,congnohandling.continued,congnohandling.updatetime,congnohandling.userupdate,dathanhtoan,collect From Congnohandling inner join  containeroutboundnotify on containeroutboundnotify.containeroutboundnotifyid=congnohandling.containeroutboundnotifyid where congnohandling.continued=1 and bl_no='" & Replace(mbillNo, "'", "''") & "' ")
                dgCongnoHandling.DataSource = objData1.Tables(0)
                InsertAutoNumberToGrid(dgCongnoHandling)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern for shipping-line debts, also with an inner join to containeroutboundnotify.
    ''' </summary>
    Public Sub QueryGridHT()
        Try

            Dim objData1 As New DataSet
            If mbillNo = "" And mfileNo = "" Then
                dgdCongNohangTau.DataSource = Nothing
            Else

                objData1 = ReadDataSet("Select congnohtid,CongnoHT.containeroutboundnotifyid,bl_no,sohoadon,sotien,loaitiente,tigia,ngay,nguoi,CongnoHT.editable,CongnoHT.approve,CongnoHT.continued,CongnoHT.updatetime,CongnoHT.userupdate,dathanhtoan,collect From CongnoHT inner join  containeroutboundnotify on containeroutboundnotify.containeroutboundnotifyid=congnoht.containeroutboundnotifyid where CongnoHT.continued=1 and bl_no='" & Replace(mbillNo, "'", "''") & "' ")
                dgdCongNohangTau.DataSource = objData1.Tables(0)
                InsertAutoNumberToGrid(dgdCongNohangTau)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other loaders, it has no emptiness check and no join. It filters CongnoKH on its
    ''' own filenokh column, so an empty mfileNo still runs the query with filenokh = ''.
    ''' </summary>
    Public Sub QueryGridKH()
        Try
            Dim objData As New DataSet
            Dim objData1 As New DataSet
            objData = ReadDataSet("Select congnokhid,containeroutboundnotifyid,bl_no,filenokh,sohoadon,sotien,loaitiente,tigia,ngay,nguoi,editable,approve,continued,updatetime,userupdate,dathanhtoan,collect From CongnoKH where continued=1 and filenokh='" & Replace(mfileNo, "'", "''") & "' ")
            dgdCongnoKhachHang.DataSource = objData.Tables(0)
            InsertAutoNumberToGrid(dgdCongnoKhachHang)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the selected booking's surcharge header into the first sheet of the template, adds
    ''' one header cell in row 13 for each quantity column whose value is not "0", and saves a
    ''' timestamped copy. Excel is left open and visible for the user.
    ''' </summary>
    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If IsNothing(dgdContianerOutboundNotify.CurrentRow) = True Then
                Return
            End If
            ' The row index is captured once. Every later grid read uses it, so the export always
            ' matches the row that was current when the menu was clicked.
            Dim i As Integer, doRowCurrent As Integer = dgdContianerOutboundNotify.CurrentRow.Index
            Dim strquery As String = ""
            Dim objData As New DataSet
            ' Port is joined three times under different aliases so that POD, OPL and FDEST each
            ' get their own port name.
            strquery = "Select BookingNo,POL, por1.Port as POD,por2.Port as OPL,por3.Port as FDEST,commondity,canvasCode,SaleCode,CusName,ServiceContract " & _
           " From (((Surcharge LEFT JOIN Port por1 ON por1.Port_ID=Surcharge.POD_ID) LEFT JOIN Port por2 ON por2.Port_ID=Surcharge.OPL_ID) LEFT JOIN Port por3 ON por3.Port_ID=Surcharge.FDEST_ID) Left JOIN Commondity ON Commondity.Commondity_ID=Surcharge.Commondity_ID " & _
           "Where ContainerOutBoundNotifyID='" & Replace(dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyID", doRowCurrent).Value.ToString, "'", "''") & "' and Surcharge.continued=1 "
            objData = ReadDataSet(strquery)
            ' Returns before starting Excel when the booking has no active surcharge row.
            If objData.Tables(0).Rows.Count = 0 Then Return
            Dim xlsApp As New Excel.Application
            xlsApp.Visible = True
            Dim xlsBooks As Excel.Workbooks
            xlsBooks = xlsApp.Workbooks

            Dim fileName As String

            ' The template path follows the application folder, whatever the process's current
            ' directory is.
            fileName = Application.StartupPath & "\FREIGHT INPUT FORM.xls"

            'Open mau chung tu xuat ra 
            Dim xlsBook As Excel._Workbook = xlsBooks.Open(fileName)
            ' Only the first worksheet is filled. If it cannot be obtained, Excel is closed and
            ' nothing is saved.
            Dim xlsSheet As Excel.Sheets = xlsBook.Worksheets
            'So thu tu Sheet ma ta import excel
            Dim xlsAtt As Excel._Worksheet = xlsSheet.Item(1)
            If xlsAtt Is Nothing Then
                xlsApp.Quit()
                Return
            End If
            ' strCol starts at F and passes through SetCell before every use, so each insert goes
            ' to whatever column SetCell returns after the previous one.
            Dim refreshVesselHDV As Integer = 3, strCol As String = "F", j As Integer = 0
            ' Only the first surcharge row feeds the header cells D1 to D11. D7 is not written.
            xlsAtt.Range("D1").Value = objData.Tables(0).Rows(0)("BookingNo")
            xlsAtt.Range("D2").Value = objData.Tables(0).Rows(0)("CusName")
            xlsAtt.Range("D3").Value = objData.Tables(0).Rows(0)("POL")
            xlsAtt.Range("D4").Value = objData.Tables(0).Rows(0)("OPL")
            xlsAtt.Range("D5").Value = objData.Tables(0).Rows(0)("POD")
            xlsAtt.Range("D6").Value = objData.Tables(0).Rows(0)("FDEST")
            xlsAtt.Range("D8").Value = objData.Tables(0).Rows(0)("Commondity")
            xlsAtt.Range("D9").Value = objData.Tables(0).Rows(0)("ServiceContract")
            xlsAtt.Range("D10").Value = objData.Tables(0).Rows(0)("CanvasCode")
            xlsAtt.Range("D11").Value = objData.Tables(0).Rows(0)("SaleCode")
            Dim refreshFreight As Integer = 13

            Dim meContent(), fieldName, fieldVal, freight As String
            ReDim meContent(Me.dgdContianerOutboundNotify.ColumnCount - 1)
            ' A column counts as a quantity column when its DataPropertyName contains SOLUONG in
            ' any letter case. Its header text is used as the label, not its field name.
            For i = 0 To Me.dgdContianerOutboundNotify.ColumnCount - 1 Step 1
                fieldName = Me.dgdContianerOutboundNotify.Columns(i).DataPropertyName
                freight = Me.dgdContianerOutboundNotify.Columns(i).Name

                If UCase(fieldName) Like "*SOLUONG*" Then

                    fieldVal = Me.dgdContianerOutboundNotify.Item(freight, doRowCurrent).Value.ToString()
                    If fieldVal <> "0" Then
                        Dim fieldheader As String = Me.dgdContianerOutboundNotify.Columns(i).HeaderText
                        strCol = SetCell(strCol)
                        ' A cell is inserted before the label is written, so the template's
                        ' existing content in row 13 moves rather than being overwritten.
                        ' meContent keeps each column letter used, and j counts them.
                        xlsAtt.Range(strCol & refreshFreight).Insert(4)
                        xlsAtt.Range(strCol & refreshFreight).Value2 = fieldheader
                        meContent(j) = strCol
                        j = j + 1
                    End If
                End If
            Next
            ' After the For loop, i equals ColumnCount. This final delete therefore runs whenever
            ' the grid has any column, even when no quantity column was written.
            If i > 0 Then

                strCol = SetCell(strCol)
                xlsAtt.Range(strCol & refreshFreight).Delete(4)
            End If
            Dim p As DateTime = Getdate()

            ' The name is built from the current date and time. p.Date becomes text in the current
            ' culture's format before ProccessString is applied to the whole name.
            fileName = "c:\FREIGHT INPUT FORM" & " - " & p.Date & " " & p.Hour & "-" & p.Minute & "-" & p.Second & " " & ".xls"

            fileName = ProccessString(fileName)

            ' Saved in shared access mode under the new name, so the template file itself is not
            ' overwritten.
            xlsBook.SaveAs(fileName, , , , , , Excel.XlSaveAsAccessMode.xlShared)

            Me.Cursor = Cursors.Default
            MsgBox("Complete")
            xlsApp.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub smnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuPrint.Click
    
    End Sub

    ''' <summary>
    ''' Opens the filter dialog modally. The literal "Cancel" in strQuery marks a dismissed dialog.
    ''' Any other value is kept in mFilter for later reloads and applied at once.
    ''' </summary>
    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = "frmCongno"
            VB6.Support.ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                QueryContainerOutboundNotify("  " & mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the text box triggers the same search as the Find button. Other keys are ignored.
    ''' </summary>
    Private Sub txtContainerOutboundNotify_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContainerOutboundNotify.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        cmdFind.PerformClick()
    End Sub

    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        Try
            ' A search runs only when the combo's text resolves to a non-empty value ID and the
            ' search text is not blank.
            If FindValueID(cboFind, cboFind.Text.Trim) <> "" And txtContainerOutboundNotify.Text.Trim <> "" Then
                FindCombo(txtContainerOutboundNotify.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), Me.dgdContianerOutboundNotify)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the Approve flag of the current booking through an ADODB recordset with optimistic
    ''' locking. It then reloads the grid with the saved filter and keeps the same row.
    ''' </summary>
    Sub ApproveContainerOutboundNotify()
        On Error GoTo Err_
        Dim doRowCurrent As Integer
        ' On an empty grid doRowCurrent stays 0, so the Item read below raises an error that goes
        ' to Err_.
        If dgdContianerOutboundNotify.RowCount > 0 Then doRowCurrent = dgdContianerOutboundNotify.CurrentRow.Index

        Dim mstrUpdate As String
        Dim mstrQuery As Boolean
        Dim RS As New Recordset

        ' Both the row's Editable value and the Approve right on frmSaleSerCharge are required. If
        ' either is missing, the grid is reloaded so any cell change shown is discarded.
        If (Not dgdContianerOutboundNotify.Item("Editable", doRowCurrent).Value) Or (Not UserRight("frmSaleSerCharge", "Approve")) Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
            QueryContainerOutboundNotify(mFilter, 1, doRowCurrent)
            Exit Sub
        End If

        mstrUpdate = "Select * from ContainerOutboundNotify where ContainerOutBoundNotifyId= '" & Replace(dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", doRowCurrent).Value.ToString, "'", "''") & "'"
        RS.Open(mstrUpdate, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' The new value is the negation of the flag stored in the database, not of the value shown
        ' in the grid. A stored True is written back as False.
        mstrQuery = Not RS.Fields("Approve").Value
        RS.Update("Approve", mstrQuery)
        RS.Close()

        QueryContainerOutboundNotify(mFilter, 1, doRowCurrent)
        Exit Sub
' On any error the message is shown and the recordset is closed, so it is not left open after a
' failed update.
Err_:
        MsgBox(msgErr(Me, Err.Description))
        CloseRecordset(RS)
    End Sub

    Private Sub dgdContianerOutboundNotify_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdContianerOutboundNotify.CellContentClick
        On Error GoTo Err_
        If dgdContianerOutboundNotify.RowCount = 0 Then Exit Sub
        Dim doRowCurrent As Integer = dgdContianerOutboundNotify.CurrentRow.Index
        Dim mColumnIndex As Integer = e.ColumnIndex
        Dim mRowIndex As Integer = e.RowIndex
        If mColumnIndex < 0 Then Exit Sub
        ' The approval runs only when the current cell is in column 58 of the current row. The
        ' column is chosen by position, not by name.
        If dgdContianerOutboundNotify.CurrentCellAddress.X = 58 And dgdContianerOutboundNotify.CurrentCellAddress.Y = doRowCurrent Then
            ApproveContainerOutboundNotify()
        End If
        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Same toggle for FreightSale rows, checked against the Approve right of
    ''' frmListBillOfLadingMaster. When the user is denied, nothing is reloaded. After a successful
    ''' change, QueryGrid refreshes the grid.
    ''' </summary>
    Sub ApproveFreight()
        On Error GoTo Err_
        Dim doRowCurrent As Integer
        If dgdFreight.RowCount > 0 Then doRowCurrent = dgdFreight.CurrentRow.Index

        Dim mstrUpdate As String
        Dim mstrQuery As Boolean
        Dim RS As New Recordset

        If (Not dgdFreight.Item("EditableF", doRowCurrent).Value) Or (Not UserRight("frmListBillOfLadingMaster", "Approve")) Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
            Exit Sub
        End If

        mstrUpdate = "Select * from FreightSale where FreightSale_ID= '" & Replace(dgdFreight.Item("FreightSale_ID", doRowCurrent).Value.ToString, "'", "''") & "'"
        RS.Open(mstrUpdate, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        mstrQuery = Not RS.Fields("Approve").Value
        RS.Update("Approve", mstrQuery)
        RS.Close()

        QueryGrid()
        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description))
        CloseRecordset(RS)
    End Sub

    Private Sub dgdFreight_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdFreight.CellContentClick
        On Error GoTo Err_
        If dgdFreight.RowCount = 0 Then Exit Sub
        Dim doRowCurrent As Integer = dgdFreight.CurrentRow.Index
        Dim mColumnIndex As Integer = e.ColumnIndex
        Dim mRowIndex As Integer = e.RowIndex
        If mColumnIndex < 0 Then Exit Sub
        ' Unlike the booking grid, the freight approval column is matched by its name, ApproveF.
        If dgdFreight.Columns(mColumnIndex).Name = "ApproveF" And dgdFreight.CurrentCellAddress.Y = doRowCurrent Then
            ApproveFreight()
        End If
        Exit Sub
Err_:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Opens the surcharge report for the single current booking only. The sailing and booking IDs
    ''' are passed as strings.
    ''' </summary>
    Private Sub PrintOneOnlyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintOneOnlyToolStripMenuItem.Click
        If Me.dgdContianerOutboundNotify.RowCount = 0 Then Exit Sub
        Dim doRowCurrent As Integer = dgdContianerOutboundNotify.CurrentRow.Index
        frmReportSaleSurcharge.ALL = False
        frmReportSaleSurcharge.SailingID = Me.dgdContianerOutboundNotify.Item("SailingScheduleID", doRowCurrent).Value.ToString
        frmReportSaleSurcharge.BookingID = Me.dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", doRowCurrent).Value.ToString
        frmReportSaleSurcharge.ShowDialog()
    End Sub

    ''' <summary>
    ''' The booking ID is stored in the form-level field mContainerOutboundNotifyId before the print
    ''' dialog is opened, rather than being set on the dialog.
    ''' </summary>
    Private Sub PrintVesselToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintVesselToolStripMenuItem.Click
        Try
            If IsNothing(dgdContianerOutboundNotify.CurrentRow) = True Then
                Return
            End If
            Dim doRowCurrent As Integer = Me.dgdContianerOutboundNotify.CurrentRow.Index
            mContainerOutboundNotifyId = Me.dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", doRowCurrent).Value.ToString
            Dim frm As New FrmPrintALLSaleSurcharge()
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtloaitiente_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtloaitiente.KeyPress

    End Sub

    Private Sub txtServiceTermPOL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtloaitiente.TextChanged

    End Sub

    Private Sub txtFreight_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtFreightSale_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
    End Sub
    Private Sub cmdCancelCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub dgdContianerOutboundNotify_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgdContianerOutboundNotify.MouseClick
        InsertAutoNumberToGrid(dgdContianerOutboundNotify)
    End Sub

    ''' <summary>
    ''' Copy is enabled only while exactly one row is selected. Selecting no rows or several rows
    ''' disables it.
    ''' </summary>
    Private Sub dgdContianerOutboundNotify_RowStateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowStateChangedEventArgs) Handles dgdContianerOutboundNotify.RowStateChanged
        Dim RowCurrent As Integer
        Try
            If dgdContianerOutboundNotify.RowCount = 0 Then
                Exit Sub
            End If
            RowCurrent = dgdContianerOutboundNotify.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If RowCurrent = 1 Then
                CopyToolStripMenuItem.Enabled = True
            Else
                CopyToolStripMenuItem.Enabled = False
            End If
        Catch ex As Exception
            DisplayMessage(True, VB.Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns False when the booking already has at least one active FreightSale row and True when
    ''' it has none. For example, a count of 3 gives False. After an exception it shows the message
    ''' and returns the default False.
    ''' </summary>
    Public Function CheckFreight(ByVal BookingID As String) As Boolean
        Try
            Dim mstrQuery As String = "select count(*) from FreightSale Where ContainerOutboundNotifyID='" & Replace(BookingID, "'", "''") & "' And Continued=1"
            Dim dsData As New DataSet
            dsData = ReadDataSet(mstrQuery)
            ' count(*) returns a single row, so the row check matters only if the read returns an
            ' empty table.
            If dsData.Tables(0).Rows.Count > 0 Then
                If dsData.Tables(0).Rows(0)(0) > 0 Then
                    CheckFreight = False
                    Exit Function
                End If
            End If
            CheckFreight = True
        Catch ex As Exception
            DisplayMessage(True, VB.Err.Description)
        End Try
    End Function

End Class

' Lists bookings that are waiting (Continued = 0, Wait = 1, BC = 'CL') in a grid and lets the user
' narrow the list through the shared filter dialog, export it, preview a report for one row or
' restore a row. Clicking a row looks up its entry in BookingCancelLog and shows it as a tooltip.
' Restoring writes Continued = 1 and Wait = 0 for the selected row and remembers its booking
' number in BKNo. When the form closes, that number is used to requery frmContainerOutBoundNotify,
' so a restore followed by closing shows the restored booking on that form.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility.VB6
Public Class frmBookingWaiting
    ''' <summary>
    ''' Replaced on every successful query by the first table of the new DataSet, which is the same
    ''' table bound to the grid.
    ''' </summary>
    Private oTable As New DataTable
    ''' <summary>
    ''' Last criteria text returned by the filter dialog, kept so the latest search can be reused.
    ''' </summary>
    Private mFilter As String
    ''' <summary>
    ''' Set only after a restore update succeeds; read when the form closes to build the filter for
    ''' the main booking form.
    ''' </summary>
    Private BKNo As String = ""

    Private Sub QueryContainerOutboundNotify(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        ' Any failure jumps to err_Renamed, which closes the connection before showing the error.
        On Error GoTo err_Renamed
        Dim conn As New SqlConnection(strconnDG)
        Dim sqlDA As SqlDataAdapter
        Dim objCommand As SqlCommand
        Dim dsContainerOutboundNotify As New DataSet
        Dim strSQL As String



        strSQL = "SELECT ContainerOutBoundNotifyId,BookingNo,ServiceContract,ContainerOutBoundNotify.Customer_ID as Customer_Id , Customer.Company as Company, Customer.Address as address, Customer.Tel as Telephone, Customer.Fax as Fax,Representative,ContainerOutBoundNotify.Commondity ,weekofyear,ServiceFeeder,PortOfUnLoading, Destination, mak.Market_ID,mak.Market,TruckCompany,ReceiptContainer, Vessel.Vessel as Pre_Vessel,SailingSchedule.VoyNo as PreVoyNo, SailingSchedule.ETD as ETD,Tranship,PortOfLoading,MotherSailingSchedule.MotherSailingScheduleID, "
        strSQL += " ContainerOutBoundNotify.SailingScheduleID as SailingScheduleID, SailingSchedule.Vessel_Id as Vessel_Id,  "
        strSQL += " OceanVessel.Vessel as OceanVessel,MotherSailingSchedule.MotherVesselNo as OceanVessel_VoyNo,MotherSailingSchedule.OceanETD as OceanETD, SoLuong20GP,  W20GP,  SoLuong40GP, W40GP,    SoLuong40HC,W40HC,SoLuong45HC, W45HC,  SoLuong20RF,W20RF,SoLuong40RF,W40RF,  SoLuong40RH,W40RH,Cold ,Ventilation,SpencialEquipment,LocalCargo,EmptyMoving,TransiteCargo,SOC,SlotExchange,FOBCargo,MaxWMainPort,MaxWLocal, EmptyContainerPlace,NgayCapCont ,PackingWay,CustomsLiquiDate,FullReturnContainerPlace,Gio1,AMPM1,DateClosing1,Gio2,AMPM2,DateClosing2,GioBD,AMPMBD,BD,FirstSendDate,SecondSendDate,ThirdSendDate,limitedBooking,ContactUs,ContainerOutBoundNotify.Remarks as Remarks,SpecialRemarks,SupplyOrderPlace,PayMentTerm,Sale.Sale_ID,Sale.SaleCode,Sale.SaleName,    "
        strSQL += " BookingDate,BookingPerson,BC,"
        strSQL += " CONTAINEROUTBOUNDNOTIFY.Delay, CONTAINEROUTBOUNDNOTIFY.Approve as Approve, CONTAINEROUTBOUNDNOTIFY.Continued as Continued,  CONTAINEROUTBOUNDNOTIFY.Editable as Editable,"
        strSQL += "CONTAINEROUTBOUNDNOTIFY.UserId as UserId,  CONTAINEROUTBOUNDNOTIFY.Updatetime as UpdateTime   "
        strSQL += " From (((((((ContainerOutBoundNotify left JOIN Customer on ContainerOutBoundNotify.Customer_ID=Customer.Customer_ID)"
        strSQL += " left JOIN SailingSchedule On ContainerOutBoundNotify.SailingScheduleID=SailingSchedule.SailingScheduleID) "
        strSQL += "left JOIN Vessel on Vessel.Vessel_ID = SailingSchedule.Vessel_ID)  left JOIN Market mak on mak.MarKet_ID = ContainerOutBoundNotify.Market_ID)  left JOIN Sale on Sale.Sale_ID = ContainerOutBoundNotify.Sale_ID ) LEFT JOIN MotherSailingSchedule On MotherSailingSchedule.MotherSailingScheduleID=ContainerOutboundNotify.MotherSailingScheduleID)  LEFT JOIN Vessel as OceanVessel On MotherSailingSchedule.MotherVesselID=OceanVessel.Vessel_ID) "
        ' Fixed conditions that define a waiting booking; caller criteria are appended directly
        ' after them, so they must begin with a space and a connector such as And.
        strSQL += "WHERE CONTAINEROUTBOUNDNOTIFY.Continued = 0  And Wait=1 And BC='CL' "
        If Not argCriteria = "" Then
            strSQL = strSQL + argCriteria
        End If

        conn.Open()
        objCommand = New SqlCommand(strSQL, conn)
        sqlDA = New SqlDataAdapter(objCommand)
        Me.Cursor = Cursors.WaitCursor
        sqlDA.Fill(dsContainerOutboundNotify, "ContainerOutboundNotifyList")
        ' Tables(0) and the named table refer to the same table, because only one Fill runs on
        ' this DataSet.
        oTable = dsContainerOutboundNotify.Tables(0)
        Me.dgdContianerOutboundNotify.DataSource = dsContainerOutboundNotify.Tables("ContainerOutboundNotifyList")
        If dgdContianerOutboundNotify.Enabled = False Then
            dgdContianerOutboundNotify.Enabled = True
        End If
        Me.Cursor = Cursors.Default
        If oTable.Rows.Count > 0 Then
            ' The BookingNo column header tooltip reports how many rows were loaded.
            dgdContianerOutboundNotify.Columns("BookingNo").ToolTipText = "Hiện có:" & dgdContianerOutboundNotify.RowCount & " ContainerOutboundNotifys."
        End If
        If dgdContianerOutboundNotify.RowCount = 0 Then
            General.DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"))
        End If
        ' Selects the row at location only when it lies inside the grid; for example, location 3
        ' with two rows selects nothing, and the default 0 selects the first row.
        If location >= 0 And location < dgdContianerOutboundNotify.Rows.Count And dgdContianerOutboundNotify.Rows.Count > 0 Then
            dgdContianerOutboundNotify.Rows(location).Selected = True
            dgdContianerOutboundNotify.CurrentCell = dgdContianerOutboundNotify.Rows(location).Cells("BookingNo")
        End If
        Module_CALTEZA.InsertAutoNumberToGrid(dgdContianerOutboundNotify)
        conn.Close()
        Exit Sub
err_Renamed:
        conn.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub frmBookingWaiting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' BKNo is concatenated into a quoted BookingNo condition that the main form appends to its
        ' own WHERE clause.
        frmContainerOutBoundNotify.mFilter = " And BookingNo='" & BKNo & "'"
        'Fill data again after closing the booking waiting form
        frmContainerOutBoundNotify.QueryContainerOutboundNotify(frmContainerOutBoundNotify.mFilter, 1, 0)
        SetDefaultGrid(dgdContianerOutboundNotify, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
    End Sub

  
    Private Sub frmBookingWaiting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Reformat()
    End Sub

    Public Sub Reformat()
        Try
            ' Leaves a 30-pixel margin; the width is set only once on Load, not when the form is
            ' resized.
            dgdContianerOutboundNotify.Width = Me.Width - 30
        Catch Exc As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Try
            ' The global form name is set to the main booking form's name before the shared filter
            ' dialog opens.
            gNameForm = "frmContainerOutBoundNotify"
            ShowForm(frmFilter, 1, Me)
            ' A strQuery of "Cancel" means the dialog was dismissed, so the current list is kept.
            If Not frmFilter.strQuery = "Cancel" Then
                mFilter = frmFilter.strQuery
                ' The leading space keeps the criteria from running into the fixed BC='CL'
                ' condition.
                QueryContainerOutboundNotify(" " & mFilter, 1, 0)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub





    Private Sub dgdContianerOutboundNotify_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdContianerOutboundNotify.CellMouseClick
        Try
            ' Guards against clicks on an empty grid or when no current row exists, since the
            ' lookup needs a BookingNo value.
            If dgdContianerOutboundNotify.RowCount = 0 Then Exit Sub
            If IsNothing(dgdContianerOutboundNotify.CurrentRow) = True Then Exit Sub
            Dim RowIndex As Integer = dgdContianerOutboundNotify.CurrentRow.Index
            Dim BookingNo As String = dgdContianerOutboundNotify.Item("BookingNo", RowIndex).Value.ToString
            ' Single quotes are doubled so a booking number such as AB'1 becomes AB''1 inside the
            ' literal.
            Dim strSQL As String = "Select Customer,DateCancel From BookingCancelLog Where BookingNo='" & BookingNo.Replace("'", "''") & "'"
            Dim oDT As New DataTable
            oDT = ReadTable(strSQL)
            ' Both a missing table and an empty result set only the BookingNo cell tooltip; other
            ' cells keep any tooltip from an earlier click.
            If oDT Is Nothing Then
                dgdContianerOutboundNotify.Rows(RowIndex).Cells("BookingNo").ToolTipText = "No Customer And Cancel date info"
                Exit Sub
            End If
            If oDT.Rows.Count = 0 Then
                dgdContianerOutboundNotify.Rows(RowIndex).Cells("BookingNo").ToolTipText = "No Customer And Cancel date info"
                Exit Sub
            End If
            ' Only the first log row is used, and its customer and cancel date are copied to the
            ' tooltip of every cell in the clicked row.
            For i As Integer = 0 To dgdContianerOutboundNotify.ColumnCount - 1
                dgdContianerOutboundNotify.Rows(RowIndex).Cells(i).ToolTipText = "Customer :" & oDT.Rows(0).Item("Customer").ToString & vbCrLf & "Date Cancel :" & oDT.Rows(0).Item("DateCancel").ToString
            Next
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        Try
            ' An empty grid is not exported.
            If dgdContianerOutboundNotify.RowCount = 0 Then Exit Sub
            ExportExecel(dgdContianerOutboundNotify, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub dgdContianerOutboundNotify_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdContianerOutboundNotify.CellContentClick

    End Sub

    Private Sub PreViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreViewToolStripMenuItem.Click
        On Error GoTo err_Renamed

        Dim rowindex As Integer
        ' With no rows the handler exits before reading an id.
        If dgdContianerOutboundNotify.Rows.Count > 0 Then
            rowindex = dgdContianerOutboundNotify.CurrentRow.Index
        Else
            Exit Sub
        End If
        ' The report form is handed the booking through the global gBookingID, so it must be set
        ' before ShowForm.
        gBookingID = dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", rowindex).Value.ToString
        ShowForm(frmRptSupplyEmptyContainer, 0, Me)
        Exit Sub
err_Renamed:
        MsgBox(msgErr(Me, Err.Description))

    End Sub

    Private Sub cmdrestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrestore.Click
        Try
            ' Restore needs a current row because the id and booking number are read from it.
            If dgdContianerOutboundNotify.RowCount = 0 Or IsNothing(dgdContianerOutboundNotify.CurrentRow) = True Then Exit Sub

            Dim RowIndex As Integer = dgdContianerOutboundNotify.CurrentRow.Index
            Dim id As String = dgdContianerOutboundNotify.Item("ContainerOutboundNotifyID", RowIndex).Value.ToString
            Dim strSQL As String
            strSQL = "Update ContainerOutboundNotify "
            strSQL = strSQL + " Set Continued=1 , Wait=0 "
            ' The id is passed as the @id parameter rather than joined into the SQL text.
            strSQL = strSQL + " Where ContainerOutboundNotifyID=@id"
            Using conn As New SqlConnection(strconnDG)
            conn.Open()
            ' Both Using blocks dispose the command and close the connection even when
            ' ExecuteNonQuery throws.
            Using cm As New SqlCommand(strSQL, conn)
            cm.CommandType = CommandType.Text
            cm.CommandText = strSQL
            cm.Parameters.AddWithValue("@id", id)
            cm.ExecuteNonQuery()
            End Using
            End Using
            ' Reached only when the update did not throw, so BKNo names a booking whose flags were
            ' just changed. The grid is not reloaded, so the row stays visible until the next
            ' search.
            BKNo = dgdContianerOutboundNotify.Item("BookingNo", RowIndex).Value.ToString
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class

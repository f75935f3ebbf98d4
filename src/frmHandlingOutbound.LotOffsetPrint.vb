' Lets the user look up an outbound booking's charge lines and open related report dialogs. The
' FindLOT menu shows the lot panel, fills cboLOT with continued booking numbers and preselects the
' booking linked to the current grid row's house bill. cmdSLot then reloads dgdPort with that
' booking's charge rows and keeps the table in oTable. Button4 and cmdOKDebit1 open modal report
' forms after checking or setting shared global values.
Imports System.Data.SqlClient
Partial Public Class frmHandlingOutbound
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The report opens only when both the bill combo text and the global customer id are
        ' non-empty; nothing in this handler sets that global.
        If cboBill.Text = "" Then Exit Sub
        If gCusIdInCantruTheoLot = "" Then Exit Sub
        frmRPTCanTruTheoLOT.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        gBillInCantrutheoLot = ""
        gCusIdInCantruTheoLot = ""
        txtLot.Text = ""
        cboBill.Text = ""
        GroupBoxInCantruTheoLOT.Visible = False

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupLOT.Visible = False
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSLot.Click
        ' Any failure jumps to ErrHandler, which closes the connection and shows the message, so
        ' the grid keeps its previous data source.
        On Error GoTo ErrHandler
        Dim conn As New SqlConnection(strconnDG)
        Dim da As SqlDataAdapter
        Dim myCommand As SqlCommand
        Dim ds As New DataSet
        Dim strSQL As String
        strSQL = " select show as show ,handlingoutboundid,handlingoutbound.bl_id,charge_code,checkPrint,billoflading_house.blh_no as bl_no , handlingoutbound.agencyname,pricedebit,pricecredit,handlingoutbound.tax as tax ,handlingoutbound.currency as currency ,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingoutbound.remarks,handlingoutbound.userid,handlingoutbound.updatetime,handlingoutbound.approve,handlingoutbound.editable,handlingoutbound.continued FROM (handlingoutbound left join billoflading_house on handlingoutbound.bl_id=billoflading_house.blh_id )  "
        ' The booking number is passed as a parameter, so quotes in it need no escaping. Both the
        ' notify row and the handling row must have continued = 1.
        strSQL = strSQL & " WHERE containeroutboundnotifyid in ( select containeroutboundnotifyid from containeroutboundnotify where bookingno= @bookingno and continued=1 ) and handlingoutbound.Continued = 1  "
        strSQL = strSQL & " " & ""
        strSQL = strSQL & " " & ""
        ' Drops rows where both prices equal '0'; a row with debit 0 and credit 5 is kept.
        strSQL = strSQL & " and (pricecredit<>'0' or pricedebit <>'0') "


        myCommand = New SqlCommand(strSQL, conn)
        myCommand.Parameters.AddWithValue("@bookingno", cboLOT.Text.Trim)
        da = New SqlDataAdapter(myCommand)

        conn.Open()
        da.Fill(ds, "PortList")

        ' Remember the table object in case we have to add rows.
        oTable = ds.Tables(0)

        dgdPort.DataSource = ds.Tables("PortList")
        conn.Close()

        Exit Sub
ErrHandler:
        If conn IsNot Nothing Then conn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub FindLOTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindLOTToolStripMenuItem.Click
        On Error GoTo ErrHandler
        Dim strKey, strDisplay, strLoad, strSQL As String
        Dim ds As DataSet
        Dim rIndex As Integer
        GroupLOT.Visible = True
        ' With an empty grid the handler stops after showing the panel, so cboLOT keeps its old
        ' items.
        If dgdPort.RowCount <= 0 Then Exit Sub

        strKey = "containeroutboundnotifyid"
        strDisplay = "bookingNo"
        strLoad = "Select containeroutboundnotifyid, bookingNo From containeroutboundnotify where continued=1 Order By BookingNo "
        loadDataToObject_(Me.cboLOT, strLoad, strKey, strDisplay)

        rIndex = dgdPort.CurrentRow.Index
        ' Single quotes in the current row's bill number are doubled so it fits in a SQL literal;
        ' O'B becomes O''B.
        strSQL = "select Bookingno from Containeroutboundnotify inner join billoflading_house on Containeroutboundnotify.Containeroutboundnotifyid=billoflading_house.Containeroutboundnotifyid where blh_no='" & Replace(dgdPort.Item("bl_no", rIndex).Value.ToString, "'", "''") & "' and containeroutboundnotify.continued=1 "
        ds = New DataSet
        ds = ReadDataSet(strSQL)

        ' If no booking matches, cboLOT keeps whatever text loadDataToObject_ left in it.
        If ds.Tables(0).Rows.Count > 0 Then
            Me.cboLOT.Text = ds.Tables(0).Rows(0).Item("bookingno").ToString
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cboBooking_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBooking.SelectedIndexChanged
    End Sub

    Private Sub cmdOKDebit1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOKDebit1.Click
        Dim liNumSelects As Integer
        Dim l_id As Integer
        ' Only the count of selected rows is checked; the charge code is read from CurrentRow.
        liNumSelects = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)

        'Kiểm tra số dòng được chọn
        If liNumSelects = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If dgdPort.RowCount = 0 Then Exit Sub
        l_id = dgdPort.CurrentRow.Index
        ' gIndebit1 holds the charge code only while the modal dialog is open and is cleared once
        ' ShowDialog returns.
        gIndebit1 = dgdPort.Item("charge_code", l_id).Value.ToString
        gCusIdInDebit = cboCustomerIn.Text
        frmRPTDebitCreditcus.ShowDialog()
        gIndebit1 = ""
    End Sub


    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        GroupBoxInCantruTheoLOT.Visible = False
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.GroupLOT.Visible = False
    End Sub
End Class

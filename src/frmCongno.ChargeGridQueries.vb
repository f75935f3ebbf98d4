' Loads freight-sale and handling rows for a booking into several grids on the form. It also
' computes the open USD and VND balance from the charge grids, and saves or cancels an edit to a
' congnoht record. Data goes from SQL strings through ReadDataSet into DataSets, then row by row
' into DataGridView columns, and InsertAutoNumberToGrid runs on each filled grid. fCongnoCC reads
' only what dgdviewCC and dgdCongnoCC already hold, so those grids must be filled first to get a
' current total. The handlers share form-level state (mStatusHT, mCongNoHTID,
' mContainerOutboundNotifyId, mFilter, mBookingNoId), and every query string here doubles single
' quotes in the values it embeds.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmCongno
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns text shaped like "&lt;usd&gt;USD-&lt;vnd&gt;VND". Each figure is the sum of
    ''' commission minus tax over dgdviewCC rows in that unit, less the paid amounts in dgdCongnoCC.
    ''' Example: USD rows (commission 100, tax 10) and (50, 0) plus a paid USD row of 40 give 150 -
    ''' 10 - 40 = 100, so the result starts "100USD". After an exception the message is shown and
    ''' the function returns Nothing, since the return value was never assigned.
    ''' </summary>
    Public Function fCongnoCC() As String

        Try
            Dim strTran As String = ""
            Dim mds, dset As New DataSet
            Dim i, K, Buyusd, Buyvnd, Sellusd, Sellvnd, chiphithuthem, chiphithuho, XuatinvUSD, TongthuUSD, TongTraUSD, SOdu, TiengiaohoUSD As Double
            Dim num, num1, num2, num3, num4 As Integer
            Dim balanceVND, balanceuSD, B1, B2 As String
            Buyusd = 0
            Buyvnd = 0
            For num = 0 To dgdviewCC.Rows.Count - 1
                ' UCase makes the unit match case-insensitive, so "usd" also counts; rows in any
                ' other unit add nothing to either total.
                Select Case UCase(dgdviewCC.Item("unitcc", num).Value)
                    Case "USD"
                        ' A blank commission or tax cell counts as 0 through the IIf. A cell whose
                        ' Value is Nothing makes ToString throw, which lands in the Catch.
                        Buyusd = Buyusd + (CDbl(IIf(dgdviewCC.Item("commisioncuscc", num).Value.ToString = "", 0, dgdviewCC.Item("commisioncuscc", num).Value)) - CDbl(IIf(dgdviewCC.Item("taxcc", num).Value.ToString = "", 0, dgdviewCC.Item("taxcc", num).Value)))
                End Select
            Next
            For num = 0 To dgdviewCC.Rows.Count - 1
                Select Case UCase(dgdviewCC.Item("unitcc", num).Value)
                    Case "VND"
                        Buyvnd = Buyvnd + (CDbl(IIf(dgdviewCC.Item("commisioncuscc", num).Value.ToString = "", 0, dgdviewCC.Item("commisioncuscc", num).Value)) - CDbl(IIf(dgdviewCC.Item("taxcc", num).Value.ToString = "", 0, dgdviewCC.Item("taxcc", num).Value)))
                End Select
            Next

            Dim lamtron As String
            Dim Paidcc_usd, Paidcc_vnd As Double
            Paidcc_usd = 0
            Paidcc_vnd = 0
            For num = 0 To dgdCongnoCC.Rows.Count - 1
                ' Only rows whose ccdathanhtoan equals 1 count as paid. Their ccsotien must
                ' convert with CDbl, because it has no blank-to-zero guard like the invoice loops.
                If UCase(dgdCongnoCC.Item("ccloaitiente", num).Value) = "USD" And dgdCongnoCC.Item("ccdathanhtoan", num).Value = 1 Then Paidcc_usd = Paidcc_usd + CDbl(dgdCongnoCC.Item("ccsotien", num).Value)
            Next
            For num = 0 To dgdCongnoCC.Rows.Count - 1
                If UCase(dgdCongnoCC.Item("ccloaitiente", num).Value) = "VND" And dgdCongnoCC.Item("ccdathanhtoan", num).Value = 1 Then Paidcc_vnd = Paidcc_vnd + CDbl(dgdCongnoCC.Item("ccsotien", num).Value)
            Next
            'VND: VND cua  invoice - VND paid
            'USD: USD cua invoice - USD paid
            Buyvnd = Buyvnd - Paidcc_vnd
            ' The balance can go negative when more has been paid than invoiced; the negative
            ' figure is shown and returned as is.
            Buyusd = Buyusd - Paidcc_usd

            ' FormatString is used only for the text boxes. The returned string uses plain
            ' Double.ToString, so its number format follows the current culture.
            txtCCVND.Text = "VND" & " (" & FormatString(Buyvnd) & ")"
            txtCCUSD.Text = "USD" & " (" & FormatString(Buyusd) & ")"
            fCongnoCC = Buyusd.ToString & "USD" & "-" & Buyvnd.ToString & "VND"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes the payment fields on the form into the live congnoht row for mCongNoHTID, or adds a
    ''' new row if none exists. It then reloads the grids and recomputes the balance.
    ''' </summary>
    Private Sub cmdOKht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKht.Click
        Try
            Dim rowid As Integer
            Dim mds As New ADODB.Recordset
            Dim mSql As String

            rowid = -1
            If dgdContianerOutboundNotify.RowCount > 0 Then
                rowid = dgdContianerOutboundNotify.CurrentRow.Index
            End If

            ' The save needs both CheckDataFreight to pass and the mode to be Add or Edit. If
            ' either fails, the save is skipped but the mode is still reset and fCongnoHT still
            ' runs.
            If CheckDataFreight() = True And (mStatusHT = "Add" Or mStatusHT = "Edit") Then
                If mStatusHT = "Edit" Then

                End If

                mSql = "SELECT * "
                mSql = mSql & "FROM congnoht "
                ' Only a row with continued=1 is matched, so a row with continued set otherwise is
                ' not found and a new row is added instead.
                mSql = mSql & "WHERE congnohtid = '" & Replace(mCongNoHTID, "'", "''") & "' and continued=1 "
                ' A dynamic cursor with optimistic locking lets the recordset take AddNew and
                ' Update directly, with no separate INSERT or UPDATE statement.
                mds.Open(mSql, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                Try
                With mds
                    ' EOF here means no live row has this id. A new row then gets a fresh id from
                    ' uniqueidentifier.NewId; otherwise the existing row's fields are overwritten.
                    If mds.EOF Then
                        .AddNew()
                        .Fields("congnohtid").Value = uniqueidentifier.NewId
                    End If
                    ' The id is wrapped in braces to give the GUID text form the column receives.
                    .Fields("ContainerOutBoundNotifyId").Value = "{" & mContainerOutboundNotifyId & "}"
                    .Fields("bl_no").Value = txtsombl.Text
                    ' Text values are assigned without conversion. If ADO cannot convert one to
                    ' the column type it throws; Finally still closes the recordset and the outer
                    ' Catch shows the message.
                    .Fields("sotien").Value = txtsotien.Text
                    .Fields("loaitiente").Value = UCase(txtloaitiente.Text)
                    .Fields("tigia").Value = txttigia.Text.Trim
                    ' The date comes from uniqueidentifier.Getdate, not from any field the user
                    ' edits.
                    .Fields("ngay").Value = uniqueidentifier.Getdate
                    .Fields("nguoi").Value = txtnguoitt.Text
                    .Fields("sohoadon").Value = txtHDHT.Text
                    ' Check boxes are stored as the integers 1 and 0.
                    .Fields("dathanhtoan").Value = IIf(chkdathanhtoanHT.Checked, 1, 0)
                    .Fields("collect").Value = IIf(chkCollectHT.Checked, 1, 0)
                    .Update()
                End With
                Finally
                    ' Runs whether Update succeeds or throws, so the recordset is always released.
                    CloseRecordset(mds)
                End Try
                cmdOKht.Enabled = False
                dgdCongNohangTau.Enabled = True
                ' The notify grid is refreshed with the current mFilter before QueryGridHT reloads
                ' the payment grid.
                QueryContainerOutboundNotify(" " + mFilter, 1, 0)
                QueryGridHT()
            End If
            ' These resets run on every path through the handler, including when nothing was
            ' saved.
            mStatusHT = "Normal"
            dgdCongNohangTau.Enabled = True
            cmdOKht.Enabled = False
            fCongnoHT()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Handles cmdCancelhT. It puts every edit mode field back to Normal and restores the form
    ''' through ReFormat, SetMenu and reText.
    ''' </summary>
    Private Sub cmdCancelF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelhT.Click
        On Error GoTo ErrHandle
        ReFormat()
        SetMenu(True)
        mStatusF = "Normal"
        mStatus = "Normal"
        mStatusHT = "Normal"
        ' reText gets mStatusHT only after it was set to "Normal" on the line above.
        reText(mStatusHT)
        dgdCongNohangTau.Enabled = True
        cmdOKht.Enabled = False
        dgdCongNohangTau.Enabled = True
        ' Exit Sub keeps the normal path from falling into the error handler below.
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cboCharge_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboKind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads dgdFreight for the file number in mfileNo. Any error from viewR or the queries below
    ''' it is caught here and shown in a message box.
    ''' </summary>
    Sub QueryGrid()
        Dim rowid As Integer
        Dim msql As String
        Dim mds, mdsF, mdsT, msaleds As DataSet
        Try
            mds = New DataSet
            mdsF = New DataSet
            mdsT = New DataSet
            msaleds = New DataSet
            If dgdContianerOutboundNotify.RowCount > 0 Then
                rowid = dgdContianerOutboundNotify.CurrentRow.Index
            End If
            viewR(mfileNo)
            ' Numbering is applied here even when queryViewRate found no rows and so did not apply
            ' it.
            InsertAutoNumberToGrid(dgdFreight)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the live booking for a file number, stores its id in mBookingNoId and loads that
    ''' booking's freight rows.
    ''' </summary>
    Sub viewR(ByVal fileno As String)
        dgdFreight.Rows.Clear()
        Dim mdsR As New DataSet
        mdsR = ReadDataSet("Select * From ContainerOutBoundNotify where continued=1 and fileno = '" + Replace(fileno, "'", "''") + "'")
        ' Assumes at least one match: with no match, Rows(0) throws to the caller's Catch. With
        ' several matches only the first is used.
        mBookingNoId = mdsR.Tables(0).Rows(0)("ContainerOutBoundNotifyid").ToString
        queryViewRate(mBookingNoId, fileno)
    End Sub

    ''' <summary>
    ''' Fills dgdFreight with one row per live freightsale record of the booking, copying each
    ''' column as a string.
    ''' </summary>
    Sub queryViewRate(ByVal bookingid As String, ByVal fileno As String)
        Dim mdsF As DataSet
        Dim msql As String
        msql = " select * "
        msql = msql & " From freightsale "
        msql = msql & " where continued=1 and ContainerOutBoundNotifyID='" + Replace(bookingid, "'", "''") + "'"
        mdsF = New DataSet
        mdsF = ReadDataSet(msql)
        ' The grid is cleared before the row check, so a booking with no freight rows leaves it
        ' empty.
        dgdFreight.Rows.Clear()
        If mdsF.Tables(0).Rows.Count > 0 Then

            For i As Integer = 0 To mdsF.Tables(0).Rows.Count - 1
                dgdFreight.Rows.Add(1)
                ' K is read right after the add, so it points at the row just added.
                Dim K As Integer = dgdFreight.RowCount - 1

                ' ToString turns DBNull into an empty string, so null database fields show as
                ' blank cells.
                dgdFreight.Item("FreightSale_ID", K).Value = mdsF.Tables(0).Rows(i)("FreightSale_ID").ToString
                dgdFreight.Item("ContainerOutBoundNotifyIDf", K).Value = mdsF.Tables(0).Rows(i)("ContainerOutBoundNotifyID").ToString
                dgdFreight.Item("ChargeCode", K).Value = mdsF.Tables(0).Rows(i)("ChargeCode").ToString
                dgdFreight.Item("filenofreight", K).Value = fileno
                dgdFreight.Item("Charge", K).Value = mdsF.Tables(0).Rows(i)("Charge").ToString
                dgdFreight.Item("Unit", K).Value = mdsF.Tables(0).Rows(i)("Unit").ToString
                dgdFreight.Item("kind", K).Value = mdsF.Tables(0).Rows(i)("kind").ToString
                dgdFreight.Item("Freight", K).Value = mdsF.Tables(0).Rows(i)("Freight").ToString
                dgdFreight.Item("Payterm", K).Value = mdsF.Tables(0).Rows(i)("Payterm").ToString
                dgdFreight.Item("FreightSale", K).Value = mdsF.Tables(0).Rows(i)("FreightSale").ToString
                dgdFreight.Item("paytermsale", K).Value = mdsF.Tables(0).Rows(i)("paytermsale").ToString
                dgdFreight.Item("FreightSpecial", K).Value = mdsF.Tables(0).Rows(i)("FreightSpecial").ToString
                dgdFreight.Item("PaytermSpecial", K).Value = mdsF.Tables(0).Rows(i)("PaytermSpecial").ToString
                dgdFreight.Item("commisioncus", K).Value = mdsF.Tables(0).Rows(i)("commisioncus").ToString
                dgdFreight.Item("tax", K).Value = mdsF.Tables(0).Rows(i)("tax").ToString
                dgdFreight.Item("remain", K).Value = mdsF.Tables(0).Rows(i)("remain").ToString
                dgdFreight.Item("ServiceTermPOL", K).Value = mdsF.Tables(0).Rows(i)("ServiceTermPOL").ToString
                dgdFreight.Item("ServiceTermPOD", K).Value = mdsF.Tables(0).Rows(i)("ServiceTermPOD").ToString
                dgdFreight.Item("Note", K).Value = mdsF.Tables(0).Rows(i)("Note").ToString
                ' The grid column names differ from the database names for several fields from
                ' here down, such as Remarks to RemarksSurcharge.
                dgdFreight.Item("RemarksSurcharge", K).Value = mdsF.Tables(0).Rows(i)("Remarks").ToString
                dgdFreight.Item("usertarrif", K).Value = mdsF.Tables(0).Rows(i)("userupdatetarrif").ToString
                dgdFreight.Item("Datetarrif", K).Value = mdsF.Tables(0).Rows(i)("DateUpdatetarrif").ToString
                dgdFreight.Item("usersale", K).Value = mdsF.Tables(0).Rows(i)("userupdatesale").ToString
                dgdFreight.Item("datesale", K).Value = mdsF.Tables(0).Rows(i)("dateupdatesale").ToString
                dgdFreight.Item("UserSpecial", K).Value = mdsF.Tables(0).Rows(i)("UserUpdateSpecial").ToString
                dgdFreight.Item("datespecial", K).Value = mdsF.Tables(0).Rows(i)("dateupdatespecial").ToString
                dgdFreight.Item("ContinuedF", K).Value = mdsF.Tables(0).Rows(i)("Continued").ToString
                dgdFreight.Item("EditableF", K).Value = mdsF.Tables(0).Rows(i)("Editable").ToString
                dgdFreight.Item("ApproveF", K).Value = mdsF.Tables(0).Rows(i)("Approve").ToString
                dgdFreight.Item("UserIdF", K).Value = mdsF.Tables(0).Rows(i)("UserId").ToString
                dgdFreight.Item("UpdateTimeF", K).Value = mdsF.Tables(0).Rows(i)("UpdateTime").ToString
            Next
            InsertAutoNumberToGrid(dgdFreight)
        End If
    End Sub
    ''' <summary>
    ''' Runs the same freightsale query as queryViewRate, but fills dgdviewCC with cc-suffixed
    ''' columns. fCongnoCC later reads this grid's unit, commission and tax columns.
    ''' </summary>
    Sub queryViewCC(ByVal bookingid As String, ByVal fileno As String)
        Dim mdsF As DataSet
        Dim msql As String
        msql = " select * "
        msql = msql & " From freightsale "
        msql = msql & " where continued=1 and ContainerOutBoundNotifyID='" + Replace(bookingid, "'", "''") + "'"
        mdsF = New DataSet
        mdsF = ReadDataSet(msql)
        ' Cleared before the check, so fCongnoCC sees an empty grid, and a zero invoice total, for
        ' a booking with no rows.
        dgdviewCC.Rows.Clear()
        If mdsF.Tables(0).Rows.Count > 0 Then

            For i As Integer = 0 To mdsF.Tables(0).Rows.Count - 1
                dgdviewCC.Rows.Add(1)
                Dim K As Integer = dgdviewCC.RowCount - 1

                dgdviewCC.Item("FreightSale_IDcc", K).Value = mdsF.Tables(0).Rows(i)("FreightSale_ID").ToString
                dgdviewCC.Item("ContainerOutBoundNotifyIDcc", K).Value = mdsF.Tables(0).Rows(i)("ContainerOutBoundNotifyID").ToString
                dgdviewCC.Item("ChargeCodecc", K).Value = mdsF.Tables(0).Rows(i)("ChargeCode").ToString
                dgdviewCC.Item("filenofreightcc", K).Value = fileno
                dgdviewCC.Item("Chargecc", K).Value = mdsF.Tables(0).Rows(i)("Charge").ToString
                dgdviewCC.Item("Unitcc", K).Value = mdsF.Tables(0).Rows(i)("Unit").ToString
                dgdviewCC.Item("kindcc", K).Value = mdsF.Tables(0).Rows(i)("kind").ToString
                dgdviewCC.Item("Freightcc", K).Value = mdsF.Tables(0).Rows(i)("Freight").ToString
                dgdviewCC.Item("Paytermcc", K).Value = mdsF.Tables(0).Rows(i)("Payterm").ToString
                dgdviewCC.Item("FreightSalecc", K).Value = mdsF.Tables(0).Rows(i)("FreightSale").ToString
                dgdviewCC.Item("paytermsalecc", K).Value = mdsF.Tables(0).Rows(i)("paytermsale").ToString
                dgdviewCC.Item("FreightSpecialcc", K).Value = mdsF.Tables(0).Rows(i)("FreightSpecial").ToString
                dgdviewCC.Item("PaytermSpecialcc", K).Value = mdsF.Tables(0).Rows(i)("PaytermSpecial").ToString
                ' A null commission or tax arrives here as an empty string, which fCongnoCC treats
                ' as 0.
                dgdviewCC.Item("commisioncuscc", K).Value = mdsF.Tables(0).Rows(i)("commisioncus").ToString
                dgdviewCC.Item("taxcc", K).Value = mdsF.Tables(0).Rows(i)("tax").ToString
                dgdviewCC.Item("remaincc", K).Value = mdsF.Tables(0).Rows(i)("remain").ToString
                dgdviewCC.Item("ServiceTermPOLcc", K).Value = mdsF.Tables(0).Rows(i)("ServiceTermPOL").ToString
                dgdviewCC.Item("ServiceTermPODcc", K).Value = mdsF.Tables(0).Rows(i)("ServiceTermPOD").ToString
                dgdviewCC.Item("Notecc", K).Value = mdsF.Tables(0).Rows(i)("Note").ToString
                dgdviewCC.Item("Remarkscc", K).Value = mdsF.Tables(0).Rows(i)("Remarks").ToString
                dgdviewCC.Item("userupdatetarrifcc", K).Value = mdsF.Tables(0).Rows(i)("userupdatetarrif").ToString
                dgdviewCC.Item("DateUpdatetarrifcc", K).Value = mdsF.Tables(0).Rows(i)("DateUpdatetarrif").ToString
                dgdviewCC.Item("userupdatesalecc", K).Value = mdsF.Tables(0).Rows(i)("userupdatesale").ToString
                dgdviewCC.Item("dateupdatesalecc", K).Value = mdsF.Tables(0).Rows(i)("dateupdatesale").ToString
                dgdviewCC.Item("UserUpdateSpecialcc", K).Value = mdsF.Tables(0).Rows(i)("UserUpdateSpecial").ToString
                dgdviewCC.Item("dateupdatespecialcc", K).Value = mdsF.Tables(0).Rows(i)("dateupdatespecial").ToString
                dgdviewCC.Item("Continuedcc", K).Value = mdsF.Tables(0).Rows(i)("Continued").ToString
                dgdviewCC.Item("Editablecc", K).Value = mdsF.Tables(0).Rows(i)("Editable").ToString
                dgdviewCC.Item("Approvecc", K).Value = mdsF.Tables(0).Rows(i)("Approve").ToString
                dgdviewCC.Item("UserIdcc", K).Value = mdsF.Tables(0).Rows(i)("UserId").ToString
                dgdviewCC.Item("UpdateTimecc", K).Value = mdsF.Tables(0).Rows(i)("UpdateTime").ToString
            Next
            InsertAutoNumberToGrid(dgdviewCC)
        End If
    End Sub
    ''' <summary>
    ''' Fills dgdhandling in two steps: it finds the booking's live bill of lading, then loads that
    ''' bill's live handling rows marked foragency=1.
    ''' </summary>
    Sub queryViewHandling(ByVal booking_id As String)
        Dim mds2 As New DataSet
        Dim msql As String
        Dim bl_id As String
        Dim msql2 As String = "select bl_id from billoflading  where containeroutboundnotifyID='" + Replace(booking_id, "'", "''") + "' and continued=1 "
        mds2 = ReadDataSet(msql2)
        ' Clearing first leaves the grid empty when the booking has no live bill of lading.
        dgdhandling.Rows.Clear()

        If mds2.Tables(0).Rows.Count > 0 Then
            ' If several bills of lading match, only the first row's bl_id is used.
            bl_id = mds2.Tables(0).Rows(0)("bl_id").ToString
            msql = " select * "
            msql = msql & " From handlingoutbound left join billoflading on handlingoutbound.bl_id=billoflading.bl_id "
            ' Because billoflading.continued=1 is tested in the WHERE clause, handling rows
            ' without a matching bill are dropped, just as an inner join would drop them.
            msql = msql & " where handlingoutbound.continued=1 and handlingoutbound.bl_id='" + Replace(bl_id, "'", "''") + "' and billoflading.continued=1 and foragency=1 "
            Dim mdsF As New DataSet
            mdsF = ReadDataSet(msql)
            If mdsF.Tables(0).Rows.Count > 0 Then

                For i As Integer = 0 To mdsF.Tables(0).Rows.Count - 1
                    dgdhandling.Rows.Add(1)
                    Dim K As Integer = dgdhandling.RowCount - 1

                    dgdhandling.Item("handlingoutboundID", K).Value = mdsF.Tables(0).Rows(i)("handlingoutboundID").ToString
                    dgdhandling.Item("bl_id", K).Value = mdsF.Tables(0).Rows(i)("bl_id").ToString
                    dgdhandling.Item("agency_id", K).Value = mdsF.Tables(0).Rows(i)("agency_id").ToString
                    ' bl_no comes from the joined billoflading table.
                    dgdhandling.Item("handlingbl_no", K).Value = mdsF.Tables(0).Rows(i)("bl_no").ToString
                    dgdhandling.Item("AgencyName", K).Value = mdsF.Tables(0).Rows(i)("AgencyName").ToString
                    dgdhandling.Item("price", K).Value = mdsF.Tables(0).Rows(i)("price").ToString
                    dgdhandling.Item("currency", K).Value = mdsF.Tables(0).Rows(i)("currency").ToString
                    dgdhandling.Item("handlingTax", K).Value = mdsF.Tables(0).Rows(i)("Tax").ToString
                    dgdhandling.Item("handlingremarks", K).Value = mdsF.Tables(0).Rows(i)("remarks").ToString
                    dgdhandling.Item("foragency", K).Value = mdsF.Tables(0).Rows(i)("foragency").ToString
                    dgdhandling.Item("handlingUserID", K).Value = mdsF.Tables(0).Rows(i)("UserID").ToString
                    dgdhandling.Item("handlingUpdatetime", K).Value = mdsF.Tables(0).Rows(i)("Updatetime").ToString
                Next
                InsertAutoNumberToGrid(dgdhandling)
            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same two-step lookup as queryViewHandling, but it keeps the rows with foragency=0 and fills
    ''' dgdViewCS.
    ''' </summary>
    Sub queryViewCS(ByVal booking_id As String)
        Dim mds2 As New DataSet
        Dim msql As String
        Dim bl_id As String
        Dim msql2 As String = "select bl_id from billoflading  where containeroutboundnotifyID='" + Replace(booking_id, "'", "''") + "' and continued=1 "
        mds2 = ReadDataSet(msql2)
        ' Clearing first leaves the grid empty when no live bill of lading exists.
        dgdViewCS.Rows.Clear()
        If mds2.Tables(0).Rows.Count > 0 Then
            bl_id = mds2.Tables(0).Rows(0)("bl_id").ToString
            msql = " select * "
            msql = msql & " From handlingoutbound left join billoflading on handlingoutbound.bl_id=billoflading.bl_id "
            ' Only the foragency value differs from the handling query, so the two grids split one
            ' bill's handling rows between them.
            msql = msql & " where handlingoutbound.continued=1 and handlingoutbound.bl_id='" + Replace(bl_id, "'", "''") + "' and billoflading.continued=1 and foragency=0 "
            Dim mdsF As New DataSet
            mdsF = ReadDataSet(msql)
            If mdsF.Tables(0).Rows.Count > 0 Then

                For i As Integer = 0 To mdsF.Tables(0).Rows.Count - 1
                    dgdViewCS.Rows.Add(1)
                    Dim K As Integer = dgdViewCS.RowCount - 1

                    dgdViewCS.Item("handlingoutboundIDcs", K).Value = mdsF.Tables(0).Rows(i)("handlingoutboundID").ToString
                    dgdViewCS.Item("bl_idcs", K).Value = mdsF.Tables(0).Rows(i)("bl_id").ToString
                    dgdViewCS.Item("agency_idcs", K).Value = mdsF.Tables(0).Rows(i)("agency_id").ToString
                    dgdViewCS.Item("bl_nocs", K).Value = mdsF.Tables(0).Rows(i)("bl_no").ToString
                    dgdViewCS.Item("AgencyNamecs", K).Value = mdsF.Tables(0).Rows(i)("AgencyName").ToString
                    dgdViewCS.Item("pricecs", K).Value = mdsF.Tables(0).Rows(i)("price").ToString
                    dgdViewCS.Item("currencycs", K).Value = mdsF.Tables(0).Rows(i)("currency").ToString
                    dgdViewCS.Item("Taxcs", K).Value = mdsF.Tables(0).Rows(i)("Tax").ToString
                    dgdViewCS.Item("remarkscs", K).Value = mdsF.Tables(0).Rows(i)("remarks").ToString
                    dgdViewCS.Item("foragencycs", K).Value = mdsF.Tables(0).Rows(i)("foragency").ToString
                    dgdViewCS.Item("UserIDcs", K).Value = mdsF.Tables(0).Rows(i)("UserID").ToString
                    dgdViewCS.Item("Updatetimecs", K).Value = mdsF.Tables(0).Rows(i)("Updatetime").ToString
                Next
                InsertAutoNumberToGrid(dgdViewCS)
            End If
        Else

        End If
    End Sub

End Class

' Saves the container outbound notify form and resets it afterwards. cmdOK_Click checks that the
' typed company and salesperson exist. It then copies the form controls into a
' ContainerOutboundNotify row through an ADO recordset: a new row with a fresh id for Add and RV,
' or the opened row for Edit. For RV, setEditable then changes the row the form was opened on, and
' the grid is requeried with mFilter and the previously selected row index. Saving and
' cmdCancel_Click both return the form to the Normal status, restore the menu and re-enable the
' grid.
Imports System.Data
Imports System.Data.SqlClient
Imports ADODB
Imports VB = Microsoft.VisualBasic

Partial Public Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The save has two gates. First the company and salesperson lookups must each return a row, or
    ''' a warning is shown and nothing is written. Then CheckData must pass and mStatus must be Add,
    ''' Edit or RV; in any other status the click validates and stops. The one recordset object is
    ''' opened again for the booking-online step, so it is closed between the two opens.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim adoCommand As New ADODB.Recordset
        Try
            Dim i As Integer = -1
            Dim fn As String = ""
            Dim fv As String = ""
            Dim rds As New DataSet
            ' The company must match an existing customer. The typed text is compared for
            ' equality, so % or _ in it are matched literally.
            Dim ss As String = " select * from customer where company = N'" & cboCompany.Text.Replace("'", "''") & "'"
            ' ReadDataSet's first table is checked, and any row at all counts as a match.
            rds = ReadDataSet(ss)
            If rds.Tables(0).Rows.Count = 0 Then
                DisplayMessage(True, "Please check Company.!", "", 48) : Exit Sub
            End If

            Dim rdsSale As New DataSet
            ' The salesperson code is checked the same way.
            Dim sql As String = " select * from sale where salecode = N'" & cbosale.Text.Replace("'", "''") & "'"
            rdsSale = ReadDataSet(sql)
            If rdsSale.Tables(0).Rows.Count = 0 Then
                DisplayMessage(True, "Please check Sale Man.!", "", 48) : Exit Sub
            End If

            ' i keeps the grid's selected row so the requery after saving can restore it; it stays
            ' -1 when the grid is empty.
            If dgdContianerOutboundNotify.RowCount > 0 Then
                i = dgdContianerOutboundNotify.CurrentRow.Index
            End If

            If CheckData() And (mStatus = "Add" Or mStatus = "Edit" Or mStatus = "RV") Then
                Dim str As String

                str = "SELECT * "
                str += "FROM ContainerOutboundNotify "
                str += "WHERE ContainerOutBoundNotifyId = '" & Replace(mContainerOutboundNotifyId, "'", "''") & "' AND ContainerOutBoundNotifyId <> '{00000000-0000-0000-0000-000000000000}' "
                ' The recordset opens the row whose id is mContainerOutboundNotifyId with
                ' optimistic locking. Edit changes that row in place, while Add and RV use the
                ' cursor only to append a row with AddNew.
                adoCommand.Open(str, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

                With adoCommand
                    If mStatus = "Add" Or mStatus = "RV" Then
                        ' Add and RV both insert a new row with a new id, so the row opened for an
                        ' RV is not changed by this update. mFilter is narrowed to the typed
                        ' booking number so the requery below shows the saved booking.
                        .AddNew()
                        .Fields("ContainerOutBoundNotifyId").Value = uniqueidentifier.NewId()
                        mFilter = " And ContainerOutboundNotify.BookingNo='" & txtBookingNo.Text.Trim.Replace("'", "''") & "'"
                    End If

                    ' The id is read after AddNew. For a new row it is the one just generated, and
                    ' for Edit it is the existing one. mIDNEW is the value checkBookingEDI later
                    ' writes into BookingEDI.
                    Dim mNewSEI As String = .Fields("ContainerOutBoundNotifyId").Value
                    mIDNEW = mNewSEI
                    BookingId = mNewSEI
                    ' A failure on these two text fields shows a message but does not stop the
                    ' save. The remaining fields are still set and the row is still updated.
                    Try
                        .Fields("shippingmarks").Value = txtshippingmarks.Text
                        .Fields("descriptionofgood").Value = txtdescriptionofGood.Text
                    Catch ex As Exception
                        DisplayMessage(True, "Shipping Marks, Description - NPV", "", 48)
                    End Try
                    .Fields("Deadlineforpayment").Value = txtDFP.Text
                    .Fields("Deadfreightcondition").Value = txtDFC.Text
                    .Fields("Othertermsconditions").Value = txtOTC.Text
                    .Fields("delivery").Value = txtdelivery.Text
                    .Fields("delivery").Value = txtdelivery.Text
                    .Fields("placeofreceipt").Value = txtplaceofreceipt.Text
                    .Fields("pkgs").Value = txtlcl_quantity1.Text
                    .Fields("bkcarrier").Value = txtBKcarrier.Text
                    .Fields("type_").Value = txttypec.Text
                    .Fields("fcllcl").Value = cbofcllcl.Text
                    .Fields("mbl").Value = txtmbl.Text
                    .Fields("hbl").Value = txthbl.Text
                    .Fields("connvsl").Value = txtconnvsl.Text
                    .Fields("voy").Value = txtvoy.Text
                    .Fields("etdts").Value = txtetdTS.Text
                    .Fields("quantity").Value = TXTQUANTITY.Text
                    .Fields("quantity1").Value = txtquantity1.Text
                    .Fields("quantity2").Value = txtquantity2.Text
                    .Fields("type").Value = txtType.Text
                    .Fields("type1").Value = txttype1.Text
                    .Fields("type2").Value = txttype2.Text
                    .Fields("shipper").Value = txtshipper.Text
                    .Fields("consignee").Value = txtConsignee.Text
                    .Fields("notify").Value = txtnotify.Text
                    .Fields("sr").Value = txtsr.Text
                    .Fields("br").Value = txtbr.Text
                    .Fields("BookingNo").Value = txtBookingNo.Text
                    .Fields("fileno").Value = txtfileno.Text
                    ' FindValueID maps the combo text to its id, which is stored inside braces: an
                    ' id abc is saved as {abc}.
                    .Fields("Customer_ID").Value = "{" & FindValueID(cboCompany, cboCompany.Text) & "}"
                    .Fields("CARRIER").Value = cboVessel.Text.Trim()
                    .Fields("ETD").Value = dtpLeavingDate.Value.Date
                    .Fields("ETA").Value = dtpETA.Value.Date
                    .Fields("VOYNO").Value = txtPreVoyNo.Text.Trim()
                    ' lichtau joins vessel, voyage number and departure date with no separator.
                    ' The date becomes text in the current culture's format, so identical values
                    ' can give different strings on differently configured machines.
                    .Fields("lichtau").Value = cboVessel.Text.Trim() & txtPreVoyNo.Text.Trim() & dtpLeavingDate.Value.Date
                    .Fields("CAPACITY").Value = txtFeederCapacity.Text.Trim()
                    .Fields("SLOT").Value = txtFeederSlot.Text.Trim()
                    .Fields("Sale_ID").Value = "{" & FindValueID(cbosale, cbosale.Text.Trim) & "}"
                    .Fields("SaleName").Value = txtSaleName.Text.Trim
                    .Fields("SaleCode").Value = cbosale.Text.Trim
                    .Fields("Representative").Value = Trim(cboRepresentative.Text)
                    .Fields("ReceiptContainer").Value = Trim(txtReceiptContainer.Text)
                    .Fields("VIA2").Value = Trim(txtVIA2.Text)
                    .Fields("VIA3").Value = Trim(txtVia3.Text)
                    .Fields("VIA4").Value = Trim(txtvia4.Text)
                    .Fields("ServiceContract").Value = Trim(txtServiceContract.Text)
                    .Fields("shippingline").Value = Trim(cboshippingline.Text)
                    Try
                        ' If the market lookup throws, a fixed constant id is stored instead and
                        ' the save goes on.
                        .Fields("Market_ID").Value = "{" & FindValueID(cboMarket, cboMarket.Text.Trim) & "}"
                    Catch ex As Exception
                        .Fields("Market_ID").Value = "{00000000-0000-0000-0000-000000000000}"
                    End Try
                    .Fields("Cold").Value = Trim(txtCold.Text)
                    .Fields("CustomsLiquiDate").Value = Trim(txtCustomsLiquidate.Text.ToString)
                    .Fields("PackingWay").Value = Trim(txtPackingWay.Text)
                    ' quantity was already assigned untrimmed above; this later assignment
                    ' overwrites it with the trimmed text.
                    .Fields("quantity").Value = Trim(TXTQUANTITY.Text)
                    .Fields("gw").Value = Trim(TXTGW.Text)
                    .Fields("volumn").Value = Trim(TXTVOLUMN.Text)
                    .Fields("SpencialEquipment").Value = Trim(txtSpencialEquipment.Text)
                    .Fields("Commondity").Value = cboCommondity.Text.Trim
                    .Fields("Tranship").Value = Trim(cbotranship.Text)
                    .Fields("LeavingDate").Value = dtpLeavingDate.Value.Date
                    .Fields("PortOfUnLoading").Value = Trim(cboPortOfUnLoading.Text)
                    .Fields("Destination").Value = Trim(cboDestination.Text)
                    .Fields("BookingPerson").Value = Trim(cboBookingPerson.Text)
                    .Fields("BookingDate").Value = dtpBookingDate.Value.Date
                    .Fields("WeekOfYear").Value = WeekOfYear()
                    ' Ventilation is stored upper-cased, so vent 25 becomes VENT 25.
                    .Fields("Ventilation").Value = UCase(Trim(txtVentilation.Text))
                    .Fields("EmptyContainerPlace").Value = Trim(cboEmptyContainerPlace.Text)
                    .Fields("Ngaycapcont").Value = DTPNgayCapCont.Value.Date
                    .Fields("FullReturnContainerPlace").Value = Trim(txtReturnPlace.Text)
                    .Fields("Remarks").Value = Trim(txtRemarks.Text)
                    .Fields("SpecialRemarks").Value = Trim(txtSpecialRemarks.Text)
                    .Fields("MaxWMainPort").Value = Trim(txtMWMP.Text)
                    .Fields("MaxWLocal").Value = Trim(txtMWL.Text)
                    .Fields("ContactUs").Value = Trim(txtContactUs.Text)
                    .Fields("ServiceFeeder").Value = Trim(txtServiceFeeder.Text)
                    ' Trim on a Boolean turns the check state into the text True or False, and
                    ' that text is what these six fields receive.
                    .Fields("LocalCargo").Value = Trim(chkLoCalcargo.Checked)
                    .Fields("EmptyMoving").Value = Trim(chkEmptyMoving.Checked)
                    .Fields("TransiteCargo").Value = Trim(chkTranSiteCargo.Checked)
                    .Fields("SOC").Value = Trim(chkSOC.Checked)
                    .Fields("SlotExchange").Value = Trim(chkSlotExchange.Checked)
                    .Fields("FOBCargo").Value = Trim(chkFOBCargo.Checked)
                    .Fields("PaymentTerm").Value = Trim(txtPaymentTerm.Text)
                    ' Each send date is written only when its check box is ticked, and otherwise
                    ' the field is assigned Nothing. Trim converts the picker's full date and time
                    ' to text before it is stored.
                    If chkFirst.Checked Then
                        .Fields("FirstSendDate").Value = Trim(DTPFirstSend.Value)
                    Else
                        .Fields("FirstSendDate").Value = Nothing
                    End If
                    If chkSecond.Checked Then
                        .Fields("SecondSendDate").Value = Trim(DTPSecondSend.Value)
                    Else
                        .Fields("SecondSendDate").Value = Nothing
                    End If
                    If chkThird.Checked Then
                        .Fields("ThirdSendDate").Value = Trim(DTPThirdSend.Value)
                    Else
                        .Fields("ThirdSendDate").Value = Nothing
                    End If
                    .Fields("SupplyOrderPlace").Value = cboSupplyOrderPlace.Text.Trim
                    ' Gio1 loses every space, not only those at the ends, so 10 30 becomes 1030.
                    ' Gio2 gets the same treatment before its Trim.
                    .Fields("Gio1").Value = txtgio1.Text.Replace(" ", "")
                    .Fields("Gio2").Value = Trim(txtgio2.Text.Replace(" ", ""))
                    .Fields("AMPM1").Value = Trim(txtAMPM1.Text)
                    .Fields("AMPM2").Value = Trim(txtAMPM2.Text)
                    .Fields("DateClosing1").Value = Trim(DTPClosing1.Value.Date)
                    .Fields("DateClosing2").Value = Trim(DTPClosing2.Value.Date)
                    .Fields("TruckCompany").Value = Trim(txtTruckCompany.Text)
                    .Fields("PortOfLoading").Value = Trim(cboPortOfLoading.Text)
                    .Fields("limitedBooking").Value = dtplimitedbooking.Value.Date
                    .Fields("GioBD").Value = Trim(txtgioBD.Text)
                    .Fields("AMPMBD").Value = Trim(txtAMPMBD.Text)
                    .Fields("BD").Value = DateTimePicker8.Value
                    ' BC is set to OK on every save. For an RV, setEditable afterwards writes RD
                    ' into the row the form was opened on.
                    .Fields("BC").Value = "OK"
                    ' IIf stores 1 when the order lock box is ticked and 0 when it is not.
                    .Fields("lockorder").Value = IIf(chkCheckOrder.Checked, 1, 0)
                    .Fields("cont1").Value = Trim(txtc1.Text)
                    .Fields("cont2").Value = Trim(txtc2.Text)
                    .Fields("cont3").Value = Trim(txtc3.Text)
                    .Fields("cont4").Value = Trim(txtc4.Text)
                    .Fields("seal1").Value = Trim(txts1.Text)
                    .Fields("seal2").Value = Trim(txts2.Text)
                    .Fields("seal3").Value = Trim(txts3.Text)
                    .Fields("seal4").Value = Trim(txts4.Text)
                    ' Update writes the row; a rejected value or a conflict under optimistic
                    ' locking raises an error that goes to the Catch.
                    .Update()
                    DisplayMessage(True, "Saving is OK!", "", 48)
                End With

                adoCommand.Close()
                dgdContianerOutboundNotify.Enabled = True

                ' For RV, setEditable receives mContainerOutboundNotifyId, which is the row the
                ' form was opened on, not the new id. That row's Editable is flipped, BC becomes
                ' RD and CONTINUED becomes 0.
                If mStatus = "RV" Then setEditable(mContainerOutboundNotifyId)

                ' Both branches make the same call, passing mFilter and the saved row index i.
                If mStatus = "Edit" Or mStatus = "RV" Then
                    QueryContainerOutboundNotify(mFilter, 1, i)
                Else
                    QueryContainerOutboundNotify(mFilter, 1, i)
                End If

                fraUpdate.Visible = False
                ReFormat()
                SetMenu(True)
                ' The status returns to Normal before the optional mail step. If that step fails,
                ' the Catch reports it after the booking is already stored.
                mStatus = "Normal"
                reText(mStatus)
                blnUpdated = True
                dtp = False
                ' For an online booking, the customer is mailed the new booking number. The
                ' BOOKINGONLINE row with Continued=1 then receives that number; only the first
                ' matching row is changed, and none if the row is missing.
                If chkBookingOnlineInfo.Checked Then
                    Dim strSubject, strBody As String
                    strSubject = "Booking Đặt qua mạng của quý khách đã đựơc hoàn thành với số booking là :"
                    strBody = strSubject & txtBookingNo.Text & " xin quý khách hãy kiểm tra lại trên trang web: http://www.shipping.example/booking.aspx "

                    ' SendMail runs before the BOOKINGONLINE update, so if sending throws, the
                    ' booking number is not recorded there.
                    SendMail("booking@shipping.example", txtBookingOnlineEmail.Text, "Booking Confirm infomation", strBody)
                    str = "select * from BOOKINGONLINE Where BookingOnlineNo='" & txtBookingOnlineNo.Text.Replace("'", "''") & "' And Continued=1"
                    adoCommand.Open(str, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                    If Not adoCommand.EOF Then
                        adoCommand.Fields("BookingNo").Value = txtBookingNo.Text
                        adoCommand.Update()
                    End If
                    adoCommand.Close()
                End If

            End If
        Catch ex As Exception
            ' Any error shows msgErr's text and closes the recordset through CloseRecordset. The
            ' reset steps above are skipped, so the form stays in its edit state.
            MsgBox(msgErr(Me, Err.Description, ""))
            CloseRecordset(adoCommand)
        End Try
    End Sub
    ''' <summary>
    ''' After the user confirms, moves BookingEDI rows still marked Continued=1 from the old booking
    ''' id to the new one. Both parameters are wrapped in braces, but the id written is mIDNEW as
    ''' set by cmdOK_Click, so the call belongs after a save. The ADO recordset on strConn only
    ''' checks whether a row exists, and the update itself runs on its own SqlClient connection to
    ''' strconnDG. Nothing changes when no row matches or the answer is not 1.
    ''' </summary>
    Sub checkBookingEDI(ByVal IDOLD As String, ByVal IDNEW As String)
        Dim rs As New ADODB.Recordset
        Dim rs2 As New ADODB.Recordset

        Dim sql As String
        Dim sqlUpdate As String
        Dim Msg As String
        IDOLD = "{" & IDOLD & "}"
        IDNEW = "{" & IDNEW & "}"
        '---------Kiem tra booking edi------------
        sql = "Select * from BookingEDI where ContainerOutBoundNotifyId= '" & IDOLD.Replace("'", "''") & "' and continued=1 "
        rs.Open(sql, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        Dim con As SqlClient.SqlConnection
        Dim comad As SqlClient.SqlCommand
        If Not rs.EOF Then
            Msg = "Do you want to copy EDI ?"
            If ConfirmMessage(True, Msg) = 1 Then
                sqlUpdate = "Update bookingedi Set ContainerOutBoundNotifyId='" & Replace(mIDNEW, "'", "''") & "' where Continued=1 and ContainerOutBoundNotifyId='" & IDOLD.Replace("'", "''") & "'"
                con = New SqlClient.SqlConnection(strconnDG)
                con.Open()
                comad = New SqlClient.SqlCommand(sqlUpdate, con)
                comad.CommandType = CommandType.Text
                comad.CommandText = sqlUpdate
                comad.ExecuteNonQuery()
                con.Close() : con.Dispose()
                comad.Dispose()
            End If
        End If
        rs.Close()

    End Sub
    ''' <summary>
    ''' Opens the same ContainerOutboundNotify row three times, each time updating one field.
    ''' Editable is set to the opposite of its stored value, BC becomes RD and CONTINUED becomes 0.
    ''' The row must exist, because reading Editable on an empty recordset raises an error; when
    ''' called from cmdOK_Click, that error is reported after the new row is already saved.
    ''' </summary>
    Sub setEditable(ByVal ID As String)
        Dim rs As New ADODB.Recordset
        Dim sql As String
        Dim b As Boolean
        ID = "{" & ID & "}"
        sql = "Select * from ContainerOutboundNotify where ContainerOutBoundNotifyId= '" & ID.Replace("'", "''") & "'"
        rs.Open(sql, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        b = Not rs.Fields("Editable").Value
        rs.Update("Editable", b)
        rs.Close()
        rs.Open(sql, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        rs.Update("BC", "RD")
        rs.Close()
        rs.Open(sql, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        b = Not rs.Fields("Editable").Value
        rs.Update("CONTINUED", 0)
        rs.Close()

    End Sub
    ''' <summary>
    ''' Leaves edit mode without writing anything. The reset is the same as after a save, except
    ''' that blnUpdated is not set and the grid is not requeried.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdContianerOutboundNotify.Enabled = True
        dtp = False
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Fills cboBookingPerson with users whose disContinued is 0, sorted by usr descending, using
    ''' usr as the value and name as the shown text.
    ''' </summary>
    Sub queryBookingPerson()
        On Error GoTo ErrHandler
        Dim sql, ValueField, DisplayField As String

        ValueField = "usr"
        DisplayField = "name"


        sql = "Select usr,name From userlist where  disContinued=0 Order By usr desc"

        loadDataToObject(cboBookingPerson, sql, ValueField, DisplayField)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cobPortOfUnLoading_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPortOfUnLoading.Leave

    End Sub

    Private Sub cobDestination_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDestination.Leave

    End Sub

    Private Sub cboCompany_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.Leave

    End Sub

    ''' <summary>
    ''' An empty id from FindValueID skips the lookup. The customer must still have Continued=1, and
    ''' the first matching row's Customer_ID is stored in CustomerID and passed to
    ''' QueryPresentative. Fill opens and closes the SqlClient connection itself, so no explicit
    ''' Open is needed.
    ''' </summary>
    Private Sub cboCompany_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.SelectedValueChanged
        On Error GoTo ErrHandler
        Dim pID As String = FindValueID(cboCompany, cboCompany.Text)
        If pID <> "" Then
            Dim cn As New SqlClient.SqlConnection(strconnDG)
            Dim ds As New DataSet()
            Dim dt As New DataTable()
            Dim dta As SqlClient.SqlDataAdapter
            Dim com_Renamed As SqlClient.SqlCommand
            Dim SQL As String
            SQL = "Select * from Customer Where Customer_ID='" & pID.Replace("'", "''") & "' And Continued=1 "
            com_Renamed = New SqlClient.SqlCommand(SQL, cn)
            dta = New SqlClient.SqlDataAdapter(com_Renamed)
            dta.Fill(ds, "Bill")
            dt = ds.Tables(0)
            If dt.Rows.Count > 0 Then
                CustomerID = dt.Rows(0).Item("Customer_ID").ToString
                QueryPresentative(CustomerID)

            End If
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cboVessel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVessel.Leave

    End Sub

    Private Sub cboVessel_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboVessel.MouseDoubleClick
        On Error GoTo ErrHandler
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

End Class

' Fills the booking form from one row of the booking grid. RefreshData reads the row's booking
' number and looks up the matching continued row in ContainerOutboundNotify for six receipt-term
' boxes. It then calls QueryVessel and RefreshBookingEDI, and copies the rest of the grid cells
' into the form's controls by column name. Some groups of assignments have their own Try blocks
' that swallow or report errors and carry on. Anywhere else, a failing cell stops the load at that
' point, and the outer handler shows the message. WeekOfYear turns the leaving date into a week
' number using en-US calendar rules.
Imports ADODB
Imports System.Windows.Forms
Imports System.Data
Imports VB = Microsoft.VisualBasic
Imports DevComponents.DotNetBar

Partial Public Class frmContainerOutBoundNotify
    Inherits Office2007Form

    ''' <summary>
    ''' index is a grid row number. A negative index, as when no row is selected, returns at once
    ''' and leaves every control as it was. Apart from the six receipt-term boxes, all values come
    ''' from the grid row's cells, so the grid must carry every column named below. A missing column
    ''' name throws.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        Try
            If index < 0 Then
                Exit Sub
            End If
            ' A null cell gives an empty string here through DBNull's ToString. A cell whose Value
            ' is Nothing throws and goes to the outer handler before any control changes.
            Dim mbookingno As String = dgdContianerOutboundNotify.Item("BookingNo", index).Value.ToString
            Dim ds As New DataSet
            Dim sqlstr As String
            ' Single quotes in the booking number are doubled before it goes into the SQL text, so
            ' O'BK becomes O''BK. Only rows with continued set to 1 qualify.
            sqlstr = "select * from ContainerOutboundNotify where bookingno='" & mbookingno.Replace("'", "''") & "' and continued=1 "
            ' Only the first table of the result is read, and below only its first row. When
            ' several continued rows share a booking number, the rest are ignored.
            ds = ReadDataSet(sqlstr)
            ' With no matching row, the six receipt-term boxes are cleared, so none keeps what
            ' the previously shown booking put there.
            If ds.Tables(0).Rows.Count > 0 Then
                ' A failure on any of these six columns is ignored silently. Boxes filled before
                ' the failing column keep the new values, and those after it keep the previous
                ' booking's text.
                Try
                    txtplaceofreceipt.Text = ds.Tables(0).Rows(0).Item("placeofreceipt").ToString
                    txtlcl_quantity1.Text = ds.Tables(0).Rows(0).Item("pkgs").ToString
                    txtdelivery.Text = ds.Tables(0).Rows(0).Item("delivery").ToString
                    txtDFP.Text = ds.Tables(0).Rows(0).Item("Deadlineforpayment").ToString
                    txtDFC.Text = ds.Tables(0).Rows(0).Item("Deadfreightcondition").ToString
                    txtOTC.Text = ds.Tables(0).Rows(0).Item("Othertermsconditions").ToString
                Catch ex As Exception

                End Try

            Else
                txtplaceofreceipt.Text = ""
                txtlcl_quantity1.Text = ""
                txtdelivery.Text = ""
                txtDFP.Text = ""
                txtDFC.Text = ""
                txtOTC.Text = ""
            End If
            ' These two calls run before the grid values are copied, so they see the controls as
            ' they were before this row's copy. RefreshBookingEDI gets mContainerOutboundNotifyId,
            ' which this method never sets, so its value is whatever earlier code left there.
            QueryVessel()
            RefreshBookingEDI(mContainerOutboundNotifyId)

            Try
                Try
                    ' bkcarrier has its own Try, so a failure on that column does not skip mbl
                    ' through br.
                    txtBKcarrier.Text = dgdContianerOutboundNotify.Item("bkcarrier", index).Value.ToString
                Catch ex As Exception

                End Try

                ' mbl through br share one Try. The first failing column silently skips every
                ' later assignment in this group, and the load then goes on at fcllcl.
                txtmbl.Text = dgdContianerOutboundNotify.Item("mbl", index).Value.ToString
                txthbl.Text = dgdContianerOutboundNotify.Item("hbl", index).Value.ToString
                txtconnvsl.Text = dgdContianerOutboundNotify.Item("connvsl", index).Value.ToString
                txtvoy.Text = dgdContianerOutboundNotify.Item("voy", index).Value.ToString
                txtetdTS.Text = dgdContianerOutboundNotify.Item("etdts", index).Value.ToString
                txttypec.Text = dgdContianerOutboundNotify.Item("type_", index).Value.ToString

                txtshipper.Text = dgdContianerOutboundNotify.Item("shipper", index).Value.ToString
                txtConsignee.Text = dgdContianerOutboundNotify.Item("consignee", index).Value.ToString
                txtnotify.Text = dgdContianerOutboundNotify.Item("notify", index).Value.ToString
                txtsr.Text = dgdContianerOutboundNotify.Item("sr", index).Value.ToString
                txtbr.Text = dgdContianerOutboundNotify.Item("br", index).Value.ToString
            Catch ex As Exception

            End Try
            ' From here on, assignments are unguarded except the shipping-line pair. A throw jumps
            ' to the outer handler, shows the error, and leaves every later control with its old
            ' content.
            cbofcllcl.Text = dgdContianerOutboundNotify.Item("fcllcl", index).Value.ToString

            TXTQUANTITY.Text = dgdContianerOutboundNotify.Item("quantity", index).Value.ToString
            txtquantity1.Text = dgdContianerOutboundNotify.Item("quantity1", index).Value.ToString
            txtquantity2.Text = dgdContianerOutboundNotify.Item("quantity2", index).Value.ToString
            txtType.Text = dgdContianerOutboundNotify.Item("type", index).Value.ToString
            txttype1.Text = dgdContianerOutboundNotify.Item("type1", index).Value.ToString
            txttype2.Text = dgdContianerOutboundNotify.Item("type2", index).Value.ToString
            txtBookingNo.Text = dgdContianerOutboundNotify.Item("BookingNo", index).Value.ToString
            txtfileno.Text = dgdContianerOutboundNotify.Item("fileno", index).Value.ToString
            txtServiceContract.Text = dgdContianerOutboundNotify.Item("ServiceContract", index).Value.ToString
            ' The combo's text is whatever FindIDValue returns for the stored Customer_ID, not the
            ' raw ID. Market_ID and Sale_ID below go through the same call.
            cboCompany.Text = FindIDValue(cboCompany, dgdContianerOutboundNotify.Item("Customer_ID", index).Value.ToString)
            cboRepresentative.Text = dgdContianerOutboundNotify.Item("Representative", index).Value.ToString
            cboCommondity.Text = dgdContianerOutboundNotify.Item("Commondity", index).Value.ToString
            txtServiceFeeder.Text = dgdContianerOutboundNotify.Item("ServiceFeeder", index).Value.ToString
            ' Only the port of unloading is trimmed, so surrounding spaces in the stored value do
            ' not reach the combo.
            cboPortOfUnLoading.Text = dgdContianerOutboundNotify.Item("PortOfUnLoading", index).Value.ToString.Trim
            cboDestination.Text = dgdContianerOutboundNotify.Item("Destination", index).Value.ToString
            cboMarket.Text = FindIDValue(cboMarket, dgdContianerOutboundNotify.Item("Market_ID", index).Value.ToString)
            txtVIA2.Text = dgdContianerOutboundNotify.Item("VIA2", index).Value.ToString
            txtVia3.Text = dgdContianerOutboundNotify.Item("VIA3", index).Value.ToString
            txtvia4.Text = dgdContianerOutboundNotify.Item("VIA4", index).Value.ToString
            ' A failure here shows an exclamation message and the load continues, unlike the
            ' unguarded lines around it.
            Try
                cboshippingline.Text = dgdContianerOutboundNotify.Item("shippingline", index).Value.ToString
                txtshippingmarks.Text = dgdContianerOutboundNotify.Item("shippingmarks", index).Value.ToString
            Catch ex As Exception
                DisplayMessage(True, "Shipping Marks, Description - NVP", "", MsgBoxStyle.Exclamation)
            End Try
            txtTruckCompany.Text = dgdContianerOutboundNotify.Item("Truckcompany", index).Value.ToString
            txtReceiptContainer.Text = dgdContianerOutboundNotify.Item("ReceiptContainer", index).Value.ToString
            cboVessel.Text = dgdContianerOutboundNotify.Item("carrier", index).Value.ToString
            cbotranship.Text = dgdContianerOutboundNotify.Item("Tranship", index).Value.ToString
            cboPortOfLoading.Text = dgdContianerOutboundNotify.Item("PortOfLoading", index).Value.ToString
            TXTQUANTITY.Text = dgdContianerOutboundNotify.Item("quantity", index).Value.ToString
            TXTGW.Text = dgdContianerOutboundNotify.Item("gw", index).Value.ToString
            TXTVOLUMN.Text = dgdContianerOutboundNotify.Item("volumn", index).Value.ToString
            txtCold.Text = dgdContianerOutboundNotify.Item("Cold", index).Value.ToString
            txtVentilation.Text = dgdContianerOutboundNotify.Item("Ventilation", index).Value.ToString
            txtSpencialEquipment.Text = dgdContianerOutboundNotify.Item("SpecialEquipment", index).Value.ToString
            ' A null flag leaves its box unticked. Other text goes through CBool, so text that is
            ' not a Boolean still throws and ends the whole load here.
            chkLoCalcargo.Checked = Not IsDBNull(dgdContianerOutboundNotify.Item("LocalCargo", index).Value) AndAlso CBool(dgdContianerOutboundNotify.Item("LocalCargo", index).Value)
            chkEmptyMoving.Checked = Not IsDBNull(dgdContianerOutboundNotify.Item("EmptyMoving", index).Value) AndAlso CBool(dgdContianerOutboundNotify.Item("EmptyMoving", index).Value)
            chkTranSiteCargo.Checked = Not IsDBNull(dgdContianerOutboundNotify.Item("TransiteCargo", index).Value) AndAlso CBool(dgdContianerOutboundNotify.Item("TransiteCargo", index).Value)
            chkSlotExchange.Checked = Not IsDBNull(dgdContianerOutboundNotify.Item("SlotExchange", index).Value) AndAlso CBool(dgdContianerOutboundNotify.Item("SlotExchange", index).Value)
            chkFOBCargo.Checked = Not IsDBNull(dgdContianerOutboundNotify.Item("FOBCargo", index).Value) AndAlso CBool(dgdContianerOutboundNotify.Item("FOBCargo", index).Value)
            chkSOC.Checked = Not IsDBNull(dgdContianerOutboundNotify.Item("SOC", index).Value) AndAlso CBool(dgdContianerOutboundNotify.Item("SOC", index).Value)
            txtMWMP.Text = dgdContianerOutboundNotify.Item("MaxWMainPort", index).Value.ToString
            txtMWL.Text = dgdContianerOutboundNotify.Item("MaxWLocal", index).Value.ToString
            cboEmptyContainerPlace.Text = dgdContianerOutboundNotify.Item("EmptyContainerPlace", index).Value.ToString
            txtPackingWay.Text = dgdContianerOutboundNotify.Item("PackingWay", index).Value.ToString
            txtCustomsLiquidate.Text = dgdContianerOutboundNotify.Item("CustomsLiquiDate", index).Value.ToString
            txtReturnPlace.Text = dgdContianerOutboundNotify.Item("FullReturnContainerPlace", index).Value.ToString
            DTPNgayCapCont.Text = dgdContianerOutboundNotify.Item("NgayCapCont", index).Value.ToString
            txtgio1.Text = dgdContianerOutboundNotify.Item("gio1", index).Value.ToString
            txtgio2.Text = dgdContianerOutboundNotify.Item("gio2", index).Value.ToString
            txtAMPM1.Text = dgdContianerOutboundNotify.Item("ampm1", index).Value.ToString
            txtAMPM2.Text = dgdContianerOutboundNotify.Item("AMPM2", index).Value.ToString
            DTPClosing1.Text = dgdContianerOutboundNotify.Item("DATECLOSING1", index).Value.ToString
            DTPClosing2.Text = dgdContianerOutboundNotify.Item("DATECLOSING2", index).Value.ToString
            ' Each send date follows one rule. A non-empty cell is converted from its text into
            ' the picker's Value and ticks the matching box. An empty or null cell unticks the box
            ' and leaves the picker's date unchanged. Text that cannot convert to a date throws to
            ' the outer handler before the box is ticked.
            If dgdContianerOutboundNotify.Item("FirstSendDate", index).Value.ToString <> "" Then
                DTPFirstSend.Value = dgdContianerOutboundNotify.Item("FirstSendDate", index).Value.ToString
                chkFirst.Checked = True
            Else
                chkFirst.Checked = False
            End If
            If dgdContianerOutboundNotify.Item("SecondSendDate", index).Value.ToString <> "" Then
                DTPSecondSend.Value = dgdContianerOutboundNotify.Item("SecondSendDate", index).Value.ToString
                chkSecond.Checked = True
            Else
                chkSecond.Checked = False
            End If
            If dgdContianerOutboundNotify.Item("ThirdSendDate", index).Value.ToString <> "" Then
                DTPThirdSend.Value = dgdContianerOutboundNotify.Item("ThirdSendDate", index).Value.ToString
                chkThird.Checked = True
            Else
                chkThird.Checked = False
            End If
            dtplimitedbooking.Text = dgdContianerOutboundNotify.Item("limitedBooking", index).Value.ToString
            txtContactUs.Text = dgdContianerOutboundNotify.Item("ContactUs", index).Value.ToString
            txtRemarks.Text = dgdContianerOutboundNotify.Item("Remarks", index).Value.ToString
            txtSpecialRemarks.Text = dgdContianerOutboundNotify.Item("SpecialRemarks", index).Value.ToString
            cboSupplyOrderPlace.Text = dgdContianerOutboundNotify.Item("SupplyOrderPlace", index).Value.ToString
            txtPaymentTerm.Text = dgdContianerOutboundNotify.Item("PaymentTerm", index).Value.ToString
            cbosale.Text = FindIDValue(cbosale, dgdContianerOutboundNotify.Item("Sale_ID", index).Value.ToString)
            txtSaleName.Text = dgdContianerOutboundNotify.Item("SaleName", index).Value.ToString
            dtpBookingDate.Text = dgdContianerOutboundNotify.Item("BookingDate", index).Value.ToString
            cboBookingPerson.Text = dgdContianerOutboundNotify.Item("BookingPerson", index).Value.ToString
            txtgioBD.Text = dgdContianerOutboundNotify.Item("GioBD", index).Value.ToString
            txtAMPMBD.Text = dgdContianerOutboundNotify.Item("AMPMBD", index).Value.ToString
            DateTimePicker8.Text = dgdContianerOutboundNotify.Item("BD", index).Value.ToString
            ' When the cell holds a Boolean, True becomes -1 in glockorder through VB's conversion
            ' rules, not 1. False becomes 0. When the cell holds a number, any non-zero value
            ' ticks chkCheckOrder. glockorder then keeps that number as it stands. A null cell
            ' leaves the box unticked and glockorder 0.
            chkCheckOrder.Checked = Not IsDBNull(dgdContianerOutboundNotify.Item("lockorder", index).Value) AndAlso CBool(dgdContianerOutboundNotify.Item("lockorder", index).Value)
            glockorder = IIf(IsDBNull(dgdContianerOutboundNotify.Item("lockorder", index).Value), 0, dgdContianerOutboundNotify.Item("lockorder", index).Value)
            ' ETD feeds dtpLeavingDate, which is the date WeekOfYear reads.
            dtpLeavingDate.Text = dgdContianerOutboundNotify.Item("ETD", index).Value.ToString
            dtpETA.Text = dgdContianerOutboundNotify.Item("ETA", index).Value.ToString
            txtPreVoyNo.Text = dgdContianerOutboundNotify.Item("voyno", index).Value.ToString
            ' Container and seal numbers are paired by suffix: cont1 goes with seal1, up to cont4
            ' with seal4.
            txtc1.Text = dgdContianerOutboundNotify.Item("cont1", index).Value.ToString
            txtc2.Text = dgdContianerOutboundNotify.Item("cont2", index).Value.ToString
            txtc3.Text = dgdContianerOutboundNotify.Item("cont3", index).Value.ToString
            txtc4.Text = dgdContianerOutboundNotify.Item("cont4", index).Value.ToString
            txts1.Text = dgdContianerOutboundNotify.Item("seal1", index).Value.ToString
            txts2.Text = dgdContianerOutboundNotify.Item("seal2", index).Value.ToString
            txts3.Text = dgdContianerOutboundNotify.Item("seal3", index).Value.ToString
            txts4.Text = dgdContianerOutboundNotify.Item("seal4", index).Value.ToString
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

    ''' <summary>
    ''' The handler is wired to the form's Move event but does nothing, so moving the form has no
    ''' effect here.
    ''' </summary>
    Private Sub frmContainerOutBoundNotify_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub

    Private Sub chb20GP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chb40GP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chb40HC_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chb45HC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chb40RH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chb40RF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chb20RF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Returns the week number of the leaving date under en-US rules: the culture's calendar, its
    ''' CalendarWeekRule of FirstDay, and Sunday as the first day of the week. Under FirstDay the
    ''' week holding the first day of the year is week 1, whatever weekday it falls on. For example,
    ''' in a year starting on a Saturday, that Saturday is week 1 and the next day, Sunday, starts
    ''' week 2.
    ''' </summary>
    Public Function WeekOfYear() As Integer
        ' Any error jumps to ErrHandler. That includes leaving-date text that cannot convert to a
        ' date.
        On Error GoTo ErrHandler
        Dim calendar As System.Globalization.Calendar
        Dim dfi As New System.Globalization.CultureInfo("en-US")
        calendar = dfi.Calendar
        Dim calendarWeekRule As System.Globalization.CalendarWeekRule = dfi.DateTimeFormat.CalendarWeekRule
        Dim firstDayOfWeek As DayOfWeek = dfi.DateTimeFormat.FirstDayOfWeek
        ' The test reads dtpBookingDate, but the number itself comes from dtpLeavingDate's Text.
        ' That Text is converted to a date when passed to GetWeekOfYear.
        If dtpBookingDate.Value.ToString() <> "" Then
            WeekOfYear = calendar.GetWeekOfYear(dtpLeavingDate.Text, calendarWeekRule, firstDayOfWeek)
        Else : WeekOfYear = 0
        End If
        Exit Function
ErrHandler:
        ' The error is shown, and the function then returns without having set its result, so the
        ' caller gets the Integer default of 0, the same value as the else branch.
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Function
    End Function

End Class

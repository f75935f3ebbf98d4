''' <summary>
''' Must keep this name and namespace to merge with the designer partial.
''' Report General: the debit lines (visa_debitcredit) of a client, and of a service if one is chosen,
''' whose date falls between the two dates; Export writes the grid to a workbook.
''' </summary>
Public Class frmVisaReportgeneral

    ''' <summary>
    ''' Fills the company list with continued customers only and the service list with distinct
    ''' services, then presets the range to the current month so far.
    ''' </summary>
    Private Sub frmVisaReportgeneral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            loadDataToObject(cbotenCongty, "Select customer_id, company From customer where continued=1 order by company ", "customer_id", "company")
            loadDataToObject(cboloaihinhdichvu, "Select distinct serviceid,servicename From visa_service order by servicename ", "serviceid", "servicename")
            ' DateSerial with day 1 gives the first of this month; run on the 17th, the range
            ' covers the 1st through the 17th.
            dtpbatdau.Value = DateSerial(Today.Year, Today.Month, 1)
            dtpngayketthuc.Value = Today
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' An empty id from either list leaves that filter out of the query below.
            Dim clientId As String = FindValueID(cbotenCongty, cbotenCongty.Text)
            Dim serviceId As String = FindValueID(cboloaihinhdichvu, cboloaihinhdichvu.Text)
            Dim sql As String = "select ref, servicename, company, ngayphatsinhphi, tenphi, currency, quantity, unitprice, pricetruocthue, tigia, pricenotaxvnd, taxprice, pricethue, price, note " & _
                " from visa_debitcredit left join visa_serviceclient on visa_serviceclient.serviceclientid = visa_debitcredit.serviceclientid " & _
                " left join visa_service on visa_service.serviceid = visa_serviceclient.serviceid left join customer on customer.customer_id = visa_debitcredit.clientid " & _
                " left join visa_charges on visa_charges.chargesid = visa_debitcredit.chargesid " & _
                " where debitcredit = 'Debit' and convert(datetime, ngayphatsinhphi) between @p0 and @p1 "
            ' The values always go to ReadParams in the order @p0 to @p3, even when the client or
            ' service condition is not appended.
            If clientId <> "" Then sql = sql & " and visa_debitcredit.clientid = @p2 "
            If serviceId <> "" Then sql = sql & " and visa_serviceclient.serviceid = @p3 "
            ' Date strips the time, so BETWEEN runs from midnight of the start day to midnight of
            ' the end day, both included.
            dtpdebit.DataSource = ReadParams(sql & " order by convert(datetime, ngayphatsinhphi) ", dtpbatdau.Value.Date, dtpngayketthuc.Value.Date, clientId, serviceId)
            InsertAutoNumberToGrid(dtpdebit)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Export runs only when the grid holds rows; an empty grid does nothing.
            If dtpdebit.RowCount > 0 Then ExportExecel(dtpdebit, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class

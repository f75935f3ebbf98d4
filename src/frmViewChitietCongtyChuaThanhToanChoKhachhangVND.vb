''' <summary>
''' Lists the VND handling-inbound charges for one bill of lading and agency that carry only a
''' credit amount and are still unpaid, and lets the user export them to Excel or close the form. On
''' load it reads the shared globals gBl_IdChitiet and gAgencyNameChitiet, so the caller must set
''' both before showing the form.
''' </summary>
Public Class frmViewChitietCongtyChuaThanhToanChoKhachhangVND

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmViewChitietKHCTT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ds As New DataSet
        ' When either global is empty, the grid is cleared and no query runs.
        If gBl_IdChitiet = "" Or gAgencyNameChitiet = "" Then
            dgdPort.DataSource = Nothing
            Exit Sub
        End If
        SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Dim strSQL As String = "select handlingInboundid,handlingInbound.blib_id,charge_code,checkprint,billofladingib.blib_no as blib_no , " &
        "handlingInbound.agencyname,pricedebit,pricecredit,handlingInbound.tax as tax ,handlingInbound.currency as currency ," &
        "handlingInbound.remarks,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingInbound.userid,handlingInbound.updatetime,handlingInbound.approve,handlingInbound.editable,handlingInbound.continued FROM (handlingInbound left join billofladingib on handlingInbound.blib_id=billofladingib.blib_id ) "
        ' Quotes are doubled before splicing. The agency is a substring match, so "ABC" also
        ' selects "ABC Logistics".
        strSQL &= " WHERE (handlingInbound.blib_id = '" & Replace(gBl_IdChitiet, "'", "''") & "' and handlingInbound.agencyname like N'%" & Replace(gAgencyNameChitiet, "'", "''") & "%' and  " &
        "handlingInbound.continued=1 and pricedebit=0 and pricecredit<>0 and thanhtoan=0 and handlingInbound.currency ='VND')"
        ds = ReadDataSet(strSQL)
        dgdPort.DataSource = ds.Tables(0)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' An empty grid skips the export, and any export error is reported in a message box.
            If dgdPort.Rows.Count > 0 Then
                ExportExecel(dgdPort, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
End Class

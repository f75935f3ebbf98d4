''' <summary>
''' Shows, for one bill and one agency taken from the globals gBl_IdChitiet and gAgencyNameChitiet,
''' the matching handlingInbound charge rows in the dgdPort grid. The rows are loaded once when the
''' form opens, and they can then be exported to Excel or the form closed. Both globals must be set
''' before the form is shown.
''' </summary>
Public Class frmViewChitietKhachhangDaThanhToanChoCtyVND

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub
    Private Sub frmViewChitietKHCTT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet
        ' If either key is empty, the grid is cleared and the query and grid styling are both
        ' skipped.
        If gBl_IdChitiet = "" Or gAgencyNameChitiet = "" Then
            dgdPort.DataSource = Nothing
            Exit Sub
        End If
        Call SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Dim strSQL2 As String = "select handlingInboundid,handlingInbound.blib_id,charge_code,checkprint,billofladingib.blib_no as blib_no , handlingInbound.agencyname,pricedebit,pricecredit,handlingInbound.tax as tax ,handlingInbound.currency as currency ,handlingInbound.remarks,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingInbound.userid,handlingInbound.updatetime,handlingInbound.approve,handlingInbound.editable,handlingInbound.continued FROM (handlingInbound left join billofladingib on handlingInbound.blib_id=billofladingib.blib_id ) "

        ' The bill id must match exactly and the agency name may match as a substring. Only
        ' continued, paid (thanhtoan=1) VND rows with a nonzero debit and zero credit are kept.
        ' Single quotes are doubled so the values stay inside their SQL literals.
        strSQL2 = strSQL2 & " WHERE (handlingInbound.blib_id = '" & Replace(gBl_IdChitiet, "'", "''") & "' and handlingInbound.agencyname like N'%" & Replace(gAgencyNameChitiet, "'", "''") & "%' and  handlingInbound.continued=1 and pricedebit<>0 and pricecredit=0 and thanhtoan=1 and handlingInbound.currency ='VND')"
        ds = ReadDataSet(strSQL2)
        dgdPort.DataSource = ds.Tables(0)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' An empty grid is not exported, and any export error is shown in a message box.
            If dgdPort.Rows.Count > 0 Then
                ExportExecel(dgdPort, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub
End Class

''' <summary>
''' Shows in a grid the paid VND charges with a credit amount and no debit for one bill of lading
''' and agency, which the load handler reads from the shared values gBl_IdChitiet and
''' gAgencyNameChitiet, so they must be set before the form opens; the user can export the grid or
''' close the form.
''' </summary>
Public Class frmViewChitietCongtyDaThanhToanChoKhachhangVND

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmViewChitietKHCTT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet

        ' If either selection value is empty, the grid is cleared and no query runs.
        If gBl_IdChitiet = "" Or gAgencyNameChitiet = "" Then
            dgdPort.DataSource = Nothing
        Else
            Call SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            Dim strSQL As String = "select handlingInboundid,handlingInbound.blib_id,charge_code," & _
                            "checkprint,billofladingib.blib_no as blib_no , handlingInbound.agencyname,pricedebit,pricecredit,handlingInbound.tax as tax ," & _
                            "handlingInbound.currency as currency ,handlingInbound.remarks,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingInbound.userid,handlingInbound.updatetime,handlingInbound.approve,handlingInbound.editable,handlingInbound.continued" & _
                            " FROM (handlingInbound left join billofladingib on handlingInbound.blib_id=billofladingib.blib_id ) "
            ' Single quotes are doubled, so A'B becomes A''B, and the agency name matches anywhere
            ' inside agencyname through LIKE.
            strSQL = strSQL & " WHERE (handlingInbound.blib_id = '" & Replace(gBl_IdChitiet, "'", "''") & "' and handlingInbound.agencyname like N'%" & Replace(gAgencyNameChitiet, "'", "''") & "%' and  handlingInbound.continued=1 and pricedebit=0 and pricecredit<>0 and thanhtoan=1 and handlingInbound.currency ='VND')"
            ds = ReadDataSet(strSQL)
            dgdPort.DataSource = ds.Tables(0)
        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' An empty grid is never exported.
            If dgdPort.Rows.Count > 0 Then
                Call ExportExecel(dgdPort, Me)

            End If
        Catch ex As Exception
            ' Export errors appear in a message box instead of propagating.
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
End Class

''' <summary>
''' Shows the unpaid USD inbound handling charges for one bill of lading and agency, both taken from
''' shared globals. On load it builds a filtered query, reads it into a DataSet and binds the first
''' table to the grid; a button exports that grid to Excel and a link closes the form.
''' </summary>
Public Class frmViewChitietKhachhangChuaThanhToanChoCty

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmViewChitietKHCTT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tbl As New DataSet

        ' If either global is empty, the grid is cleared and no query is run.
        If gBl_IdChitiet = "" Or gAgencyNameChitiet = "" Then
            dgdPort.DataSource = Nothing
            Exit Sub
        End If

        SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

        Dim sqlStr As String

        ' Single quotes are doubled before splicing, and the agency name matches as a substring;
        ' only continued rows with a nonzero debit and zero credit count.
        sqlStr = "select handlingInboundid,handlingInbound.blib_id,charge_code,checkprint,billofladingib.blib_no as blib_no , handlingInbound.agencyname,pricedebit,pricecredit,handlingInbound.tax as tax ,handlingInbound.currency as currency ,handlingInbound.remarks,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingInbound.userid,handlingInbound.updatetime,handlingInbound.approve,handlingInbound.editable,handlingInbound.continued FROM (handlingInbound left join billofladingib on handlingInbound.blib_id=billofladingib.blib_id ) " & _
                " WHERE (handlingInbound.blib_id = '" & Replace(gBl_IdChitiet, "'", "''") & "' and handlingInbound.agencyname like N'%" & Replace(gAgencyNameChitiet, "'", "''") & "%' and  handlingInbound.continued=1 and pricedebit<>0 and pricecredit=0 and thanhtoan=0 and handlingInbound.currency ='USD')"

        tbl = ReadDataSet(sqlStr)
        dgdPort.DataSource = tbl.Tables(0)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' An empty grid is not exported, and any export exception becomes a message box.
            If dgdPort.Rows.Count > 0 Then
                ExportXls.ExportExecel(dgdPort, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
End Class

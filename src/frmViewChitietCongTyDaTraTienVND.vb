''' <summary>
''' Shows, for one bill of lading and agency taken from two shared globals, the outbound charges
''' that are paid, credit-only and in VND. Loading the form runs the query and binds the grid, the
''' link closes the form, and the button exports the grid to Excel.
''' </summary>
Public Class frmViewChitietCongTyDaTraTienVND

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmViewChitietKHCTT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ds As New DataSet
        ' If either global is empty, the grid is left unbound and no query runs.
        If gBl_IdChitiet = "" Or gAgencyNameChitiet = "" Then
            dgdPort.DataSource = Nothing
        Else
            Call SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            Dim sql As String = "select charge_code,checkPrint,billoflading_house.blh_no as bl_no , handlingoutbound.agencyname,pricedebit,pricecredit,handlingoutbound.tax as tax ,handlingoutbound.currency as currency ,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingoutbound.remarks,handlingoutbound.userid,handlingoutbound.updatetime,handlingoutbound.approve,handlingoutbound.editable,handlingoutbound.continued FROM (handlingoutbound left join billoflading_house on handlingoutbound.bl_id=billoflading_house.blh_id )"
            ' Quotes are doubled so both values sit inside SQL string literals. The agency is
            ' matched as a substring through LIKE with an N (Unicode) literal, and pricedebit=0
            ' with pricecredit<>0 keeps only credit entries.
            sql = sql & " WHERE (handlingoutbound.bl_id = '" & Replace(gBl_IdChitiet, "'", "''") & "' and handlingoutbound.agencyname like N'%" & Replace(gAgencyNameChitiet, "'", "''") & "%' and  handlingoutbound.continued=1 and pricedebit=0 and pricecredit<>0 and thanhtoan=1 and handlingoutbound.currency ='VND')"
            ds = ReadDataSet(sql)
            ' Only the first table of the returned DataSet is bound.
            dgdPort.DataSource = ds.Tables(0)
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Export is skipped for an empty grid, and any failure is shown as a message rather
            ' than raised.
            If dgdPort.Rows.Count > 0 Then
                ExportXls.ExportExecel(Me.dgdPort, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub
End Class

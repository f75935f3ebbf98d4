''' <summary>
''' Shows the paid, USD, credit-only outbound handling charges for one bill and agency, chosen
''' through the shared globals gBl_IdChitiet and gAgencyNameChitiet, and lets the user export them.
''' Load builds and runs the query, binds the first result table to the grid, and the button then
''' exports that grid.
''' </summary>
Public Class frmViewChitietCongTyDaTraTien

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub
    Private Sub frmViewChitietKHCTT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet
        ' If either global is empty, the grid is cleared and no query runs.
        If gBl_IdChitiet = "" Or gAgencyNameChitiet = "" Then
            dgdPort.DataSource = Nothing
        Else
            SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            Dim oData As String = "select charge_code,checkPrint,billoflading_house.blh_no as bl_no , handlingoutbound.agencyname,pricedebit,pricecredit,handlingoutbound.tax as tax ,handlingoutbound.currency as currency ,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingoutbound.remarks,handlingoutbound.userid,handlingoutbound.updatetime,handlingoutbound.approve,handlingoutbound.editable,handlingoutbound.continued " + _
                                "FROM (handlingoutbound left join billoflading_house on handlingoutbound.bl_id=billoflading_house.blh_id )"
            ' Single quotes are doubled before embedding, and the agency name matches as a
            ' substring, so "ABC" also matches "ABC Logistics".
            oData = oData & " WHERE (handlingoutbound.bl_id = '" & Replace(gBl_IdChitiet, "'", "''") & "' and handlingoutbound.agencyname like N'%" & Replace(gAgencyNameChitiet, "'", "''") & "%' and  handlingoutbound.continued=1 and pricedebit=0 and pricecredit<>0 and thanhtoan=1 and handlingoutbound.currency ='USD')"
            ds = ReadDataSet(oData)
            dgdPort.DataSource = ds.Tables(0)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' An empty grid exports nothing, and export errors are shown in a message box.
            If dgdPort.Rows.Count > 0 Then
                ExportXls.ExportExecel(dgdPort, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
End Class

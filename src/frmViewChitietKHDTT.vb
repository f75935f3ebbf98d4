''' <summary>
''' Shows, in a grid, the charge rows of one bill of lading whose agency name contains a given text.
''' Rows are limited to continued, paid, USD rows with a nonzero debit and a zero credit. The user
''' can export the rows to a spreadsheet. The bill id and agency text come from shared globals that
''' must be set before the form loads; if either is empty, the grid is left unbound.
''' </summary>
Public Class frmViewChitietKHDTT
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmViewChitietKHCTT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ds As New DataSet

        If gBl_IdChitiet = "" Or gAgencyNameChitiet = "" Then
            dgdPort.DataSource = Nothing
        Else
            SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

            Dim strsql As String = "select charge_code,checkPrint,billoflading_house.blh_no as bl_no , handlingoutbound.agencyname,pricedebit,pricecredit,handlingoutbound.tax as tax ,handlingoutbound.currency as currency ,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingoutbound.remarks,handlingoutbound.userid,handlingoutbound.updatetime,handlingoutbound.approve,handlingoutbound.editable,handlingoutbound.continued FROM (handlingoutbound left join billoflading_house on handlingoutbound.bl_id=billoflading_house.blh_id )"
            ' Single quotes in both values are doubled so they cannot end the SQL literals. The
            ' agency name is matched anywhere in the column through the surrounding % wildcards.
            strsql += " WHERE (handlingoutbound.bl_id = '" & Replace(gBl_IdChitiet, "'", "''") & "' and handlingoutbound.agencyname like N'%" & Replace(gAgencyNameChitiet, "'", "''") & "%' and  handlingoutbound.continued=1 and pricedebit<>0 and pricecredit=0 and thanhtoan=1 and handlingoutbound.currency ='USD')"

            ds = ReadDataSet(strsql)
            dgdPort.DataSource = ds.Tables(0)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' An empty grid is not exported, and any export error is shown in a message box
            ' instead of being raised.
            If dgdPort.Rows.Count > 0 Then
                ExportXls.ExportExecel(dgdPort, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
End Class

' Lists the outstanding VND debit charges for one bill of lading and agency, which are read from
' shared globals that must be set before the form loads, and shows them in a grid that can be
' exported. The load handler builds and runs the query, and the button hands the filled grid to
' the export routine.
Imports Microsoft.Office.Interop
Imports system.Data.SqlClient
Public Class frmViewChitietKHCTTVND

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub


    Private Sub frmViewChitietKHCTT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim v_Ds As New DataSet
        Dim v_sqlchitiet As String
        ' If either global is empty, the grid is cleared and no query runs.
        If gBl_IdChitiet = "" Or gAgencyNameChitiet = "" Then
            dgdPort.DataSource = Nothing
        Else
            SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

            ' The left join keeps charges that have no house bill, and their bl_no comes back
            ' null.
            v_sqlchitiet = "select charge_code,checkPrint,billoflading_house.blh_no as bl_no , handlingoutbound.agencyname,pricedebit,pricecredit,handlingoutbound.tax as tax ,handlingoutbound.currency as currency ,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingoutbound.remarks,handlingoutbound.userid,handlingoutbound.updatetime,handlingoutbound.approve,handlingoutbound.editable,handlingoutbound.continued FROM (handlingoutbound left join billoflading_house on handlingoutbound.bl_id=billoflading_house.blh_id )"
            ' Single quotes are doubled, and the agency name matches as a Unicode substring
            ' through LIKE.
            v_sqlchitiet = v_sqlchitiet & " WHERE (handlingoutbound.bl_id = '" & Replace(gBl_IdChitiet, "'", "''") & "' and handlingoutbound.agencyname like N'%" & Replace(gAgencyNameChitiet, "'", "''") & "%' and  handlingoutbound.continued=1 and pricedebit<>0 and pricecredit=0 and thanhtoan=0 and handlingoutbound.currency ='VND')"
            v_Ds = ReadDataSet(v_sqlchitiet)
            dgdPort.DataSource = v_Ds.Tables(0)


        End If


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try

            ' An empty grid is not exported, and any export error is shown in a message box.
            If dgdPort.Rows.Count > 0 Then
                ExportXls.ExportExecel(dgdPort, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
End Class

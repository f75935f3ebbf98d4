' Lists the handlingoutbound charges for the bill and agency held in gBl_IdChitiet and
' gAgencyNameChitiet, which must be set before the form loads; the button exports the grid to
' Excel.
Imports System.Windows.Forms
Imports ADODB
Imports System.Data.SqlClient

Public Class frmViewChitietCongTyChuaTraTien
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmViewChitietKHCTT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim ds As New DataSet
        ' If either key is empty, no query runs and the grid gets no source.
        If gBl_IdChitiet = "" Or gAgencyNameChitiet = "" Then
            dgdPort.DataSource = Nothing
        Else
            Call SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

            Dim sSqlxuat As String
            Dim strSQL As String
            sSqlxuat = "select charge_code,checkPrint,billoflading_house.blh_no as bl_no , handlingoutbound.agencyname,pricedebit,pricecredit,handlingoutbound.tax as tax ,handlingoutbound.currency as currency ,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingoutbound.remarks,handlingoutbound.userid,handlingoutbound.updatetime,handlingoutbound.approve,handlingoutbound.editable,handlingoutbound.continued FROM (handlingoutbound left join billoflading_house on handlingoutbound.bl_id=billoflading_house.blh_id )"
            ' Quotes are doubled before concatenation, and the agency matches as a Unicode
            ' substring. Only continued USD rows with zero debit, nonzero credit and thanhtoan 0
            ' are kept.
            strSQL = sSqlxuat & " WHERE (handlingoutbound.bl_id = '" & Replace(gBl_IdChitiet, "'", "''") & "' and handlingoutbound.agencyname like N'%" & Replace(gAgencyNameChitiet, "'", "''") & "%' and  handlingoutbound.continued=1 and pricedebit=0 and pricecredit<>0 and thanhtoan=0 and handlingoutbound.currency ='USD')"
            ds = ReadDataSet(strSQL)
            ' Because of the left join, rows without a matching house bill still appear, with a
            ' null bl_no.
            dgdPort.DataSource = ds.Tables(0)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Export is skipped for an empty grid, and any failure is shown in a message box.
            If dgdPort.Rows.Count > 0 Then
                DALNOREL.ExportXls.ExportExecel(dgdPort, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
End Class

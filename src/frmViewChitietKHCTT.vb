' Shows, for one bill of lading and agency, the outbound handling charges that are unpaid USD
' debits, and lets the user export them to Excel or close the form. Load reads both keys from
' shared globals and clears the grid when either is empty.
Imports System.Windows.Forms
Imports System.Data
Public Class frmViewChitietKHCTT
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmViewChitietKHCTT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet
        If gBl_IdChitiet = "" Or gAgencyNameChitiet = "" Then
            dgdPort.DataSource = Nothing
        Else
            SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            ' Single quotes in each value are doubled, so "O'Brien" becomes 'O''Brien'. The agency
            ' is matched as a substring with a Unicode literal, and only continued rows with
            ' nonzero debit, zero credit and thanhtoan = 0 are kept.
            Dim select_command As String = _
                            "select charge_code,checkPrint,billoflading_house.blh_no as bl_no , handlingoutbound.agencyname,pricedebit,pricecredit,handlingoutbound.tax as tax ,handlingoutbound.currency as currency ,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingoutbound.remarks,handlingoutbound.userid,handlingoutbound.updatetime,handlingoutbound.approve,handlingoutbound.editable,handlingoutbound.continued " _
                            + "FROM (handlingoutbound left join billoflading_house on handlingoutbound.bl_id=billoflading_house.blh_id )" _
                            + " WHERE (handlingoutbound.bl_id = '" _
                            + Replace(gBl_IdChitiet, "'", "''") + "' and handlingoutbound.agencyname like N'%" + Replace(gAgencyNameChitiet, "'", "''") + "%' and  handlingoutbound.continued=1 and pricedebit<>0 and pricecredit=0 and thanhtoan=0 and handlingoutbound.currency ='USD')"
            ds = ReadDataSet(select_command)
            ' Binds the first table of the returned set.
            dgdPort.DataSource = ds.Tables(0)
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Exports only when the grid has rows; any failure is shown in a message box.
            If dgdPort.Rows.Count > 0 Then
                ExportExecel(dgdPort, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
End Class

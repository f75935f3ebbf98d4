' Lists the charge lines for one bill of lading and agency, using values read from shared globals
' when the form loads. The user can export the grid to Excel or close the form.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Public Class FrmviewChitietKHDTTvnd

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmViewChitietKHCTT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim s As String
        Dim ds As New DataSet
        ' If either global is empty, the grid is left with no data source.
        If gBl_IdChitiet = "" Or gAgencyNameChitiet = "" Then
            dgdPort.DataSource = Nothing
        Else
            SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            ' Keeps only continued VND lines with a nonzero debit, zero credit and thanhtoan equal
            ' to 1. The agency matches as a substring, and single quotes in both values are
            ' doubled so they stay inside the literals.
            s = "select charge_code,checkPrint,billoflading_house.blh_no as bl_no , handlingoutbound.agencyname,pricedebit,pricecredit,handlingoutbound.tax as tax ,handlingoutbound.currency as currency ,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingoutbound.remarks,handlingoutbound.userid,handlingoutbound.updatetime,handlingoutbound.approve,handlingoutbound.editable,handlingoutbound.continued FROM (handlingoutbound left join billoflading_house on handlingoutbound.bl_id=billoflading_house.blh_id )" & " WHERE (handlingoutbound.bl_id = '" & Replace(gBl_IdChitiet, "'", "''") & "' and handlingoutbound.agencyname like N'%" & Replace(gAgencyNameChitiet, "'", "''") & "%' and  handlingoutbound.continued=1 and pricedebit<>0 and pricecredit=0 and thanhtoan=1 and handlingoutbound.currency ='VND')"
            ds = ReadDataSet(s)
            dgdPort.DataSource = ds.Tables(0)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Nothing is exported from an empty grid, and any failure is shown through msgErr
            ' instead of being thrown.
            If dgdPort.Rows.Count > 0 Then
                ExportExecel(dgdPort, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub


End Class

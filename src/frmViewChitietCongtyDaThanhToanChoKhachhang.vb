' Shows in a grid the handlingInbound charge rows for the bill and agency held in gBl_IdChitiet
' and gAgencyNameChitiet, joined to their bill number. Only USD rows are listed that are
' continued, paid (thanhtoan=1), with zero debit and nonzero credit; a link closes the form and a
' button hands the grid to ExportXls.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmViewChitietCongtyDaThanhToanChoKhachhang
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmViewChitietKHCTT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet
        Dim strSQL As String
        ' If either global is empty, no query runs and the grid is left unbound.
        If gBl_IdChitiet = "" Or gAgencyNameChitiet = "" Then
            Me.dgdPort.DataSource = Nothing
            Exit Sub
        End If

        SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        ' Single quotes are doubled, so O'Hara becomes O''Hara; the agency matches as a substring
        ' through like N'%...%'.
        strSQL = "select handlingInboundid,handlingInbound.blib_id,charge_code,checkprint,billofladingib.blib_no as blib_no , handlingInbound.agencyname,pricedebit,pricecredit,handlingInbound.tax as tax ,handlingInbound.currency as currency ,handlingInbound.remarks,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingInbound.userid,handlingInbound.updatetime,handlingInbound.approve,handlingInbound.editable,handlingInbound.continued " & _
        "FROM (handlingInbound left join billofladingib on handlingInbound.blib_id=billofladingib.blib_id ) " & _
        " WHERE (handlingInbound.blib_id = '" & Replace(gBl_IdChitiet, "'", "''") & "' and handlingInbound.agencyname like N'%" & Replace(gAgencyNameChitiet, "'", "''") & "%' and  handlingInbound.continued=1 and pricedebit=0 and pricecredit<>0 and thanhtoan=1 and handlingInbound.currency ='USD')"
        ds = ReadDataSet(strSQL)
        ' Binds the first table of the returned set.
        Me.dgdPort.DataSource = ds.Tables(0)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Export runs only when the grid has rows; any exception is shown through msgErr.
            If Me.dgdPort.Rows.Count > 0 Then
                Call ExportXls.ExportExecel(dgdPort, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub
End Class

' Shows a Crystal Reports preview of receipts. On load it opens the report file in the application
' folder, runs the query stored in frmPhieuthu.strQuery and binds the first result table to the
' viewer, so that query must be set before this form opens.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports DALNOREL.general
Imports DALNOREL.Module_CSCL

Public Class frmReviewPhieuThu

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    Private Sub frmReviewPhieuThu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cryRpt As New ReportDocument
        Dim strNameOfRpt As String = "ReportListPhieuthu"
        Dim strFilePath As String = Application.StartupPath & "\" & strNameOfRpt & ".rpt"
        ' If the .rpt file is missing, the message is shown and the viewer stays empty.
        If Not IO.File.Exists(strFilePath) Then DisplayMessage(True, "Không có file Report:" & vbCrLf & strFilePath, "", vbExclamation) : Exit Sub

        cryRpt.Load(strFilePath)
        Dim dst As DataSet = New DataSet
        Dim strQuery As String = frmPhieuthu.strQuery
        ' This replaces the empty DataSet made above, and only its first table reaches the report.
        dst = ReadDataSet(strQuery)

        '++ SetDataSource cho report
        cryRpt.SetDataSource(dst.Tables(0))
        CrystalReportViewer1.ReportSource = cryRpt
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
    End Sub

    Private Sub frmReviewPhieuThu_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ShowReport(CrystalReportViewer1, Nothing)
    End Sub
End Class

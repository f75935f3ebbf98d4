' Builds and shows a filled-in Crystal report for the record selected by the global gSo. PrintRpt
' loads the report file from the startup folder and copies the columns of the single matching
' active giayuyquyen row into the report's named text objects. It then splits the print date from
' frmInBoundRemarks into day, month and year, applies optional margins and the orientation chosen
' in frmMain, and binds the report to the viewer. The Load event runs PrintRpt, so callers must
' set the public fields such as flag before showing the form. Closing the form passes the viewer
' to ShowReport with Nothing.
Imports System.IO
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmPrintGiayuyquyen

    Dim Vessel As String
    Dim VoyAge As String
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable
    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet
    ''' <summary>
    ''' Read only in PrintRpt, where the value 1 alone applies the global margins; because printing
    ''' starts on Load, it must be set before the form is shown.
    ''' </summary>
    Public flag As Integer
    Private oTableCountContainerType As New DataTable
    Public Sub PrintRpt()
        ' Any runtime error below jumps to ErrProc, which tears down the report and closes the
        ' form.
        On Error GoTo ErrProc
        Dim rptDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim strReportFileName As String
        Dim strRpt As String = "Reportgiayuyquyen"
        strReportFileName = Application.StartupPath & "\" & strRpt & ".rpt"
        ' When the report file is absent the user is warned and the method returns before any
        ' viewer source is set, so the form stays open with an empty viewer.
        If Not File.Exists(strReportFileName) Then
            DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportFileName, "", 48)
            rptDoc.Dispose()
            Exit Sub
        End If
        rptDoc.Load(strReportFileName)

        Dim oDataset1 As New DataSet
        Dim objStoreReport, objStoreHead, objStoreF, objStoreF0, objStoreF1, objStoreF2, objStoreF3, objStoreF4, objStoreF5, objStoreF6, objStoreF7, objStoreF8, objStoreF9 As Object
        Dim oTemp As Object
        Dim day As TextObject
        Dim month As TextObject
        Dim year As TextObject
        Dim strSQL As String

        ' Doubling single quotes keeps gSo inside the quoted literal, and continued=1 limits the
        ' match to rows flagged that way.
        strSQL = "select * from giayuyquyen where so='" & Replace(gSo, "'", "''") & "' and continued=1 "
        oDataset1 = ReadDataSet(strSQL)
        ' Fields are filled only when exactly one row matches; with zero or several rows the text
        ' objects keep the values designed into the report file, while the date fields are still
        ' set.
        If oDataset1.Tables(0).Rows.Count = 1 Then
            ' Report objects are held as Object, so the Text property is set through late binding
            ' at run time.
            objStoreReport = rptDoc.ReportDefinition.ReportObjects.Item("txtso")
            objStoreReport.Text = (oDataset1.Tables(0).Rows(0).Item("so").ToString())

            objStoreHead = rptDoc.ReportDefinition.ReportObjects.Item("txttieude")
            objStoreHead.Text = (oDataset1.Tables(0).Rows(0).Item("ten").ToString())

            objStoreF = rptDoc.ReportDefinition.ReportObjects.Item("txtcustomername")
            objStoreF.Text = (oDataset1.Tables(0).Rows(0).Item("customername").ToString())

            objStoreF0 = rptDoc.ReportDefinition.ReportObjects.Item("txtdiachi")
            objStoreF0.Text = (oDataset1.Tables(0).Rows(0).Item("diachi").ToString())

            objStoreF1 = rptDoc.ReportDefinition.ReportObjects.Item("txtmasothue")
            objStoreF1.Text = (oDataset1.Tables(0).Rows(0).Item("masothue").ToString())

            objStoreF2 = rptDoc.ReportDefinition.ReportObjects.Item("txtsokhongvandonchinh")
            objStoreF2.Text = (oDataset1.Tables(0).Rows(0).Item("billno").ToString())

            objStoreF3 = rptDoc.ReportDefinition.ReportObjects.Item("txtsokhongvandonphu")
            objStoreF3.Text = (oDataset1.Tables(0).Rows(0).Item("billnophu").ToString())

            objStoreF4 = rptDoc.ReportDefinition.ReportObjects.Item("txttu")
            objStoreF4.Text = (oDataset1.Tables(0).Rows(0).Item("tu").ToString())

            objStoreF5 = rptDoc.ReportDefinition.ReportObjects.Item("txtden")
            objStoreF5.Text = (oDataset1.Tables(0).Rows(0).Item("den").ToString())

            objStoreF6 = rptDoc.ReportDefinition.ReportObjects.Item("txtchuyenbay")
            objStoreF6.Text = (oDataset1.Tables(0).Rows(0).Item("chuyenbay").ToString())

            objStoreF9 = rptDoc.ReportDefinition.ReportObjects.Item("txtngaychuyenbay")
            objStoreF9.Text = (oDataset1.Tables(0).Rows(0).Item("ngaychuyenbay").ToString())

            objStoreF7 = rptDoc.ReportDefinition.ReportObjects.Item("txttrongluong")
            objStoreF7.Text = (oDataset1.Tables(0).Rows(0).Item("trongluong").ToString())

            objStoreF8 = rptDoc.ReportDefinition.ReportObjects.Item("txtkien")
            objStoreF8.Text = (oDataset1.Tables(0).Rows(0).Item("sokien").ToString())

            ' objStoreF8 is reused for the last four fields, which is harmless because each Text
            ' is written before the variable is reassigned.
            objStoreF8 = rptDoc.ReportDefinition.ReportObjects.Item("txtloaihang")
            objStoreF8.Text = (oDataset1.Tables(0).Rows(0).Item("loaihang").ToString())

            objStoreF8 = rptDoc.ReportDefinition.ReportObjects.Item("txthethan")
            objStoreF8.Text = (oDataset1.Tables(0).Rows(0).Item("hethan").ToString())

            objStoreF8 = rptDoc.ReportDefinition.ReportObjects.Item("txttrongluongtinhcuoc")
            objStoreF8.Text = (oDataset1.Tables(0).Rows(0).Item("weightcharge").ToString())
        End If

        ' The print date comes from the picker on frmInBoundRemarks's default instance, so that
        ' form's value governs every print; for example, day 5 of month 3 produces the texts "5"
        ' and "3", with no zero padding.
        Dim Time As Date
        Time = frmInBoundRemarks.dtpPrintdate.Value
        'Date
        day = rptDoc.ReportDefinition.ReportObjects("Day")
        day.Text = Time.Day
        month = rptDoc.ReportDefinition.ReportObjects("Month")
        month.Text = Time.Month
        year = rptDoc.ReportDefinition.ReportObjects("Year")
        year.Text = Time.Year
        CrystalReportViewer1.ReportSource = rptDoc

        If flag = 1 Then
            ' The current margins are read, overwritten with the global values and written back
            ' through ApplyPageMargins.
            oTemp = rptDoc.PrintOptions.PageMargins
            oTemp.topMargin = gTopM
            oTemp.bottomMargin = gBottomM
            oTemp.leftMargin = gLeftM
            oTemp.rightMargin = gRightM
            rptDoc.PrintOptions.ApplyPageMargins(CType(oTemp, PageMargins))
        End If

        If frmMain.mnuReportOrientationPortrait.Checked Then
            rptDoc.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            rptDoc.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End If

        ' The refreshes run after all text, margin and orientation changes, so the viewer shows
        ' the final state.
        rptDoc.Refresh()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.Show()
        Exit Sub
ErrProc:
        ' The viewer's source is cleared before the document is closed and disposed, and the form
        ' is closed before the error text is shown.
        CrystalReportViewer1.ReportSource = Nothing
        If Not rptDoc Is Nothing Then
            rptDoc.Close()
            rptDoc.Dispose()
        End If
        Me.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' The handler name differs from this form, but it is bound to this form's own Load event.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PrintRpt()
    End Sub

    ''' <summary>
    ''' Handing Nothing to ShowReport on close detaches the viewer from the report.
    ''' </summary>
    Private Sub frmPrintGiayuyquyen_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ShowReport(CrystalReportViewer1, Nothing)
    End Sub

End Class

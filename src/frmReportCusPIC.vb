''' <summary>
''' Builds a ReportPic Crystal report from two tables supplied by the caller and shows it in the
''' rptcuspic viewer when the form loads. Both public tables must be filled before the form is
''' shown. The first row of oTable fills the named header text objects, and oTablePIC becomes the
''' report's data. If any step throws, the rest of the load is skipped and the error goes through
''' msgErr to a message box.
''' </summary>
Public Class frmReportCusPIC
    ''' <summary>
    ''' Only row 0 is used. The header columns read below must all be present, or the lookup throws
    ''' into the Catch.
    ''' </summary>
    Public oTable As New DataTable
    ''' <summary>
    ''' This table is bound as the report's data source, so its columns should match the fields
    ''' defined in the ReportPic design.
    ''' </summary>
    Public oTablePIC As New DataTable
    Private Sub frmReportCusPIC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim rptPic As New ReportPic
            ' Setting A4 on the document before it is attached means that printing from the viewer
            ' uses this paper size.
            rptPic.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4

            Dim objText As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText1 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText2 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText3 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText4 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText5 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText6 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText7 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText8 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText9 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText10 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText11 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText12 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText13 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText14 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText15 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim objText16 As CrystalDecisions.CrystalReports.Engine.TextObject


            ' An empty oTable makes Rows(0) throw, and the Catch below ends the load and shows
            ' the error message. A null column keeps that object's text from the report design.
            If IsDBNull(oTable.Rows(0).Item("SaleName")) = False Then
                ' The lookup is by object name in the report design. A missing name, or an object
                ' that is not a text object, raises an exception that stops the remaining header
                ' assignments.
                objText6 = rptPic.ReportDefinition.ReportObjects.Item("txtsalename")
                objText6.Text = oTable.Rows(0).Item("SaleName")
            End If

            If IsDBNull(oTable.Rows(0).Item("Customer_Code")) = False Then
                objText5 = rptPic.ReportDefinition.ReportObjects.Item("txtcustomercode")
                objText5.Text = oTable.Rows(0).Item("Customer_Code")
            End If
            If IsDBNull(oTable.Rows(0).Item("MainCode")) = False Then
                objText10 = rptPic.ReportDefinition.ReportObjects.Item("txtmaincode")
                objText10.Text = oTable.Rows(0).Item("MainCode")
            End If
            If IsDBNull(oTable.Rows(0).Item("TaxCode")) = False Then
                objText13 = rptPic.ReportDefinition.ReportObjects.Item("txttaxcode")
                objText13.Text = oTable.Rows(0).Item("TaxCode")
            End If
            If IsDBNull(oTable.Rows(0).Item("COMPANY")) = False Then
                objText = rptPic.ReportDefinition.ReportObjects.Item("txtcompany")
                objText.Text = oTable.Rows(0).Item("COMPANY")
            End If
            If IsDBNull(oTable.Rows(0).Item("Tel")) = False Then
                objText15 = rptPic.ReportDefinition.ReportObjects.Item("txtTel")
                objText15.Text = oTable.Rows(0).Item("Tel")
            End If
            If IsDBNull(oTable.Rows(0).Item("FAX")) = False Then
                objText9 = rptPic.ReportDefinition.ReportObjects.Item("txtFax")
                objText9.Text = oTable.Rows(0).Item("FAX")
            End If
            If IsDBNull(oTable.Rows(0).Item("Address")) = False Then
                objText1 = rptPic.ReportDefinition.ReportObjects.Item("txtAddress")
                objText1.Text = oTable.Rows(0).Item("Address")
            End If

            ' The data rows are bound to the same report instance whose header text was filled
            ' above.
            rptPic.SetDataSource(oTablePIC)
            ' Me.rptcuspic is the viewer control on the form. The report is only displayed once it
            ' becomes the viewer's ReportSource.
            Me.rptcuspic.ReportSource = rptPic

        Catch ex As Exception
            ' If this runs before the ReportSource assignment, the viewer is left without a
            ' report, while the form itself still opens.
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' The viewer's own Load event has an empty body, so the report is attached only by the form's
    ''' Load handler above.
    ''' </summary>
    Private Sub rptcuspic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rptcuspic.Load

    End Sub
End Class

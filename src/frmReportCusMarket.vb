''' <summary>
''' Builds a Crystal Reports customer-market report and shows it in the form's viewer when the form
''' loads. Callers must fill the public tables before the form is shown, because the Load handler
''' reads them only once. The first row of oTable supplies the header text objects, and oTableMarket
''' supplies the report's data rows. Any exception raised while loading is caught, passed through
''' msgErr and shown in a message box.
''' </summary>
Public Class frmReportCusMarket

    ''' <summary>
    ''' Only the first row is read. Each column named below must exist in this table, or Item throws
    ''' and the load jumps to the Catch.
    ''' </summary>
    Public oTable As New DataTable
    Public oTableSaleDetail As New DataTable
    ''' <summary>
    ''' This table is bound as the report's data source, so its columns need to match the fields the
    ''' report design expects.
    ''' </summary>
    Public oTableMarket As New DataTable  

    Private Sub frmReportCusMarket_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim rptCusMarket As New ReportCusMarket
            ' The paper size is set on the report document before it is handed to the viewer, so
            ' printing from the viewer uses A4.
            rptCusMarket.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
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


            ' With no row in oTable, Rows(0) throws and the rest of the load is skipped, so the
            ' form opens with no report and shows the error message. A null column leaves that
            ' object's text as designed in the report.
            If IsDBNull(oTable.Rows(0).Item("SaleName")) = False Then
                ' Item looks up the object by its name in the report design. If the name is
                ' missing from the design, or the object cannot be assigned to a TextObject, an
                ' exception ends the load in the Catch.
                objText6 = rptCusMarket.ReportDefinition.ReportObjects.Item("txtsalename")
                objText6.Text = oTable.Rows(0).Item("SaleName")
            End If

            If IsDBNull(oTable.Rows(0).Item("Customer_Code")) = False Then
                objText5 = rptCusMarket.ReportDefinition.ReportObjects.Item("txtcustomercode")
                objText5.Text = oTable.Rows(0).Item("Customer_Code")
            End If
            If IsDBNull(oTable.Rows(0).Item("MainCode")) = False Then
                objText10 = rptCusMarket.ReportDefinition.ReportObjects.Item("txtmaincode")
                objText10.Text = oTable.Rows(0).Item("MainCode")
            End If
            If IsDBNull(oTable.Rows(0).Item("TaxCode")) = False Then
                objText13 = rptCusMarket.ReportDefinition.ReportObjects.Item("txttaxcode")
                objText13.Text = oTable.Rows(0).Item("TaxCode")
            End If
            If IsDBNull(oTable.Rows(0).Item("COMPANY")) = False Then
                objText = rptCusMarket.ReportDefinition.ReportObjects.Item("txtcompany")
                objText.Text = oTable.Rows(0).Item("COMPANY")
            End If
            If IsDBNull(oTable.Rows(0).Item("Tel")) = False Then
                objText15 = rptCusMarket.ReportDefinition.ReportObjects.Item("txtTel")
                objText15.Text = oTable.Rows(0).Item("Tel")
            End If
            If IsDBNull(oTable.Rows(0).Item("FAX")) = False Then
                objText9 = rptCusMarket.ReportDefinition.ReportObjects.Item("txtFax")
                objText9.Text = oTable.Rows(0).Item("FAX")
            End If
            If IsDBNull(oTable.Rows(0).Item("Address")) = False Then
                objText1 = rptCusMarket.ReportDefinition.ReportObjects.Item("txtAddress")
                objText1.Text = oTable.Rows(0).Item("Address")
            End If

            ' oTableMarket is bound after the header text is set, and it is bound to this same
            ' report instance.
            rptCusMarket.SetDataSource(oTableMarket)
            ' Me. is required because the local report variable has the same name as the form's
            ' viewer control. Without it, the name would refer to the local report.
            Me.rptCusMarket.ReportSource = rptCusMarket

        Catch ex As Exception
            ' This catches failures anywhere above. If it fires before the viewer assignment, the
            ' form stays open with an empty viewer.
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
End Class

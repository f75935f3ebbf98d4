' Builds and shows a bill-of-lading print from a Crystal Reports template, filling its text
' objects from SQL Server data for the bill whose key is in gBillOfLadingHouseRpt. PrintRpt first
' picks and loads a .rpt file, then calls the Query methods. Each of those fills a form-level
' DataSet and points one of the public oTable fields at its first table. PrintRpt then writes row
' 0 of those tables into named report objects, turns objects on or off from the form's check
' boxes, and binds the result to ReportViewer. The form's Load event and the refresh button are
' the two entry points, and both go through PrintRpt.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports System.Object
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Windows.Forms.DialogResult
''' <summary>
''' Form that hosts ReportViewer. Its public table fields hold the results of the most recent Query
''' calls, and PrintRpt reads them in the same run.
''' </summary>
Public Class frmRptLORLALIX

    ''' <summary>
    ''' PrintRpt compares this value with "Data" to choose between the house-bill templates and the
    ''' master-bill templates. With any other value, it also writes the bill type into txtBillType
    ''' and handles the booking-number swap for INSTRUCTION.
    ''' </summary>
    Public RptName As String
    ' Data source:
    Public oTableBillOfLading_House As DataTable
    ''' <summary>
    ''' Kept for the form's lifetime. QueryBillOfLading_House refills it on every run, and
    ''' oTableBillOfLading_House points at its first table.
    ''' </summary>
    Public dsBillOfLading As New DataSet

    ''' <summary>
    ''' Container rows for the bill, in query order. The first 13 fill the numbered grid objects on
    ''' the report page, and every row counts toward the totals.
    ''' </summary>
    Public oTableDetailBillOfLading_House As DataTable
    ''' <summary>
    ''' Filled by QueryDetailBillOfLading_House. oTableDetailBillOfLading_House always refers to its
    ''' first table.
    ''' </summary>
    Public dsDetailBillOfLading As New DataSet

    ''' <summary>
    ''' Single row holding the Shipper, Consignee and Notify blocks as multi-line text.
    ''' </summary>
    Public oTableCustomerInfo As DataTable
    ''' <summary>
    ''' Separate DataSet for the customer query, so its table name "BillOfLadingList" does not
    ''' collide with the one in dsBillOfLading.
    ''' </summary>
    Public dsCustomerInfo As New DataSet

    ''' <summary>
    ''' PrintRpt reads only row 0 of each cargo table: Description, MARKS and CARGO_REMARKS
    ''' respectively.
    ''' </summary>
    Public oTableCargoDesc As DataTable
    Public oTableCargoMarks As DataTable
    Public oTableCargoReMarks As DataTable

    ''' <summary>
    ''' Each cargo table has its own DataSet, so Tables(0) of each one is always the matching query
    ''' result.
    ''' </summary>
    Public dsCargoDesc As New DataSet
    Public dsCargoMarks As New DataSet
    Public dsCargoRemarks As New DataSet

    ''' <summary>
    ''' Column list only. MakeQueryDetailBillOfLading appends the FROM clause with the container and
    ''' seal joins. Distinct removes repeated container/seal rows that the joins can produce.
    ''' </summary>
    Private Const strDetailBillOfLadingSelect As String = "SELECT Distinct Container.Container_No,CTN_CARGO_MEASUREMENT,UNIT_MEASUREMENT,Container.CTN_SIZE_TYPE ,SealNo, Amount, Kind, Gross, Unit_Gross,HS_Code, temperature_setting,vent "
    ''' <summary>
    ''' Completed by MakeQueryCustomerInfo with FROM and a WHERE clause on BLH_ID and Continued.
    ''' </summary>
    Private Const strCustomerInfo As String = "Select Shipper,  Consignee,  Notify   "
    ''' <summary>
    ''' Bill header columns. MakeQueryBillOfLading appends bookingno, agencyname, mother and
    ''' voymother, then the joins through ContainerOutboundNotify, SailingSchedule, Vessel and
    ''' BL_Clause. The text must keep its trailing space so the appended comma list joins correctly.
    ''' </summary>
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLading_House.BL_Id as BillOfLading_HouseId, containerOutboundNotify.carrier As Pre_Vessel,containerOutboundNotify.voyno as Pre_VoyNo, BillOfLading_House.ServiceContract As ServiceContract, PLACE_OF_RECEIPT_NAME, BL_CY_CFS_ITEM,Port_Of_Loading_Name,PLACE_OF_DESTINATION_NAME, Port_Of_Discharge_Name, LOAD_DATE,Place_Of_Delivery_Name, PLACE_OF_DESTINATION_NAME, DESCRIPTIONFORSHIPPER, REVENUETON, ToTalContainer,PreightCharges,EXCHANGE_RATE, PrepaidAt,PREPAID_OR_COLLECT, PAYABLE_AT, PLACE_OF_BL_ISSUE_NAME, DATE_OF_ISSUE, Note,TOTALPREPAID_IN, NO_OF_ORIGINAL_BL, NO_OF_COPY_BL , notShowDes,BL_ClauseText ,SCAC_CODE "
    ''' <summary>
    ''' Fills and shows the report. The steps run in a fixed order: load the template, query all
    ''' tables, write header and customer text, build the description, fill the container grid and
    ''' totals, handle the attach-list variants, write the bill-level fields, set visibility, then
    ''' print options. Any runtime error jumps to L0, which still binds whatever has been set so
    ''' far. BLType "INSTRUCTION" (any case) blanks BL_NO1 and, when RptName is not "Data", shows
    ''' the booking number in BillNo.
    ''' </summary>
    Public Sub PrintRpt(ByVal BLType As String)
        On Error GoTo L0
        Dim oRpt As Object = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim strAddress As String
        Dim strConsignee As String
        Dim strNotify As String
        Dim str1, str2, str3 As String
        ' Reset state of report viewer:
        Dim itemp As Integer = 0
        Dim total_Gross As Double = 0
        Dim total_Meas As Double = 0

        ShowReport(ReportViewer, Nothing)

        Dim strFileReport, RptPath As String
        Dim rptname1 As String
        'Report
        If RptName = "Data" Then
            ' With chkPrintAttachList unchecked, every branch falls through to Else and loads
            ' rptLORLALIX.
            If (cboAttach.Text = "" And chkPrintAttachList.Checked) Then
                ' With an empty attach choice and the box checked, the plain house-bill template
                ' is used, the same as when the box is unchecked.
                rptname1 = "rptLORLALIX"
            ElseIf (cboAttach.Text = "ALL" And chkPrintAttachList.Checked) Then
                rptname1 = "rptHouseBillData"
            ElseIf (cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked) Then
                rptname1 = "rptHouseBillData_Marks"
            ElseIf (cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked) Then
                rptname1 = "rptHouseBillDataDescription"
            ElseIf (cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked) Then
                rptname1 = "rptHouseBillDataNotify"
            Else
                rptname1 = "rptLORLALIX"
            End If
            ' Templates are read from the application's startup folder as <name>.rpt. If the file
            ' is missing, a message is shown and the method returns before any query runs.
            strFileReport = Application.StartupPath & "\" & rptname1 & ".rpt"
            If Not System.IO.File.Exists(strFileReport) Then
                General.DisplayMessage(True, "Không có file Report:" & vbCrLf & strFileReport, "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            oRpt.Load(strFileReport)
        Else
            'Report
            If (cboAttach.Text = "" And chkPrintAttachList.Checked) Then
                ' On the master-bill side only "SHIPPING MARKS" changes the template, to
                ' rptMasterBill_Marks. Every other choice loads rptMasterBill.
                rptname1 = "rptMasterBill"
            ElseIf (cboAttach.Text = "ALL" And chkPrintAttachList.Checked) Then
                rptname1 = "rptMasterBill"
            ElseIf (cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked) Then
                rptname1 = "rptMasterBill_Marks"
            ElseIf (cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked) Then
                rptname1 = "rptMasterBill"
            ElseIf (cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked) Then
                rptname1 = "rptMasterBill"
            Else
                rptname1 = "rptMasterBill"
            End If
            strFileReport = Application.StartupPath & "\" & rptname1 & ".rpt"
            If Not System.IO.File.Exists(strFileReport) Then
                General.DisplayMessage(True, "Không có file Report:" & vbCrLf & strFileReport, "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            oRpt.Load(strFileReport)
        End If

        ' picture1 is visible only when chkDraft is checked. Both states are set explicitly, so
        ' the template's default has no effect.
        If chkDraft.Checked = False Then
            oRpt.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = True
        Else
            oRpt.ReportDefinition.ReportObjects("picture1").ObjectFormat.EnableSuppress = False

        End If

        ' Word forms for 0 through 10, indexed by NO_OF_ORIGINAL_BL further down. For example, "3"
        ' prints as "THREE(3)".
        Dim str4(10) As String
        str4(0) = "NIL"
        str4(1) = "ONE(1)"
        str4(2) = "TWO(2)"
        str4(3) = "THREE(3)"
        str4(4) = "FOUR(4)"
        str4(5) = "FIVE(5)"
        str4(6) = "SIX(6)"
        str4(7) = "SEVEN(7)"
        str4(8) = "EIGHT(8)"
        str4(9) = "NINE(9)"
        str4(10) = "TEN(10)"
        ' ------------------------------------------------------------------------------------------
        ' Simulate Report Source - Start
        ' -----------------------------------------------------------------------------------------
        QueryCustomerInfo()
        ' All six queries must finish before any field is filled, because the code below reads
        ' Rows(0) of these tables. Several reads of oTableBillOfLading_House.Rows(0) have no count
        ' check, so a bill with no row makes the index fail and sends control to L0.
        QueryBillOfLading_House()
        QueryDetailBillOfLading_House()
        QueryCargoMarks()
        QueryCargoRemarks()
        QueryCargoDescription()

        Dim oFieldBillNO As CrystalDecisions.CrystalReports.Engine.TextObject
        oFieldBillNO = oRpt.ReportDefinition.ReportObjects("BillNo")

        ' Defaults the bill number to gBillHouseNoRpt. For an INSTRUCTION print on a non-Data
        ' template, it is replaced by the booking number below.
        oFieldBillNO.Text = gBillHouseNoRpt

        If UCase(RptName) <> "DATA" Then
            If BLType = "RICH SHIPPING" Then
            Else
            End If
        End If
        ' Runs only on the master-bill templates, which have the text22 and txtBillType objects
        ' written here.
        If RptName <> "Data" Then
            If UCase(BLType) = "INSTRUCTION" Then
                oFieldBillNO.Text = oTableBillOfLading_House.Rows(0).Item("bookingno").ToString
                Dim oFieldshipmentno1 As CrystalDecisions.CrystalReports.Engine.TextObject
                oFieldshipmentno1 = oRpt.ReportDefinition.ReportObjects("text22")
                oFieldshipmentno1.Text() = "B/K No. "
            Else
            End If

            If UCase(BLType) = "RICH SHIPPING" Then
            End If
            ' Sale Agreement information
            Dim oFieldBillType As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldBillType = oRpt.ReportDefinition.ReportObjects("txtBillType")
            oFieldBillType.Text = BLType

        End If

        ' Sale customer information
        Dim f1 As CrystalDecisions.CrystalReports.Engine.TextObject
        ' Each party block is split on CR, LF characters are removed, and each line is padded with
        ' spaces from its own length up to Width \ 10 of the target object. The spaces replace the
        ' dropped line breaks. Example: Width 4000 gives 400, so a 30-character line gets 371
        ' spaces and a 450-character line gets none.
        If oTableCustomerInfo.Rows.Count > 0 Then
            f1 = oRpt.ReportDefinition.ReportObjects("Shipper_1")

            Dim arr = Split(oTableCustomerInfo.Rows(0).Item("Shipper").ToString, Chr(13))
            For i As Integer = 0 To arr.Length - 1
                strAddress += arr(i).Replace(Chr(10), "")
                For k As Integer = arr(i).Length To f1.Width \ 10
                    strAddress += " "
                Next
            Next
            f1.Text = strAddress
            '-------------------------

            Dim f2 As CrystalDecisions.CrystalReports.Engine.TextObject
            f2 = oRpt.ReportDefinition.ReportObjects("Consignee_1")

            Dim arr2 = Split(oTableCustomerInfo.Rows(0).Item("Consignee").ToString, Chr(13))
            For i As Integer = 0 To arr2.Length - 1
                strConsignee += arr2(i).Replace(Chr(10), "")
                For k As Integer = arr2(i).Length To f2.Width \ 10
                    strConsignee += " "
                Next
            Next
            f2.Text = strConsignee
            '----------------------------
            Dim f3 As CrystalDecisions.CrystalReports.Engine.TextObject
            f3 = oRpt.ReportDefinition.ReportObjects("Notify_1")

            Dim arr3 = Split(oTableCustomerInfo.Rows(0).Item("Notify").ToString, Chr(13))
            For i As Integer = 0 To arr3.Length - 1
                strNotify += arr3(i).Replace(Chr(10), "")
                For k As Integer = arr3(i).Length To f3.Width \ 10
                    strNotify += " "
                Next
            Next
            f3.Text = strNotify
            '----------------------------

        End If
        ' ShippingMarks starts visible. The attach fields and titles below are cleared so they
        ' stay blank unless the ALL attach branch fills them.
        oRpt.ReportDefinition.ReportObjects("ShippingMarks").ObjectFormat.EnableSuppress = False
        Dim oFieldAttachList As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim oFieldAmtAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim oFieldGrossAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim oFieldMeasAttach As CrystalDecisions.CrystalReports.Engine.TextObject

        oFieldAttachList = oRpt.ReportDefinition.ReportObjects("DescAttach")
        oFieldAttachList.Text = ""
        oFieldAmtAttach = oRpt.ReportDefinition.ReportObjects("AmountAttach")
        oFieldAmtAttach.Text = ""
        oFieldGrossAttach = oRpt.ReportDefinition.ReportObjects("GrossAttach")
        oFieldGrossAttach.Text = ""
        oFieldMeasAttach = oRpt.ReportDefinition.ReportObjects("MeasAttach")
        oFieldMeasAttach.Text = ""

        Dim oFieldTitleAmount As CrystalDecisions.CrystalReports.Engine.TextObject
        oFieldTitleAmount = oRpt.ReportDefinition.ReportObjects("TitleAmount")
        oFieldTitleAmount.Text = ""

        Dim oFieldTitleGross As CrystalDecisions.CrystalReports.Engine.TextObject
        oFieldTitleGross = oRpt.ReportDefinition.ReportObjects("TitleGross")
        oFieldTitleGross.Text = ""

        Dim oFieldTitleMeas As CrystalDecisions.CrystalReports.Engine.TextObject
        oFieldTitleMeas = oRpt.ReportDefinition.ReportObjects("TitleMeas")
        oFieldTitleMeas.Text = ""

        Dim oFieldTitleDesc As CrystalDecisions.CrystalReports.Engine.TextObject
        oFieldTitleDesc = oRpt.ReportDefinition.ReportObjects("TitleDesc")
        oFieldTitleDesc.Text = ""

        Dim oFieldTitleContainer As CrystalDecisions.CrystalReports.Engine.TextObject
        oFieldTitleContainer = oRpt.ReportDefinition.ReportObjects("TitleContainer")
        oFieldTitleContainer.Text = ""

        Dim oFieldTotalContainerNo As CrystalDecisions.CrystalReports.Engine.TextObject
        oFieldTotalContainerNo = oRpt.ReportDefinition.ReportObjects("TotalContainerNo")
        oFieldTotalContainerNo.Text = ""

        ' ------------------------------------------------------------------------------------------
        ' Simulate Report Source - End
        ' -----------------------------------------------------------------------------------------
        Dim tblNotify2, tblNotify3 As New DataTable
        ' The column names passed select which bill column is joined to Notify. Each table ends up
        ' with zero or one row.
        QueryNotify(tblNotify2, "Notify2_ID")
        QueryNotify(tblNotify3, "Notify3_ID")
        Dim oFieldDescriptiponAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        oFieldDescriptiponAttach = oRpt.ReportDefinition.ReportObjects("Description1")
        Dim Desc As String = ""
        ' Only row 0 of the description table is used. Lines are first stripped of LF and then
        ' padded to Description1's width, using the same rule as the party blocks.
        If oTableCargoDesc.Rows.Count > 0 Then
            Desc = oTableCargoDesc.Rows(0).Item("Description").ToString
            str1 = ""
            str2 = ""
            str3 = ""
            Dim arr4 = Split(Desc, Chr(13))
            For i As Integer = 0 To arr4.Length - 1
                arr4(i) = arr4(i).Replace(Chr(10), "")
            Next
            Desc = ""
            For i As Integer = 0 To arr4.Length - 1
                Desc += arr4(i)
                For k As Integer = arr4(i).Length To oFieldDescriptiponAttach.Width \ 10
                    Desc += " "
                Next
            Next
        End If
        ' notShowDes = "1" drops the cargo description only. The clause text, HS code, SCAC and
        ' note are still appended to Desc afterwards.
        If oTableBillOfLading_House.Rows(0).Item("notShowDes").ToString = "1" Then
            Desc = ""
        End If
        Dim oAgency As CrystalDecisions.CrystalReports.Engine.TextObject
        oAgency = oRpt.ReportDefinition.ReportObjects("agencyname")
        Dim strAgency As String = ""
        ' Agency name is padded to the agencyname object's width, with the same split, strip and
        ' pad rule.
        Dim arr8 = Split(oTableBillOfLading_House.Rows(0).Item("agencyname").ToString, Chr(13))
        For i As Integer = 0 To arr8.Length - 1
            strAgency += arr8(i).Replace(Chr(10), "")
            For k As Integer = arr8(i).Length To oAgency.Width \ 10
                strAgency += " "
            Next
        Next
        oAgency.Text = strAgency

        ' Always true by the time control gets here, because the agency lines above already read
        ' Rows(0).
        If oTableBillOfLading_House.Rows.Count > 0 Then

            ' Note lines are padded to Description1's width but keep any LF characters. The result
            ' in str3 is appended to Desc only inside the shipping-marks block further down.
            Dim arr3 = Split(oTableBillOfLading_House.Rows(0).Item("Note").ToString, Chr(13))
            For i As Integer = 0 To arr3.Length - 1
                str3 += arr3(i)
                For k As Integer = arr3(i).Length To oFieldDescriptiponAttach.Width \ 10
                    str3 += " "
                Next
            Next
            ' Clause text is appended directly, with no separator or padding.
            Desc += oTableBillOfLading_House.Rows(0).Item("BL_ClauseText").ToString

            If Not oTableDetailBillOfLading_House.Rows.Count = 0 Then
                ' The HS code comes from the first container row only. Each extra line in str1
                ' starts with a CR/LF pair.
                If oTableDetailBillOfLading_House.Rows(0).Item("HS_CODE").ToString <> "" Then
                    str1 += vbCrLf
                    str1 += " - HS CODE : " + oTableDetailBillOfLading_House.Rows(0).Item("HS_CODE").ToString
                End If
            End If

            If oTableBillOfLading_House.Rows(0).Item("SCAC_Code").ToString <> "" Then
                str1 += vbCrLf
                str1 += " - SCAC : " + oTableBillOfLading_House.Rows(0).Item("SCAC_Code").ToString
            End If

            ' PreightCharges1 is hidden by default and shown only when chkviewfreight is checked.
            oRpt.ReportDefinition.ReportObjects("PreightCharges1").ObjectFormat.EnableSuppress = True
            If chkviewfreight.Checked Then
                oRpt.ReportDefinition.ReportObjects("PreightCharges1").ObjectFormat.EnableSuppress = False
            End If

        End If
        If Desc.Trim <> "" Then
        End If
        Dim intCount As Integer = 0

        ' Everything from here to the end of the attach handling needs at least one container row.
        ' With none, the grid, totals, marks, remarks and attach lists are all left as the
        ' template has them.
        If oTableDetailBillOfLading_House.Rows.Count > 0 Then
            ' The report page has 13 grid slots (ContainerNo1..13, SealNo1..13 and so on).
            ' nLastGroup is how many of them get filled, and intLineMark is how many rows
            ' overflow. Example: 20 rows gives nLastGroup 13 and intLineMark 7. Five rows gives 5
            ' and -8.
            Dim nGroup As Integer = 13
            Dim nLastGroup As Integer
            Dim i, j As Integer
            Dim oFieldContNo As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim oFieldSealNo As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim oFieldContNo_AT As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim oFieldCreate_Date As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim oFieldKind As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim oFieldUnitG As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim oFieldShippingMarks As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim intLineMark = 13 - 1


            nLastGroup = IIf(oTableDetailBillOfLading_House.Rows.Count > nGroup, nGroup, oTableDetailBillOfLading_House.Rows.Count)
            intLineMark = oTableDetailBillOfLading_House.Rows.Count - nGroup
            'SealNo & ContainerNo
            For i = 0 To nLastGroup - 1
                oFieldContNo = oRpt.ReportDefinition.ReportObjects("ContainerNo" & i + 1)
                ' The " / " suffix is added only when a container number exists, so the seal
                ' number in the next object reads as "container / seal".
                oFieldContNo.Text = IIf(oTableDetailBillOfLading_House.Rows(i).Item("Container_No").ToString.Trim <> "", oTableDetailBillOfLading_House.Rows(i).Item("Container_No").ToString.Trim & " / ", "")
                oFieldSealNo = oRpt.ReportDefinition.ReportObjects("SealNo" & i + 1)
                oFieldSealNo.Text = oTableDetailBillOfLading_House.Rows(i).Item("SealNo").ToString.Trim
            Next
            ' With fewer than 13 rows, this is the first unused ContainerNo slot. The shipping
            ' marks are moved to sit just below it. Example: 5 rows picks ContainerNo6.
            If nLastGroup < nGroup Then
                oFieldContNo_AT = oRpt.ReportDefinition.ReportObjects("ContainerNo" & nLastGroup + 1)

            Else
                oFieldContNo_AT = Nothing
            End If
            ' Provisional value. It is replaced at the shipping-marks block when marks exist, and
            ' again by the ALL or DESCRIPTION attach branches.
            oFieldDescriptiponAttach.Text = Desc

            For i = 0 To nLastGroup - 1
                oFieldCreate_Date = oRpt.ReportDefinition.ReportObjects("Amount" & i + 1)
                ' Zero decimals with the locale's digit grouping. For example, "1200" prints as
                ' "1,200" under a comma-grouping locale.
                oFieldCreate_Date.Text = FormatNumber(oTableDetailBillOfLading_House.Rows(i).Item("Amount").ToString, 0)

                oFieldKind = oRpt.ReportDefinition.ReportObjects("Kind" & i + 1)
                oFieldKind.Text = oTableDetailBillOfLading_House.Rows(i).Item("Kind").ToString

                ' A blank Gross leaves that slot's template text unchanged instead of formatting
                ' an empty value.
                If oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString.Trim <> "" Then
                    Dim oFieldG As CrystalDecisions.CrystalReports.Engine.TextObject
                    oFieldG = oRpt.ReportDefinition.ReportObjects("Gross" & i + 1)
                    oFieldG.Text = FormatNumber(oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString, 2)
                End If
                oFieldUnitG = oRpt.ReportDefinition.ReportObjects("UnitGross" & i + 1)
                oFieldUnitG.Text = oTableDetailBillOfLading_House.Rows(i).Item("Unit_Gross").ToString

                Dim oFieldMeas As CrystalDecisions.CrystalReports.Engine.TextObject
                oFieldMeas = oRpt.ReportDefinition.ReportObjects("Meas" & i + 1)
                oFieldMeas.Text = oTableDetailBillOfLading_House.Rows(i).Item("CTN_CARGO_MEASUREMENT").ToString + " CBM"
            Next

            ' Totals cover every container row, including the ones beyond the 13 shown. Gross
            ' skips blanks. Example: measurements 25 and 30.5 give total_Meas 55.5, printed as
            ' "55.50 CBM".
            For i = 0 To oTableDetailBillOfLading_House.Rows.Count - 1
                ' Amount goes through CInt, is formatted to one decimal, and is converted back to
                ' a number when added to the Integer itemp.
                itemp = itemp + FormatNumber(CInt(oTableDetailBillOfLading_House.Rows(i).Item("Amount").ToString), 1)
                If oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString.Trim <> "" Then total_Gross += CDbl(FormatNumber(oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString, 2))
                total_Meas += CDbl(FormatNumber(oTableDetailBillOfLading_House.Rows(i).Item("CTN_CARGO_MEASUREMENT").ToString, 2))
            Next
            ' Totals are written only when chkViewTotal is checked. The unit text after each total
            ' is taken from whatever the last grid slot filled above holds.
            If chkViewTotal.Checked Then
                oRpt.ReportDefinition.ReportObjects("totalP").ObjectFormat.EnableSuppress = False
                oRpt.ReportDefinition.ReportObjects("totalG").ObjectFormat.EnableSuppress = False
                oRpt.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = False

                Dim oFieldTotalPkgs As CrystalDecisions.CrystalReports.Engine.TextObject
                oFieldTotalPkgs = oRpt.ReportDefinition.ReportObjects("totalP")
                ' oFieldKind still refers to Kind<nLastGroup>, so the package total uses the kind
                ' of the last row shown. Example: amounts 10 and 20 print "30" followed by that
                ' kind.
                oFieldTotalPkgs.Text = FormatNumber(itemp, 0) & " " & oFieldKind.Text


                Dim oFieldTotalGross As CrystalDecisions.CrystalReports.Engine.TextObject
                oFieldTotalGross = oRpt.ReportDefinition.ReportObjects("totalG")
                oFieldTotalGross.Text = FormatNumber(total_Gross, 2) & " " & oFieldUnitG.Text

                Dim oFieldTotalMeas As CrystalDecisions.CrystalReports.Engine.TextObject
                oFieldTotalMeas = oRpt.ReportDefinition.ReportObjects("totalC")
                oFieldTotalMeas.Text = FormatNumber(total_Meas, 2) & " CBM"
            Else
                oRpt.ReportDefinition.ReportObjects("totalP").ObjectFormat.EnableSuppress = True
                oRpt.ReportDefinition.ReportObjects("totalG").ObjectFormat.EnableSuppress = True
                oRpt.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = True
            End If

            ' Runs after the totals block, so chkViewTotal unchecked with cmdViewCBM checked still
            ' shows totalC.
            If cmdViewCBM.Checked Then
                oRpt.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = False
            Else
                oRpt.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = True
            End If

            '-------------------------------------send database tblNotify----------
            If UCase(RptName) <> "DATA" Then
                If chkviewnote.Checked Then
                Else

                End If

            End If
            ''------------ShippingMarks ngang ----------------------
            If oTableCargoMarks.Rows.Count > 0 Then
                ' Marks come from row 0 only. The block also finishes Desc by adding the HS/SCAC
                ' lines and the note, so those reach Description1 only when the bill has marks.
                oFieldShippingMarks = oRpt.ReportDefinition.ReportObjects("ShippingMarks")
                If Not IsNothing(oFieldContNo_AT) Then
                    ' Places the marks 100 units below the first empty container slot, so they
                    ' follow a short container list instead of a fixed position.
                    oFieldShippingMarks.Top = oFieldContNo_AT.Top + oFieldContNo_AT.Height + 100
                End If
                ' Unlike the party blocks, this loop adds a fixed Width \ 10 + 1 spaces after
                ' every line, whatever the line's length. Example: Width 3000 adds 301 spaces per
                ' line.
                Dim arr11 = Split(oTableCargoMarks.Rows(0).Item("Marks").ToString, Chr(13))
                Dim str11 As String = ""
                For i = 0 To arr11.Length - 1
                    str11 += arr11(i).Replace(Chr(10), "")
                    For j = 0 To oFieldShippingMarks.Width \ 10
                        str11 += " "
                    Next
                Next
                ' The leading space shifts the first marks line one character in.
                oFieldShippingMarks.Text = " " + str11
                If cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked Then
                Else
                End If

                Desc += str1
                Desc += str3
                oFieldDescriptiponAttach.Text = Desc
            End If
            ' Remarks from row 0 use the same fixed padding as the marks, sized to txtReMarks.
            If Not oTableCargoReMarks.Rows.Count = 0 Then
                Dim oFieldtxtRemark As CrystalDecisions.CrystalReports.Engine.TextObject
                oFieldtxtRemark = oRpt.ReportDefinition.ReportObjects("txtReMarks")
                Dim arr12 = Split(oTableCargoReMarks.Rows(0).Item("CARGO_REMARKS").ToString, Chr(13))
                Dim str7 As String = ""
                For i = 0 To arr12.Length - 1
                    str7 += arr12(i).Replace(Chr(10), "")
                    For j = 0 To oFieldtxtRemark.Width \ 10
                        str7 += " "
                    Next
                Next
                oFieldtxtRemark.Text = str7
            End If
            Dim oFieldAttachContainer As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldAttachContainer = oRpt.ReportDefinition.ReportObjects("CY_CFS")
            ' CY/CFS text from the bill header goes into the CY_CFS object.
            oFieldAttachContainer.Text = oTableBillOfLading_House.Rows(0).Item("BL_CY_CFS_ITEM").ToString

            Dim oFieldContainerNo As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldContainerNo = oRpt.ReportDefinition.ReportObjects("AttachContainer")

            ' Entered when rows overflow the grid, the attach box is checked, or an extra notify
            ' exists. Each inner branch also needs chkPrintAttachList, so with the box unchecked
            ' nothing in here runs.
            If intLineMark > 0 Or chkPrintAttachList.Checked Or tblNotify2.Rows.Count > 0 Or tblNotify3.Rows.Count > 0 Then
                If cboAttach.Text = "ALL" And chkPrintAttachList.Checked Then
                    i = 1
                    ' Clears AttachNotify2_1..5 and AttachNotify3_1..5 before filling. This loop
                    ' runs at least once and stops after slot 5.
                    Do
                        Dim oFieldNotify2 As CrystalDecisions.CrystalReports.Engine.TextObject
                        Dim oFieldNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
                        oFieldNotify2 = oRpt.ReportDefinition.ReportObjects("AttachNotify2_" & i)
                        oFieldNotify2.Text = ""
                        oFieldNotify3 = oRpt.ReportDefinition.ReportObjects("AttachNotify3_" & i)
                        oFieldNotify3.Text = ""

                        i += 1
                    Loop While i <= 5
                    Dim oTitleNotify2 As CrystalDecisions.CrystalReports.Engine.TextObject
                    oTitleNotify2 = oRpt.ReportDefinition.ReportObjects("TitleNotify2")
                    oTitleNotify2.Text = ""

                    Dim oTitleNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
                    oTitleNotify3 = oRpt.ReportDefinition.ReportObjects("TitleNotify3")
                    oTitleNotify3.Text = ""

                    ' Slot 1 receives Notify_1 to Notify_5 joined by two spaces, then the remarks,
                    ' with every "*" removed. Notify_6 is queried but not printed here.
                    If tblNotify2.Rows.Count > 0 Then
                        Dim oFieldNotify2 As CrystalDecisions.CrystalReports.Engine.TextObject
                        oTitleNotify2.Text = "Notify 2"
                        oFieldNotify2 = oRpt.ReportDefinition.ReportObjects("AttachNotify2_1")
                        For i = 1 To 5
                            oFieldNotify2.Text += tblNotify2.Rows(0).Item("Notify_" & i).ToString + "  "
                        Next
                        oFieldNotify2.Text += tblNotify2.Rows(0).Item("NotifyRemarks").ToString
                        oFieldNotify2.Text = Replace(oFieldNotify2.Text, "*", "")
                    End If
                    If tblNotify3.Rows.Count > 0 Then
                        Dim oFieldNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
                        oTitleNotify3.Text = "Notify 3"
                        oFieldNotify3 = oRpt.ReportDefinition.ReportObjects("AttachNotify3_1")
                        For i = 1 To 5
                            oFieldNotify3.Text += tblNotify3.Rows(0).Item("Notify_" & i).ToString + "  "
                        Next
                        oFieldNotify3.Text += tblNotify3.Rows(0).Item("NotifyRemarks").ToString
                        oFieldNotify3.Text = Replace(oFieldNotify3.Text, "*", "")

                    End If

                    ' A modal message that blocks until the user closes it. The report is only
                    ' shown after that.
                    MsgBox("This bill has Attach Container")
                    oFieldContNo = oRpt.ReportDefinition.ReportObjects("ContainerNo1")
                    oFieldContNo.Text = "Attach List"
                    Dim oFieldBL_NO As CrystalDecisions.CrystalReports.Engine.TextObject
                    oFieldBL_NO = oRpt.ReportDefinition.ReportObjects("BL_NO1")
                    If UCase(BLType) = "INSTRUCTION" Then
                        oFieldBL_NO.Text = ""
                    Else
                        oFieldBL_NO.Text = gBillHouseNoRpt
                    End If

                    Dim str6, str7, str8, str9 As String

                    str6 = ""
                    str8 = ""
                    str9 = ""
                    str7 = ""
                    ' The ALL variant moves the description, titles, container count and
                    ' per-container columns to the attach objects. It then empties the page grid
                    ' further down, so those values appear only in the attach area.
                    oFieldAttachList.Text = Desc
                    oFieldTitleAmount.Text = "Amount "
                    oFieldTitleGross.Text = "Gross "
                    oFieldTitleMeas.Text = "Measurement "
                    oFieldTitleDesc.Text = "Description Of Goods "
                    oFieldTitleContainer.Text = "Marks & ContainerNo / Seal "
                    oFieldTotalContainerNo.Text = "ToTal : " & oTableDetailBillOfLading_House.Rows.Count & " Containers"
                    ' Builds four parallel columns, one entry per container row. Fixed runs of
                    ' trailing spaces separate the entries. Example entry: "1)<container> / <size
                    ' type> / <seal>" in AttachContainer.
                    For j = 0 To oTableDetailBillOfLading_House.Rows.Count - 1
                        str6 += j + 1 & ")" & oTableDetailBillOfLading_House.Rows(j).Item("Container_No").ToString.Trim & " / " & oTableDetailBillOfLading_House.Rows(j).Item("CTN_SIZE_TYPE").ToString.Trim
                        str6 += " / " & oTableDetailBillOfLading_House.Rows(j).Item("SealNo").ToString.Trim + "                             "

                        str8 += FormatNumber(oTableDetailBillOfLading_House.Rows(j).Item("Amount").ToString.Trim, 0)
                        str8 += " " & oTableDetailBillOfLading_House.Rows(j).Item("Kind").ToString.Trim + "                           "

                        str9 += FormatNumber(oTableDetailBillOfLading_House.Rows(j).Item("Gross").ToString, 2)
                        str9 += " " + oTableDetailBillOfLading_House.Rows(j).Item("Unit_Gross").ToString + "                            "

                        str7 += FormatNumber(oTableDetailBillOfLading_House.Rows(j).Item("CTN_CARGO_MEASUREMENT").ToString, 2) & " CBM                                "
                    Next
                    oFieldContainerNo.Text = str6
                    oFieldAmtAttach.Text = str8
                    oFieldGrossAttach.Text = str9
                    oFieldMeasAttach.Text = str7

                    If oTableCargoMarks.Rows.Count > 0 Then
                        '-----------
                        Dim arr6 = Split(oTableCargoMarks.Rows(0).Item("Marks").ToString, Chr(13))
                        Dim str11 As String = " "
                        For i = 0 To arr6.Length - 1
                            str11 += arr6(i)
                            For j = 0 To oFieldContainerNo.Width \ 10
                                str11 += " "
                            Next
                        Next

                        '-----------

                    End If

                    ' Clears the grid slots that were filled above, so the page shows only the
                    ' marker. Gross slots are cleared only where data was written.
                    Dim oFieldAmt As CrystalDecisions.CrystalReports.Engine.TextObject
                    For i = 0 To nLastGroup - 1
                        oFieldAmt = oRpt.ReportDefinition.ReportObjects("Amount" & i + 1)
                        oFieldAmt.Text = ""
                        oFieldKind = oRpt.ReportDefinition.ReportObjects("Kind" & i + 1)
                        oFieldKind.Text = ""
                        If oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString.Trim <> "" Then
                            Dim oFieldG As CrystalDecisions.CrystalReports.Engine.TextObject
                            oFieldG = oRpt.ReportDefinition.ReportObjects("Gross" & i + 1)
                            oFieldG.Text = ""
                        End If
                        oFieldUnitG = oRpt.ReportDefinition.ReportObjects("UnitGross" & i + 1)
                        oFieldUnitG.Text = ""

                        Dim oFieldMeas As CrystalDecisions.CrystalReports.Engine.TextObject
                        oFieldMeas = oRpt.ReportDefinition.ReportObjects("Meas" & i + 1)
                        oFieldMeas.Text = ""

                    Next
                    ' Container and seal slots are cleared the same way.
                    For i = 0 To nLastGroup - 1
                        oFieldContNo = oRpt.ReportDefinition.ReportObjects("ContainerNo" & i + 1)
                        oFieldContNo.Text = ""
                        oFieldSealNo = oRpt.ReportDefinition.ReportObjects("SealNo" & i + 1)
                        oFieldSealNo.Text = ""
                    Next
                    ' The loop above has just cleared ContainerNo1 again, so the marker is written
                    ' back to ContainerNo1.
                    oFieldContNo = oRpt.ReportDefinition.ReportObjects("ContainerNo1")
                    oFieldContNo.Text = "Attach list"
                    oFieldDescriptiponAttach.Text = ""
                    Dim oFieldShippingMarks5 As CrystalDecisions.CrystalReports.Engine.TextObject
                    oFieldShippingMarks5 = oRpt.ReportDefinition.ReportObjects("ShippingMarks")
                    oFieldShippingMarks5.Text = ""
                ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked Then
                    Dim oFieldBL_NO As CrystalDecisions.CrystalReports.Engine.TextObject
                    oFieldBL_NO = oRpt.ReportDefinition.ReportObjects("BL_NO1")
                    ' Sets BL_NO1 to the house number whatever BLType is. The final BL_NO1
                    ' assignment near the end still applies the INSTRUCTION rule.
                    oFieldBL_NO.Text = gBillHouseNoRpt
                    If oTableCargoMarks.Rows.Count > 0 Then
                        '-----------
                        Dim arr6 = Split(oTableCargoMarks.Rows(0).Item("Marks").ToString, Chr(13))
                        Dim str11 As String = ""
                        For i = 0 To arr6.Length - 1
                            str11 += arr6(i).Replace(Chr(10), "")
                            For j = 0 To oFieldShippingMarks.Width \ 10
                                str11 += " "
                            Next
                        Next

                        ' Appends the marks after AttachContainer's current text, since this
                        ' branch does not build the container list. ShippingMarks on the page then
                        ' shows only the marker text.
                        oFieldContainerNo.Text += "     " + str11
                        oFieldShippingMarks.Text = " Attach list"
                        '-----------
                    End If
                ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked Then

                    Dim oFieldBL_NO As CrystalDecisions.CrystalReports.Engine.TextObject
                    oFieldBL_NO = oRpt.ReportDefinition.ReportObjects("BL_NO1")
                    oFieldBL_NO.Text = gBillHouseNoRpt
                    ' Moves the full description to the attach object and leaves only the marker
                    ' in Description1.
                    oFieldAttachList.Text = Desc
                    oFieldDescriptiponAttach.Text = "  Attach list"

                ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked Then
                    ' Same notify handling as the ALL branch, but it leaves the container grid and
                    ' description on the page unchanged.
                    Dim oFieldBL_NO As CrystalDecisions.CrystalReports.Engine.TextObject
                    oFieldBL_NO = oRpt.ReportDefinition.ReportObjects("BL_NO1")
                    oFieldBL_NO.Text = gBillHouseNoRpt
                    i = 1
                    Do
                        Dim oFieldNotify2 As CrystalDecisions.CrystalReports.Engine.TextObject
                        Dim oFieldNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
                        oFieldNotify2 = oRpt.ReportDefinition.ReportObjects("AttachNotify2_" & i)
                        oFieldNotify2.Text = ""
                        oFieldNotify3 = oRpt.ReportDefinition.ReportObjects("AttachNotify3_" & i)
                        oFieldNotify3.Text = ""

                        i += 1
                    Loop While i <= 5
                    Dim oTitleNotify2 As CrystalDecisions.CrystalReports.Engine.TextObject
                    oTitleNotify2 = oRpt.ReportDefinition.ReportObjects("TitleNotify2")
                    oTitleNotify2.Text = ""

                    Dim oTitleNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
                    oTitleNotify3 = oRpt.ReportDefinition.ReportObjects("TitleNotify3")
                    oTitleNotify3.Text = ""

                    If tblNotify2.Rows.Count > 0 Then
                        Dim oFieldNotify2 As CrystalDecisions.CrystalReports.Engine.TextObject
                        oTitleNotify2.Text = "Notify 2"
                        oFieldNotify2 = oRpt.ReportDefinition.ReportObjects("AttachNotify2_1")
                        For i = 1 To 5
                            oFieldNotify2.Text += tblNotify2.Rows(0).Item("Notify_" & i).ToString + "  "
                        Next
                        oFieldNotify2.Text += tblNotify2.Rows(0).Item("NotifyRemarks").ToString
                        oFieldNotify2.Text = Replace(oFieldNotify2.Text, "*", "")
                    End If
                    If tblNotify3.Rows.Count > 0 Then
                        Dim oFieldNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
                        oTitleNotify3.Text = "Notify 3"
                        oFieldNotify3 = oRpt.ReportDefinition.ReportObjects("AttachNotify3_1")
                        For i = 1 To 5
                            oFieldNotify3.Text += tblNotify3.Rows(0).Item("Notify_" & i).ToString + "  "
                        Next
                        oFieldNotify3.Text += tblNotify3.Rows(0).Item("NotifyRemarks").ToString
                        oFieldNotify3.Text = Replace(oFieldNotify3.Text, "*", "")

                    End If
                End If
            Else

            End If
        End If
        ' Bill-level fields. All values come from row 0 of the header query.
        If oTableBillOfLading_House.Rows.Count > 0 Then
            Dim oFieldTotalContainer As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldTotalContainer = oRpt.ReportDefinition.ReportObjects("TotalContainer")
            oFieldTotalContainer.Text = oTableBillOfLading_House.Rows(0).Item("ToTalContainer").ToString

            Dim oFieldPreightCharges As CrystalDecisions.CrystalReports.Engine.TextObject

            oFieldPreightCharges = oRpt.ReportDefinition.ReportObjects("PreightCharges1")
            ' Freight text is split on CR and padded to PreightCharges1's width, but LF characters
            ' are kept, unlike the party blocks.
            Dim riderstring As String = oTableBillOfLading_House.Rows(0).Item("PreightCharges").ToString
            Dim arr7 = Split(riderstring, Chr(13))
            riderstring = ""
            For i As Integer = 0 To arr7.Length - 1
                riderstring += arr7(i)
                For k As Integer = arr7(i).Length To oFieldPreightCharges.Width \ 10
                    riderstring += " "
                Next
            Next
            oFieldPreightCharges.Text = riderstring

            Dim oFieldPre_Vessel As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldPre_Vessel = oRpt.ReportDefinition.ReportObjects("Pre_Vessel")
            oFieldPre_Vessel.Text = oTableBillOfLading_House.Rows(0).Item("Pre_Vessel").ToString

            Dim oFieldPre_VoyNo As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldPre_VoyNo = oRpt.ReportDefinition.ReportObjects("Pre_VoyNo")
            oFieldPre_VoyNo.Text = oTableBillOfLading_House.Rows(0).Item("Pre_VoyNo").ToString

            Dim oFieldOceanVesselName As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldOceanVesselName = oRpt.ReportDefinition.ReportObjects("OceanVesselName")
            ' mother and voymother go to OceanVesselName and VoyNo. Whether they appear depends on
            ' chkMother below.
            oFieldOceanVesselName.Text = oTableBillOfLading_House.Rows(0).Item("mother").ToString
            Dim oFieldVoyNo As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldVoyNo = oRpt.ReportDefinition.ReportObjects("VoyNo")
            oFieldVoyNo.Text = oTableBillOfLading_House.Rows(0).Item("Voymother").ToString


            Dim oFieldPlaceOfReceipt As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldPlaceOfReceipt = oRpt.ReportDefinition.ReportObjects("PlaceOfReceipt")
            oFieldPlaceOfReceipt.Text = oTableBillOfLading_House.Rows(0).Item("Place_Of_Receipt_Name").ToString

            Dim oFieldDescriptionShipper As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldDescriptionShipper = oRpt.ReportDefinition.ReportObjects("DescriptionShipper")
            ' Padded using the width of Shipper_1 (f1), not DescriptionShipper's own width. f1 is
            ' set only when customer info returned a row.
            Dim arr9 = Split(oTableBillOfLading_House.Rows(0).Item("DESCRIPTIONFORSHIPPER").ToString, Chr(13))
            Dim str10 As String = ""
            For i As Integer = 0 To arr9.Length - 1
                str10 += arr9(i).Replace(Chr(10), "")
                For k As Integer = arr9(i).Length To f1.Width \ 10
                    str10 += " "
                Next
            Next

            oFieldDescriptionShipper.Text = str10

            Dim oFieldPortOfLoading As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldPortOfLoading = oRpt.ReportDefinition.ReportObjects("PortOfLoading")
            oFieldPortOfLoading.Text = oTableBillOfLading_House.Rows(0).Item("Port_Of_Loading_Name").ToString

            Dim oFieldPortOfDischarge As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldPortOfDischarge = oRpt.ReportDefinition.ReportObjects("PortOfDischarge")
            oFieldPortOfDischarge.Text = oTableBillOfLading_House.Rows(0).Item("Port_Of_Discharge_Name").ToString

            Dim oFieldPlaceOfDelivery As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldPlaceOfDelivery = oRpt.ReportDefinition.ReportObjects("PlaceOfDelivery")
            oFieldPlaceOfDelivery.Text = oTableBillOfLading_House.Rows(0).Item("Place_Of_Delivery_Name").ToString

            Dim oFieldFinalDestination As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldFinalDestination = oRpt.ReportDefinition.ReportObjects("FinalDestination")
            oFieldFinalDestination.Text = oTableBillOfLading_House.Rows(0).Item("PLACE_OF_DESTINATION_NAME").ToString

            Dim oFieldNoOfPkgs As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldNoOfPkgs = oRpt.ReportDefinition.ReportObjects("RevenueTons")
            ' REVENUETON lines are padded to the RevenueTons object's width, keeping LF
            ' characters.
            Dim arr21 = Split(oTableBillOfLading_House.Rows(0).Item("REVENUETON").ToString, Chr(13))
            Dim str11 As String = ""
            For i As Integer = 0 To arr21.Length - 1
                str11 += arr21(i)
                For k As Integer = arr21(i).Length To oFieldNoOfPkgs.Width \ 10
                    str11 += " "
                Next
            Next
            oFieldNoOfPkgs.Text = str11

            Dim oFieldView As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldView = oRpt.ReportDefinition.ReportObjects("Rate")
            oFieldView.Text = oTableBillOfLading_House.Rows(0).Item("EXCHANGE_RATE").ToString

            ' Case-insensitive check. "COLLECT" or "PREPAID" puts an "X" in the matching box, and
            ' any other value marks neither.
            If UCase(oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString) = "COLLECT" Then
                Dim oFieldCollect As CrystalDecisions.CrystalReports.Engine.TextObject
                oFieldCollect = oRpt.ReportDefinition.ReportObjects("Collect")
                oFieldCollect.Text = "X"

            ElseIf UCase(oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString) = "PREPAID" Then
                Dim oFieldPrepaid As CrystalDecisions.CrystalReports.Engine.TextObject
                oFieldPrepaid = oRpt.ReportDefinition.ReportObjects("Prepaid")
                oFieldPrepaid.Text = "X"
            End If

            Dim oFieldPrepaidAt As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldPrepaidAt = oRpt.ReportDefinition.ReportObjects("PrepaidAt")
            ' Prepaid-at, payable-at and total-prepaid-in values are passed through TSName before
            ' printing.
            oFieldPrepaidAt.Text = TSName(oTableBillOfLading_House.Rows(0).Item("PREPAIDAT").ToString)

            Dim oFieldPayableAt As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldPayableAt = oRpt.ReportDefinition.ReportObjects("PayableAt")
            oFieldPayableAt.Text = TSName(oTableBillOfLading_House.Rows(0).Item("Payable_At").ToString)

            Dim oFieldPlaceOfIssue As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldPlaceOfIssue = oRpt.ReportDefinition.ReportObjects("PlaceOfIssue")
            oFieldPlaceOfIssue.Text = oTableBillOfLading_House.Rows(0).Item("PLACE_OF_BL_ISSUE_NAME").ToString

            Dim oFieldDateOfIssue As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldDateOfIssue = oRpt.ReportDefinition.ReportObjects("DateOfIssue")
            ' An empty value stays blank. Otherwise the date is formatted with the full month
            ' name, a two-digit day, a comma, and a four-digit year.
            If oTableBillOfLading_House.Rows(0).Item("Date_Of_Issue").ToString = "" Then
                oFieldDateOfIssue.Text = ""
            Else
                oFieldDateOfIssue.Text = VB6.Format(oTableBillOfLading_House.Rows(0).Item("Date_Of_Issue").ToString, "MMMM dd,yyyy")
            End If

            Dim oFieldLoadDate As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldLoadDate = oRpt.ReportDefinition.ReportObjects("LoadDate")
            If oTableBillOfLading_House.Rows(0).Item("Load_Date").ToString = "" Then
                oFieldLoadDate.Text = ""
            Else
                oFieldLoadDate.Text = VB6.Format(oTableBillOfLading_House.Rows(0).Item("Load_Date").ToString, "MMMM dd,yyyy")
            End If

            Dim oFieldTotalPrepaidIn As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldTotalPrepaidIn = oRpt.ReportDefinition.ReportObjects("TotalPrepaidIn")
            oFieldTotalPrepaidIn.Text = TSName(oTableBillOfLading_House.Rows(0).Item("TOTALPREPAID_IN").ToString)

            Dim itOriginBL As Integer
            ' An empty count becomes -1 and prints blank. Any other value is converted to Integer
            ' and used as an index into str4.
            itOriginBL = IIf(oTableBillOfLading_House.Rows(0).Item("NO_OF_ORIGINAL_BL").ToString <> "", oTableBillOfLading_House.Rows(0).Item("NO_OF_ORIGINAL_BL").ToString, -1)
            Dim oFieldNoOfOrigineBL As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldNoOfOrigineBL = oRpt.ReportDefinition.ReportObjects("NoOfOrigineBL")
            If itOriginBL < 0 Then
                oFieldNoOfOrigineBL.Text = ""
            Else
                oFieldNoOfOrigineBL.Text = str4(itOriginBL)
            End If
        End If

        Dim ocSignTxt As Object
        ' Reads bookingno without a row-count check and sets the text through late binding on
        ' Object.
        ocSignTxt = oRpt.ReportDefinition.ReportObjects("txtbookingno")
        ocSignTxt.Text = oTableBillOfLading_House.Rows(0).Item("bookingno").ToString
        'Show freight & charge prepaid or collect
        If chkViewPC.Checked Then
            ' Each check box below sets suppression both ways, so the result does not depend on
            ' the template's defaults.
            oRpt.ReportDefinition.ReportObjects("prepaid").ObjectFormat.EnableSuppress = False
            oRpt.ReportDefinition.ReportObjects("collect").ObjectFormat.EnableSuppress = False

        Else
            oRpt.ReportDefinition.ReportObjects("prepaid").ObjectFormat.EnableSuppress = True
            oRpt.ReportDefinition.ReportObjects("collect").ObjectFormat.EnableSuppress = True
        End If
        'Show  surrendered original seaway
        If ChkSur.Checked Then
            ' When checked, txtSur shows the bill-type combo's current text.
            oRpt.ReportDefinition.ReportObjects("txtSur").ObjectFormat.EnableSuppress = False
            Dim ox As Object = oRpt.ReportDefinition.ReportObjects("TXTSUR")
            ox.Text = cboBillType.Text
        Else
            oRpt.ReportDefinition.ReportObjects("txtSur").ObjectFormat.EnableSuppress = True
        End If

        ' chkMother controls the ocean vessel and voyage objects. chkfeeder controls the
        ' pre-carriage vessel and voyage objects.
        If chkMother.Checked Then

            oRpt.ReportDefinition.ReportObjects("OceanVesselName").ObjectFormat.EnableSuppress = False
            oRpt.ReportDefinition.ReportObjects("VoyNo").ObjectFormat.EnableSuppress = False
        Else
            oRpt.ReportDefinition.ReportObjects("OceanVesselName").ObjectFormat.EnableSuppress = True
            oRpt.ReportDefinition.ReportObjects("VoyNo").ObjectFormat.EnableSuppress = True
        End If
        If chkfeeder.Checked Then
            oRpt.ReportDefinition.ReportObjects("Pre_Vessel").ObjectFormat.EnableSuppress = False
            oRpt.ReportDefinition.ReportObjects("Pre_VoyNo").ObjectFormat.EnableSuppress = False
        Else
            oRpt.ReportDefinition.ReportObjects("Pre_Vessel").ObjectFormat.EnableSuppress = True
            oRpt.ReportDefinition.ReportObjects("Pre_VoyNo").ObjectFormat.EnableSuppress = True
        End If
        If chkDateIssue.Checked Then
            oRpt.ReportDefinition.ReportObjects("DateOfIssue").ObjectFormat.EnableSuppress = False
        Else
            oRpt.ReportDefinition.ReportObjects("DateOfIssue").ObjectFormat.EnableSuppress = True
        End If

        ' Final BL_NO1 value. It overrides anything the attach branches wrote: blank for
        ' INSTRUCTION, the house number otherwise.
        If UCase(BLType) = "INSTRUCTION" Then
            Dim oFieldBL_NO As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldBL_NO = oRpt.ReportDefinition.ReportObjects("BL_NO1")
            oFieldBL_NO.Text = ""
        Else
            Dim oFieldBL_NO As CrystalDecisions.CrystalReports.Engine.TextObject
            oFieldBL_NO = oRpt.ReportDefinition.ReportObjects("BL_NO1")
            oFieldBL_NO.Text = gBillHouseNoRpt
        End If

        If Not cmdViewCBM.Checked Then
            ' Hides Meas1 to Meas15 and the attach measurement column when CBM display is off. The
            ' grid itself fills at most Meas13.
            For i As Integer = 0 To 14
                oRpt.ReportDefinition.ReportObjects("Meas" & i + 1).ObjectFormat.EnableSuppress = True
            Next
            oRpt.ReportDefinition.ReportObjects("MeasAttach").ObjectFormat.EnableSuppress = True
        End If
        oRpt.PrintOptions.PaperSize = PaperSize.PaperA4

        ' Margins come from the gTopM, gBottomM, gLeftM and gRightM values and are applied
        ' together with A4 paper and portrait orientation.
        Dim marg As Object = oRpt.PrintOptions.PageMargins
        marg.topMargin = gTopM
        marg.bottomMargin = gBottomM
        marg.leftMargin = gLeftM
        marg.rightMargin = gRightM

        oRpt.PrintOptions.ApplyPageMargins(marg)
        oRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        ' The report is refreshed before binding, so the viewer shows the text values set above.
        oRpt.Refresh()
        ReportViewer.Refresh()
        ReportViewer.ReportSource = oRpt
        ReportViewer.Show()
        ' Only the local reference is dropped. ReportViewer.ReportSource still holds the document.
        oRpt = Nothing
        Exit Sub
L0:
        ' Error path: binds the partly filled report anyway, then shows the error text from
        ' msgErr. The print-options steps before the orientation line are skipped.
        oRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        oRpt.Refresh()
        ReportViewer.Refresh()
        ReportViewer.ReportSource = oRpt
        ReportViewer.Show()
        oRpt = Nothing
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Fills dt with at most one Notify row for the current bill. NotifyID is the bill column used
    ''' in the join. The WHERE test on Notify.Notify_ID also drops bills with no matching Notify
    ''' row, because a comparison with NULL is not true. Existing rows are cleared first because
    ''' Fill adds rows to a table that already has them. Errors are shown and swallowed, leaving dt
    ''' empty or partly filled. Fill opens and closes the connection itself.
    ''' </summary>
    Public Sub QueryNotify(ByRef dt As DataTable, ByVal NotifyID As String)
        Dim Sql As String = " Select Top 1 Notify.Notify_1 ,Notify.Notify_2, Notify.Notify_3,Notify.Notify_4,Notify.Notify_5,Notify.Notify_6,Notify.Remarks as NotifyRemarks "
        Sql += " From (BillOfLading_house LEFT JOIN Notify On BillOfLading_House." + NotifyID + "=Notify.Notify_ID) "
        Sql += " Where BillofLading_house.Continued=1 And BLH_ID=@BLH_ID And Notify.Notify_ID <>'{00000000-0000-0000-0000-000000000000}'"
        Dim conn As New SqlConnection(strconnDG)
        Dim cmd As New SqlCommand(Sql, conn)
        cmd.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        Dim adp As New SqlDataAdapter(cmd)
        Try
            If dt.Rows.Count > 0 Then
                dt.Rows.Clear()
            End If
            adp.Fill(dt)
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        Finally
            conn.Close()
            conn.Dispose()
            cmd.Dispose()
            adp.Dispose()
            conn = Nothing
            cmd = Nothing
            adp = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Passes Nothing to ShowReport for the viewer when the form closes.
    ''' </summary>
    Private Sub frmRptHouseBill_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ShowReport(ReportViewer, Nothing)
    End Sub

    ''' <summary>
    ''' Builds the report as soon as the form loads, with "BILL OF LADING" as the bill type.
    ''' </summary>
    Private Sub frmRptMasterBill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PrintRpt("BILL OF LADING")
    End Sub

#Region "MakeQuery"
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String

        On Error GoTo L0
        Dim strSubConstants As String = strCustomerInfo
        strSubConstants += " FROM billOfLading_House "
        strSubConstants += " "
        strSubConstants += " " + " "
        strSubConstants += "WHERE "

        Return strSubConstants & "BillOfLading_House.BLH_ID= @BLH_ID And BillOfLading_House.Continued=1"
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSubConstants
    End Function
    Private Function MakeQueryDetailBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 14) As String
        On Error GoTo L0
        Dim strSubConstants As String = strDetailBillOfLadingSelect
        strSubConstants += " FROM ((Cargo_House LEFT JOIN Container On Cargo_House.CTN_ID=Container.CTN_ID) "
        strSubConstants += " LEFT JOIN SEAL On Cargo_House.SEAL_ID=SEAL.SEAL_ID) "
        strSubConstants += "WHERE "
        Return strSubConstants & "Cargo_House.BLH_Id = @BLH_ID And Cargo_House.Continued=1 "
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSubConstants
    End Function

    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strSubConstants As String = strBillOfLadingSelect
        strSubConstants += " ,bookingno,agencyname,mother,voymother FROM ((((BillOfLading_House left join ContainerOutboundNotify on BillOfLading_House.ContainerOutboundNotifyid=ContainerOutboundNotify.ContainerOutboundNotifyid )"
        strSubConstants += "left join SailingSchedule on ContainerOutBoundNotify.SailingScheduleID=SailingSchedule.SailingScheduleID) "
        strSubConstants += " left join Vessel on Vessel.Vessel_ID=SailingSchedule.Vessel_Id) "
        strSubConstants += " LEFT JOIN BL_Clause On BL_Clause.BL_ClauseID=BillOfLading_house.BL_ClauseID)"
        strSubConstants += "WHERE " & "(" & "BillOfLading_House.BLH_ID = @BLH_ID" & ") "
        strSubConstants += "And " & "("
        strSubConstants += "BillOfLading_House.Continued = 1 "
        strSubConstants += ") "
        If Not IsNothing(argCriteria) And Not argCriteria = "" Then
            Return strSubConstants & argCriteria
        Else
            Return strSubConstants
        End If
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strSubConstants
    End Function
#End Region

#Region "QueryData"
    ''' <summary>
    ''' Runs the header query and leaves the result in oTableBillOfLading_House. The old table is
    ''' cleared first: it is the same object Fill writes into, and without the clear every run would
    ''' add another copy of the row. A default empty argCriteria is not Nothing, so the Else path is
    ''' the one normally taken.
    ''' </summary>
    Private Sub QueryBillOfLading_House(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim conn As New SqlConnection(strconnDG)
        Dim oDataSet As New DataSet
        Dim cmd As SqlCommand
        Dim adp As SqlDataAdapter
        Dim Sql As String
        If IsNothing(argCriteria) Then
            Sql = MakeQueryBillOfLading("", 1)
        Else
            Sql = MakeQueryBillOfLading(argCriteria, index)
        End If
        cmd = New SqlCommand(Sql, conn)
        cmd.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        adp = New SqlDataAdapter(cmd)
        Me.Cursor = Cursors.WaitCursor
        conn.Open()
        If Not IsNothing(oTableBillOfLading_House) Then
            oTableBillOfLading_House.Clear()
        End If
        adp.Fill(dsBillOfLading, "BillOfLadingList")
        oTableBillOfLading_House = dsBillOfLading.Tables(0)
        conn.Dispose()

        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        If Not IsNothing(conn) Then conn.Dispose()
        Me.Cursor = Cursors.Default
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub
    ''' <summary>
    ''' Same pattern as QueryBillOfLading_House, for the container rows. Its table is read with
    ''' Rows(i) for every grid slot and total.
    ''' </summary>
    Private Sub QueryDetailBillOfLading_House(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim conn As New SqlConnection(strconnDG)
        Dim oDataSet As New DataSet
        Dim cmd As SqlCommand
        Dim adp As SqlDataAdapter
        Dim Sql As String
        If IsNothing(argCriteria) Then
            Sql = MakeQueryDetailBillOfLading("", 14)
        Else
            Sql = MakeQueryDetailBillOfLading(argCriteria, index)
        End If
        cmd = New SqlCommand(Sql, conn)
        cmd.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        adp = New SqlDataAdapter(cmd)
        Me.Cursor = Cursors.WaitCursor
        conn.Open()
        If Not IsNothing(oTableDetailBillOfLading_House) Then
            oTableDetailBillOfLading_House.Clear()
        End If
        adp.Fill(dsDetailBillOfLading, "DetailBillOfLadingList")
        oTableDetailBillOfLading_House = dsDetailBillOfLading.Tables(0)
        conn.Dispose()

        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        If Not IsNothing(conn) Then conn.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub
    ''' <summary>
    ''' Same pattern, for the Shipper, Consignee and Notify row. PrintRpt skips the party blocks
    ''' when this table is empty.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo L0

        Dim conn As New SqlConnection(strconnDG)
        Dim oDataSet As New DataSet

        Dim cmd As SqlCommand
        Dim adp As SqlDataAdapter

        Dim Sql As String
        If IsNothing(argCriteria) Then
            Sql = MakeQueryCustomerInfo("", 1)
        Else
            Sql = MakeQueryCustomerInfo(argCriteria, index)
        End If

        cmd = New SqlCommand(Sql, conn)
        cmd.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        adp = New SqlDataAdapter(cmd)

        Me.Cursor = Cursors.WaitCursor
        conn.Open()
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If
        adp.Fill(dsCustomerInfo, "BillOfLadingList")
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        conn.Dispose()

        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        If Not IsNothing(conn) Then conn.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub
    ''' <summary>
    ''' Loads the cargo description rows for the bill. Only row 0 is printed. The optional
    ''' parameters are not used.
    ''' </summary>
    Public Sub QueryCargoDescription(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim conn As New SqlConnection(strconnDG)
        Dim oDataSet As New DataSet

        Dim cmd As SqlCommand
        Dim adp As SqlDataAdapter

        Dim Sql As String
        Sql = ("Select Description from CARGOHouse_DESCRIPTION Where BLH_ID=@BLH_ID ")
        cmd = New SqlCommand(Sql, conn)
        cmd.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        adp = New SqlDataAdapter(cmd)

        Me.Cursor = Cursors.WaitCursor
        conn.Open()
        If Not IsNothing(oTableCargoDesc) Then
            oTableCargoDesc.Clear()
        End If
        adp.Fill(dsCargoDesc, "CargoDesc")
        oTableCargoDesc = dsCargoDesc.Tables(0)
        conn.Dispose()

        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        If Not IsNothing(conn) Then conn.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub
    ''' <summary>
    ''' Loads the shipping-marks rows. Only row 0 is printed, and an empty result skips the marks
    ''' block and the Desc additions inside it.
    ''' </summary>
    Public Sub QueryCargoMarks(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim conn As New SqlConnection(strconnDG)
        Dim oDataSet As New DataSet

        Dim cmd As SqlCommand
        Dim adp As SqlDataAdapter

        Dim Sql As String
        Sql = ("Select MARKS from CARGOHouse_MARKS Where BLH_ID=@BLH_ID")
        cmd = New SqlCommand(Sql, conn)
        cmd.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        adp = New SqlDataAdapter(cmd)

        Me.Cursor = Cursors.WaitCursor
        conn.Open()
        If Not IsNothing(oTableCargoMarks) Then
            oTableCargoMarks.Clear()
        End If
        adp.Fill(dsCargoMarks, "CargoMarks")
        oTableCargoMarks = dsCargoMarks.Tables(0)
        conn.Dispose()

        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        If Not IsNothing(conn) Then conn.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Loads the cargo remarks rows. Only row 0 is printed, into txtReMarks.
    ''' </summary>
    Public Sub QueryCargoRemarks(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim conn As New SqlConnection(strconnDG)
        Dim oDataSet As New DataSet

        Dim cmd As SqlCommand
        Dim adp As SqlDataAdapter

        Dim Sql As String
        Sql = ("Select CARGO_REMARKS from CARGOHouse_Remarks Where BLH_ID=@BLH_ID ")
        cmd = New SqlCommand(Sql, conn)
        cmd.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        adp = New SqlDataAdapter(cmd)

        Me.Cursor = Cursors.WaitCursor
        conn.Open()
        If Not IsNothing(oTableCargoReMarks) Then
            oTableCargoReMarks.Clear()
        End If
        adp.Fill(dsCargoRemarks, "CargoRemarks")
        oTableCargoReMarks = dsCargoRemarks.Tables(0)
        conn.Dispose()

        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        If Not IsNothing(conn) Then conn.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

#End Region

    ''' <summary>
    ''' Empty handler, so changing the bill type or attach choice does not rebuild the report until
    ''' cmdrefresh is clicked.
    ''' </summary>
    Private Sub cboBillType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBillType.SelectedIndexChanged, cboAttach.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Empty handler, so toggling the attach box also waits for cmdrefresh.
    ''' </summary>
    Private Sub chkPrintAttachList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPrintAttachList.CheckedChanged

    End Sub

    ''' <summary>
    ''' Rebuilds the whole report, with a fresh load and fresh queries, using the trimmed bill-type
    ''' text as BLType.
    ''' </summary>
    Private Sub cmdrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrefresh.Click
        PrintRpt(Me.cboBillType.Text.Trim)
    End Sub

End Class

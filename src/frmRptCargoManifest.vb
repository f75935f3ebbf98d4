' Builds a Crystal Reports bill-of-lading or cargo-manifest page for the bill held in
' gBillNoManifestid and shows it in ReportViewer. PrintRpt picks a .rpt template from RptName, the
' bill type and the attach options, then calls the Query routines. Each Query routine fills a
' DataSet field kept on the form and points the matching oTable field at that DataSet's first
' table. PrintRpt then copies values from those tables into named text objects in the template,
' padding multi-line text with spaces. When the options or the container count call for it, it
' moves container, description, mark or notify data into attach fields. Form load and the refresh
' button both run this whole sequence again.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports System.IO.Path
Imports System.Math
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmRptCargoManifest
    ''' <summary>
    ''' Selects the template family. Exactly "Data" loads the house-bill, seaway or Rich Shipping
    ''' data templates. Any other value, including Nothing, loads the manifest or master-bill
    ''' templates.
    ''' </summary>
    Public RptName As String

    ''' <summary>
    ''' Each Query routine fills its DataSet into a named table and then sets the matching oTable
    ''' field to Tables(0) of that DataSet. The DataSets live as long as the form, so each table is
    ''' cleared before a new fill to keep rows from piling up on refresh.
    ''' </summary>
    Public oTableBillOfLading_House As DataTable
    Public dsBillOfLading As New DataSet

    Public oTableDetailBillOfLading_House As DataTable
    Public dsDetailBillOfLading As New DataSet

    Public oTableCustomerInfo As DataTable
    Public dsCustomerInfo As New DataSet

    ''' <summary>
    ''' PrintRpt reads the description and marks tables, which QueryCargoDescription and
    ''' QueryCargoMarks set. QueryCargoRemarks fills the remarks table.
    ''' </summary>
    Public oTableCargoDesc, oTableCargoMarks, oTableCargoReMarks As DataTable
    ''' <summary>
    ''' As New applies to every name in the list, so three separate DataSets are created with the
    ''' form.
    ''' </summary>
    Public dsCargoDesc, dsCargoMarks, dsCargoRemarks As New DataSet

    ''' <summary>
    ''' Column list for the detail (container) rows; MakeQueryDetailBillOfLading adds the joins and
    ''' the filter. DISTINCT collapses cargo lines whose selected values are all equal. Two
    ''' identical lines under one container therefore come back as one row and count once in the
    ''' totals.
    ''' </summary>
    Const strDetailBillOfLadingSelect = "SELECT Distinct Container.Container_No,CTN_CARGO_MEASUREMENT,UNIT_MEASUREMENT,Container.CTN_SIZE_TYPE ,SealNo, Amount, Kind, Gross, Unit_Gross,HS_Code, temperature_setting,vent "
    ''' <summary>
    ''' Shipper, Consignee and Notify each come back as a single multi-line text column, which
    ''' PrintRpt splits on carriage returns.
    ''' </summary>
    Const strCustomerInfo As String = "Select Shipper,  Consignee,  Notify    "
    ''' <summary>
    ''' Header columns for the house bill; MakeQueryBillOfLading appends NVOCC_MASTER_BL_NO,
    ''' bookingno, agencyname and the joins. PrintRpt reads the aliases Pre_Vessel and Pre_VoyNo by
    ''' name. The trailing space lets the appended text start with a comma.
    ''' </summary>
    Const strBillOfLadingSelect As String = "SELECT BillOfLading_House.BL_Id as BillOfLading_HouseId, " & _
                                            "containerOutboundNotify.carrier As Pre_Vessel,containerOutboundNotify.voyno as Pre_VoyNo, " & _
                                            "BillOfLading_House.ServiceContract As ServiceContract, " & _
                                            "PLACE_OF_RECEIPT_NAME, BL_CY_CFS_ITEM,Port_Of_Loading_Name,PLACE_OF_DESTINATION_NAME, Port_Of_Discharge_Name, LOAD_DATE,Place_Of_Delivery_Name, " & _
                                            "PLACE_OF_DESTINATION_NAME, DESCRIPTIONFORSHIPPER, REVENUETON, ToTalContainer," & _
                                            "PreightCharges,EXCHANGE_RATE, PrepaidAt,PREPAID_OR_COLLECT, PAYABLE_AT, PLACE_OF_BL_ISSUE_NAME, " & _
                                            "DATE_OF_ISSUE, Note,TOTALPREPAID_IN, NO_OF_ORIGINAL_BL, NO_OF_COPY_BL , notShowDes,BL_ClauseText ,SCAC_CODE "

    ''' <summary>
    ''' BLType picks the template inside the "Data" family and changes header behaviour; for
    ''' example, INSTRUCTION shows the booking number. The order matters: load the template, run the
    ''' queries, fill the fields, apply late overrides such as suppression flags and BL_NO1, then
    ''' set print options and display. Any runtime error jumps to LoadDefaultRPT, which still shows
    ''' whatever was filled so far.
    ''' </summary>
    Public Sub PrintRpt(ByVal BLType As String)
        On Error GoTo LoadDefaultRPT
        ' Every ReportObjects lookup below raises a runtime error if the loaded template has no
        ' object of that name. That error goes to LoadDefaultRPT, so each name used here has to
        ' exist in every template this method can load.
        Dim oRpt As Object = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Running totals over all detail rows. Amount values pass through CInt, so a fractional
        ' amount is rounded to an integer before it is added.
        Dim TotalItem As Integer = 0
        Dim TotalMeas As Double = 0
        Dim TotalGr As Double = 0
        ' Detaches and closes the previous report before a new one is built.
        ShowReport(ReportViewer, Nothing)
        Dim strRptFileName As String
        Dim TextNo2 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim AllConsignee As String
        Dim AllShipper As String
        Dim AllNotify As String
        Dim AllNote As String
        Dim AllCode As String
        ' This comparison is case-sensitive. RptName must be exactly "Data" to reach the data
        ' templates; "DATA" or "data" takes the manifest branch.
        If RptName = "Data" Then
            ' An attach choice changes the template only while chkPrintAttachList is checked. An
            ' empty choice, "ALL", an unchecked box or any unmatched text all load
            ' rptHouseBillData. The text comparisons are exact and case-sensitive.
            If BLType = "BILL OF LADING" Then
                If cboAttach.Text = "" And chkPrintAttachList.Checked = True Then
                    strRptFileName = "rptHouseBillData"
                ElseIf cboAttach.Text = "ALL" And chkPrintAttachList.Checked = True Then
                    strRptFileName = "rptHouseBillData"
                ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked = True Then
                    strRptFileName = "rptHouseBillDataMarks"
                ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked = True Then
                    strRptFileName = "rptHouseBillDataDescription"
                ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked = True Then
                    strRptFileName = "rptHouseBillDataNotify"
                Else
                    strRptFileName = "rptHouseBillData"
                End If
                ' Templates are looked up in the executable's folder. A missing file shows a
                ' message naming the full path and returns before any query runs, with the
                ' previous report already detached.
                Dim strReportName As String = Application.StartupPath & "\" & strRptFileName & ".rpt"
                If System.IO.File.Exists(strReportName) = False Then
                    DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportName, "", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                oRpt.Load(strReportName)
            ElseIf BLType = "SEAWAY BILL" Then
                ' The seaway bill has a single template and ignores the attach choice and the
                ' checkbox.
                strRptFileName = "rptSeaWayBillData"
                Dim strReportName As String = Application.StartupPath & "\" & strRptFileName & ".rpt"
                If System.IO.File.Exists(strReportName) = False Then
                    DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportName, "", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                oRpt.Load(strReportName)
            ElseIf BLType = "RICH SHIPPING" Then
                ' Uses the same mapping as the bill-of-lading branch, with the Rich Shipping
                ' template names.
                If cboAttach.Text = "" And chkPrintAttachList.Checked = True Then
                    strRptFileName = "rptRichShippingData"
                ElseIf cboAttach.Text = "ALL" And chkPrintAttachList.Checked = True Then
                    strRptFileName = "rptRichShippingData"
                ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked = True Then
                    strRptFileName = "rptRichShippingDataMarks"
                ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked = True Then
                    strRptFileName = "rptRichShippingDataDescription"
                ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked = True Then
                    strRptFileName = "rptRichShippingDataNotify"
                Else
                    strRptFileName = "rptRichShippingData"
                End If
                Dim strReportName As String = Application.StartupPath & "\" & strRptFileName & ".rpt"
                If System.IO.File.Exists(strReportName) = False Then
                    DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportName, "", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                oRpt.Load(strReportName)

            Else
                ' Any other BLType with RptName "Data", INSTRUCTION included, returns here without
                ' loading a template or running a query.
                Exit Sub
            End If
        Else
            ' In the manifest family, only SHIPPING MARKS or DESCRIPTION with the box checked
            ' switch to rptMasterBill. Every other combination, NOTIFY included, uses
            ' rptCargoManifest.
            If cboAttach.Text = "" And chkPrintAttachList.Checked = True Then
                strRptFileName = "rptCargoManifest"
            ElseIf cboAttach.Text = "ALL" And chkPrintAttachList.Checked = True Then
                strRptFileName = "rptCargoManifest"
            ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked = True Then
                strRptFileName = "rptMasterBill"
            ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked = True Then
                strRptFileName = "rptMasterBill"
            ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked = True Then
                strRptFileName = "rptCargoManifest"
            Else
                strRptFileName = "rptCargoManifest"
            End If
            Dim strReportName As String = Application.StartupPath & "\" & strRptFileName & ".rpt"
            If System.IO.File.Exists(strReportName) = False Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportName, "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            oRpt.Load(strReportName)
        End If
        ' The index equals the count, so NumText(2) is "TWO(2)". It is used for the number of
        ' original bills near the end.
        Dim NumText() = {"NIL", "ONE(1)", "TWO(2)", "THREE(3)", "FOUR(4)", "FIVE(5)", "SIX(6)", "SEVEN(7)", "EIGHT(8)", "NINE(9)", "TEN(10)"}
        ' Queries run after the template loads and before any field is filled. Each one traps its
        ' own errors, shows a message and returns, so PrintRpt goes on with whatever the table
        ' held. A table that was never filled is Nothing, and its first use raises an error that
        ' lands in LoadDefaultRPT.
        QueryCustomerInfo()
        QueryBillOfLading_House()
        QueryDetailBillOfLading_House()
        QueryCargoMarks()
        QueryCargoDescription()
        Dim TextBillNo As CrystalDecisions.CrystalReports.Engine.TextObject
        TextBillNo = oRpt.ReportDefinition.ReportObjects("BillNo")
        ' BillNo starts as gBillNoManifest. For INSTRUCTION bills in the manifest family, the
        ' booking number replaces it below.
        TextBillNo.Text = gBillNoManifest
        Dim HouseBillNo As CrystalDecisions.CrystalReports.Engine.TextObject
        HouseBillNo = oRpt.ReportDefinition.ReportObjects("houseBillNo")
        ' Rows(0) assumes the house query found the bill. With zero rows this raises an error, and
        ' the rest of the method is skipped through LoadDefaultRPT.
        HouseBillNo.Text = oTableBillOfLading_House.Rows(0)("NVOCC_MASTER_BL_NO").ToString
        Dim txtbookingno As CrystalDecisions.CrystalReports.Engine.TextObject
        txtbookingno = oRpt.ReportDefinition.ReportObjects("txtbookingno")
        txtbookingno.Text = oTableBillOfLading_House.Rows(0)("bookingno").ToString
        Dim TextShipper, TextConsignee, TextNotify As CrystalDecisions.CrystalReports.Engine.TextObject

        If UCase(RptName) <> "DATA" Then
            If BLType = "RICH SHIPPING" Then
            Else
            End If
        End If

        If RptName <> "Data" Then
            ' INSTRUCTION swaps the bill number for the booking number and relabels text22. Every
            ' manifest-family template therefore needs a text22 object.
            If UCase(BLType) = "INSTRUCTION" Then
                TextBillNo.Text = oTableBillOfLading_House.Rows(0)("bookingno").ToString
                Dim TextDocNo As CrystalDecisions.CrystalReports.Engine.TextObject
                TextDocNo = oRpt.ReportDefinition.ReportObjects("text22")
                TextDocNo.Text = "B/K No. "
            Else
            End If
            If UCase(BLType) = "RICH SHIPPING" Then
            Else
            End If
            ' Only the manifest family writes the bill type caption; the data templates keep their
            ' own txtBillType text.
            Dim TextBLType As CrystalDecisions.CrystalReports.Engine.TextObject
            TextBLType = oRpt.ReportDefinition.ReportObjects("txtBillType")
            TextBLType.Text = BLType
        End If


        ' Each party is one multi-line column split on Chr(13). Each line loses its LF and gets
        ' Width \ 10 − length + 1 trailing spaces. With Width 3000, a 20-character line gets 281
        ' spaces and becomes 301 characters. A line already longer than Width \ 10 gets none. The
        ' padded lines are joined with no line breaks between them.
        If oTableCustomerInfo.Rows.Count > 0 Then
            TextShipper = oRpt.ReportDefinition.ReportObjects("Shipper_1")
            Dim ArrShipper = Split(oTableCustomerInfo.Rows(0)("Shipper").ToString, Chr(13), -1)
            For i = 0 To ArrShipper.Length - 1
                AllShipper = AllShipper & ArrShipper(i).Replace(vbLf, "")
                For k = ArrShipper(i).Length To TextShipper.Width \ 10
                    AllShipper = AllShipper & " "
                Next
            Next
            TextShipper.Text = AllShipper

            TextConsignee = oRpt.ReportDefinition.ReportObjects("Consignee_1")
            Dim ArrConsignee = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString, Chr(13), -1)
            For i = 0 To ArrConsignee.Length - 1
                AllConsignee = AllConsignee & ArrConsignee(i).Replace(vbLf, "")
                For k = ArrConsignee(i).Length To TextConsignee.Width \ 10
                    AllConsignee = AllConsignee & " "
                Next
            Next
            TextConsignee.Text = AllConsignee

            TextNotify = oRpt.ReportDefinition.ReportObjects("Notify_1")
            Dim ArrNotify = Split(oTableCustomerInfo.Rows(0)("Notify").ToString, Chr(13), -1)
            For i = 0 To ArrNotify.Length - 1
                AllNotify = AllNotify & ArrNotify(i).Replace(vbLf, "")
                For k = ArrNotify(i).Length To TextNotify.Width \ 10
                    AllNotify = AllNotify & " "
                Next
            Next
            TextNotify.Text = AllNotify
        End If
        ' Unsuppressed here while the fields are filled; the final settings before display
        ' suppress it again.
        oRpt.ReportDefinition.ReportObjects("ShippingMarks").ObjectFormat.EnableSuppress = False

        ' The attach and title fields start blank. Only the ALL attach branch writes them, plus
        ' DescAttach in the DESCRIPTION branch, so they stay blank for a bill that takes neither
        ' branch.
        Dim DescAttach, AmountAttach, GrossAttach, MeasAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim TitleAmount, TitleGross, TitleMeas, TitleDesc, TitleContainer, TotalContainerNo As CrystalDecisions.CrystalReports.Engine.TextObject
        DescAttach = oRpt.ReportDefinition.ReportObjects("DescAttach")
        DescAttach.Text = ""
        AmountAttach = oRpt.ReportDefinition.ReportObjects("AmountAttach")
        AmountAttach.Text = ""
        GrossAttach = oRpt.ReportDefinition.ReportObjects("GrossAttach")
        GrossAttach.Text = ""
        MeasAttach = oRpt.ReportDefinition.ReportObjects("MeasAttach")
        MeasAttach.Text = ""
        TitleAmount = oRpt.ReportDefinition.ReportObjects("TitleAmount")
        TitleAmount.Text = ""
        TitleGross = oRpt.ReportDefinition.ReportObjects("TitleGross")
        TitleGross.Text = ""
        TitleMeas = oRpt.ReportDefinition.ReportObjects("TitleMeas")
        TitleMeas.Text = ""
        TitleDesc = oRpt.ReportDefinition.ReportObjects("TitleDesc")
        TitleDesc.Text = ""
        TitleContainer = oRpt.ReportDefinition.ReportObjects("TitleContainer")
        TitleContainer.Text = ""
        TotalContainerNo = oRpt.ReportDefinition.ReportObjects("TotalContainerNo")
        TotalContainerNo.Text = ""

        Dim TextNotify2, TextNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim texttitleN2, texttitleN3 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim oTableSecondNotify, oTableThirdNotify As DataTable
        oTableSecondNotify = New DataTable
        oTableThirdNotify = New DataTable
        ' Each table gets at most one row (TOP 1), holding the second or third notify party. A row
        ' count above zero sends the bill into the attach block below and fills Notify 2 or Notify
        ' 3 there.
        QueryNotify(oTableSecondNotify, "Notify2_ID")
        QueryNotify(oTableThirdNotify, "Notify3_ID")

        Dim TextDescription As CrystalDecisions.CrystalReports.Engine.TextObject
        TextDescription = oRpt.ReportDefinition.ReportObjects("Description1")
        Dim AllDesc As String = ""
        ' Only the first description row is used. All LFs are stripped first, then each line is
        ' padded to the width of Description1, as with the customer fields.
        If oTableCargoDesc.Rows.Count > 0 Then
            AllDesc = oTableCargoDesc.Rows(0)("Description").ToString
            Dim ArrDesc = Split(AllDesc, Chr(13), -1)
            AllDesc = ""
            For i = 0 To ArrDesc.Length - 1
                ArrDesc(i) = ArrDesc(i).Replace(vbLf, "")
            Next
            For i = 0 To ArrDesc.Length - 1
                AllDesc = AllDesc & ArrDesc(i)
                For k = ArrDesc(i).Length To TextDescription.Width \ 10
                    AllDesc = AllDesc & " "
                Next
            Next
        End If

        ' A notShowDes value of "1" blanks the goods description only. Clause text, HS and SCAC
        ' codes, marks and the note can still be appended to AllDesc afterwards.
        If oTableBillOfLading_House.Rows(0)("notShowDes").ToString = "1" Then
            AllDesc = ""
        End If

        Dim TextAttachAgentName As CrystalDecisions.CrystalReports.Engine.TextObject
        TextAttachAgentName = oRpt.ReportDefinition.ReportObjects("agencyname")
        Dim AgentName As String = ""
        ' The agency name is padded like the customer fields. It is read without a row check,
        ' relying on the house row already read above.
        Dim ArrAgencyName = Split(oTableBillOfLading_House.Rows(0)("agencyname").ToString, Chr(13), -1)
        For i = 0 To ArrAgencyName.Length - 1
            AgentName = AgentName & ArrAgencyName(i).Replace(vbLf, "")
            For k = ArrAgencyName(i).Length To TextAttachAgentName.Width \ 10
                AgentName = AgentName & " "
            Next
        Next
        TextAttachAgentName.Text = AgentName

        If oTableBillOfLading_House.Rows.Count > 0 Then
            ' Note lines keep their LFs, because only Chr(13) is split on. They are padded to the
            ' Description1 width because AllNote may later be appended to the description text.
            Dim ArrNote = Split(oTableBillOfLading_House.Rows(0)("Note").ToString, Chr(13), -1)
            For i = 0 To ArrNote.Length - 1
                AllNote = AllNote & ArrNote(i)
                For k = ArrNote(i).Length To TextDescription.Width \ 10
                    AllNote = AllNote & " "
                Next
            Next
            ' Clause text follows the description directly, with no separator or padding.
            AllDesc = AllDesc & oTableBillOfLading_House.Rows(0)("BL_ClauseText").ToString
            If oTableDetailBillOfLading_House.Rows.Count > 0 Then
                ' The HS code comes from the first detail row only. Each code starts on a new line
                ' with " - "; a SCAC of ABCD adds a line break and " - SCAC : ABCD".
                If oTableDetailBillOfLading_House.Rows(0)("HS_CODE").ToString <> "" Then
                    AllCode = AllCode & vbNewLine
                    AllCode = AllCode & " - HS CODE : " & oTableDetailBillOfLading_House.Rows(0)("HS_CODE").ToString
                End If
            End If
            If oTableBillOfLading_House.Rows(0)("SCAC_Code").ToString <> "" Then
                AllCode = AllCode & vbNewLine
                AllCode = AllCode & " - SCAC : " & oTableBillOfLading_House.Rows(0)("SCAC_Code").ToString
            End If
            ' Freight charges stay hidden unless chkviewfreight is checked.
            oRpt.ReportDefinition.ReportObjects("PreightCharges1").ObjectFormat.EnableSuppress = True
            If chkviewfreight.Checked = True Then
                oRpt.ReportDefinition.ReportObjects("PreightCharges1").ObjectFormat.EnableSuppress = False
            End If
        End If
        If AllDesc.Trim <> "" Then
            ' At this point CheckAttach sees the description plus clause text. It is called again
            ' after marks, codes and note are added, so the same message can appear twice.
            If CheckAttach(AllDesc, 30, 16) = True Then
                DisplayMessage(True, "See attach Description!", "", MsgBoxStyle.Exclamation)
            End If
        End If
        Dim iTemp As Integer

        ' Without detail rows this whole block is skipped. Description1 keeps its template text,
        ' no totals are written, and no attach branch runs, even with second or third notify
        ' parties.
        If oTableDetailBillOfLading_House.Rows.Count > 0 Then
            Dim TextContainerNo, TextContainerNoI, TextAmount2, TextKind2, TextSeal, TextMeas, TextGross, UnitGross, Marks As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim TContainerI, i As Integer

            ' The page grid has 13 numbered slots per column (ContainerNo1, SealNo1, Amount1 and
            ' so on). With 20 detail rows, TContainerI is 13 and iTemp is 7. With 5 rows,
            ' TContainerI is 5 and iTemp is -8; only iTemp > 0 forces the attach path.
            Dim TotalItems As Integer = 13
            TContainerI = IIf(oTableDetailBillOfLading_House.Rows.Count > TotalItems, TotalItems, oTableDetailBillOfLading_House.Rows.Count)
            iTemp = oTableDetailBillOfLading_House.Rows.Count - TotalItems
            For i = 0 To TContainerI - 1
                TextContainerNo = oRpt.ReportDefinition.ReportObjects("ContainerNo" & i + 1)
                ' A non-blank container number gets " / " appended so the seal reads after it; a
                ' blank one leaves the slot empty.
                TextContainerNo.Text = IIf(oTableDetailBillOfLading_House.Rows(i)("Container_No").ToString.Trim <> "", oTableDetailBillOfLading_House.Rows(i)("Container_No").ToString.Trim & " / ", "")
                TextSeal = oRpt.ReportDefinition.ReportObjects("SealNo" & i + 1)
                TextSeal.Text = oTableDetailBillOfLading_House.Rows(i)("SealNo").ToString.Trim
            Next

            ' TextContainerNoI is the first unused ContainerNo slot, for example ContainerNo6 with
            ' 5 rows. With 13 or more rows there is no such slot, and the marks box is not moved.
            If TContainerI < TotalItems Then
                TextContainerNoI = oRpt.ReportDefinition.ReportObjects("ContainerNo" & (TContainerI) + 1)
            Else
                TextContainerNoI = Nothing
            End If
            ' Set here so the description shows even without marks. The marks block below
            ' overwrites it with the extended text.
            TextDescription.Text = AllDesc

            For i = 0 To TContainerI - 1
                TextAmount2 = oRpt.ReportDefinition.ReportObjects("Amount" & (i + 1))
                TextAmount2.Text = oTableDetailBillOfLading_House.Rows(i)("Amount").ToString
                TextKind2 = oRpt.ReportDefinition.ReportObjects("Kind" & (i + 1))
                TextKind2.Text = oTableDetailBillOfLading_House.Rows(i)("Kind").ToString
                ' Weight is written only when chkViewWeight is checked, and a blank Gross leaves
                ' that slot's template text. Gross is formatted to 2 decimals, so 1234.5 shows as
                ' 1,234.50 under a culture that groups thousands with commas.
                If chkViewWeight.Checked = True Then
                    If oTableDetailBillOfLading_House.Rows(i)("Gross").ToString.Trim <> "" Then
                        TextGross = oRpt.ReportDefinition.ReportObjects("Gross" & (i + 1))
                        TextGross.Text = FormatNumber(CDbl(oTableDetailBillOfLading_House.Rows(i)("Gross").ToString), 2)
                    End If
                    UnitGross = oRpt.ReportDefinition.ReportObjects("UnitGross" & (i + 1))
                    UnitGross.Text = oTableDetailBillOfLading_House.Rows(i)("Unit_Gross").ToString
                End If

                TextMeas = oRpt.ReportDefinition.ReportObjects("Meas" & (i + 1))
                TextMeas.Text = oTableDetailBillOfLading_House.Rows(i)("CTN_CARGO_MEASUREMENT").ToString & " CBM"
            Next

            For i = 0 To oTableDetailBillOfLading_House.Rows.Count - 1
                ' Totals cover every detail row, including those beyond the 13 grid slots. Amount
                ' and CTN_CARGO_MEASUREMENT must be numeric in every row, and Gross numeric or
                ' empty when weight is shown. Otherwise CInt or CDbl raises an error.
                TotalItem = TotalItem + CInt(oTableDetailBillOfLading_House.Rows(i)("Amount").ToString)
                If chkViewWeight.Checked = True AndAlso oTableDetailBillOfLading_House.Rows(i)("Gross").ToString.Trim <> "" Then
                    ' Each gross is rounded to 2 decimals before it is added. Two values of 1.006
                    ' therefore sum to 2.02, where 2.012 rounded would give 2.01.
                    TotalGr = TotalGr + CDbl(FormatNumber(CDbl(oTableDetailBillOfLading_House.Rows(i)("Gross").ToString), 2))
                End If
                ' Measurement is rounded the same way and summed for every row, whether or not CBM
                ' is shown.
                TotalMeas = TotalMeas + CDbl(FormatNumber(CDbl(oTableDetailBillOfLading_House.Rows(i)("CTN_CARGO_MEASUREMENT").ToString), 2))
            Next
            If chkViewTotal.Checked = True Then
                oRpt.ReportDefinition.ReportObjects("totalP").ObjectFormat.EnableSuppress = False
                oRpt.ReportDefinition.ReportObjects("totalG").ObjectFormat.EnableSuppress = False
                oRpt.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = False
                Dim tmpP As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim tmpG As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim tmpC As CrystalDecisions.CrystalReports.Engine.TextObject
                tmpP = oRpt.ReportDefinition.ReportObjects("totalP")
                ' The unit text comes from the last grid row written. If the first 13 rows hold
                ' Amount 10 and 5 and the last Kind is PKGS, the text is "15 PKGS". Rows beyond
                ' the grid still count in TotalItem. The gross total takes UnitGross from that
                ' same row.
                tmpP.Text = TotalItem & " " & TextKind2.Text
                If chkViewWeight.Checked = True Then
                    tmpG = oRpt.ReportDefinition.ReportObjects("totalG")
                    tmpG.Text = FormatNumber(TotalGr, 2) & " " & UnitGross.Text
                End If
                tmpC = oRpt.ReportDefinition.ReportObjects("totalC")
                tmpC.Text = FormatNumber(TotalMeas, 2) & " CBM"
            Else
                oRpt.ReportDefinition.ReportObjects("totalP").ObjectFormat.EnableSuppress = True
                oRpt.ReportDefinition.ReportObjects("totalG").ObjectFormat.EnableSuppress = True
                oRpt.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = True
            End If

            ' This runs after the totals block. When CBM is off, the measurement total stays
            ' hidden even if totals are on.
            If cmdViewCBM.Checked = True And chkViewTotal.Checked = True Then
                oRpt.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = False
            Else
                oRpt.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = True
            End If
            If UCase(RptName) <> "DATA" Then
                If chkviewnote.Checked = True Then
                Else
                End If
            End If
            ' Marks are handled only when a marks row exists and there are detail rows. The box is
            ' moved 100 units below the first empty container slot. Every marks line gets Width \
            ' 10 + 1 spaces after it, whatever its length, unlike the length-based padding
            ' elsewhere.
            If oTableCargoMarks.Rows.Count > 0 Then
                Marks = oRpt.ReportDefinition.ReportObjects("ShippingMarks")
                If IsNothing(TextContainerNoI) = False Then
                    Marks.Top = TextContainerNoI.Top + TextContainerNoI.Height + 100
                End If
                Dim ArrMarks = Split(oTableCargoMarks.Rows(0)("Marks").ToString, Chr(13), -1)
                Dim AllMarks As String = ""
                For k = 0 To ArrMarks.Length - 1
                    AllMarks = AllMarks & ArrMarks(k).Replace(vbLf, "")
                    For i = 0 To Marks.Width \ 10
                        AllMarks = AllMarks & " "
                    Next
                Next
                Marks.Text = " " & AllMarks
                If chkViewRemarks.Checked = True Then
                    ' With chkViewRemarks checked, the marks follow the description after a fixed
                    ' run of spaces.
                    AllDesc = AllDesc & "                                         " & AllMarks & "    "
                Else
                End If
                ' HS/SCAC codes and the note are appended only here, so without a marks row they
                ' never reach Description1 or DescAttach.
                AllDesc = AllDesc & AllCode
                AllDesc = AllDesc & AllNote
                TextDescription.Text = AllDesc
            End If
            ' TextConsignee is reused for the CY_CFS object; the consignee field already has its
            ' text.
            TextConsignee = oRpt.ReportDefinition.ReportObjects("CY_CFS")
            TextConsignee.Text = oTableBillOfLading_House.Rows(0)("BL_CY_CFS_ITEM").ToString

            If CheckAttach(AllDesc, 30, 16) = True Then
                DisplayMessage(True, "See attach Description!", "", MsgBoxStyle.Exclamation)
            End If
            Dim AttachCont As CrystalDecisions.CrystalReports.Engine.TextObject
            ' AttachContainer keeps its template text unless the ALL branch replaces it or the
            ' SHIPPING MARKS branch appends marks to it.
            AttachCont = oRpt.ReportDefinition.ReportObjects("AttachContainer")
            ' More than 13 detail rows (iTemp > 0) forces the attach path even when the attach box
            ' is unchecked. With the box unchecked, the ALL branch then moves every container.
            If iTemp > 0 Or chkPrintAttachList.Checked = True Or oTableSecondNotify.Rows.Count > 0 Or oTableThirdNotify.Rows.Count > 0 Then
                ' These comparisons are case-sensitive. The designer's default text "All" matches
                ' none of them, so no attach branch runs for it while the box is checked.
                If (cboAttach.Text = "ALL" And chkPrintAttachList.Checked = True) Or (iTemp > 0 And chkPrintAttachList.Checked = False) Then
                    ' Clears all five slots for both extra notify parties and both titles. Each
                    ' party is then written into slot 1 only: Notify_1 to Notify_5 joined by two
                    ' spaces, then NotifyRemarks, with every "*" removed.
                    For i = 1 To 5
                        TextNotify2 = oRpt.ReportDefinition.ReportObjects("AttachNotify2_" & i)
                        TextNotify2.Text = ""
                        TextNotify3 = oRpt.ReportDefinition.ReportObjects("AttachNotify3_" & i)
                        TextNotify3.Text = ""
                    Next
                    texttitleN2 = oRpt.ReportDefinition.ReportObjects("TitleNotify2")
                    texttitleN2.Text = ""
                    texttitleN3 = oRpt.ReportDefinition.ReportObjects("TitleNotify3")
                    texttitleN3.Text = ""

                    If oTableSecondNotify.Rows.Count > 0 Then
                        texttitleN2.Text = "Notify 2"
                        TextNotify2 = oRpt.ReportDefinition.ReportObjects("AttachNotify2_1")
                        For i = 1 To 5
                            TextNotify2.Text = TextNotify2.Text & oTableSecondNotify.Rows(0)("Notify_" & i).ToString & "  "
                        Next
                        TextNotify2.Text = TextNotify2.Text & oTableSecondNotify.Rows(0)("NotifyRemarks").ToString
                        TextNotify2.Text = Replace(TextNotify2.Text, "*", "")
                    End If
                    If oTableThirdNotify.Rows.Count > 0 Then
                        texttitleN3.Text = "Notify 3"
                        TextNotify3 = oRpt.ReportDefinition.ReportObjects("AttachNotify3_1")
                        For i = 1 To 5
                            TextNotify3.Text = TextNotify3.Text & oTableThirdNotify.Rows(0)("Notify_" & i).ToString & "  "
                        Next
                        TextNotify3.Text = TextNotify3.Text & oTableThirdNotify.Rows(0)("NotifyRemarks").ToString
                        TextNotify3.Text = Replace(TextNotify3.Text, "*", "")
                    End If

                    ' In this branch the page grid is emptied and every container moves to the
                    ' attach fields.
                    MsgBox("This bill has Attach Container")
                    TextContainerNo = oRpt.ReportDefinition.ReportObjects("ContainerNo1")
                    TextContainerNo.Text = "Attach List"
                    TextNO2 = oRpt.ReportDefinition.ReportObjects("BL_NO1")
                    If UCase(BLType) = "INSTRUCTION" Then
                        TextNO2.Text = ""
                    Else
                        TextNO2.Text = gBillNoManifest
                    End If

                    Dim TextContainer As String = ""
                    Dim TextGross2 As String = ""
                    Dim TextAmount As String = ""
                    Dim TextMeas2 As String = ""
                    DescAttach.Text = AllDesc
                    TitleAmount.Text = "Amount "
                    TitleGross.Text = "Gross "
                    TitleMeas.Text = "Measurement "
                    TitleDesc.Text = "Description Of Goods "
                    TitleContainer.Text = "Marks & ContainerNo / Seal "
                    ' Counts all detail rows, so 20 rows give "ToTal : 20 Containers".
                    TotalContainerNo.Text = "ToTal : " & oTableDetailBillOfLading_House.Rows.Count & " Containers"

                    ' Builds four parallel columns with one entry per detail row and fixed runs of
                    ' spaces between entries. The first container entry reads "1)" followed by
                    ' number / size type / seal. Gross is written as stored, not with the
                    ' 2-decimal formatting used on the page.
                    For i = 0 To oTableDetailBillOfLading_House.Rows.Count - 1
                        TextContainer = TextContainer & (i + 1) & ")" & oTableDetailBillOfLading_House.Rows(i)("Container_No").ToString.Trim & " / " & oTableDetailBillOfLading_House.Rows(i)("CTN_SIZE_TYPE").ToString.Trim
                        TextContainer = TextContainer & " / " & oTableDetailBillOfLading_House.Rows(i)("SealNo").ToString.Trim & "                             "
                        TextAmount = TextAmount & oTableDetailBillOfLading_House.Rows(i)("Amount").ToString.Trim
                        TextAmount = TextAmount & " " & oTableDetailBillOfLading_House.Rows(i)("Kind").ToString.Trim & "                           "
                        TextGross2 = TextGross2 & oTableDetailBillOfLading_House.Rows(i)("Gross").ToString
                        TextGross2 = TextGross2 & " " & oTableDetailBillOfLading_House.Rows(i)("Unit_Gross").ToString & "                            "
                        TextMeas2 = TextMeas2 & oTableDetailBillOfLading_House.Rows(i)("CTN_CARGO_MEASUREMENT").ToString & " CBM                                "
                    Next
                    AttachCont.Text = TextContainer
                    AmountAttach.Text = TextAmount
                    GrossAttach.Text = TextGross2
                    MeasAttach.Text = TextMeas2
                    Dim AllMark As String
                    If oTableCargoMarks.Rows.Count > 0 Then

                        Dim ArrMarks = Split(oTableCargoMarks.Rows(0)("Marks").ToString, Chr(13), -1)
                        AllMark = " "
                        For k = 0 To ArrMarks.Length - 1
                            AllMark = AllMark & ArrMarks(k)
                            For i = 0 To AttachCont.Width \ 10
                                AllMark = AllMark & " "
                            Next
                        Next
                    End If

                    ' Clears the grid slots written above. A Gross slot is cleared only for rows
                    ' that have a Gross value, since only those rows could have been written.
                    For i = 0 To TContainerI - 1

                        TextAmount2 = oRpt.ReportDefinition.ReportObjects("Amount" & i + 1)
                        TextAmount2.Text = ""
                        TextKind2 = oRpt.ReportDefinition.ReportObjects("Kind" & i + 1)
                        TextKind2.Text = ""
                        If oTableDetailBillOfLading_House.Rows(i)("Gross").ToString.Trim <> "" Then
                            TextGross = oRpt.ReportDefinition.ReportObjects("Gross" & i + 1)
                            TextGross.Text = ""
                        End If
                        UnitGross = oRpt.ReportDefinition.ReportObjects("UnitGross" & i + 1)
                        UnitGross.Text = ""
                        TextMeas = oRpt.ReportDefinition.ReportObjects("Meas" & i + 1)
                        TextMeas.Text = ""

                    Next
                    For i = 0 To TContainerI - 1
                        TextContainerNo = oRpt.ReportDefinition.ReportObjects("ContainerNo" & i + 1)
                        TextContainerNo.Text = ""
                        TextSeal = oRpt.ReportDefinition.ReportObjects("SealNo" & i + 1)
                        TextSeal.Text = ""
                    Next
                    ' The loop above blanked ContainerNo1, so its label is set again. The
                    ' description now lives in DescAttach, and the page description and marks are
                    ' blanked.
                    TextContainerNo = oRpt.ReportDefinition.ReportObjects("ContainerNo1")
                    TextContainerNo.Text = "Attach list"
                    TextDescription.Text = ""
                    Marks = oRpt.ReportDefinition.ReportObjects("ShippingMarks")
                    Marks.Text = ""
                ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked = True Then
                    ' SHIPPING MARKS leaves the page grid filled and appends the marks to the
                    ' template text of AttachContainer. Each marks line is followed by
                    ' AttachContainer.Width \ 10 + 1 spaces.
                    TextNO2 = oRpt.ReportDefinition.ReportObjects("BL_NO1")
                    TextNO2.Text = gBillNoManifest
                    If oTableCargoMarks.Rows.Count > 0 Then
                        Dim ArrMarks = Split(oTableCargoMarks.Rows(0)("Marks").ToString, Chr(13), -1)
                        Dim AllMark = " "
                        For k = 0 To ArrMarks.Length - 1
                            AllMark = AllMark & ArrMarks(k)
                            For i = 0 To AttachCont.Width \ 10
                                AllMark = AllMark & " "
                            Next
                        Next
                        AttachCont.Text = AttachCont.Text & "   " & AllMark
                        Marks.Text = " Attach list"
                    End If
                ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked = True Then
                    ' DESCRIPTION copies AllDesc, with whatever marks, codes and note were
                    ' appended, to DescAttach and leaves a placeholder on the page.
                    TextNO2 = oRpt.ReportDefinition.ReportObjects("BL_NO1")
                    TextNO2.Text = gBillNoManifest
                    DescAttach.Text = AllDesc
                    TextDescription.Text = "  Attach list"
                ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked = True Then
                    ' NOTIFY fills the second and third notify parties exactly as the ALL branch
                    ' does, without touching the containers or the description.
                    TextNO2 = oRpt.ReportDefinition.ReportObjects("BL_NO1")
                    TextNO2.Text = gBillNoManifest


                    For i = 1 To 5
                        TextNotify2 = oRpt.ReportDefinition.ReportObjects("AttachNotify2_" & i)
                        TextNotify2.Text = ""
                        TextNotify3 = oRpt.ReportDefinition.ReportObjects("AttachNotify3_" & i)
                        TextNotify3.Text = ""
                    Next
                    texttitleN2 = oRpt.ReportDefinition.ReportObjects("TitleNotify2")
                    texttitleN2.Text = ""
                    texttitleN3 = oRpt.ReportDefinition.ReportObjects("TitleNotify3")
                    texttitleN3.Text = ""

                    If oTableSecondNotify.Rows.Count > 0 Then
                        texttitleN2.Text = "Notify 2"
                        TextNotify2 = oRpt.ReportDefinition.ReportObjects("AttachNotify2_1")
                        For i = 1 To 5
                            TextNotify2.Text = TextNotify2.Text & oTableSecondNotify.Rows(0)("Notify_" & i).ToString & "  "
                        Next
                        TextNotify2.Text = TextNotify2.Text & oTableSecondNotify.Rows(0)("NotifyRemarks").ToString
                        TextNotify2.Text = Replace(TextNotify2.Text, "*", "")
                    End If
                    If oTableThirdNotify.Rows.Count > 0 Then
                        texttitleN3.Text = "Notify 3"
                        TextNotify3 = oRpt.ReportDefinition.ReportObjects("AttachNotify3_1")
                        For i = 1 To 5
                            TextNotify3.Text = TextNotify3.Text & oTableThirdNotify.Rows(0)("Notify_" & i).ToString & "  "
                        Next
                        TextNotify3.Text = TextNotify3.Text & oTableThirdNotify.Rows(0)("NotifyRemarks").ToString
                        TextNotify3.Text = Replace(TextNotify3.Text, "*", "")
                    End If
                End If
            Else
            End If
        End If
        ' Header fields come from the single house row. Freight charges and revenue tons are
        ' padded to their object widths as in the customer fields; the other values are copied as
        ' text.
        If oTableBillOfLading_House.Rows.Count > 0 Then
            Dim TotalContainer As CrystalDecisions.CrystalReports.Engine.TextObject
            TotalContainer = oRpt.ReportDefinition.ReportObjects("TotalContainer")
            TotalContainer.Text = oTableBillOfLading_House.Rows(0)("ToTalContainer").ToString
            Dim Preight As CrystalDecisions.CrystalReports.Engine.TextObject
            Preight = oRpt.ReportDefinition.ReportObjects("PreightCharges1")
            Dim ArrPreigthCharges(), ObjectPreight As String
            ObjectPreight = oTableBillOfLading_House.Rows(0)("PreightCharges").ToString
            ArrPreigthCharges = Split(ObjectPreight, Chr(13), -1)
            ObjectPreight = ""
            For i = 0 To ArrPreigthCharges.Length - 1
                ObjectPreight = ObjectPreight & ArrPreigthCharges(i)
                For k = ArrPreigthCharges(i).Length To Preight.Width \ 10
                    ObjectPreight = ObjectPreight & " "
                Next
            Next
            Preight.Text = ObjectPreight
            Dim Pre_Vessel, Pre_VoyNo As CrystalDecisions.CrystalReports.Engine.TextObject
            Pre_Vessel = oRpt.ReportDefinition.ReportObjects("Pre_Vessel")
            Pre_Vessel.Text = oTableBillOfLading_House.Rows(0)("Pre_Vessel").ToString
            Pre_VoyNo = oRpt.ReportDefinition.ReportObjects("Pre_VoyNo")
            Pre_VoyNo.Text = oTableBillOfLading_House.Rows(0)("Pre_VoyNo").ToString
            Dim KindShipper As CrystalDecisions.CrystalReports.Engine.TextObject
            KindShipper = oRpt.ReportDefinition.ReportObjects("PlaceOfReceipt")
            KindShipper.Text = oTableBillOfLading_House.Rows(0)("Place_Of_Receipt_Name").ToString
            Dim DescriptionShipper As CrystalDecisions.CrystalReports.Engine.TextObject
            DescriptionShipper = oRpt.ReportDefinition.ReportObjects("DescriptionShipper")
            DescriptionShipper.Text = oTableBillOfLading_House.Rows(0)("DESCRIPTIONFORSHIPPER").ToString
            Dim PortOfLoading As CrystalDecisions.CrystalReports.Engine.TextObject
            PortOfLoading = oRpt.ReportDefinition.ReportObjects("PortOfLoading")
            PortOfLoading.Text = oTableBillOfLading_House.Rows(0)("Port_Of_Loading_Name").ToString
            Dim PortOfDischarge As CrystalDecisions.CrystalReports.Engine.TextObject
            PortOfDischarge = oRpt.ReportDefinition.ReportObjects("PortOfDischarge")
            PortOfDischarge.Text = oTableBillOfLading_House.Rows(0)("Port_Of_Discharge_Name").ToString
            Dim PlaceOfDelivery As CrystalDecisions.CrystalReports.Engine.TextObject
            PlaceOfDelivery = oRpt.ReportDefinition.ReportObjects("PlaceOfDelivery")
            PlaceOfDelivery.Text = oTableBillOfLading_House.Rows(0)("Place_Of_Delivery_Name").ToString
            Dim FinalDestination As CrystalDecisions.CrystalReports.Engine.TextObject
            FinalDestination = oRpt.ReportDefinition.ReportObjects("FinalDestination")
            FinalDestination.Text = oTableBillOfLading_House.Rows(0)("PLACE_OF_DESTINATION_NAME").ToString
            Dim RevenueTons As CrystalDecisions.CrystalReports.Engine.TextObject
            RevenueTons = oRpt.ReportDefinition.ReportObjects("RevenueTons")
            Dim ArrRevenue(), ObjectRevenue As String
            ArrRevenue = Split(oTableBillOfLading_House.Rows(0)("REVENUETON").ToString, Chr(13), -1)
            ObjectRevenue = ""
            For i = 0 To ArrRevenue.Length - 1
                ObjectRevenue = ObjectRevenue & ArrRevenue(i)
                For k = ArrRevenue(i).Length To RevenueTons.Width \ 10
                    ObjectRevenue = ObjectRevenue & " "
                Next
            Next
            RevenueTons.Text = ObjectRevenue
            Dim Rate As CrystalDecisions.CrystalReports.Engine.TextObject
            Rate = oRpt.ReportDefinition.ReportObjects("Rate")
            Rate.Text = oTableBillOfLading_House.Rows(0)("EXCHANGE_RATE").ToString
            ' The comparison ignores case, but the stored spelling is kept, so "Prepaid" prints as
            ' "FREIGHT Prepaid" in the Prepaid object. Any other value fills neither object.
            If UCase(oTableBillOfLading_House.Rows(0)("PREPAID_OR_COLLECT").ToString) = "COLLECT" Then
                Dim TotalColectIn As CrystalDecisions.CrystalReports.Engine.TextObject
                TotalColectIn = oRpt.ReportDefinition.ReportObjects("Collect")
                TotalColectIn.Text = "FREIGHT " & oTableBillOfLading_House.Rows(0)("PREPAID_OR_COLLECT").ToString
            ElseIf UCase(oTableBillOfLading_House.Rows(0)("PREPAID_OR_COLLECT").ToString) = "PREPAID" Then
                Dim TotalColectAt As CrystalDecisions.CrystalReports.Engine.TextObject
                TotalColectAt = oRpt.ReportDefinition.ReportObjects("Prepaid")
                TotalColectAt.Text = "FREIGHT " & oTableBillOfLading_House.Rows(0)("PREPAID_OR_COLLECT").ToString
            End If
            Dim TotalPrepaidAt As CrystalDecisions.CrystalReports.Engine.TextObject
            TotalPrepaidAt = oRpt.ReportDefinition.ReportObjects("PrepaidAt")
            ' DataRow column lookup ignores case, so "PREPAIDAT" reads the PrepaidAt column.
            TotalPrepaidAt.Text = TSName(oTableBillOfLading_House.Rows(0)("PREPAIDAT").ToString)
            Dim Payableat As CrystalDecisions.CrystalReports.Engine.TextObject
            Payableat = oRpt.ReportDefinition.ReportObjects("PayableAt")
            Payableat.Text = TSName(oTableBillOfLading_House.Rows(0)("Payable_At").ToString)
            Dim PlaceOfIssue As CrystalDecisions.CrystalReports.Engine.TextObject
            PlaceOfIssue = oRpt.ReportDefinition.ReportObjects("PlaceOfIssue")
            PlaceOfIssue.Text = oTableBillOfLading_House.Rows(0)("PLACE_OF_BL_ISSUE_NAME").ToString
            Dim DateOfIssue As CrystalDecisions.CrystalReports.Engine.TextObject
            DateOfIssue = oRpt.ReportDefinition.ReportObjects("DateOfIssue")
            DateOfIssue.Text = VB6.Format(oTableBillOfLading_House.Rows(0)("Date_Of_Issue").ToString, "MMMM dd,yyyy")
            Dim LoadDate As CrystalDecisions.CrystalReports.Engine.TextObject
            LoadDate = oRpt.ReportDefinition.ReportObjects("LoadDate")
            LoadDate.Text = VB6.Format(oTableBillOfLading_House.Rows(0)("Load_Date").ToString, "MMMM dd,yyyy")
            Dim strTotalPrepaidIn As CrystalDecisions.CrystalReports.Engine.TextObject
            strTotalPrepaidIn = oRpt.ReportDefinition.ReportObjects("TotalPrepaidIn")
            strTotalPrepaidIn.Text = TSName(oTableBillOfLading_House.Rows(0)("TOTALPREPAID_IN").ToString)
            Dim strNoOfOrigineBL As CrystalDecisions.CrystalReports.Engine.TextObject
            ' NO_OF_ORIGINAL_BL values 0 to 10 map to words, so 3 gives THREE(3). An empty value
            ' becomes -1 and leaves the text blank. Any other value outside 0 to 10 indexes past
            ' NumText and raises an error.
            Dim iStr As Integer = IIf(oTableBillOfLading_House.Rows(0)("NO_OF_ORIGINAL_BL").ToString <> "", oTableBillOfLading_House.Rows(0)("NO_OF_ORIGINAL_BL").ToString, -1)
            strNoOfOrigineBL = oRpt.ReportDefinition.ReportObjects("NoOfOrigineBL")
            strNoOfOrigineBL.Text = If(iStr = -1, "", NumText(iStr))
        End If
        ' chkViewPC shows or hides both freight-term objects after their text was set above.
        If chkViewPC.Checked = True Then
            oRpt.ReportDefinition.ReportObjects("prepaid").ObjectFormat.EnableSuppress = False
            oRpt.ReportDefinition.ReportObjects("collect").ObjectFormat.EnableSuppress = False
        Else
            oRpt.ReportDefinition.ReportObjects("prepaid").ObjectFormat.EnableSuppress = True
            oRpt.ReportDefinition.ReportObjects("collect").ObjectFormat.EnableSuppress = True
        End If
        ' This runs for every bill after the attach branches. BL_NO1 ends blank for INSTRUCTION
        ' and holds gBillNoManifest for every other type.
        If UCase(BLType) = "INSTRUCTION" Then
            TextNo2 = oRpt.ReportDefinition.ReportObjects("BL_NO1")
            TextNo2.Text = ""
        Else
            TextNo2 = oRpt.ReportDefinition.ReportObjects("BL_NO1")
            TextNo2.Text = gBillNoManifest
        End If
        ' With CBM off, Meas1 to Meas15 and MeasAttach are hidden. The measurement total was
        ' already suppressed earlier, when there were detail rows.
        If cmdViewCBM.Checked = False Then
            Dim I As Integer
            For I = 0 To 14
                oRpt.ReportDefinition.ReportObjects("Meas" & (I + 1)).ObjectFormat.EnableSuppress = True
            Next
            oRpt.ReportDefinition.ReportObjects("MeasAttach").ObjectFormat.EnableSuppress = True
        End If

        ' This suppression applies on every successful pass and overrides the earlier unsuppress.
        ' Mark text set on ShippingMarks stays hidden; marks show through the description or
        ' attach fields instead.
        oRpt.ReportDefinition.ReportObjects("ShippingMarks").ObjectFormat.EnableSuppress = True
        ' Pages print A4 landscape, with margins from gTopM, gBottomM, gLeftM and gRightM taking
        ' effect through ApplyPageMargins.
        oRpt.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
        Dim Margins = oRpt.PrintOptions.PageMargins
        Margins.topMargin = gTopM
        Margins.bottomMargin = gBottomM
        Margins.leftMargin = gLeftM
        Margins.rightMargin = gRightM
        oRpt.PrintOptions.ApplyPageMargins(Margins)
        oRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
        ' The viewer gets the report only after every field is set. Clearing oRpt drops the local
        ' reference, while ReportViewer.ReportSource keeps the document.
        oRpt.Refresh()
        ReportViewer.Refresh()
        ReportViewer.ReportSource = oRpt
        ReportViewer.Show()
        oRpt = Nothing
        Exit Sub
' Error path: shows the partly filled report in portrait rather than landscape, then shows the
' error text built by msgErr. An error raised inside this handler goes up to the caller.
LoadDefaultRPT:

        oRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        oRpt.Refresh()
        ReportViewer.Refresh()
        ReportViewer.ReportSource = oRpt
        ReportViewer.Show()
        oRpt = Nothing
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Fills the caller's table with at most one notify row for the current bill, joining through
    ''' the BillOfLading_House column named by NotifyID (Notify2_ID or Notify3_ID from PrintRpt).
    ''' NotifyID goes into the SQL text itself, so it has to be a column name; the bill id goes in
    ''' as a parameter. The Where clause drops rows with no joined Notify row, so a missing party
    ''' gives zero rows.
    ''' </summary>
    Public Sub QueryNotify(ByRef dt As Data.DataTable, ByVal NotifyID As String)
        Dim strQueryCommand As String = " Select Top 1 Notify.Notify_1 ,Notify.Notify_2, Notify.Notify_3,Notify.Notify_4,Notify.Notify_5,Notify.Notify_6,Notify.Remarks as NotifyRemarks "
        strQueryCommand = strQueryCommand & " From (BillOfLading_house LEFT JOIN Notify On BillOfLading_House." & NotifyID & "=Notify.Notify_ID) "
        strQueryCommand = strQueryCommand & " Where BillofLading_house.Continued=1 And BLH_ID=@BLH_ID And Notify.Notify_ID <>'{00000000-0000-0000-0000-000000000000}'"
        Dim tConnection As SqlConnection = New SqlConnection(strconnDG)
        Dim tCommand As SqlCommand = New SqlCommand(strQueryCommand, tConnection)
        tCommand.Parameters.AddWithValue("@BLH_ID", If(gBillNoManifestid, ""))
        Dim tDA As SqlDataAdapter = New SqlDataAdapter(tCommand)
        Try
            ' Clears existing rows so a reused table cannot show an earlier party. The adapter
            ' opens and closes the connection itself during Fill.
            If dt.Rows.Count > 0 Then
                dt.Rows.Clear()
            End If
            tDA.Fill(dt)
            Exit Sub
        Catch ex As Exception
            ' On failure a message is shown and dt keeps whatever was loaded, normally nothing,
            ' which PrintRpt treats as no party.
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
            Exit Sub
        Finally
            tConnection.Close()
            tConnection.Dispose()
            tCommand.Dispose()
            tDA.Dispose()
            tConnection = Nothing
            tCommand = Nothing
            tDA = Nothing
        End Try
    End Sub

    Private Sub frmRptHouseBill_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub frmRptMasterBill_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first display on form load uses the bill-of-lading type; the refresh button later
        ' uses cboBillType.
        PrintRpt("BILL OF LADING")
    End Sub

#Region "Query Bill of Lading"
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo LoadError
        MakeQueryCustomerInfo = strCustomerInfo
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " FROM BillOfLading_House  "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "  "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & " "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "WHERE "
        MakeQueryCustomerInfo = MakeQueryCustomerInfo & "BillOfLading_House.BLH_ID= @BLH_ID And BillOfLading_House.Continued=1"
        Exit Function
LoadError:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Function
    End Function
    ''' <summary>
    ''' Detail rows come from Cargo_House through left joins. A cargo line without a container or
    ''' seal therefore still appears, with those columns empty.
    ''' </summary>
    Private Function MakeQueryDetailBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 14) As String

        On Error GoTo LoadError
        MakeQueryDetailBillOfLading = strDetailBillOfLadingSelect
        MakeQueryDetailBillOfLading = MakeQueryDetailBillOfLading & " FROM ((Cargo_House LEFT JOIN Container On Cargo_House.CTN_ID=Container.CTN_ID) "
        MakeQueryDetailBillOfLading = MakeQueryDetailBillOfLading & " LEFT JOIN SEAL On Cargo_House.SEAL_ID=SEAL.SEAL_ID) "
        MakeQueryDetailBillOfLading = MakeQueryDetailBillOfLading & "WHERE "
        MakeQueryDetailBillOfLading = MakeQueryDetailBillOfLading & "Cargo_House.BLH_Id = @BLH_ID And Cargo_House.Continued=1 "
        Exit Function
LoadError:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Function

    End Function
    ''' <summary>
    ''' A non-empty argCriteria is appended after the closing parenthesis of the Continued test, so
    ''' it must bring its own leading And or Or. Without it, the function returns the text built so
    ''' far through Exit Function.
    ''' </summary>
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String

        On Error GoTo LoadError
        MakeQueryBillOfLading = strBillOfLadingSelect
        MakeQueryBillOfLading = MakeQueryBillOfLading & " ,NVOCC_MASTER_BL_NO,bookingno,agencyname FROM ((((BillOfLading_House left join ContainerOutboundNotify on BillOfLading_House.ContainerOutboundNotifyid=ContainerOutboundNotify.ContainerOutboundNotifyid )"
        MakeQueryBillOfLading = MakeQueryBillOfLading & "left join SailingSchedule on ContainerOutBoundNotify.SailingScheduleID=SailingSchedule.SailingScheduleID) "
        MakeQueryBillOfLading = MakeQueryBillOfLading & " left join Vessel on Vessel.Vessel_ID=SailingSchedule.Vessel_Id) "
        MakeQueryBillOfLading = MakeQueryBillOfLading & " LEFT JOIN BL_Clause On BL_Clause.BL_ClauseID=BillOfLading_house.BL_ClauseID)"
        MakeQueryBillOfLading = MakeQueryBillOfLading & "WHERE (BillOfLading_House.BLH_ID = @BLH_ID) "
        MakeQueryBillOfLading = MakeQueryBillOfLading & "And ("
        MakeQueryBillOfLading = MakeQueryBillOfLading & "BillOfLading_House.Continued = 1 "
        MakeQueryBillOfLading = MakeQueryBillOfLading & ") "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return MakeQueryBillOfLading & argCriteria
        End If
        Exit Function
LoadError:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Function

    End Function
    ''' <summary>
    ''' Fills dsBillOfLading and points oTableBillOfLading_House at it. Clearing before Fill keeps
    ''' one header row per bill across refreshes; PrintRpt reads only Rows(0).
    ''' </summary>
    Private Sub QueryBillOfLading_House(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo LoadError
        Dim tConnection As SqlConnection = New SqlConnection(strconnDG)
        Dim tDS As DataSet = New DataSet
        Dim strSQLCommand As String
        ' argCriteria defaults to "", so the Else branch normally runs, and MakeQueryBillOfLading
        ' adds nothing for an empty criteria.
        If IsNothing(argCriteria) Then
            strSQLCommand = MakeQueryBillOfLading()
        Else
            strSQLCommand = MakeQueryBillOfLading(argCriteria, index)
        End If

        Dim tCommand As SqlCommand = New SqlCommand(strSQLCommand, tConnection)
        tCommand.Parameters.AddWithValue("@BLH_ID", If(gBillNoManifestid, ""))
        Dim tDA As SqlDataAdapter = New SqlDataAdapter(tCommand)
        Me.Cursor = Cursors.WaitCursor
        tConnection.Open()
        If Not IsNothing(oTableBillOfLading_House) Then oTableBillOfLading_House.Clear()
        tDA.Fill(dsBillOfLading, "BillOfLadingList")
        oTableBillOfLading_House = dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default
        tConnection.Dispose()

        Exit Sub
LoadError:
        If Not IsNothing(tConnection) Then tConnection.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub
    ''' <summary>
    ''' Detail rows feed the 13-slot grid, the attach lists and the totals in PrintRpt. The table is
    ''' cleared before Fill for the same reason as the header table.
    ''' </summary>
    Private Sub QueryDetailBillOfLading_House(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo LoadError
        Dim tConnection As SqlConnection = New SqlConnection(strconnDG)
        Dim tDS As DataSet = New DataSet
        Dim strSQLCommand As String
        If IsNothing(argCriteria) Then
            strSQLCommand = MakeQueryDetailBillOfLading("", 14)
        Else
            strSQLCommand = MakeQueryDetailBillOfLading(argCriteria, index)
        End If

        Dim tCommand As SqlCommand = New SqlCommand(strSQLCommand, tConnection)
        tCommand.Parameters.AddWithValue("@BLH_ID", If(gBillNoManifestid, ""))
        Dim tDA As SqlDataAdapter = New SqlDataAdapter(tCommand)
        Me.Cursor = Cursors.WaitCursor
        tConnection.Open()
        If Not IsNothing(oTableDetailBillOfLading_House) Then oTableDetailBillOfLading_House.Clear()
        tDA.Fill(dsDetailBillOfLading, "DetailBillOfLadingList")
        oTableDetailBillOfLading_House = dsDetailBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default
        tConnection.Dispose()

        Exit Sub
LoadError:
        If Not IsNothing(tConnection) Then tConnection.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub
    ''' <summary>
    ''' Loads the shipper, consignee and notify text for the current bill. PrintRpt uses only the
    ''' first row and skips those fields when there are none.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo LoadError
        Dim tConnection As SqlConnection = New SqlConnection(strconnDG)
        Dim tDS As DataSet = New DataSet
        Dim strSQLCommand As String

        If IsNothing(argCriteria) Then
            strSQLCommand = MakeQueryCustomerInfo("", 1)
        Else
            strSQLCommand = MakeQueryCustomerInfo(argCriteria, index)
        End If
        Dim tCommand As SqlCommand = New SqlCommand(strSQLCommand, tConnection)
        tCommand.Parameters.AddWithValue("@BLH_ID", If(gBillNoManifestid, ""))
        Dim tDA As SqlDataAdapter = New SqlDataAdapter(tCommand)
        Me.Cursor = Cursors.WaitCursor
        tConnection.Open()
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()
        tDA.Fill(dsCustomerInfo, "BillOfLadingList")
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default
        tConnection.Dispose()

        Exit Sub
LoadError:
        If Not IsNothing(tConnection) Then tConnection.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub
    ''' <summary>
    ''' Loads the goods description for the current bill with the same clear-then-fill pattern;
    ''' PrintRpt reads only the first row.
    ''' </summary>
    Public Sub QueryCargoDescription(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo LoadError
        Dim tConnection As SqlConnection = New SqlConnection(strconnDG)
        Dim tDS As DataSet = New DataSet
        Dim strSQLCommand As String

        strSQLCommand = "Select Description from CARGOHouse_DESCRIPTION Where BLH_ID=@BLH_ID "
        Dim tCommand As SqlCommand = New SqlCommand(strSQLCommand, tConnection)
        tCommand.Parameters.AddWithValue("@BLH_ID", If(gBillNoManifestid, ""))
        Dim tDA As SqlDataAdapter = New SqlDataAdapter(tCommand)
        Me.Cursor = Cursors.WaitCursor
        tConnection.Open()
        If Not IsNothing(oTableCargoDesc) Then oTableCargoDesc.Clear()
        tDA.Fill(dsCargoDesc, "CargoDesc")
        oTableCargoDesc = dsCargoDesc.Tables(0)
        Me.Cursor = Cursors.Default
        tConnection.Dispose()
        Exit Sub
LoadError:
        If Not IsNothing(tConnection) Then tConnection.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub
    ''' <summary>
    ''' Loads the shipping marks for the current bill. PrintRpt's marks handling, and with it the
    ''' appended codes and note, depends on this table having a row.
    ''' </summary>
    Public Sub QueryCargoMarks(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo LoadError
        Dim tConnection As SqlConnection = New SqlConnection(strconnDG)
        Dim tDS As DataSet = New DataSet
        Dim strSQLCommand As String

        strSQLCommand = "Select MARKS from CARGOHouse_MARKS Where BLH_ID=@BLH_ID"
        Dim tCommand As SqlCommand = New SqlCommand(strSQLCommand, tConnection)
        tCommand.Parameters.AddWithValue("@BLH_ID", If(gBillNoManifestid, ""))
        Dim tDA As SqlDataAdapter = New SqlDataAdapter(tCommand)
        Me.Cursor = Cursors.WaitCursor
        tConnection.Open()
        If Not IsNothing(oTableCargoMarks) Then oTableCargoMarks.Clear()
        tDA.Fill(dsCargoMarks, "CargoMarks")
        oTableCargoMarks = dsCargoMarks.Tables(0)
        Me.Cursor = Cursors.Default
        tConnection.Dispose()
        Exit Sub
LoadError:
        If Not IsNothing(tConnection) Then tConnection.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub
    ''' <summary>
    ''' Loads CARGO_REMARKS for the current bill into dsCargoRemarks, clearing oTableCargoReMarks
    ''' before the fill.
    ''' </summary>
    Public Sub QueryCargoRemarks(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)

        On Error GoTo LoadError
        Dim tConnection As SqlConnection = New SqlConnection(strconnDG)
        Dim tDS As DataSet = New DataSet
        Dim strSQLCommand As String

        strSQLCommand = "Select CARGO_REMARKS from CARGOHouse_Remarks Where BLH_ID=@BLH_ID "
        Dim tCommand As SqlCommand = New SqlCommand(strSQLCommand, tConnection)
        tCommand.Parameters.AddWithValue("@BLH_ID", If(gBillNoManifestid, ""))
        Dim tDA As SqlDataAdapter = New SqlDataAdapter(tCommand)
        Me.Cursor = Cursors.WaitCursor
        tConnection.Open()
        If Not IsNothing(oTableCargoReMarks) Then oTableCargoReMarks.Clear()
        tDA.Fill(dsCargoRemarks, "CargoRemarks")
        oTableCargoReMarks = dsCargoRemarks.Tables(0)
        Me.Cursor = Cursors.Default
        tConnection.Dispose()
        Exit Sub
LoadError:
        If Not IsNothing(tConnection) Then tConnection.Dispose()
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub


#End Region

    Private Sub cmdrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrefresh.Click
        ' Rebuilds the whole report for the type chosen in cboBillType, rerunning every query.
        ' Under RptName "Data", an unmatched type returns before anything is loaded.
        PrintRpt(Me.cboBillType.Text.Trim)
    End Sub

    Private Sub cmdrefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrefresh.Click

    End Sub

    Private Sub ReportViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportViewer.Load

    End Sub
End Class

' Builds a printed house bill report for the bill whose id is held in gBillOfLadingHouseRpt and
' shows it in ReportViewer on this form. PrintRpt picks a .rpt layout from the application folder
' based on RptName, the bill type and the attach-list controls. It then runs the Query methods,
' each of which fills a form-level DataSet through a parameterised SQL query and points a public
' DataTable field at that DataSet's first table. Next it writes the database values into named
' text objects of the layout. Multi-line fields are padded with spaces, up to 13 cargo rows go
' into numbered slots, and rows, marks, description or extra notify parties move to attach-list
' objects when chosen. The Load event prints a bill of lading and the refresh button reprints with
' the chosen type, so RptName and the bill globals must be set before the form loads.
Imports Microsoft.VisualBasic.Compatibility
Imports snrGeneral.General
Imports snrGeneral.Option_Renamed
Public Class frmRPTAir
    ''' <summary>
    ''' Compared case-sensitively where the layout is chosen and where the bill type caption is
    ''' written, so only the exact text Data selects the data layouts. Any other value, including
    ''' empty, uses rptair or rptMasterBill and gets the txtBillType caption.
    ''' </summary>
    Public RptName As String

    ''' <summary>
    ''' Each oTable field stays Nothing until its query first succeeds, and from then on refers to
    ''' Tables(0) of the DataSet declared beside it. The DataSets are created once with the form and
    ''' reused on every refresh, which is why each query clears its table before filling it again.
    ''' </summary>
    Public oTableBillOfLading_House As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableDetailBillOfLading_House As DataTable
    Public dsDetailBillOfLading As New DataSet
    Public oTableCustomerInfo As DataTable
    Public dsCustomerInfo As New DataSet
    Public oTableCargoDesc As DataTable
    Public oTableCargoMarks As DataTable
    Public oTableCargoReMarks As DataTable
    Public dsCargoDesc As New DataSet
    Public dsCargoMarks As New DataSet
    Public dsCargoRemarks As New DataSet

    ''' <summary>
    ''' Select list only; MakeQueryDetailBillOfLading adds the FROM and WHERE. Because of Distinct,
    ''' cargo lines that agree on every listed column come back as one row. For example, two
    ''' identical cargo lines of 5 packages each appear once and add 5, not 10, to the package
    ''' total.
    ''' </summary>
    Private Const strDetailBillOfLadingSelect = "SELECT Distinct Container.Container_No,CTN_CARGO_MEASUREMENT,UNIT_MEASUREMENT,Container.CTN_SIZE_TYPE ,SealNo, Amount, Kind, Gross, Unit_Gross,HS_Code, temperature_setting,vent "
    ''' <summary>
    ''' Select list for the shipper, consignee and notify text. MakeQueryCustomerInfo adds the FROM
    ''' and the WHERE that limit it to the current bill.
    ''' </summary>
    Private Const strCustomerInfo = "Select Shipper,  Consignee,  Notify   "

    ''' <summary>
    ''' Base select list for the single house bill row. MakeQueryBillOfLading appends further
    ''' columns starting with a comma, so this text must not end in one. Pre_Vessel and Pre_VoyNo
    ''' come from the left-joined ContainerOutboundNotify row and read as empty when no row matches.
    ''' </summary>
    Private Const strBillOfLadingSelect = "SELECT BillOfLading_House.BL_Id as BillOfLading_HouseId, ContainerOutboundNotify.Carrier As Pre_Vessel,ContainerOutboundNotify.VoyNo as Pre_VoyNo, BillOfLading_House.ServiceContract As ServiceContract, PLACE_OF_RECEIPT_NAME, BL_CY_CFS_ITEM,Port_Of_Loading_Name,PLACE_OF_DESTINATION_NAME, Port_Of_Discharge_Name, LOAD_DATE,Place_Of_Delivery_Name, PLACE_OF_DESTINATION_NAME, DESCRIPTIONFORSHIPPER, REVENUETON, ToTalContainer,PreightCharges,EXCHANGE_RATE, PrepaidAt,PREPAID_OR_COLLECT, PAYABLE_AT, PLACE_OF_BL_ISSUE_NAME, DATE_OF_ISSUE, Note,TOTALPREPAID_IN, NO_OF_ORIGINAL_BL, NO_OF_COPY_BL , notShowDes,BL_ClauseText ,SCAC_CODE "

    ''' <summary>
    ''' Builds the report for the bill in gBillOfLadingHouseRpt and hands it to ReportViewer. BLType
    ''' chooses among layouts only when RptName is Data. Otherwise it matters only for the
    ''' INSTRUCTION booking number, the BL_NO1 text and the txtBillType caption. A missing layout
    ''' file, or an unknown type under Data, disposes the document and returns before any query
    ''' runs.
    ''' </summary>
    Public Sub PrintRpt(ByVal BLType As String)
        On Error GoTo err_print
        Dim strFor_Consignee As String
        ' Declared As Object, so calls such as rpt.Load and rpt.ReportDefinition are resolved at
        ' run time. Assigning ReportObjects items to TextObject variables therefore needs no cast,
        ' but an item that is not a text object fails at the assignment and lands in err_print.
        Dim rpt As Object : rpt = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim StrAttach As String
        ' Package count, gross weight and measurement totals over every detail row. They are
        ' summed in the loop that follows the slot filling and are printed only when chkViewTotal
        ' is ticked.
        Dim strTotalAmount As Integer = 0
        Dim sumGross As Double = 0
        Dim sumMeas As Double = 0
        ShowReport(Me.ReportViewer, Nothing)

        If RptName = "Data" Then
            If BLType = "BILL OF LADING" Then
                ' Every named attach choice needs chkPrintAttachList ticked; when it is unticked,
                ' any cboAttach text falls to the Else and loads rptAirOriginal. Empty and ALL
                ' also load rptAirOriginal, so only SHIPPING MARKS, DESCRIPTION and NOTIFY change
                ' the layout. The text comparisons are exact, case included.
                If cboAttach.Text = "" And chkPrintAttachList.Checked = True Then
                    StrAttach = "rptAirOriginal"
                ElseIf cboAttach.Text = "ALL" And chkPrintAttachList.Checked = True Then
                    StrAttach = "rptAirOriginal"
                ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked = True Then
                    StrAttach = "rptHouseBillDataMarks"
                ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked = True Then
                    StrAttach = "rptHouseBillDataDescription"
                ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked = True Then
                    StrAttach = "rptHouseBillDataNotify"
                Else
                    StrAttach = "rptAirOriginal"
                End If
                ' The layout is read from the application's startup folder as the chosen name plus
                ' .rpt, for example rptHouseBillDataMarks.rpt beside the executable.
                Dim strPath As String : strPath = Application.StartupPath & "\" & StrAttach & ".rpt"

                ' Checking first shows a message that names the full path instead of a load error.
                ' The document is disposed here because nothing else will use it.
                If Not (System.IO.File.Exists(strPath)) Then
                    DisplayMessage(True, "Không có file Report:" & vbCrLf & strPath, "", 48)
                    rpt.Dispose()
                    Exit Sub
                End If

                rpt.Load(strPath)

            ElseIf BLType = "SEAWAY BILL" Then
                ' Seaway bills ignore cboAttach and chkPrintAttachList and always use this one
                ' layout.
                StrAttach = "rptSeaWayBillData"
                Dim strPath As String : strPath = Application.StartupPath & "\" & StrAttach & ".rpt"

                If Not (System.IO.File.Exists(strPath)) Then
                    DisplayMessage(True, "Không có file Report:" & vbCrLf & strPath, "", 48)
                    rpt.Dispose()
                    Exit Sub
                End If

                rpt.Load(strPath)
            ElseIf BLType = "RICH SHIPPING" Then
                ' Mirrors the bill of lading choice above, with the rich shipping layout names.
                ' Empty, ALL, an unticked box and unknown text all give rptRichShippingData.
                If cboAttach.Text = "" And chkPrintAttachList.Checked = True Then
                    StrAttach = "rptRichShippingData"


                ElseIf cboAttach.Text = "ALL" And chkPrintAttachList.Checked = True Then
                    StrAttach = "rptRichShippingData"


                ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked = True Then
                    StrAttach = "rptRichShippingDataMarks"

                ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked = True Then
                    StrAttach = "rptRichShippingDataDescription"

                ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked = True Then
                    StrAttach = "rptRichShippingDataNotify"

                Else
                    StrAttach = "rptRichShippingData"

                End If
                Dim strPath As String : strPath = Application.StartupPath & "\" & StrAttach & ".rpt"

                If Not (System.IO.File.Exists(strPath)) Then
                    DisplayMessage(True, "Không có file Report:" & vbCrLf & strPath, "", 48)
                    rpt.Dispose()
                    Exit Sub
                End If

                rpt.Load(strPath)
            Else
                ' Any other BLType under RptName Data leaves without loading a layout or showing a
                ' message. This includes bill of lading text in a different case.
                rpt.Dispose()
                Exit Sub
            End If


        Else
            ' Outside the Data layouts, only SHIPPING MARKS and DESCRIPTION with the box ticked
            ' switch to rptMasterBill. NOTIFY, ALL, empty and an unticked box all use rptair.
            If cboAttach.Text = "" And chkPrintAttachList.Checked = True Then
                StrAttach = "rptair"
            ElseIf cboAttach.Text = "ALL" And chkPrintAttachList.Checked = True Then
                StrAttach = "rptair"
            ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked = True Then
                StrAttach = "rptMasterBill"
            ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked = True Then
                StrAttach = "rptMasterBill"
            ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked = True Then

                StrAttach = "rptair"
            Else
                StrAttach = "rptair"
            End If

            Dim strPath As String : strPath = Application.StartupPath & "\" & StrAttach & ".rpt"

            If Not (System.IO.File.Exists(strPath)) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & strPath, "", 48)
                rpt.Dispose()
                Exit Sub
            End If

            rpt.Load(strPath)
        End If

        Dim strPrepaidAt As String
        Dim strPPD As String
        Dim strCCL As String
        Dim strTemp As String
        Dim ArraystrPrepaidAt() As String
        Dim ArrayPPD() As String
        Dim ArrayCCL() As String
        Dim txtAgency As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtdesAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtAmountAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtMeasAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtGrossAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim i As Integer
        Dim k As Integer
        Dim l As Integer
        Dim wtObj As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtremarks As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtNGBLamount As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtTitleAmount As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtTitleGross As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtTitleMeas As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtTitleDesc As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtTitleContainer As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtCY_CFS As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtLoadDate As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtPreightCharges1 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim TxtRevenueTons As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtReceiptAt As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtRate As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtPrepaidAt As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtTotalPrepaidIn As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtDateOfIssue As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtPrepaid As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtCollect As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtairAccountNo As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtairIssuingCarrier As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtairAgentIATA As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtairTo1 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtairByFirstCarrier As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtairflightDate2 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtairAmountInsurance As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtairSCI As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtairTo2 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtairBy1 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtairTo3 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtairBy2 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtairCHGSCode As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtByFirstCarrier As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtTo1 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtTo2 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtTo3 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtBy1 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtBy2 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtCurrency As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtChargeableWeight As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtByNotUsed As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtAttachContainer As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtAttachNotify2 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtAttachNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtContainer1 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtNextContainer As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtBLNo1 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim strMark As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim Kind As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim Unit_Gross As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim strNote1 As String
        Dim strfreightchargeandother As String

        ' Words for the count of original bills, indexed by NO_OF_ORIGINAL_BL: a stored 3 prints
        ' THREE(3) and 0 prints NIL. Only 0 to 10 have entries.
        Dim ArrayOfLetter(0 To 10) As String
        ArrayOfLetter(0) = "NIL"
        ArrayOfLetter(1) = "ONE(1)"
        ArrayOfLetter(2) = "TWO(2)"
        ArrayOfLetter(3) = "THREE(3)"
        ArrayOfLetter(4) = "FOUR(4)"
        ArrayOfLetter(5) = "FIVE(5)"
        ArrayOfLetter(6) = "SIX(6)"
        ArrayOfLetter(7) = "SEVEN(7)"
        ArrayOfLetter(8) = "EIGHT(8)"
        ArrayOfLetter(9) = "NINE(9)"
        ArrayOfLetter(10) = "TEN(10)"

        '--------------------------------------------------------------------------------
        With Me
            ' All five queries filter on gBillOfLadingHouseRpt and run on every call, so Refresh
            ' re-reads the database. A failed house bill query raises its error to err_print. Any
            ' other failed query shows its own message and returns, and the code below then works
            ' with an emptied table, or Nothing on the first call.
            QueryCustomerInfo("", 1, 0)
            ' If this query fails, its error jumps to err_print at once, so the detail, marks and
            ' description queries after it do not run. The customer info loaded just before stays
            ' in place.
            QueryBillOfLading_House("", 1, 0)
            QueryDetailBillOfLading_House("", 1, 0)
            QueryCargoMarks("", 1, 0)
            QueryCargoDescription("", 1, 0)

            'Inv No
            txtNGBLamount = rpt.ReportDefinition.ReportObjects("BillNo")
            ' BillNo starts with the house bill number. It is replaced by the booking number only
            ' for INSTRUCTION outside the Data layouts.
            txtNGBLamount.Text = gBillHouseNoRpt
            '----------------------------------------------------------------------------------------
            If UCase(RptName) <> "DATA" Then
                If BLType = "RICH SHIPPING" Then
                Else
                End If
            End If

            If RptName = "Data" Then
            Else
                ' UCase makes this check case-insensitive, unlike the layout choice above. The
                ' booking number replaces the bill number in BillNo and text22 is relabelled, so
                ' that layout needs an object named text22.
                If UCase(BLType) = "INSTRUCTION" Then
                    txtNGBLamount.Text = oTableBillOfLading_House.Rows(0).Item("bookingno").ToString
                    'Change bookingNo --> B/K No.
                    txtremarks = rpt.ReportDefinition.ReportObjects("text22")
                    txtremarks.Text = "B/K No. "
                Else
                End If

                If UCase(BLType) = "RICH SHIPPING" Then
                End If

                Dim objBillType As CrystalDecisions.CrystalReports.Engine.TextObject
                objBillType = rpt.ReportDefinition.ReportObjects("txtBillType")
                ' Prints BLType exactly as passed; after a refresh this is the trimmed combo text.
                objBillType.Text = BLType
            End If

            ' Runs only when the bill has a customer info row. Otherwise Shipper_1, Consignee_1
            ' and Notify_1 keep their layout text.
            If oTableCustomerInfo.Rows.Count > 0 Then
                'Shipper
                Dim txtShipper As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim strShipper As String
                txtShipper = rpt.ReportDefinition.ReportObjects("Shipper_1")
                '----------------lap chuoi
                Dim arrShipper() = Split(oTableCustomerInfo.Rows(0).Item("Shipper").ToString, Chr(13))

                ' Each carriage-return line loses its line feed and gets spaces up to Width \ 10,
                ' so padding stands in for the line break in the output. The count starts at the
                ' length measured before the line feed is dropped. With Width 3000 the limit is
                ' 300, so ABC gets 298 spaces, while a later line read as LF plus ABC gets 297.
                ' Lines longer than the limit get none.
                For c As Integer = 0 To arrShipper.Length - 1
                    strShipper += arrShipper(c).Replace(Chr(10), "")
                    For k = arrShipper(c).Length To txtShipper.Width \ 10
                        strShipper += " "
                    Next
                Next
                txtShipper.Text = strShipper


                'Consignee
                Dim txtConsignee As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim strConsignee As String
                txtConsignee = rpt.ReportDefinition.ReportObjects("Consignee_1")
                '----------------lap chuoi
                Dim arrConsignee() = Split(oTableCustomerInfo.Rows(0).Item("Consignee").ToString, Chr(13))

                ' Same split and padding as the shipper block, measured against Consignee_1's
                ' width.
                For c As Integer = 0 To arrConsignee.Length - 1
                    strConsignee += arrConsignee(c).Replace(Chr(10), "")
                    For k = arrConsignee(c).Length To txtConsignee.Width \ 10
                        strConsignee += " "
                    Next
                Next
                txtConsignee.Text = strConsignee


                'Notify
                Dim txtNotify As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim strNotify As String
                txtNotify = rpt.ReportDefinition.ReportObjects("Notify_1")
                '----------------lap chuoi
                Dim arrNotify() = Split(oTableCustomerInfo.Rows(0).Item("Notify").ToString, Chr(13))

                ' Same split and padding again, measured against Notify_1's width.
                For c As Integer = 0 To arrNotify.Length - 1
                    strNotify += arrNotify(c).Replace(Chr(10), "")
                    For k = arrNotify(c).Length To txtNotify.Width \ 10
                        strNotify += " "
                    Next
                Next
                txtNotify.Text = strNotify
            End If
            '
            rpt.ReportDefinition.ReportObjects("ShippingMarks").ObjectFormat.EnableSuppress = False
            ' The attach-list text objects and their column titles start blank on every run. The
            ' ALL branch below fills them, and DescAttach is also filled in the DESCRIPTION
            ' branch. Every layout must still contain all of these names.
            txtdesAttach = rpt.ReportDefinition.ReportObjects("DescAttach")
            txtdesAttach.Text = ""
            txtAmountAttach = rpt.ReportDefinition.ReportObjects("AmountAttach")
            txtAmountAttach.Text = ""

            txtGrossAttach = rpt.ReportDefinition.ReportObjects("GrossAttach")
            txtGrossAttach.Text = ""

            txtMeasAttach = rpt.ReportDefinition.ReportObjects("MeasAttach")
            txtMeasAttach.Text = ""

            Dim txtTitleAmountAttach As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtTitleGrossAttach As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtTitleMeasAttach As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtTitleDescAttach As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtTitleContainerAttach As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim txtTotalContainer As CrystalDecisions.CrystalReports.Engine.TextObject

            txtTitleAmount = rpt.ReportDefinition.ReportObjects("TitleAmount")
            txtTitleAmount.Text = ""

            txtTitleGross = rpt.ReportDefinition.ReportObjects("TitleGross")
            txtTitleGross.Text = ""

            txtTitleMeas = rpt.ReportDefinition.ReportObjects("TitleMeas")
            txtTitleMeas.Text = ""

            txtTitleDesc = rpt.ReportDefinition.ReportObjects("TitleDesc")
            txtTitleDesc.Text = ""

            txtTitleContainer = rpt.ReportDefinition.ReportObjects("TitleContainer")
            txtTitleContainer.Text = ""

            ' Cleared here; the ToTal line is written only in the ALL attach branch.
            txtTotalContainer = rpt.ReportDefinition.ReportObjects("TotalContainerNo")
            txtTotalContainer.Text = ""
            Dim arrAttach As New DataTable
            Dim arrAttachNotify3 As New DataTable
            ' Second and third notify parties for the attach list. The WHERE test on
            ' Notify.Notify_ID drops rows where the left join found no notify row, because a
            ' comparison with NULL is not true. A bill without that party therefore yields an
            ' empty table.
            QueryNotify(arrAttach, "Notify2_ID")
            QueryNotify(arrAttachNotify3, "Notify3_ID")

            txtChargeableWeight = rpt.ReportDefinition.ReportObjects("txtChargeableWeight")
            ' The object named txtChargeableWeight shows the trade_code column of the house bill
            ' row.
            txtChargeableWeight.Text = oTableBillOfLading_House.Rows(0).Item("trade_code").ToString

            ' Description1 collects the cargo description and clause text. When marks exist it
            ' also gets the marks, the HS and SCAC lines and the note. Its width also sets the
            ' padding for description and note lines.
            txtByNotUsed = rpt.ReportDefinition.ReportObjects("Description1")
            Dim strPar As String : strPar = ""
            Dim strDes As String : strDes = "" : Dim Cargo_DESpace_Char()
            If oTableCargoDesc.Rows.Count > 0 Then
                strDes = oTableCargoDesc.Rows(0).Item("Description").ToString
                Dim arrayTemp As String() = Split(strDes, Chr(13))
                strDes = ""
                ' Line feeds are removed before padding here, so, unlike the customer fields, each
                ' line's spaces are counted from its visible length.
                For k = 0 To arrayTemp.Length - 1
                    arrayTemp(k) = arrayTemp(k).Replace(Chr(10), "")
                Next k

                For l = 0 To arrayTemp.Length - 1
                    strDes += arrayTemp(l)
                    For k = arrayTemp(l).Length To txtByNotUsed.Width \ 10
                        strDes += " "
                    Next
                Next
            End If

            ' A notShowDes value of 1 blanks only the cargo description. Clause text is appended
            ' after this point, so it still prints.
            If oTableBillOfLading_House.Rows(0).Item("notShowDes").ToString = "1" Then
                strDes = ""
            End If

            txtAgency = rpt.ReportDefinition.ReportObjects("agencyname")
            ' Agency name lines are padded to the agencyname object's width. As in the customer
            ' fields, lengths are counted before line feeds are removed.
            Dim arr() = Split(oTableBillOfLading_House.Rows(0).Item("agencyname").ToString, Chr(13))
            Dim txtTemp As String : txtTemp = ""
            For k = 0 To arr.Length - 1
                txtTemp += arr(k).Replace(Chr(10), "")
                For l = arr(k).Length To txtAgency.Width \ 10
                    txtTemp += " "
                Next
            Next
            txtAgency.Text = txtTemp

            If oTableBillOfLading_House.Rows.Count > 0 Then
                ' Note lines keep their line feeds, unlike most padded fields, and are padded to
                ' Description1's width. strNote1 reaches the report only when cargo marks exist,
                ' where it is appended to the description.
                Dim arrNote() = Split(oTableBillOfLading_House.Rows(0).Item("Note").ToString, Chr(13))
                For i = 0 To arrNote.Length - 1
                    strNote1 += arrNote(i)
                    For k = arrNote(i).Length To txtByNotUsed.Width \ 10
                        strNote1 += " "
                    Next
                Next

                ' Clause text is joined straight onto the description with no separator.
                strDes = strDes + oTableBillOfLading_House.Rows(0).Item("BL_ClauseText").ToString

                ' strfreightchargeandother gathers the first detail row's HS code and the bill's
                ' SCAC code. Each starts on a new line after a CRLF, as a dash, a label, a colon
                ' and the code. Like the note, it is printed only through the marks block.
                If oTableDetailBillOfLading_House.Rows.Count > 0 Then
                    If oTableDetailBillOfLading_House.Rows(0).Item("HS_CODE").ToString() <> "" Then
                        strfreightchargeandother = strfreightchargeandother & vbCrLf
                        strfreightchargeandother = strfreightchargeandother & " - HS CODE : " & oTableDetailBillOfLading_House.Rows(0).Item("HS_CODE").ToString()

                    End If
                End If
                If oTableBillOfLading_House.Rows(0).Item("SCAC_Code").ToString() <> "" Then
                    strfreightchargeandother = strfreightchargeandother & vbCrLf
                    strfreightchargeandother = strfreightchargeandother & " - SCAC : " & oTableBillOfLading_House.Rows(0).Item("SCAC_Code").ToString()

                End If

                ' Freight charges stay hidden unless chkviewfreight is ticked. This happens only
                ' when a house bill row exists; the text itself is written further down.
                rpt.ReportDefinition.ReportObjects("PreightCharges1").ObjectFormat.EnableSuppress = True

                If chkviewfreight.Checked = True Then
                    rpt.ReportDefinition.ReportObjects("PreightCharges1").ObjectFormat.EnableSuppress = False
                End If
            End If

            If strDes.Trim <> "" Then

            End If

            ' Everything in this block is skipped when the bill has no cargo rows, including
            ' CY_CFS and every attach branch. Those objects then keep their layout text or the
            ' blanks set above.
            If oTableDetailBillOfLading_House.Rows.Count > 0 Then
                'Container No InCOntainer
                Dim nMaxContainer As Integer = 13
                Dim intNumberCargoForMoreSheet, NumberofCargoRemaind, count As Integer
                ' The code fills numbered objects 1 to 13 per column. With 5 rows, 5 slots fill
                ' and NumberofCargoRemaind is -8. With 20 rows, 13 slots fill and it is 7, which
                ' triggers the attach test below.
                intNumberCargoForMoreSheet = IIf(oTableDetailBillOfLading_House.Rows.Count > nMaxContainer, nMaxContainer, oTableDetailBillOfLading_House.Rows.Count)
                NumberofCargoRemaind = oTableDetailBillOfLading_House.Rows.Count - nMaxContainer
                For count = 0 To intNumberCargoForMoreSheet - 1

                    wtObj = rpt.ReportDefinition.ReportObjects("ContainerNo" & count + 1)
                    ' A non-blank container number is followed by a slash, so it reads as a pair
                    ' with the seal number in the matching SealNo object. A blank number leaves
                    ' the slot empty.
                    wtObj.Text = IIf(oTableDetailBillOfLading_House.Rows(count).Item("Container_No").ToString.Trim <> "", oTableDetailBillOfLading_House.Rows(count).Item("Container_No").ToString.Trim & " / ", "")

                    wtObj = rpt.ReportDefinition.ReportObjects("SealNo" & count + 1)
                    wtObj.Text = oTableDetailBillOfLading_House.Rows(count).Item("SealNo").ToString.Trim
                Next
                ' txtNextContainer is the first unused slot, for example ContainerNo6 with 5 rows,
                ' and the marks object is moved just below it. With all 13 slots used it is
                ' Nothing and the marks keep their layout position.
                If intNumberCargoForMoreSheet < nMaxContainer Then
                    txtNextContainer = rpt.ReportDefinition.ReportObjects("ContainerNo" & intNumberCargoForMoreSheet + 1)
                Else
                    txtNextContainer = Nothing
                End If

                ' Set now so the description shows even without marks; the marks block and the
                ' attach branches may overwrite it.
                txtByNotUsed.Text = strDes

                For count = 0 To intNumberCargoForMoreSheet - 1
                    wtObj = rpt.ReportDefinition.ReportObjects("Amount" & count + 1)
                    wtObj.Text = oTableDetailBillOfLading_House.Rows(count).Item("Amount").ToString

                    ' Kind and Unit_Gross are left pointing at the last filled slot, and the
                    ' totals line reuses their text as its unit. For example, with 3 rows whose
                    ' last kind is CTNS and 30 packages in all, totalP reads 30 CTNS, whatever
                    ' units the other rows use.
                    Kind = rpt.ReportDefinition.ReportObjects("Kind" & count + 1)
                    Kind.Text = oTableDetailBillOfLading_House.Rows(count).Item("Kind").ToString

                    ' Gross is written only when chkKGs is ticked and the value is not blank. It
                    ' is rounded to one decimal, so 1234.56 becomes 1,234.6 where the culture
                    ' groups thousands with commas. Otherwise the slot keeps its layout text.
                    If chkKGs.Checked = True Then
                        If oTableDetailBillOfLading_House.Rows(count).Item("Gross").ToString.Trim <> "" Then
                            wtObj = rpt.ReportDefinition.ReportObjects("Gross" & count + 1)
                            wtObj.Text = FormatNumber(CDbl(oTableDetailBillOfLading_House.Rows(count).Item("Gross").ToString), 1)
                        End If
                    End If

                    Unit_Gross = rpt.ReportDefinition.ReportObjects("UnitGross" & count + 1)
                    Unit_Gross.Text = oTableDetailBillOfLading_House.Rows(count).Item("Unit_Gross").ToString

                    wtObj = rpt.ReportDefinition.ReportObjects("Meas" & count + 1)
                    ' The stored measurement is shown as it is, not rounded, followed by CBM.
                    wtObj.Text = oTableDetailBillOfLading_House.Rows(count).Item("CTN_CARGO_MEASUREMENT").ToString & " CBM"
                Next

                ' Totals run over every row, including rows beyond slot 13. CInt fails on a blank
                ' or non-integer Amount, and CDbl fails on a blank measurement; either
                ' jumps to err_print. A blank Gross adds nothing. Gross is rounded to one
                ' decimal per row before summing, so
                ' 2.04 + 2.04 gives 2.0 + 2.0 = 4.0, not 4.1. FormatNumber adds digit grouping,
                ' and CDbl reads it back under the same culture.
                For count = 0 To oTableDetailBillOfLading_House.Rows.Count - 1
                    strTotalAmount = strTotalAmount + CInt(oTableDetailBillOfLading_House.Rows(count).Item("Amount").ToString)
                    If oTableDetailBillOfLading_House.Rows(count).Item("Gross").ToString.Trim <> "" Then
                        sumGross = sumGross + CDbl(FormatNumber(CDbl(oTableDetailBillOfLading_House.Rows(count).Item("Gross").ToString), 1))
                    End If
                    sumMeas = sumMeas + CDbl(FormatString(CDbl(oTableDetailBillOfLading_House.Rows(count).Item("CTN_CARGO_MEASUREMENT").ToString)))
                Next

                ' The three total objects are shown or hidden together, and their text is written
                ' only when they are shown.
                If chkViewTotal.Checked = True Then
                    rpt.ReportDefinition.ReportObjects("totalP").ObjectFormat.EnableSuppress = False
                    rpt.ReportDefinition.ReportObjects("totalG").ObjectFormat.EnableSuppress = False
                    rpt.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = False

                    Dim strtotalP As CrystalDecisions.CrystalReports.Engine.TextObject
                    strtotalP = rpt.ReportDefinition.ReportObjects("totalP")
                    strtotalP.Text = strTotalAmount & " " & Kind.Text

                    Dim strtotalG As CrystalDecisions.CrystalReports.Engine.TextObject
                    strtotalG = rpt.ReportDefinition.ReportObjects("totalG")
                    ' The summed gross is rounded to one decimal again and followed by the last
                    ' slot's unit.
                    strtotalG.Text = FormatNumber(sumGross, 1) & " " & Unit_Gross.Text

                    Dim strtotalC As CrystalDecisions.CrystalReports.Engine.TextObject
                    strtotalC = rpt.ReportDefinition.ReportObjects("totalC")
                    strtotalC.Text = FormatString(sumMeas) & " CBM"
                Else
                    rpt.ReportDefinition.ReportObjects("totalP").ObjectFormat.EnableSuppress = True
                    rpt.ReportDefinition.ReportObjects("totalG").ObjectFormat.EnableSuppress = True
                    rpt.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = True
                End If
                If UCase(RptName) <> "DATA" Then
                    If chkviewnote.Checked = True Then
                    Else
                    End If
                End If

                ' Marks come from the first marks row only. Each line loses its line feed and then
                ' gets a fixed Width \ 10 + 1 spaces, whatever its length. With a 2000-wide
                ' ShippingMarks object that is 201 spaces per line.
                If oTableCargoMarks.Rows.Count > 0 Then
                    strMark = rpt.ReportDefinition.ReportObjects("ShippingMarks")
                    If Not IsNothing(txtNextContainer) Then
                        ' Places the marks 100 twips below the bottom of the first empty container
                        ' slot. A slot at Top 4000 with Height 220 puts the marks at Top 4320.
                        strMark.Top = txtNextContainer.Top + txtNextContainer.Height + 100
                    End If
                    Dim arrMark() = Split(oTableCargoMarks.Rows(0).Item("Marks").ToString, Chr(13))
                    Dim strTemp_mark As String : strTemp_mark = ""
                    For l = 0 To arrMark.Length - 1
                        strTemp_mark = strTemp_mark + arrMark(l).Replace(Chr(10), "")
                        For i = 0 To strMark.Width \ 10
                            strTemp_mark += " "
                        Next
                    Next
                    strMark.Text = " " & strTemp_mark

                    ' Description1 then holds, in order: the description and clause text, 41
                    ' spaces, the padded marks and four spaces, the HS and SCAC lines, and the
                    ' note. Without marks it keeps only the description and clause text set
                    ' earlier.
                    strDes = strDes + Space(41) + strTemp_mark + "    "

                    strDes += strfreightchargeandother
                    strDes += strNote1
                    txtByNotUsed.Text = strDes

                End If
                txtCY_CFS = rpt.ReportDefinition.ReportObjects("CY_CFS")
                ' The CY/CFS item is written only here, so a bill without cargo rows keeps the
                ' layout text in CY_CFS.
                txtCY_CFS.Text = oTableBillOfLading_House.Rows(0).Item("BL_CY_CFS_ITEM").ToString

                txtAttachContainer = rpt.ReportDefinition.ReportObjects("AttachContainer")
                ' This is true when there are more rows than the 13 slots, when the attach list
                ' is ticked, or when the bill has a second or third notify party. Every inner branch
                ' also needs chkPrintAttachList ticked, and that box is hidden in the designer. With
                ' more than 13 rows and the box unticked, nothing here changes, and rows past 13
                ' appear only in the totals.
                If NumberofCargoRemaind > 0 Or chkPrintAttachList.Checked = True Or arrAttach.Rows.Count > 0 Or arrAttachNotify3.Rows.Count > 0 Then 'if print continued 
                    ' Moves the whole cargo list, description and notify parties to the attach
                    ' objects. It then empties the main slots, Description1 and ShippingMarks,
                    ' leaving only the Attach list text in ContainerNo1.
                    If cboAttach.Text = "ALL" And chkPrintAttachList.Checked = True Then


                        ' Clears AttachNotify2_1 to _5, AttachNotify3_1 to _5 and both titles.
                        ' Only the _1 objects are filled afterwards, so the other four stay blank.
                        For count = 1 To 5
                            txtAttachNotify2 = rpt.ReportDefinition.ReportObjects("AttachNotify2_" & count)
                            txtAttachNotify2.Text = ""
                            txtAttachNotify3 = rpt.ReportDefinition.ReportObjects("AttachNotify3_" & count)
                            txtAttachNotify3.Text = ""
                        Next
                        Dim TitleNotify2 As CrystalDecisions.CrystalReports.Engine.TextObject
                        Dim TitleNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
                        TitleNotify2 = rpt.ReportDefinition.ReportObjects("TitleNotify2")
                        TitleNotify2.Text = ""
                        TitleNotify3 = rpt.ReportDefinition.ReportObjects("TitleNotify3")
                        TitleNotify3.Text = ""
                        If (arrAttach.Rows.Count > 0) Then
                            TitleNotify2.Text = "Notify 2"
                            txtAttachNotify2 = rpt.ReportDefinition.ReportObjects("AttachNotify2_1")
                            ' Builds one line from Notify_1 to Notify_5, each followed by two
                            ' spaces, then the remarks, and removes every asterisk. With A in
                            ' Notify_1, B in Notify_2 and the rest empty, it gives A, two spaces,
                            ' B, eight spaces, then the remarks.
                            For i = 1 To 5
                                txtAttachNotify2.Text = txtAttachNotify2.Text & arrAttach.Rows(0)("Notify_" & i).ToString & "  "
                            Next
                            txtAttachNotify2.Text = txtAttachNotify2.Text & arrAttach.Rows(0)("NotifyRemarks").ToString

                            txtAttachNotify2.Text = Replace(txtAttachNotify2.Text, "*", "")
                        End If
                        If (arrAttachNotify3.Rows.Count > 0) Then
                            TitleNotify3.Text = "Notify 3"
                            txtAttachNotify3 = rpt.ReportDefinition.ReportObjects("AttachNotify3_1")
                            For i = 1 To 5
                                txtAttachNotify3.Text = txtAttachNotify3.Text & arrAttachNotify3.Rows(0)("Notify_" & i).ToString & "  "
                            Next
                            txtAttachNotify3.Text = txtAttachNotify3.Text & arrAttachNotify3.Rows(0)("NotifyRemarks").ToString

                            txtAttachNotify3.Text = Replace(txtAttachNotify3.Text, "*", "")
                        End If

                        ' A modal message box appears before the report is shown, every time this
                        ' branch runs, and PrintRpt waits until it is closed.
                        MsgBox("This bill has Attach Container")

                        txtContainer1 = rpt.ReportDefinition.ReportObjects("ContainerNo1")
                        txtContainer1.Text = "Attach List"
                        txtBLNo1 = rpt.ReportDefinition.ReportObjects("BL_NO1")
                        If UCase(BLType) = "INSTRUCTION" Then
                            txtBLNo1.Text = ""
                        Else
                            txtBLNo1.Text = gBillHouseNoRpt
                        End If

                        Dim strCargoSeal As String : strCargoSeal = ""
                        Dim strCargoAmountForAtt As String : strCargoAmountForAtt = ""
                        Dim strCargoGrossForAtt As String : strCargoGrossForAtt = ""
                        Dim strCargoMeasForAtt As String : strCargoMeasForAtt = ""

                        txtdesAttach.Text = strDes
                        txtTitleAmount.Text = "Amount "
                        txtTitleGross.Text = "Gross "
                        txtTitleMeas.Text = "Measurement "
                        txtTitleDesc.Text = "Description Of Goods "
                        txtTitleContainer.Text = "Marks & ContainerNo / Seal "
                        ' Counts every detail row as a container, including rows past slot 13.
                        ' Twenty rows print ToTal : 20 Containers.
                        txtTotalContainer.Text = "ToTal : " & oTableDetailBillOfLading_House.Rows.Count & " Containers"

                        For count = 0 To oTableDetailBillOfLading_House.Rows.Count - 1
                            ' Each row becomes fixed-width runs. For example, (1)C1 / 20GP / S1 is
                            ' followed by 29 spaces, amount and kind by 27, gross and unit by 28,
                            ' and measurement plus CBM by 32. The attach columns are therefore
                            ' separated by padding rather than line breaks. Gross here is the
                            ' stored text, not rounded as in the slots.
                            strCargoSeal = strCargoSeal & "(" & count + 1 & ")" & oTableDetailBillOfLading_House.Rows(count).Item("Container_No").ToString.Trim & " / " & oTableDetailBillOfLading_House.Rows(count).Item("CTN_SIZE_TYPE").ToString.Trim
                            strCargoSeal = strCargoSeal & " / " & oTableDetailBillOfLading_House.Rows(count).Item("SealNo").ToString.Trim & Space(29)

                            strCargoAmountForAtt = strCargoAmountForAtt & oTableDetailBillOfLading_House.Rows(count).Item("Amount").ToString.Trim
                            strCargoAmountForAtt = strCargoAmountForAtt & " " & oTableDetailBillOfLading_House.Rows(count).Item("Kind").ToString.Trim & Space(27)

                            strCargoGrossForAtt = strCargoGrossForAtt & oTableDetailBillOfLading_House.Rows(count).Item("Gross").ToString
                            strCargoGrossForAtt = strCargoGrossForAtt & " " & oTableDetailBillOfLading_House.Rows(count).Item("Unit_Gross").ToString & Space(28)

                            strCargoMeasForAtt = strCargoMeasForAtt & oTableDetailBillOfLading_House.Rows(count).Item("CTN_CARGO_MEASUREMENT").ToString & " CBM" & Space(32)
                        Next
                        txtAttachContainer.Text = strCargoSeal
                        txtAmountAttach.Text = strCargoAmountForAtt
                        txtGrossAttach.Text = strCargoGrossForAtt
                        txtMeasAttach.Text = strCargoMeasForAtt
                        If oTableCargoMarks.Rows.Count > 0 Then
                            Dim arrMark() = Split(oTableCargoMarks.Rows(0).Item("Marks").ToString, Chr(13))
                            strTemp = Space(1)
                            For l = 0 To arrMark.Length - 1
                                strTemp += arrMark(l)
                                For i = 0 To txtAttachContainer.Width \ 10
                                    strTemp += " "
                                Next
                            Next
                        End If

                        ' Empties the slots filled earlier. Gross is cleared only where the row
                        ' has a non-blank value, which matches where it could have been written.
                        For count = 0 To intNumberCargoForMoreSheet - 1
                            wtObj = rpt.ReportDefinition.ReportObjects("Amount" & count + 1)
                            wtObj.Text = ""
                            wtObj = rpt.ReportDefinition.ReportObjects("Kind" & count + 1)
                            wtObj.Text = ""
                            If oTableDetailBillOfLading_House.Rows(count).Item("Gross").ToString.Trim <> "" Then
                                wtObj = rpt.ReportDefinition.ReportObjects("Gross" & count + 1)
                                wtObj.Text = ""
                            End If

                            wtObj = rpt.ReportDefinition.ReportObjects("UnitGross" & count + 1)
                            wtObj.Text = ""

                            wtObj = rpt.ReportDefinition.ReportObjects("Meas" & count + 1)
                            wtObj.Text = ""
                        Next

                        For count = 0 To intNumberCargoForMoreSheet - 1
                            txtContainer1 = rpt.ReportDefinition.ReportObjects("ContainerNo" & count + 1)
                            txtContainer1.Text = ""

                            wtObj = rpt.ReportDefinition.ReportObjects("SealNo" & count + 1)
                            wtObj.Text = ""
                        Next
                        ' The loop above cleared every used slot, so "Attach list" is written
                        ' back into ContainerNo1.
                        txtContainer1 = rpt.ReportDefinition.ReportObjects("ContainerNo1")
                        txtContainer1.Text = "Attach list"

                        ' The description and marks now live in DescAttach, so both main objects
                        ' are blanked.
                        txtByNotUsed.Text = ""

                        strMark = rpt.ReportDefinition.ReportObjects("ShippingMarks")
                        strMark.Text = ""



                    ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked = True Then
                        ' Only the marks move. They are appended after whatever text
                        ' AttachContainer holds, separated by an asterisk. The marks object then
                        ' shows Attach list while the cargo slots stay filled. strMark is set here
                        ' because the marks block above ran under the same row-count test.
                        txtBLNo1 = rpt.ReportDefinition.ReportObjects("BL_NO1")
                        txtBLNo1.Text = gBillHouseNoRpt
                        If oTableCargoMarks.Rows.Count > 0 Then
                            Dim arrMark() = Split(oTableCargoMarks.Rows(0).Item("Marks").ToString, Chr(13))
                            Dim txtTemp_Mark As String : txtTemp_Mark = " "
                            For l = 0 To arrMark.Length - 1
                                txtTemp_Mark += arrMark(l)
                                For i = 0 To txtAttachContainer.Width \ 10
                                    txtTemp_Mark += " "
                                Next
                            Next

                            txtAttachContainer.Text = txtAttachContainer.Text & "   *  " & txtTemp_Mark

                            strMark.Text = " Attach list"
                        End If

                    ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked = True Then
                        ' The full description text goes to DescAttach and Description1 shows only
                        ' Attach list. The slots and marks stay in place.
                        txtBLNo1 = rpt.ReportDefinition.ReportObjects("BL_NO1")
                        txtBLNo1.Text = gBillHouseNoRpt
                        txtdesAttach.Text = strDes
                        txtByNotUsed.Text = "  Attach list"


                    ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked = True Then

                        ' Fills the second and third notify parties as the ALL branch does. It
                        ' does not show the message box and does not move cargo or description.
                        txtBLNo1 = rpt.ReportDefinition.ReportObjects("BL_NO1")
                        txtBLNo1.Text = gBillHouseNoRpt
                        For count = 1 To 5
                            txtAttachNotify2 = rpt.ReportDefinition.ReportObjects("AttachNotify2_" & count)
                            txtAttachNotify2.Text = ""
                            txtAttachNotify3 = rpt.ReportDefinition.ReportObjects("AttachNotify3_" & count)
                            txtAttachNotify3.Text = ""
                        Next
                        Dim TitleNotify2 As CrystalDecisions.CrystalReports.Engine.TextObject
                        Dim TitleNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
                        TitleNotify2 = rpt.ReportDefinition.ReportObjects("TitleNotify2")
                        TitleNotify2.Text = ""
                        TitleNotify3 = rpt.ReportDefinition.ReportObjects("TitleNotify3")
                        TitleNotify3.Text = ""
                        If (arrAttach.Rows.Count > 0) Then
                            TitleNotify2.Text = "Notify 2"
                            txtAttachNotify2 = rpt.ReportDefinition.ReportObjects("AttachNotify2_1")
                            For i = 1 To 5
                                txtAttachNotify2.Text = txtAttachNotify2.Text & arrAttach.Rows(0)("Notify_" & i).ToString & "  "
                            Next
                            txtAttachNotify2.Text = txtAttachNotify2.Text & arrAttach.Rows(0)("NotifyRemarks").ToString

                            txtAttachNotify2.Text = Replace(txtAttachNotify2.Text, "*", "")
                        End If
                        If (arrAttachNotify3.Rows.Count > 0) Then
                            TitleNotify3.Text = "Notify 3"
                            txtAttachNotify3 = rpt.ReportDefinition.ReportObjects("AttachNotify3_1")
                            For i = 1 To 5
                                txtAttachNotify3.Text = txtAttachNotify3.Text & arrAttachNotify3.Rows(0)("Notify_" & i).ToString & "  "
                            Next
                            txtAttachNotify3.Text = txtAttachNotify3.Text & arrAttachNotify3.Rows(0)("NotifyRemarks").ToString

                            txtAttachNotify3.Text = Replace(txtAttachNotify3.Text, "*", "")
                        End If

                    End If
                End If

            End If


            ' Every field below reads row 0 of the house bill table. With no row they all keep
            ' their layout text.
            If oTableBillOfLading_House.Rows.Count > 0 Then

                'TotalContainer
                txtTotalContainer = rpt.ReportDefinition.ReportObjects("TotalContainer")
                txtTotalContainer.Text = oTableBillOfLading_House.Rows(0).Item("ToTalContainer").ToString


                'PreightCharges1
                txtPreightCharges1 = rpt.ReportDefinition.ReportObjects("PreightCharges1")

                Dim strFreight As String
                'AirFreight
                strFreight = oTableBillOfLading_House.Rows(0).Item("PreightCharges").ToString
                Dim arrFreight() = Split(strFreight, Chr(13))
                strFreight = ""
                ' Freight charge lines keep their line feeds and are padded to the PreightCharges1
                ' width, counted from each line's full length.
                For c As Integer = 0 To arrFreight.Length - 1
                    strFreight += arrFreight(c)
                    For k = arrFreight(c).Length To txtPreightCharges1.Width \ 10
                        strFreight += " "
                    Next
                Next
                txtPreightCharges1.Text = strFreight

                Dim Pre_Vessel As CrystalDecisions.CrystalReports.Engine.TextObject
                Pre_Vessel = rpt.ReportDefinition.ReportObjects("Pre_Vessel")
                Pre_Vessel.Text = oTableBillOfLading_House.Rows(0).Item("Pre_Vessel").ToString

                Dim Pre_VoyNo As CrystalDecisions.CrystalReports.Engine.TextObject
                Pre_VoyNo = rpt.ReportDefinition.ReportObjects("Pre_VoyNo")
                Pre_VoyNo.Text = oTableBillOfLading_House.Rows(0).Item("Pre_VoyNo").ToString

                'PlaceOfReceipt
                Dim txtPlaceOfReceipt As CrystalDecisions.CrystalReports.Engine.TextObject
                txtPlaceOfReceipt = rpt.ReportDefinition.ReportObjects("PlaceOfReceipt")
                txtPlaceOfReceipt.Text = oTableBillOfLading_House.Rows(0).Item("Place_Of_Receipt_Name").ToString

                'DescriptionShipper
                Dim txtDescriptionShipper As CrystalDecisions.CrystalReports.Engine.TextObject
                txtDescriptionShipper = rpt.ReportDefinition.ReportObjects("DescriptionShipper")
                txtDescriptionShipper.Text = oTableBillOfLading_House.Rows(0).Item("DESCRIPTIONFORSHIPPER").ToString

                'PortOfLoading
                Dim txtPortOfLoading As CrystalDecisions.CrystalReports.Engine.TextObject
                txtPortOfLoading = rpt.ReportDefinition.ReportObjects("PortOfLoading")
                txtPortOfLoading.Text = oTableBillOfLading_House.Rows(0).Item("Port_Of_Loading_Name").ToString

                'PORT OF DISCHARGE
                Dim txtPortOfDischarge As CrystalDecisions.CrystalReports.Engine.TextObject
                txtPortOfDischarge = rpt.ReportDefinition.ReportObjects("PortOfDischarge")
                txtPortOfDischarge.Text = oTableBillOfLading_House.Rows(0).Item("Port_Of_Discharge_Name").ToString

                'Place of delivery
                Dim txtPlaceOfDelivery As CrystalDecisions.CrystalReports.Engine.TextObject
                txtPlaceOfDelivery = rpt.ReportDefinition.ReportObjects("PlaceOfDelivery")
                txtPlaceOfDelivery.Text = oTableBillOfLading_House.Rows(0).Item("Place_Of_Delivery_Name").ToString

                'Final Destination
                Dim txtFinalDestination As CrystalDecisions.CrystalReports.Engine.TextObject
                txtFinalDestination = rpt.ReportDefinition.ReportObjects("FinalDestination")
                txtFinalDestination.Text = oTableBillOfLading_House.Rows(0).Item("PLACE_OF_DESTINATION_NAME").ToString

                'RevenueTons 
                TxtRevenueTons = rpt.ReportDefinition.ReportObjects("RevenueTons")

                ' Revenue ton lines are padded the same way as the freight charges, against the
                ' RevenueTons width.
                Dim ArrayFreight() = Split(oTableBillOfLading_House.Rows(0).Item("REVENUETON").ToString, Chr(13))
                Dim strFreight1 As String = "" : Dim strFreightSpace_Char()
                For i = 0 To ArrayFreight.Length - 1
                    strFreight1 += ArrayFreight(i)
                    For k = ArrayFreight(i).Length To TxtRevenueTons.Width \ 10
                        strFreight1 += " "
                    Next
                Next
                TxtRevenueTons.Text = strFreight1

                'Rate
                txtRate = rpt.ReportDefinition.ReportObjects("Rate")
                txtRate.Text = oTableBillOfLading_House.Rows(0).Item("EXCHANGE_RATE").ToString

                ' The match ignores case but the printed text keeps the stored spelling, so
                ' Collect prints FREIGHT Collect in the Collect object. Any other value, blank
                ' included, writes neither object. chkViewPC later decides whether both are
                ' visible.
                If UCase(oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString) = "COLLECT" Then
                    txtCollect = rpt.ReportDefinition.ReportObjects("Collect")
                    txtCollect.Text = "FREIGHT " & oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString

                ElseIf UCase(oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString) = "PREPAID" Then
                    txtPrepaid = rpt.ReportDefinition.ReportObjects("Prepaid")
                    txtPrepaid.Text = "FREIGHT " & oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString
                End If

                txtPrepaidAt = rpt.ReportDefinition.ReportObjects("PrepaidAt")
                txtPrepaidAt.Text = TSName(oTableBillOfLading_House.Rows(0).Item("PREPAIDAT").ToString)

                'PayableAt
                Dim txtPayableAt As CrystalDecisions.CrystalReports.Engine.TextObject
                txtPayableAt = rpt.ReportDefinition.ReportObjects("PayableAt")
                txtPayableAt.Text = TSName(oTableBillOfLading_House.Rows(0).Item("Payable_At").ToString)

                'Place of issue
                Dim txtPlaceOfIssue As CrystalDecisions.CrystalReports.Engine.TextObject
                txtPlaceOfIssue = rpt.ReportDefinition.ReportObjects("PlaceOfIssue")
                txtPlaceOfIssue.Text = oTableBillOfLading_House.Rows(0).Item("PLACE_OF_BL_ISSUE_NAME").ToString

                'Date of issue
                txtDateOfIssue = rpt.ReportDefinition.ReportObjects("DateOfIssue")
                ' A NULL column gives an empty string from ToString, so NULL and blank both leave
                ' the date empty. Otherwise the text is read as a date and printed as the full
                ' month name, day, a comma and the year.
                If oTableBillOfLading_House.Rows(0).Item("Date_Of_Issue").ToString = "" Then
                    txtDateOfIssue.Text = ""
                Else
                    txtDateOfIssue.Text = VB6.Format(oTableBillOfLading_House.Rows(0).Item("Date_Of_Issue").ToString, "MMMM dd,yyyy")
                End If

                'LoadDate
                txtLoadDate = rpt.ReportDefinition.ReportObjects("LoadDate")
                If oTableBillOfLading_House.Rows(0).Item("Load_Date").ToString = "" Then
                    txtLoadDate.Text = ""
                Else
                    txtLoadDate.Text = VB6.Format(oTableBillOfLading_House.Rows(0).Item("Load_Date").ToString, "MMMM dd,yyyy")
                End If

                'TotalPrepaidIn
                txtTotalPrepaidIn = rpt.ReportDefinition.ReportObjects("TotalPrepaidIn")
                txtTotalPrepaidIn.Text = TSName(oTableBillOfLading_House.Rows(0).Item("TOTALPREPAID_IN").ToString)


                'No Of BL
                Dim intNoOfOrigineBL As Integer = IIf(oTableBillOfLading_House.Rows(0).Item("NO_OF_ORIGINAL_BL").ToString <> "", oTableBillOfLading_House.Rows(0).Item("NO_OF_ORIGINAL_BL").ToString, -1)
                Dim txtNoOfOrigineBL As CrystalDecisions.CrystalReports.Engine.TextObject
                txtNoOfOrigineBL = rpt.ReportDefinition.ReportObjects("NoOfOrigineBL")
                ' IIf gives either the stored text or -1 and converts it to Integer, so a value
                ' that is not a whole number fails the conversion and jumps to err_print. Blank
                ' gives -1 and an empty field. Values 0 to 10 print through ArrayOfLetter, and 11
                ' or more raise an index error.
                If intNoOfOrigineBL < 0 Then
                    txtNoOfOrigineBL.Text = ""
                Else
                    txtNoOfOrigineBL.Text = ArrayOfLetter(intNoOfOrigineBL)
                End If

                'Airs
                txtairIssuingCarrier = rpt.ReportDefinition.ReportObjects("txtairIssuingCarrier")
                ' Each line of the issuing carrier name gets a fixed Width \ 10 + 1 spaces after
                ' it. Trim then removes the leading space and the padding after the last line, so
                ' a single-line name prints with no padding at all.
                Dim ArrairIssuingCarrier() = Split(oTableBillOfLading_House.Rows(0).Item("air_IssuingCarriAgentName").ToString, Chr(13))
                Dim airIssuingCarrier As String : airIssuingCarrier = " "
                For l = 0 To ArrairIssuingCarrier.Length - 1
                    airIssuingCarrier += ArrairIssuingCarrier(l)
                    For k = 0 To txtairIssuingCarrier.Width \ 10
                        airIssuingCarrier += " "
                    Next
                Next
                txtairIssuingCarrier.Text = airIssuingCarrier.Trim

                txtairAgentIATA = rpt.ReportDefinition.ReportObjects("txtairAgentIATA")
                txtairAgentIATA.Text = oTableBillOfLading_House.Rows(0).Item("air_AgentIATACode").ToString

                txtairAccountNo = rpt.ReportDefinition.ReportObjects("txtairAccountNo")
                txtairAccountNo.Text = oTableBillOfLading_House.Rows(0).Item("air_AccountNo").ToString

                txtairTo1 = rpt.ReportDefinition.ReportObjects("txtairTo1")
                txtairTo1.Text = oTableBillOfLading_House.Rows(0).Item("air_To1").ToString

                txtairByFirstCarrier = rpt.ReportDefinition.ReportObjects("txtairByFirstCarrier")
                txtairByFirstCarrier.Text = oTableBillOfLading_House.Rows(0).Item("air_ByFirstCarrier").ToString

                txtairTo2 = rpt.ReportDefinition.ReportObjects("txtairto2")
                txtairTo2.Text = oTableBillOfLading_House.Rows(0).Item("air_to2").ToString

                txtairBy1 = rpt.ReportDefinition.ReportObjects("txtairby1")
                txtairBy1.Text = oTableBillOfLading_House.Rows(0).Item("air_by1").ToString

                txtairTo3 = rpt.ReportDefinition.ReportObjects("txtairto3")
                txtairTo3.Text = oTableBillOfLading_House.Rows(0).Item("air_to3").ToString

                txtairBy2 = rpt.ReportDefinition.ReportObjects("txtairby2")
                txtairBy2.Text = oTableBillOfLading_House.Rows(0).Item("air_by2").ToString

                txtCurrency = rpt.ReportDefinition.ReportObjects("txtCurrency")
                txtCurrency.Text = oTableBillOfLading_House.Rows(0).Item("Currency").ToString

                txtairCHGSCode = rpt.ReportDefinition.ReportObjects("txtairCHGSCode")
                txtairCHGSCode.Text = oTableBillOfLading_House.Rows(0).Item("air_ChgsCode").ToString

                ' Only PREPAID, in any case, shows the prepaid markings; every other value, blank
                ' included, shows the collect set. This differs from the FREIGHT text above, where
                ' blank shows neither.
                If UCase(oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString) = "PREPAID" Then
                    rpt.ReportDefinition.ReportObjects("txtairPPD").ObjectFormat.EnableSuppress = False
                    rpt.ReportDefinition.ReportObjects("txtairColl").ObjectFormat.EnableSuppress = True
                    rpt.ReportDefinition.ReportObjects("txtAsCollect1").ObjectFormat.EnableSuppress = True
                    rpt.ReportDefinition.ReportObjects("txtAsCollect2").ObjectFormat.EnableSuppress = True
                    rpt.ReportDefinition.ReportObjects("txtAsPrepaid1").ObjectFormat.EnableSuppress = False
                    rpt.ReportDefinition.ReportObjects("txtAsPrepaid2").ObjectFormat.EnableSuppress = False
                Else
                    rpt.ReportDefinition.ReportObjects("txtairPPD").ObjectFormat.EnableSuppress = True
                    rpt.ReportDefinition.ReportObjects("txtairColl").ObjectFormat.EnableSuppress = False
                    rpt.ReportDefinition.ReportObjects("txtAsCollect1").ObjectFormat.EnableSuppress = False
                    rpt.ReportDefinition.ReportObjects("txtAsCollect2").ObjectFormat.EnableSuppress = False
                    rpt.ReportDefinition.ReportObjects("txtAsPrepaid1").ObjectFormat.EnableSuppress = True
                    rpt.ReportDefinition.ReportObjects("txtAsPrepaid2").ObjectFormat.EnableSuppress = True
                End If

                ' An air_Other value of PP shows the prepaid marker and CC the collect one; any
                ' other value hides both.
                If UCase(oTableBillOfLading_House.Rows(0).Item("air_Other").ToString) = "PP" Then
                    rpt.ReportDefinition.ReportObjects("txtairOtherPDD").ObjectFormat.EnableSuppress = False
                    rpt.ReportDefinition.ReportObjects("txtairOtherColl").ObjectFormat.EnableSuppress = True
                ElseIf UCase(oTableBillOfLading_House.Rows(0).Item("air_Other").ToString) = "CC" Then
                    rpt.ReportDefinition.ReportObjects("txtairOtherPDD").ObjectFormat.EnableSuppress = True
                    rpt.ReportDefinition.ReportObjects("txtairOtherColl").ObjectFormat.EnableSuppress = False
                Else
                    rpt.ReportDefinition.ReportObjects("txtairOtherPDD").ObjectFormat.EnableSuppress = True
                    rpt.ReportDefinition.ReportObjects("txtairOtherColl").ObjectFormat.EnableSuppress = True
                End If

                Dim txtDeclaredCarriage As CrystalDecisions.CrystalReports.Engine.TextObject
                txtDeclaredCarriage = rpt.ReportDefinition.ReportObjects("txtairDeclaredCarriage")
                txtDeclaredCarriage.Text = oTableBillOfLading_House.Rows(0).Item("air_DeclaredValueForCarriage").ToString

                Dim txtDeclaredCustoms As CrystalDecisions.CrystalReports.Engine.TextObject
                txtDeclaredCustoms = rpt.ReportDefinition.ReportObjects("txtairDeclaredCustoms")
                txtDeclaredCustoms.Text = oTableBillOfLading_House.Rows(0).Item("air_DeclaredValueForCustoms").ToString

                Dim txtairflightdate1 As CrystalDecisions.CrystalReports.Engine.TextObject
                txtairflightdate1 = rpt.ReportDefinition.ReportObjects("txtairflightdate1")
                ' The flight line is the voyage number, a slash and the ETD text with 12:00:00 AM
                ' cut out. A date-only value that converts with that time suffix therefore prints
                ' as the date alone. Other times, or cultures that write times differently, stay
                ' in full.
                txtairflightdate1.Text = oTableBillOfLading_House.Rows(0).Item("voyno").ToString & "/" & oTableBillOfLading_House.Rows(0).Item("ETD").ToString.Replace("12:00:00 AM", "")

                ' The second flight is written only when its voyage is set. Otherwise
                ' txtairflightDate2 keeps its layout text.
                If oTableBillOfLading_House.Rows(0).Item("air_flightVoy").ToString <> "" Then
                    txtairflightDate2 = rpt.ReportDefinition.ReportObjects("txtairflightDate2")
                    txtairflightDate2.Text = oTableBillOfLading_House.Rows(0).Item("air_flightVoy").ToString & "/" & oTableBillOfLading_House.Rows(0).Item("air_flightDate").ToString.Replace("12:00:00 AM", "")
                End If

                txtairAmountInsurance = rpt.ReportDefinition.ReportObjects("txtairAmountInsurance")
                txtairAmountInsurance.Text = oTableBillOfLading_House.Rows(0).Item("air_AmountOfInsurance").ToString

                txtairSCI = rpt.ReportDefinition.ReportObjects("txtairSCI")
                txtairSCI.Text = oTableBillOfLading_House.Rows(0).Item("air_SCI").ToString

            End If

            'NVOCC_MASTER_BL_NO 
            Dim txtNVOCC_MASTER_BL_NO As CrystalDecisions.CrystalReports.Engine.TextObject
            txtNVOCC_MASTER_BL_NO = rpt.ReportDefinition.ReportObjects("TXTNVOCC")
            txtNVOCC_MASTER_BL_NO.Text = oTableBillOfLading_House.Rows(0).Item("NVOCC_MASTER_BL_NO").ToString

            ' Hides or shows the prepaid and collect objects together, including any FREIGHT text
            ' written above.
            If chkViewPC.Checked Then
                rpt.ReportDefinition.ReportObjects("prepaid").ObjectFormat.EnableSuppress = False
                rpt.ReportDefinition.ReportObjects("collect").ObjectFormat.EnableSuppress = False
            Else
                rpt.ReportDefinition.ReportObjects("prepaid").ObjectFormat.EnableSuppress = True
                rpt.ReportDefinition.ReportObjects("collect").ObjectFormat.EnableSuppress = True
            End If

            ' Rewritten on every path that reaches here. INSTRUCTION always ends with an empty
            ' BL_NO1 and other types with the house bill number, whatever the attach branches set.
            txtBLNo1 = rpt.ReportDefinition.ReportObjects("BL_NO1")
            If UCase(BLType) = "INSTRUCTION" Then
                txtBLNo1.Text = ""
            Else
                txtBLNo1.Text = gBillHouseNoRpt
            End If

            'Meas
            If cmdViewCBM.Checked = False Then
                ' Unticked hides Meas1 to Meas15 and MeasAttach, so every layout needs objects up
                ' to Meas15 even though only 13 slots are filled.
                For i = 0 To 14
                    rpt.ReportDefinition.ReportObjects("Meas" & i + 1).ObjectFormat.EnableSuppress = True
                Next

                rpt.ReportDefinition.ReportObjects("MeasAttach").ObjectFormat.EnableSuppress = True
            End If
            ' Runs on every path that reaches here, so the earlier unsuppress of ShippingMarks
            ' does not reach the page. The marks still appear through the description and attach
            ' text built from them.
            rpt.ReportDefinition.ReportObjects("ShippingMarks").ObjectFormat.EnableSuppress = True
            rpt.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            ' margin is late bound; its four fields take the global margin values, and the result
            ' is applied through ApplyPageMargins.
            Dim margin As Object : margin = rpt.PrintOptions.PageMargins
            margin.topMargin = gTopM
            margin.bottomMargin = gBottomM
            margin.leftMargin = gLeftM
            margin.rightMargin = gRightM
            rpt.PrintOptions.ApplyPageMargins(margin)
            rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            rpt.Refresh()
            ReportViewer.Refresh()
            ' The viewer takes the document as its source. Clearing rpt afterwards drops only this
            ' local reference, and the viewer keeps the report.
            Me.ReportViewer.ReportSource = rpt
            Me.ReportViewer.Show()
            rpt = Nothing

            ' Leaving here keeps the normal path from falling into err_print.
            Exit Sub
        End With
' Every runtime error after the On Error at the top of PrintRpt lands here. That includes a layout
' without one of the object names used above, a house bill query that failed or returned no row, a
' blank or non-numeric Amount, and a non-numeric Gross. The report is still shown with whatever fields were filled
' before the error, then the message appears. An error raised inside this handler is not caught
' here and passes to the caller.
err_print:
        ' Portrait is set again because the error may have come before it was set on the normal
        ' path.
        rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        rpt.Refresh()
        ReportViewer.Refresh()
        Me.ReportViewer.ReportSource = rpt
        Me.ReportViewer.Show()
        rpt = Nothing

        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Fills dt with at most one notify row for the current bill, joined through the house bill
    ''' column named by NotifyID. The column name is bracketed with any closing bracket doubled, and
    ''' the bill id is passed as a parameter. dt is emptied first so repeated calls do not pile up
    ''' rows. A failure shows its message and is not passed to the caller.
    ''' </summary>
    Public Sub QueryNotify(ByRef dt As DataTable, ByVal NotifyID As String)
        Dim objAdapter As SqlClient.SqlDataAdapter
        Dim objCommand As SqlClient.SqlCommand
        Dim objConnection As SqlClient.SqlConnection
        Dim strSQL As String

        strSQL = " Select Top 1 Notify.Notify_1 ,Notify.Notify_2, Notify.Notify_3,Notify.Notify_4,Notify.Notify_5,Notify.Notify_6,Notify.Remarks as NotifyRemarks "
        strSQL += " From (BillOfLading_house LEFT JOIN Notify On BillOfLading_House.[" & Replace(NotifyID, "]", "]]") & "]=Notify.Notify_ID) "
        ' Only house bill rows with Continued set to 1 are joined, the same filter the other house
        ' bill queries use.
        strSQL += " Where BillofLading_house.Continued=1 And BLH_ID=@BLH_ID And Notify.Notify_ID <>'{00000000-0000-0000-0000-000000000000}'"

        ' The connection is not opened here; Fill opens and closes it itself. Finally disposes the
        ' connection, command and adapter even when Fill fails.
        objConnection = New SqlClient.SqlConnection(strconnDG)
        objCommand = New SqlClient.SqlCommand(strSQL, objConnection)
        ' Appending an empty string turns a Nothing id into an empty string, so the parameter
        ' always holds a string.
        objCommand.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        objAdapter = New SqlClient.SqlDataAdapter(objCommand)

        Try
            If dt.Rows.Count > 0 Then
                dt.Rows.Clear()
            End If
            objAdapter.Fill(dt)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        Finally
            objConnection.Close()
            objConnection.Dispose()
            objCommand.Dispose()
            objAdapter.Dispose()
            objConnection = Nothing
            objCommand = Nothing
            objAdapter = Nothing
        End Try
    End Sub
    Private Sub frmRptHouseBill_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub frmRptMasterBill_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Printing starts as soon as the form loads, always as a bill of lading. The caller must
        ' therefore set RptName, the bill id and the bill number globals before showing the form.
        PrintRpt("BILL OF LADING")
    End Sub

    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo Err_Query
        Dim strCriteria As String
        strCriteria = strCustomerInfo

        strCriteria = strCriteria & " FROM BillOfLading_House  "
        strCriteria = strCriteria & "  "
        strCriteria = strCriteria & "  "
        strCriteria = strCriteria & "WHERE "

        strCriteria = strCriteria & "BillOfLading_House.BLH_ID= @BLH_ID And BillOfLading_House.Continued=1"

        Return strCriteria
Err_Query:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strCriteria
    End Function

    ''' <summary>
    ''' Joins each cargo line to its container and seal. The left joins keep cargo lines that have
    ''' neither, with those columns empty. Both parameters are ignored.
    ''' </summary>
    Private Function MakeQueryDetailBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 14) As String

        On Error GoTo Err_Query
        Dim strCriteria As String

        strCriteria = strDetailBillOfLadingSelect
        strCriteria = strCriteria & " FROM ((Cargo_House LEFT JOIN Container On Cargo_House.CTN_ID=Container.CTN_ID) "
        strCriteria = strCriteria & " LEFT JOIN SEAL On Cargo_House.SEAL_ID=SEAL.SEAL_ID) "
        strCriteria = strCriteria & "WHERE "
        strCriteria = strCriteria & "Cargo_House.BLH_Id = @BLH_ID And Cargo_House.Continued=1 "

        Return strCriteria
Err_Query:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strCriteria
    End Function

    ''' <summary>
    ''' Builds the house bill query with extra air waybill columns. A non-empty argCriteria is
    ''' appended after the closing parenthesis of the WHERE, so it must begin with its own
    ''' connective. index is ignored, and PrintRpt passes an empty string, so nothing is appended.
    ''' </summary>
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String

        On Error GoTo Err_Query
        Dim strCriteria As String

        strCriteria = strBillOfLadingSelect
        strCriteria = strCriteria & " ,trade_code, NVOCC_MASTER_BL_NO,voyno,etd,Currency,bookingno,agencyname,BILLOFLADING_HOUSE.air_IssuingCarriAgentName,BILLOFLADING_HOUSE.air_AgentIATACode,BILLOFLADING_HOUSE.air_AccountNo,BILLOFLADING_HOUSE.air_To1,BILLOFLADING_HOUSE.air_ByFirstCarrier,BILLOFLADING_HOUSE.air_to2,BILLOFLADING_HOUSE.air_by1,BILLOFLADING_HOUSE.air_to3,BILLOFLADING_HOUSE.air_by2,BILLOFLADING_HOUSE.air_ChgsCode,BILLOFLADING_HOUSE.air_DeclaredValueForCarriage,BILLOFLADING_HOUSE.air_DeclaredValueForCustoms,BILLOFLADING_HOUSE.air_AmountOfInsurance,BILLOFLADING_HOUSE.air_SCI,BILLOFLADING_HOUSE.air_Other,BILLOFLADING_HOUSE.air_flightVoy,BILLOFLADING_HOUSE.air_flightDate FROM ((BillOfLading_House left join ContainerOutboundNotify on BillOfLading_House.ContainerOutboundNotifyid=ContainerOutboundNotify.ContainerOutboundNotifyid )"
        strCriteria = strCriteria & " "
        strCriteria = strCriteria & "  "
        strCriteria = strCriteria & " LEFT JOIN BL_Clause On BL_Clause.BL_ClauseID=BillOfLading_house.BL_ClauseID)"
        strCriteria = strCriteria & "WHERE (BillOfLading_House.BLH_ID = @BLH_ID) "
        strCriteria = strCriteria & "And ("

        strCriteria = strCriteria & "BillOfLading_House.Continued = 1 "
        strCriteria = strCriteria & ") "

        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return strCriteria & argCriteria
        End If
        Return strCriteria
Err_Query:
        MsgBox(msgErr(Me, Err.Description, ""))
        Return strCriteria
    End Function

    ''' <summary>
    ''' Runs the house bill query and points oTableBillOfLading_House at the first table of
    ''' dsBillOfLading. The wait cursor is reset on both the normal path and the error path.
    ''' </summary>
    Private Sub QueryBillOfLading_House(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_Query
        Dim objAdapter As SqlClient.SqlDataAdapter
        Dim objCommand As SqlClient.SqlCommand
        Dim objConnection As SqlClient.SqlConnection
        Dim ds As New DataSet
        Dim strSQL As String

        objConnection = New SqlClient.SqlConnection(strconnDG)

        ' IsNothing catches only Nothing; an empty string takes the Else branch and gives the same
        ' query, with no extra criteria.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryBillOfLading("", 1)
        Else
            strSQL = MakeQueryBillOfLading(argCriteria, index)
        End If
        objCommand = New SqlClient.SqlCommand(strSQL, objConnection)
        objCommand.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        objAdapter = New SqlClient.SqlDataAdapter(objCommand)
        Me.Cursor = Cursors.WaitCursor

        objConnection.Open()
        ' Fill adds rows to the existing BillOfLadingList table, so without this clear one
        ' refresh's row would stack under the last and row 0 would stay the old one.
        If Not IsNothing(oTableBillOfLading_House) Then oTableBillOfLading_House.Clear()
        objAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        objConnection.Close()

        oTableBillOfLading_House = dsBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err_Query:
        ' The error goes on to err_print in PrintRpt, which shows its message once.
        Dim intErrNo As Integer = Err.Number
        Dim strErrDesc As String = Err.Description
        Me.Cursor = Cursors.Default
        If Not IsNothing(objConnection) Then objConnection.Close()
        Err.Raise(intErrNo, , strErrDesc)
    End Sub

    ''' <summary>
    ''' Same pattern for cargo rows into dsDetailBillOfLading. A failure shows its message and
    ''' returns normally, and an emptied table makes PrintRpt skip the whole cargo block.
    ''' </summary>
    Private Sub QueryDetailBillOfLading_House(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_Query
        Dim objAdapter As SqlClient.SqlDataAdapter
        Dim objCommand As SqlClient.SqlCommand
        Dim objConnection As SqlClient.SqlConnection
        Dim ds As New DataSet
        Dim strSQL As String

        objConnection = New SqlClient.SqlConnection(strconnDG)

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryDetailBillOfLading("", 14)
        Else
            strSQL = MakeQueryDetailBillOfLading(argCriteria, index)
        End If
        objCommand = New SqlClient.SqlCommand(strSQL, objConnection)
        objCommand.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        objAdapter = New SqlClient.SqlDataAdapter(objCommand)
        Me.Cursor = Cursors.WaitCursor

        objConnection.Open()
        If Not IsNothing(oTableDetailBillOfLading_House) Then oTableDetailBillOfLading_House.Clear()
        objAdapter.Fill(dsDetailBillOfLading, "DetailBillOfLadingList")
        objConnection.Close()
        oTableDetailBillOfLading_House = dsDetailBillOfLading.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err_Query:
        If Not IsNothing(objConnection) Then objConnection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Same pattern for customer info into dsCustomerInfo. PrintRpt prints only row 0, and only
    ''' when the table has a row.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_Query
        Dim objAdapter As SqlClient.SqlDataAdapter
        Dim objCommand As SqlClient.SqlCommand
        Dim objConnection As SqlClient.SqlConnection
        Dim ds As New DataSet
        Dim strSQL As String

        objConnection = New SqlClient.SqlConnection(strconnDG)

        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCustomerInfo("", 1)
        Else
            strSQL = MakeQueryCustomerInfo(argCriteria, index)
        End If
        objCommand = New SqlClient.SqlCommand(strSQL, objConnection)
        objCommand.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        objAdapter = New SqlClient.SqlDataAdapter(objCommand)
        Me.Cursor = Cursors.WaitCursor

        objConnection.Open()
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()
        objAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        objConnection.Close()
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err_Query:
        If Not IsNothing(objConnection) Then objConnection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Reads every description row for the bill, but PrintRpt prints only the first.
    ''' </summary>
    Public Sub QueryCargoDescription(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_Query
        Dim objAdapter As SqlClient.SqlDataAdapter
        Dim objCommand As SqlClient.SqlCommand
        Dim objConnection As SqlClient.SqlConnection
        Dim ds As New DataSet
        Dim strSQL As String

        objConnection = New SqlClient.SqlConnection(strconnDG)
        strSQL = "Select Description from CARGOHouse_DESCRIPTION Where BLH_ID=@BLH_ID "

        objCommand = New SqlClient.SqlCommand(strSQL, objConnection)
        objCommand.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        objAdapter = New SqlClient.SqlDataAdapter(objCommand)
        Me.Cursor = Cursors.WaitCursor

        objConnection.Open()
        If Not IsNothing(oTableCargoDesc) Then oTableCargoDesc.Clear()
        objAdapter.Fill(dsCargoDesc, "CargoDesc")
        objConnection.Close()
        oTableCargoDesc = dsCargoDesc.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err_Query:
        If Not IsNothing(objConnection) Then objConnection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Reads every marks row for the bill, but PrintRpt prints only the first, both in
    ''' ShippingMarks and in the description text.
    ''' </summary>
    Public Sub QueryCargoMarks(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_Query
        Dim objAdapter As SqlClient.SqlDataAdapter
        Dim objCommand As SqlClient.SqlCommand
        Dim objConnection As SqlClient.SqlConnection
        Dim ds As New DataSet
        Dim strSQL As String

        objConnection = New SqlClient.SqlConnection(strconnDG)
        strSQL = "Select MARKS from CARGOHouse_MARKS Where BLH_ID=@BLH_ID"

        objCommand = New SqlClient.SqlCommand(strSQL, objConnection)
        objCommand.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        objAdapter = New SqlClient.SqlDataAdapter(objCommand)
        Me.Cursor = Cursors.WaitCursor

        objConnection.Open()
        If Not IsNothing(oTableCargoMarks) Then oTableCargoMarks.Clear()
        objAdapter.Fill(dsCargoMarks, "CargoMarks")
        objConnection.Close()
        oTableCargoMarks = dsCargoMarks.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err_Query:
        If Not IsNothing(objConnection) Then objConnection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Same clear-then-fill pattern, into dsCargoRemarks and oTableCargoReMarks.
    ''' </summary>
    Public Sub QueryCargoRemarks(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_Query
        Dim objAdapter As SqlClient.SqlDataAdapter
        Dim objCommand As SqlClient.SqlCommand
        Dim objConnection As SqlClient.SqlConnection
        Dim ds As New DataSet
        Dim strSQL As String

        objConnection = New SqlClient.SqlConnection(strconnDG)
        strSQL = "Select CARGO_REMARKS from CARGOHouse_Remarks Where BLH_ID=@BLH_ID "

        objCommand = New SqlClient.SqlCommand(strSQL, objConnection)
        objCommand.Parameters.AddWithValue("@BLH_ID", gBillOfLadingHouseRpt & "")
        objAdapter = New SqlClient.SqlDataAdapter(objCommand)
        Me.Cursor = Cursors.WaitCursor

        objConnection.Open()
        If Not IsNothing(oTableCargoReMarks) Then oTableCargoReMarks.Clear()
        objAdapter.Fill(dsCargoRemarks, "CargoRemarks")
        objConnection.Close()
        oTableCargoReMarks = dsCargoRemarks.Tables(0)
        Me.Cursor = Cursors.Default
        Exit Sub
Err_Query:
        If Not IsNothing(objConnection) Then objConnection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cboBillType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBillType.SelectedIndexChanged, cboAttach.SelectedIndexChanged

    End Sub

    Private Sub chkPrintAttachList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrintAttachList.CheckedChanged

    End Sub

    ''' <summary>
    ''' Reprints with the combo's trimmed text as the bill type. Under RptName Data it must match
    ''' BILL OF LADING, SEAWAY BILL or RICH SHIPPING exactly, case included, or no layout is loaded.
    ''' </summary>
    Private Sub cmdrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrefresh.Click
        PrintRpt(cboBillType.Text.Trim)
    End Sub

End Class

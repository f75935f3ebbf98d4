' Builds and shows a Crystal Reports document for one house bill of lading, either in "Data" mode
' or as a master bill shipping instruction. PrintRpt picks a .rpt template from the application
' folder using RptName, the bill type and the attach-list controls. It then runs the Query
' methods, which read rows for the bill id in gBillOfLadingHouseRpt into the form's public
' DataTable fields. Those rows are written into named text objects of the template, and overflow
' or attachment text is moved into attach-list objects. Print options are applied last and the
' document is handed to ReportViewer; the queries must finish before any field is read, and both
' form load and the refresh button start this path.
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Imports System.Data.SqlClient
Public Class frmRptInstructionDetails

    ''' <summary>
    ''' Chooses the template family in PrintRpt. The exact value "Data" uses the house bill, seaway
    ''' or Rich Shipping data templates chosen by BLType. Any other value, including Nothing, uses
    ''' the master bill instruction templates and later shows the booking number and bill type.
    ''' </summary>
    Public RptName As String
#Region "Declare"
    ''' <summary>
    ''' Each query method clears its table, fills the matching DataSet under a fixed table name,
    ''' then points the table field at that DataSet's first table. One DataSet per query is
    ''' therefore reused across calls, and a second PrintRpt run replaces rows instead of appending
    ''' them. The table fields are Nothing until their query first succeeds.
    ''' </summary>
    Public oTableBillOfLading_House As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableDetailBillOfLading_House As DataTable
    Public dsDetailBillOfLading As New DataSet
    Public oTableCustomerInfo As DataTable
    Public dsCustomerInfo As New DataSet
    ''' <summary>
    ''' Description, marks and remarks are each read as one text column; PrintRpt uses only the
    ''' first row of each and splits its text on carriage returns.
    ''' </summary>
    Public oTableCargoDesc, oTableCargoMarks, oTableCargoReMarks As DataTable
    Public dsCargoDesc As New DataSet
    Public dsCargoMarks As New DataSet
    Public dsCargoRemarks As New DataSet
#End Region
    ''' <summary>
    ''' Column list for the container rows; MakeQueryDetailBillOfLading appends the FROM and WHERE
    ''' parts. Each returned row fills one container slot in PrintRpt, which reads the columns back
    ''' by these names, such as Container_No, SealNo, Amount, Kind, Gross, Unit_Gross,
    ''' CTN_CARGO_MEASUREMENT, HS_Code and CTN_SIZE_TYPE.
    ''' </summary>
    Private Const strDetailBillOfLadingSelect = "SELECT Distinct Container.Container_No,CTN_CARGO_MEASUREMENT,UNIT_MEASUREMENT,Container.CTN_SIZE_TYPE ,SealNo, Amount, Kind, Gross, Unit_Gross,HS_Code, temperature_setting,vent "
    Private Const strCustomerInfo = "Select Shipper,   Consignee, Notify   "
    ''' <summary>
    ''' Start of the bill header query; MakeQueryBillOfLading appends more columns, the joins and
    ''' the WHERE clause. The carrier and voyno columns are aliased to Pre_Vessel and Pre_VoyNo, the
    ''' names PrintRpt reads back.
    ''' </summary>
    Private Const strBillOfLadingSelect = "SELECT BillOfLading_House.BL_Id as BillOfLading_HouseId, containerOutboundNotify.carrier As Pre_Vessel,containerOutboundNotify.voyno as Pre_VoyNo, BillOfLading_House.ServiceContract As ServiceContract, PLACE_OF_RECEIPT_NAME, BL_CY_CFS_ITEM,Port_Of_Loading_Name,PLACE_OF_DESTINATION_NAME, Port_Of_Discharge_Name, LOAD_DATE,Place_Of_Delivery_Name, PLACE_OF_DESTINATION_NAME, DESCRIPTIONFORSHIPPER, REVENUETON, ToTalContainer,PreightCharges,EXCHANGE_RATE, PrepaidAt,PREPAID_OR_COLLECT, PAYABLE_AT, PLACE_OF_BL_ISSUE_NAME, DATE_OF_ISSUE, Note,TOTALPREPAID_IN, NO_OF_ORIGINAL_BL, NO_OF_COPY_BL , notShowDes,BL_ClauseText ,SCAC_CODE "
    ''' <summary>
    ''' Builds the report in one pass: choose and load a template, write company name and address,
    ''' run the six queries and two notify queries, fill parties, description, container slots,
    ''' totals, attach list and header fields, then set paper options and show the document. BLType
    ''' picks the template in data mode and is printed as the bill type otherwise; the value
    ''' "INSTRUCTION" also blanks BL_NO1. It needs gBillOfLadingHouseRpt and gBillHouseNoRpt set and
    ''' at least one bill header row.
    ''' </summary>
    Public Sub PrintRpt(ByVal BLType As String)
        ' Any runtime error, such as reading row 0 of an empty table or a number that will not
        ' convert, jumps to L0, which still shows the document in whatever state it reached and
        ' then reports the error text.
        On Error GoTo L0
        ' Declared as Object, so every call on the document below is resolved late, at run time.
        Dim rptDocument As Object = New ReportDocument
        Dim PaperMargins As Object
        Dim strReportFile As String
        Dim ctl As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim xShip, xShip1, xcon, xcon1, xnot, xMark, xtemp, xnot1, xReMarks As String
        Dim xContain, xSealNo, xAmount, xKind, xWeight, xMeas, UnitWeight As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtMark, txtReMarks As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim TotalNotifyAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim ContainNo As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim strSeparate() As String
        Dim strSeparateReMarks() As String
        Dim strcontent As String
        Dim totalAmount, TotalKind, TotalMeas, totalGross As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtAttachMarks As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtTotatContainer As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtMeas As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim NotifyText As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim NotifyText1 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim ContainerAttach_MeasureContain, ContainerAttach_AmountContain, ContainerAttach_KindContain, ContainerAttach_WeightContain As String
        Dim AttachListContainerNo As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim attachDESCCOnt, AttachMarksCont As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim xLoi As String
        ' Running totals over all container rows: package count in sttLang, gross weight and
        ' measurement. They are written to totalP, totalG and totalC only when chkViewTotal is
        ' ticked.
        Dim sttLang As Integer = 0
        Dim bMeas, bWeight As Double
        bMeas = 0
        bWeight = 0
        ' Called with Nothing before a new template is loaded; the FormClosed handler makes the
        ' same call.
        ShowReport(ReportViewer, Nothing)

        ' The exact, case-sensitive value "Data" selects the data templates; every other RptName
        ' falls to the instruction templates in the Else branch.
        If RptName = "Data" Then
            If BLType = "BILL OF LADING" Then
                Dim IDRpt As String

                ' Attach variants are used only when chkPrintAttachList is ticked. An empty
                ' choice, "ALL", an unknown choice or an unticked box all give the base template.
                ' For example, "NOTIFY" with the box ticked loads rptHouseBillDataNotify, while
                ' "NOTIFY" unticked loads rptHouseBillData.
                If cboAttach.Text = "" And chkPrintAttachList.Checked = True Then
                    IDRpt = "rptHouseBillData"

                ElseIf cboAttach.Text = "ALL" And chkPrintAttachList.Checked = True Then
                    IDRpt = "rptHouseBillData"
                ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked = True Then
                    IDRpt = "rptHouseBillDataMarks"
                ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked = True Then
                    IDRpt = "rptHouseBillDataDescription"
                ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked = True Then
                    IDRpt = "rptHouseBillDataNotify"

                Else
                    IDRpt = "rptHouseBillData"

                End If

                ' Templates are read from the startup folder as the chosen name plus ".rpt". A
                ' missing file shows a message naming the full path and leaves PrintRpt before
                ' anything is filled or shown.
                strReportFile = Application.StartupPath & "\" & IDRpt & ".rpt"
                If Not System.IO.File.Exists(strReportFile) Then
                    DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportFile)
                    Exit Sub
                End If
                rptDocument.Load(strReportFile)

            ElseIf BLType = "SEAWAY BILL" Then
                Dim IDRpt As String
                ' The seaway bill has a single template, so the attach controls do not change
                ' which file loads, though they still steer the attach-list filling further down.
                IDRpt = "rptSeaWayBillData"
                strReportFile = Application.StartupPath & "\" & IDRpt & ".rpt"
                If Not System.IO.File.Exists(strReportFile) Then
                    DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportFile)
                    Exit Sub
                End If
                rptDocument.Load(strReportFile)
            ElseIf BLType = "RICH SHIPPING" Then

                Dim IDRpt As String

                ' Same selection rule as for the house bill, using the Rich Shipping template
                ' names.
                If cboAttach.Text = "" And chkPrintAttachList.Checked = True Then
                    IDRpt = "rptRichShippingData"
                ElseIf cboAttach.Text = "ALL" And chkPrintAttachList.Checked = True Then
                    IDRpt = "rptRichShippingData"
                ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked = True Then
                    IDRpt = "rptRichShippingDataMarks"
                ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked = True Then
                    IDRpt = "rptRichShippingDataDescription"
                ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked = True Then
                    IDRpt = "rptRichShippingDataNotify"
                Else
                    IDRpt = "rptRichShippingData"

                End If

                strReportFile = Application.StartupPath & "\" & IDRpt & ".rpt"
                If Not System.IO.File.Exists(strReportFile) Then
                    DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportFile)
                    Exit Sub
                End If
                rptDocument.Load(strReportFile)

            Else
                ' Any other BLType in data mode leaves without loading or showing a report. The
                ' Load handler and refresh button pass "SHIPPING INSTRUCTION", so in data mode
                ' they stop here.
                Exit Sub
            End If

        Else
            ' Instruction templates: this family has no shipping-marks variant, so "SHIPPING
            ' MARKS" loads rptMasterBillInstruction, the same as an empty choice, "ALL" or an
            ' unticked box.
            Dim IDRpt As String

            If cboAttach.Text = "" And chkPrintAttachList.Checked = True Then
                IDRpt = "rptMasterBillInstruction"
            ElseIf cboAttach.Text = "ALL" And chkPrintAttachList.Checked = True Then
                IDRpt = "rptMasterBillInstruction"
            ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked = True Then
                IDRpt = "rptMasterBillDescriptionInstruction"
            ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked = True Then
                IDRpt = "rptMasterBillNotifyInstruction"

            Else
                IDRpt = "rptMasterBillInstruction"

            End If

            strReportFile = Application.StartupPath & "\" & IDRpt & ".rpt"
            If Not System.IO.File.Exists(strReportFile) Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & strReportFile)
                Exit Sub
            End If
            rptDocument.Load(strReportFile)

        End If

        Dim strNumber() As String = New String() {"NIL", "ONE(1)", "TWO(2)", "THREE(3)", "FOUR(4)", "FIVE(5)", "SIX(6)", "SEVEN(7)", "EIGHT(8)", "NINE(9)", "TEN(10)"}
        ' load cong ty 
        Dim txtcongty As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtdiachia As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtcongtya As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtdiachi As CrystalDecisions.CrystalReports.Engine.TextObject
        ' The company name and address each go to two objects, a plain one and one whose name ends
        ' in "a"; every template the branches above can load is expected to hold all four names.
        txtcongty = rptDocument.ReportDefinition.ReportObjects("txttencongty")
        txtdiachi = rptDocument.ReportDefinition.ReportObjects("txtdiachi")
        txtcongtya = rptDocument.ReportDefinition.ReportObjects("txttencongtya")
        txtdiachia = rptDocument.ReportDefinition.ReportObjects("txtdiachia")

        Dim ds, ds1 As New DataSet
        Dim strSQL As String
        ' The first row of [option] whose optionname is 'NAME' supplies optionvalue; with no such
        ' row both name objects are blanked. The address lookup below works the same way with
        ' 'address'.
        strSQL = "select * from [option] where optionname='NAME'"
        ds = Module_CSCL.ReadDataSet(strSQL)
        If ds.Tables(0).Rows.Count > 0 Then
            txtcongty.Text = ds.Tables(0).Rows(0).Item("optionvalue").ToString
            txtcongtya.Text = ds.Tables(0).Rows(0).Item("optionvalue").ToString
        Else
            txtcongty.Text = ""
            txtcongtya.Text = ""
        End If

        strSQL = "select * from [option] where optionname='address'"
        ds1 = Module_CSCL.ReadDataSet(strSQL)
        If ds1.Tables(0).Rows.Count > 0 Then
            txtdiachi.Text = ds1.Tables(0).Rows(0).Item("optionvalue").ToString
            txtdiachia.Text = ds1.Tables(0).Rows(0).Item("optionvalue").ToString

        Else
            txtdiachi.Text = ""
            txtdiachia.Text = ""
        End If

        ' The six queries all use gBillOfLadingHouseRpt and must finish before the fields below
        ' are read. Each catches its own error with a message. If the header or detail query fails
        ' on the first run, its table field stays Nothing and the first read of it sends control
        ' to L0.
        QueryCustomerInfo()
        QueryBillOfLading_House()
        QueryDetailBillOfLading_House()
        QueryCargoMarks()
        QueryCargoRemarks()
        QueryCargoDescription()
        'Bill No
        Dim BillNo As CrystalDecisions.CrystalReports.Engine.TextObject
        ' Data mode keeps gBillHouseNoRpt here. Other modes replace it with the first header row's
        ' bookingno below and relabel text22 as a booking number.
        BillNo = rptDocument.ReportDefinition.ReportObjects("BillNo")
        BillNo.Text = gBillHouseNoRpt

        If UCase(RptName) <> "DATA" Then
            If BLType = "RICH SHIPPING" Then
            Else
            End If
        End If

        If RptName <> "Data" Then

            ' Needs at least one header row; with none, Rows(0) raises an error and control goes
            ' to L0.
            BillNo.Text = oTableBillOfLading_House.Rows(0).Item("bookingno").ToString
            Dim txt3 As CrystalDecisions.CrystalReports.Engine.TextObject
            txt3 = rptDocument.ReportDefinition.ReportObjects("text22")
            txt3.Text = "B/K No. "

            If UCase(BLType) = "RICH SHIPPING" Then

            End If

            Dim txtBillType As CrystalDecisions.CrystalReports.Engine.TextObject
            txtBillType = rptDocument.ReportDefinition.ReportObjects("txtBillType")
            ' The BLType string itself is printed, so the Load handler's call shows "SHIPPING
            ' INSTRUCTION".
            txtBillType.Text = BLType
        End If

        'Shipper 
        If oTableCustomerInfo.Rows.Count > 0 Then
            Dim i As Integer = 0
            Dim k As Integer = 0

            Dim txtShipper As CrystalDecisions.CrystalReports.Engine.TextObject
            txtShipper = rptDocument.ReportDefinition.ReportObjects("Shipper_1")
            ' Each carriage-return line loses its line feed and is padded with spaces, so the text
            ' holds no line breaks and the spaces take the place of the removed breaks. j runs
            ' from the line's length to Width \ 10, adding Width \ 10 - length + 1 spaces. For a
            ' width of 3000 and the line "ABC", that is 298 spaces, 301 characters in all. The
            ' length is taken before the line feed is dropped, so with CR LF text every line after
            ' the first gets one space fewer.
            Dim strcontract() As String = Split(oTableCustomerInfo.Rows(0).Item("Shipper").ToString, vbCr)
            For i = 0 To strcontract.Length - 1
                xShip += strcontract(i).Replace(vbLf, "")
                For j As Integer = strcontract(i).Length To (txtShipper.Width \ 10)
                    xShip += " "
                Next
            Next
            txtShipper.Text = xShip

            'Consignee
            Dim txtConsignee As CrystalDecisions.CrystalReports.Engine.TextObject
            ' Consignee and notify party use the same padding, each measured against its own
            ' object's width.
            txtConsignee = rptDocument.ReportDefinition.ReportObjects("Consignee_1")
            Dim strconsignee() As String = Split(oTableCustomerInfo.Rows(0).Item("Consignee").ToString, vbCr)
            For i = 0 To strconsignee.Length - 1
                xcon += strconsignee(i).Replace(vbLf, "")
                For j As Integer = strconsignee(i).Length To (txtConsignee.Width \ 10)
                    xcon += " "
                Next
            Next
            txtConsignee.Text = xcon
            'Notify
            Dim txtnotifyParty As CrystalDecisions.CrystalReports.Engine.TextObject
            txtnotifyParty = rptDocument.ReportDefinition.ReportObjects("Notify_1")
            Dim strnotify() As String = Split(oTableCustomerInfo.Rows(0).Item("Notify").ToString, vbCr)
            For i = 0 To strnotify.Length - 1
                xnot += strnotify(i).Replace(vbLf, "")
                For j As Integer = strnotify(i).Length To (txtnotifyParty.Width \ 10)
                    xnot += " "
                Next
            Next
            txtnotifyParty.Text = xnot
        End If
        'Description 
        rptDocument.ReportDefinition.ReportObjects("ShippingMarks").ObjectFormat.EnableSuppress = False
        ' The attach-list objects and their titles are blanked first, so their design text does
        ' not print unless an attach branch below writes them back.
        Dim txtAttachList As CrystalDecisions.CrystalReports.Engine.TextObject
        txtAttachList = rptDocument.ReportDefinition.ReportObjects("DescAttach")
        txtAttachList.Text = ""

        ' Amount
        Dim txtAttachAmount As CrystalDecisions.CrystalReports.Engine.TextObject
        txtAttachAmount = rptDocument.ReportDefinition.ReportObjects("AmountAttach")
        txtAttachAmount.Text = ""

        ' Gross

        Dim txtAttachGross As CrystalDecisions.CrystalReports.Engine.TextObject
        txtAttachGross = rptDocument.ReportDefinition.ReportObjects("GrossAttach")
        txtAttachGross.Text = ""
        ' Measurent
        Dim txtAttachMeas As CrystalDecisions.CrystalReports.Engine.TextObject
        txtAttachMeas = rptDocument.ReportDefinition.ReportObjects("MeasAttach")
        txtAttachMeas.Text = ""

        '  Title Amount
        Dim txtTitleAmount As CrystalDecisions.CrystalReports.Engine.TextObject
        txtTitleAmount = rptDocument.ReportDefinition.ReportObjects("TitleAmount")
        txtTitleAmount.Text = ""
        '  Title Gross
        Dim txtTitleGross As CrystalDecisions.CrystalReports.Engine.TextObject
        txtTitleGross = rptDocument.ReportDefinition.ReportObjects("TitleGross")
        txtTitleGross.Text = ""
        ' Ttitle Measurement
        Dim txtTitleMeas As CrystalDecisions.CrystalReports.Engine.TextObject
        txtTitleMeas = rptDocument.ReportDefinition.ReportObjects("TitleMeas")
        txtTitleMeas.Text = ""
        ' Ttitle Description
        Dim txtTitleDesc As CrystalDecisions.CrystalReports.Engine.TextObject
        txtTitleDesc = rptDocument.ReportDefinition.ReportObjects("TitleDesc")
        txtTitleDesc.Text = ""
        ' TitleContainer
        Dim txtTitleCont As CrystalDecisions.CrystalReports.Engine.TextObject
        txtTitleCont = rptDocument.ReportDefinition.ReportObjects("TitleContainer")
        txtTitleCont.Text = ""
        ' totalContainer
        Dim txtTotalContain As CrystalDecisions.CrystalReports.Engine.TextObject
        txtTotalContain = rptDocument.ReportDefinition.ReportObjects("TotalContainerNo")
        txtTotalContain.Text = ""
        Dim strSeparateAttachMarks() As String
        Dim txtAttachNotify1_As, txtAttachNotify11_ As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim DAAttachNotify1_, DAAttachNotify2_ As New DataTable
        ' Each call reads the notify party referenced by the named column of the bill. A row in
        ' either table is enough to enter the attach-list block later, even without container
        ' overflow or the checkbox.
        QueryNotify(DAAttachNotify1_, "Notify2_ID")
        QueryNotify(DAAttachNotify2_, "Notify3_ID")
        Dim txtAttachNotify2_, txtAttachNotify3_, txtAttachNotify4_, txtAttachNotify5_ As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txt As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtAttachNotify11 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtAttachNotify12 As CrystalDecisions.CrystalReports.Engine.TextObject
        ' Description
        Dim txtDesc As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim strDescription As String = ""
        ' The first description row is split on carriage returns and line feeds are removed. Each
        ' line is then padded to Description1's width as with the shipper text; here the length is
        ' measured after the line feed is gone, so every line gets the full padding. The result is
        ' written to Description1 later and is extended with marks and codes when marks exist.
        txtDesc = rptDocument.ReportDefinition.ReportObjects("Description1")
        If oTableCargoDesc.Rows.Count > 0 Then
            strDescription = oTableCargoDesc.Rows(0).Item("Description").ToString()
            strSeparate = Split(strDescription, vbCr)
            strDescription = ""
            For i As Integer = 0 To strSeparate.Length - 1
                strSeparate(i) = strSeparate(i).Replace(vbLf, "")

            Next
            For i As Integer = 0 To strSeparate.Length - 1
                strDescription += strSeparate(i)
                For j As Integer = strSeparate(i).Length To (txtDesc.Width \ 10)
                    strDescription += " "
                Next
            Next
        End If

        ' A notShowDes value of exactly "1" drops the padded description, so Description1 and the
        ' attach description get only the marks and codes, if any.
        If oTableBillOfLading_House.Rows(0).Item("notShowDes").ToString = "1" Then
            strDescription = ""
        End If

        'Carrier
        Dim CarrierMaster As CrystalDecisions.CrystalReports.Engine.TextObject
        CarrierMaster = rptDocument.ReportDefinition.ReportObjects("txtcarrier")
        ' The carrier comes from the shippingline column that MakeQueryBillOfLading adds to the
        ' header query.
        CarrierMaster.Text = oTableBillOfLading_House.Rows(0).Item("shippingline").ToString

        Dim agentname As CrystalDecisions.CrystalReports.Engine.TextObject
        agentname = rptDocument.ReportDefinition.ReportObjects("agencyname")
        Dim payer As String = ""
        ' The payer text is padded line by line to the agencyname object's width and shown in that
        ' object.
        Dim strpayer() As String = Split(oTableBillOfLading_House.Rows(0).Item("payer").ToString, vbCr)
        For i As Integer = 0 To strpayer.Length - 1
            payer += strpayer(i).Replace(vbLf, "")
            For j As Integer = strpayer(i).Length To (agentname.Width \ 10)
                payer += " "
            Next
        Next
        agentname.Text = payer
        If oTableBillOfLading_House.Rows.Count > 0 Then
            ' The note is padded to Description1's width rather than the note object's, and its
            ' line feeds are not removed. The result reaches txtnote only when cargo marks exist.
            strSeparate = Split(oTableBillOfLading_House.Rows(0).Item("Note").ToString, vbCr)
            For i As Integer = 0 To strSeparate.Length - 1
                xnot1 += strSeparate(i)
                For j As Integer = strSeparate(i).Length To (txtDesc.Width \ 10)
                    xnot1 += " "
                Next
            Next

            ' xtemp collects extra description lines: the first container row's HS code and the
            ' bill's SCAC code, each starting on a new line. It is added to the description only
            ' in the marks branch below, so without marks neither code prints.
            If oTableDetailBillOfLading_House.Rows.Count > 0 Then
                If oTableDetailBillOfLading_House.Rows(0).Item("HS_CODE").ToString <> "" Then
                    xtemp += vbCrLf
                    xtemp += " - HS CODE : " & oTableDetailBillOfLading_House.Rows(0).Item("HS_CODE").ToString
                End If

            End If

            If oTableBillOfLading_House.Rows(0).Item("SCAC_Code").ToString <> "" Then
                xtemp += vbCrLf
                xtemp += " - SCAC : " & oTableBillOfLading_House.Rows(0).Item("SCAC_Code").ToString
            End If

            ' Freight charges are hidden unless chkviewfreight is ticked.
            rptDocument.ReportDefinition.ReportObjects("PreightCharges1").ObjectFormat.EnableSuppress = True
            If chkviewfreight.Checked = True Then
                rptDocument.ReportDefinition.ReportObjects("PreightCharges1").ObjectFormat.EnableSuppress = False

            End If

        End If

        If Not strDescription.Trim = "" Then
        End If
        If oTableDetailBillOfLading_House.Rows.Count > 0 Then
            Dim i As Integer
            ' The template has 13 container slots, ContainerNo1 to ContainerNo13, with matching
            ' SealNo, Amount, Kind, Gross, UnitGross and Meas objects. iCheckTotalContain is the
            ' number of slots filled and iTemp the overflow. For example, 15 rows fill 13 slots
            ' with iTemp 2, while 5 rows fill 5 slots with iTemp -8. A positive iTemp is one way
            ' into the attach list.
            Dim iCountContainer As Integer = 13
            Dim iCheckTotalContain As Integer = IIf(oTableDetailBillOfLading_House.Rows.Count > iCountContainer, iCountContainer, oTableDetailBillOfLading_House.Rows.Count)
            Dim iTemp As Integer = (oTableDetailBillOfLading_House.Rows.Count - iCountContainer)
            For i = 0 To iCheckTotalContain - 1
                xContain = rptDocument.ReportDefinition.ReportObjects("ContainerNo" & (i + 1))
                ' A blank container number leaves the slot empty; otherwise the number is followed
                ' by " / ", and the seal goes to its own SealNo slot.
                xContain.Text = IIf(oTableDetailBillOfLading_House.Rows(i).Item("Container_No").ToString.Trim <> "", oTableDetailBillOfLading_House.Rows(i).Item("Container_No").ToString.Trim & " / ", "")
                xSealNo = rptDocument.ReportDefinition.ReportObjects("SealNo" & (i + 1))
                xSealNo.Text = oTableDetailBillOfLading_House.Rows(i).Item("SealNo").ToString.Trim

            Next
            ' ContainNo is the first unused slot, used below to place the shipping marks just
            ' under the listed containers. With 5 rows it is ContainerNo6; with 13 or more rows it
            ' is Nothing and the marks keep their design position.
            If iCheckTotalContain < iCountContainer Then

                ContainNo = rptDocument.ReportDefinition.ReportObjects("ContainerNo" & (iCheckTotalContain + 1))
            Else
                ContainNo = Nothing
            End If
            txtDesc.Text = strDescription
            For i = 0 To iCheckTotalContain - 1
                xAmount = rptDocument.ReportDefinition.ReportObjects("Amount" & (i + 1))
                xAmount.Text = oTableDetailBillOfLading_House.Rows(i).Item("Amount").ToString

                xKind = rptDocument.ReportDefinition.ReportObjects("Kind" & (i + 1))
                xKind.Text = oTableDetailBillOfLading_House.Rows(i).Item("Kind").ToString
                'weight
                If Not oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString.Trim = "" Then

                    xWeight = rptDocument.ReportDefinition.ReportObjects("Gross" & (i + 1))
                    ' A blank Gross leaves the slot's design text. Otherwise the value is parsed
                    ' with CDbl and shown with two decimals by FormatNumber, both following the
                    ' current regional settings. Text that does not parse sends control to L0.
                    xWeight.Text = FormatNumber(CDbl(oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString), 2)
                End If
                UnitWeight = rptDocument.ReportDefinition.ReportObjects("UnitGross" & (i + 1))
                UnitWeight.Text = oTableDetailBillOfLading_House.Rows(i).Item("Unit_Gross").ToString
                'meas
                xMeas = rptDocument.ReportDefinition.ReportObjects("Meas" & (i + 1))
                ' The CBM suffix is added even when the measurement is blank, giving " CBM".
                xMeas.Text = oTableDetailBillOfLading_House.Rows(i).Item("CTN_CARGO_MEASUREMENT").ToString & " CBM"

            Next

            ' Totals cover every container row, including rows past the 13 shown slots. Each gross
            ' and measurement is rounded to 2 decimals before it is added, so 10.004 + 10.004
            ' totals 20.00, not the 20.01 that rounding the raw sum would give. A blank Amount,
            ' Gross or measurement is skipped, as in the display loop.
            For j As Integer = 0 To oTableDetailBillOfLading_House.Rows.Count - 1
                ' Amount must convert with CInt; text that cannot be converted sends control to
                ' L0.
                If Not oTableDetailBillOfLading_House.Rows(j).Item("Amount").ToString.Trim = "" Then sttLang += CInt(oTableDetailBillOfLading_House.Rows(j).Item("Amount").ToString)
                If Not oTableDetailBillOfLading_House.Rows(j).Item("Gross").ToString.Trim = "" Then bWeight += CDbl(FormatNumber(CDbl(oTableDetailBillOfLading_House.Rows(j).Item("Gross").ToString), 2))
                If Not oTableDetailBillOfLading_House.Rows(j).Item("CTN_CARGO_MEASUREMENT").ToString.Trim = "" Then bMeas += CDbl(FormatNumber(CDbl(oTableDetailBillOfLading_House.Rows(j).Item("CTN_CARGO_MEASUREMENT").ToString), 2))
            Next
            If chkViewTotal.Checked = True Then
                rptDocument.ReportDefinition.ReportObjects("totalP").ObjectFormat.EnableSuppress = False
                rptDocument.ReportDefinition.ReportObjects("totalG").ObjectFormat.EnableSuppress = False
                rptDocument.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = False
                Dim txtToTalPackage As CrystalDecisions.CrystalReports.Engine.TextObject
                txtToTalPackage = rptDocument.ReportDefinition.ReportObjects("totalP")
                ' The package and weight units come from the last shown slot's Kind and UnitGross
                ' text, not from every row. With kinds CTNS, CTNS and PLTS and amounts 10, 20 and
                ' 5, totalP reads "35 PLTS".
                txtToTalPackage.Text = sttLang & " " & xKind.Text
                Dim txtToTalGross As CrystalDecisions.CrystalReports.Engine.TextObject
                txtToTalGross = rptDocument.ReportDefinition.ReportObjects("totalG")
                txtToTalGross.Text = FormatNumber(bWeight, 2) & " " & UnitWeight.Text
                Dim txtTotalMeast As CrystalDecisions.CrystalReports.Engine.TextObject
                txtTotalMeast = rptDocument.ReportDefinition.ReportObjects("totalC")
                txtTotalMeast.Text = FormatNumber(bMeas, 2) & " CBM"
            Else
                rptDocument.ReportDefinition.ReportObjects("totalP").ObjectFormat.EnableSuppress = True
                rptDocument.ReportDefinition.ReportObjects("totalG").ObjectFormat.EnableSuppress = True
                rptDocument.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = True
            End If

            If UCase(RptName) <> "DATA" Then

                If chkviewnote.Checked = True Then
                Else
                End If

            End If

            If oTableCargoMarks.Rows.Count > 0 Then

                ' The marks object is moved to sit 100 units under the first unused container
                ' slot. With that slot at Top 4000 and Height 200, the marks go to Top 4300.
                txtMark = rptDocument.ReportDefinition.ReportObjects("ShippingMarks")
                If Not IsNothing(ContainNo) Then
                    txtMark.Top = ContainNo.Top + ContainNo.Height + 100
                End If
                strSeparateAttachMarks = Split(oTableCargoMarks.Rows(0).Item("Marks").ToString, vbCr)
                xMark = ""
                For i = 0 To strSeparateAttachMarks.Length - 1
                    xMark += strSeparateAttachMarks(i).Replace(vbLf, "")
                    ' Unlike the shipper padding, every marks line gets Width \ 10 + 1 spaces
                    ' whatever its length; a width of 2000 adds 201 spaces after each line.
                    For j As Integer = 0 To (txtMark.Width \ 10)
                        xMark += " "
                    Next
                Next

                txtMark.Text = " " & xMark


                ' The marks are appended to the description after a fixed run of spaces, followed
                ' by the HS and SCAC lines, and the combined text replaces Description1. This is
                ' how the marks reach the page, because the ShippingMarks object is suppressed
                ' again just before display.
                strDescription += "                                         " + xMark + "    "

                strDescription += xtemp

                txtDesc.Text = strDescription
                Dim txtnote As CrystalDecisions.CrystalReports.Engine.TextObject
                txtnote = rptDocument.ReportDefinition.ReportObjects("txtnote")
                ' txtnote is written only here, so a bill without cargo marks leaves txtnote as
                ' the template has it.
                txtnote.Text = xnot1
            End If

            If oTableCargoReMarks.Rows.Count > 0 Then
                txtReMarks = rptDocument.ReportDefinition.ReportObjects("txtReMarks")

                ' Remarks use the same fixed padding as the marks, against txtReMarks' width, and
                ' get one leading space.
                Dim strRemarks() As String = Split(oTableCargoReMarks.Rows(0).Item("CARGO_REMARKS").ToString, vbCr)
                Dim xCargoRemarks As String = ""
                For i = 0 To strRemarks.Length - 1
                    xCargoRemarks += strRemarks(i).Replace(vbLf, "")

                    For j As Integer = 0 To (txtReMarks.Width \ 10)
                        xCargoRemarks += " "
                    Next
                Next
                txtReMarks.Text = " " & xCargoRemarks
            End If

            Dim EXT As CrystalDecisions.CrystalReports.Engine.TextObject
            EXT = rptDocument.ReportDefinition.ReportObjects("CY_CFS")
            EXT.Text = oTableBillOfLading_House.Rows(0).Item("BL_CY_CFS_ITEM").ToString
            Dim AttachContainer As CrystalDecisions.CrystalReports.Engine.TextObject
            AttachContainer = rptDocument.ReportDefinition.ReportObjects("AttachContainer")

            ' The attach list is entered when there are more than 13 containers or when the
            ' checkbox is ticked, or when the bill has a second or third notify party.
            If iTemp > 0 Or chkPrintAttachList.Checked = True Or DAAttachNotify1_.Rows.Count > 0 Or DAAttachNotify2_.Rows.Count > 0 Then
                ' The ALL choice moves the listing to the attach list. It fills the second and
                ' third notify parties, labels ContainerNo1, fills the attach titles and four
                ' parallel container columns for every row, then blanks the front-page slots,
                ' description and marks. The totals already written are left as they are. With the
                ' box unticked none of the branches here run, so with more than 13 containers only
                ' the first 13 are listed while the totals still count every row.
                If cboAttach.Text = "ALL" And chkPrintAttachList.Checked = True Then
                    For i = 1 To 5
                        ' All five objects of each notify group are cleared; afterwards only the
                        ' first object of each group receives the party's text.
                        txtAttachNotify11 = rptDocument.ReportDefinition.ReportObjects("AttachNotify2_" & i)
                        txtAttachNotify11.Text = ""
                        txtAttachNotify12 = rptDocument.ReportDefinition.ReportObjects("AttachNotify3_" & i)
                        txtAttachNotify12.Text = ""
                    Next
                    Dim TitleNotify2, TitleNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
                    TitleNotify2 = rptDocument.ReportDefinition.ReportObjects("TitleNotify2")
                    TitleNotify2.Text = ""
                    TitleNotify3 = rptDocument.ReportDefinition.ReportObjects("TitleNotify3")
                    TitleNotify3.Text = ""
                    If DAAttachNotify1_.Rows.Count > 0 Then
                        TitleNotify2.Text = "Notify 2"
                        txtAttachNotify11 = rptDocument.ReportDefinition.ReportObjects("AttachNotify2_" & 1)
                        For i = 1 To 5
                            ' Notify_1 to Notify_5 are joined with two spaces after each, the
                            ' remarks follow, and every asterisk is removed. Columns "A" and "B"
                            ' with three empty ones and remarks "R*" give "A", two spaces, "B",
                            ' eight spaces and "R".
                            txtAttachNotify11.Text += DAAttachNotify1_.Rows(0)("Notify_" & i).ToString & "  "
                        Next
                        txtAttachNotify11.Text += DAAttachNotify1_.Rows(0)("NotifyRemarks").ToString
                        txtAttachNotify11.Text = Replace(txtAttachNotify11.Text, "*", "")
                    End If

                    If DAAttachNotify2_.Rows.Count > 0 Then
                        TitleNotify3.Text = "Notify 3"
                        txtAttachNotify12 = rptDocument.ReportDefinition.ReportObjects("AttachNotify3_" & 1)
                        For i = 1 To 5
                            txtAttachNotify12.Text += DAAttachNotify2_.Rows(0)("Notify_" & i).ToString & "  "
                        Next
                        txtAttachNotify12.Text += DAAttachNotify2_.Rows(0)("NotifyRemarks").ToString
                        txtAttachNotify12.Text = Replace(txtAttachNotify12.Text, "*", "")
                    End If

                    ' The message box appears while the report is still being built, before it is
                    ' shown.
                    MsgBox("This bill has Attach Container")

                    xContain = rptDocument.ReportDefinition.ReportObjects("ContainerNo1")
                    xContain.Text = "Attach List"
                    txt = rptDocument.ReportDefinition.ReportObjects("BL_NO1")
                    ' BL_NO1 is set again near the end by the same BLType rule, and that later
                    ' value is the one printed.
                    If UCase(BLType) = "INSTRUCTION" Then
                        txt.Text = ""
                    Else
                        txt.Text = gBillHouseNoRpt
                    End If

                    ContainerAttach_KindContain = ""
                    ContainerAttach_MeasureContain = ""
                    ContainerAttach_AmountContain = ""
                    ContainerAttach_WeightContain = ""
                    txtAttachList.Text = strDescription
                    txtTitleAmount.Text = "Amount "
                    txtTitleGross.Text = "Gross "
                    txtTitleMeas.Text = "Measurement "
                    txtTitleDesc.Text = "Description Of Goods "
                    txtTitleCont.Text = "Marks & ContainerNo / Seal "
                    txtTotalContain.Text = "ToTal : " & oTableDetailBillOfLading_House.Rows.Count & " Containers"
                    ' Each container row adds one entry to four parallel strings. These are the
                    ' numbered container, size type and seal; amount and kind; gross and unit; and
                    ' measurement with CBM. Every entry ends in a fixed run of spaces in place of
                    ' a line break; the first row starts with "1)" then its container number, " /
                    ' ", size type, " / " and seal. Gross is printed as stored, not reformatted as
                    ' in the slots.
                    For i = 0 To oTableDetailBillOfLading_House.Rows.Count - 1
                        ContainerAttach_KindContain += "" & (i + 1) & ")" & oTableDetailBillOfLading_House.Rows(i).Item("Container_No").ToString.Trim & " / " & oTableDetailBillOfLading_House.Rows(i).Item("CTN_SIZE_TYPE").ToString.Trim

                        ContainerAttach_KindContain += " / " & oTableDetailBillOfLading_House.Rows(i).Item("SealNo").ToString.Trim & "                             "

                        ContainerAttach_AmountContain += oTableDetailBillOfLading_House.Rows(i).Item("Amount").ToString.Trim

                        ContainerAttach_AmountContain += " " + oTableDetailBillOfLading_House.Rows(i).Item("Kind").ToString.Trim & "                           "

                        ContainerAttach_WeightContain += oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString
                        ContainerAttach_WeightContain += " " & oTableDetailBillOfLading_House.Rows(i).Item("Unit_Gross").ToString & "                            "

                        ContainerAttach_MeasureContain += oTableDetailBillOfLading_House.Rows(i).Item("CTN_CARGO_MEASUREMENT").ToString & " CBM                                "
                    Next
                    AttachContainer.Text = ContainerAttach_KindContain
                    txtAttachAmount.Text = ContainerAttach_AmountContain
                    txtAttachGross.Text = ContainerAttach_WeightContain
                    txtAttachMeas.Text = ContainerAttach_MeasureContain

                    ' Content

                    If oTableCargoMarks.Rows.Count > 0 Then
                        strSeparateAttachMarks = Split(oTableCargoMarks.Rows(0).Item("Marks").ToString, vbCr)
                        strcontent = " "
                        For i = 0 To strSeparateAttachMarks.Length - 1
                            strcontent += strSeparateAttachMarks(i)
                            For j As Integer = 0 To (AttachContainer.Width \ 10)
                                strcontent += " "
                            Next
                        Next
                    End If

                    ' Front-page slots are emptied only up to the number that was filled. A Gross
                    ' slot is cleared only when its row has a value, the same condition under
                    ' which it was written.
                    For i = 0 To iCheckTotalContain - 1
                        xAmount = rptDocument.ReportDefinition.ReportObjects("Amount" & (i + 1))
                        xAmount.Text = ""
                        xKind = rptDocument.ReportDefinition.ReportObjects("Kind" & (i + 1))
                        xKind.Text = ""
                        'weight
                        If Not oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString.Trim = "" Then

                            xWeight = rptDocument.ReportDefinition.ReportObjects("Gross" & (i + 1))
                            xWeight.Text = ""
                        End If
                        UnitWeight = rptDocument.ReportDefinition.ReportObjects("UnitGross" & (i + 1))
                        UnitWeight.Text = ""
                        'meas
                        xMeas = rptDocument.ReportDefinition.ReportObjects("Meas" & (i + 1))
                        xMeas.Text = ""
                    Next
                    ' total contain re-ashign
                    For i = 0 To iCheckTotalContain - 1
                        xContain = rptDocument.ReportDefinition.ReportObjects("ContainerNo" & (i + 1))
                        xContain.Text = ""
                        xSealNo = rptDocument.ReportDefinition.ReportObjects("SealNo" & (i + 1))
                        xSealNo.Text = ""

                    Next
                    ' The loop above blanked every shown slot, including the "Attach List" written
                    ' into ContainerNo1 earlier, so the label is written into ContainerNo1 again.
                    xContain = rptDocument.ReportDefinition.ReportObjects("ContainerNo1")
                    xContain.Text = "Attach list"
                    txtDesc.Text = ""

                    txtMark = rptDocument.ReportDefinition.ReportObjects("ShippingMarks")
                    txtMark.Text = ""
                Else
                    'marks
                    If cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked = True Then
                        ' Marks only: the marks text, with fixed padding, is appended to
                        ' AttachContainer's existing text, and the front marks object reads "
                        ' Attach list". Without cargo marks, only BL_NO1 changes here.
                        txt = rptDocument.ReportDefinition.ReportObjects("BL_NO1")
                        txt.Text = gBillHouseNoRpt
                        If oTableCargoMarks.Rows.Count > 0 Then
                            strSeparateAttachMarks = Split(oTableCargoMarks.Rows(0).Item("Marks").ToString, vbCr)
                            xReMarks = " "
                            For i = 0 To strSeparateAttachMarks.Length - 1
                                xReMarks += strSeparateAttachMarks(i)
                                For j As Integer = 0 To (AttachContainer.Width \ 10)
                                    xReMarks += " "
                                Next
                            Next
                            AttachContainer.Text += " " & xReMarks
                            txtMark.Text = " Attach list"
                        End If
                    ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked = True Then
                        ' Description only: the full description, including any marks and codes
                        ' added above, goes to the attach list, and Description1 shows "  Attach
                        ' list".
                        txt = rptDocument.ReportDefinition.ReportObjects("BL_NO1")
                        txt.Text = gBillHouseNoRpt

                        txtAttachList.Text = strDescription
                        txtDesc.Text = "  Attach list"
                    ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked = True Then
                        ' Notify only: the same notify filling as in the ALL branch, with no
                        ' container or description changes.
                        txt = rptDocument.ReportDefinition.ReportObjects("BL_NO1")
                        txt.Text = gBillHouseNoRpt
                        For i = 1 To 5
                            txtAttachNotify11 = rptDocument.ReportDefinition.ReportObjects("AttachNotify2_" & i)
                            txtAttachNotify11.Text = ""
                            txtAttachNotify12 = rptDocument.ReportDefinition.ReportObjects("AttachNotify3_" & i)
                            txtAttachNotify12.Text = ""
                        Next
                        Dim TitleNotify2, TitleNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
                        TitleNotify2 = rptDocument.ReportDefinition.ReportObjects("TitleNotify2")
                        TitleNotify2.Text = ""
                        TitleNotify3 = rptDocument.ReportDefinition.ReportObjects("TitleNotify3")
                        TitleNotify3.Text = ""
                        If DAAttachNotify1_.Rows.Count > 0 Then
                            TitleNotify2.Text = "Notify 2"
                            txtAttachNotify11 = rptDocument.ReportDefinition.ReportObjects("AttachNotify2_" & 1)
                            For i = 1 To 5
                                txtAttachNotify11.Text += DAAttachNotify1_.Rows(0)("Notify_" & i).ToString & "  "

                            Next
                            txtAttachNotify11.Text += DAAttachNotify1_.Rows(0)("NotifyRemarks").ToString
                            txtAttachNotify11.Text = Replace(txtAttachNotify11.Text, "*", "")
                        End If

                        If DAAttachNotify2_.Rows.Count > 0 Then
                            TitleNotify3.Text = "Notify 3"
                            txtAttachNotify12 = rptDocument.ReportDefinition.ReportObjects("AttachNotify3_" & 1)
                            For i = 1 To 5
                                txtAttachNotify12.Text += DAAttachNotify2_.Rows(0)("Notify_" & i).ToString & "  "
                            Next
                            txtAttachNotify12.Text += DAAttachNotify2_.Rows(0)("NotifyRemarks").ToString
                            txtAttachNotify12.Text = Replace(txtAttachNotify12.Text, "*", "")
                        End If
                    End If
                End If

            Else
            End If
        End If

        ' Header fields come from the first bill row.
        If oTableBillOfLading_House.Rows.Count > 0 Then
            Dim i As Integer
            Dim txtToTalContainer As CrystalDecisions.CrystalReports.Engine.TextObject
            txtToTalContainer = rptDocument.ReportDefinition.ReportObjects("TotalContainer")
            txtToTalContainer.Text = oTableBillOfLading_House.Rows(0).Item("ToTalContainer").ToString

            Dim PreightCharge As CrystalDecisions.CrystalReports.Engine.TextObject
            PreightCharge = rptDocument.ReportDefinition.ReportObjects("PreightCharges1")
            ' Freight charges are padded line by line to their object's width; line feeds are
            ' kept.
            Dim strpreightcharge As String = oTableBillOfLading_House.Rows(0).Item("PreightCharges").ToString
            Dim strcont() As String = Split(strpreightcharge, vbCr)
            strpreightcharge = ""
            For i = 0 To strcont.Length - 1
                strpreightcharge += strcont(i)
                For j As Integer = strcont(i).Length To (PreightCharge.Width \ 10)
                    strpreightcharge += " "
                Next
            Next
            PreightCharge.Text = strpreightcharge

            Dim Pre_Vessel As CrystalDecisions.CrystalReports.Engine.TextObject
            Pre_Vessel = rptDocument.ReportDefinition.ReportObjects("Pre_Vessel")
            Pre_Vessel.Text = oTableBillOfLading_House.Rows(0).Item("Pre_Vessel").ToString

            Dim Pre_VoyNo As CrystalDecisions.CrystalReports.Engine.TextObject
            Pre_VoyNo = rptDocument.ReportDefinition.ReportObjects("Pre_VoyNo")
            Pre_VoyNo.Text = oTableBillOfLading_House.Rows(0).Item("Pre_VoyNo").ToString

            Dim PlaceOfReceipt As CrystalDecisions.CrystalReports.Engine.TextObject
            PlaceOfReceipt = rptDocument.ReportDefinition.ReportObjects("PlaceOfReceipt")
            PlaceOfReceipt.Text = oTableBillOfLading_House.Rows(0).Item("Place_Of_Receipt_Name").ToString

            Dim DesOfShipp As CrystalDecisions.CrystalReports.Engine.TextObject
            DesOfShipp = rptDocument.ReportDefinition.ReportObjects("DescriptionShipper")
            DesOfShipp.Text = oTableBillOfLading_House.Rows(0).Item("DESCRIPTIONFORSHIPPER").ToString

            Dim PortOfLoading As CrystalDecisions.CrystalReports.Engine.TextObject
            PortOfLoading = rptDocument.ReportDefinition.ReportObjects("PortOfLoading")
            PortOfLoading.Text = oTableBillOfLading_House.Rows(0).Item("Port_Of_Loading_Name").ToString

            Dim PlaceOfDischarge As CrystalDecisions.CrystalReports.Engine.TextObject
            PlaceOfDischarge = rptDocument.ReportDefinition.ReportObjects("PortOfDischarge")
            PlaceOfDischarge.Text = oTableBillOfLading_House.Rows(0).Item("Port_Of_Discharge_Name").ToString

            Dim Placeofdelivery As CrystalDecisions.CrystalReports.Engine.TextObject
            Placeofdelivery = rptDocument.ReportDefinition.ReportObjects("PlaceOfDelivery")
            Placeofdelivery.Text = oTableBillOfLading_House.Rows(0).Item("Place_Of_Delivery_Name").ToString

            Dim Placeofdestination As CrystalDecisions.CrystalReports.Engine.TextObject
            Placeofdestination = rptDocument.ReportDefinition.ReportObjects("FinalDestination")
            Placeofdestination.Text = oTableBillOfLading_House.Rows(0).Item("PLACE_OF_DESTINATION_NAME").ToString

            Dim RevenueTons As CrystalDecisions.CrystalReports.Engine.TextObject
            RevenueTons = rptDocument.ReportDefinition.ReportObjects("RevenueTons")
            ' Revenue tons use the same padding, measured against the RevenueTons object.
            Dim strcontract1() As String = Split(oTableBillOfLading_House.Rows(0).Item("REVENUETON").ToString(), vbCr)
            Dim strtemp As String = ""
            For i = 0 To strcontract1.Length - 1
                strtemp += strcontract1(i)
                For j As Integer = strcontract1(i).Length To (RevenueTons.Width \ 10)
                    strtemp += " "
                Next
            Next
            RevenueTons.Text = strtemp

            Dim Rate As CrystalDecisions.CrystalReports.Engine.TextObject
            Rate = rptDocument.ReportDefinition.ReportObjects("Rate")
            Rate.Text = oTableBillOfLading_House.Rows(0).Item("EXCHANGE_RATE").ToString
            ' The match ignores case, but the stored case is printed, so "collect" gives "FREIGHT
            ' collect" in Collect. Any other value fills neither object, and chkViewPC later
            ' decides whether both show.
            If UCase(oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString) = "COLLECT" Then
                Dim Collect As CrystalDecisions.CrystalReports.Engine.TextObject
                Collect = rptDocument.ReportDefinition.ReportObjects("Collect")
                Collect.Text = "FREIGHT " + oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString
            ElseIf UCase(oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString) = "PREPAID" Then
                Dim Prepaid As CrystalDecisions.CrystalReports.Engine.TextObject
                Prepaid = rptDocument.ReportDefinition.ReportObjects("Prepaid")
                Prepaid.Text = "FREIGHT " + oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString
            End If

            Dim PrepaidAt As CrystalDecisions.CrystalReports.Engine.TextObject
            PrepaidAt = rptDocument.ReportDefinition.ReportObjects("PrepaidAt")
            PrepaidAt.Text = TSName(oTableBillOfLading_House.Rows(0).Item("PREPAIDAT").ToString)

            Dim PayableAt As CrystalDecisions.CrystalReports.Engine.TextObject
            PayableAt = rptDocument.ReportDefinition.ReportObjects("PayableAt")
            PayableAt.Text = TSName(oTableBillOfLading_House.Rows(0).Item("Payable_At").ToString)

            Dim PlaceOfIssue As CrystalDecisions.CrystalReports.Engine.TextObject
            PlaceOfIssue = rptDocument.ReportDefinition.ReportObjects("PlaceOfIssue")
            PlaceOfIssue.Text = oTableBillOfLading_House.Rows(0).Item("PLACE_OF_BL_ISSUE_NAME").ToString

            Dim DateOfIssue As CrystalDecisions.CrystalReports.Engine.TextObject
            DateOfIssue = rptDocument.ReportDefinition.ReportObjects("DateOfIssue")
            ' Blank dates give empty text. Other dates are formatted by VB6.Format as full month
            ' name, two-digit day, a comma and four-digit year, with no space after the comma.
            If oTableBillOfLading_House.Rows(0).Item("Date_Of_Issue").ToString = "" Then
                DateOfIssue.Text = ""
            Else
                DateOfIssue.Text = VB6.Format(oTableBillOfLading_House.Rows(0).Item("Date_Of_Issue").ToString, "MMMM dd,yyyy")
            End If

            Dim Loaddate As CrystalDecisions.CrystalReports.Engine.TextObject
            Loaddate = rptDocument.ReportDefinition.ReportObjects("LoadDate")
            If oTableBillOfLading_House.Rows(0).Item("Load_Date").ToString = "" Then
                Loaddate.Text = ""
            Else
                Loaddate.Text = VB6.Format(oTableBillOfLading_House.Rows(0).Item("Load_Date").ToString, "MMMM dd,yyyy")
            End If

            Dim TotalPrepaid_IN As CrystalDecisions.CrystalReports.Engine.TextObject
            TotalPrepaid_IN = rptDocument.ReportDefinition.ReportObjects("TotalPrepaidIn")
            TotalPrepaid_IN.Text = TSName(oTableBillOfLading_House.Rows(0).Item("TOTALPREPAID_IN").ToString)
            'no original
            Dim num As Integer = CInt(IIf(oTableBillOfLading_House.Rows(0).Item("NO_OF_ORIGINAL_BL").ToString <> "", oTableBillOfLading_House.Rows(0).Item("NO_OF_ORIGINAL_BL").ToString, -1))
            Dim lblfoot As CrystalDecisions.CrystalReports.Engine.TextObject
            lblfoot = rptDocument.ReportDefinition.ReportObjects("txtfreightprepaidat")
            ' The freight footer shows the raw prepaidat value, while PrepaidAt above shows it
            ' passed through TSName.
            lblfoot.Text = oTableBillOfLading_House.Rows(0).Item("prepaidat").ToString

            ' For bl_type "S", "W" or "O", exactly one of chkS, chkW and chkO is shown. The
            ' comparison is case-sensitive, and any other value, including blank, hides all three.
            If oTableBillOfLading_House.Rows(0).Item("bl_type").ToString = "O" Then

                rptDocument.ReportDefinition.ReportObjects("chkS").ObjectFormat.EnableSuppress = True
                rptDocument.ReportDefinition.ReportObjects("chkW").ObjectFormat.EnableSuppress = True
                rptDocument.ReportDefinition.ReportObjects("chkO").ObjectFormat.EnableSuppress = False
            ElseIf oTableBillOfLading_House.Rows(0).Item("bl_type").ToString = "W" Then

                rptDocument.ReportDefinition.ReportObjects("chkS").ObjectFormat.EnableSuppress = True
                rptDocument.ReportDefinition.ReportObjects("chkW").ObjectFormat.EnableSuppress = False
                rptDocument.ReportDefinition.ReportObjects("chkO").ObjectFormat.EnableSuppress = True
            ElseIf oTableBillOfLading_House.Rows(0).Item("bl_type").ToString = "S" Then
                rptDocument.ReportDefinition.ReportObjects("chkS").ObjectFormat.EnableSuppress = False
                rptDocument.ReportDefinition.ReportObjects("chkW").ObjectFormat.EnableSuppress = True
                rptDocument.ReportDefinition.ReportObjects("chkO").ObjectFormat.EnableSuppress = True
            Else
                rptDocument.ReportDefinition.ReportObjects("chkS").ObjectFormat.EnableSuppress = True
                rptDocument.ReportDefinition.ReportObjects("chkW").ObjectFormat.EnableSuppress = True
                rptDocument.ReportDefinition.ReportObjects("chkO").ObjectFormat.EnableSuppress = True
            End If

        End If
        ' This sets visibility of both Prepaid and Collect regardless of which one was filled
        ' above, so a ticked box shows both objects.
        If chkViewPC.Checked = True Then
            rptDocument.ReportDefinition.ReportObjects("prepaid").ObjectFormat.EnableSuppress = False
            rptDocument.ReportDefinition.ReportObjects("collect").ObjectFormat.EnableSuppress = False
        Else
            rptDocument.ReportDefinition.ReportObjects("prepaid").ObjectFormat.EnableSuppress = True
            rptDocument.ReportDefinition.ReportObjects("collect").ObjectFormat.EnableSuppress = True
        End If

        ' BL_NO1 ends up blank for the INSTRUCTION bill type and holds the house bill number for
        ' every other type, whatever the attach branches wrote.
        If UCase(BLType) = "INSTRUCTION" Then
            txt = rptDocument.ReportDefinition.ReportObjects("BL_NO1")
            txt.Text = ""
        Else
            txt = rptDocument.ReportDefinition.ReportObjects("BL_NO1")
            txt.Text = gBillHouseNoRpt
        End If

        ' With the CBM box unticked, Meas1 to Meas15 and the attach measurement column are hidden;
        ' the loop covers two more slots than the 13 filled above.
        If cmdViewCBM.Checked = False Then
            For i As Integer = 0 To 14
                rptDocument.ReportDefinition.ReportObjects("Meas" & (i + 1)).ObjectFormat.EnableSuppress = True
            Next
            rptDocument.ReportDefinition.ReportObjects("MeasAttach").ObjectFormat.EnableSuppress = True
        End If
        ' ShippingMarks, enabled near the top, is always hidden here; the marks print through the
        ' description text instead.
        rptDocument.ReportDefinition.ReportObjects("ShippingMarks").ObjectFormat.EnableSuppress = True

        ' Paper size, margins from the Option_Renamed values and portrait orientation are applied
        ' before Refresh. The document is then handed to the viewer, which keeps its reference
        ' after the local variable is set to Nothing.
        rptDocument.PrintOptions.PaperSize = PaperSize.PaperA4
        PaperMargins = rptDocument.PrintOptions.PageMargins
        With PaperMargins
            .topMargin = Option_Renamed.gTopM
            .bottomMargin = Option_Renamed.gBottomM
            .leftMargin = Option_Renamed.gLeftM
            .rightMargin = Option_Renamed.gRightM
        End With
        rptDocument.PrintOptions.ApplyPageMargins(PaperMargins)

        rptDocument.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        rptDocument.Refresh()
        Me.ReportViewer.Refresh()
        Me.ReportViewer.ReportSource = rptDocument
        Me.ReportViewer.Show()
        rptDocument = Nothing
        Exit Sub
' The error path repeats the display steps without paper size and margins, so a partly filled
' report is still shown before the error message.
L0:
        rptDocument.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        rptDocument.Refresh()
        Me.ReportViewer.Refresh()
        Me.ReportViewer.ReportSource = rptDocument
        Me.ReportViewer.Show()
        rptDocument = Nothing
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Replaces the contents of dt with the notify party that the BillOfLading_House column named
    ''' by NotifyID points to, for the current bill. An error is shown as a message and leaves dt
    ''' cleared. The connection and adapter are closed and disposed in all cases.
    ''' </summary>
    Public Sub QueryNotify(ByRef dt As DataTable, ByVal NotifyID As String)
        Dim sSQL As String
        Dim oConnectionSQL As SqlClient.SqlConnection
        Dim oCommandSQL As SqlClient.SqlCommand
        Dim daDataAdapter As SqlClient.SqlDataAdapter
        sSQL = " Select Top 1 Notify.Notify_1 ,Notify.Notify_2, Notify.Notify_3,Notify.Notify_4,Notify.Notify_5,Notify.Notify_6,Notify.Remarks as NotifyRemarks "
        ' The notify column name is bracketed with any closing bracket doubled, so "Notify2_ID"
        ' becomes [Notify2_ID]. Because the WHERE clause tests Notify.Notify_ID, a bill whose
        ' column matches no Notify row yields no row at all despite the LEFT JOIN.
        sSQL += " From (BillOfLading_house LEFT JOIN Notify On BillOfLading_House.[" & Replace(NotifyID, "]", "]]") & "]=Notify.Notify_ID) "
        sSQL += " Where BillofLading_house.Continued=1 And BLH_ID=@BLH_ID And Notify.Notify_ID <>'{00000000-0000-0000-0000-000000000000}'"
        oConnectionSQL = New SqlClient.SqlConnection(strconnDG)
        oCommandSQL = New SqlClient.SqlCommand(sSQL, oConnectionSQL)
        ' A Nothing bill id is sent as an empty string.
        oCommandSQL.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))
        daDataAdapter = New SqlClient.SqlDataAdapter(oCommandSQL)
        Try

            ' Fill opens and closes the connection itself, since it is never opened here. Emptying
            ' the table first keeps a reused table from holding an earlier bill's rows.
            If dt.Rows.Count > 0 Then dt.Rows.Clear()
            daDataAdapter.Fill(dt)
        Catch ex As Exception
            DisplayMessage(True, Err.Description)
        Finally
            oConnectionSQL.Close()
            oConnectionSQL.Dispose()
            oCommandSQL.Dispose()
            daDataAdapter.Dispose()
            oConnectionSQL = Nothing
            oCommandSQL = Nothing
            daDataAdapter = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The viewer gets the same ShowReport call with Nothing that PrintRpt makes before loading a
    ''' template.
    ''' </summary>
    Private Sub frmRptHouseBill_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ShowReport(ReportViewer, Nothing)
    End Sub

    ''' <summary>
    ''' Loading the form builds the report at once with the bill type "SHIPPING INSTRUCTION". With
    ''' RptName "Data", that value matches no data template and PrintRpt returns without showing
    ''' anything.
    ''' </summary>
    Private Sub frmRptMasterBill_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PrintRpt("SHIPPING INSTRUCTION")
    End Sub
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        'Make sql
        On Error GoTo L0
        Dim strSQL As String
        strSQL = strCustomerInfo
        strSQL += " " & "FROM BillOfLading_House  "
        strSQL += " " & " "
        strSQL += " " & " "
        strSQL += "WHERE "
        strSQL += "BillOfLading_House.BLH_ID= @BLH_ID And BillOfLading_House.Continued=1"
        Return strSQL
L0:
        MsgBox(msgErr(Me, Err.Description))
        Return strSQL
    End Function

    ''' <summary>
    ''' Joins each continued cargo row of the bill to its container and seal; the LEFT JOINs keep
    ''' cargo rows that have no container or seal, leaving those fields blank. DISTINCT drops rows
    ''' identical in every selected column. There is no ORDER BY, so the server decides the order in
    ''' which containers fill the slots.
    ''' </summary>
    Private Function MakeQueryDetailBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 14) As String
        'Make sql
        On Error GoTo L0
        Dim strSQL As String
        strSQL = strDetailBillOfLadingSelect
        strSQL += " " & "FROM ((Cargo_House LEFT JOIN Container On Cargo_House.CTN_ID=Container.CTN_ID) "
        strSQL += " " & "LEFT JOIN SEAL On Cargo_House.SEAL_ID=SEAL.SEAL_ID) "
        strSQL += "WHERE "
        strSQL += "Cargo_House.BLH_Id = @BLH_ID And Cargo_House.Continued=1 "

        Return strSQL
L0:
        MsgBox(msgErr(Me, Err.Description))
        Return strSQL
    End Function
    ''' <summary>
    ''' Joins the bill to its outbound notify, sailing schedule, vessel and clause rows with LEFT
    ''' JOINs, so the bill row returns even when those are missing. A non-empty argCriteria is
    ''' appended right after the closing parenthesis of the WHERE clause, so it must start with its
    ''' own connector such as " And"; PrintRpt passes none.
    ''' </summary>
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        'Make sql
        On Error GoTo L0
        Dim strSQL As String
        strSQL = strBillOfLadingSelect
        strSQL += " ,bookingno,agencyname,bl_type,payer,shippingline FROM ((((BillOfLading_House left join ContainerOutboundNotify on BillOfLading_House.ContainerOutboundNotifyid=ContainerOutboundNotify.ContainerOutboundNotifyid )"
        strSQL += "left join SailingSchedule on ContainerOutBoundNotify.SailingScheduleID=SailingSchedule.SailingScheduleID) "
        strSQL += " left join Vessel on Vessel.Vessel_ID=SailingSchedule.Vessel_Id) "
        strSQL += " LEFT JOIN BL_Clause On BL_Clause.BL_ClauseID=BillOfLading_house.BL_ClauseID)"
        strSQL += "WHERE (BillOfLading_House.BLH_ID = @BLH_ID) "
        strSQL += "And ("
        strSQL += "BillOfLading_House.Continued = 1 "
        strSQL += ") "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return strSQL & argCriteria
        Else
            Return strSQL
        End If

L0:
        MsgBox(msgErr(Me, Err.Description))
        Return strSQL
    End Function

    ''' <summary>
    ''' Fills oTableBillOfLading_House. A Nothing argCriteria is replaced by "" and index 1. The
    ''' table is cleared before Fill, so the reused DataSet ends with this bill's rows only. On
    ''' error the message is shown, the connection is disposed and the table keeps whatever it held
    ''' when the failure occurred.
    ''' </summary>
    Private Sub QueryBillOfLading_House(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim oConnectionSQL As New SqlConnection(strconnDG)
        Dim oCommandSQL As SqlCommand
        Dim daDataAdapter As SqlDataAdapter
        Dim strSQL As String
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryBillOfLading("", 1)
        Else
            strSQL = MakeQueryBillOfLading(argCriteria, index)
        End If
        oCommandSQL = New SqlCommand(strSQL, oConnectionSQL)
        oCommandSQL.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))
        daDataAdapter = New SqlDataAdapter(oCommandSQL)
        Me.Cursor = Cursors.WaitCursor
        oConnectionSQL.Open()
        If Not IsNothing(oTableBillOfLading_House) Then oTableBillOfLading_House.Clear()
        daDataAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        ' Tables(0) is the "BillOfLadingList" table, the only table this DataSet receives.
        oTableBillOfLading_House = dsBillOfLading.Tables(0)
        oConnectionSQL.Dispose()
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
        If Not IsNothing(oConnectionSQL) Then oConnectionSQL.Dispose()
    End Sub
    ''' <summary>
    ''' Same pattern as QueryBillOfLading_House for the container rows, with index 14 as the default
    ''' passed to the query builder when argCriteria is Nothing.
    ''' </summary>
    Private Sub QueryDetailBillOfLading_House(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim oConnectionSQL As New SqlConnection(strconnDG)
        Dim oCommandSQL As SqlCommand
        Dim daDataAdapter As SqlDataAdapter
        Dim strSQL As String
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryDetailBillOfLading("", 14)
        Else
            strSQL = MakeQueryDetailBillOfLading(argCriteria, index)
        End If
        oCommandSQL = New SqlCommand(strSQL, oConnectionSQL)
        oCommandSQL.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))
        daDataAdapter = New SqlDataAdapter(oCommandSQL)
        Me.Cursor = Cursors.WaitCursor
        oConnectionSQL.Open()
        If Not IsNothing(oTableDetailBillOfLading_House) Then oTableDetailBillOfLading_House.Clear()
        daDataAdapter.Fill(dsDetailBillOfLading, "DetailBillOfLadingList")
        oTableDetailBillOfLading_House = dsDetailBillOfLading.Tables(0)
        oConnectionSQL.Dispose()
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
        If Not IsNothing(oConnectionSQL) Then oConnectionSQL.Dispose()
    End Sub
    ''' <summary>
    ''' Same pattern for the party text; its DataSet also names its table "BillOfLadingList", which
    ''' does not clash because each query has its own DataSet.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim oConnectionSQL As New SqlConnection(strconnDG)
        Dim oCommandSQL As SqlCommand
        Dim daDataAdapter As SqlDataAdapter
        Dim strSQL As String
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryCustomerInfo("", 1)
        Else
            strSQL = MakeQueryCustomerInfo(argCriteria, index)
        End If
        oCommandSQL = New SqlCommand(strSQL, oConnectionSQL)
        oCommandSQL.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))
        daDataAdapter = New SqlDataAdapter(oCommandSQL)
        Me.Cursor = Cursors.WaitCursor
        oConnectionSQL.Open()
        If Not IsNothing(oTableCustomerInfo) Then oTableCustomerInfo.Clear()
        daDataAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        oConnectionSQL.Dispose()
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
        If Not IsNothing(oConnectionSQL) Then oConnectionSQL.Dispose()
    End Sub
    ''' <summary>
    ''' Reads the description rows for the bill into oTableCargoDesc; PrintRpt uses only the first
    ''' row's Description.
    ''' </summary>
    Public Sub QueryCargoDescription(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim oConnectionSQL As New SqlConnection(strconnDG)
        Dim oCommandSQL As SqlCommand
        Dim daDataAdapter As SqlDataAdapter
        Dim strSQL As String
        strSQL = "Select Description from CARGOHouse_DESCRIPTION Where BLH_ID=@BLH_ID "
        oCommandSQL = New SqlCommand(strSQL, oConnectionSQL)
        oCommandSQL.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))
        daDataAdapter = New SqlDataAdapter(oCommandSQL)
        Me.Cursor = Cursors.WaitCursor
        oConnectionSQL.Open()
        If Not IsNothing(oTableCargoDesc) Then oTableCargoDesc.Clear()
        daDataAdapter.Fill(dsCargoDesc, "CargoDesc")
        oTableCargoDesc = dsCargoDesc.Tables(0)
        oConnectionSQL.Dispose()
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
        If Not IsNothing(oConnectionSQL) Then oConnectionSQL.Dispose()
    End Sub
    ''' <summary>
    ''' Reads the marks rows for the bill; the first row's MARKS text drives both the description
    ''' extension and the marks attach branch in PrintRpt.
    ''' </summary>
    Public Sub QueryCargoMarks(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim oConnectionSQL As New SqlConnection(strconnDG)
        Dim oCommandSQL As SqlCommand
        Dim daDataAdapter As SqlDataAdapter
        Dim strSQL As String
        strSQL = "Select MARKS from CARGOHouse_MARKS Where BLH_ID=@BLH_ID"
        oCommandSQL = New SqlCommand(strSQL, oConnectionSQL)
        oCommandSQL.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))
        daDataAdapter = New SqlDataAdapter(oCommandSQL)
        Me.Cursor = Cursors.WaitCursor
        oConnectionSQL.Open()
        If Not IsNothing(oTableCargoMarks) Then oTableCargoMarks.Clear()
        daDataAdapter.Fill(dsCargoMarks, "CargoMarks")
        oTableCargoMarks = dsCargoMarks.Tables(0)
        oConnectionSQL.Dispose()
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
        If Not IsNothing(oConnectionSQL) Then oConnectionSQL.Dispose()
    End Sub
    ''' <summary>
    ''' Reads the remarks rows for the bill; only the first row's CARGO_REMARKS text is printed, in
    ''' txtReMarks.
    ''' </summary>
    Public Sub QueryCargoRemarks(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim oConnectionSQL As New SqlConnection(strconnDG)
        Dim oCommandSQL As SqlCommand
        Dim daDataAdapter As SqlDataAdapter
        Dim strSQL As String
        strSQL = "Select CARGO_REMARKS from CARGOHouse_Remarks Where BLH_ID=@BLH_ID "
        oCommandSQL = New SqlCommand(strSQL, oConnectionSQL)
        oCommandSQL.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))
        daDataAdapter = New SqlDataAdapter(oCommandSQL)
        Me.Cursor = Cursors.WaitCursor
        oConnectionSQL.Open()
        If Not IsNothing(oTableCargoReMarks) Then oTableCargoReMarks.Clear()
        daDataAdapter.Fill(dsCargoRemarks, "CargoRemarks")
        oTableCargoReMarks = dsCargoRemarks.Tables(0)
        oConnectionSQL.Dispose()
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
        If Not IsNothing(oConnectionSQL) Then oConnectionSQL.Dispose()
    End Sub


    Private Sub cboBillType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAttach.SelectedIndexChanged, cboBillType.SelectedIndexChanged

    End Sub

    Private Sub chkPrintAttachList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPrintAttachList.CheckedChanged

    End Sub

    ''' <summary>
    ''' The refresh button rebuilds the whole report, rerunning every query with the current control
    ''' settings, so changes to the attach choice, checkboxes or bill id show up when it is clicked.
    ''' </summary>
    Private Sub cmdrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrefresh.Click
        PrintRpt("SHIPPING INSTRUCTION")
    End Sub

    Private Sub cmdrefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrefresh.Click

    End Sub
End Class

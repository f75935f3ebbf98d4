' Builds and displays a Crystal Reports shipping-instruction or bill-of-lading document for the
' one house bill whose id is in gBillOfLadingHouseRpt. The Load handler and the refresh button
' both call PrintRpt. PrintRpt picks an .rpt template from the application folder by RptName, the
' bill type and the attach-list controls, then runs the Query methods, which fill this form's
' public DataTables through the parameter @BLH_ID. It reads those tables, mostly their first row,
' into named text objects of the template, padding multi-line text with spaces so each source line
' starts a new row. Check boxes decide which objects are suppressed and whether container details
' go into numbered slots or into combined attach-list objects, and the finished document goes to
' ReportViewer on A4 portrait paper with margins from global values.
Imports System.Data.SqlClient
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Public Class frmRptInstructionAMS
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' "Data" sends PrintRpt to the house-bill templates chosen by its BLType argument. Any other
    ''' value, Nothing included, selects the master-bill instruction templates and also makes the
    ''' BillNo object show the booking number.
    ''' </summary>
    Public RptName As String

    ''' <summary>
    ''' Builds and shows the report in one call. BLType is compared with "BILL OF LADING", "SEAWAY
    ''' BILL", "RICH SHIPPING" and "INSTRUCTION", and in non-Data mode it is also printed as the
    ''' bill type. The form's data tables are reloaded on every call, so calling it again after the
    ''' controls change rebuilds the whole document.
    ''' </summary>
    Public Sub PrintRpt(ByVal BLType As String)
        ' Any run-time error below jumps to Err_, which still shows the document in whatever state
        ' it reached and then reports the error text.
        On Error GoTo Err_

        Dim oRpt As Object
        ' Declared as Object, so Load, ReportDefinition and PrintOptions are bound late and
        ' checked only at run time rather than at compile time.
        oRpt = New CrystalDecisions.CrystalReports.Engine.ReportDocument

        Dim i As Integer
        ' Running totals over every detail row, not only the 13 shown in slots. lTotalRev sums
        ' Amount as integers, while dTotalG and TotalC1 sum Gross and measurement values that are
        ' each first rounded to two decimals.
        Dim lTotalRev As Integer = 0
        Dim dTotalG As Double = 0
        Dim TotalC1 As Double = 0
        ' The same ShowReport call with Nothing that the FormClosed handler makes. It runs before
        ' a template is chosen, so it happens even when the template file turns out to be missing.
        ShowReport(ReportViewer, Nothing)
        Dim strRptName As String
        Dim tsBillType As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsPreightCharges As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsContainerNoAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsAmountAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsAmountAttach1 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsKindAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsPreight As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsPreightAt As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsPayableAt As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsContainerNoAttach2 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tssSealNoAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsNotifyAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsDescAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsShippingMarks As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsShippingMarks1 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsmeasAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsMasksAttach As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsCYCFS As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsMeas As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsContainerNoAttach_ As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsGross As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsUnit As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsAttachNotify2 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsAttachNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tstotalC As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tstotalG As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tstotalP As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim TitleNotify2 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim TitleNotify3 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim TitleAmount As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim TitleGross As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim TitleMeas As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim TitleDesc As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim TitleContainer As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim TotalContainerNo As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim description_1 As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsBLNO As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tenCongTy As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim agencyname As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim diachi As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tenCongTya As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim diachia As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tstenCongTycuoi As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsPre_Vessel As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsPre_VoyNo As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsTransitOrigin As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsDescriptionShipper As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsPortOfLoading As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsPortOfDischarge As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsPlaceOfDelivery As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsTransitDestination As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsRevenueTons As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsRate As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsPlaceOfIssue As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsDateOfIssue As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim tsLoadDate As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim oMargins As Object
        Dim strAgency As String
        Dim arrAgency() As String
        Dim strDescription As String
        Dim strShippingMark As String
        Dim strNotifyAttach As String
        Dim strNotifyRemarksAttach As String
        Dim StrHSCODE As String
        Dim strContiNoAttach As String
        Dim strContiNoAttach1 As String
        Dim strContiNoAttach2 As String
        Dim strContiNoAttach3 As String

        ' Template choice. Example: RptName "Data", BLType "RICH SHIPPING", cboAttach "NOTIFY" and
        ' chkPrintAttachList ticked give rptRichShippingDataNotify.rpt. With the box unticked,
        ' every attach choice falls through to rptRichShippingData.
        If RptName = "Data" Then
            If BLType = "BILL OF LADING" Then
                If cboAttach.Text = "" And chkPrintAttachList.Checked Then
                    strRptName = "rptHouseBillData"
                ElseIf cboAttach.Text = "ALL" And chkPrintAttachList.Checked Then
                    strRptName = "rptHouseBillData"
                ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked Then
                    strRptName = "rptHouseBillDataMarks"
                ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked Then
                    strRptName = "rptHouseBillDataDescription"
                ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked Then
                    strRptName = "rptHouseBillDataNotify"
                Else
                    strRptName = "rptHouseBillData"
                End If
                ' The template must sit in Application.StartupPath. If it is missing, the user
                ' sees the full path and the sub ends before any data is read.
                Dim rptPath As String = Application.StartupPath & "\" & strRptName & ".rpt"
                If Not System.IO.File.Exists(rptPath) Then
                    General.DisplayMessage(True, "Không có file Report:" & vbCrLf & rptPath, "", 48)
                    Exit Sub
                End If
                oRpt.Load(rptPath)
            ElseIf BLType = "SEAWAY BILL" Then
                strRptName = "rptSeaWayBillData"
                Dim rptPath As String = Application.StartupPath & "\" & strRptName & ".rpt"
                If Not System.IO.File.Exists(rptPath) Then
                    General.DisplayMessage(True, "Không có file Report:" & vbCrLf & rptPath, "", 48)
                    Exit Sub
                End If
                oRpt.Load(rptPath)
            ElseIf BLType = "RICH SHIPPING" Then
                If cboAttach.Text = "" And chkPrintAttachList.Checked Then
                    strRptName = "rptRichShippingData"
                ElseIf cboAttach.Text = "ALL" And chkPrintAttachList.Checked Then
                    strRptName = "rptRichShippingData"
                ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked Then
                    strRptName = "rptRichShippingDataMarks"
                ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked Then
                    strRptName = "rptRichShippingDataDescription"
                ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked Then
                    strRptName = "rptRichShippingDataNotify"
                Else
                    strRptName = "rptRichShippingData"
                End If
                Dim rptPath As String = Application.StartupPath & "\" & strRptName & ".rpt"
                If Not System.IO.File.Exists(rptPath) Then
                    General.DisplayMessage(True, "Không có file Report:" & vbCrLf & rptPath, "", 48)
                    Exit Sub
                End If
                oRpt.Load(rptPath)
            Else
                Exit Sub
            End If
        Else
            ' The master-bill choice has no shipping-marks variant. "SHIPPING MARKS" therefore
            ' falls to the default rptMasterBillInstruction, the same as an unticked box.
            If cboAttach.Text = "" And chkPrintAttachList.Checked Then
                strRptName = "rptMasterBillInstruction"
            ElseIf cboAttach.Text = "ALL" And chkPrintAttachList.Checked Then
                strRptName = "rptMasterBillInstruction"
            ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked Then
                strRptName = "rptMasterBillDescriptionInstruction"
            ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked Then
                strRptName = "rptMasterBillNotifyInstruction"
            Else
                strRptName = "rptMasterBillInstruction"
            End If
            Dim rptPath As String = Application.StartupPath & "\" & strRptName & ".rpt"
            If Not System.IO.File.Exists(rptPath) Then
                General.DisplayMessage(True, "Không có file Report:" & vbCrLf & rptPath, "", 48)
                Exit Sub
            End If
            oRpt.Load(rptPath)
        End If

        Dim strNumberText() As String = {"NIL", "ONE(1)", "TWO(2)", "THREE(3)", "FOUR(4)", "FIVE(5)", "SIX(6)", "SEVEN(7)", "EIGHT(8)", "NINE(9)", "TEN(10)"}

        tenCongTy = oRpt.ReportDefinition.ReportObjects("txttencongty")
        diachi = oRpt.ReportDefinition.ReportObjects("txtdiachi")
        tenCongTya = oRpt.ReportDefinition.ReportObjects("txttencongtya")
        diachia = oRpt.ReportDefinition.ReportObjects("txtdiachia")
        Dim ds As New DataSet
        Dim ds1 As New DataSet
        Dim strcommand As String
        ' The company name and address come from the [option] rows whose optionname is NAME and
        ' address. Each value is written into two objects, txttencongty with txttencongtya and
        ' txtdiachi with txtdiachia, and both are blanked when the row is absent.
        strcommand = "select * from [option] where optionname='NAME'"
        ds = ReadDataSet(strcommand)
        If ds.Tables(0).Rows.Count > 0 Then
            tenCongTy.Text = ds.Tables(0).Rows(0).Item("optionvalue").ToString()
            tenCongTya.Text = ds.Tables(0).Rows(0).Item("optionvalue").ToString()
        Else
            tenCongTy.Text = ""
            tenCongTya.Text = ""
        End If

        strcommand = "select * from [option] where optionname='address'"
        ds1 = ReadDataSet(strcommand)
        If ds1.Tables(0).Rows.Count > 0 Then
            diachi.Text = ds1.Tables(0).Rows(0).Item("optionvalue").ToString()
            diachia.Text = ds1.Tables(0).Rows(0).Item("optionvalue").ToString()
        Else
            diachi.Text = ""
            diachia.Text = ""
        End If
        ' Must run before any field below is filled: each call reloads one of the form's public
        ' tables for gBillOfLadingHouseRpt, and the code that follows reads their first rows
        ' directly. The empty criteria leaves each query's text unchanged.
        QueryCustomerInfo("", 1)
        QueryBillOfLading_House("", 1)
        QueryDetailBillOfLading_House("", 1)

        QueryCargoMarks("", 1)
        QueryCargoRemarks("", 1)
        QueryCargoDescription("", 1)
        Dim tsBKNo As CrystalDecisions.CrystalReports.Engine.TextObject
        tsBKNo = oRpt.ReportDefinition.ReportObjects("BillNo")
        ' BillNo starts as gBillHouseNoRpt. In non-Data mode it is replaced by the first bill
        ' row's bookingno, and text22 is relabelled "B/K No. ".
        tsBKNo.Text = gBillHouseNoRpt
        If RptName <> "Data" Then
            tsBKNo.Text = oTableBillOfLading_House.Rows(0)("bookingno").ToString
            Dim text22 As CrystalDecisions.CrystalReports.Engine.TextObject = oRpt.ReportDefinition.ReportObjects("text22")
            text22.Text = "B/K No. "
            tsBillType = oRpt.ReportDefinition.ReportObjects("txtBillType")
            tsBillType.Text = BLType
        End If


        ' The Shipper, Consignee and Notify columns come from MakeQueryCustomerInfo. Each is split
        ' on vbCr, stray vbLf characters are removed, and every line is padded with spaces up to
        ' the target object's Width \ 10 so the next line wraps onto its own row. Example: Width
        ' 3000 gives 300, so a 40-character line gets spaces for j = 40 to 300, which is 261
        ' spaces; a line of 301 or more characters gets none.
        If oTableCustomerInfo.Rows.Count > 0 Then
            tsShippingMarks = oRpt.ReportDefinition.ReportObjects("Shipper_1")
            Dim strArr() As String
            strArr = Split(oTableCustomerInfo.Rows(0)("Shipper").ToString, vbCr)
            For i = 0 To strArr.Length - 1
                ' strDescription collects the shipper text here. It starts as Nothing, which
                ' string concatenation treats as empty.
                strDescription = strDescription & strArr(i).Replace(vbLf, "")
                Dim k As Integer = strArr(i).Length
                For j As Integer = k To tsShippingMarks.Width \ 10
                    strDescription = strDescription & " "
                Next
            Next
            tsShippingMarks.Text = strDescription
            tsShippingMarks1 = oRpt.ReportDefinition.ReportObjects("Consignee_1")
            Dim strArr1() As String
            strArr1 = Split(oTableCustomerInfo.Rows(0)("Consignee").ToString, vbCr)
            For i = 0 To strArr1.Length - 1
                ' Same padding for the consignee text, which is collected in strShippingMark.
                strShippingMark = strShippingMark & strArr1(i).Replace(vbLf, "")
                Dim k As Integer = strArr1(i).Length
                For j As Integer = k To tsShippingMarks1.Width \ 10
                    strShippingMark = strShippingMark & " "
                Next
            Next
            tsShippingMarks1.Text = strShippingMark
            tsNotifyAttach = oRpt.ReportDefinition.ReportObjects("Notify_1")
            Dim strArr2() As String
            strArr2 = Split(oTableCustomerInfo.Rows(0)("Notify").ToString, vbCr)
            For i = 0 To strArr2.Length - 1
                ' Same padding for the Notify text into the Notify_1 object. The second and third
                ' notify parties come separately from QueryNotify.
                strNotifyAttach = strNotifyAttach & strArr2(i).Replace(vbLf, "")
                Dim k As Integer = strArr2(i).Length
                For j As Integer = k To tsNotifyAttach.Width \ 10
                    strNotifyAttach = strNotifyAttach & " "
                Next
            Next
            tsNotifyAttach.Text = strNotifyAttach
        End If

        ' Only temporary: on the normal path, the ShippingMarks object is suppressed again at the
        ' end of PrintRpt.
        oRpt.ReportDefinition.ReportObjects("ShippingMarks").ObjectFormat.EnableSuppress = False
        ' Every attach-list object and column title is blanked first, so each stays empty unless
        ' the attach branch further down refills it. Note that tsmeasAttach holds the GrossAttach
        ' object and tsMasksAttach holds MeasAttach.
        tsDescAttach = oRpt.ReportDefinition.ReportObjects("DescAttach")
        tsDescAttach.Text = ""
        tsAmountAttach = oRpt.ReportDefinition.ReportObjects("AmountAttach")
        tsAmountAttach.Text = ""
        tsmeasAttach = oRpt.ReportDefinition.ReportObjects("GrossAttach")
        tsmeasAttach.Text = ""
        tsMasksAttach = oRpt.ReportDefinition.ReportObjects("MeasAttach")
        tsMasksAttach.Text = ""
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

        'Notify Attach
        Dim dtNotify As New System.Data.DataTable
        Dim dtNotify1 As New System.Data.DataTable
        ' Loads the second and third notify parties, each as one row or none, using the bill's
        ' Notify2_ID and Notify3_ID columns as the join key. Their row counts also decide below
        ' whether the attach block is entered.
        QueryNotify(dtNotify, "Notify2_ID")
        QueryNotify(dtNotify1, "Notify3_ID")

        ' Description of goods Attach
        description_1 = oRpt.ReportDefinition.ReportObjects("Description1")
        Dim strDescAttach1 As String = ""
        ' Only the first CargoHouse_DESCRIPTION row is used. Its lines get the same vbLf stripping
        ' and width padding as the customer text, sized to the Description1 object.
        If oTableCargoDesc.Rows.Count > 0 Then
            strDescAttach1 = oTableCargoDesc.Rows(0)("Description").ToString
            Dim arrDescAttach() As String
            arrDescAttach = Split(strDescAttach1, vbCr)
            strDescAttach1 = ""
            For i = 0 To arrDescAttach.Length - 1
                arrDescAttach(i) = arrDescAttach(i).Replace(vbLf, "")
            Next
            For i = 0 To arrDescAttach.Length - 1
                strDescAttach1 = strDescAttach1 & arrDescAttach(i)
                Dim k As Integer = arrDescAttach(i).Length
                For j As Integer = k To description_1.Width \ 10
                    strDescAttach1 = strDescAttach1 & " "
                Next
            Next
        End If
        ' When notShowDes is "1", the description built above is dropped. The clause text, marks
        ' and codes appended below still go into the same string.
        If oTableBillOfLading_House.Rows(0).Item("notShowDes").ToString = "1" Then
            strDescAttach1 = ""
        End If
        tstenCongTycuoi = oRpt.ReportDefinition.ReportObjects("txtcarrier")
        ' The txtcarrier object shows the bill's shippingline column.
        tstenCongTycuoi.Text = oTableBillOfLading_House.Rows(0).Item("shippingline").ToString

        agencyname = oRpt.ReportDefinition.ReportObjects("agencyname")
        strAgency = ""
        ' The payer column is split and padded like the customer text and fills the agencyname
        ' object.
        arrAgency = Split(oTableBillOfLading_House.Rows(0).Item("payer").ToString, vbCr)
        For i = 0 To arrAgency.Length - 1
            strAgency = strAgency & arrAgency(i).Replace(vbLf, "")
            Dim k As Integer = arrAgency(i).Length
            For j As Integer = k To agencyname.Width \ 10
                strAgency = strAgency & " "
            Next
        Next
        agencyname.Text = strAgency
        ' Note lines are padded to Description1's width and, unlike most other fields, keep any
        ' vbLf. The result reaches txtnote only when cargo marks exist.
        If oTableBillOfLading_House.Rows.Count > 0 Then
            Dim arrNote() As String
            arrNote = Split(oTableBillOfLading_House.Rows(0).Item("Note").ToString, vbCr)
            For i = 0 To arrNote.Length - 1
                strNotifyRemarksAttach = strNotifyRemarksAttach & arrNote(i)
                Dim k As Integer = arrNote(i).Length
                For j As Integer = k To description_1.Width \ 10
                    strNotifyRemarksAttach = strNotifyRemarksAttach & " "
                Next
            Next
            ' Clause text from BL_Clause follows the description directly, with no separator
            ' added.
            strDescAttach1 = strDescAttach1 + oTableBillOfLading_House.Rows(0).Item("BL_ClauseText").ToString
            ' Only the first detail row's HS_CODE is used. Each code entry starts with a line
            ' break, so with both present StrHSCODE becomes CRLF " - HS CODE : x" CRLF " - SCAC :
            ' y". It is appended to the description only inside the marks block below.
            If oTableDetailBillOfLading_House.Rows.Count > 0 Then
                If oTableDetailBillOfLading_House.Rows(0).Item("HS_CODE").ToString <> "" Then
                    StrHSCODE = StrHSCODE + vbCrLf
                    StrHSCODE = StrHSCODE + " - HS CODE : " + oTableDetailBillOfLading_House.Rows(0).Item("HS_CODE").ToString
                End If
            End If

            If oTableBillOfLading_House.Rows(0).Item("SCAC_Code").ToString <> "" Then
                StrHSCODE = StrHSCODE + vbCrLf
                StrHSCODE = StrHSCODE + " - SCAC : " + oTableBillOfLading_House.Rows(0).Item("SCAC_Code").ToString
            End If
            ' Freight charges are hidden unless chkviewfreight is ticked. The charges text itself
            ' is written later, in the bill-level block.
            oRpt.ReportDefinition.ReportObjects("PreightCharges1").ObjectFormat.EnableSuppress = True
            If chkviewfreight.Checked Then
                oRpt.ReportDefinition.ReportObjects("PreightCharges1").ObjectFormat.EnableSuppress = False
            End If
        End If

        If oTableDetailBillOfLading_House.Rows.Count > 0 Then
            ' Slots are addressed by name with suffixes 1 to nTopContainer. Example: 15 detail
            ' rows give CntRow 13 and GetCntRow 2, while 4 rows give CntRow 4 and GetCntRow -9, so
            ' only a positive GetCntRow signals rows that did not fit.
            Dim nTopContainer As Integer = 13
            Dim CntRow As Integer = IIf(oTableDetailBillOfLading_House.Rows.Count > nTopContainer, nTopContainer, oTableDetailBillOfLading_House.Rows.Count)
            Dim GetCntRow As Integer = oTableDetailBillOfLading_House.Rows.Count - nTopContainer
            For i = 0 To CntRow - 1
                tsContainerNoAttach = oRpt.ReportDefinition.ReportObjects("ContainerNo" & (i + 1))
                ' A non-blank container number gets a trailing " / ", and a blank one leaves the
                ' slot empty.
                tsContainerNoAttach.Text = IIf(oTableDetailBillOfLading_House.Rows(i).Item("Container_No").ToString.Trim <> "", oTableDetailBillOfLading_House.Rows(i).Item("Container_No").ToString.Trim & " / ", "")

                tssSealNoAttach = oRpt.ReportDefinition.ReportObjects("SealNo" & (i + 1))
                tssSealNoAttach.Text = oTableDetailBillOfLading_House.Rows(i).Item("SealNo").ToString.Trim
            Next
            ' When fewer than 13 slots are used, the first unused ContainerNo object is kept as an
            ' anchor for placing ShippingMarks below the filled slots. With all 13 used there is
            ' no anchor, and ShippingMarks keeps its template position.
            If CntRow < nTopContainer Then
                tsContainerNoAttach2 = oRpt.ReportDefinition.ReportObjects("ContainerNo" & (CntRow + 1))
            Else
                tsContainerNoAttach2 = Nothing
            End If
            ' At this point Description1 holds the description plus clause text. It is rewritten
            ' with marks and codes when cargo marks exist.
            description_1.Text = strDescAttach1
            For i = 0 To CntRow - 1
                tsAmountAttach1 = oRpt.ReportDefinition.ReportObjects("Amount" & (i + 1))
                tsAmountAttach1.Text = oTableDetailBillOfLading_House.Rows(i).Item("Amount").ToString
                tsKindAttach = oRpt.ReportDefinition.ReportObjects("Kind" & (i + 1))
                tsKindAttach.Text = oTableDetailBillOfLading_House.Rows(i).Item("Kind").ToString

                ' A blank Gross leaves that slot's template text as it is, and a filled one is
                ' shown with two decimals.
                If oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString.Trim <> "" Then
                    tsGross = oRpt.ReportDefinition.ReportObjects("Gross" & (i + 1))
                    tsGross.Text = FormatNumber(CType(oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString, Double), 2)
                End If

                tsUnit = oRpt.ReportDefinition.ReportObjects("UnitGross" & (i + 1))
                tsUnit.Text = oTableDetailBillOfLading_House.Rows(i).Item("Unit_Gross").ToString

                tsMeas = oRpt.ReportDefinition.ReportObjects("Meas" & (i + 1))
                tsMeas.Text = oTableDetailBillOfLading_House.Rows(i).Item("CTN_CARGO_MEASUREMENT").ToString & " CBM"
            Next

            ' Covers all detail rows, including those beyond the 13 slots. A blank or non-numeric
            ' Amount, Gross or CTN_CARGO_MEASUREMENT fails conversion and sends control to Err_.
            ' Example: Gross values 12.346 and 3.1 round to 12.35 and 3.10, so dTotalG is 15.45.
            For i = 0 To oTableDetailBillOfLading_House.Rows.Count - 1
                lTotalRev = lTotalRev + CInt(oTableDetailBillOfLading_House.Rows(i).Item("Amount").ToString)
                dTotalG = dTotalG + CType(FormatNumber(CType(CType(oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString, Double), Double), 2), Double)
                TotalC1 = TotalC1 + CType(FormatNumber(CType(oTableDetailBillOfLading_House.Rows(i).Item("CTN_CARGO_MEASUREMENT").ToString, Double), 2), Double)
            Next
            If chkViewTotal.Checked Then
                oRpt.ReportDefinition.ReportObjects("totalP").ObjectFormat.EnableSuppress = False
                oRpt.ReportDefinition.ReportObjects("totalG").ObjectFormat.EnableSuppress = False
                oRpt.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = False
                tstotalP = oRpt.ReportDefinition.ReportObjects("totalP")
                ' The unit words come from the last slot written in the loop above, so the totals
                ' carry the Kind and Unit_Gross of row CntRow. Example: amounts 10 and 20 with
                ' Kind CTNS give "30 CTNS".
                tstotalP.Text = CType(lTotalRev, String) & " " & tsKindAttach.Text
                tstotalG = oRpt.ReportDefinition.ReportObjects("totalG")
                tstotalG.Text = FormatString(dTotalG) & " " & tsUnit.Text
                tstotalC = oRpt.ReportDefinition.ReportObjects("totalC")
                tstotalC.Text = FormatString(TotalC1) & " CBM"
            Else
                oRpt.ReportDefinition.ReportObjects("totalP").ObjectFormat.EnableSuppress = True
                oRpt.ReportDefinition.ReportObjects("totalG").ObjectFormat.EnableSuppress = True
                oRpt.ReportDefinition.ReportObjects("totalC").ObjectFormat.EnableSuppress = True
            End If
            If oTableCargoMarks.Rows.Count > 0 Then
                tsShippingMarks = oRpt.ReportDefinition.ReportObjects("ShippingMarks")
                If Not IsNothing(tsContainerNoAttach2) Then
                    ' Places ShippingMarks 100 units below the bottom edge of the first empty
                    ' container slot.
                    tsShippingMarks.Top = tsContainerNoAttach2.Top + tsContainerNoAttach2.Height + 100
                End If
                Dim strArrMarks() As String
                strArrMarks = Split(oTableCargoMarks.Rows(0).Item("Marks").ToString, vbCr)
                Dim strAttachMarks As String = ""
                ' Each marks line gets a fixed Width \ 10 + 1 spaces, whatever its length, unlike
                ' the length-based padding used for the other fields.
                For i = 0 To strArrMarks.Length - 1
                    strAttachMarks = strAttachMarks & strArrMarks(i).Replace(vbLf, "")
                    For j As Integer = 0 To tsShippingMarks.Width \ 10
                        strAttachMarks = strAttachMarks & " "
                    Next
                Next
                tsShippingMarks.Text = " " & strAttachMarks
                ' Description1 becomes the description and clause, then a fixed run of spaces, the
                ' padded marks, four spaces and the HS/SCAC lines. txtnote is filled only on this
                ' path.
                strDescAttach1 = strDescAttach1 + "                                         " + strAttachMarks + "    "
                strDescAttach1 = strDescAttach1 + StrHSCODE

                description_1.Text = strDescAttach1
                Dim txtnote As CrystalDecisions.CrystalReports.Engine.TextObject = oRpt.ReportDefinition.ReportObjects("txtnote")
                txtnote.Text = strNotifyRemarksAttach

            End If
            ' Only the first CargoHouse_Remarks row is used. Its lines are padded like the marks
            ' and shown in txtReMarks after a leading space.
            If oTableCargoReMarks.Rows.Count > 0 Then
                Dim txtReMarks As CrystalDecisions.CrystalReports.Engine.TextObject = oRpt.ReportDefinition.ReportObjects("txtReMarks")
                Dim strReMarks() As String
                strReMarks = Split(oTableCargoReMarks.Rows(0).Item("CARGO_REMARKS").ToString, vbCr)
                Dim strReMarksAttach As String = ""
                For i = 0 To strReMarks.Length - 1
                    strReMarksAttach = strReMarksAttach & strReMarks(i).Replace(vbLf, "")
                    For j As Integer = 0 To txtReMarks.Width \ 10
                        strReMarksAttach = strReMarksAttach & " "
                    Next
                Next
                txtReMarks.Text = " " & strReMarksAttach
            End If
            tsCYCFS = oRpt.ReportDefinition.ReportObjects("CY_CFS")
            tsCYCFS.Text = oTableBillOfLading_House.Rows(0).Item("BL_CY_CFS_ITEM").ToString
            tsContainerNoAttach_ = oRpt.ReportDefinition.ReportObjects("AttachContainer")
            ' Entered when rows overflow the slots, the attach box is ticked, or a second or third
            ' notify party exists. Every inner branch also requires chkPrintAttachList, so with
            ' the box unticked nothing inside changes the report.
            If GetCntRow > 0 Or chkPrintAttachList.Checked Or dtNotify.Rows.Count > 0 Or dtNotify1.Rows.Count > 0 Then
                ' "ALL" moves every per-container value into the combined attach objects and
                ' blanks the numbered slots.
                If cboAttach.Text = "ALL" And chkPrintAttachList.Checked Then
                    For i = 1 To 5
                        tsAttachNotify2 = oRpt.ReportDefinition.ReportObjects("AttachNotify2_" & i)
                        tsAttachNotify2.Text = ""
                        tsAttachNotify3 = oRpt.ReportDefinition.ReportObjects("AttachNotify3_" & i)
                        tsAttachNotify3.Text = ""
                    Next
                    TitleNotify2 = oRpt.ReportDefinition.ReportObjects("TitleNotify2")
                    TitleNotify2.Text = ""
                    TitleNotify3 = oRpt.ReportDefinition.ReportObjects("TitleNotify3")
                    TitleNotify3.Text = ""
                    ' Notify_1 to Notify_5 of the extra party are joined with two spaces each and
                    ' followed by NotifyRemarks, all in the first AttachNotify2 object. Any "*"
                    ' characters are then removed, and the other four AttachNotify objects stay
                    ' blank.
                    If dtNotify.Rows.Count > 0 Then
                        TitleNotify2.Text = "Notify 2"
                        tsAttachNotify2 = oRpt.ReportDefinition.ReportObjects("AttachNotify2_1")
                        For j As Integer = 1 To 5
                            tsAttachNotify2.Text = tsAttachNotify2.Text & dtNotify.Rows(0).Item("Notify_" & j).ToString & "  "
                        Next
                        tsAttachNotify2.Text = tsAttachNotify2.Text & dtNotify.Rows(0).Item("NotifyRemarks").ToString
                        tsAttachNotify2.Text = Replace(tsAttachNotify2.Text, "*", "")
                    End If
                    If dtNotify1.Rows.Count > 0 Then
                        TitleNotify3.Text = "Notify 3"
                        tsAttachNotify3 = oRpt.ReportDefinition.ReportObjects("AttachNotify3_1")
                        For j As Integer = 1 To 5
                            tsAttachNotify3.Text = tsAttachNotify3.Text & dtNotify1.Rows(0).Item("Notify_" & j).ToString & "  "
                        Next
                        tsAttachNotify3.Text = tsAttachNotify3.Text & dtNotify1.Rows(0).Item("NotifyRemarks").ToString
                        tsAttachNotify3.Text = Replace(tsAttachNotify3.Text, "*", "")
                    End If

                    ' A message box appears each time this branch runs, before the report is
                    ' shown.
                    MsgBox("This bill has Attach Container")
                    tsContainerNoAttach = oRpt.ReportDefinition.ReportObjects("ContainerNo1")
                    tsContainerNoAttach.Text = "Attach List"
                    tsBLNO = oRpt.ReportDefinition.ReportObjects("BL_NO1")
                    ' The comparison is done in upper case, so "instruction" also blanks BL_NO1.
                    ' This value is overwritten anyway by the final BL_NO1 assignment near the end
                    ' of PrintRpt.
                    If UCase(BLType) = "INSTRUCTION" Then
                        tsBLNO.Text = ""
                    Else
                        tsBLNO.Text = gBillHouseNoRpt
                    End If


                    strContiNoAttach1 = ""
                    strContiNoAttach = ""
                    strContiNoAttach2 = ""
                    strContiNoAttach3 = ""

                    tsDescAttach.Text = strDescAttach1
                    TitleAmount.Text = "Amount "
                    TitleGross.Text = "Gross "
                    TitleMeas.Text = "Measurement "
                    TitleDesc.Text = "Description Of Goods "
                    TitleContainer.Text = "Marks & ContainerNo / Seal "
                    ' Here the variable refers to the TotalContainerNo object. The later bill
                    ' block points the same variable at TotalContainer, so this text stays in
                    ' place.
                    TotalContainerNo.Text = "ToTal : " & CType(oTableDetailBillOfLading_House.Rows.Count, String) & " Containers"
                    ' Each detail row adds one entry to every column, each followed by a fixed run
                    ' of spaces. Example: row 1 with container "ABCU1", size "20GP" and seal "S1"
                    ' adds "1)ABCU1 / 20GP / S1" to the container column, and amount 10 with kind
                    ' CTNS adds "10 CTNS" to the amount column.
                    For i = 0 To oTableDetailBillOfLading_House.Rows.Count - 1
                        strContiNoAttach1 = strContiNoAttach1 & (i + 1) & ")" & oTableDetailBillOfLading_House.Rows(i).Item("Container_No").ToString.Trim & " / " & oTableDetailBillOfLading_House.Rows(i).Item("CTN_SIZE_TYPE").ToString.Trim
                        strContiNoAttach1 = strContiNoAttach1 & " / " & oTableDetailBillOfLading_House.Rows(i).Item("SealNo").ToString.Trim & "                             "
                        strContiNoAttach2 = strContiNoAttach2 & oTableDetailBillOfLading_House.Rows(i).Item("Amount").ToString.Trim
                        strContiNoAttach2 = strContiNoAttach2 & " " & oTableDetailBillOfLading_House.Rows(i).Item("Kind").ToString.Trim & "                           "
                        strContiNoAttach = strContiNoAttach & oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString
                        strContiNoAttach = strContiNoAttach & " " & oTableDetailBillOfLading_House.Rows(i).Item("Unit_Gross").ToString & "                            "
                        strContiNoAttach3 = strContiNoAttach3 & oTableDetailBillOfLading_House.Rows(i).Item("CTN_CARGO_MEASUREMENT").ToString & " CBM                                "
                    Next
                    ' Container entries go to AttachContainer, amounts to AmountAttach, gross to
                    ' GrossAttach and measurements to MeasAttach.
                    tsContainerNoAttach_.Text = strContiNoAttach1
                    tsAmountAttach.Text = strContiNoAttach2
                    tsmeasAttach.Text = strContiNoAttach
                    tsMasksAttach.Text = strContiNoAttach3

                    If oTableCargoMarks.Rows.Count > 0 Then
                        Dim MarkArr() As String
                        MarkArr = Split(oTableCargoMarks.Rows(0).Item("Marks").ToString, vbCr)
                        strShippingMark = " "
                        For j As Integer = 0 To MarkArr.Length - 1
                            strShippingMark = strShippingMark & MarkArr(j)
                            For m As Integer = 0 To tsContainerNoAttach_.Width \ 10
                                strShippingMark = strShippingMark & " "
                            Next
                        Next

                    End If
                    ' Per-slot values written earlier are cleared because the attach objects now
                    ' carry them. A Gross slot is cleared only when that row's Gross is non-blank,
                    ' which matches where it was written.
                    For i = 0 To CntRow - 1
                        tsAmountAttach1 = oRpt.ReportDefinition.ReportObjects("Amount" & (i + 1))
                        tsAmountAttach1.Text = ""
                        tsKindAttach = oRpt.ReportDefinition.ReportObjects("Kind" & (i + 1))
                        tsKindAttach.Text = ""
                        If oTableDetailBillOfLading_House.Rows(i).Item("Gross").ToString.Trim <> "" Then
                            tsGross = oRpt.ReportDefinition.ReportObjects("Gross" & (i + 1))
                            tsGross.Text = ""
                        End If
                        tsUnit = oRpt.ReportDefinition.ReportObjects("UnitGross" & (i + 1))
                        tsUnit.Text = ""
                        tsMeas = oRpt.ReportDefinition.ReportObjects("Meas" & (i + 1))
                        tsMeas.Text = ""
                    Next
                    For j As Integer = 0 To CntRow - 1
                        tsContainerNoAttach = oRpt.ReportDefinition.ReportObjects("ContainerNo" & (j + 1))
                        tsContainerNoAttach.Text = ""
                        tssSealNoAttach = oRpt.ReportDefinition.ReportObjects("SealNo" & (j + 1))
                        tssSealNoAttach.Text = ""
                    Next
                    ' The loop above cleared every used slot, including the "Attach List" written
                    ' into ContainerNo1 at the top of this branch, so the label is written back there.
                    tsContainerNoAttach = oRpt.ReportDefinition.ReportObjects("ContainerNo1")
                    tsContainerNoAttach.Text = "Attach list"
                    ' The description and shipping marks are blanked in the main area too;
                    ' DescAttach has already received the full description text.
                    description_1.Text = ""
                    tsShippingMarks = oRpt.ReportDefinition.ReportObjects("ShippingMarks")
                    tsShippingMarks.Text = ""
                ElseIf cboAttach.Text = "SHIPPING MARKS" And chkPrintAttachList.Checked Then
                    tsBLNO = oRpt.ReportDefinition.ReportObjects("BL_NO1")
                    tsBLNO.Text = gBillHouseNoRpt
                    If oTableCargoMarks.Rows.Count > 0 Then
                        Dim MarkArr() As String
                        MarkArr = Split(oTableCargoMarks.Rows(0).Item("Marks").ToString, vbCr)
                        strShippingMark = " "
                        For j As Integer = 0 To MarkArr.Length - 1
                            strShippingMark = strShippingMark & MarkArr(j)
                            For m As Integer = 0 To tsContainerNoAttach_.Width \ 10
                                strShippingMark = strShippingMark & " "
                            Next
                        Next
                        tsContainerNoAttach_.Text = tsContainerNoAttach_.Text + "   *  " + strShippingMark
                        tsShippingMarks.Text = " Attach list"
                    End If
                ElseIf cboAttach.Text = "DESCRIPTION" And chkPrintAttachList.Checked Then
                    tsBLNO = oRpt.ReportDefinition.ReportObjects("BL_NO1")
                    tsBLNO.Text = gBillHouseNoRpt
                    tsDescAttach.Text = strDescAttach1
                    description_1.Text = "  Attach list"
                ElseIf cboAttach.Text = "NOTIFY" And chkPrintAttachList.Checked Then
                    tsBLNO = oRpt.ReportDefinition.ReportObjects("BL_NO1")
                    tsBLNO.Text = gBillHouseNoRpt
                    For i = 1 To 5
                        tsAttachNotify2 = oRpt.ReportDefinition.ReportObjects("AttachNotify2_" & i)
                        tsAttachNotify2.Text = ""
                        tsAttachNotify3 = oRpt.ReportDefinition.ReportObjects("AttachNotify3_" & i)
                        tsAttachNotify3.Text = ""
                    Next
                    TitleNotify2 = oRpt.ReportDefinition.ReportObjects("TitleNotify2")
                    TitleNotify2.Text = ""
                    TitleNotify3 = oRpt.ReportDefinition.ReportObjects("TitleNotify3")
                    TitleNotify3.Text = ""
                    If dtNotify.Rows.Count > 0 Then
                        TitleNotify2.Text = "Notify 2"
                        tsAttachNotify2 = oRpt.ReportDefinition.ReportObjects("AttachNotify2_1")
                        For j As Integer = 1 To 5
                            tsAttachNotify2.Text = tsAttachNotify2.Text & dtNotify.Rows(0).Item("Notify_" & j).ToString & "  "
                        Next
                        tsAttachNotify2.Text = tsAttachNotify2.Text & dtNotify.Rows(0).Item("NotifyRemarks").ToString
                        tsAttachNotify2.Text = Replace(tsAttachNotify2.Text, "*", "")
                    End If
                    If dtNotify1.Rows.Count > 0 Then
                        TitleNotify3.Text = "Notify 3"
                        tsAttachNotify3 = oRpt.ReportDefinition.ReportObjects("AttachNotify3_1")
                        For j As Integer = 1 To 5
                            tsAttachNotify3.Text = tsAttachNotify3.Text & dtNotify1.Rows(0).Item("Notify_" & j).ToString & "  "
                        Next
                        tsAttachNotify3.Text = tsAttachNotify3.Text & dtNotify1.Rows(0).Item("NotifyRemarks").ToString
                        tsAttachNotify3.Text = Replace(tsAttachNotify3.Text, "*", "")
                    End If
                End If
            End If
        End If
        ' Bill-level fields, all taken from the first row of the bill table.
        If oTableBillOfLading_House.Rows.Count > 0 Then
            TotalContainerNo = oRpt.ReportDefinition.ReportObjects("TotalContainer")
            TotalContainerNo.Text = oTableBillOfLading_House.Rows(0).Item("ToTalContainer").ToString

            tsPreightCharges = oRpt.ReportDefinition.ReportObjects("PreightCharges1")

            Dim StrPreightCharges1 As String
            ' PreightCharges and REVENUETON are split on vbCr and padded to their object's width,
            ' but they keep any vbLf characters.
            StrPreightCharges1 = oTableBillOfLading_House.Rows(0).Item("PreightCharges").ToString

            Dim aryStrPreightCharges1() As String
            aryStrPreightCharges1 = Split(StrPreightCharges1, vbCr)
            StrPreightCharges1 = ""

            For i = 0 To aryStrPreightCharges1.Length - 1
                StrPreightCharges1 = StrPreightCharges1 & aryStrPreightCharges1(i)
                Dim k As Integer = aryStrPreightCharges1(i).Length
                For j As Integer = k To tsPreightCharges.Width \ 10
                    StrPreightCharges1 = StrPreightCharges1 & " "
                Next
            Next
            tsPreightCharges.Text = StrPreightCharges1
            tsPre_Vessel = oRpt.ReportDefinition.ReportObjects("Pre_Vessel")
            tsPre_Vessel.Text = oTableBillOfLading_House.Rows(0).Item("Pre_Vessel").ToString
            tsPre_VoyNo = oRpt.ReportDefinition.ReportObjects("Pre_VoyNo")
            tsPre_VoyNo.Text = oTableBillOfLading_House.Rows(0).Item("Pre_VoyNo").ToString

            tsTransitOrigin = oRpt.ReportDefinition.ReportObjects("PlaceOfReceipt")
            tsTransitOrigin.Text = oTableBillOfLading_House.Rows(0).Item("Place_Of_Receipt_Name").ToString
            tsDescriptionShipper = oRpt.ReportDefinition.ReportObjects("DescriptionShipper")
            tsDescriptionShipper.Text = oTableBillOfLading_House.Rows(0).Item("DESCRIPTIONFORSHIPPER").ToString

            tsPortOfLoading = oRpt.ReportDefinition.ReportObjects("PortOfLoading")
            tsPortOfLoading.Text = oTableBillOfLading_House.Rows(0).Item("Port_Of_Loading_Name").ToString
            tsPortOfDischarge = oRpt.ReportDefinition.ReportObjects("PortOfDischarge")
            tsPortOfDischarge.Text = oTableBillOfLading_House.Rows(0).Item("Port_Of_Discharge_Name").ToString
            tsPlaceOfDelivery = oRpt.ReportDefinition.ReportObjects("PlaceOfDelivery")
            tsPlaceOfDelivery.Text = oTableBillOfLading_House.Rows(0).Item("Place_Of_Delivery_Name").ToString
            tsTransitDestination = oRpt.ReportDefinition.ReportObjects("FinalDestination")
            tsTransitDestination.Text = oTableBillOfLading_House.Rows(0).Item("PLACE_OF_DESTINATION_NAME").ToString
            Dim StrRev As String

            tsRevenueTons = oRpt.ReportDefinition.ReportObjects("RevenueTons")
            Dim arrStrRev() As String
            arrStrRev = Split(oTableBillOfLading_House.Rows(0).Item("REVENUETON").ToString, vbCr)
            StrRev = ""

            For i = 0 To arrStrRev.Length - 1
                StrRev = StrRev & arrStrRev(i)
                Dim k As Integer = arrStrRev(i).Length
                For j As Integer = k To tsRevenueTons.Width \ 10
                    StrRev = StrRev & " "
                Next
            Next
            tsRevenueTons.Text = StrRev


            tsRate = oRpt.ReportDefinition.ReportObjects("Rate")
            tsRate.Text = oTableBillOfLading_House.Rows(0).Item("EXCHANGE_RATE").ToString

            ' The case-insensitive match writes "FREIGHT " plus the stored value into the Collect
            ' or the Prepaid object. Any other value leaves both as the template has them.
            If UCase(oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString) = "COLLECT" Then
                tsPreight = oRpt.ReportDefinition.ReportObjects("Collect")
                tsPreight.Text = "FREIGHT " & oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString
            ElseIf UCase(oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString) = "PREPAID" Then
                tsPreight = oRpt.ReportDefinition.ReportObjects("Prepaid")
                tsPreight.Text = "FREIGHT " & oTableBillOfLading_House.Rows(0).Item("PREPAID_OR_COLLECT").ToString
            End If


            tsPreightAt = oRpt.ReportDefinition.ReportObjects("PrepaidAt")
            ' PREPAIDAT, Payable_At and TOTALPREPAID_IN pass through TSName before display, while
            ' txtfreightprepaidat gets prepaidat unchanged.
            tsPreightAt.Text = TSName(oTableBillOfLading_House.Rows(0).Item("PREPAIDAT").ToString)
            tsPayableAt = oRpt.ReportDefinition.ReportObjects("PayableAt")
            tsPayableAt.Text = TSName(oTableBillOfLading_House.Rows(0).Item("Payable_At").ToString)
            tsPlaceOfIssue = oRpt.ReportDefinition.ReportObjects("PlaceOfIssue")
            tsPlaceOfIssue.Text = oTableBillOfLading_House.Rows(0).Item("PLACE_OF_BL_ISSUE_NAME").ToString
            tsDateOfIssue = oRpt.ReportDefinition.ReportObjects("DateOfIssue")

            ' Non-empty dates are formatted as the full month name, two-digit day, a comma and a
            ' four-digit year. An empty value stays empty.
            If oTableBillOfLading_House.Rows(0).Item("Date_Of_Issue").ToString = "" Then
                tsDateOfIssue.Text = ""
            Else
                tsDateOfIssue.Text = VB6.Format(oTableBillOfLading_House.Rows(0).Item("Date_Of_Issue").ToString, "MMMM dd,yyyy")
            End If

            tsLoadDate = oRpt.ReportDefinition.ReportObjects("LoadDate")
            If oTableBillOfLading_House.Rows(0).Item("Load_Date").ToString = "" Then
                tsLoadDate.Text = ""
            Else
                tsLoadDate.Text = VB6.Format(oTableBillOfLading_House.Rows(0).Item("Load_Date").ToString, "MMMM dd,yyyy")
            End If

            tstotalP = oRpt.ReportDefinition.ReportObjects("TotalPrepaidIn")
            tstotalP.Text = TSName(oTableBillOfLading_House.Rows(0).Item("TOTALPREPAID_IN").ToString)

            Dim lTotalOrigin As Integer
            ' An empty NO_OF_ORIGINAL_BL gives -1, and a non-numeric value fails the conversion
            ' and goes to Err_.
            lTotalOrigin = CType(IIf(oTableBillOfLading_House.Rows(0).Item("NO_OF_ORIGINAL_BL").ToString <> "", oTableBillOfLading_House.Rows(0).Item("NO_OF_ORIGINAL_BL").ToString, -1), Integer)
            Dim txtfreightprepaidat As CrystalDecisions.CrystalReports.Engine.TextObject = oRpt.ReportDefinition.ReportObjects("txtfreightprepaidat")
            txtfreightprepaidat.Text = oTableBillOfLading_House.Rows(0).Item("prepaidat").ToString
            ' For bl_type O, W or S exactly one of chkO, chkW and chkS is shown, and any other
            ' value hides all three. The comparison is case-sensitive.
            If oTableBillOfLading_House.Rows(0).Item("bl_type").ToString = "O" Then
                oRpt.ReportDefinition.ReportObjects("chkS").ObjectFormat.EnableSuppress = True
                oRpt.ReportDefinition.ReportObjects("chkW").ObjectFormat.EnableSuppress = True
                oRpt.ReportDefinition.ReportObjects("chkO").ObjectFormat.EnableSuppress = False

            ElseIf oTableBillOfLading_House.Rows(0).Item("bl_type").ToString = "W" Then
                oRpt.ReportDefinition.ReportObjects("chkS").ObjectFormat.EnableSuppress = True
                oRpt.ReportDefinition.ReportObjects("chkW").ObjectFormat.EnableSuppress = False
                oRpt.ReportDefinition.ReportObjects("chkO").ObjectFormat.EnableSuppress = True

            ElseIf oTableBillOfLading_House.Rows(0).Item("bl_type").ToString = "S" Then
                oRpt.ReportDefinition.ReportObjects("chkS").ObjectFormat.EnableSuppress = False
                oRpt.ReportDefinition.ReportObjects("chkW").ObjectFormat.EnableSuppress = True
                oRpt.ReportDefinition.ReportObjects("chkO").ObjectFormat.EnableSuppress = True
            Else
                oRpt.ReportDefinition.ReportObjects("chkS").ObjectFormat.EnableSuppress = True
                oRpt.ReportDefinition.ReportObjects("chkW").ObjectFormat.EnableSuppress = True
                oRpt.ReportDefinition.ReportObjects("chkO").ObjectFormat.EnableSuppress = True
            End If
        End If
        ' chkViewPC shows or hides the prepaid and collect objects together, whichever one
        ' received text.
        If chkViewPC.Checked Then
            oRpt.ReportDefinition.ReportObjects("prepaid").ObjectFormat.EnableSuppress = False
            oRpt.ReportDefinition.ReportObjects("collect").ObjectFormat.EnableSuppress = False
        Else
            oRpt.ReportDefinition.ReportObjects("prepaid").ObjectFormat.EnableSuppress = True
            oRpt.ReportDefinition.ReportObjects("collect").ObjectFormat.EnableSuppress = True
        End If
        ' The final assignment to BL_NO1, whatever the attach branches wrote: blank for an
        ' "INSTRUCTION" bill type in any case, otherwise gBillHouseNoRpt.
        If UCase(BLType) = "INSTRUCTION" Then
            tsBLNO = oRpt.ReportDefinition.ReportObjects("BL_NO1")
            tsBLNO.Text = ""
        Else
            tsBLNO = oRpt.ReportDefinition.ReportObjects("BL_NO1")
            tsBLNO.Text = gBillHouseNoRpt

        End If
        ' Unticking cmdViewCBM hides Meas1 to Meas15 and the MeasAttach column. The measurement
        ' total in totalC is not affected.
        If cmdViewCBM.Checked = False Then
            For i = 0 To 14
                oRpt.ReportDefinition.ReportObjects("Meas" & (i + 1)).ObjectFormat.EnableSuppress = True
            Next
            oRpt.ReportDefinition.ReportObjects("MeasAttach").ObjectFormat.EnableSuppress = True
        End If
        ' Set after every branch, so on the normal path ShippingMarks never appears, whatever text
        ' it was given.
        oRpt.ReportDefinition.ReportObjects("ShippingMarks").ObjectFormat.EnableSuppress = True
        oRpt.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
        ' Margins come from gTopM, gBottomM, gLeftM and gRightM, and they take effect only through
        ' ApplyPageMargins.
        oMargins = oRpt.PrintOptions.PageMargins
        oMargins.topMargin = gTopM
        oMargins.bottomMargin = gBottomM
        oMargins.leftMargin = gLeftM
        oMargins.rightMargin = gRightM
        oRpt.PrintOptions.ApplyPageMargins(oMargins)
        'Page oriented 
        oRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        ' The viewer displays the document just built. Setting oRpt to Nothing drops only this
        ' local reference, not the viewer's.
        oRpt.Refresh()
        ReportViewer.Refresh()
        ReportViewer.ReportSource = oRpt
        ReportViewer.Show()
        oRpt = Nothing

        Exit Sub
' Reached on any run-time error. The partly filled document is still shown, then msgErr turns the
' error text into the message box content.
Err_:
        oRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        oRpt.Refresh()
        ReportViewer.Refresh()
        ReportViewer.ReportSource = oRpt
        ReportViewer.Show()
        oRpt = Nothing

        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Shared state between the Query methods and PrintRpt. Each query clears its table, refills it
    ''' inside its own DataSet, then points the field at Tables(0) of that DataSet; until the first
    ''' query runs, these fields are Nothing.
    ''' </summary>
    Public oTableBillOfLading_House As DataTable
    Public dsBillOfLading As New DataSet
    Public oTableDetailBillOfLading_House As DataTable
    Public dsDetailBillOfLading As New DataSet
    Public oTableCustomerInfo As DataTable
    Public dsCustomerInfo As New DataSet
    Public oTableCargoDesc As DataTable
    Public dsCargoDesc As New DataSet
    Public oTableCargoMarks As DataTable
    Public dsCargoMarks As New DataSet
    Public oTableCargoReMarks As DataTable
    Public dsCargoRemarks As New DataSet

    ''' <summary>
    ''' Select list for the container rows. DISTINCT drops identical rows produced by the joins to
    ''' Container and SEAL.
    ''' </summary>
    Private Const strDetailBillOfLadingSelect As String = "SELECT " & _
                    "Distinct Container.Container_No,CTN_CARGO_MEASUREMENT,UNIT_MEASUREMENT,Container.CTN_SIZE_TYPE ,SealNo, " & _
                    "Amount, Kind, Gross, Unit_Gross,HS_Code, temperature_setting,vent "

    Private Const strCustomerInfo As String = "Select " & _
                    "Shipper.Shipper_1, Shipper.Shipper_2 , Shipper.Shipper_3," & _
                    "Shipper.Shipper_4,Shipper.Shipper_5 , Shipper.Shipper_6 , " & _
                    "Shipper.Remarks as ShipperRemarks," & _
                    "Consignee.Consignee_1, Consignee.Consignee_2 , Consignee.Consignee_3," & _
                    "Consignee.Consignee_4,Consignee.Consignee_5 , Consignee.Consignee_6 , " & _
                    "Consignee.Remarks as ConsigneeRemarks," & _
                    "Notify.Notify_1 , Notify.Notify_2, Notify.Notify_3," & _
                    "Notify.Notify_4,Notify.Notify_5, Notify.Notify_6 , Notify.Remarks as NotifyRemarks "

    ''' <summary>
    ''' Base column list for the bill row. MakeQueryBillOfLading appends bookingno, agencyname,
    ''' bl_type, payer and shippingline, and adds the joins.
    ''' </summary>
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLading_House.BL_Id as BillOfLading_HouseId, ContainerOutboundNotify.carrier As Pre_Vessel,ContainerOutboundNotify.VoyNo as Pre_VoyNo, " & _
                    "BillOfLading_House.ServiceContract As ServiceContract, " & _
                    "PLACE_OF_RECEIPT_NAME, BL_CY_CFS_ITEM," & _
                    "Port_Of_Loading_Name,PLACE_OF_DESTINATION_NAME, Port_Of_Discharge_Name, " & _
                    "LOAD_DATE,Place_Of_Delivery_Name, PLACE_OF_DESTINATION_NAME, " & _
                    "DESCRIPTIONFORSHIPPER, REVENUETON, ToTalContainer," & _
                    "PreightCharges,EXCHANGE_RATE, PrepaidAt,PREPAID_OR_COLLECT, " & _
                    "PAYABLE_AT, PLACE_OF_BL_ISSUE_NAME, DATE_OF_ISSUE, Note," & _
                    "TOTALPREPAID_IN, NO_OF_ORIGINAL_BL, NO_OF_COPY_BL , notShowDes,BL_ClauseText ,SCAC_CODE "

    ''' <summary>
    ''' Fills the caller's table with at most one notify party, linked through the bill column named
    ''' by NotifyID. That column name goes into the SQL text inside brackets with any ] doubled,
    ''' while the bill id is passed as a parameter. On failure a message is shown, and dt may be
    ''' left with no rows.
    ''' </summary>
    Public Sub QueryNotify(ByRef dt As DataTable, ByVal NotifyID As String)
        Dim objDataAdapter As SqlDataAdapter
        Dim objCommand As SqlCommand
        Dim objConnection As SqlConnection
        Dim strQuery As String = " Select Top 1 Notify.Notify_1 ,Notify.Notify_2, Notify.Notify_3,Notify.Notify_4,Notify.Notify_5,Notify.Notify_6,Notify.Remarks as NotifyRemarks "
        strQuery = strQuery + " From (BillOfLading_house LEFT JOIN Notify On BillOfLading_House.[" + Replace(NotifyID, "]", "]]") + "]=Notify.Notify_ID) "
        strQuery = strQuery + " Where BillofLading_house.Continued=1 And BLH_ID=@BLH_ID And Notify.Notify_ID <>'{00000000-0000-0000-0000-000000000000}'"
        objConnection = New SqlConnection(strconnDG)
        objCommand = New SqlCommand(strQuery, objConnection)
        objCommand.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))
        objDataAdapter = New SqlDataAdapter(objCommand)
        Try
            ' Clearing first keeps rows from an earlier call from piling up, since Fill adds rows
            ' to an existing table.
            If dt.Rows.Count > 0 Then dt.Rows.Clear()
            ' The connection is not opened here; SqlDataAdapter.Fill opens and closes it itself.
            objDataAdapter.Fill(dt)
            Exit Sub
        Catch ex As Exception
            General.DisplayMessage(True, Err.Description, "", 48)
            Exit Sub
        Finally
            objConnection.Close()
            objConnection.Dispose()
            objCommand.Dispose()
            objDataAdapter.Dispose()
            objConnection = Nothing
            objCommand = Nothing
            objDataAdapter = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' When the form closes, makes the same ShowReport call with Nothing that PrintRpt makes at its
    ''' start.
    ''' </summary>
    Private Sub frmRptHouseBill_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ShowReport(ReportViewer, Nothing)
    End Sub
    ''' <summary>
    ''' Builds the report as soon as the form loads, using the current RptName, control states and
    ''' global bill id.
    ''' </summary>
    Private Sub frmRptMasterBill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PrintRpt("SHIPPING INSTRUCTION FILE A.M.S.")
    End Sub
    ''' <summary>
    ''' Returns a fixed query for the bill's shipper, consignee and notify text; both arguments are
    ''' ignored.
    ''' </summary>
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo Err_
        Dim strCustomerInfoSelect As String = " select shipper,consignee,notify "
        strCustomerInfoSelect = strCustomerInfoSelect & " FROM BillOfLading_House  "
        strCustomerInfoSelect = strCustomerInfoSelect & "  "
        strCustomerInfoSelect = strCustomerInfoSelect & "  "
        strCustomerInfoSelect = strCustomerInfoSelect & "WHERE "

        strCustomerInfoSelect = strCustomerInfoSelect & "BillOfLading_House.BLH_ID= @BLH_ID "

        strCustomerInfoSelect = strCustomerInfoSelect & "And BillOfLading_House.Continued=1"
        Return strCustomerInfoSelect
Err_:
        MsgBox(msgErr(Me, Err.Description))
        Return strCustomerInfoSelect
    End Function
    Private Function MakeQueryDetailBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 14) As String
        On Error GoTo Err_
        Dim strDetailBillOfLadingSelect1 As String = strDetailBillOfLadingSelect

        strDetailBillOfLadingSelect1 &= " FROM ((Cargo_House LEFT JOIN Container On Cargo_House.CTN_ID=Container.CTN_ID) "
        strDetailBillOfLadingSelect1 &= " LEFT JOIN SEAL On Cargo_House.SEAL_ID=SEAL.SEAL_ID) "
        strDetailBillOfLadingSelect1 &= "WHERE "

        strDetailBillOfLadingSelect1 &= "Cargo_House.BLH_Id = @BLH_ID "
        strDetailBillOfLadingSelect1 &= "And Cargo_House.Continued=1 "

        Return strDetailBillOfLadingSelect1
Err_:
        MsgBox(msgErr(Me, Err.Description))
        Return strDetailBillOfLadingSelect1
    End Function
    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo Err_
        Dim strBillOfLading As String = strBillOfLadingSelect

        strBillOfLading = strBillOfLading & " ,bookingno,agencyname,bl_type,payer,shippingline FROM ((((BillOfLading_House left join ContainerOutboundNotify on BillOfLading_House.ContainerOutboundNotifyid=ContainerOutboundNotify.ContainerOutboundNotifyid )"
        strBillOfLading = strBillOfLading & "left join SailingSchedule on ContainerOutBoundNotify.SailingScheduleID=SailingSchedule.SailingScheduleID) "
        strBillOfLading = strBillOfLading & " left join Vessel on Vessel.Vessel_ID=SailingSchedule.Vessel_Id) " & _
                                            " LEFT JOIN BL_Clause On BL_Clause.BL_ClauseID=BillOfLading_house.BL_ClauseID)"
        strBillOfLading = strBillOfLading & "WHERE " & _
        "(BillOfLading_House.BLH_ID = @BLH_ID) "
        strBillOfLading = strBillOfLading + "And ("

        strBillOfLading = strBillOfLading + "BillOfLading_House.Continued = 1 "
        strBillOfLading = strBillOfLading + ") "

        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return strBillOfLading & argCriteria
        End If

        Return strBillOfLading
Err_:
        MsgBox(msgErr(Me, Err.Description))
        Return strBillOfLading
    End Function
    Private Sub QueryBillOfLading_House(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_

        Dim objConnection As New SqlConnection(strconnDG)

        Dim objDataSet As New DataSet
        Dim objCommand As SqlCommand
        Dim objDataAdapter As SqlDataAdapter
        Dim strQuery As String
        ' IsNothing is false for the default "", so the Else branch normally builds the query with
        ' the given criteria.
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryBillOfLading()
        Else
            strQuery = MakeQueryBillOfLading(argCriteria, index)
        End If
        objCommand = New SqlCommand(strQuery, objConnection)
        objCommand.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))

        objDataAdapter = New SqlDataAdapter(objCommand)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        If Not IsNothing(oTableBillOfLading_House) Then
            oTableBillOfLading_House.Clear()
        End If
        ' Opening the connection before Fill makes the adapter leave it open; the Dispose call
        ' afterwards closes it.
        objConnection.Open()
        objDataAdapter.Fill(dsBillOfLading, "BillOfLadingList")
        oTableBillOfLading_House = dsBillOfLading.Tables(0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        objConnection.Dispose()
        Exit Sub
Err_:
        If Not IsNothing(objConnection) Then objConnection.Dispose()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Same pattern for the container rows into oTableDetailBillOfLading_House. Every row is
    ''' returned, and PrintRpt decides how many fit the slots.
    ''' </summary>
    Private Sub QueryDetailBillOfLading_House(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_

        Dim objConnection As New SqlConnection(strconnDG)

        Dim objDataSet As New DataSet
        Dim objCommand As SqlCommand
        Dim objDataAdapter As SqlDataAdapter
        Dim strQuery As String
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryDetailBillOfLading()
        Else
            strQuery = MakeQueryDetailBillOfLading(argCriteria, index)
        End If
        objCommand = New SqlCommand(strQuery, objConnection)
        objCommand.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))

        objDataAdapter = New SqlDataAdapter(objCommand)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        objConnection.Open()
        If Not IsNothing(oTableDetailBillOfLading_House) Then
            oTableDetailBillOfLading_House.Clear()
        End If
        objDataAdapter.Fill(dsDetailBillOfLading, "DetailBillOfLadingList")
        oTableDetailBillOfLading_House = dsDetailBillOfLading.Tables(0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        objConnection.Dispose()
        Exit Sub
Err_:
        If Not IsNothing(objConnection) Then objConnection.Dispose()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Same pattern for the shipper, consignee and notify text into oTableCustomerInfo.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_

        Dim objConnection As New SqlConnection(strconnDG)

        Dim objDataSet As New DataSet
        Dim objCommand As SqlCommand
        Dim objDataAdapter As SqlDataAdapter
        Dim strQuery As String
        If IsNothing(argCriteria) Then
            strQuery = MakeQueryCustomerInfo()
        Else
            strQuery = MakeQueryCustomerInfo(argCriteria, index)
        End If
        objCommand = New SqlCommand(strQuery, objConnection)
        objCommand.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))

        objDataAdapter = New SqlDataAdapter(objCommand)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        objConnection.Open()
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If
        objDataAdapter.Fill(dsCustomerInfo, "BillOfLadingList")
        oTableCustomerInfo = dsCustomerInfo.Tables(0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        objConnection.Dispose()
        Exit Sub
Err_:
        If Not IsNothing(objConnection) Then objConnection.Dispose()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Loads the bill's description rows, of which PrintRpt uses only the first. The arguments play
    ''' no part in the query.
    ''' </summary>
    Public Sub QueryCargoDescription(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_

        Dim objConnection As New SqlConnection(strconnDG)

        Dim objDataSet As New DataSet
        Dim objCommand As SqlCommand
        Dim objDataAdapter As SqlDataAdapter
        Dim strQuery As String
        strQuery = "Select Description from CARGOHouse_DESCRIPTION Where BLH_ID=@BLH_ID "
        objCommand = New SqlCommand(strQuery, objConnection)
        objCommand.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))

        objDataAdapter = New SqlDataAdapter(objCommand)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        objConnection.Open()
        If Not IsNothing(oTableCargoDesc) Then
            oTableCargoDesc.Clear()
        End If
        objDataAdapter.Fill(dsCargoDesc, "CargoDesc")
        oTableCargoDesc = dsCargoDesc.Tables(0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        objConnection.Dispose()
        Exit Sub
Err_:
        If Not IsNothing(objConnection) Then objConnection.Dispose()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Loads the bill's marks rows into oTableCargoMarks. Whether any exist decides where the marks
    ''' are placed and whether the "SHIPPING MARKS" attach branch does anything.
    ''' </summary>
    Public Sub QueryCargoMarks(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_

        Dim objConnection As New SqlConnection(strconnDG)

        Dim objDataSet As New DataSet
        Dim objCommand As SqlCommand
        Dim objDataAdapter As SqlDataAdapter
        Dim strQuery As String
        strQuery = "Select MARKS from CARGOHouse_MARKS Where BLH_ID=@BLH_ID"
        objCommand = New SqlCommand(strQuery, objConnection)
        objCommand.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))

        objDataAdapter = New SqlDataAdapter(objCommand)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        objConnection.Open()
        If Not IsNothing(oTableCargoMarks) Then
            oTableCargoMarks.Clear()
        End If
        objDataAdapter.Fill(dsCargoMarks, "CargoMarks")
        oTableCargoMarks = dsCargoMarks.Tables(0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        objConnection.Dispose()
        Exit Sub
Err_:
        If Not IsNothing(objConnection) Then objConnection.Dispose()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Loads the cargo remarks rows; only the first feeds txtReMarks.
    ''' </summary>
    Public Sub QueryCargoRemarks(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo Err_

        Dim objConnection As New SqlConnection(strconnDG)

        Dim objDataSet As New DataSet
        Dim objCommand As SqlCommand
        Dim objDataAdapter As SqlDataAdapter
        Dim strQuery As String
        strQuery = "Select CARGO_REMARKS from CARGOHouse_Remarks Where BLH_ID=@BLH_ID "
        objCommand = New SqlCommand(strQuery, objConnection)
        objCommand.Parameters.AddWithValue("@BLH_ID", If(gBillOfLadingHouseRpt, ""))

        objDataAdapter = New SqlDataAdapter(objCommand)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        objConnection.Open()
        If Not IsNothing(oTableCargoReMarks) Then
            oTableCargoReMarks.Clear()
        End If
        objDataAdapter.Fill(dsCargoRemarks, "CargoRemarks")
        oTableCargoReMarks = dsCargoRemarks.Tables(0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        objConnection.Dispose()
        Exit Sub
Err_:
        If Not IsNothing(objConnection) Then objConnection.Dispose()
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Wired to both combo boxes but empty, so a new attach choice takes effect only on the next
    ''' PrintRpt.
    ''' </summary>
    Private Sub cboBillType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBillType.SelectedIndexChanged, cboAttach.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Also empty, so ticking the box takes effect only on the next PrintRpt.
    ''' </summary>
    Private Sub chkPrintAttachList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrintAttachList.CheckedChanged

    End Sub
    ''' <summary>
    ''' Rebuilds the whole report with the same fixed bill type the Load handler uses, picking up
    ''' the current control values.
    ''' </summary>
    Private Sub cmdrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrefresh.Click
        PrintRpt("SHIPPING INSTRUCTION FILE A.M.S.")
    End Sub

    ''' <summary>
    ''' Also handles cmdrefresh.Click but does nothing, so a click still runs PrintRpt only once.
    ''' </summary>
    Private Sub cmdrefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrefresh.Click

    End Sub
End Class

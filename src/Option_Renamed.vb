Option Strict Off
Option Explicit On
' Module Option (renamed by the upgrade): paths, report margins and the ids handed to report/print forms.
Module Option_Renamed
    Public StartupPath As String = ""
    Public gTopM As Integer
    Public gBottomM As Integer
    Public gLeftM As Integer
    Public gRightM As Integer
    Public rong As Integer

    ' Bill / report hand-over
    Public gBillNoInBound As String = ""
    Public gBillOfLadingRpt As String = ""
    Public gBillNoRpt As String = ""
    Public FreightnoteotherFN As Boolean
    Public chkPrepaidFN As Boolean
    Public gBillOfLadingHouseRpt As String = ""
    Public gBillHouseNoRpt As String = ""
    Public gBillNoManifest As String = ""
    Public gBillNoManifestid As String = ""

    ' Job / customer hand-over
    Public gInboundID As String = ""
    Public gInboundCusID As String = ""
    Public gLogisticsID As String = ""
    Public gLogisticsCusID As String = ""
    Public gCourierCusID As String = ""
    Public gServiceID As String = ""
    Public gServiceClientID As String = ""
    Public gServiceClientCusID As String = ""
    Public gBl_IdChitiet As String = ""
    Public gAgencyNameChitiet As String = ""

    ' Debit / credit / netting notes (cấn trừ)
    Public gBillInDebit As String = ""
    Public gCusIdInDebit As String = ""
    Public gBillInCredit As String = ""
    Public gCusIdInCredit As String = ""
    Public gIndebit1 As String = ""
    Public gBillOutBoundDebit As String = ""
    Public gCusIdOutboundDebit As String = ""
    Public gBillOutboundCredit As String = ""
    Public gCusIdOutboundCredit As String = ""
    Public gBillInBoundDebit As String = ""
    Public gCusIdInboundDebit As String = ""
    Public gBillInboundCredit As String = ""
    Public gCusIdInboundCredit As String = ""
    Public gBillInCantrutheobill As String = ""
    Public gCusIdInCantruTheoBill As String = ""
    Public gBillInCantrutheoLot As String = ""
    Public gCusIdInCantruTheoLot As String = ""
    Public gCusLotID As String = ""

    ' One id per print / view form
    Public gBillInboundID As String = ""
    Public gFormLabelIB As String = ""
    Public gBookingID As String = ""
    Public gPrintBookingID As String = ""
    Public gPrintArrivalDOAuthorizedID As String = ""
    Public gPrintCongvanID As String = ""
    Public gPrintPhieuchiID As String = ""
    Public gPhieuchiSITCID As String = ""
    Public gPhieuchiID As String = ""
    Public gPhieuthuID As String = ""
    Public gTaxInvoiceID As String = ""
    Public gTaxInvoice_cusID As String = ""
    Public gSohoadon As String = ""
    Public gSComboBillTaxInvoice As String = ""
    Public gSFormTaxInvoice As String = ""
    Public gSo As String = ""
    Public gQuotationID As String = ""
    Public gViewHistory As String = ""
    Public gHinh As String = ""
End Module

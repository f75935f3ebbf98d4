Option Strict Off
Option Explicit On
' Biến dùng chung của phiên làm việc (session and UI globals).
Module Variable
    ' Đăng nhập: from the command line (-S -D -U -L) and frmLogin
    Public strUserId As String = ""
    Public strUserName As String = ""
    Public strPassword As String = ""
    Public strServer As String = ""
    Public strDatabase As String = ""
    Public strUserOnlineId As String = ""
    Public LoginSucceeded As Boolean
    Public gLang As String = ""
    Public gCompanyE As String = ""
    Public gSaleCode As String = ""
    Public gIsCALTEZAAdmin As Boolean
    Public gOptCurProfile As String = ""
    Public gBillOfLadingNumber As String = ""

    ' Giao diện
    Public ctrFrmMain As Form
    Public objProfile As New clsProfile
    Public gMaunen As Color = Color.AliceBlue
    Public gMauFra As Color = Color.AliceBlue
    Public mbkColor As Color = Color.White
    Public mcbkColor As Color = Color.White
    Public mcfrColor As Color = Color.Black
    Public msbkColor As Color = SystemColors.Highlight
    Public msfrColor As Color = SystemColors.HighlightText
    Public mAlign As DataGridViewContentAlignment = DataGridViewContentAlignment.MiddleLeft
    Public mFont As Font = New Font("Microsoft Sans Serif", 8.25!)
    Public screenbkH As Integer
    Public screenbkV As Integer
    Public gPageSize As String = ""

    ' Định dạng (set in frmMain_Load)
    Public gDecimalSymbol As String
    Public gThousandSymbol As String
    Public gListSeparator As String
    Public gMonthly As String
    Public gQuaterly As String
    Public gYearly As String
    Public gDoubleFormat As String
    Public gDateFormat As String
    Public gDateTimeFormat As String

    ' Picker and filter hand-over (SearchCombo, frmFilter)
    Public gNameForm As String = ""
    Public gSForm As String = ""
    Public gSCombo As String = ""
    Public gSearchID As String = ""
    Public gSearchCode As String = ""

    ' Selected jobs
    Public gOutboundID As String = ""
    Public gOutboundCusID As String = ""
    Public gSOAID As String = ""
    Public keyref As String = ""
    Public Varid As String = ""
End Module

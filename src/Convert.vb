Option Strict Off
Option Explicit On
' Đọc số tiền thành chữ (amounts in Vietnamese and English words). Note: this module hides System.Convert.
Module Convert
    Private ReadOnly VDigit() As String = {"không", "một", "hai", "ba", "bốn", "năm", "sáu", "bảy", "tám", "chín"}
    Private ReadOnly VGroup() As String = {"", " nghìn", " triệu", " tỷ", " nghìn tỷ", " triệu tỷ"}
    Private ReadOnly EOnes() As String = {"zero", "one", "two", "three", "four", "five", "six", "seven", "eight", "nine", "ten", "eleven", "twelve", "thirteen", "fourteen", "fifteen", "sixteen", "seventeen", "eighteen", "nineteen"}
    Private ReadOnly ETens() As String = {"", "", "twenty", "thirty", "forty", "fifty", "sixty", "seventy", "eighty", "ninety"}
    Private ReadOnly EGroup() As String = {"", " thousand", " million", " billion", " trillion", " quadrillion"}

    ''' <summary>Số tiền bằng chữ: e.g. 1250000, "VND" gives "Một triệu hai trăm năm mươi nghìn đồng".</summary>
    Public Function VNumberToWord(ByVal amount As Object, ByVal currency As String) As String
        Dim cur As String = UCase(Trim(currency & ""))
        Dim n As Decimal = Math.Round(CDec(CDbl(amount)), IIf(cur = "VND" Or cur = "", 0, 2))
        Dim s As String = IIf(n < 0, "âm ", "")
        n = Math.Abs(n)
        Dim whole As Decimal = Decimal.Truncate(n)
        Dim cents As Integer = CInt((n - whole) * 100)
        s = s & VWords(whole)
        Select Case cur
            Case "VND", "" : s = s & " đồng"
            Case "USD" : s = s & " đô la Mỹ"
            Case "EUR" : s = s & " euro"
            Case Else : s = s & " " & currency
        End Select
        If cents > 0 Then s = s & " và " & VWords(cents) & " xu"
        Return UCase(Left(s, 1)) & Mid(s, 2)
    End Function

    ''' <summary>Amount in English words: e.g. 1250.5, "USD" gives "One thousand two hundred fifty US dollars and fifty cents".</summary>
    Public Function ENumberToWord(ByVal amount As Object, ByVal currency As String) As String
        Dim cur As String = UCase(Trim(currency & ""))
        Dim n As Decimal = Math.Round(CDec(CDbl(amount)), IIf(cur = "VND", 0, 2))
        Dim s As String = IIf(n < 0, "minus ", "")
        n = Math.Abs(n)
        Dim whole As Decimal = Decimal.Truncate(n)
        Dim cents As Integer = CInt((n - whole) * 100)
        Dim plural As Boolean = whole <> 1
        s = s & EWords(whole)
        Select Case cur
            Case "USD", "" : s = s & IIf(plural, " US dollars", " US dollar")
            Case "VND" : s = s & " Vietnam dong"
            Case "EUR" : s = s & IIf(plural, " euros", " euro")
            Case Else : s = s & " " & currency
        End Select
        If cents > 0 Then s = s & " and " & EWords(cents) & IIf(cents = 1, " cent", " cents")
        Return UCase(Left(s, 1)) & Mid(s, 2)
    End Function

    Private Function VWords(ByVal n As Decimal) As String
        If n = 0 Then Return VDigit(0)
        Dim groups As New List(Of Integer)
        Do While n > 0
            groups.Add(CInt(n Mod 1000))
            n = Decimal.Truncate(n / 1000)
        Loop
        Dim s As String = ""
        For g As Integer = groups.Count - 1 To 0 Step -1
            If groups(g) > 0 Then
                s = s & IIf(s = "", "", " ") & VTriple(groups(g), g < groups.Count - 1) & VGroup(g)
            End If
        Next
        Return s
    End Function

    ' Ba chữ số; full = write "không trăm"/"lẻ" as inside a longer number.
    Private Function VTriple(ByVal n As Integer, ByVal full As Boolean) As String
        Dim h As Integer = n \ 100, t As Integer = (n \ 10) Mod 10, u As Integer = n Mod 10
        Dim s As String = ""
        If h > 0 Or full Then s = VDigit(h) & " trăm"
        If t = 0 Then
            If u > 0 And s <> "" Then s = s & " lẻ"
        ElseIf t = 1 Then
            s = s & IIf(s = "", "", " ") & "mười"
        Else
            s = s & IIf(s = "", "", " ") & VDigit(t) & " mươi"
        End If
        If u > 0 Then
            Dim w As String = VDigit(u)
            If u = 1 And t > 1 Then w = "mốt"
            If u = 5 And t > 0 Then w = "lăm"
            s = s & IIf(s = "", "", " ") & w
        End If
        Return s
    End Function

    Private Function EWords(ByVal n As Decimal) As String
        If n = 0 Then Return EOnes(0)
        Dim s As String = "", g As Integer = 0
        Do While n > 0
            Dim part As Integer = CInt(n Mod 1000)
            If part > 0 Then s = ETriple(part) & EGroup(g) & IIf(s = "", "", " ") & s
            n = Decimal.Truncate(n / 1000)
            g += 1
        Loop
        Return s
    End Function

    Private Function ETriple(ByVal n As Integer) As String
        Dim s As String = ""
        If n >= 100 Then s = EOnes(n \ 100) & " hundred"
        n = n Mod 100
        If n > 0 Then
            If s <> "" Then s = s & " "
            If n < 20 Then
                s = s & EOnes(n)
            Else
                s = s & ETens(n \ 10) & IIf(n Mod 10 > 0, "-" & EOnes(n Mod 10), "")
            End If
        End If
        Return s
    End Function
End Module

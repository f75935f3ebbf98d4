Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
' Truy cập dữ liệu và các hàm chung (data access and general helpers).
Module Module_CSCL
    ' OLE DB style for ADODB / SqlClient style for SqlConnection; both built by frmLogin.
    Public strconn As String = ""
    Public strconnDG As String = ""

    ''' <summary>Runs a SELECT on strconnDG. Tables(0) is always there; errors are raised.</summary>
    Public Function ReadDataSet(ByVal strSQL As String) As DataSet
        Dim ds As New DataSet
        Using da As New SqlDataAdapter(strSQL, strconnDG)
            da.Fill(ds)
        End Using
        If ds.Tables.Count = 0 Then ds.Tables.Add()
        Return ds
    End Function

    Public Function ReadTable(ByVal strSQL As String) As DataTable
        Return ReadDataSet(strSQL).Tables(0)
    End Function

    ' Câu lệnh có tham số @p0, @p1 ... (values are parameters)
    Private Function NewCommand(ByVal cn As SqlConnection, ByVal strSQL As String, ByVal args() As Object) As SqlCommand
        Dim cmd As New SqlCommand(strSQL, cn)
        For i As Integer = 0 To args.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, IIf(args(i) Is Nothing, DBNull.Value, args(i)))
        Next
        Return cmd
    End Function

    Friend Function ReadParams(ByVal strSQL As String, ByVal ParamArray args() As Object) As DataTable
        Dim tb As New DataTable
        Using cn As New SqlConnection(strconnDG)
            Using da As New SqlDataAdapter(NewCommand(cn, strSQL, args))
                da.Fill(tb)
            End Using
        End Using
        Return tb
    End Function

    Friend Function ScalarParams(ByVal strSQL As String, ByVal ParamArray args() As Object) As Object
        Using cn As New SqlConnection(strconnDG)
            cn.Open()
            Return NewCommand(cn, strSQL, args).ExecuteScalar()
        End Using
    End Function

    Friend Function ExecParams(ByVal strSQL As String, ByVal ParamArray args() As Object) As Integer
        Using cn As New SqlConnection(strconnDG)
            cn.Open()
            Return NewCommand(cn, strSQL, args).ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>The text the caller shows: the error, then the form (and place) it came from.</summary>
    Public Function msgErr(ByVal frm As Object, ByVal description As String, Optional ByVal extra As String = "") As String
        Dim where As String = ""
        If TypeOf frm Is Control Then where = CType(frm, Control).Name
        If extra <> "" Then where = where & IIf(where = "", "", ": ") & extra
        If where = "" Then Return description
        Return description & vbCrLf & "<" & where & ">"
    End Function

    ''' <summary>Tỷ giá: rate of the currency to VND valid on rateDate ("" = latest); VND is 1.</summary>
    Public Function tigia(ByVal currency As String, ByVal rateDate As String) As Double
        currency = Trim(currency)
        If currency = "" Or UCase(currency) = "VND" Then Return 1
        Dim v As Object = Nothing
        If IsDate(rateDate) Then
            v = ScalarParams("SELECT TOP 1 exchange FROM CURRENCY WHERE currency = @p0 AND updatetime < @p1 ORDER BY updatetime DESC", currency, CDate(rateDate).Date.AddDays(1))
        End If
        If v Is Nothing OrElse IsDBNull(v) Then
            v = ScalarParams("SELECT TOP 1 exchange FROM CURRENCY WHERE currency = @p0 ORDER BY updatetime DESC", currency)
        End If
        If v Is Nothing OrElse IsDBNull(v) Then Return 0
        Return CDbl(v)
    End Function

    ''' <summary>Tiền công nợ: the customer's unpaid debit amounts over the inbound, outbound and logistics jobs.</summary>
    Public Function tienCongno(ByVal customerId As String, ByVal mode As String) As Double
        Dim total As Double = 0
        If Trim(customerId) = "" Then Return 0
        For Each t As String In New String() {"inboundfreight", "outboundfreight", "logisticsfreight"}
            Dim v As Object = ScalarParams("SELECT SUM(price) FROM " & t & " WHERE customerid = @p0 AND debitcredit = 'Debit' AND ISNULL(paycheck, 0) = 0", customerId)
            If Not IsDBNull(v) AndAlso v IsNot Nothing Then total += CDbl(v)
        Next
        Return total
    End Function

    ''' <summary>One value of table [Option], or defaultValue when there is no row.</summary>
    Public Function getOptionValue(ByVal frmName As String, ByVal department As String, ByVal optionCode As String, ByVal optionName As String, ByVal defaultValue As String) As String
        Dim v As Object = ScalarParams("SELECT TOP 1 optionvalue FROM [Option] WHERE frmName = @p0 AND Department = @p1 AND OptionCode = @p2 AND optionname = @p3", frmName, department, optionCode, optionName)
        If v Is Nothing OrElse IsDBNull(v) Then Return defaultValue
        Return v.ToString
    End Function

    Public Function getUserName(ByVal userId As String) As String
        Dim v As Object = ScalarParams("SELECT Name FROM UserList WHERE Usr = @p0", userId)
        If v Is Nothing OrElse IsDBNull(v) OrElse v.ToString = "" Then Return userId
        Return v.ToString
    End Function

    ''' <summary>Next booking number: a counter kept in [Option] (BookingNo), raised by one on each call.</summary>
    Public Function GetBookingNumberFromDB() As String
        Dim n As Long = Val(getOptionValue("ContainerOutBoundNotify", "OB", "BookingNo", "BookingNo", "0")) + 1
        If ExecParams("UPDATE [Option] SET optionvalue = @p0 WHERE frmName = 'ContainerOutBoundNotify' AND Department = 'OB' AND OptionCode = 'BookingNo' AND optionname = 'BookingNo'", CStr(n)) = 0 Then
            ExecParams("INSERT INTO [Option] (OptionId, frmName, Department, OptionCode, optionname, optionvalue, continued) VALUES (@p0, 'ContainerOutBoundNotify', 'OB', 'BookingNo', 'BookingNo', @p1, 1)", Guid.NewGuid, CStr(n))
        End If
        Return Strings.Format(n, "000000")
    End Function

    ''' <summary>Lưu lịch sử: copies the row table.keyField = keyValue (as XML) into the history table before it changes.</summary>
    Public Sub copyHistory(ByVal table As String, ByVal keyField As String, ByVal keyValue As String, Optional ByVal historyTable As String = "history")
        Dim tb As DataTable = ReadParams("SELECT * FROM " & table & " WHERE " & keyField & " = @p0", keyValue)
        If tb.Rows.Count = 0 Then Exit Sub
        tb.TableName = table
        Dim sw As New IO.StringWriter
        tb.WriteXml(sw)
        ExecParams("INSERT INTO [" & historyTable & "] (HistoryId, TableName, KeyField, KeyValue, Data, UserId, UpdateTime) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, GETDATE())", Guid.NewGuid, table, keyField, keyValue, sw.ToString, strUserId)
    End Sub

    ''' <summary>The columns that name a bill or hold its state rather than describe it: CopyHBL leaves them as they are on the target.</summary>
    Private ReadOnly BillIdentity As String() = {"ref", "hbl", "hblhawb", "nodebit", "nocredit", "logistics_id", "closefile", "approve", "editable", "continued", "userupdate", "dateupdate"}

    ''' <summary>Copies the bill table.keyField = sourceId onto the bill targetField = targetId: its details, not its
    ''' identity (its id, REF, HBL/HAWB, debit/credit note numbers) nor its state (closed, approved, editable, continued,
    ''' last update). Nothing is copied while either bill is unchosen.</summary>
    Public Sub CopyHBL(ByVal table As String, ByVal keyField As String, ByVal sourceId As String, ByVal targetField As String, ByVal targetId As String)
        If sourceId = "" Or targetId = "" Then Exit Sub
        Dim tb As DataTable = ReadParams("SELECT * FROM " & table & " WHERE " & keyField & " = @p0", sourceId)
        If tb.Rows.Count = 0 Then Exit Sub
        Dim sets As String = "", args As New List(Of Object)
        args.Add(targetId)
        For Each c As DataColumn In tb.Columns
            If String.Compare(c.ColumnName, keyField, True) <> 0 And String.Compare(c.ColumnName, targetField, True) <> 0 And Array.IndexOf(BillIdentity, c.ColumnName.ToLower) < 0 Then
                args.Add(tb.Rows(0)(c))
                sets = sets & IIf(sets = "", "", ", ") & "[" & c.ColumnName & "] = @p" & (args.Count - 1)
            End If
        Next
        If sets <> "" Then ExecParams("UPDATE " & table & " SET " & sets & " WHERE " & targetField & " = @p0", args.ToArray)
    End Sub

    Public Sub CopyHBLOut(ByVal table As String, ByVal keyField As String, ByVal sourceId As String, ByVal targetField As String, ByVal targetId As String)
        CopyHBL(table, keyField, sourceId, targetField, targetId)
    End Sub

    ''' <summary>Copies the freight rows of sourceId (keyField) as new rows of targetId (targetField), each with a new id.</summary>
    Public Sub CopyHBLFreight(ByVal table As String, ByVal keyField As String, ByVal sourceId As String, ByVal targetField As String, ByVal targetId As String)
        Dim tb As DataTable = ReadParams("SELECT * FROM " & table & " WHERE " & keyField & " = @p0", sourceId)
        For Each r As DataRow In tb.Rows
            Dim cols As String = "", vals As String = "", args As New List(Of Object)
            For Each c As DataColumn In tb.Columns
                Dim v As Object = r(c)
                If String.Compare(c.ColumnName, table & "id", True) = 0 Then v = Guid.NewGuid
                If String.Compare(c.ColumnName, targetField, True) = 0 Then v = targetId
                args.Add(v)
                cols = cols & IIf(cols = "", "", ", ") & "[" & c.ColumnName & "]"
                vals = vals & IIf(vals = "", "", ", ") & "@p" & (args.Count - 1)
            Next
            ExecParams("INSERT INTO " & table & " (" & cols & ") VALUES (" & vals & ")", args.ToArray)
        Next
    End Sub

    ''' <summary>Number with thousands grouping, still readable by CDbl.</summary>
    Public Function FormatString(ByVal value As Object) As String
        If IsDBNull(value) OrElse value Is Nothing OrElse Trim(value.ToString) = "" Then Return "0"
        Return Strings.Format(CDbl(value), "#,##0.##")
    End Function

    ''' <summary>Printable name of a port code (PREPAIDAT, Payable_At ...); the code itself when unknown.</summary>
    Public Function TSName(ByVal code As String) As String
        If Trim(code) = "" Then Return code
        Dim v As Object = ScalarParams("SELECT TOP 1 port FROM port WHERE port_code = @p0", Trim(code))
        If v Is Nothing OrElse IsDBNull(v) OrElse v.ToString = "" Then Return code
        Return v.ToString
    End Function

    ''' <summary>Cuts the first line of at most 35 characters (at a space when there is one) off text and returns it.</summary>
    Public Function SplitLenght35(ByRef text As String) As String
        If text Is Nothing Then text = ""
        If text.Length <= 35 Then
            SplitLenght35 = text
            text = ""
            Exit Function
        End If
        Dim n As Integer = text.LastIndexOf(" "c, 35)
        If n <= 0 Then n = 35
        SplitLenght35 = text.Substring(0, n).TrimEnd
        text = text.Substring(n).TrimStart
    End Function

    Public Function CheckRez(ByVal width As Integer, ByVal height As Integer) As Boolean
        Return Screen.PrimaryScreen.Bounds.Width = width And Screen.PrimaryScreen.Bounds.Height = height
    End Function

    ''' <summary>Gửi mail through the SMTP server named in [Option] (optioncode EmailServer).</summary>
    Public Sub SendMail(ByVal fromAddr As String, ByVal toAddr As String, ByVal subject As String, ByVal body As String, Optional ByVal cc As String = "", Optional ByVal attachment As String = "")
        Dim host As Object = ScalarParams("SELECT TOP 1 optionvalue FROM [Option] WHERE optioncode = 'EmailServer'")
        Dim msg As New Net.Mail.MailMessage()
        msg.From = New Net.Mail.MailAddress(fromAddr)
        msg.To.Add(toAddr.Replace(";", ","))
        If cc <> "" Then msg.CC.Add(cc.Replace(";", ","))
        msg.Subject = subject
        msg.Body = body
        If attachment <> "" Then msg.Attachments.Add(New Net.Mail.Attachment(attachment))
        Using smtp As New Net.Mail.SmtpClient(CStr(host))
            smtp.Send(msg)
        End Using
        msg.Dispose()
    End Sub

    Public Sub SendMailMessageArrivalALVARA(ByVal senderName As String, ByVal recipientName As String, ByVal toAddr As String, ByVal cc As String, ByVal subject As String, ByVal body As String, ByVal attachment As String)
        SendMail(MailSender(senderName), toAddr, subject, body, cc, attachment)
    End Sub

    Public Sub SendMailBookingALVARA(ByVal senderName As String, ByVal toAddr As String, ByVal cc As String, ByVal bcc As String, ByVal subject As String, ByVal body As String, ByVal attachment As String)
        SendMail(MailSender(senderName), toAddr, subject, body, cc, attachment)
    End Sub

    ' Người gửi: an address as given, else the user's e-mail in UserList.
    Private Function MailSender(ByVal name As String) As String
        If InStr(name, "@") > 0 Then Return name
        Dim v As Object = ScalarParams("SELECT Email FROM UserList WHERE Usr = @p0", strUserId)
        If v Is Nothing OrElse IsDBNull(v) Then Return ""
        Return v.ToString
    End Function

    ''' <summary>Closes an ADODB recordset left open by an error, dropping any AddNew or edit not yet saved
    ''' first (ADO refuses Close while one is pending). Errors here are ignored: it only cleans up.</summary>
    Friend Sub CloseRecordset(ByVal rs As ADODB.Recordset)
        On Error Resume Next
        If rs.State <> ADODB.ObjectStateEnum.adStateClosed Then
            If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
            rs.Close()
        End If
    End Sub

    ''' <summary>Shows a report in the viewer, then closes and disposes the one it showed before (if another).
    ''' Nothing releases the shown report, as a print form does when it closes.</summary>
    Friend Sub ShowReport(ByVal viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer, ByVal report As Object)
        Dim old As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(viewer.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        viewer.ReportSource = report
        If old IsNot Nothing AndAlso old IsNot report Then
            old.Close()
            old.Dispose()
        End If
    End Sub
End Module

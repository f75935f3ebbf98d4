' Looks up a typed bill or container number in local shipment tables to find its shipping line and
' master bill or container number, then opens that line's tracking page in embedded browsers.
' Button1_Click and Button4_Click run the same four lookups in order: outbound master bill,
' inbound house bill, outbound container, then inbound container. Both leave their results in the
' shared mbl, container and carrier fields. Button1_Click builds a URL for WebBrowser1, while
' Button4_Click loads either a local HTML file from the startup folder or a carrier page into
' WebBrowser3. WebBrowser3_DocumentCompleted then reads carrier again to fill and submit that
' page's form, so carrier must hold the right line when the load completes.
Imports System.IO
Imports System.Windows.Forms
Imports System.Net

Public Class frmtracking
    ''' <summary>
    ''' The next three fields are filled by the lookups and read later by the DocumentCompleted
    ''' handlers. mbl and container start empty on each search, and carrier is matched with Like
    ''' patterns.
    ''' </summary>
    Dim mbl As String
    Dim carrier As String
    Dim container As String
    ''' <summary>
    ''' Holds the tracking URL that Button1_Click gives to WebBrowser1, not a query. Button1_Click
    ''' never clears it, so a click whose carrier matches no pattern navigates to the previous URL.
    ''' </summary>
    Dim sql As String
    Dim dongmo As Boolean = False

    ''' <summary>
    ''' Resolves textbox1's text to a number and a shipping line, then chooses a URL from the
    ''' carrier patterns and ComboBox1's choice.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Try
            Dim ds As New DataSet
            Dim sqlstr As String
            ' These fields are cleared so that values from an earlier search cannot satisfy the
            ' mbl = "" tests below or feed the URL.
            mbl = ""
            container = ""
            carrier = ""
            ' Each single quote is doubled so the text stays inside the SQL string literal; for
            ' example, AB'C becomes AB''C. Only the first returned row is used.
            sqlstr = "select * from outbound where mblmawb='" & textbox1.Text.Replace("'", "''") & "' "
            ds = ReadDataSet(sqlstr)

            If ds.Tables(0).Rows.Count > 0 Then
                mbl = ds.Tables(0).Rows(0).Item("mblcarrier").ToString
                carrier = ds.Tables(0).Rows(0).Item("shippingline").ToString

            End If
            ' Each later lookup runs only while mbl is still empty. The container lookups set
            ' container rather than mbl, so after an outbound container match the inbound
            ' container query still runs and, if it finds a row, overwrites container and carrier.
            If mbl = "" Then
                sqlstr = "select * from inbound where hbl='" & textbox1.Text.Replace("'", "''") & "' "
                ds = ReadDataSet(sqlstr)
                If ds.Tables(0).Rows.Count > 0 Then
                    mbl = ds.Tables(0).Rows(0).Item("mbl").ToString
                    carrier = ds.Tables(0).Rows(0).Item("shippingline").ToString

                End If
            End If
            If mbl = "" Then
                sqlstr = "select * from outbound left join containertype on outbound.blob_id=containertype.outboundid where containerno='" & textbox1.Text.Replace("'", "''") & "' "
                ds = ReadDataSet(sqlstr)

                If ds.Tables(0).Rows.Count > 0 Then
                    container = ds.Tables(0).Rows(0).Item("containerno").ToString
                    carrier = ds.Tables(0).Rows(0).Item("shippingline").ToString

                End If
            End If
            If mbl = "" Then
                sqlstr = "select * from inbound left join containerrepair on inbound.blib_id=containerrepair.inboundid where containerno='" & textbox1.Text.Replace("'", "''") & "' "
                ds = ReadDataSet(sqlstr)

                If ds.Tables(0).Rows.Count > 0 Then
                    container = ds.Tables(0).Rows(0).Item("containerno").ToString
                    carrier = ds.Tables(0).Rows(0).Item("shippingline").ToString
                End If
            End If

            ' The pattern checks are independent Ifs, so when one shipping line matches several
            ' patterns, the last matching block decides sql. UCase makes the bill-of-lading test
            ' ignore ComboBox1's letter case.
            If carrier Like "*CMA*" Then
                If UCase(ComboBox1.Text) = "BILL OF LADING" Then
                    sql = "http://www.cma-cgm.com/eBusiness/Tracking/Default.aspx?BolNumber=" & mbl

                Else
                    sql = "http://www.cma-cgm.com/eBusiness/Tracking/Default.aspx?ContNum=" & container

                End If
            End If
            If carrier Like "*APL*" Then
                If UCase(ComboBox1.Text) = "BILL OF LADING" Then
                    sql = "http://homeport.apl.com/gentrack/trackingMain.do?trackInput01=" & mbl

                Else
                    sql = "http://homeport.apl.com/gentrack/trackingMain.do?trackInput01=" & mbl


                End If
            End If
            If carrier Like "*EVERGREEN*" Then

            End If
            If carrier Like "*YANGMING*" Then
                If UCase(ComboBox1.Text) = "BILL OF LADING" Then

                Else
                    sql = "http://www.yml.com.tw/track_trace/CTCONNECT.ASP?CTNRNO=" & container & "&opt=CT"

                End If
            End If
            If carrier Like "*OOCL*" Then
                If UCase(ComboBox1.Text) = "BILL OF LADING" Then

                Else
                    sql = "http://www.oocl.com/pages/expresslink.aspx?eltype=ct&bl_no=&cont_no=" & container & "&booking_no="

                End If
            End If
            If carrier Like "*UASC*" Then
                If UCase(ComboBox1.Text) = "BILL OF LADING" Then

                Else
                    sql = "http://uasconline.uasc.net/Tracking-ContainerDetails?iId=183000&ContainerNo=" & container & "&BookNo&nameList=&sequence=" & container & "&arrdate=&button=&dateval=&partytype=&ETA="

                End If
            End If
            ' This block is reached for either of two pattern spellings. It needs container to
            ' hold a value of at least 11 characters.
            If carrier Like "*CSCL*" Or carrier Like "*CHINA SHIPPING*" Then
                If UCase(ComboBox1.Text) = "BILL OF LADING" Then

                Else
                    ' Both Remove calls assume an 11-character container number. Remove(0, 4)
                    ' keeps everything after the first four characters, and Remove(4, 7) keeps the
                    ' first four. For "ABCU1234567" the prefix is "ABCU" and the unit number is
                    ' "1234567". A longer value leaves its extra characters in the prefix. A
                    ' shorter one makes Remove(4, 7) throw, which the Catch reports, so nothing
                    ' is navigated.
                    sql = "http://222.66.158.204/cargo_track/container_history_rst.jsp?unit_no=" & container.Remove(0, 4) & "%20&unit_prefix=" & container.Remove(4, 7) & "&checktime=30&bl_no_id="

                End If
            End If
            ' Navigate returns at once. The page loads in the background, and
            ' WebBrowser1_DocumentCompleted runs when it finishes, after the label below is set.
            WebBrowser1.Navigate(sql)
            Me.Refresh()
            Label1.Text = "Xin chờ, hệ thống đang Tracking..."
        Catch ex As Exception
            ' Any failure, such as a missing column or a short container number, is reported
            ' through DisplayMessage, and the browser is left as it was.
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    ''' <summary>
    ''' DocumentCompleted fires for each frame as well as the main page. Comparing the browser's Url
    ''' with e.Url limits the form's Show call to the top-level document, but Label1 changes for
    ''' every event.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Try
            If WebBrowser1.Url = e.Url Then

                show()
            End If

            Label1.Text = "Tracking hoàn tất.!"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows Button4, Button5 and WebBrowser3, then calls loadDataToObject_ twice on textbox1: once
    ''' with outbound container numbers and once with inbound ones. Each query selects containerno
    ''' twice so that it supplies both the name and the query column.
    ''' </summary>
    Private Sub frmtracking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Button4.Visible = True
            Button5.Visible = True
            WebBrowser3.Visible = True

            Dim cboname1, cboquery1 As String
            cboname1 = "containerno"
            cboquery1 = "containerno"
            Dim sqlContainer_ As String
            sqlContainer_ = "Select containerno,containerno From containertype inner join outbound on outbound.blob_id=containertype.outboundid order by containerno"
            loadDataToObject_(textbox1, sqlContainer_, cboname1, cboquery1)


            sqlContainer_ = "Select containerno,containerno From containerrepair inner join inbound on inbound.blib_id=containerrepair.inboundid order by containerno"
            loadDataToObject_(textbox1, sqlContainer_, cboname1, cboquery1)


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Does a blocking request to pageUrl and reads the whole response as text. Any failure is
    ''' written to debug output and returns an empty string, so callers cannot tell an error from an
    ''' empty page.
    ''' </summary>
    Public Function GetPage(ByVal pageUrl As String) As String
        Dim strResponse As String = ""

        Try
            Dim httpRequest As HttpWebRequest = WebRequest.Create(pageUrl)
            Dim httpResponse As HttpWebResponse = httpRequest.GetResponse()
            Using sr As New StreamReader(httpResponse.GetResponseStream())
                strResponse = sr.ReadToEnd()

            End Using

        Catch ex As Exception
            Debug.WriteLine("FAIL: " & ex.Message)
        End Try

        Return strResponse
    End Function
    ''' <summary>
    ''' Keeps only what lies between the body tags. Without RegexOptions.Singleline the dot does not
    ''' match line breaks, so this works only when the whole page is on one line; otherwise no match
    ''' is found and the page comes back unchanged. For example, "&lt;html&gt;&lt;body
    ''' id=x&gt;Hi&lt;/body&gt;&lt;/html&gt;" gives "Hi".
    ''' </summary>
    Public Function ExtractBody(ByVal page As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(page, ".*<body[^>]*>(.*)</body>.*", "$1", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
    End Function
    ''' <summary>
    ''' Both strHTMLPath and strHTMLName are shared by the button handlers. strHTMLName holds either
    ''' a file base name that is joined to the startup folder or a full URL that is navigated
    ''' directly.
    ''' </summary>
    Dim strHTMLPath As String
    Dim strHTMLName As String
    ''' <summary>
    ''' Has no Handles clause, so no event in this class triggers it. It shows a local HTML file in
    ''' WebBrowser2 and writes the file's body text to debug output. The file is read from disk
    ''' separately from the asynchronous navigation.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            strHTMLName = "MAERSK"
            strHTMLPath = Application.StartupPath() & "\" & strHTMLName & ".html"
            WebBrowser2.Navigate(strHTMLPath)
            Dim body As String

            body = ExtractBody(File.ReadAllText(strHTMLPath))
            Debug.WriteLine(body)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs the same lookup as Button1_Click, then drives WebBrowser3 with either a local HTML file
    ''' or a carrier URL. WebBrowser3_DocumentCompleted later fills in and submits the form on that
    ''' page.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' Navigating both browsers to an empty string clears the previous result before the
            ' new search.
            WebBrowser2.Navigate("")
            WebBrowser3.Navigate("")
            Label2.Text = "MAERSK, CMA, CSCL, ALVARA (Click 'Show' to view....)"
            Dim ds As New DataSet
            Dim sqlstr As String
            mbl = ""
            container = ""
            carrier = ""
            sqlstr = "select * from outbound where mblmawb='" & textbox1.Text.Replace("'", "''") & "' "
            ds = ReadDataSet(sqlstr)
            If ds.Tables(0).Rows.Count > 0 Then
                mbl = ds.Tables(0).Rows(0).Item("mblcarrier").ToString
                carrier = ds.Tables(0).Rows(0).Item("shippingline").ToString

            End If
            If mbl = "" Then
                sqlstr = "select * from inbound where hbl='" & textbox1.Text.Replace("'", "''") & "' "
                ds = ReadDataSet(sqlstr)
                If ds.Tables(0).Rows.Count > 0 Then
                    mbl = ds.Tables(0).Rows(0).Item("mbl").ToString
                    carrier = ds.Tables(0).Rows(0).Item("shippingline").ToString

                End If
            End If
            If mbl = "" Then
                sqlstr = "select * from outbound left join containertype on outbound.blob_id=containertype.outboundid where containerno='" & textbox1.Text.Replace("'", "''") & "' "
                ds = ReadDataSet(sqlstr)

                If ds.Tables(0).Rows.Count > 0 Then
                    container = ds.Tables(0).Rows(0).Item("containerno").ToString
                    carrier = ds.Tables(0).Rows(0).Item("shippingline").ToString

                End If
            End If
            If mbl = "" Then
                sqlstr = "select * from inbound left join containerrepair on inbound.blib_id=containerrepair.inboundid where containerno='" & textbox1.Text.Replace("'", "''") & "' "
                ds = ReadDataSet(sqlstr)

                If ds.Tables(0).Rows.Count > 0 Then
                    container = ds.Tables(0).Rows(0).Item("containerno").ToString
                    carrier = ds.Tables(0).Rows(0).Item("shippingline").ToString
                End If
            End If

            ' Unlike Button1_Click, the tests below compare ComboBox1.Text to "Container No."
            ' exactly, so any other text counts as a bill of lading.
            If carrier Like "*MAERSK*" Then

                If ComboBox1.Text = "Container No." Then
                    strHTMLName = "MAERSK"


                Else
                    strHTMLName = "MAERSK-bill"

                End If
                strHTMLPath = Application.StartupPath() & "\" & strHTMLName & ".html"

                ' The local file loads into WebBrowser3, which stays hidden, and
                ' WebBrowser3_DocumentCompleted fills in textbox1's number and clicks its Track
                ' input.
                WebBrowser3.Navigate(strHTMLPath)
                WebBrowser3.Visible = False
                WebBrowser2.Visible = True
            End If
            If carrier Like "*HANJIN*" Then

                ' Both branches navigate to the same fixed URL. The number is not part of the URL;
                ' WebBrowser3_DocumentCompleted types it into the page's searchName field instead.
                If ComboBox1.Text = "Container No." Then
                    strHTMLName = "http://www.hanjin.com/hanjin/CUP_HOM_3301.do?redir=Y&vslCdParam=&hpgLangTpCd=&vslCd=&toContiCdParam=&destLocNmParam=&userId=&trakNoTpCdParam=&portCd=&srtDt=2013-09-08&oriLocCd=&prntMnuId=EEN_100004&modeFlg=I&toDt=2013-09-09&trakNoParam=&mltLocSlctTpCdParam=&frmDtParam=&toDtParam=&vslEngNmParam=&pagerows=&destLocCd=&f_cmd=&userPasswd=&frmDt=2013-09-07&vslEngNm=Input%20Vessel%20Name&destLocNm=Please%20Select%20a%20Destination%20First&frmContiCd=AA&mnuId=EEN_L00032&portNm=Input%20Port%20Name&ctgId=EEN_100004&cargoTrackingNo=&brdSeq=&oriLocNm=Please%20Select%20an%20Origin%20First&destLocCdParam=&modeFlgParam=&endDt=2013-10-08&oriLocCdParam=&toContiCd=AA&sessLocale=en&frmContiCdParam=&oriLocNmParam=&portCdParam="
                Else
                    strHTMLName = "http://www.hanjin.com/hanjin/CUP_HOM_3301.do?redir=Y&vslCdParam=&hpgLangTpCd=&vslCd=&toContiCdParam=&destLocNmParam=&userId=&trakNoTpCdParam=&portCd=&srtDt=2013-09-08&oriLocCd=&prntMnuId=EEN_100004&modeFlg=I&toDt=2013-09-09&trakNoParam=&mltLocSlctTpCdParam=&frmDtParam=&toDtParam=&vslEngNmParam=&pagerows=&destLocCd=&f_cmd=&userPasswd=&frmDt=2013-09-07&vslEngNm=Input%20Vessel%20Name&destLocNm=Please%20Select%20a%20Destination%20First&frmContiCd=AA&mnuId=EEN_L00032&portNm=Input%20Port%20Name&ctgId=EEN_100004&cargoTrackingNo=&brdSeq=&oriLocNm=Please%20Select%20an%20Origin%20First&destLocCdParam=&modeFlgParam=&endDt=2013-10-08&oriLocCdParam=&toContiCd=AA&sessLocale=en&frmContiCdParam=&oriLocNmParam=&portCdParam="

                End If
                WebBrowser3.Navigate(strHTMLName)

            End If
            ' These two lines run for every carrier, so WebBrowser2 is shown after each search
            ' unless the ALVARA block switches back to WebBrowser3.
            WebBrowser3.Visible = False
            WebBrowser2.Visible = True

            If carrier Like "*CSCL*" Or carrier Like "*CHINA SHIPPING*" Then

                If ComboBox1.Text = "Container No." Then
                    strHTMLName = "cscl-container"


                Else
                    strHTMLName = "cscl-bill"

                End If
                strHTMLPath = Application.StartupPath() & "\" & strHTMLName & ".html"

                WebBrowser3.Navigate(strHTMLPath)
                WebBrowser3.Visible = False
                WebBrowser2.Visible = True
            End If

            ' The container branch uses container and the other branch uses mbl. The fixed T value
            ' is passed through unchanged.
            If carrier Like "*CMA*" Then
                If ComboBox1.Text = "Container No." Then
                    strHTMLName = "http://www.cma-cgm.com/eBusiness/Tracking/Default.aspx?ContNum=" & container & "&T=22013158558"
                Else
                    strHTMLName = "http://www.cma-cgm.com/eBusiness/Tracking/Default.aspx?BolNumber=" & mbl & "&T=22013158558"

                End If
                WebBrowser3.Navigate(strHTMLName)

                WebBrowser3.Visible = False
                WebBrowser2.Visible = True
            End If

            ' WebBrowser3_DocumentCompleted fills this page's noId and typeId fields and calls
            ' Search. That is why the label tells the user to click Search instead of Show.
            If carrier Like "*ALVARA*" Then
                If ComboBox1.Text = "Container No." Then
                    strHTMLName = "http://www.sitcline.com/pages/track/biz/trackCargoTrackSearchNew.jsp"

                Else
                    strHTMLName = "http://www.sitcline.com/pages/track/biz/trackCargoTrackSearchNew.jsp"
                End If
                ' ALVARA is the one page shown directly in WebBrowser3, and its script error dialogs
                ' are suppressed.
                WebBrowser3.ScriptErrorsSuppressed = True
                WebBrowser3.Navigate(strHTMLName)
                WebBrowser3.Visible = True
                WebBrowser2.Visible = False
                Label2.Text = "MAERSK, CMA, CSCL, ALVARA (Click 'Search' to view....)"
            End If
            ' Only the container choice assigns strHTMLName here. For any other choice, the value
            ' left from an earlier block or an earlier click is navigated.
            If carrier Like "*MCC*" Then
                If ComboBox1.Text = "Container No." Then
                    strHTMLName = "http://m.mcc.com.sg/tracking/results/?nr=" & container

                End If
                WebBrowser3.Navigate(strHTMLName)

                WebBrowser3.Visible = False
                WebBrowser2.Visible = True
            End If

            ' Six patterns count as supported. Any other shipping line, including the one handled
            ' by the block that navigates to the fixed URL above, shows the message and exits
            ' before Label1 changes. Navigation that an earlier block started still goes ahead.
            If carrier Like "*ALVARA*" Or carrier Like "*CMA*" Or carrier Like "*CSCL*" Or carrier Like "*CHINA SHIPPING*" Or carrier Like "*MAERSK*" Or carrier Like "*MCC*" Then

            Else
                DisplayMessage(True, "Hiện tại chúng tôi hổ trợ cho 3 line trên.", "", 48)
                Exit Sub

            End If
            Label1.Text = "Tracking......."


        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try

    End Sub

    Private Sub WebBrowser3_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles WebBrowser3.ControlAdded

    End Sub


    ''' <summary>
    ''' Runs after every document WebBrowser3 loads, including the page produced by its own submit,
    ''' and picks the block to run from the current carrier. Button1_Click also sets carrier, so a
    ''' later click there changes which block runs here.
    ''' </summary>
    Private Sub WebBrowser3_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser3.DocumentCompleted
        Try
            If carrier Like "*MAERSK*" Then
                ' Writes textbox1's raw text into the textarea whose name matches exactly, then
                ' clicks every input whose value is exactly "Track".
                Dim collections As HtmlElementCollection = WebBrowser3.Document.GetElementsByTagName("textarea")

                For Each e2 As HtmlElement In collections
                    Dim sid As String = e2.GetAttribute("name").ToString()
                    If sid = "portlet_trackSimple_1{pageFlow.trackSimpleForm.numbers}" Then
                        e2.SetAttribute("Value", textbox1.Text)
                    End If
                Next
                Dim collections2 As HtmlElementCollection = WebBrowser3.Document.GetElementsByTagName("input")

                For Each e2 As HtmlElement In collections2
                    If e2.GetAttribute("value").Equals("Track") Then
                        e2.InvokeMember("click")

                    End If
                Next
            End If

            If carrier Like "*ALVARA*" Then
                ' Sets the input with id noId to the typed number and the select with id typeId to
                ' "1". It then calls a member named Search, not click, on any input whose value is
                ' "Search".
                Dim collections As HtmlElementCollection = WebBrowser3.Document.GetElementsByTagName("input")
                For Each e2 As HtmlElement In collections
                    Dim sid As String = e2.GetAttribute("id").ToString()
                    If sid = "noId" Then
                        e2.SetAttribute("Value", textbox1.Text)
                    End If
                Next
                Dim collections1 As HtmlElementCollection = WebBrowser3.Document.GetElementsByTagName("select")
                For Each e2 As HtmlElement In collections1
                    Dim sid As String = e2.GetAttribute("id").ToString()
                    If sid = "typeId" Then
                        e2.SetAttribute("Value", "1")
                    End If
                Next
                Dim collections2 As HtmlElementCollection = WebBrowser3.Document.GetElementsByTagName("input")
                For Each e2 As HtmlElement In collections2
                    If e2.GetAttribute("value").Equals("Search") Then
                        e2.InvokeMember("Search")

                    End If
                Next

            End If
            If carrier Like "*HANJIN*" Then
                ' Fills the textarea named searchName and clicks the button named btnSearch. Both
                ' are found by exact name.
                Dim collections As HtmlElementCollection = WebBrowser3.Document.GetElementsByTagName("textarea")
                For Each e2 As HtmlElement In collections
                    Dim sid As String = e2.GetAttribute("name").ToString()
                    If sid = "searchName" Then
                        e2.SetAttribute("Value", textbox1.Text)
                    End If
                Next
                Dim collections2 As HtmlElementCollection = WebBrowser3.Document.GetElementsByTagName("button")
                For Each e2 As HtmlElement In collections2
                    If e2.GetAttribute("name").Equals("btnSearch") Then
                        e2.InvokeMember("click")

                    End If
                Next


            End If
            ' Writes the number into the tf_bl_no input and clicks the input whose value is "  O K
            ' ". The spaces are part of the exact match.
            If carrier Like "*CSCL*" Or carrier Like "*CHINA SHIPPING*" Then
                Dim collections As HtmlElementCollection = WebBrowser3.Document.GetElementsByTagName("input")
                'tf_bl_no
                For Each e2 As HtmlElement In collections
                    Dim sid As String = e2.GetAttribute("name").ToString()
                    If sid = "tf_bl_no" Then
                        e2.SetAttribute("Value", textbox1.Text)
                    End If
                Next
                Dim collections2 As HtmlElementCollection = WebBrowser3.Document.GetElementsByTagName("input")
                For Each e2 As HtmlElement In collections2
                    If e2.GetAttribute("value").Equals("  O K  ") Then
                        e2.InvokeMember("click")

                    End If
                Next


            End If
            If carrier Like "*CMA*" Then

            End If
            ' This label is set after any load that raises no exception, even when no carrier
            ' block matched.
            Label1.Text = "Completed.!"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Calls the form's Show and resets Label1. Exceptions are swallowed, as in the other handlers.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            show()

            Label1.Text = "........"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub WebBrowser3_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser3.Navigating
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub WebBrowser2_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser2.DocumentCompleted
        Try

        Catch ex As Exception

        End Try

    End Sub
    Public Sub SetInputField(ByVal doc As HtmlDocument, ByVal Form As Integer, ByVal Name As String, ByVal Value As String)


    End Sub

    Public Function GetInputField(ByVal doc As HtmlDocument, ByVal Form As Integer, ByVal Name As String) As String


    End Function

    Public Sub SetCheckBox(ByVal doc As HtmlDocument, ByVal Form As Integer, ByVal Name As String, ByVal Value As Boolean)


    End Sub

    Public Sub SetRadioButton(ByVal doc As HtmlDocument, ByVal Form As Integer, ByVal Name As String, ByVal Name2 As String)


    End Sub

End Class

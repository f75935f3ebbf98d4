' Lets the user register a master bill of lading with a booking and any number of house bills, and
' browse the bills already stored. On load the form fills the booking combo box and the grid of
' active bills. cmdReset_Click must run before cmdOK_Click, since it builds the house-bill text
' boxes and fills arrHouseBill. cmdOK_Click rejects a master number that already exists and
' rejects duplicate or missing house bills, then inserts the master row through ADODB and keeps
' its new id in mStrBL_ID. InsertHouseBill then uses that id as the parent of each house row, and
' the grid is reloaded.
#Region "Imports"
Imports System.Windows.Forms.DataGridView
Imports System.Data.SqlClient

Imports ADODB
#End Region

Public Class frmInputBillNumber
    ''' <summary>
    ''' House-bill text boxes in creation order, at the same indices as in palBillHouse.
    ''' cmdReset_Click ReDims this to numHouse+1 slots, so the last slot stays Nothing.
    ''' </summary>
    Dim arrHouseBill() As TextBox
    ''' <summary>
    ''' Bill list last loaded by QueryBillOfNumber; the grid click handlers do nothing while it is
    ''' Nothing.
    ''' </summary>
    Public oTable As DataTable
    Public ds As New DataSet
    ''' <summary>
    ''' Id of the master row inserted by cmdOK_Click; InsertHouseBill writes it as BL_ID of each
    ''' house row, so it must be set before that call.
    ''' </summary>
    Dim mStrBL_ID As String

    Const strBillOfLadingSelect$ = _
        "SELECT BL_ID BL_NO FROM BillOfLading " & _
        "WHERE (Continued = 1 "

    Const strBillOfLadingOrder$ = ") ORDER BY  CreativeDate desc"

    Dim ControlMove As Boolean

#Region "CheckData"
    ''' <summary>
    ''' Returns False only when the standard option is checked and CheckBillNumber gives an empty
    ''' string for the entered number. If an error is raised, the handler shows it and the result
    ''' stays True from the first assignment.
    ''' </summary>
    Private Function CheckData() As Boolean
        On Error GoTo ErrorHandler
        CheckData = True
        Dim strErr$ = ""

        ' And does not short-circuit, so CheckBillNumber runs even when the standard option is
        ' unchecked.
        If CheckBillNumber(txtBillNumber.Text) = "" And rdoStandard.Checked Then
            CheckData = False
            ' gLang "E" selects the English text; any other value selects the Vietnamese one.
            strErr = strErr & IIf(gLang = "E", "The Bill No. is invalid. ", "Số Bill Of Lading bất hợp lệ. ")
        End If

        If strErr <> "" Then
            DisplayMessage(True, strErr, _
                    "", vbExclamation)

        End If

        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Function
    End Function

#End Region

#Region "FillDropDownList"
    ''' <summary>
    ''' Fills cboBookingNo with active outbound notifications, keyed by id and showing BookingNo;
    ''' cmdOK_Click and InsertHouseBill map the shown text back to that id with FindValueID.
    ''' </summary>
    Sub QueryBookingNo()
        Dim Colname$, strSQL$
        On Error GoTo ErrorHandler

        Colname = "ContainerOutBoundNotifyId" ' id
        strSQL = "Select ContainerOutBoundNotifyId,BookingNo from CONTAINEROUTBOUNDNOTIFY where CONTINUED=1"
        loadDataToObject(cboBookingNo, strSQL, Colname, "BookingNo")

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler

        gBillOfLadingNumber = txtBillNumber.Text
        Dim oRS As New Recordset, i%, strTemp$

        strTemp = ""
        ' Both branches build the same pattern; the leading % makes LIKE match any BL_NO ending in
        ' the entered text, so "123" also matches "ABC123".
        If rdoStandard.Checked Then
            strTemp = "%" & gBillOfLadingNumber
        Else
            strTemp = "%" & gBillOfLadingNumber
        End If

        Dim strSQLB As String = "SELECT * FROM BillOfLading WHERE BL_NO like '" & strTemp.Replace("'", "''") & "' and continued=1 "

        'Check data
        If CheckData() = False Then Exit Sub


        ' A static, optimistic recordset is opened so that, when nothing matches, the same
        ' recordset can take AddNew below.
        oRS.Open(strSQLB, strconn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

        If oRS.EOF = False Then
            DisplayMessage(True, "Số BillOfLading:" & strTemp.Replace("%", "") & " đã có.", "", vbExclamation)
            txtBillNumber.Focus()
            oRS.Close()
        Else
            Dim k As Integer
            ' Compares every pair of boxes by trimmed text; with "A","B","A" the pair i=0, k=2
            ' matches and focus moves to the third box. Blank boxes may repeat. Bounds come from
            ' palBillHouse, which relies on it matching arrHouseBill index for index.
            For i = 0 To palBillHouse.Controls.Count - 2
                For k = i + 1 To palBillHouse.Controls.Count - 1
                    If arrHouseBill(i).Text.Trim = arrHouseBill(k).Text.Trim And Not arrHouseBill(k).Text.Trim = "" Then
                        DisplayMessage(True, "The House Bill Is Not Allow Repeat Value ", "", vbExclamation)
                        arrHouseBill(k).Focus()
                        oRS.Close()
                        Exit Sub
                    End If
                Next
            Next
            If palBillHouse.Controls.Count = 0 Then
                DisplayMessage(True, "Bạn chưa nhận Số Bill.", "", vbExclamation)
                oRS.Close()
                Exit Sub
            End If
            ' The first house bill is required even when others are filled.
            If arrHouseBill(0).Text = "" Then
                DisplayMessage(True, "Bạn chưa nhận Số Bill.", "", vbExclamation)
                oRS.Close()
                Exit Sub
            End If

            With oRS
                ' EOF is always True here, because a match was already handled in the branch
                ' above, so a new row is always added.
                If oRS.EOF = True Then 'chua nhap bill of num (BL_NO) --> chua co data
                    .AddNew()
                    ' The new GUID is read back into mStrBL_ID for InsertHouseBill; the bill
                    ' number is stored upper-cased.
                    .Fields("BL_ID").Value = uniqueidentifier.NewId
                    mStrBL_ID = .Fields("BL_ID").Value
                    .Fields("BL_NO").Value = UCase(gBillOfLadingNumber)
                    ' The booking id is wrapped in braces to form a GUID literal string.
                    .Fields("ContainerOutBoundNotifyId").Value = "{" & FindValueID(cboBookingNo, cboBookingNo.Text) & "}"
                    .Update()
                End If
            End With
            oRS.Close()
            'BillOfLading_House
            InsertHouseBill()

            ' An empty number is replaced with placeholder text before it is shown in the main
            ' window caption.
            If gBillOfLadingNumber = "" Then gBillOfLadingNumber = "No BillNumber."
            frmMain.Text = gCompanyE & " - (" & strServer & " - " & strDatabase & " - " & strUserName & " - " & gDepartment & " - " & UCase(gBillOfLadingNumber) & ")"
            ' Reloads the grid so the new bill and its house bills appear.
            QueryBillOfNumber()
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' For each non-blank house box, looks up an active row with that BLH_NO; if none exists it
    ''' adds one linked to mStrBL_ID and the selected booking, otherwise it reports the duplicate
    ''' and moves on. CheckData is re-run for every box.
    ''' </summary>
    Sub InsertHouseBill()
        On Error GoTo ErrorHandler
        gBillOfLadingNumber = txtBillNumber.Text
        Dim oRS As New Recordset, i%
        Dim strSQL As String
        For i = 0 To palBillHouse.Controls.Count - 1
            If arrHouseBill(i).Text.Trim = "" Then Continue For
            strSQL = "SELECT * FROM BillOfLading_House WHERE BLH_NO ='" & arrHouseBill(i).Text.Trim.Replace("'", "''") & "' and continued=1 "


            ' Each branch below closes the recordset, so the same Recordset object can be reopened
            ' for the next box.
            oRS.Open(strSQL, strconn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

            If CheckData() = True Then

                If oRS.EOF = True Then 'chua nhap bill of num (BL_NO) --> chua co data
                    With oRS
                        If oRS.EOF = True Then
                            .AddNew()
                            .Fields("BLH_Id").Value = uniqueidentifier.NewId
                            .Fields("BL_ID").Value = mStrBL_ID
                            .Fields("BLH_NO").Value = UCase(arrHouseBill(i).Text.Trim)
                            .Fields("ContainerOutBoundNotifyId").Value = "{" & FindValueID(cboBookingNo, cboBookingNo.Text) & "}"
                            ' MF_Filing_Type receives the trimmed master bill number text.
                            .Fields("MF_Filing_Type").Value = txtBillNumber.Text.Trim
                            .Update()
                        End If
                    End With
                    oRS.Close()
                Else
                    DisplayMessage(True, "Bill " & arrHouseBill(i).Text & " đã có.", "", vbExclamation)
                    oRS.Close()
                End If
            End If
        Next
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Clears the global bill number before closing, so it does not keep the last typed value.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrorHandler
        gBillOfLadingNumber = ""
        Me.Close()
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub txtBillNumber_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error GoTo ErrorHandler
        ' Upper-cases the entry when focus leaves the box, matching how cmdOK_Click stores it.
        txtBillNumber.Text = UCase(txtBillNumber.Text)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

#Region "QueryBillOfNumber"
    ''' <summary>
    ''' Uses its own SqlClient connection built from the global server, user and database values to
    ''' load active bills newest first, with the creator's name joined from UserList. For each bill
    ''' it runs a second query through ReadDataSet and lists the house numbers, so bills with H1 and
    ''' H2 show "H1; H2; ".
    ''' </summary>
    Private Sub QueryBillOfNumber()
        Dim nRow%
        On Error GoTo ErrorHandler
        Dim oCmd As SqlClient.SqlCommand, oAdp As SqlClient.SqlDataAdapter
        Dim oConn As SqlConnection
        Dim mDs As DataSet
        Dim i%, strConnect$, strSQL$
        Dim strSQLBOB As String
        Dim dsBooking As DataSet
        Dim j As Integer

        strConnect = "Data Source='" & strServer & "'; User ID='" & strUserId & "'; password='" & strPassword & "'; Initial Catalog='" & strDatabase & "'"

        strSQL = "SELECT BL_Id,BL_NO,UserList.Name as Creativeuser,Creativedate,BillOfLading.UserId, BillOfLading.Updatetime "
        strSQL = strSQL & "FROM BillOfLading left join UserList on BillOfLading.Creativeuser=UserList.Usr Where BillOfLading.Continued=1 ORDER BY BillOfLading.CreativeDate DESC"

        On Error GoTo ErrorHandler
        oConn = New SqlConnection(strConnect)

        mDs = New DataSet
        oCmd = New SqlCommand(strSQL, oConn)
        oAdp = New SqlDataAdapter(oCmd)
        Me.Cursor = Cursors.WaitCursor
        oConn.Open()
        oAdp.Fill(mDs, "List")
        oTable = mDs.Tables(0)
        dsBooking = New DataSet

        Dim strbooking As String
        ' The grid is cleared and rows appended in order; nRow starts at 0 and tracks the row just
        ' added.
        dgdBillNumber.Rows.Clear()
        If mDs.Tables(0).Rows.Count > 0 Then
            For i = 0 To oTable.Rows.Count - 1
                dgdBillNumber.Rows.Add(1)
                dgdBillNumber.Item("bl_id", nRow).Value = oTable.Rows(i).Item("bl_id").ToString
                dgdBillNumber.Item("bl_no", nRow).Value = oTable.Rows(i).Item("bl_no").ToString

                strSQLBOB = " select blh_no from billoflading_house where bl_id='" & oTable.Rows(i).Item("bl_id").ToString().Replace("'", "''") & "' and continued=1 "
                dsBooking = ReadDataSet(strSQLBOB)
                strbooking = ""
                If dsBooking.Tables(0).Rows.Count > 0 Then
                    For j = 0 To dsBooking.Tables(0).Rows.Count - 1
                        strbooking = strbooking & dsBooking.Tables(0).Rows(j).Item("blh_no").ToString() & "; "
                    Next
                End If
                dgdBillNumber.Item("housebill", nRow).Value = strbooking
                dgdBillNumber.Item("creativeuser", nRow).Value = oTable.Rows(i).Item("creativeuser").ToString
                dgdBillNumber.Item("creativeDate", nRow).Value = oTable.Rows(i).Item("creativedate").ToString
                dgdBillNumber.Item("userid", nRow).Value = oTable.Rows(i).Item("userid").ToString
                dgdBillNumber.Item("dateupdate", nRow).Value = oTable.Rows(i).Item("updatetime").ToString

                nRow += 1
            Next
        End If
        ' Shows the number of bills loaded, which is 0 when the query returns none.
        lblTotal.Text = oTable.Rows.Count
        Me.Cursor = Cursors.Default
        ' Adds row numbers after the grid is filled.
        InsertAutoNumberToGrid(Me.dgdBillNumber)
        oConn.Close()
        Exit Sub
ErrorHandler:
        Me.Cursor = Cursors.Default
        ' Closes the connection on any failure after it was created, and resets the cursor.
        If oConn IsNot Nothing Then oConn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

#End Region

    ''' <summary>
    ''' Fills the booking list, removes any house-bill boxes left in the panel, loads the bill grid
    ''' and applies the shared grid style and form colour.
    ''' </summary>
    Private Sub frmInputBillNumber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i%
        On Error GoTo ErrorHandler
        QueryBookingNo()
        ' On a first load the panel is empty, so arrHouseBill, still Nothing, is not touched.
        If palBillHouse.Controls.Count > 0 Then
            For i = 0 To palBillHouse.Controls.Count - 1
                Me.Controls.Remove(arrHouseBill(i))
                palBillHouse.Controls.Remove(arrHouseBill(i))
            Next
        End If
        txtNumberBillHouse.Text = ""
        QueryBillOfNumber()
        SetDefaultGrid(dgdBillNumber, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Me.BackColor = gMaunen
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Copies the clicked row's bill number into txtBillNumber; header clicks give RowIndex -1 and
    ''' are ignored. The two handlers below do the same for content clicks and double-clicks.
    ''' </summary>
    Private Sub dgdBillNumber_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo ErrorHandler
        Dim nRow As Integer

        If IsNothing(oTable) Then Exit Sub

        nRow = e.RowIndex
        If nRow < 0 Then Exit Sub
        If oTable.Rows.Count > 0 Then
            ' An empty cell compares equal to "", so rows without a number leave the text box
            ' unchanged.
            If dgdBillNumber.Item("bl_no", nRow).Value <> "" Then
                txtBillNumber.Text = dgdBillNumber.Item("bl_no", nRow).Value
            End If
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub dgdBillNumber_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo ErrorHandler
        Dim nRow As Integer

        If IsNothing(oTable) Then Exit Sub

        nRow = e.RowIndex
        If nRow < 0 Then Exit Sub
        If oTable.Rows.Count > 0 Then
            If dgdBillNumber.Item("bl_no", nRow).Value <> "" Then
                txtBillNumber.Text = dgdBillNumber.Item("bl_no", nRow).Value
            End If
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    Private Sub dgdBillNumber_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo ErrorHandler
        Dim nRow As Integer

        If IsNothing(oTable) Then Exit Sub

        nRow = e.RowIndex
        If nRow < 0 Then Exit Sub
        If oTable.Rows.Count > 0 Then
            If dgdBillNumber.Item("bl_no", nRow).Value <> "" Then
                txtBillNumber.Text = dgdBillNumber.Item("bl_no", nRow).Value
            End If
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        'tao truong nhap so lan

        Try
            ' Anything non-numeric stops here, before the existing boxes are removed.
            If Not IsNumeric(txtNumberBillHouse.Text.Trim) Then
                MsgBox("The Number House Bill is invalid")
                Exit Sub
            End If
            Dim numHouse As Integer
            If palBillHouse.Controls.Count > 0 Then
                For i = 0 To palBillHouse.Controls.Count - 1
                    Me.Controls.Remove(arrHouseBill(i))
                    palBillHouse.Controls.Remove(arrHouseBill(i))
                Next
            End If
            numHouse = txtNumberBillHouse.Text


            Dim numColumn As Integer
            ' Gives the number of rows of three, rounded up: 7 gives 2.33 + 0.5 = 2.83, which
            ' converts to 3, while 6 gives exactly 2.
            If numHouse Mod 3 = 0 Then
                numColumn = numHouse / 3
            Else
                numColumn = numHouse / 3 + 0.5
            End If

            Dim m As Integer = 0
            ReDim arrHouseBill(numHouse)
            ' Lays boxes out three per row, 120 px apart across and 26 px apart down. m numbers
            ' them from 1 for their names, and the inner loop stops at numHouse, so 7 boxes fill
            ' two rows and put one box in the third.
            For i = 0 To numColumn - 1
                For j = 0 To 2
                    m += 1
                    Dim t As New TextBox()
                    With t
                        .Top = 10 + i * 26
                        .Left = 7 + j * 120
                        .Height = 20
                        .Width = 113
                        .Name = "txtHouseBill" & m
                        .ContextMenuStrip = ctxGetBLNo

                    End With
                    arrHouseBill(m - 1) = t
                    ' Adding the box to the panel after the form moves it, because a control has
                    ' only one parent, so it ends up inside palBillHouse.
                    Me.Controls.Add(t)
                    palBillHouse.Controls.Add(t)
                    If m = numHouse Then Exit For
                Next
            Next
            Me.Height = 280
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Renumbers rows after a header click reorders the grid.
    ''' </summary>
    Private Sub dgdBillNumber_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        InsertAutoNumberToGrid(Me.dgdBillNumber)
    End Sub

#Region "Menu Pop Up"
    ''' <summary>
    ''' Appends GetBookingNumberFromDB to whichever house box has focus. The loop stops at Length-2
    ''' because the last array slot holds no box.
    ''' </summary>
    Private Sub GetBLNoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetBLNoToolStripMenuItem.Click

        Try
            Dim x As TextBox = Nothing
            For i As Integer = 0 To arrHouseBill.Length - 2
                If arrHouseBill(i).Focused = True Then
                    x = arrHouseBill(i)
                    Exit For
                End If
            Next
            If x Is Nothing Then
                MsgBox("You Have to Focus a House Bill Text box")
                Exit Sub
            End If

            x.Text = x.Text & GetBookingNumberFromDB()
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Appends the same lookup result to the master bill number box.
    ''' </summary>
    Private Sub GetBLNoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetBLNoToolStripMenuItem1.Click
        txtBillNumber.Text = txtBillNumber.Text & GetBookingNumberFromDB()
    End Sub
#End Region

    Private Class ListBoxItem
        Public text As String
        Public owner As System.Windows.Forms.ListBox

        ''' <summary>
        ''' A list box shows each item as "Element: " followed by its text.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return "Element: " & text
        End Function

        Public Sub New(ByVal name As String, ByVal owner As System.Windows.Forms.ListBox)
            Me.text = name
            Me.owner = owner
        End Sub

    End Class

End Class 'frmInputBillNumber

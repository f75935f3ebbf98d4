' Adds and edits service records through ADODB recordsets opened on strconn, with SQL built by
' string concatenation. The string mStatus ("Normal", "Add" or "Edit") is shared state: it decides
' whether CheckData looks for duplicates, what MakeQueryPort appends, and whether the Add and OK
' handlers act. smnuAdd_Click enters Add mode and prefills a name. cmdOK_Click validates with
' CheckData, then updates the row matching mServiceId or inserts a new one, refreshes the grid and
' rates, and returns to Normal. cmdCancel_Click, also run when the form closes, resets the form to
' Normal. Runtime errors in most methods go through On Error to a msgErr message box.
Imports ADODB

Partial Public Class frmService
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Returns False and shows a message when the name is empty or, in Add mode, already used by a
    ''' row with Continued=1; otherwise it returns True.
    ''' </summary>
    Private Function CheckData() As Boolean
        On Error GoTo ErrHandler
        CheckData = True
        Dim stMsg As String
        stMsg = ""
        ' The duplicate lookup runs only in Add mode, because an edited record keeping its own
        ' name would match itself.
        If mStatus = "Add" Then
            Dim strGuid As String = "{00000000-0000-0000-0000-000000000000}"
            Dim str As String
            If txtServicename.Text = "" Then
                CheckData = False
                General.DisplayMessage(True, "The code not allow NULL value")
                Return CheckData
            End If
            Dim rsCheck As New Recordset
            str = "SELECT * "
            str = str & "FROM sERVICE "
            ' Single quotes are doubled so a name with an apostrophe stays inside the SQL literal,
            ' e.g. Bay's becomes 'Bay''s'.
            str = str & "WHERE Servicename = '" & Replace(txtServicename.Text, "'", "''") & "' And Continued=1"
            rsCheck.Open(str, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rsCheck.EOF = False Then
                CheckData = False
                rsCheck.Close()
                General.DisplayMessage(True, "This Service had already in database")
                Return CheckData
            End If
            rsCheck.Close()
        End If
        ' In Edit mode this is the only name check, since the empty-name test above runs only for
        ' Add.
        If Len(txtServicename.Text) = 0 Then
            CheckData = False
            stMsg = stMsg & "The Name is invalid. Please check again."
        End If
        If stMsg <> "" Then
            General.DisplayMessage(True, stMsg)
        End If
        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Function
    ''' <summary>
    ''' Hides the editor, restores the menus and grid, and sets both status flags back to Normal.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrHandler
        TabControl1.Visible = False
        ReFormat()
        SetMenu(True)

        mStatus = "Normal"
        mStatusRate = "Normal"
        reText(mStatus)
        dgdPort.Enabled = True
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrHandler
        Dim mFilterList As String
        mFilterList = MakeFilter(txtPort.Text, " ")
        ' The search runs only when there is search text and the column chosen in cboFind resolves
        ' to a non-empty id.
        If txtPort.Text.Trim <> "" And FindValueID(cboFind, cboFind.Text.Trim) <> "" Then
            FindCombo(txtPort.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdPort)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))

    End Sub

    ''' <summary>
    ''' The selected grid row is remembered in Edit mode so the grid can be reloaded at that row
    ''' after saving; in Add mode it stays 0.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrHandler
        Dim rsSave As New Recordset
        Dim mRowCurrent As Integer
        mRowCurrent = 0
        If mStatus = "Edit" Then
            mRowCurrent = dgdPort.CurrentRow.Index
        End If
        ' VB's And does not short-circuit, so CheckData runs and may show its messages even when
        ' the status is Normal, though nothing is saved then.
        If CheckData() = True And (mStatus = "Add" Or mStatus = "Edit") Then
            Dim str As String
            str = "SELECT * "
            str = str & "FROM Service "
            ' The zero GUID is excluded, so the placeholder id set in Add mode never matches a row
            ' and EOF leads to an insert.
            str = str & "WHERE ServiceId = '" & mServiceId & "' AND ServiceId <> '{00000000-0000-0000-0000-000000000000}' "
            rsSave.Open(str, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            With rsSave
                If .EOF Then
                    .AddNew()
                    .Fields("ServiceId").Value = uniqueidentifier.NewId
                End If
                ' Reading the id back lets later queries target the row just saved, including a
                ' newly added one.
                mServiceId = .Fields("ServiceId").Value

                .Fields("servicename").Value = txtServicename.Text
                ' Most fields are trimmed and upper-cased; the name, Frequency and Terminal are
                ' stored as typed, and the reefer checkbox as 1 or 0.
                .Fields("Pod_code").Value = UCase(Trim(cboPortOfUnLoading.Text))
                .Fields("pol_code").Value = UCase(Trim(cboPortOfLoading.Text))
                .Fields("shippingline").Value = UCase(Trim(cboShippingLines.Text))
                .Fields("type").Value = UCase(Trim(cboType.Text))
                .Fields("transitport").Value = UCase(Trim(cboTransitPort.Text))
                .Fields("areats").Value = UCase(Trim(txtAreaTs.Text))
                .Fields("via1").Value = UCase(Trim(cboVIA1.Text))
                .Fields("areav1").Value = UCase(Trim(txtAreaVia1.Text))
                .Fields("country").Value = UCase(Trim(txtCountry.Text))
                .Fields("totaletd").Value = Trim(txtTotalETD.Text)
                .Fields("reefer").Value = IIf(chkrefeer.Checked, 1, 0)
                .Fields("routingcode").Value = UCase(Trim(txtroutingcode.Text))
                .Fields("remarks").Value = UCase(Trim(txtremarks.Text))
                .Fields("Frequency").Value = txtFrequency.Text
                .Fields("Terminal").Value = txtTerminal.Text
                .Update()
            End With
            rsSave.Close()
            dgdPort.Enabled = True
            SetMenu(True)
            ' mStatus is still Add or Edit during this reload; it is set to Normal only
            ' afterwards.
            QueryPort(mFilter, 1, mRowCurrent)

            mStatus = "Normal"
            mStatusRate = "Normal"
            blnUpdated = True
            reText(mStatus)
            queryrate()
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
        ' Closes the recordset on the error path so it is not left open after a failed save.
        CloseRecordset(rsSave)
    End Sub

    ''' <summary>
    ''' Puts the form in Normal state with the placeholder id, then fills the lookup combos and
    ''' applies the saved layout profile before sizing the form.
    ''' </summary>
    Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        mStatus = "Normal"
        mStatusRate = "Normal"
        blnUpdated = False

        SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

        mServiceId = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        TabControl1.Visible = False

        LoadComboFind(cboFind, dgdPort)

        ' ob is reassigned to each port combo in turn, and QueryPort fills a combo only when it
        ' has no items yet.
        Dim ob = New Object
        ob = cboPortOfLoading
        If cboPortOfLoading.Items.Count = 0 Then QueryPort(ob)
        ob = cboPortOfUnLoading
        If ob.Items.Count = 0 Then QueryPort(ob)
        ob = cboTransitPort
        If ob.Items.Count = 0 Then QueryPort(ob)
        ob = cboVIA1
        If ob.Items.Count = 0 Then QueryPort(ob)
        QueryShippingline()
        QueryCombo()
        If gOptCurProfile <> "CALTEZA_IOB" Then _
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")

        UpdateFrame()

        ' The form is sized relative to ctrFrmMain, e.g. a parent 1000 high and 1200 wide gives
        ' 900 by 1020; CShort raises an overflow error above 32767.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)

        Me.Cursor = System.Windows.Forms.Cursors.Default

        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra

        ReFormat()
        txtPOD.Enabled = False
        txtPOL.Enabled = False
        txtShippinglines.Enabled = False
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub frmListPort_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrHandler
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Running the cancel logic on close leaves the status flags at Normal.
    ''' </summary>
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrHandler
        cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' The base WHERE keeps the placeholder row and every continued row. argCriteria is appended
    ''' unchanged, so it must begin with its own connector such as " AND ". Edit mode narrows the
    ''' query to mServiceId, and Add mode sorts by updatetime descending.
    ''' </summary>
    Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler
        Dim strSQL As String
        strSQL = strServiceSelect
        strSQL = strSQL & " FROM service "
        strSQL = strSQL & "WHERE (serviceid = '{00000000-0000-0000-0000-000000000000}') "
        strSQL = strSQL & "OR ("
        strSQL = strSQL & "Continued = 1 "
        strSQL = strSQL & ") "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            strSQL = strSQL & argCriteria
        End If
        If mStatus = "Edit" Then
            strSQL = strSQL & " and serviceid='" & mServiceId & "'"
        End If
        If mStatus = "Add" Then
            strSQL = strSQL & " order by updatetime desc"
        End If
        MakeQueryPort = strSQL
        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
        MakeQueryPort = strSQL
        Exit Function
    End Function

    ''' <summary>
    ''' COUNT(Port_Code) counts only Port rows whose Port_Code is not null. This function has no
    ''' error handler, so errors reach the caller.
    ''' </summary>
    Function CodePort() As Integer
        Dim rstemp As Recordset
        rstemp = New Recordset
        Dim int As Integer
        rstemp.Open("select Count(Port_Code) as CountNo from Port", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        int = rstemp("CountNo").Value
        rstemp.Close()
        Return int
    End Function

    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrHandler
        ' Acts only from Normal state and when the user holds the Add right on mnupricing;
        ' otherwise it shows an access message in English or, when gLang is not "E", in
        ' Vietnamese.
        If mStatus = "Normal" And UserRightForm.UserRight("mnupricing", "Add") = True Then
            txtServicename.Enabled = True
            dgdPort.Enabled = False
            TabControl1.Visible = True
            ReFormat()
            SetMenu(False)
            ' Both ids are reset to the zero GUID, which cmdOK's lookup excludes, so the save
            ' inserts a new row.
            mServiceId = "{00000000-0000-0000-0000-000000000000}"
            mRateId = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"

            reText(mStatus)
            Dim rs As Recordset
            rs = New ADODB.Recordset
            Dim strSearch As String
            Dim stt As Integer
            strSearch = "select  count(*) as stt  From service "
            rs.Open(strSearch, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            stt = rs.Fields("stt").Value
            rs.Close()
            queryrate()
            ' The suggested name is the count of every service row plus one, discontinued rows
            ' included, e.g. 41 rows give "42".
            txtServicename.Text = CStr(stt + 1)
            empty()
        Else
            General.DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"))
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub


End Class

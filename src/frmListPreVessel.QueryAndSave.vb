' Shows pre-vessel records in a grid and handles adding, editing, soft-deleting and column
' visibility for them. QueryPreVessel builds its SQL through MakeQueryPreVessel, fills a DataSet
' over SqlClient, and binds the result to dgdPreVessel and to the shared oTable. Saves, deletes
' and duplicate checks go through ADODB recordsets on strconn instead. The field mStatus
' ("Normal", "Add", "Edit") drives the flow: smnuAdd_Click switches to Add, CheckData and
' cmdOK_Click act on it, and cmdOK_Click or cmdCancel_Click set it back to Normal. After a save or
' delete the grid is queried again.
Option Explicit On 
Imports ADODB
Imports System.Windows.Forms
Imports System.Text
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Partial Public Class frmListPreVessel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reapplies every column's visibility from the Checked state of its display menu item, so it
    ''' has to run again after each toggle and after each rebind. The Id, Editable and Continued
    ''' columns are always hidden and NumOfTransaction is always shown, whatever the menu says. The
    ''' grid's class column is named "Class1", not "Class". A missing column name raises an error,
    ''' which the handler reports in a message box.
    ''' </summary>
    Private Sub UpdateFrame()
        On Error GoTo ErrorHandler


        dgdPreVessel.Columns("Pre_Vessel_Id").Visible = False
        dgdPreVessel.Columns("Pre_Vessel_Code").Visible = smnuDisplayPRE_VESSEL_CODE.Checked
        dgdPreVessel.Columns("Pre_Vessel").Visible = smnuDisplayPRE_VESSEL.Checked
        dgdPreVessel.Columns("Pre_Vessel_Voyage").Visible = smnuDisplayPRE_VOYAGE.Checked
        dgdPreVessel.Columns("Nationality").Visible = smnuDisplayNATIONALITY.Checked
        dgdPreVessel.Columns("Call_Sign").Visible = smnuDisplayCALL_SIGN.Checked
        dgdPreVessel.Columns("Build").Visible = smnuDisplayBUILD.Checked
        dgdPreVessel.Columns("Class1").Visible = smnuDisplayCLASS.Checked
        dgdPreVessel.Columns("Pump_Capacity").Visible = smnuDisplayPUMP_CAPACITY.Checked
        dgdPreVessel.Columns("SDWT").Visible = smnuDisplaySDWT.Checked
        dgdPreVessel.Columns("GRT").Visible = smnuDisplayGRT.Checked
        dgdPreVessel.Columns("NRT").Visible = smnuDisplayNRT.Checked
        dgdPreVessel.Columns("LOA").Visible = smnuDisplayLOA.Checked
        dgdPreVessel.Columns("BM").Visible = smnuDisplayBM.Checked
        dgdPreVessel.Columns("DRAFT").Visible = smnuDisplayDRAFT.Checked
        dgdPreVessel.Columns("TEL").Visible = smnuDisplayTEL.Checked
        dgdPreVessel.Columns("FAX").Visible = smnuDisplayFAX.Checked
        dgdPreVessel.Columns("TELEX").Visible = smnuDisplayTELEX.Checked
        dgdPreVessel.Columns("MOBILE").Visible = smnuDisplayMOBIL.Checked
        dgdPreVessel.Columns("NUMOFTRANSACTION").Visible = True
        dgdPreVessel.Columns("EMAIL").Visible = smnuDisplayEMAIL.Checked
        dgdPreVessel.Columns("EDITABLE").Visible = False
        dgdPreVessel.Columns("CONTINUED").Visible = False
        dgdPreVessel.Columns("APPROVE").Visible = smnuDisplayAPPROVE.Checked
        dgdPreVessel.Columns("UserId").Visible = smnuDisplayUSERID.Checked
        dgdPreVessel.Columns("UpdateTime").Visible = smnuDisplayUPDATETIME.Checked

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' Runs the query on a new connection and rebinds the grid to table "List". The same table is
    ''' also stored in oTable, which cmdOK_Click reads its binding position from. The index argument
    ''' picks the sort order in MakeQueryPreVessel. The location argument is the row to select again
    ''' after the reload.
    ''' </summary>
    Private Sub QueryPreVessel(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler

        Dim cn As New SqlClient.SqlConnection(strconnDG)
        Dim da As SqlClient.SqlDataAdapter
        Dim cmd As SqlClient.SqlCommand
        Dim ds As New DataSet
        Dim strSQL As String

        ' argCriteria defaults to "", so the second branch handles both the empty case and a real
        ' criterion; MakeQueryPreVessel skips an empty string itself.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryPreVessel()
        Else
            strSQL = MakeQueryPreVessel(argCriteria, index)
        End If

        cmd = New SqlClient.SqlCommand(strSQL, cn)
        da = New SqlClient.SqlDataAdapter(cmd)
        Me.Cursor = Cursors.WaitCursor

        cn.Open()
        da.Fill(ds, "List")
        cn.Close()
        oTable = ds.Tables(0)
        dgdPreVessel.DataSource = ds.Tables("List")
        If Not dgdPreVessel.Enabled Then
            dgdPreVessel.Enabled = True
        End If
        ' Selects a row only when location is positive and inside the row count. For example, with
        ' 10 rows, location 3 selects row 3, but 0 or 12 leave the grid's default selection
        ' unchanged.
        If location > 0 And location < dgdPreVessel.Rows.Count And dgdPreVessel.Rows.Count > 0 Then
            dgdPreVessel.Rows.Item(location).Selected = True
        End If

        Me.Cursor = Cursors.Default

        ' Puts the row count in the code column's tooltip, for example "Hiện có:25 shippers." for
        ' 25 rows. An empty result instead shows "No data." in English or Vietnamese, depending on
        ' gLang.
        If oTable.Rows.Count > 0 Then
            dgdPreVessel.Columns("Pre_Vessel_Code").ToolTipText = "Hiện có:" & dgdPreVessel.RowCount & " shippers."
        End If
        If dgdPreVessel.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)
        End If
        Exit Sub
ErrorHandler:
        ' On failure the cursor is reset before the message appears, so it does not stay as a wait
        ' cursor. The connection is also closed if it was left open.
        Me.Cursor = Cursors.Default
        If Not cn Is Nothing Then cn.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Builds the SELECT on PRE_VESSEL. It adds a correlated subquery that counts the BillOfLading
    ''' rows pointing at each pre-vessel; these are the same links DeleteRow checks before it will
    ''' remove a record. Only rows with Continued = 1 pass the filter, plus one fixed id. Because of
    ''' this, rows that DeleteRow set to Continued = 0 disappear on the next query.
    ''' </summary>
    Private Function MakeQueryPreVessel(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        MakeQueryPreVessel = strPreVesselSelect & _
        ", (SELECT count(*) FROM BillOfLading " & " WHERE Pre_Vessel.PRE_VESSEL_Id = BillOfLading.PRE_VESSEL_Id) AS NumOfTransaction "
        MakeQueryPreVessel &= " FROM PRE_VESSEL "
        MakeQueryPreVessel = MakeQueryPreVessel & "WHERE (PRE_VESSEL_Id = '{00000000-0000-0000-0000-000000000000}') " & _
               "OR (" & _
                    "Continued = 1 " & _
               ") "



        ' The criterion is appended directly after the closing parenthesis of the WHERE clause, so
        ' any non-empty criterion has to carry its own leading AND/OR.
        If Not IsNothing(argCriteria) And Not argCriteria = "" Then
            MakeQueryPreVessel &= argCriteria
        End If

        ' index 1 appends strPreVesselOrder1 and index 15 appends strPreVesselOrder2; any other
        ' value leaves the query with no ORDER BY. cmdOK_Click passes 1 after an Edit and 15 after
        ' an Add.
        If index = 1 Then
            MakeQueryPreVessel = MakeQueryPreVessel & strPreVesselOrder1
        ElseIf index = 15 Then
            MakeQueryPreVessel = MakeQueryPreVessel & strPreVesselOrder2
        End If

        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    Private Sub frmListPreVessel_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Move
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub frmListPreVessel_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub smnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrorHandler
        Close()
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Enables or disables the whole menu strip. Editing disables it so that no other menu command
    ''' can run while the update frame is open.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrorHandler
        MenuStrip.Enabled = argVisible
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Sets the window title for the three known status values. Any other string leaves the title
    ''' as it is.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Pre Vessel "

        ElseIf mStatus = "Edit" Then

            Me.Text = " Pre Vessel-> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Pre Vessel-> Add."
        End If


    End Sub
    ''' <summary>
    ''' Add mode starts only from Normal status and only when the user has the "Add" right. The code
    ''' box is enabled here because cmdOK_Click writes the code only on new records.
    ''' </summary>
    Private Sub smnuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrorHandler
        If mStatus = "Normal" And UserRightForm.UserRight("frmListPreVessel", "Add") Then

            txtPreVesselCode.Enabled = True
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)
            ' This id is excluded by the WHERE in cmdOK_Click, so the save lookup finds no row and
            ' goes to AddNew.
            mPreVesselId = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Leaves Add/Edit mode without saving anything, then gives the menu and grid back to the user.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrorHandler


        fraUpdate.Visible = False

        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdPreVessel.Enabled = True

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' Returns False and shows a message when the entry cannot be saved. In Add mode it first looks
    ''' for an active (Continued = 1) record with the same code; a match stops the check at once, so
    ''' the empty-field messages are not shown in that case.
    ''' </summary>
    Private Function CheckData() As Boolean
        On Error GoTo ErrorHandler

        Dim mMsg As String

        CheckData = True
        mMsg = ""
        If mStatus = "Add" Then
            Dim mByes As String
            mByes = "{00000000-0000-0000-0000-000000000000}"
            Dim rs As New Recordset
            Dim mSQL As String
            mSQL = "SELECT * "
            mSQL = mSQL & "FROM Pre_Vessel "
            ' Single quotes in the typed code are doubled so the value stays a valid SQL string
            ' literal.
            mSQL = mSQL & "WHERE Pre_Vessel_CODE = '" & Replace(txtPreVesselCode.Text, "'", "''") & "' And Continued=1 "
            rs.Open(mSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            If Not rs.EOF Then
                CheckData = False
                DisplayMessage(True, "This Prevessel Code Had Already In Database", "", 48)
                rs.Close()
                Exit Function
            End If
            rs.Close()
        End If

        ' Each of the three required boxes adds its own text to mMsg, so every failure appears in
        ' a single message. For example, an empty code and an empty voyage produce both sentences
        ' in one box.
        If Len(txtPreVesselCode.Text) = 0 Then
            CheckData = False
            mMsg &= "The Code is invalid. Please check again."
        End If

        If Len(TxtPreVesselName.Text) = 0 Then
            CheckData = False
            mMsg &= "The Name is invalid. Please check again."
        End If
        If Len(txtPreVoyage.Text) = 0 Then
            CheckData = False
            mMsg &= "The Pre-Voyages is invalid. Please check again."
        End If
        If mMsg <> "" Then
            DisplayMessage(True, mMsg, "", 48)
        End If
        Exit Function

ErrorHandler:
        ' Any error during the check counts as a failed validation, so nothing gets saved.
        CheckData = False
        MsgBox(msgErr(Me, Err.Description, ""))
        
    End Function

    ''' <summary>
    ''' Saves the entry form, then re-queries the grid and returns the form to Normal status. If
    ''' validation fails during Add/Edit, it exits early and the update frame stays open so the user
    ''' can correct the input.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim index As Integer
        Dim rsSHIPPER As New Recordset
        Dim rsSHIPPERGroup As New Recordset
       
        ' The current binding position is read before the re-query, then passed to QueryPreVessel
        ' so the same row index is selected again afterwards.
        index = Me.BindingContext(oTable).Position

        If CheckData() And (mStatus = "Add" Or mStatus = "Edit") Then

            Dim mSQL As String
            Dim strID As String
            mSQL = "SELECT * "
            mSQL = mSQL & "FROM Pre_Vessel "
            ' Looks up the record being edited by its id. When no row matches, as in Add mode, the
            ' recordset is at EOF and a new row with a fresh id is added instead.
            mSQL = mSQL & "WHERE Pre_Vessel_Id = '" & Replace(mPreVesselId, "'", "''") & "' AND Pre_Vessel_Id <> '{00000000-0000-0000-0000-000000000000}' "


            rsSHIPPER.Open(mSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            With rsSHIPPER
                If rsSHIPPER.EOF Then
                    .AddNew()
                    .Fields("Pre_Vessel_Id").Value = uniqueidentifier.NewId()
                    ' The code is written only on a new row, so editing an existing record never
                    ' changes its code. All text fields are trimmed and stored in upper case.
                    .Fields("Pre_Vessel_Code").Value = UCase(Trim(txtPreVesselCode.Text))
                End If
                strID = .Fields("Pre_Vessel_Id").Value
                .Fields("PRE_VESSEL").Value = UCase(Trim(TxtPreVesselName.Text))
                .Fields("PRE_VESSEL_VOYAGE").Value = UCase(Trim(txtPreVoyage.Text))
                .Fields("NATIONALITY").Value = UCase(Trim(txtNATIONALITY.Text))
                .Fields("CALL_SIGN").Value = UCase(Trim(txtCallSign.Text))
                .Fields("BUILD").Value = UCase(Trim(txtBUILD.Text))
                .Fields("PUMP_CAPACITY").Value = UCase(Trim(txtPUMP_CAPACITY.Text))
                .Fields("SDWT").Value = UCase(Trim(txtSDWT.Text))
                .Fields("GRT").Value = UCase(Trim(txtGRT.Text))
                .Fields("NRT").Value = UCase(Trim(txtNRT.Text))
                .Fields("LOA").Value = UCase(Trim(txtLOA.Text))
                .Fields("BM").Value = UCase(Trim(txtBM.Text))
                .Fields("DRAFT").Value = UCase(Trim(txtDRAFT.Text))
                .Fields("TEL").Value = UCase(Trim(txtTell.Text))
                .Fields("FAX").Value = UCase(Trim(txtFax.Text))
                .Fields("TELEX").Value = UCase(Trim(txtTELEX.Text))
                .Fields("CLASS").Value = UCase(Trim(txtClass.Text))
                .Fields("MOBILE").Value = UCase(Trim(txtMOBILE.Text))
                .Fields("EMAIL").Value = UCase(Trim(txtEMAIL.Text))
                .Fields("TEL").Value = UCase(Trim(txtTell.Text))
                .Fields("FAX").Value = UCase(Trim(txtFax.Text))
                .Fields("TELEX").Value = UCase(Trim(txtTELEX.Text))

                ' Update writes the new or changed row back through the optimistic-lock recordset.
                .Update()
            End With
            rsSHIPPER.Close()
            dgdPreVessel.Enabled = True
            ' After an Edit the grid is reloaded with sort 1; after an Add it uses sort 15. Both
            ' keep the earlier row position.
            If mStatus = "Edit" Then
                QueryPreVessel("", 1, index)
            Else
                QueryPreVessel("", 15, index)
            End If

        ElseIf mStatus = "Add" Or mStatus = "Edit" Then
            Exit Sub
        End If

        ' This reset also runs when cmdOK is clicked in Normal status; in that case the form
        ' simply stays in Normal mode.
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        ' blnUpdated records that data changed.
        blnUpdated = True

    End Sub
    Private Sub smnuDisplayPRE_VESSEL_CODE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayPRE_VESSEL_CODE.Click
        ' Each display menu handler flips its own check mark and then calls UpdateFrame, which
        ' re-applies the visibility of every column, not just this one.
        smnuDisplayPRE_VESSEL_CODE.Checked = Not smnuDisplayPRE_VESSEL_CODE.Checked
        UpdateFrame()

    End Sub
    Private Sub smnuDisplayPRE_VESSEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayPRE_VESSEL.Click
        smnuDisplayPRE_VESSEL.Checked = Not smnuDisplayPRE_VESSEL.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayPRE_VOYAGE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayPRE_VOYAGE.Click
        smnuDisplayPRE_VOYAGE.Checked = Not smnuDisplayPRE_VOYAGE.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayNATIONALITY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayNATIONALITY.Click
        smnuDisplayNATIONALITY.Checked = Not smnuDisplayNATIONALITY.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayCALL_SIGN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayCALL_SIGN.Click
        smnuDisplayCALL_SIGN.Checked = Not smnuDisplayCALL_SIGN.Checked
        UpdateFrame()
    End Sub

    Private Sub smnuDisplayBUILD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayBUILD.Click
        smnuDisplayBUILD.Checked = Not smnuDisplayBUILD.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayCLASS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayCLASS.Click
        smnuDisplayCLASS.Checked = Not smnuDisplayCLASS.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayPUMP_CAPACITY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayPUMP_CAPACITY.Click
        smnuDisplayPUMP_CAPACITY.Checked = Not smnuDisplayPUMP_CAPACITY.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplaySDWT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplaySDWT.Click
        smnuDisplaySDWT.Checked = Not smnuDisplaySDWT.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayGRT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayGRT.Click
        smnuDisplayGRT.Checked = Not smnuDisplayGRT.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayNRT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayNRT.Click
        smnuDisplayNRT.Checked = Not smnuDisplayNRT.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayLOA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayLOA.Click
        smnuDisplayLOA.Checked = Not smnuDisplayLOA.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayBM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayBM.Click
        smnuDisplayBM.Checked = Not smnuDisplayBM.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayDRAFT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayDRAFT.Click
        smnuDisplayDRAFT.Checked = Not smnuDisplayDRAFT.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayTEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayTEL.Click
        smnuDisplayTEL.Checked = Not smnuDisplayTEL.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayFAX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayFAX.Click
        smnuDisplayFAX.Checked = Not smnuDisplayFAX.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayTELEX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayTELEX.Click
        smnuDisplayTELEX.Checked = Not smnuDisplayTELEX.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayMOBIL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayMOBIL.Click
        smnuDisplayMOBIL.Checked = Not smnuDisplayMOBIL.Checked
        UpdateFrame()
    End Sub
    Private Sub smnuDisplayEMAIL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayEMAIL.Click
        smnuDisplayEMAIL.Checked = Not smnuDisplayEMAIL.Checked
        UpdateFrame()
    End Sub


    Private Sub smnuDisplayAPPROVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayAPPROVE.Click
        smnuDisplayAPPROVE.Checked = Not smnuDisplayAPPROVE.Checked
        UpdateFrame()
    End Sub

    Private Sub smnuDisplayUSERID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayUSERID.Click
        smnuDisplayUSERID.Checked = Not smnuDisplayUSERID.Checked
        UpdateFrame()
    End Sub

    Private Sub smnuDisplayUPDATETIME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayUPDATETIME.Click
        smnuDisplayUPDATETIME.Checked = Not smnuDisplayUPDATETIME.Checked
        UpdateFrame()
    End Sub

    ''' <summary>
    ''' Soft-deletes one grid row by setting its continued flag to 0; the row itself stays in the
    ''' table. The checks run in a fixed order, and the first failure ends the method with a
    ''' message. A row is refused when bills of lading still reference it, when it is approved, when
    ''' it is not editable, or when the user lacks the "Delete" right. Only after all checks pass
    ''' does the user get a confirmation prompt.
    ''' </summary>
    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrorHandler

        Dim rs As New Recordset
        Dim mSQL As String
        Dim mRet As Boolean
        Dim Msg As String
        mSQL = "Select count(*) cnt from BillOfLading WHERE PRE_VESSEL_ID = '" & Replace(dgdPreVessel.Item("PRE_VESSEL_ID", index).Value.ToString, "'", "''") & "'  "
        rs.Open(mSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        ' mRet is True only when the count is 0, meaning no BillOfLading row uses this pre-vessel.
        mRet = rs.Fields("cnt").Value = 0
        rs.Close()
        If mRet = False Then
            DisplayMessage(True, "The PreVessel can not be removed. There are transactions that relate to this Pre Vessel.", "", 48)
            Exit Sub
        End If

        If Not IsNothing(dgdPreVessel.Item("Approve", index)) Then
            If CBool(dgdPreVessel.Item("Approve", index).Value) Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If
        If Not IsNothing(dgdPreVessel.Item("Editable", index)) Then
            ' The Editable cell value is used directly as a condition, so a False value blocks the
            ' delete.
            If Not dgdPreVessel.Item("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If
        If Not UserRightForm.UserRight("frmListPreVessel", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If

        Msg = "Delete the PreVessel : " & dgdPreVessel.Item("Pre_Vessel", index).Value.ToString
        If (ConfirmMessage(True, Msg) = MsgBoxResult.Ok) Then
            Dim strPRE_Vessel_ID As String
            strPRE_Vessel_ID = dgdPreVessel.Item("Pre_Vessel_Id", index).Value.ToString
            mSQL = "Select * from Pre_Vessel where Pre_Vessel_Id= '" & Replace(strPRE_Vessel_ID, "'", "''") & "'"
            rs.Open(mSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            ' Only the continued flag changes. The row is then recolored white so it looks removed
            ' until the next query drops it because of the Continued = 1 filter.
            rs.Fields("continued").Value = 0
            rs.Update()
            rs.Requery()
            dgdPreVessel.Rows(index).DefaultCellStyle.ForeColor = Color.White
            dgdPreVessel.Rows(index).DefaultCellStyle.SelectionForeColor = Color.Blue
            rs.Close()
            blnUpdated = True

        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Runs DeleteRow for each selected row. DeleteRow does not remove rows from the grid, so the
    ''' selected indexes stay valid while the loop runs. The grid is re-queried afterwards with sort
    ''' 1 and no location, so no row is selected again.
    ''' </summary>
    Private Sub smnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDelete.Click
        Dim iNum As Integer
        iNum = dgdPreVessel.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If iNum > 0 Then
            Dim j As Integer
            Dim sMSG As New System.Text.StringBuilder()

            For j = 0 To iNum - 1
                DeleteRow(dgdPreVessel.SelectedRows(j).Index)
            Next
        End If
        QueryPreVessel("", 1)
    End Sub

    ''' <summary>
    ''' Copies the given grid row into the entry boxes. An index of -1, meaning no current row, does
    ''' nothing. The class box reads the grid column "CLASS1", while cmdOK_Click saves it to the
    ''' table field "CLASS". Any error, such as a missing column, shows an empty message instead of
    ''' error text.
    ''' </summary>
    Public Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrorHandler
        If index = -1 Then Exit Sub
        PRE_VESSEL_ID.Visible = False
        txtPreVesselCode.Text = dgdPreVessel.Item("PRE_VESSEL_CODE", index).Value.ToString
        TxtPreVesselName.Text = dgdPreVessel.Item("PRE_VESSEL", index).Value.ToString
        txtPreVoyage.Text = dgdPreVessel.Item("PRE_VESSEL_VOYAGE", index).Value.ToString
        txtNATIONALITY.Text = dgdPreVessel.Item("NATIONALITY", index).Value.ToString
        txtCallSign.Text = dgdPreVessel.Item("CALL_SIGN", index).Value.ToString
        txtBUILD.Text = dgdPreVessel.Item("BUILD", index).Value.ToString
        txtClass.Text = dgdPreVessel.Item("CLASS1", index).Value.ToString
        txtPUMP_CAPACITY.Text = dgdPreVessel.Item("PUMP_CAPACITY", index).Value.ToString
        txtSDWT.Text = dgdPreVessel.Item("SDWT", index).Value.ToString
        txtGRT.Text = dgdPreVessel.Item("GRT", index).Value.ToString
        txtNRT.Text = dgdPreVessel.Item("NRT", index).Value.ToString
        txtLOA.Text = dgdPreVessel.Item("LOA", index).Value.ToString
        txtBM.Text = dgdPreVessel.Item("BM", index).Value.ToString
        txtDRAFT.Text = dgdPreVessel.Item("DRAFT", index).Value.ToString
        txtTell.Text = dgdPreVessel.Item("TEL", index).Value.ToString
        txtFax.Text = dgdPreVessel.Item("FAX", index).Value.ToString
        txtTELEX.Text = dgdPreVessel.Item("TELEX", index).Value.ToString

        txtMOBILE.Text = dgdPreVessel.Item("MOBILE", index).Value.ToString
        txtEMAIL.Text = dgdPreVessel.Item("EMAIL", index).Value.ToString
        Editable.Visible = False
        Continued.Visible = False
        Exit Sub
ErrorHandler:
        DisplayMessage(True, "", "", 48)
    End Sub

End Class

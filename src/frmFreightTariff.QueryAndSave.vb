' Maintains freight tariffs for a set of markets, one tab page per market. Each tab's text is the
' market code and is also the prefix used to find that page's grid ("dgd" + code), its edit group
' box (code + "FraUpdate") and the input controls inside it, so every routine works on whichever
' tab is selected. Loading fills every grid with continued tariffs and hides all edit panels.
' Insert switches mStatus to Add and shows the current panel; Ok writes the panel into
' FreightTariff through an ADODB recordset and reloads all grids; Cancel hides the panels;
' clicking the Approve column flips a row's approval flag. The fields mStatus, mFreightTariffID
' and MarketID are shared between these handlers and are reset whenever the tab changes.
Partial Public Class frmFreightTariff
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the market's key for a market code and returns it wrapped in braces, or "" when no
    ''' market matches. If the query throws, the message is shown and the function returns Nothing,
    ''' which VB's = comparison treats as equal to "", so OkClick's empty check catches both cases.
    ''' </summary>
    Public Function FindMarketID(ByVal MarketCode As String) As String
        Try
            Dim TB As DataTable
            ' Single quotes are doubled so a code such as O'X is sent as O''X and stays inside the
            ' string literal.
            Dim SQL As String = "select Market_ID From market Where marketCode='" & Replace(MarketCode, "'", "''") & "'"
            TB = New DataTable
            TB = ReadTable(SQL)
            If TB.Rows.Count = 0 Then
                FindMarketID = ""
                Exit Function
            End If
            ' Only the first column of the first row is used, so with duplicate market codes the
            ' first returned row wins; a key value abc comes back as {abc}.
            FindMarketID = "{" & TB.Rows(0)(0).ToString & "}"
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbOKOnly + vbExclamation)
        End Try
    End Function
    ''' <summary>
    ''' Fills one market's grid with its continued tariffs. The optional agr text is appended
    ''' verbatim after the market condition, so it must be a valid continuation of the Where clause,
    ''' for example an extra condition beginning with And or an Order By.
    ''' </summary>
    Public Sub QueryData(Optional ByVal AgrMarketCode As String = "", Optional ByVal agr As String = "")
        Try
            Dim SQL As String
            SQL = "Select FreightTariffID,[Date],DateExp,MarketCode as MarketCode,POL,POD,TariffREF,DateREF,GP20,GP40,HC40,HC45,RF20,RF40,RH40, FreightTariff.UserID,FreightTariff.UpdateTime,FreightTariff.Approve"
            SQL = SQL & " From (FreightTariff Inner JOIN Market On FreightTariff.Market_ID=Market.Market_ID)"
            SQL = SQL & " Where FreightTariff.Continued=1 And Market.MarketCode='" & Replace(AgrMarketCode, "'", "''") & "' "
            SQL = SQL & agr


            Dim TB As DataTable
            TB = New DataTable
            ' The table created on the previous line is discarded and replaced by the one
            ' ReadTable returns.
            TB = ReadTable(SQL)
            Dim dgd As DataGridView
            dgd = New DataGridView
            ' For market code EUR this looks up tab "TabEUR" and grid "dgdEUR"; if either is
            ' missing the assignment throws and the Catch below reports it, leaving the grid
            ' untouched.
            dgd = TabControl1.TabPages("Tab" & AgrMarketCode).Controls("dgd" & AgrMarketCode)
            dgd.DataSource = TB
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbOKOnly + vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the window title from mStatus, compared case-insensitively. Any value other than Normal
    ''' or Edit falls into the Add branch; for example, tab EUR in Edit status gives "EUR -&gt;
    ''' Edit".
    ''' </summary>
    Public Sub SetText()
        Try
            If UCase(mStatus) = "NORMAL" Then
                Me.Text = "Freight Tariff"
            ElseIf UCase(mStatus) = "EDIT" Then
                Me.Text = TabControl1.SelectedTab.Text & " -> Edit"
            Else
                Me.Text = TabControl1.SelectedTab.Text & " -> Add"
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbOKOnly + vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the selected tab's edit panel into FreightTariff, but only while mStatus is Edit or
    ''' Add; in any other status the click does nothing.
    ''' </summary>
    Public Sub OkClick()
        Try
            If UCase(mStatus) = "EDIT" Or UCase(mStatus) = "ADD" Then
                Dim pg As TabPage
                Dim GroupBox As GroupBox
                Dim Tagpage As String
                pg = TabControl1.SelectedTab
                Tagpage = pg.Text
                ' For tab EUR this is the group box "EURFraUpdate", and every input below is named
                ' with the same "EUR" prefix.
                GroupBox = pg.Controls(Tagpage & "FraUpdate")
                ' The market is verified before the recordset is opened, so an unknown tab code
                ' stops the save without touching the database.
                MarketID = FindMarketID(TabControl1.SelectedTab.Text)
                If MarketID = "" Then
                    MsgBox("The Market Not in Database , Please Check Again")
                    Exit Sub
                End If
                Dim rs As New ADODB.Recordset
                Dim SQL As String
                SQL = "SELECT * "
                SQL = SQL & "FROM FreightTariff "
                ' Selects the continued row whose ID is mFreightTariffID; an optimistic, updatable
                ' cursor is used so that field assignments can be written back with Update.
                SQL = SQL & "WHERE  FreightTariffID= '" & Replace(mFreightTariffID, "'", "''") & "' AND  Continued=1"
                rs.Open(SQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                Try
                With rs
                    ' When no continued row matches, a new row is added; otherwise the matched row
                    ' is overwritten in place.
                    If .EOF Then
                        .AddNew()
                        ' The new ID and the market are set only for new rows, so editing an
                        ' existing tariff never moves it to another market.
                        .Fields("FreightTariffID").Value = UniqueIdentifier.NewId
                        .Fields("Market_ID").Value = MarketID
                    End If
                    ' CDate throws on text it cannot parse as a date; the exception passes through
                    ' the Finally below to the outer Catch, which leaves mStatus and the panel
                    ' unchanged so the user can correct the input.
                    .Fields("DateExp").Value = CDate(GroupBox.Controls(Tagpage & "dtpDateExp").Text)
                    .Fields("Date").Value = CDate(GroupBox.Controls(Tagpage & "dtpDate").Text)
                    .Fields("TariffRef").Value = GroupBox.Controls(Tagpage & "txtTariffREF").Text
                    .Fields("DateREF").Value = CDate(GroupBox.Controls(Tagpage & "dtpDateREF").Text)
                    .Fields("POL").Value = GroupBox.Controls(Tagpage & "txtPOL").Text
                    .Fields("POD").Value = GroupBox.Controls(Tagpage & "txtPOD").Text
                    Dim grp As GroupBox
                    ' The rate text boxes sit in a nested group box named "grp" + code + "Tariff",
                    ' e.g. "grpEURTariff".
                    grp = GroupBox.Controls("grp" & Tagpage & "Tariff")
                    ' Rates are assigned as the raw text of each box, so converting them to the
                    ' column type is left to ADO.
                    .Fields("GP20").Value = grp.Controls(Tagpage & "txt20GP").Text
                    .Fields("GP40").Value = grp.Controls(Tagpage & "txt40GP").Text
                    .Fields("HC40").Value = grp.Controls(Tagpage & "txt40HC").Text
                    .Fields("HC45").Value = grp.Controls(Tagpage & "txt45HC").Text
                    .Fields("RF20").Value = grp.Controls(Tagpage & "txt20RF").Text
                    .Fields("RF40").Value = grp.Controls(Tagpage & "txt40RF").Text
                    .Fields("RH40").Value = grp.Controls(Tagpage & "txt40RH").Text
                    ' Writes the new or changed row to the table in a single call.
                    .Update()
                End With
                Finally
                    ' Runs on both success and failure, so the recordset is closed even when a
                    ' field assignment throws.
                    CloseRecordset(rs)
                End Try
                ' These steps run only after a successful Update; all grids are reloaded because
                ' the saved row appears only in its own market's grid and that tab's grid must
                ' refresh.
                mStatus = "Normal"
                VisibleFraUpdate(False)
                QueryDataAllGrid()
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbOKOnly + vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the edit panels on every tab, not just the selected one, and resets their market-code
    ''' boxes; mStatus is not changed here.
    ''' </summary>
    Public Sub CancelClick()
        Try
            VisibleAllFraUpdate(False)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbOKOnly + vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Flips the Approve flag of the clicked row when the click lands in the current tab's Approve
    ''' column and the user holds the Approve right. Errors go to the handler at the end, which
    ''' closes the recordset.
    ''' </summary>
    Public Sub ApproveTariff(ByVal e As DataGridViewCellEventArgs)
        On Error GoTo EventError
        Dim X As Integer
        Dim RecNo As Integer
        Dim MsgItem As Integer
        Dim rs As New ADODB.Recordset
        Dim dgd As New DataGridView
        dgd = TabControl1.SelectedTab.Controls("dgd" & TabControl1.SelectedTab.Text)
        If dgd.RowCount = 0 Then
            Exit Sub
        End If
        ' If the grid has rows but no current row, this line raises an error that jumps to
        ' EventError.
        RecNo = dgd.CurrentRow.Index
        On Error GoTo EventError
        X = e.ColumnIndex
        MsgItem = e.RowIndex
        ' Header clicks report -1 for the row or column index and are ignored.
        If X < 0 Or MsgItem < 0 Then Exit Sub
        ' Grid columns carry the tab prefix, so on tab EUR the Approve column is named
        ' "EURApprove"; the second condition requires the current cell to be on the current row.
        If dgd.Columns(X).Name = TabControl1.SelectedTab.Text & "Approve" And dgd.CurrentCellAddress.Y = RecNo Then
            Dim SQL As String
            Dim Temp As Boolean

            Dim pg As New DataGridViewRow
            pg = dgd.CurrentRow
            pg.ReadOnly = False
            ' Without the Approve right, a message in the language chosen by gLang is shown and
            ' the routine exits before the database is read.
            If UserRight("frmFreightTariff", "Approve") = False Then
                DisplayMessage(True, _
                                 IIf(gLang = "E", _
                                     "Sorry, the proccess requires an access rigth to carry out.", _
                                     "Bạn cần được cấp quyền."), , _
                                IIf(gLang = "E", vbExclamation + vbOKOnly + vbDefaultButton1, vbCritical + vbOKOnly + vbDefaultButton1))
                Exit Sub
            End If
            ' The row's ID comes from the prefixed ID column, e.g. "EURFreightTariffID", at the
            ' current row index.
            SQL = "Select Top 1 * from FreightTariff where FreighttariffID= '" & Replace(dgd(TabControl1.SelectedTab.Text & "FreightTariffID", RecNo).Value.ToString, "'", "''") & "' And Continued=1"
            rs.Open(SQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
            ' Not flips the stored value, so True becomes False and False becomes True.
            Temp = Not (rs.Fields("Approve").Value)
            rs.Update("Approve", Temp)
            rs.Close()
        End If
        ' Reloads the grid even when the click was not on the Approve column.
        QueryData(TabControl1.SelectedTab.Text)
        Exit Sub
' Reports the error through msgErr and then closes the recordset, which may or may not have been
' opened before the error.
EventError:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rs)
    End Sub

    ''' <summary>
    ''' Shows or hides the edit panel of the selected tab only. The lookup key "Fraupdate" differs
    ''' in case from "FraUpdate" and "FRAUPDATE" used elsewhere, but WinForms control collections
    ''' match keys case-insensitively, so all three find the same box.
    ''' </summary>
    Public Sub VisibleFraUpdate(ByVal Value As Boolean)
        Try
            Dim pg As TabPage
            Dim GroupBox As GroupBox
            pg = TabControl1.SelectedTab
            GroupBox = pg.Controls(pg.Text & "Fraupdate")
            GroupBox.Visible = Value
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbOKOnly + vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Docks the current tab's grid to Top while its edit panel is visible, so both fit on the
    ''' page, and to Fill when the panel is hidden, so the grid takes the whole page.
    ''' </summary>
    Public Sub ReforMat()
        Try
            Dim pg As TabPage
            Dim dgd As DataGridView
            Dim RecNo As Integer
            pg = TabControl1.SelectedTab
            dgd = pg.Controls("dgd" & pg.Text)
            Dim GroupBox As GroupBox
            GroupBox = pg.Controls(pg.Text & "Fraupdate")
            If GroupBox.Visible = True Then
                dgd.Dock = DockStyle.Top
            Else
                dgd.Dock = DockStyle.Fill
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbOKOnly + vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the visibility to every tab's panel and resets each market-code box to its tab's
    ''' code. Afterwards only the selected tab's grid is redocked.
    ''' </summary>
    Public Sub VisibleAllFraUpdate(ByVal Value As Boolean)
        Try
            For Each pg As TabPage In TabControl1.TabPages
                Dim GrpUpdate As GroupBox
                GrpUpdate = pg.Controls(pg.Text & "FRAUPDATE")
                GrpUpdate.Visible = Value
                Dim MarketCode As TextBox
                MarketCode = GrpUpdate.Controls(pg.Text & "txtMarketCode")
                MarketCode.Text = pg.Text
            Next
            ReforMat()
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbOKOnly + vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Runs one query per tab, using the tab text as the market code. QueryData catches its own
    ''' errors, so a failing tab reports a message and the loop continues with the next one.
    ''' </summary>
    Public Sub QueryDataAllGrid()
        Try
            For Each pg As TabPage In TabControl1.TabPages
                Dim MarketCode As String
                MarketCode = pg.Text
                Call QueryData(MarketCode)
            Next
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbOKOnly + vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Users without the Add right get no message and nothing changes. Otherwise the ID is reset to
    ''' the placeholder and only the current tab's panel is shown, so OkClick will read from that
    ''' tab.
    ''' </summary>
    Private Sub InsertToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InsertToolStripMenuItem.Click
        Try
            If UserRight("frmFreightTariff", "Add") = True Then
                mFreightTariffID = "{00000000-0000-0000-0000-000000000000}"
                mStatus = "Add"
                VisibleFraUpdate(True)
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbOKOnly + vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The grids are filled before the panels are hidden and the status is reset. The grid styling
    ''' calls are made by field name for fourteen market grids, one per tab.
    ''' </summary>
    Private Sub frmFreightTarrif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            QueryDataAllGrid()
            VisibleAllFraUpdate(False)
            mFreightTariffID = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Normal"
            SetDefaultGrid(dgdAFR, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdAUS, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdCAN, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdCHI, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdEUR, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdHKG, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdIND, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdITA, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdMED, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdMID, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdSEA, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdSCA, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdEUS, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdWUS, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbOKOnly + vbExclamation)
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Changing tabs discards any edit in progress: all panels are hidden, the ID and status are
    ''' reset, and MarketID is refreshed for the newly selected market.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Try
            VisibleAllFraUpdate(False)
            mFreightTariffID = "{00000000-0000-0000-0000-000000000000}"
            MarketID = FindMarketID(TabControl1.SelectedTab.Text)
            mStatus = "Normal"
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", vbOKOnly + vbExclamation)
        End Try
    End Sub

    Private Sub cmdUSACancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CancelClick()
    End Sub

    Private Sub cmdUSAOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OkClick()
    End Sub

    ''' <summary>
    ''' Each market's Ok and Cancel buttons delegate to the shared routines, which identify the
    ''' market from the selected tab rather than from the button that was clicked.
    ''' </summary>
    Private Sub cmdEUSCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEUSCancel.Click
        CancelClick()
    End Sub

    Private Sub cmdEUSOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEUSOk.Click
        OkClick()
    End Sub

    Private Sub cmdAFRCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAFRCancel.Click
        CancelClick()
    End Sub

    Private Sub cmdAFROk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAFROk.Click
        OkClick()
    End Sub

    Private Sub cmdINDCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdINDCancel.Click
        CancelClick()
    End Sub

    Private Sub cmdINDOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdINDOk.Click
        OkClick()
    End Sub

    Private Sub cmdMEDCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMEDCancel.Click
        CancelClick()
    End Sub

    Private Sub cmdMEDOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMEDOk.Click
        OkClick()
    End Sub

    Private Sub cmdSEACancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSEACancel.Click
        CancelClick()
    End Sub

    Private Sub cmdSEAOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSEAOk.Click
        OkClick()
    End Sub

    Private Sub cmdEURCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEURCancel.Click
        CancelClick()
    End Sub

    Private Sub cmdEUROk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEUROk.Click
        OkClick()
    End Sub

    Private Sub cmdWUSCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWUSCancel.Click
        CancelClick()
    End Sub

    Private Sub cmdWUSOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWUSOk.Click
        OkClick()
    End Sub

    Private Sub cmdCANCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCANCancel.Click
        CancelClick()
    End Sub

    Private Sub cmdCANOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCANOk.Click
        OkClick()
    End Sub

    Private Sub cmdACSACancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CancelClick()
    End Sub

    Private Sub cmdACSAOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OkClick()
    End Sub

    Private Sub cmdAUSCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAUSCancel.Click
        CancelClick()
    End Sub

    Private Sub cmdAUSOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAUSOk.Click
        OkClick()
    End Sub

    Private Sub cmdEUCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CancelClick()
    End Sub

    Private Sub cmdEUOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OkClick()
    End Sub

    Private Sub cmdMIDCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMIDCancel.Click
        CancelClick()
    End Sub

    Private Sub cmdMIDOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMIDOk.Click
        OkClick()
    End Sub

    Private Sub cmdMECancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CancelClick()
    End Sub

    Private Sub cmdMEOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OkClick()
    End Sub

    Private Sub cmdCHICancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCHICancel.Click
        CancelClick()
    End Sub

    Private Sub cmdCHIOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCHIOk.Click
        OkClick()
    End Sub

    Private Sub cmdAMECancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CancelClick()
    End Sub

    ''' <summary>
    ''' The Ok button for AME saves through the same shared routine, using whichever tab is
    ''' selected.
    ''' </summary>
    Private Sub cmdAMEOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAMEOk.Click
        OkClick()
    End Sub

    ''' <summary>
    ''' A second Ok button for WUS also saves through OkClick, with the same tab-based lookup.
    ''' </summary>
    Private Sub cmdWUSOk1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWUSOk1.Click
        OkClick()
    End Sub

    Private Sub cmdAMEOk1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OkClick()
    End Sub

    ''' <summary>
    ''' The HKG, ITA and SCA buttons follow the same pattern: Cancel hides all panels and Ok saves
    ''' the selected tab.
    ''' </summary>
    Private Sub cmdHKGCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHKGCancel.Click
        CancelClick()
    End Sub

    Private Sub cmdHKGOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHKGOk.Click
        OkClick()
    End Sub

    Private Sub cmdITACancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdITACancel.Click
        CancelClick()
    End Sub

    Private Sub cmdITAOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdITAOk.Click
        OkClick()
    End Sub

    Private Sub cmdSCACancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSCACancel.Click
        CancelClick()
    End Sub

    Private Sub cmdSCAOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSCAOk.Click
        OkClick()
    End Sub
End Class

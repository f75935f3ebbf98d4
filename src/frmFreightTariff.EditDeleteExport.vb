' Edits, soft-deletes, searches, approves and exports freight tariff rows kept in one grid per
' market tab, and checks port codes as the user types them. Each tab's Text is a market code, and
' every control is found by a name built from it: tab "EUR" holds grid "dgdEUR", edit frame
' "EURfraupdate" and text boxes such as "EURtxtPOL". Editing runs from the Edit menu through
' ReFreshData, which copies the chosen row into the edit frame. The edit menu then reads the
' shared mRefreshFailed flag before it switches mStatus to "Edit". Deleting marks rows as
' discontinued in the FreightTariff table one at a time, then reloads the grid through QueryData.
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frmFreightTariff
    Inherits System.Windows.Forms.Form

#Region "Declare"
    ''' <summary>
    ''' Failure flag for the last ReFreshData call. ReFreshData is a Sub that catches its own
    ''' errors, so this field is the only way EditToolStripMenuItem_Click can tell that loading the
    ''' row failed.
    ''' </summary>
    Private mRefreshFailed As Boolean
#End Region
#Region "Refresh data of form"
    ''' <summary>
    ''' Copies row index of the selected tab's grid into that tab's edit controls. Grid columns and
    ''' controls share the market prefix, e.g. for "EUR" column "EURPOL" fills "EURtxtPOL". A lookup
    ''' by a name that is not found returns Nothing, so the next .Text raises an error, which the
    ''' Catch turns into mRefreshFailed = True.
    ''' </summary>
    Public Sub ReFreshData(ByVal index As Integer)
        ' Reset on every call so a failure from an earlier row does not block editing a later one.
        mRefreshFailed = False
        Try
            Dim TabPage As TabPage = TabControl1.SelectedTab
            Dim MarketdgName As String = TabPage.Text
            Dim grpMaketCode As GroupBox
            ' The grid name is "dgd" plus the tab text. A tab whose grid is named some other way
            ' makes GrdData Nothing, and the first cell read fails.
            Dim GrdData As DataGridView = CType(TabPage.Controls("dgd" & TabPage.Text), DataGridView)

            grpMaketCode = CType(TabPage.Controls(MarketdgName + "fraupdate"), GroupBox)
            ' Dates are passed through the controls' Text, so the cell value has to be text that
            ' the date picker can parse.
            grpMaketCode.Controls(MarketdgName & "dtpDateExp").Text = GrdData(MarketdgName + "DateExp", index).Value
            grpMaketCode.Controls(MarketdgName & "dtpDate").Text = GrdData(MarketdgName + "Date", index).Value
            grpMaketCode.Controls(MarketdgName & "txtTariffREF").Text = GrdData(MarketdgName & "TariffREF", index).Value
            grpMaketCode.Controls(MarketdgName & "dtpDateREF").Text = GrdData(MarketdgName & "DateREF", index).Value
            grpMaketCode.Controls(MarketdgName & "txtPOL").Text = GrdData(MarketdgName + "POL", index).Value
            grpMaketCode.Controls(MarketdgName & "txtPOD").Text = GrdData(MarketdgName + "POD", index).Value


            ' The container prices sit in a second group box, "grp" + market + "Tariff", nested
            ' inside the update frame. These lookups must go through that box, not the tab.
            Dim GRPTARIFF As GroupBox = CType(grpMaketCode.Controls("grp" & MarketdgName & "Tariff"), GroupBox)
            ' Column names put the size after the type ("GP20") while text box names put it first
            ' ("txt20GP"). Keep both patterns in step when adding a container type.
            GRPTARIFF.Controls(MarketdgName + "txt20GP").Text = GrdData(MarketdgName + "GP20", index).Value
            GRPTARIFF.Controls(MarketdgName + "txt40GP").Text = GrdData(MarketdgName + "GP40", index).Value
            GRPTARIFF.Controls(MarketdgName + "txt40HC").Text = GrdData(MarketdgName + "HC40", index).Value
            GRPTARIFF.Controls(MarketdgName + "txt20RF").Text = GrdData(MarketdgName + "RF20", index).Value
            GRPTARIFF.Controls(MarketdgName + "txt40RF").Text = GrdData(MarketdgName + "RF40", index).Value
            GRPTARIFF.Controls(MarketdgName + "txt40RH").Text = GrdData(MarketdgName + "RH40", index).Value
            GRPTARIFF.Controls(MarketdgName + "txt45HC").Text = GrdData(MarketdgName + "HC45", index).Value

        Catch ex As Exception
            ' Set before the message is shown so the caller sees the failure even though the error
            ' has already been reported here.
            mRefreshFailed = True
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try

    End Sub
#End Region
#Region "Properties form"
    ''' <summary>
    ''' Starts an edit of the current row of the selected market's grid. The row must be unapproved
    ''' and the user must hold the "Edit" right on "frmFreightTariff"; otherwise the rights message
    ''' is shown for either reason.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Try
            Dim bolValue As Boolean
            Dim MarketName As String = TabControl1.SelectedTab.Text
            Dim GrdData As DataGridView = CType(TabControl1.SelectedTab.Controls("dgd" & MarketName), DataGridView)
            ' An empty grid has no current row, so leave before CurrentRow is read.
            If GrdData.RowCount = 0 Then Exit Sub
            Dim r As Integer = GrdData.CurrentRow.Index

            If r < 0 Then Exit Sub
            ' A checked Approve cell locks the row against editing. The same rule guards
            ' DeleteRow.
            bolValue = GrdData(MarketName & "Approve", r).Value
            If UserRight("frmFreightTariff", "Edit") = True And bolValue = False Then
                ' Kept in the form-level field mFreightTariffID so later saving code can find the
                ' record being edited.
                mFreightTariffID = GrdData(MarketName + "FreightTariffID", r).Value.ToString
                ' FindMarketID maps the tab's market code to MarketID for the same later use.
                MarketID = FindMarketID(MarketName)
                ' The row is loaded before the mode changes, so a failed load leaves mStatus and
                ' the hidden frame as they were.
                ReFreshData(r)
                If mRefreshFailed Then Exit Sub
                mStatus = "Edit"
                VisibleFraUpdate(True)
            Else
                MsgBox("Sorry, the proccess requires an access rigth to carry out.")
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region
#Region "Delete"
    ''' <summary>
    ''' Soft-deletes one grid row: the matching FreightTariff record gets Continued = 0 instead of
    ''' being removed. The grid row stays, painted white, until the caller reloads it. Any error
    ''' jumps to Err_Handler, which reports it and closes the recordset.
    ''' </summary>
    Sub DeleteRow(ByVal index As Integer)
        On Error GoTo Err_Handler
        Dim rst As New ADODB.Recordset, strDeleteRecord As String = ""
        Dim sSQL As String
        Dim TabPage As TabPage = TabControl1.SelectedTab
        Dim MarketName As String = TabPage.Text
        Dim GrdData As DataGridView = CType(TabPage.Controls("dgd" & MarketName), DataGridView)

        Dim value As Boolean = GrdData(MarketName + "Approve", index).Value
        ' Refused when the user lacks the "Delete" right or when the row is approved. Both
        ' conditions are tested because Or does not short-circuit.
        If Not UserRight("frmFreightTariff", "Delete") Or value = True Then
            ' gLang "E" selects the English text; any other value gives the Vietnamese one.
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
        Else
            ' The confirmation names the row's market code so the user can see which record each
            ' prompt is for.
            strDeleteRecord = "Delete a record Of the market : " & GrdData(MarketName & "MarketCode", index).Value.ToString
            If ConfirmMessage(True, strDeleteRecord) = MsgBoxResult.Ok Then
                ' Single quotes in the ID are doubled so the value stays inside the SQL literal;
                ' O'1 becomes 'O''1'. The Continued=1 filter skips rows already deleted.
                sSQL = "Select * from FreightTariff where FreightTariffID='" & Replace(GrdData(MarketName + "FreightTariffID", index).Value.ToString, "'", "''") & "' And Continued=1"
                rst.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' When no active record matched, the recordset is empty and setting the field
                ' raises an error, which goes to Err_Handler.
                rst.Fields("continued").Value = 0
                rst.Update()
                ' Requery reloads the recordset after Update; the form's own grid still has to be
                ' reloaded by the caller.
                rst.Requery()
                ' White text hides the row's values until QueryData rebuilds the grid; the blue
                ' selection colour keeps it readable while selected.
                GrdData.Rows(index).DefaultCellStyle.ForeColor = Color.White
                GrdData.Rows(index).DefaultCellStyle.SelectionForeColor = Color.Blue
                rst.Close()
            End If
        End If
        ' Stops the normal path from falling into Err_Handler.
        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description))
        ' Only the error path closes here; the success path closed the recordset above.
        CloseRecordset(rst)
    End Sub

    ''' <summary>
    ''' Deletes every selected row of the current market's grid, then reloads that grid with no
    ''' extra filter.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Try
            Dim TabPage As TabPage = TabControl1.SelectedTab
            Dim MarketName As String = TabPage.Text
            Dim GrdData As DataGridView = CType(TabPage.Controls("dgd" & MarketName), DataGridView)

            ' Counts selected rows. With none selected the loop body does not run and the grid is
            ' still reloaded.
            Dim slectidrow As Integer = GrdData.Rows.GetRowCount(System.Windows.Forms.DataGridViewElementStates.Selected)
            If Not slectidrow < 0 Then
                Dim strtextdelete As New System.Text.StringBuilder
                Dim index As Integer
                For index = 0 To slectidrow - 1
                    ' DeleteRow asks for its own confirmation and checks rights and approval, so
                    ' three selected rows give three prompts and may end differently.
                    DeleteRow(GrdData.SelectedRows(index).Index)
                Next
            End If
            QueryData(TabPage.Text, "")
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region
#Region "Search function"
    ''' <summary>
    ''' Asks frmFilter for extra query text and reloads the selected tab's grid with it. gNameForm
    ''' is set first so the filter form has this form's name while it runs.
    ''' </summary>
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        Try
            gNameForm = Me.Name
            ShowForm(frmFilter, 1, Me)
            ' The filter form reports a cancel as the string "Cancel"; any other value is used as
            ' query text, with two leading spaces added.
            If Not frmFilter.strQuery = "Cancel" Then
                Dim Query As String = frmFilter.strQuery
                QueryData(TabControl1.SelectedTab.Text, "  " & Query)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
#End Region
#Region "Combo Code"
    ''' <summary>
    ''' The market grids' CellContentClick events pass their event args, which carry the clicked row
    ''' and column, to ApproveTariff, so approval works the same for every market.
    ''' </summary>
    Private Sub dgdEUR_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdEUR.CellContentClick
        ApproveTariff(e)
    End Sub
    Private Sub dgdUSA_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ApproveTariff(e)
    End Sub

    Private Sub dgdEUS_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdEUS.CellContentClick
        ApproveTariff(e)
    End Sub

    Private Sub dgdAFR_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdAFR.CellContentClick
        ApproveTariff(e)
    End Sub

    Private Sub dgdIND_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdIND.CellContentClick
        ApproveTariff(e)
    End Sub

    Private Sub dgdMED_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdMED.CellContentClick
        ApproveTariff(e)
    End Sub

    Private Sub dgdSEA_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdSEA.CellContentClick
        ApproveTariff(e)
    End Sub

    Private Sub dgdAME_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ApproveTariff(e)
    End Sub

    Private Sub dgdCHI_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCHI.CellContentClick
        ApproveTariff(e)
    End Sub

    Private Sub dgdME_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ApproveTariff(e)
    End Sub

    Private Sub dgdMID_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdMID.CellContentClick
        ApproveTariff(e)
    End Sub

    Private Sub dgdEU_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ApproveTariff(e)
    End Sub

    Private Sub dgdAUS_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdAUS.CellContentClick
        ApproveTariff(e)
    End Sub

    Private Sub dgdACSA_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ApproveTariff(e)
    End Sub

    Private Sub dgdCAN_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCAN.CellContentClick
        ApproveTariff(e)
    End Sub

    Private Sub dgdWUS_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdWUS.CellContentClick
        ApproveTariff(e)
    End Sub

    Private Sub dgdHKG_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdHKG.CellContentClick
        ApproveTariff(e)
    End Sub

    Private Sub dgdITA_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdITA.CellContentClick
        ApproveTariff(e)
    End Sub

    Private Sub dgdSCA_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdSCA.CellContentClick

    End Sub
#End Region
#Region "Export to Excel"

    ''' <summary>
    ''' Each market's own Export item sends that tab's grid to ExportExecel with this form as owner.
    ''' An empty grid is skipped, so ExportExecel never gets zero rows.
    ''' </summary>
    Private Sub AFRExportEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AFRExportEXCEL.Click
        Try
            If dgdAFR.RowCount = 0 Then Exit Sub
            ExportExecel(dgdAFR, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub AUSExportEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUSExportEXCEL.Click
        Try
            If dgdAUS.RowCount = 0 Then Exit Sub
            ExportExecel(dgdAUS, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub CANExportEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CANExportEXCEL.Click
        Try
            If dgdCAN.RowCount = 0 Then Exit Sub
            ExportExecel(dgdCAN, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub CHIExportEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHIExportEXCEL.Click
        Try
            If dgdCHI.RowCount = 0 Then Exit Sub
            ExportExecel(dgdCHI, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The EUR grid's export is on the differently named ExportEXCELToolStripMenuItem, but it works
    ''' the same as the other markets'.
    ''' </summary>
    Private Sub ExportEXCELToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportEXCELToolStripMenuItem.Click
        Try
            If dgdEUR.RowCount = 0 Then Exit Sub
            ExportExecel(dgdEUR, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub HKGExportEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HKGExportEXCEL.Click
        Try
            If dgdHKG.RowCount = 0 Then Exit Sub
            ExportExecel(dgdHKG, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub INDExportEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INDExportEXCEL.Click
        Try
            If dgdIND.RowCount = 0 Then Exit Sub
            ExportExecel(dgdIND, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub ITAExportEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITAExportEXCEL.Click
        Try
            If dgdITA.RowCount = 0 Then Exit Sub
            ExportExecel(dgdITA, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub MEDExportEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEDExportEXCEL.Click
        Try
            If dgdMED.RowCount = 0 Then Exit Sub
            ExportExecel(dgdMED, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub MIDExportEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIDExportEXCEL.Click
        Try
            If dgdMID.RowCount = 0 Then Exit Sub
            ExportExecel(dgdMID, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub SEAExportEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SEAExportEXCEL.Click
        Try
            If dgdSEA.RowCount = 0 Then Exit Sub
            ExportExecel(dgdSEA, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub SCAExportEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SCAExportEXCEL.Click
        Try
            If dgdSCA.RowCount = 0 Then Exit Sub
            ExportExecel(dgdSCA, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub EUSExportEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EUSExportEXCEL.Click
        Try
            If dgdEUS.RowCount = 0 Then Exit Sub
            ExportExecel(dgdEUS, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub WUSExportEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WUSExportEXCEL.Click
        Try
            If dgdWUS.RowCount = 0 Then Exit Sub
            ExportExecel(dgdWUS, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The menu bar's Export Excel exports the grid of the selected market's tab, as that tab's own
    ''' export does.
    ''' </summary>
    Private Sub mnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportExcel.Click
        Try
            ' Relies on the "dgd" plus tab text naming rule, so it serves any market tab whose
            ' grid follows that rule.
            Dim GrdData As DataGridView = CType(TabControl1.SelectedTab.Controls("dgd" & TabControl1.SelectedTab.Text), DataGridView)
            If GrdData.RowCount = 0 Then Exit Sub
            ExportExecel(GrdData, Me)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub


#End Region
#Region "Check TS Code for A/I/S"
    ''' <summary>
    ''' Warns when the typed port code is not found by CheckTSCode. The warning is only a message:
    ''' focus is not held, so the user can leave the box with an unknown code.
    ''' </summary>
    Sub Check(ByVal TSCode As TextBox)
        Try
            ' Any value other than True from CheckTSCode counts as not found.
            If Not CheckTSCode(TSCode.Text) = True Then
                MsgBox("The Port :" & TSCode.Text & " not in database, please check again")
            Else
                Exit Sub
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Each market's POL and POD boxes run the port check when focus leaves them.
    ''' </summary>
    Private Sub WUStxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles WUStxtPOL.Leave
        Check(WUStxtPOL)
    End Sub

    Private Sub WUStxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles WUStxtPOD.Leave
        Check(WUStxtPOD)
    End Sub

    Private Sub EUStxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EUStxtPOL.Leave
        Check(EUStxtPOL)
    End Sub

    Private Sub EUStxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EUStxtPOD.Leave
        Check(EUStxtPOD)
    End Sub

    Private Sub SCAtxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SCAtxtPOL.Leave
        Check(SCAtxtPOL)
    End Sub

    Private Sub SCAtxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SCAtxtPOD.Leave
        Check(SCAtxtPOD)
    End Sub

    Private Sub SEAtxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SEAtxtPOL.Leave
        Check(SEAtxtPOL)
    End Sub

    Private Sub SEAtxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SEAtxtPOD.Leave
        Check(SEAtxtPOD)
    End Sub

    Private Sub MIDtxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIDtxtPOL.Leave
        Check(MIDtxtPOL)
    End Sub

    Private Sub MIDtxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIDtxtPOD.Leave
        Check(MIDtxtPOD)
    End Sub

    Private Sub MEDtxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MEDtxtPOL.Leave
        Check(MEDtxtPOL)
    End Sub

    Private Sub MEDtxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MEDtxtPOD.Leave
        Check(MEDtxtPOD)
    End Sub

    Private Sub ITAtxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ITAtxtPOL.Leave
        Check(ITAtxtPOL)
    End Sub

    Private Sub ITAtxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ITAtxtPOD.Leave
        Check(ITAtxtPOD)
    End Sub

    Private Sub INDtxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles INDtxtPOL.Leave
        Check(INDtxtPOL)
    End Sub

    Private Sub INDtxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles INDtxtPOD.Leave
        Check(INDtxtPOD)
    End Sub

    Private Sub AUStxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AUStxtPOL.Leave
        Check(AUStxtPOL)
    End Sub

    Private Sub AUStxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AUStxtPOD.Leave
        Check(AUStxtPOD)
    End Sub

    Private Sub CANtxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CANtxtPOL.Leave
        Check(CANtxtPOL)
    End Sub

    Private Sub CANtxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CANtxtPOD.Leave
        Check(CANtxtPOD)
    End Sub

    Private Sub CHItxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHItxtPOL.Leave
        Check(CHItxtPOL)
    End Sub

    Private Sub EURtxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EURtxtPOL.Leave
        Check(EURtxtPOL)
    End Sub

    Private Sub EURtxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EURtxtPOD.Leave
        Check(EURtxtPOD)
    End Sub

    Private Sub CHItxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHItxtPOD.Leave
        Check(CHItxtPOD)
    End Sub

    Private Sub HKGtxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HKGtxtPOL.Leave
        Check(HKGtxtPOL)
    End Sub

    Private Sub HKGtxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HKGtxtPOD.Leave
        Check(HKGtxtPOD)
    End Sub

    ''' <summary>
    ''' Also fires when focus leaves AFRtxtTariffREF, but it checks AFRtxtPOL in both cases, because
    ''' the box is named here and not taken from sender.
    ''' </summary>
    Private Sub AFRtxtPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AFRtxtPOL.Leave, AFRtxtTariffREF.Leave
        Check(AFRtxtPOL)
    End Sub

    Private Sub AFRtxtPOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AFRtxtPOD.Leave
        Check(AFRtxtPOD)
    End Sub
End Class

' Handles the edit-and-save cycle of the FCL proposal list: a grid of proposals, an edit frame of
' text boxes and combos, and the menu commands around them. Form-level state ties the steps
' together: mStatus moves between "Normal", "Edit" and "Add", m_id holds the id of the row being
' edited, and reText shows mStatus in the caption. Entering edit disables the grid and menu, shows
' the frame and copies the chosen row into the editors with RefreshData. cmdOK_Click writes the
' editors back through an ADODB recordset and requeries, while cmdCancel_Click restores the same
' layout without writing. ReFormat sizes the grid around the frame, so it is called after each
' change to the frame's visibility.
Imports System.Resources
Imports Microsoft.VisualBasic.Compatibility.Data
Imports ADODB
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports DevComponents.DotNetBar


Partial Public Class frmProposalFCL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the edit frame for the grid's current row. The form must be in "Normal" status, the
    ''' row must be unapproved and flagged editable, and the user must hold the Edit right on this
    ''' form; otherwise nothing changes and a message is shown.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrHandler
        ' An empty grid has no current row, so leave before CurrentRow is read.
        If dgdCharge.Rows.Count = 0 Then Exit Sub
        Dim intIndex As Integer
        Dim blnApprove, blnEditable As Boolean
        intIndex = dgdCharge.CurrentRow.Index
        If intIndex >= 0 Then
            blnApprove = dgdCharge.Item("Approve", intIndex).Value
            blnEditable = dgdCharge.Item("Editable", intIndex).Value
            If mStatus = "Normal" And Not blnApprove And blnEditable And UserRightForm.UserRight("frmProposalFCL", "Edit") Then

                ' The fixed height is only a starting value: ReFormat below recomputes it from the
                ' window size unless the form is minimized.
                dgdCharge.Height = 306
                dgdCharge.Enabled = False
                fraUpdate.Visible = True
                ' ReFormat must follow fraUpdate.Visible = True because it subtracts the frame's
                ' height from the grid only while the frame is visible.
                Call ReFormat()
                Call SetMenu(False)
                ' m_id is the key cmdOK_Click later uses to find the record to update and to
                ' exclude it from the duplicate check, so it is captured here from the same row.
                m_id = dgdCharge.Item("ID", intIndex).Value.ToString
                mStatus = "Edit"
                reText(mStatus)
                ' The editors are loaded last, from the same row index that was checked above.
                Call RefreshData(intIndex)

            Else
                ' The same message is shown whichever of the four conditions failed, including an
                ' approved or non-editable row.
                DisplayMessage(True, IIf(Variable.gLang = "E", IIf(Variable.gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", 48)
            End If
        End If
        Exit Sub
ErrHandler:
        ' Any runtime error, for example an empty Approve or Editable cell that cannot convert to
        ' Boolean, ends here with the message built by msgErr.
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Sets the caption from the status; any value other than "Normal", "Edit" or "Add" leaves the
    ''' caption as it was. The parameter shadows the form's mStatus field, so callers pass the field
    ''' explicitly.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Proposal FCL"
        ElseIf mStatus = "Edit" Then
            Me.Text = "Proposal FCL" & " " & " -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Proposal FCL" & " " & "-> Add."
        End If
    End Sub
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrHandler
        Me.Close()
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Reloads the grid from the database and, when location is given, moves the selection back to
    ''' that row. The grid is rebound to the first table of the returned DataSet, replacing all
    ''' rows, then renumbered by InsertAutoNumberToGrid.
    ''' </summary>
    Private Sub QueryCharge(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        Dim da As SqlClient.SqlDataAdapter
        Dim cmd As SqlClient.SqlCommand
        Dim conn As New SqlClient.SqlConnection(strconnDG)
        Dim dataSetExplain As New DataSet
        Dim strSql As String

        ' The optional default is an empty string, not Nothing, so ordinary calls take the Else
        ' branch and pass index through; only an explicit Nothing forces the arguments "" and 1.
        If IsNothing(argCriteria) Then
            strSql = MakeQueryCharge("", 1)
        Else
            strSql = MakeQueryCharge(argCriteria, index)
        End If

        conn.Open()
        cmd = New SqlClient.SqlCommand(strSql, conn)
        da = New SqlClient.SqlDataAdapter(cmd)
        Me.Cursor = Cursors.WaitCursor
        ' Grid rows come from ReadDataSet on the SQL text; the wait cursor stays on until the grid
        ' is bound.
        dataSetExplain = ReadDataSet(strSql)
        conn.Close()

        dgdCharge.DataSource = dataSetExplain.Tables(0)
        ' Re-enables a grid that smnuEdit_Click disabled, so a reload also unlocks the list.
        If dgdCharge.Enabled = False Then dgdCharge.Enabled = True
        Me.Cursor = Cursors.Default
        If dgdCharge.RowCount = 0 Then
            DisplayMessage(True, IIf(Variable.gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)
        End If
        ' Reselection needs 0 < location < row count: with 10 rows, location 3 selects row 3 and
        ' makes its column 2 cell current, while location 0 or 10 leaves the selection where
        ' binding put it.
        If location > 0 And location < dgdCharge.Rows.Count And dgdCharge.Rows.Count > 0 Then
            dgdCharge.Rows.Item(location).Selected = True
            dgdCharge.CurrentCell = dgdCharge.Rows.Item(location).Cells(2)
        End If
        Call InsertAutoNumberToGrid(dgdCharge)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        ' The connection is closed again here because an error may occur after Open and before the
        ' normal Close.
        conn.Close()
    End Sub
    ''' <summary>
    ''' Enables or disables the whole menu strip; the ByRef argument is only read.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrHandler
        Me.MenuStrip.Enabled = argVisible
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub UpdateFrame()
        On Error GoTo ErrHandler
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Fits the form into the main window below its menu and toolbar, then sizes the grid so that
    ''' the edit frame, when visible, sits under it. Does nothing while minimized.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrHandler

        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8

        Me.dgdCharge.Width = Me.Width - 50
        If Me.Width > 610 Then
            ' Wide forms reserve the frame height plus 145 pixels, or 80 when the frame is hidden.
            ' Example: a 700-pixel-high form with a visible 200-pixel frame gives 700 - 60 - 345 =
            ' 295 for the grid; with the frame hidden it gives 700 - 60 - 80 = 560.
            Me.dgdCharge.Height = Me.Height - 60 - IIf(fraUpdate.Visible, fraUpdate.Height + 145, 80)
        Else
            ' Forms 610 pixels wide or less use a 90-pixel margin and add 115 instead of 145 to
            ' the frame height.
            Me.dgdCharge.Height = Me.Height - 90 - IIf(fraUpdate.Visible, fraUpdate.Height + 115, 80)
        End If
        fraUpdate.Width = Me.Width - 50
        ' The frame is placed 40 pixels below the grid's bottom edge, so its position follows the
        ' grid height just computed.
        fraUpdate.Top = dgdCharge.Height + dgdCharge.Top + 40
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Handles clicks inside grid cells. It stores the current row in the form-level index field
    ''' and calls ApproveCharge only when the current cell is in column 65 of that row; clicks with
    ''' a column index below 0 and clicks in any other column do nothing.
    ''' </summary>
    Private Sub dgdPayableAt_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCharge.CellContentClick
        On Error GoTo ErrHandler
        If dgdCharge.Rows.Count = 0 Then Exit Sub
        index = dgdCharge.CurrentRow.Index
        Dim intCol, intRow As Integer
        intCol = e.ColumnIndex
        intRow = e.RowIndex
        If intCol < 0 Then Exit Sub
        If dgdCharge.CurrentCellAddress.X = 65 And dgdCharge.CurrentCellAddress.Y = index Then
            ApproveCharge()
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub dgdPayableAt_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdCharge.ColumnHeaderMouseClick
    End Sub
    ''' <summary>
    ''' On Delete, passes each selected row's index to DeleteRow and then reloads the grid so the
    ''' list matches the database. The reload also runs when no row is selected; other keys are
    ''' ignored. No error handler is set here, so a failure raises out of the handler.
    ''' </summary>
    Private Sub dgdPayableAt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdCharge.KeyDown
        Dim rowSelectedCount As Integer
        rowSelectedCount = dgdCharge.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If e.KeyCode = Keys.Delete Then
            If rowSelectedCount > 0 Then
                Dim selectedRowsStringBuilder As New System.Text.StringBuilder
                Dim i As Integer
                For i = 0 To rowSelectedCount - 1
                    DeleteRow(dgdCharge.SelectedRows(i).Index)
                Next
            End If
            Call QueryCharge("", 1)
        End If
    End Sub
    Private Sub cboFind_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub
    Private Sub cboFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Copies each field of grid row index into the edit frame's controls. Grid column names differ
    ''' from the field names cmdOK_Click writes, for example "_2thc20" against "2-thc20" and "_date"
    ''' against "date". If a name is missing from the grid, Item throws and the handler stops the
    ''' copy midway, leaving later controls with their previous values.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrHandler

        Me.txtserviceCode.Text = dgdCharge.Item("servicecode", index).Value.ToString
        Me.txtproposalno.Text = dgdCharge.Item("proposalno", index).Value.ToString
        ' The date pickers receive text that is converted to a Date implicitly, so an empty or
        ' unparsable cell raises an error and the copy stops here.
        Me.dtpdate.Value = dgdCharge.Item("_date", index).Value.ToString
        Me.dtpeffdate.Value = dgdCharge.Item("effdate", index).Value.ToString
        Me.cbosale.Text = dgdCharge.Item("sale", index).Value.ToString
        Me.cboCustomer.Text = dgdCharge.Item("company", index).Value.ToString
        Me.cboshippingline.Text = dgdCharge.Item("shippingline", index).Value.ToString
        Me.cboshippingline1.Text = dgdCharge.Item("shippingline1", index).Value.ToString
        Me.cboshippingline2.Text = dgdCharge.Item("shippingline2", index).Value.ToString
        Me.txtRouting.Text = dgdCharge.Item("routing", index).Value.ToString
        Me.txtrouting1.Text = dgdCharge.Item("routing1", index).Value.ToString
        Me.txtrouting2.Text = dgdCharge.Item("routing2", index).Value.ToString
        Me.txt20.Text = dgdCharge.Item("_20", index).Value.ToString
        Me.txt40.Text = dgdCharge.Item("_40", index).Value.ToString
        Me.txt40hq.Text = dgdCharge.Item("_40hq", index).Value.ToString
        Me.txt201.Text = dgdCharge.Item("_201", index).Value.ToString
        Me.txt401.Text = dgdCharge.Item("_401", index).Value.ToString
        Me.txt40hq1.Text = dgdCharge.Item("_40hq1", index).Value.ToString
        Me.txt202.Text = dgdCharge.Item("_202", index).Value.ToString
        Me.txt402.Text = dgdCharge.Item("_402", index).Value.ToString
        Me.txt40hq2.Text = dgdCharge.Item("_40hq2", index).Value.ToString
        Me.txtNote.Text = dgdCharge.Item("note", index).Value.ToString
        Me.txtValidity.Text = dgdCharge.Item("validity", index).Value.ToString
        Me.txttransittime.Text = dgdCharge.Item("transittime", index).Value.ToString
        Me.txt2NumberOfCTNR20.Text = dgdCharge.Item("_2numberofCtnr20", index).Value.ToString
        Me.txt2NumberOfCTNR40.Text = dgdCharge.Item("_2numberofCtnr40", index).Value.ToString
        Me.txt2customs20.Text = dgdCharge.Item("_2customs20", index).Value.ToString
        Me.txt2customs40.Text = dgdCharge.Item("_2customs40", index).Value.ToString
        Me.txt2Delivery20.Text = dgdCharge.Item("_2delivery20", index).Value.ToString
        Me.txt2Delivery40.Text = dgdCharge.Item("_2delivery40", index).Value.ToString
        Me.txt2lift20.Text = dgdCharge.Item("_2lift20", index).Value.ToString
        Me.txt2lift40.Text = dgdCharge.Item("_2lift40", index).Value.ToString
        Me.txt2surrender20.Text = dgdCharge.Item("_2surrender20", index).Value.ToString
        Me.txt2surrender40.Text = dgdCharge.Item("_2surrender40", index).Value.ToString
        Me.txt2thc20.Text = dgdCharge.Item("_2thc20", index).Value.ToString
        Me.txt2thc40.Text = dgdCharge.Item("_2thc40", index).Value.ToString
        Me.txt2ebs20.Text = dgdCharge.Item("_2ebs20", index).Value.ToString
        Me.txt2ebs40.Text = dgdCharge.Item("_2ebs40", index).Value.ToString
        Me.txt2customsfee20.Text = dgdCharge.Item("_2customsFee20", index).Value.ToString
        Me.txt2customsfee40.Text = dgdCharge.Item("_2customsFee40", index).Value.ToString
        Me.txt2billfee20.Text = dgdCharge.Item("_2billfee20", index).Value.ToString
        Me.txt2billfee40.Text = dgdCharge.Item("_2billfee40", index).Value.ToString
        Me.txt3numberofctnr20.Text = dgdCharge.Item("_3numberofCtnr20", index).Value.ToString
        Me.txt3numberofctnr40.Text = dgdCharge.Item("_3numberofCtnr40", index).Value.ToString
        Me.txt3customs20.Text = dgdCharge.Item("_3customs20", index).Value.ToString
        Me.txt3customs40.Text = dgdCharge.Item("_3customs40", index).Value.ToString
        Me.txt3Delivery20.Text = dgdCharge.Item("_3delivery20", index).Value.ToString
        Me.txt3Delivery40.Text = dgdCharge.Item("_3delivery40", index).Value.ToString
        Me.txt3lift20.Text = dgdCharge.Item("_3lift20", index).Value.ToString
        Me.txt3lift40.Text = dgdCharge.Item("_3lift40", index).Value.ToString
        Me.txt3cleaningfee20.Text = dgdCharge.Item("_3cleaningfee20", index).Value.ToString
        Me.txt3cleaningfee40.Text = dgdCharge.Item("_3cleaningfee40", index).Value.ToString
        Me.txt3cic20.Text = dgdCharge.Item("_3cic20", index).Value.ToString
        Me.txt3cic40.Text = dgdCharge.Item("_3cic40", index).Value.ToString
        Me.txthandling20.Text = dgdCharge.Item("handling20", index).Value.ToString
        Me.txthandling40.Text = dgdCharge.Item("handling40", index).Value.ToString
        Me.txtdo20.Text = dgdCharge.Item("do20", index).Value.ToString
        Me.txtdo40.Text = dgdCharge.Item("do40", index).Value.ToString
        Me.txtCustomsfee20.Text = dgdCharge.Item("customsfee20", index).Value.ToString
        Me.txtcustomsfee40.Text = dgdCharge.Item("customsfee40", index).Value.ToString
        Me.txt3thc20.Text = dgdCharge.Item("_3thc20", index).Value.ToString
        Me.txt3thc40.Text = dgdCharge.Item("_3thc40", index).Value.ToString
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub frmListCharge_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub
    Private Sub fraUpdate_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.cmdCancel.Visible = fraUpdate.Visible
        Me.cmdOK.Visible = fraUpdate.Visible
    End Sub
    ''' <summary>
    ''' Saves the edit frame back to Express_Proposal_DTDFCL when the form is in "Add" or "Edit"
    ''' status, then returns the form to its normal list layout. In any other status it does
    ''' nothing.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrHandler
        Dim index As Integer
        Dim oRec As New Recordset
        Dim oRS As New DataSet
        Dim strsql, Value As String
        ' The uniqueness check runs when adding or editing; the row being saved is not counted.
        If mStatus = "Add" Or mStatus = "Edit" Then
            ' Single quotes in the typed number are doubled so the text stays one SQL string
            ' literal; the number is trimmed, matching how it is stored below.
            Value = " select * from Express_Proposal_DTDFCL where proposalno='" & Replace(txtproposalno.Text.Trim, "'", "''") & "' and continued=1 "
            If ReadParams(Value & "and id<>@p0", m_id).Rows.Count > 0 Then
                ' Exit Sub keeps the form in edit mode so the user can change the number and save
                ' again.
                DisplayMessage(True, "Proposal No. đã có trong hệ thống.!", "", 48) : Exit Sub
            End If
        End If

        If mStatus = "Add" Or mStatus = "Edit" Then
            Dim strID As String
            strsql = "SELECT * "
            strsql = strsql & "FROM Express_Proposal_DTDFCL "
            ' Looks up the row by m_id among rows with continued=1, again doubling any single
            ' quote in the id.
            strsql = strsql & "WHERE id='" & Replace(m_id, "'", "''") & "' and continued=1 "
            oRec.Open(strsql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            With oRec
                ' An empty recordset means no active row has this id, so a new row is appended
                ' with a fresh id and the save inserts rather than updates.
                If .EOF Then
                    .AddNew()
                    .Fields("id").Value = uniqueidentifier.NewId()
                End If
                strID = .Fields("id").Value
                ' The customer id is looked up from the combo's text and stored wrapped in braces.
                .Fields("customerid").Value = "{" & FindValueID(cboCustomer, cboCustomer.Text) & "}"
                .Fields("servicecode").Value = Trim(txtserviceCode.Text)
                .Fields("proposalno").Value = Trim(txtproposalno.Text)
                ' Only the date part of each picker is stored; the time of day is dropped.
                .Fields("date").Value = dtpdate.Value.Date
                .Fields("effdate").Value = dtpeffdate.Value.Date
                .Fields("sale").Value = Trim(cbosale.Text)
                .Fields("shippingline").Value = Trim(cboshippingline.Text)
                .Fields("routing").Value = Trim(txtRouting.Text)
                ' Rate and charge fields are written as trimmed text straight from the editors; no
                ' numeric check is made here, so any conversion is left to the recordset and the
                ' database column type.
                .Fields("20").Value = Trim(txt20.Text)
                .Fields("40").Value = Trim(txt40.Text)
                .Fields("40hq").Value = Trim(txt40hq.Text)
                .Fields("shippingline1").Value = Trim(cboshippingline1.Text)
                .Fields("routing1").Value = Trim(txtrouting1.Text)
                .Fields("201").Value = Trim(txt201.Text)
                .Fields("401").Value = Trim(txt401.Text)
                .Fields("40hq1").Value = Trim(txt40hq1.Text)
                .Fields("shippingline2").Value = Trim(cboshippingline2.Text)
                .Fields("routing2").Value = Trim(txtrouting2.Text)
                .Fields("202").Value = Trim(txt202.Text)
                .Fields("402").Value = Trim(txt402.Text)
                .Fields("40hq2").Value = Trim(txt40hq2.Text)
                .Fields("note").Value = Trim(txtNote.Text)
                .Fields("validity").Value = Trim(txtValidity.Text)
                .Fields("transittime").Value = Trim(txttransittime.Text)
                .Fields("2-numberofCtnr20").Value = Trim(txt2NumberOfCTNR20.Text)
                .Fields("2-numberofCtnr40").Value = Trim(txt2NumberOfCTNR40.Text)
                .Fields("2-customs20").Value = Trim(txt2customs20.Text)
                .Fields("2-customs40").Value = Trim(txt2customs40.Text)
                .Fields("2-delivery20").Value = Trim(txt2Delivery20.Text)
                .Fields("2-delivery40").Value = Trim(txt2Delivery40.Text)
                .Fields("2-lift20").Value = Trim(txt2lift20.Text)
                .Fields("2-lift40").Value = Trim(txt2lift40.Text)
                .Fields("2-surrender20").Value = Trim(txt2surrender20.Text)
                .Fields("2-surrender40").Value = Trim(txt2surrender40.Text)
                .Fields("2-thc20").Value = Trim(txt2thc20.Text)
                .Fields("2-thc40").Value = Trim(txt2thc40.Text)
                .Fields("2-ebs20").Value = Trim(txt2ebs20.Text)
                .Fields("2-ebs40").Value = Trim(txt2ebs40.Text)
                .Fields("2-customsFee20").Value = Trim(txt2customsfee20.Text)
                .Fields("2-customsFee40").Value = Trim(txt2customsfee40.Text)
                .Fields("2-billFee20").Value = Trim(txt2billfee20.Text)
                .Fields("2-billFee40").Value = Trim(txt2billfee40.Text)
                .Fields("3-numberofctnr20").Value = Trim(txt3numberofctnr20.Text)
                .Fields("3-numberofctnr40").Value = Trim(txt3numberofctnr40.Text)
                .Fields("3-customs20").Value = Trim(txt3customs20.Text)
                .Fields("3-customs40").Value = Trim(txt3customs40.Text)
                .Fields("3-delivery20").Value = Trim(txt3Delivery20.Text)
                .Fields("3-delivery40").Value = Trim(txt3Delivery40.Text)
                .Fields("3-lift20").Value = Trim(txt3lift20.Text)
                .Fields("3-lift40").Value = Trim(txt3lift40.Text)
                .Fields("3-cleaningfee20").Value = Trim(txt3cleaningfee20.Text)
                .Fields("3-cleaningfee40").Value = Trim(txt3cleaningfee40.Text)
                .Fields("3-thc20").Value = Trim(txt3thc20.Text)
                .Fields("3-thc40").Value = Trim(txt3thc40.Text)
                .Fields("3-cic20").Value = Trim(txt3cic20.Text)
                .Fields("3-cic40").Value = Trim(txt3cic40.Text)
                .Fields("handling20").Value = Trim(txthandling20.Text)
                .Fields("handling40").Value = Trim(txthandling40.Text)
                .Fields("do20").Value = Trim(txtdo20.Text)
                .Fields("do40").Value = Trim(txtdo40.Text)
                .Fields("CustomsFee20").Value = Trim(txtCustomsfee20.Text)
                .Fields("CustomsFee40").Value = Trim(txtcustomsfee40.Text)
                ' Update commits the row; an error here jumps to the handler, which closes the
                ' recordset and leaves the form in edit mode.
                .Update()
            End With
            oRec.Close()
            dgdCharge.Enabled = True
            ' The grid is reloaded before the frame is hidden, so the saved values appear in the
            ' list.
            Call QueryCharge("", 15, index)
            Me.fraUpdate.Visible = False
            ' ReFormat runs after hiding the frame so the grid grows back into the freed space.
            Call ReFormat()
            Call SetMenu(True)
            mStatus = "Normal"
            reText(mStatus)
            ' blnUpdated is set to mark that a save completed.
            blnUpdated = True
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        ' Closing the recordset here releases it when an error interrupts the save before
        ' oRec.Close.
        Module_CSCL.CloseRecordset(oRec)
    End Sub

    ''' <summary>
    ''' Leaves edit mode without writing: hides the frame, restores layout, menu, status and
    ''' caption, and re-enables the grid. The editors keep what was typed and m_id keeps its value
    ''' until the next edit sets them again.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrHandler
        Me.fraUpdate.Visible = False
        Call ReFormat()
        Call SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdCharge.Enabled = True

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub cboFind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtChargeCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' For each selected grid row, passes its id, customerid and sale values to export, then
    ''' reloads the grid with the default arguments. No error handler is set here.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        Dim rowSelectedCount As Integer
        rowSelectedCount = dgdCharge.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If rowSelectedCount > 0 Then
            Dim selectedRowsStringBuilder As New System.Text.StringBuilder
            Dim i As Integer
            For i = 0 To rowSelectedCount - 1
                export(dgdCharge.Item("id", dgdCharge.SelectedRows(i).Index).Value.ToString, dgdCharge.Item("customerid", dgdCharge.SelectedRows(i).Index).Value.ToString, dgdCharge.Item("sale", dgdCharge.SelectedRows(i).Index).Value.ToString)
            Next
        End If
        Call QueryCharge("", 1)
    End Sub


End Class

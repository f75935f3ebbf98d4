' Lists CommissionInbound records in a grid and lets the user add, edit, approve, soft-delete,
' search and export them. Load fills the lookup combos and sets the layout, and QueryPort builds
' its SQL through MakeQueryPort and rebinds the grid after each save, approve, delete or search.
' The mode string mStatus ("Normal", "Add", "Edit") gates the menu actions, sets the caption
' through reText and decides whether cmdOK writes. The edit frame, the disabled grid and the
' disabled menu change together through SetMenu and ReFormat. mCommissionInboundId carries the
' record being edited from smnuAdd or smnuEdit to cmdOK, and mFilter keeps the last search clause
' so each reload reapplies it.
Imports Microsoft.VisualBasic.Compatibility.VB6

Public Class frmCommissionInbound
    ''' <summary>
    ''' Shared recordset used by ApprovePort, which opens and closes it within one call; its error
    ''' path closes it through CloseRecordset.
    ''' </summary>
    Dim rsPortList As New ADODB.Recordset
    Private mStatus As String
    ''' <summary>
    ''' Raw WHERE fragment returned by frmFilter. MakeQueryPort appends it unchanged after its own
    ''' conditions, and it stays empty until a search is run.
    ''' </summary>
    Private mFilter As String
    ''' <summary>
    ''' Set True after a successful save or a confirmed delete, and set False only on load.
    ''' </summary>
    Public blnUpdated As Boolean
    Public mCommissionInboundId As String
    Public oTable As DataTable
    ''' <summary>
    ''' QueryPort declares its own local DataSet, so it does not fill this field.
    ''' </summary>
    Public ds As New DataSet

#Region "Const"
    Private Const strCarrierSelect As String = "SELECT  "

    ''' <summary>
    ''' Sorts newest first, so a record that was just saved appears near the top after a reload.
    ''' </summary>
    Private Const strCarrierOrder1 As String = " ORDER BY updatetime  desc"
#End Region

#Region "query Combo"
    ''' <summary>
    ''' Loads the active charges into cbocharge, passing Charge_ID and Charge_Code as the two column
    ''' names. It then rebuilds cbocurr from every Currency row, whatever its Continued flag.
    ''' </summary>
    Sub QueryCombo()
        Try
            Dim oNewColumns As String
            Dim oidcolumns As String
            Dim sQuery As String

            oNewColumns = "Charge_ID"
            oidcolumns = "Charge_Code"

            sQuery = "Select * From Charge where Continued=1 Order By Charge_Code asc"

            loadDataToObject(cbocharge, sQuery, oNewColumns, oidcolumns)
            Dim i As Integer
            'query currency

            sQuery = "Select Currency  from Currency"
            Dim rsCurrency As New DataSet
            rsCurrency = ReadDataSet(sQuery)

            ' Load calls this after QueryCurr, so clearing here discards the list that QueryCurr
            ' built and leaves this one.
            cbocurr.Items.Clear()
            For i = 0 To rsCurrency.Tables(0).Rows.Count - 1
                cbocurr.Items.Add(rsCurrency.Tables(0).Rows(i)("Currency"))

            Next
            ' Selects the first currency so the combo is not blank. When the table is empty, no
            ' index is set.
            If cbocurr.Items.Count > 0 Then
                cbocurr.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

    Private Function CheckData() As Boolean
        On Error GoTo ErrHandler
        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Leaves the edit frame without writing anything, and turns the grid, the menu and the caption
    ''' back to Normal. Input values stay in the controls: Add clears them and Edit overwrites them
    ''' through RefreshData.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)
        dgdPort.Enabled = True
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrHandler
        Dim strFilter As String

        strFilter = General.MakeFilter(Me.txtPort.Text, " ")

        ' Searches only when there is some text and the chosen cboFind entry resolves to a
        ' non-empty column id. Otherwise nothing happens.
        If Me.txtPort.Text.Trim <> "" And FindValueID(Me.cboFind, Me.cboFind.Text.Trim) <> "" Then
            FindCombo(Me.txtPort.Text.Trim, FindValueID(Me.cboFind, Me.cboFind.Text.Trim), Me.dgdPort)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrHandler

        Dim rstList As New ADODB.Recordset

        Dim strQuery As String

        Dim index As Integer

        index = 0
        ' In Edit mode the current grid row index is kept for the reload; Add uses 0.
        If mStatus = "Edit" Then
            index = dgdPort.CurrentRow.Index
        End If
        If mStatus = "Add" Or mStatus = "Edit" Then
            Dim LabModuleId As String

            strQuery = "SELECT * "
            strQuery = strQuery & "FROM CommissionInbound "

            ' Looks the id up among continued rows only. When nothing matches, as in Add, the With
            ' block adds a new row with a fresh id. Open arguments 2, 3, 1 are ADO adOpenDynamic,
            ' adLockOptimistic and adCmdText.
            strQuery = strQuery & "WHERE CommissionInboundid = '" & Replace(mCommissionInboundId, "'", "''") & "' AND CommissionInboundid <> '{00000000-0000-0000-0000-000000000000}' and continued=1 "
            rstList.Open(strQuery, strConn, 2, 3, 1)

            With rstList
                If .EOF = True Then
                    .AddNew()
                    .Fields("CommissionInboundid").Value = uniqueidentifier.NewId
                End If

                LabModuleId = .Fields("CommissionInboundid").Value

                ' Each field is written straight from control text, and appending "" turns a
                ' Nothing Text into an empty string. Remarks alone is trimmed and upper-cased, and
                ' thanhtoan takes the checkbox Boolean.
                .Fields("blib_no").Value = cbobillmaster.Text & ""
                .Fields("fileno").Value = txtfileno.Text & ""
                .Fields("Receiver").Value = cboReceiver.Text & ""
                .Fields("price").Value = txtPrice.Text & ""
                .Fields("tax").Value = txttax.Text & ""
                .Fields("currency").Value = cbocurr.Text & ""
                .Fields("remarks").Value = UCase(Trim(txtremarks.Text & ""))
                .Fields("charge_code").Value = cbocharge.Text & ""
                .Fields("chungtu").Value = txtDoc.Text & ""
                .Fields("thanhtoan").Value = chkPayment.Checked
                .Fields("ngaythanhtoan").Value = txtDate.Text & ""
                .Fields("soptpc").Value = txtSoPTPC.Text & ""

                .Update()

            End With
            rstList.Close()

            dgdPort.Enabled = True
            fraUpdate.Visible = False
            ReFormat()
            SetMenu(True)

            ' Reloads with the stored search clause so the grid keeps the user's current filter
            ' after the save.
            QueryPort(mFilter, 1, index)

            mStatus = "Normal"
            blnUpdated = True

        End If
        Exit Sub
' On failure the recordset is closed but the form stays in Add or Edit with the frame open, so the
' user can correct the input and press OK again.
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rstList)

    End Sub

#Region "Query Billmaster"
    ''' <summary>
    ''' Fills cbobillmaster with the active billofladingib numbers, passing blib_id and blib_no as
    ''' the column names.
    ''' </summary>
    Sub QueryBillmaster()
        On Error GoTo ErrHandler
        Dim oNewColumns As String
        Dim oidcolumns As String
        Dim sQuery As String

        oNewColumns = "blib_id"

        oidcolumns = "blib_no"

        sQuery = "Select blib_id, blib_no From billofladingib where continued=1 Order By blib_no"

        loadDataToObject(cbobillmaster, sQuery, oNewColumns, oidcolumns)

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region

#Region "query currency"
    Sub QueryCurr()
        On Error GoTo ErrHandler
        Dim oNewColumns As String
        Dim oidcolumns As String
        Dim sQuery As String

        oNewColumns = "currencyid"

        oidcolumns = "currency"

        sQuery = "Select currencyid, currency From currency  where continued=1 Order By currency"

        loadDataToObject(cbocurr, sQuery, oNewColumns, oidcolumns)

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region

#Region "Query Receiver"
    ''' <summary>
    ''' Clears the receiver list before loadDataToObject_ fills it with active customers, using
    ''' Customer_ID and Company.
    ''' </summary>
    Sub QueryREceiver()
        On Error GoTo ErrHandler
        Dim oNewColumns As String
        Dim oidcolumns As String
        Dim sQuery As String
        cboReceiver.Items.Clear()

        oNewColumns = "Customer_ID"

        oidcolumns = "Company"

        sQuery = "Select Customer_ID,Company From Customer where Continued=1 Order By Company asc"

        loadDataToObject_(cboReceiver, sQuery, oNewColumns, oidcolumns)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region

    ''' <summary>
    ''' Order matters: the mode and flags are set first, then the grid style, then the lookup
    ''' combos, then the saved profile. No QueryPort call occurs in this handler.
    ''' </summary>
    Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler

        mStatus = "Normal"
        blnUpdated = False
        SetDefaultGrid(Me.dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        mCommissionInboundId = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = Cursors.WaitCursor
        fraUpdate.Visible = False
        LoadComboFind(cboFind, Me.dgdPort)
        QueryREceiver()
        QueryBillmaster()
        QueryCurr()
        QueryCombo()


        ' Profile settings are applied for every profile except the one named here.
        If gOptCurProfile <> "CALTEZA_IOB" Then
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If

        UpdateFrame()

        ' ReFormat runs last and recalculates Top, Left, Height and Width from frmMain, so these
        ' sizes are replaced unless the form is minimized.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = Cursors.Default

        ReFormat()
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListPort_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrHandler

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Closing reuses the cancel logic, so a pending Add or Edit is discarded without saving.
    ''' </summary>
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        On Error GoTo ErrHandler

        cmdCancel_Click(eventSender, eventArgs)

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Builds "SELECT &lt;columns&gt; FROM CommissionInbound WHERE (id = placeholder) OR (
    ''' Continued = 1 ) &lt;criteria&gt; ORDER BY updatetime desc". The criteria are pasted in raw,
    ''' so they must begin with a connector. Because AND binds tighter than OR, the criteria " AND
    ''' currency='USD'" give placeholder row OR (Continued = 1 AND currency='USD'). The index
    ''' parameter is not used here.
    ''' </summary>
    Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler

        MakeQueryPort = strCarrierSelect
        MakeQueryPort = MakeQueryPort + " CommissionInboundID,blib_no,fileno,charge_code ,price,tax ,currency ,Receiver,thanhtoan,chungtu,ngaythanhtoan,soptpc,remarks,userid,updatetime,approve,editable,continued FROM CommissionInbound "

        MakeQueryPort = MakeQueryPort + " WHERE (CommissionInboundid = '{00000000-0000-0000-0000-000000000000}') "
        MakeQueryPort = MakeQueryPort & "OR ("
        MakeQueryPort = MakeQueryPort + " Continued = 1 "
        MakeQueryPort = MakeQueryPort & ") "

        If Not (IsNothing(argCriteria)) And argCriteria.Trim <> "" Then
            MakeQueryPort = MakeQueryPort + argCriteria
        End If
        MakeQueryPort = MakeQueryPort + strCarrierOrder1

        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Returns the number of Port_Code values in the Port table, read from the CountNo alias.
    ''' </summary>
    Function CodePort() As Integer
        Dim rstCount As New ADODB.Recordset
        rstCount.Open("select Count(Port_Code) as CountNo from Port", strconn, 2, 3, 1)
        CodePort = rstCount.Fields("CountNo").Value
        rstCount.Close()
    End Function

    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrHandler

        ' Add needs both Normal mode and the Add right. Otherwise only the access message is
        ' shown, and nothing changes.
        If mStatus = "Normal" And UserRightForm.UserRight("frmCommissionInbound", "Add") Then
            dgdPort.Enabled = False
            fraUpdate.Visible = True
            ReFormat()
            SetMenu(False)

            ' Resets the target id so that cmdOK's lookup finds no row and inserts a new one.
            mCommissionInboundId = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
            cboReceiver.Text = ""
            cbobillmaster.Text = ""
            ' New records start with tax and price of "0" and currency "USD". The currency is set
            ' as text, whether or not the combo list contains it.
            txttax.Text = "0"
            txtPrice.Text = "0"
            txtfileno.Text = ""

            cbocurr.Text = "USD"

            txtremarks.Text = ""
            cbocharge.Text = ""
            chkPayment.Checked = False
            txtSoPTPC.Text = ""
            txtDate.Text = ""
            txtDoc.Text = ""
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Flips the Approve flag of the current grid row. The flip uses the value just read from the
    ''' database, not the grid cell. The row must be Editable and the user must hold the Approve
    ''' right.
    ''' </summary>
    Sub ApprovePort()

        On Error GoTo ErrHandler

        Dim blnApprove As Boolean
        Dim i As Integer

        Dim strQuery As String

        i = dgdPort.CurrentRow.Index

        If Not dgdPort("Editable", i).Value Or Not UserRightForm.UserRight("frmCommissionInbound", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Phải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation)
            QueryPort(mFilter, 1, i)
        Else
            strQuery = "Select * from CommissionInbound where CommissionInboundid= '" & Replace(dgdPort("CommissionInboundid", i).Value.ToString, "'", "''") & "'"

            rsPortList.Open(strQuery, strConn, 2, 3, 1)

            blnApprove = Not rsPortList.Fields("Approve").Value
            ' The Update overload with a field name and a value sets the field and saves the row
            ' in one call.
            rsPortList.Update("Approve", blnApprove)

            rsPortList.Close()
        End If
        ' Reloads in both branches so the checkbox cell shows the stored value again after a
        ' refused or completed click.
        QueryPort(mFilter, 1, i)
        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rsPortList)
    End Sub


    ''' <summary>
    ''' Soft-deletes one row by setting continued to 0, so MakeQueryPort no longer lists it.
    ''' Approved or non-editable rows are refused. A Null Approve or Editable cell skips that check.
    ''' The grid is not refreshed here; the caller reloads once after all its rows.
    ''' </summary>
    Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrHandler
        Dim MB As Integer
        Dim Message As String

        ' This local recordset hides the form-level rsPortList within the method.
        Dim rsPortList As New ADODB.Recordset

        If Not IsNothing(dgdPort("Approve", index).Value) AndAlso Not IsDBNull(dgdPort("Approve", index).Value) Then
            If CBool(dgdPort("Approve", index).Value) Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If Not IsNothing(dgdPort("Editable", index).Value) AndAlso Not IsDBNull(dgdPort("Editable", index).Value) Then
            If Not dgdPort("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If Not UserRightForm.UserRight("frmCommissionInbound", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Message = "Delete the Commission : " & dgdPort("blib_no", index).Value.ToString
        MB = ConfirmMessage(True, Message)

        Dim strQuery As String

        ' Only an OK answer from ConfirmMessage goes ahead; any other answer leaves the row
        ' unchanged.
        If MB = MsgBoxResult.Ok Then
            strQuery = "Select * from CommissionInbound where CommissionInboundid= '" & Replace(dgdPort("CommissionInboundid", index).Value.ToString, "'", "''") & "'"

            rsPortList.Open(strQuery, strConn, 2, 3, 1)

            rsPortList.Fields("continued").Value = 0

            rsPortList.Update()

            rsPortList.Requery()
            rsPortList.Close()
            blnUpdated = True
        End If

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Has no Handles clause; the Delete menu is wired to smnudelete_Click_1.
    ''' </summary>
    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Edit is allowed only in Normal mode, on a row that is not approved and is editable, with the
    ''' Edit right. The CBool conversions raise an error on Null cells, which goes to the handler.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrHandler
        Dim index As Integer
        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        index = dgdPort.CurrentRow.Index
        If index >= 0 Then ' => Bkq co dong nao duoc chon trong luoi hay ko?
            Dim blnApproved As Boolean
            Dim blnEditable As Boolean

            blnApproved = CBool(dgdPort("Approve", index).Value)
            blnEditable = CBool(dgdPort("Editable", index).Value)
            If mStatus = "Normal" And blnApproved = False And blnEditable = True And UserRightForm.UserRight("frmCommissionInbound", "Edit") Then
                ' This fixed height is recalculated at once by ReFormat.
                dgdPort.Height = 306
                dgdPort.Enabled = False
                fraUpdate.Visible = True
                ReFormat()
                SetMenu(False)

                ' Keeps the row id so that cmdOK updates this record rather than inserting one.
                mCommissionInboundId = dgdPort("CommissionInboundid", index).Value.ToString
                mStatus = "Edit"
                reText(mStatus)

                RefreshData(index)
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            End If
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' The parameter hides the field of the same name. Any value other than the three listed leaves
    ''' the caption unchanged.
    ''' </summary>
    Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Commission (Inbound) "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Commission (Inbound) -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Commission (Inbound) -> Add."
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
    ''' Runs MakeQueryPort, fills table "PortList" through SqlClient and binds the grid to it. It
    ''' then re-enables the grid, reports an empty result and renumbers the rows. A Nothing criteria
    ''' falls back to the unfiltered query; index and location have no effect on the result.
    ''' </summary>
    Private Sub QueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler

        Dim cnn As New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim Command As SqlClient.SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim strQuery As String

        If IsNothing(argCriteria) Then
            strQuery = MakeQueryPort()
        Else
            strQuery = MakeQueryPort(argCriteria, index)
        End If

        Command = New SqlClient.SqlCommand(strQuery, cnn)
        da = New SqlClient.SqlDataAdapter(Command)

        Me.Cursor = Cursors.WaitCursor
        cnn.Open()
        da.Fill(ds, "PortList")
        cnn.Close()
        ' oTable and the grid's DataSource point to the same table from this fill.
        oTable = ds.Tables(0)
        dgdPort.DataSource = ds.Tables(("PortList"))

        If Me.dgdPort.Enabled = False Then
            Me.dgdPort.Enabled = True
        End If

        Me.Cursor = Cursors.Default
        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MsgBoxStyle.Exclamation)
        End If

        InsertAutoNumberToGrid(dgdPort)

        Exit Sub
ErrHandler:
        ' Closes the connection and restores the cursor, since an error can occur after both were
        ' changed.
        cnn.Close()
        Me.Cursor = Cursors.Default
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

#Region "Project specified Functions"

    ''' <summary>
    ''' Locks or unlocks the whole MenuStrip, so no menu action can start while the edit frame is
    ''' open.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrHandler

        MenuStrip.Enabled = argVisible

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
    ''' Lays out the form under frmMain's menu and toolbar and sizes the grid to leave room for the
    ''' edit frame. Example, width over 610 and height 700: with a visible frame 150 high the grid
    ''' gets 700-60-(150+35)=455; with the frame hidden it gets 700-60-40=600. The frame is then
    ''' placed directly below the grid.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrHandler

        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 10
        If Me.Width > 610 Then
            dgdPort.Height = (Me.Height - 60) - IIf(fraUpdate.Visible = True, fraUpdate.Height + 35, 40)
        Else
            dgdPort.Height = (Me.Height - 110) - IIf(fraUpdate.Visible = True, fraUpdate.Height + 5, 40)
        End If


        fraUpdate.Top = dgdPort.Height + dgdPort.Top
        txtPort.Width = Me.Width - 300

        ' Right-aligns Cancel inside the frame with a 10-pixel margin, places OK 10 pixels to its
        ' left, and puts Find just after the search box.
        cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10
        cmdOK.Left = cmdCancel.Left - cmdOK.Width - 10
        cmdFind.Left = txtPort.Left + txtPort.Width + 10


        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

#End Region

    ''' <summary>
    ''' Has no Handles clause; grid clicks reach dgdPort_CellContentClick_1.
    ''' </summary>
    Private Sub dgdPort_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo ErrHandler

        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Has no Handles clause; header clicks reach dgdPort_ColumnHeaderMouseClick1.
    ''' </summary>
    Private Sub dgdPort_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        On Error GoTo ErrHandler

        InsertAutoNumberToGrid(dgdPort)

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub


    Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        ' Typed text that matches no entry exactly is replaced by the first entry's Value. This
        ' assumes that at least one item exists and that the items are PDSAListItemString.
        If cboFind.FindStringExact(cboFind.Text) = -1 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = CType(cboFind.SelectedItem, PDSAListItemString).Value
        End If
    End Sub

    ''' <summary>
    ''' Copies the grid row's cells into the edit controls for Edit mode. Any missing column or
    ''' failed conversion goes to the handler and leaves the later fields unchanged.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrHandler
        cbobillmaster.Text = dgdPort("blib_no", index).Value.ToString
        txtfileno.Text = dgdPort("fileno", index).Value.ToString

        cboReceiver.Text = dgdPort("receiver", index).Value.ToString

        txttax.Text = dgdPort("tax", index).Value.ToString
        txtPrice.Text = dgdPort("price", index).Value.ToString
        cbocurr.Text = dgdPort("currency", index).Value.ToString
        cbocharge.Text = dgdPort("charge_code", index).Value.ToString
        txtDate.Text = dgdPort("ngaythanhtoan", index).Value.ToString
        txtSoPTPC.Text = dgdPort("soptpc", index).Value.ToString
        ' The cell text is converted to Boolean by implicit conversion, so "True" or "False" work
        ' and an empty value raises an error.
        chkPayment.Checked = dgdPort("thanhtoan", index).Value.ToString
        txtDoc.Text = dgdPort("chungtuthanhtoan", index).Value.ToString
        txtremarks.Text = dgdPort("remarks", index).Value.ToString

        ' Enables or disables the payment fields to match the loaded flag.
        If chkPayment.Checked = True Then
            ShowPay(True)
        Else
            ShowPay(False)
        End If


        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListPort_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub

    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        Try
            gNameForm = Me.Name
            ' frmFilter returns "Cancel" or a WHERE fragment. The fragment is stored in mFilter
            ' and run with two leading spaces so it does not join the preceding SQL text.
            Support.ShowForm(frmFilter, 1, Me)
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery
                QueryPort("  " & mFilter, 1)
            End If

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))

        End Try
    End Sub

    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdPort.RowCount > 0 Then
                ' The menu is locked during the export and unlocked on both the success and the
                ' error path.
                SetMenu(False)
                ExportXls.ExportExecel(dgdPort, Me)
                SetMenu(True)
            End If

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
            SetMenu(True)
        End Try
    End Sub

    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPort.KeyDown
        Try
            ' Enter in the search box runs the same search as the Find button.
            If e.KeyCode = Keys.Return Then
                cmdFind.PerformClick()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtPortCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub UpdateOrverWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandler


        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub SelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim index As Integer

        ' Acts only when a row is selected: it calls SearchCombo and then closes the form.
        If dgdPort.SelectedRows.Count > 0 Then
            index = dgdPort.CurrentRow.Index
            SearchCombo()
            Me.Close()
        End If
    End Sub

    Sub QueryShippingline()

    End Sub

    Private Sub cboService_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Shared Function CheckNumber(ByVal number As String) As Boolean
        ' True only when the whole string is one or more digits. "12" passes, while "", "-1" and
        ' "1.5" fail.
        CheckNumber = System.Text.RegularExpressions.Regex.IsMatch(number, "^\d+$")
    End Function

    Private Sub dgdPort_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdPort.CellContentClick
        On Error GoTo ErrHandler
        ' Runs ApprovePort only for a click in the Approve column on the current row. Clicks in
        ' the row header (ColumnIndex -1) are ignored.
        If dgdPort.RowCount = 0 Then Exit Sub
        Dim index As Integer
        Dim ColumnIndex As Integer
        Dim RowIndex As Integer

        index = dgdPort.CurrentRow.Index

        ColumnIndex = e.ColumnIndex
        RowIndex = e.RowIndex
        If ColumnIndex < 0 Then Exit Sub

        If UCase(dgdPort.Columns(ColumnIndex).Name) = "APPROVE" And dgdPort.CurrentCellAddress.Y = index Then
            ApprovePort()
        End If

        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_ColumnHeaderMouseClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdPort.ColumnHeaderMouseClick
        ' Sorting by a header reorders the rows, so the row numbers are written again.
        InsertAutoNumberToGrid(dgdPort)
    End Sub

    ''' <summary>
    ''' When focus leaves the bill combo, it fills txtfileno from containerOutboundNotify through a
    ''' billoflading row whose bl_no matches the text. With no match the file number is cleared. Any
    ''' error is swallowed and the field stays unchanged.
    ''' </summary>
    Private Sub cbobillmaster_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobillmaster.Leave
        Try
            Dim str As String
            If cbobillmaster.Text = "" Then Exit Sub
            Dim dsnew As New DataSet
            Dim sSQL As String
            sSQL = " select fileno from containerOutboundNotify where containerOutboundNotifyid in (select containerOutboundNotifyid  from billoflading where bl_no ='" & Replace(cbobillmaster.Text.Trim, "'", "''") & "' and billoflading.continued=1) "
            dsnew = ReadDataSet(sSQL)
            If dsnew.Tables(0).Rows.Count > 0 Then
                str = dsnew.Tables(0).Rows(0)("fileno").ToString.Trim
            Else
                str = ""
            End If
            txtfileno.Text = str

        Catch ex As Exception
        End Try

    End Sub

    Private Sub cbobillmaster_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobillmaster.SelectedIndexChanged

    End Sub

    Private Sub smnudelete_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnudelete.Click
        ' Calls DeleteRow for each selected row, each with its own checks and confirmation, then
        ' reloads the grid once with the current filter.
        Dim n As Integer = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If n > 0 Then
            Dim data As New System.Text.StringBuilder
            Dim i As Integer
            For i = 0 To n - 1
                DeleteRow(dgdPort.SelectedRows(i).Index)
            Next i

        End If
        QueryPort(mFilter, 1)
    End Sub

    Private Sub fraUpdate_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraUpdate.Enter

    End Sub
    ''' <summary>
    ''' Enables the payment fields only when payment is ticked.
    ''' </summary>
    Sub ShowPay(ByVal b As Boolean)
        txtSoPTPC.Enabled = b
        txtDoc.Enabled = b
        txtDate.Enabled = b
    End Sub
    Private Sub chkPayment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPayment.CheckedChanged
        If chkPayment.Checked = True Then
            ShowPay(True)
        Else
            ShowPay(False)
        End If

    End Sub

    ''' <summary>
    ''' Sets the same state as CheckedChanged, so it does not matter which event fires.
    ''' </summary>
    Private Sub chkPayment_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPayment.CheckStateChanged
        If chkPayment.Checked = True Then
            ShowPay(True)
        Else
            ShowPay(False)
        End If

    End Sub

End Class

' Runs a quotation list form. On load it fills the port, shipping line, customer, sale and charge
' pick lists, restores a saved layout and sizes itself against the main window. Query fetches
' quotations through MakeQueryPort into dgdPort. The Add and Edit menu handlers move mStatus away
' from "Normal", lock the grid and menu, show TabControl1 and load that quotation's debit and
' credit freight lines by mQuotationId. The delete handlers confirm each selected row, delete it
' by its quotationid and then re-run Query with mFilter so the grid reflects the database.
Imports System.Data.SqlClient
Partial Public Class frmQuotationLogistics
    Inherits System.Windows.Forms.Form

    Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler
        ' All three status fields start as "Normal", because smnuAdd_Click and smnuEdit_Click only
        ' proceed while mStatus is "Normal", and RefreshDatarate checks mStatusRate the same way.
        mStatus = "Normal"
        mStatusRate = "Normal"
        mStatusRateCredit = "Normal"
        mRateCreditId = "{00000000-0000-0000-0000-000000000000}"
        blnUpdated = False
        SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        ' mQuotationId is the key that queryrate and queryrateCredit filter on, so it is reset
        ' together with mRateId before any quotation is chosen.
        mQuotationId = "{00000000-0000-0000-0000-000000000000}"
        mRateId = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' The detail tabs stay hidden until Add or Edit, and ReFormat sizes the grid differently
        ' depending on whether they are visible.
        TabControl1.Visible = False
        ' ctrControl is typed As Object, so Items and QueryPort are reached late-bound, and the
        ' Items.Count checks skip any port combo that already holds entries.
        Dim ctrControl As New Object
        ctrControl = cboPortOfLoading
        If cboPortOfLoading.Items.Count = 0 Then
            QueryPort(ctrControl)
        End If

        ctrControl = cboPortOfUnLoading
        If ctrControl.Items.Count = 0 Then
            QueryPort(ctrControl)
        End If

        ctrControl = cboTransitPort
        If ctrControl.Items.Count = 0 Then
            QueryPort(ctrControl)
        End If

        QueryShippingline()
        ' QueryCombo also loads the same three port combos from the Port table, limited to
        ' Continued=1 rows, after the QueryPort calls.
        QueryCombo()
        ' The saved layout profile is read for every profile except CALTEZA_IOB.
        If gOptCurProfile <> "CALTEZA_IOB" Then objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        UpdateFrame()
        ' These sizes are 90% and 85% of ctrFrmMain, e.g. a main window 800 high gives 720, but
        ' ReFormat below overwrites Height and Width from frmMain unless the form is minimized.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra
        ReFormat()
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub frmListPort_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrorHandler
        ' Closing the window runs cmdCancel_Click, so whatever Cancel resets also happens on
        ' close.
        Call cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        Dim strSQLString As String
        ' UCase makes the department test case-insensitive: "SALE" users only get quotations whose
        ' salename equals strUserId (quotes doubled), while every other department gets all
        ' continued quotations. The index argument is not used in either branch.
        If UCase(gDepartment) = "SALE" Then
            strSQLString = "select quotation.*,customer.company "
            strSQLString = strSQLString + " FROM quotation left join customer on quotation.customer_id=customer.customer_id "
            strSQLString = strSQLString + "WHERE  "
            strSQLString = strSQLString + ""
            strSQLString = strSQLString + " quotation.salename='" & Replace(strUserId, "'", "''") & "' and quotation.Continued = 1 "
            strSQLString = strSQLString + " "
            ' argCriteria is appended right after "Continued = 1 ", so it must carry its own
            ' operator, e.g. " and type='X'" yields "...quotation.Continued = 1  and type='X'". An
            ' empty or Nothing criteria returns the base query.
            If IsNothing(argCriteria) = False And argCriteria <> "" Then
                MakeQueryPort = strSQLString + argCriteria
                Exit Function
            End If
        Else
            strSQLString = "select quotation.*,customer.company "
            strSQLString = strSQLString + " FROM quotation left join customer on quotation.customer_id=customer.customer_id "
            strSQLString = strSQLString + "WHERE  "
            strSQLString = strSQLString + ""
            strSQLString = strSQLString + " quotation.Continued = 1 "
            strSQLString = strSQLString + " "
            If IsNothing(argCriteria) = False And argCriteria <> "" Then
                MakeQueryPort = strSQLString + argCriteria
                Exit Function
            End If

        End If
        MakeQueryPort = strSQLString
        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Function

    Public Function CodePort() As Integer
        Dim rsRecord As New ADODB.Recordset
        ' COUNT(Port_Code) counts only rows with a non-null Port_Code, and the single aggregate
        ' row supplies the result. With no error handler, a failure propagates to the caller.
        rsRecord.Open("select Count(Port_Code) as CountNo from Port", strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
        CodePort = rsRecord.Fields("CountNo").Value
        rsRecord.Close()
    End Function

    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrorHandler
        ' Both conditions must hold, so a form already in Add or Edit mode shows the same
        ' access-right message as a user without the Add right.
        If mStatus = "Normal" And UserRight("mnuquotation", "Add") Then

            ' Disabling the grid and the menu keeps the user on this record until Query re-enables
            ' the grid.
            dgdPort.Enabled = False
            TabControl1.Visible = True
            ReFormat()
            SetMenu(False)
            ' The id is reset before queryrate so that the debit grid loads for the reset id
            ' rather than for the previously edited quotation.
            mQuotationId = "{00000000-0000-0000-0000-000000000000}"
            mRateId = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
            cmdOK.Enabled = True
            queryrate()
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), , vbExclamation)
            Exit Sub
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Public Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrorHandler
        Dim rsRecord As New ADODB.Recordset
        Dim cmdRecord As New ADODB.Command
        ' DeleteRow is called once per selected row, so both the right check and the confirmation
        ' below repeat for every row.
        If (Not UserRight("mnuquotation", "Delete")) Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access right to carry out.", "Bạn Cần Đựơc Cấp Quyền"), , vbExclamation)
            Exit Sub
        End If
        Dim strMsg As String
        strMsg = "Delete the Quotation: " + dgdPort.Item("quotationno", index).Value.ToString()
        If ConfirmMessage(True, strMsg) = vbOK Then
            cmdRecord.let_ActiveConnection(strconn)
            ' Only the quotation row is deleted, and the freight lines are left alone. The warning
            ' in smnuDelete_Click asks the user to remove Freight & Surcharges first.
            cmdRecord.CommandText = "delete from quotation where quotationid= '" + Replace(dgdPort.Item("quotationid", index).Value.ToString(), "'", "''") + "' "
            cmdRecord.Execute(, , ADODB.CommandTypeEnum.adCmdText)
        End If

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        ' Only whole selected rows are counted. Selecting cells alone gives 0 and the no-selection
        ' message.
        Dim mrowcount As Integer = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If (mrowcount = 0) Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , vbExclamation)
            Exit Sub
        End If
        DisplayMessage(True, "Lưu ý : Bạn cần xóa hết các Freight & Surcharges trước khi xóa SI.!", , vbExclamation)
        If (mrowcount > 0) Then
            Dim i As Integer
            Dim strCompDetail As New System.Text.StringBuilder
            ' The grid is not requeried inside the loop, so SelectedRows(i).Index still points at
            ' the rows the user picked while each one is deleted.
            For i = 0 To mrowcount - 1
                DeleteRow(dgdPort.SelectedRows(i).Index)
            Next
        End If
        ' Reloading with mFilter drops the deleted quotations from the grid and re-enables it.
        Query(mFilter)
    End Sub

    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrorHandler
        ' With no rows there is no current row to read, so the handler stops here.
        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), , vbExclamation)
            Exit Sub
        End If
        Dim intIndex As Integer = dgdPort.CurrentRow.Index
        If intIndex < 0 Then Exit Sub
        If mStatus = "Normal" And UserRight("mnuQuotation", "Edit") Then
            ' The fixed height of 306 is replaced by ReFormat a few lines later unless the form is
            ' minimized.
            dgdPort.Height = 306
            dgdPort.Enabled = False
            TabControl1.Visible = True
            ReFormat()
            SetMenu(False)
            ' The id taken from the current row is what queryrate and queryrateCredit filter on,
            ' so it must be set before they run.
            mQuotationId = dgdPort.Item("quotationId", intIndex).Value.ToString()
            mStatus = "Edit"
            reText(mStatus)

            ' RefreshData copies the row's cells into the edit fields before the freight grids
            ' load.
            RefreshData(intIndex)
            cmdOK.Enabled = True
            queryrate()
            queryrateCredit()
            tong()
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , vbExclamation)
            Exit Sub
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Sub queryrate()
        Try

            ' The debit and credit loaders run the same column list and joins and differ only in
            ' the debitcredit value.
            Dim strSQL As String = "Select Logisticsid,Logisticsfreightid,customerid,itemid,company,charge_code as item,currency,containertype,unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia,vitri "
            strSQL = strSQL + " From Logisticsfreight left join customer on Logisticsfreight.customerid=customer.customer_id  left join charge on Logisticsfreight.itemid=charge.charge_id "
            ' Only Debit lines of mQuotationId are read. Both loaders store their result in
            ' oTblEquip, so after Edit it holds the credit table.
            strSQL = strSQL & "Where  quotationid='" & Replace(mQuotationId, "'", "''") & "' " & " and debitcredit='" & "Debit" & "'"
            oTblEquip = ReadTable(strSQL)
            dgddebitGrid.DataSource = oTblEquip
            Me.Cursor = Cursors.Default
            ' Row numbers are added after binding because the new DataSource replaces the grid's
            ' rows.
            InsertAutoNumberToGrid(dgddebitGrid)
        Catch ex As Exception
        End Try
    End Sub

    Sub queryrateCredit()
        Try

            Dim strSQL As String = "Select Logisticsid,Logisticsfreightid,customerid,itemid,company,charge_code as item,currency,containertype,unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia,vitri "
            strSQL = strSQL + " From Logisticsfreight left join customer on Logisticsfreight.customerid=customer.customer_id  left join charge on Logisticsfreight.itemid=charge.charge_id "
            ' Same query as queryrate but for Credit lines. Any exception is swallowed, leaving
            ' the credit grid as it was.
            strSQL = strSQL & "Where  quotationid='" & Replace(mQuotationId, "'", "''") & "' " & " and debitcredit='" & "Credit" & "'"
            oTblEquip = ReadTable(strSQL)
            dgdcreditGrid.DataSource = oTblEquip
            Me.Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdcreditGrid)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The parameter hides the mStatus field. Any value other than the three handled ones leaves
    ''' the caption unchanged.
    ''' </summary>
    Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Quotation Logistics "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Quotation Logistics -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Quotation Logistics -> Add."
        End If
    End Sub
    ''' <summary>
    ''' Same caption scheme as reText, used for the rate editing state.
    ''' </summary>
    Sub reTextrate(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Quotation rate Logistics"
        ElseIf mStatus = "Edit" Then
            Me.Text = "Quotation rate Logistics -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Quotation rate Logistics -> Add."
        End If
    End Sub

    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ErrorHandler
        Me.Close()
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub Query(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        ' This path uses ADO.NET with strconnDG, while the delete and count code goes through
        ' ADODB with strconn.
        Dim myConn As New SqlConnection(strconnDG)
        Dim mySet As New DataSet
        Dim strSQLString As String
        Dim myDataAdapter As SqlDataAdapter
        Dim myCommand As SqlCommand
        ' A Nothing criteria is turned into the unfiltered query, and otherwise the criteria and
        ' index pass through to MakeQueryPort.
        If IsNothing(argCriteria) = True Then
            strSQLString = MakeQueryPort("", 1)
        Else
            strSQLString = MakeQueryPort(argCriteria, index)
        End If
        myCommand = New SqlCommand(strSQLString, myConn)
        myDataAdapter = New SqlDataAdapter(myCommand)
        Me.Cursor = Cursors.WaitCursor
        myConn.Open()
        ' The fill creates the single table "PortList", so oTable and the grid's DataSource refer
        ' to the same table.
        myDataAdapter.Fill(mySet, "PortList")
        myConn.Close()
        oTable = mySet.Tables(0)
        dgdPort.DataSource = mySet.Tables("PortList")
        ' The grid is re-enabled here because the Add, Edit and delete paths disable it or rely on
        ' Query to unlock it.
        If dgdPort.Enabled = False Then
            dgdPort.Enabled = True
        End If
        Me.Cursor = Cursors.Default
        ' An empty result still binds the empty table and numbers it, so the grid is cleared and a
        ' message is shown.
        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), , vbExclamation)
        End If
        InsertAutoNumberToGrid(dgdPort)
        Exit Sub
ErrorHandler:
        ' The connection may already be open when Fill fails, so it is closed before the message.
        If myConn IsNot Nothing Then myConn.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrorHandler
        ' The whole MenuStrip is toggled, so every menu command is unavailable while Add or Edit
        ' is in progress.
        MenuStrip.Enabled = argVisible
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub UpdateFrame()
        On Error GoTo ErrorHandler
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub ReFormat()
        On Error GoTo ErrorHandler
        ' Positions are not recalculated while minimized, which keeps the layout from collapsing
        ' to minimized sizes.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        ' The form is placed just under frmMain's menu and toolbar with an 18-pixel offset and
        ' stretched to frmMain's width and height.
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0


        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8

        dgdPort.Width = Me.Width - 35

        ' Example for a form 600 high with 200-high tabs: wide (>610) gives 600-80-235=285 with
        ' tabs shown and 600-80-40=480 without; narrow gives 600-110-205=285 and 600-110-40=450.
        If Me.Width > 610 Then
            dgdPort.Height = Me.Height - 80 - IIf(TabControl1.Visible = True, TabControl1.Height + 35, 40)
        Else
            dgdPort.Height = Me.Height - 110 - IIf(TabControl1.Visible = True, TabControl1.Height + 5, 40)
        End If

        TabControl1.Width = Me.Width - 30
        ' The tabs sit directly below the grid, so any change to the grid height moves them.
        TabControl1.Top = dgdPort.Height + dgdPort.Top

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub dgdPort_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub dgdPort_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        On Error GoTo ErrorHandler

        ' Numbering is rewritten so the auto numbers follow the rows' displayed order.
        InsertAutoNumberToGrid(dgdPort)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Sub dgdPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim mrowcount As Integer = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)

        ' Key code 46 is Keys.Delete. It deletes the selected rows like smnuDelete_Click, but
        ' without the no-selection and freight warnings.
        If (e.KeyCode) = 46 Then
            If (mrowcount > 0) Then
                Dim i As Integer
                Dim strCompDetail As New System.Text.StringBuilder
                For i = 0 To mrowcount - 1
                    DeleteRow(dgdPort.SelectedRows(i).Index)
                Next
            End If
            ' The two leading spaces keep the criteria non-empty, and appending spaces after the
            ' base query leaves its result unchanged.
            Query("  " & mFilter, 1, 0)
        End If
    End Sub

    Private Sub RefreshData(ByVal index As Integer)

        On Error GoTo ErrorHandler

        ' Cells are read by column name from the quotation row. A DBNull cell fails the string
        ' assignment, so the handler shows a message and the remaining fields keep their old text.
        cbocus.Text = Me.dgdPort.Item("customer", index).Value
        txtquotationNo.Text = Me.dgdPort.Item("quotationno", index).Value
        txtterms.Text = Me.dgdPort.Item("terms", index).Value
        txtvaliddate.Text = Me.dgdPort.Item("validdate", index).Value
        cboType.Text = Me.dgdPort.Item("type", index).Value

        cboPortOfLoading.Text = Me.dgdPort.Item("pol", index).Value
        cboPortOfUnLoading.Text = Me.dgdPort.Item("pod", index).Value

        txtTransittime.Text = Me.dgdPort.Item("transittime", index).Value
        cboTransitPort.Text = Me.dgdPort.Item("transitport", index).Value
        cboShippingLines.Text = Me.dgdPort.Item("shippingline", index).Value
        cboSalename.Text = Me.dgdPort.Item("salename", index).Value
        txtFrequency.Text = Me.dgdPort.Item("frequency", index).Value
        txtremarks.Text = Me.dgdPort.Item("remarks", index).Value
        txtroutingcode.Text = Me.dgdPort.Item("routing", index).Value

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Public Sub QueryCombo()
        Try
            Dim strValues As String
            Dim strLabel As String
            Dim strSQL As String

            strValues = "Port_ID"
            strLabel = "Port"
            ' The same port query feeds all three port combos, sorted by name in descending order.
            strSQL = "Select Port_ID,Port From Port where Continued=1 Order By Port desc"
            loadDataToObject(cboPortOfUnLoading, strSQL, strValues, strLabel)
            loadDataToObject(cboPortOfLoading, strSQL, strValues, strLabel)
            loadDataToObject(cboTransitPort, strSQL, strValues, strLabel)


            ' The customer, sale and charge combos are cleared before loading, while the port
            ' combos are not cleared here.
            cbocus.Items.Clear()
            cbocusdebit.Items.Clear()
            cbocuscredit.Items.Clear()
            strValues = "customer_id"
            strLabel = "company"
            ' One customer query fills the quotation, debit and credit customer lists, so all
            ' three offer the same continued customers.
            strSQL = "Select customer_id,company From customer where continued=1" _
                + " order by company "
            loadDataToObject(cbocus, strSQL, strValues, strLabel)
            loadDataToObject(cbocusdebit, strSQL, strValues, strLabel)
            loadDataToObject(cbocuscredit, strSQL, strValues, strLabel)

            cboSalename.Items.Clear()
            strValues = "sale_id"
            strLabel = "salename"
            strSQL = "Select sale_id,salename From sale" _
              + " order by salename "
            loadDataToObject(cboSalename, strSQL, strValues, strLabel)


            cboitemcredit.Items.Clear()
            cboitemdebit.Items.Clear()

            strValues = "charge_id"
            strLabel = "charge_code"
            strSQL = "Select charge_id,charge_code From charge" _
                    + " order by charge_code "
            loadDataToObject(cboitemdebit, strSQL, strValues, strLabel)
            loadDataToObject(cboitemcredit, strSQL, strValues, strLabel)

        Catch ex As Exception
            ' A failure stops the remaining lists from loading, so the combos after the failing
            ' query stay as they were.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub RefreshDatarate(ByVal index As Integer)
        Try
            ' The empty-grid check comes first, so an empty debit grid shows "No Data" before any
            ' index or right check.
            If dgddebitGrid.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), , vbExclamation)
                Exit Sub
            End If
            ' A negative index, as from a header click, is ignored without a message.
            If index >= 0 Then
                If mStatusRate = "Normal" And UserRight("mnuquotation", "Edit") Then
                    cmdok_debit.Enabled = True
                    ' mRateId comes from the logisticsfreightID_debit column, and setting
                    ' mStatusRate to "Edit" makes later calls refuse until it returns to "Normal".
                    mRateId = dgddebitGrid.Item("logisticsfreightID_debit", index).Value.ToString()
                    mStatusRate = "Edit"
                    RefreshDatadebitgrid(index)

                    ' After RefreshDatadebitgrid fills the debit fields, each debit editing
                    ' control is enabled so the line can be changed and saved through cmdok_debit.
                    cbocusdebit.Enabled = True
                    cboitemdebit.Enabled = True
                    txtcurrdebit.Enabled = True
                    txtunitdebit.Enabled = True
                    txtquantitydebit.Enabled = True
                    txtunitpricedebit.Enabled = True
                    txtpricenotaxdebit.Enabled = True
                    txtexdebit.Enabled = True
                    txttaxdebit.Enabled = True
                    txtpricetaxdebit.Enabled = True
                    txtpricedebit.Enabled = True
                    txtremarksdebit.Enabled = True
                    chkosdebit.Enabled = True
                    chkpaydebit.Enabled = True
                    txtinvoicedebit.Enabled = True
                    txtinvoicenodebit.Enabled = True
                    cbovitri.Enabled = True
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , vbExclamation)
                End If
            End If


        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))

        End Try

    End Sub

End Class

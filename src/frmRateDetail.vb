' Lists rate detail records in the dgdPort grid and lets the user add, edit, soft-delete, approve,
' search and export them. Grid reads go through QueryPort, which builds its SQL with
' MakeQueryPort, fills a DataSet over SqlClient using strconnDG and binds the table to the grid.
' Writes open ADODB recordsets against strconn. mStatus ("Normal", "Add", "Edit") gates the menu
' actions, and mRateDetailId holds the key of the row being saved. mFilter keeps the criteria text
' that every reload appends to the base query. The expected order is: smnuAdd_Click or
' smnuEdit_Click shows the fraUpdate frame, then either cmdOK_Click writes the row and reloads, or
' cmdCancel_Click returns the form to Normal.
Imports System.Data
Imports System.Data.SqlClient
Imports ADODB 'thu vien de truy xuat data
Imports Microsoft.VisualBasic.Compatibility.VB6

Public Class frmRateDetail
    ''' <summary>
    ''' Shared by ApprovePort and DeleteRow, which each open it for one row and close it in the same
    ''' call; DeleteRow's error path closes it through CloseRecordset.
    ''' </summary>
    Dim rsPortList As New ADODB.Recordset
    ''' <summary>
    ''' Takes "Normal", "Add" or "Edit". cmdOK only writes in Add or Edit, and the add and edit
    ''' menus only act while it is "Normal".
    ''' </summary>
    Dim mStatus As String
    ''' <summary>
    ''' Holds either the ORDER BY text set after a save or the query text returned by frmFilter. It
    ''' is appended directly after the WHERE clause that MakeQueryPort builds.
    ''' </summary>
    Dim mFilter As String 'Bien luu cau lenh filter de gan lai luoi sau khi thay doi cau truc
    ''' <summary>
    ''' Starts False on load and becomes True after a successful save or a soft delete.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' Set from the grid's RateDetailId column on edit and reset on add; cmdOK uses it as the
    ''' lookup key in its WHERE clause.
    ''' </summary>
    Public mRateDetailId As String 'khoa chinh, de sua doi, xoa du

    ''' <summary>
    ''' Points to the first table of the most recent QueryPort fill, which is the same table the
    ''' grid is bound to.
    ''' </summary>
    Public oTable As DataTable ' biến hứng giá trị trả về
    Public ds As New DataSet

    ''' <summary>
    ''' The column names that begin with a digit are bracketed for SQL Server. The list has no
    ''' trailing comma because MakeQueryPort appends ",agency FROM ...".
    ''' </summary>
    Const strServiceSelect = "SELECT ratedetailid,ratedetail.serviceid,ServiceName,pol_code,pod_code,shippingline, " & _
        " indate,outdate,currency,[20gp],[40gp],[40hc],[45hc],[20rf],[40rf],[40rh],[20ot],[40ot],[20fr],[40fr],cbm,min,a45,d45,d100,d250,d300,d500,d1000,ratedetail.remarks, ratedetail.Continued, ratedetail.Editable,ratedetail.approve, ratedetail.UserId, ratedetail.Updatetime "
    Const strServiceOrder1 = " ORDER BY indate  Desc "
    Const strServiceOrder2 = " ORDER BY ratedetail.UpdateTime Desc "

    ''' <summary>
    ''' Fills three lookups: cboService with active services (value ServiceId), cboAgency with every
    ''' agency, and cbounit with currencies. An exception stops at the failing step, so combos
    ''' filled before it keep their items.
    ''' </summary>
    Public Sub QueryCombo()
        Dim Value, Display, strSQL As String
        Dim rds, rq As DataSet
        Dim i As Integer

        Try
            Value = "ServiceId"
            Display = "value"
            ' In SQL Server with default settings, '+' on a NULL part makes the whole display
            ' value NULL, so a service missing any of these columns shows a blank entry.
            strSQL = "Select ServiceId,ServiceName + ' - ' + POD_Code + ' - ' + POL_Code + ' - ' + Shippingline as value From Service where Continued=1 "
            Call loadDataToObject(cboService, strSQL, Value, Display)

            Value = "Agency_ID"
            Display = "Agencyname"
            strSQL = "Select Agency_ID,AgencyName From Agency  "
            Call loadDataToObject(cboAgency, strSQL, Value, Display)

            strSQL = "Select Currency  from Currency"
            rds = New DataSet
            rds = ReadDataSet(strSQL)
            ' Clearing first keeps repeated calls from duplicating currencies.
            cbounit.Items.Clear()
            For i = 0 To rds.Tables(0).Rows.Count - 1
                cbounit.Items.Add(rds.Tables(0).Rows(i)("Currency"))
            Next

            ' Preselects the first currency so the field is not empty when at least one currency
            ' exists.
            If cbounit.Items.Count > 0 Then
                cbounit.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

Private Function CheckData() As Boolean
On Error GoTo Err_Handler

    Exit Function
Err_Handler:
    MsgBox(msgErr(Me, Err.Description, ""))
End Function

    ''' <summary>
    ''' Hides the edit frame, lets ReFormat give that height back to the grid, re-enables the menu
    ''' and resets the status and caption. The text boxes are not cleared. Form closing also runs
    ''' this method.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrHandler
        fraUpdate.Visible = False
        ReFormat()
        Call SetMenu(True)
        mStatus = "Normal"
        Call reText(mStatus)
        dgdPort.Enabled = True
        Exit Sub

ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
On Error GoTo ErrHandler
    Dim strValue As String
    Dim i As Integer
    strValue = General.MakeFilter(txtPort.Text, " ")
    ' The search runs only when the text is not blank and the chosen cboFind entry resolves to a
    ' value; FindCombo then searches dgdPort for the text.
    If txtPort.Text.Trim <> "" And FindValueID(cboFind, cboFind.Text.Trim) <> "" Then
        FindCombo(txtPort.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdPort)
    End If
    Exit Sub

ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
End Sub

Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
On Error GoTo ErrHandler

    Dim i As Integer
    Dim rs As New ADODB.Recordset
    Dim mId As String
    Dim strSQL As String
    i = 0
    ' In Edit mode the current grid index is remembered so QueryPort can reselect that index after
    ' reloading. Add passes 0, which QueryPort treats as no reselection because it requires
    ' location > 0.
    If mStatus = "Edit" Then
        i = dgdPort.CurrentRow.Index
    End If

    If mStatus = "Add" Or mStatus = "Edit" Then
        strSQL = "SELECT * "
        strSQL = strSQL & "FROM ratedetail "
        ' Doubling single quotes keeps the key inside the SQL string literal.
        strSQL = strSQL & "WHERE RateDetailId = '" & Replace(mRateDetailId, "'", "''") & "' AND ServiceId <> '{00000000-0000-0000-0000-000000000000}' "
        rs.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
        With rs
            ' When no row matches, a new row gets a fresh id from uniqueidentifier.NewId. This
            ' covers Add, and also an Edit whose row no longer matches the condition.
            If .EOF Then
                .AddNew()
                .Fields("RateDetailId").Value = uniqueidentifier.NewId()
            End If
        End With

        ' Read after any AddNew, so mId is either the existing key or the new one.
        mId = rs("RateDetailId").Value
        ' .Date drops the picker's time part, so only the calendar day is stored.
        rs("INDate").Value = DTPIndate.Value.Date
        rs("OutDate").Value = DTPOutDate.Value.Date
        ' The value FindValueID returns for the chosen service text is wrapped in braces before it
        ' is stored.
        rs("ServiceId").Value = "{" & FindValueID(cboService, cboService.Text) & "}"
        rs("Currency").Value = UCase(Trim(cbounit.Text))
        ' Rate boxes are assigned as raw text and ADO converts them on Update. Non-numeric text
        ' makes Update raise, and the error handler then shows the message and closes rs.
        rs("20gp").Value = txt20gp.Text
        rs("40gp").Value = txt40gp.Text
        rs("40hc").Value = txt40hc.Text
        rs("45hc").Value = txt45hc.Text
        rs("20rf").Value = txt20rf.Text
        rs("40rf").Value = txt40rf.Text
        rs("40rh").Value = txt40rh.Text
        rs("20ot").Value = txt20ot.Text
        rs("40ot").Value = Txt40ot.Text
        rs("20fr").Value = txt20fr.Text
        rs("40fr").Value = txt40fr.Text
        rs("cbm").Value = txtcbm.Text
        ' Stores the agency's display text, not its Agency_ID.
        rs("agency").Value = cboAgency.Text
        rs("a45").Value = txta45.Text
        rs("min").Value = txtMin.Text
        rs("d45").Value = txtd45.Text
        rs("d100").Value = txtd100.Text
        rs("d250").Value = txtd250.Text
        rs("d300").Value = txtd300.Text
        rs("d500").Value = txtd500.Text
        rs("d1000").Value = txtd1000.Text
        rs("remarks").Value = UCase(Trim(txtremarks.Text))
        rs.Update()
        rs.Close()
        dgdPort.Enabled = True
        fraUpdate.Visible = False
        ReFormat()
        Call SetMenu(True)
        ' Replaces any filter from smnuSearch with update-time ordering, so the saved row is
        ' listed first after the reload.
        mFilter = " order by ratedetail.Updatetime desc "
        ' Reselects index i in the new order. For example, after editing row 5, index 5 is
        ' selected again, and the saved row has moved to the top.
        Call QueryPort(mFilter, 1, i)
        mStatus = "Normal"
        blnUpdated = True
    End If
    Exit Sub

ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
    CloseRecordset(rs)
End Sub

''' <summary>
''' Startup order: grid styling, reset key, find combo built from the grid, lookup combos, then the
''' saved profile (skipped for one profile value). Sizing and colours follow, and ReFormat runs last
''' so the final layout follows frmMain.
''' </summary>
Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
On Error GoTo ErrHandler
    mStatus = "Normal"
    blnUpdated = False
    Call SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
    mRateDetailId = "{00000000-0000-0000-0000-000000000000}"
    Me.Cursor = Cursors.WaitCursor
    fraUpdate.Visible = False
    Call LoadComboFind(cboFind, dgdPort)
    Call QueryCombo()
    'Quan trong
    If gOptCurProfile <> "CALTEZA_IOB" Then
        Call objProfile.Profile(gOptCurProfile, Me.Name, "Get")
    End If
    Call UpdateFrame()
    ' For example, a ctrFrmMain height of 800 gives 720, and the value is narrowed to Short.
    ' ReFormat then recomputes the size unless the form is minimized.
    Me.Height = CType(ctrFrmMain.Height * 0.9, Short)
    Me.Width = CType(ctrFrmMain.Width * 0.85, Short)
    Me.Cursor = Cursors.Default
    Me.BackColor = gMaunen
    fraUpdate.BackColor = gMauFra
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

Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
On Error GoTo ErrHandler
    ' Closing goes through the cancel path so the menu is re-enabled and the status is reset.
    cmdCancel_Click(eventSender, eventArgs)
    Exit Sub
ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
End Sub
''' <summary>
''' The LEFT JOIN keeps rate rows whose service is missing, with the service columns null. The WHERE
''' keeps rows where continued = 1 plus the fixed-id row, so soft-deleted rows (continued = 0) drop
''' out. argCriteria is appended verbatim after the closing parenthesis, so it must start with ORDER
''' BY, AND or OR; index is not read.
''' </summary>
Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", _
                      Optional ByVal index As Integer = 1) As String
On Error GoTo ErrHandler
    Dim API As String
    API = strServiceSelect
    API = API & " ,agency FROM ratedetail left join service on ratedetail.serviceid=service.serviceid "
    API = API & "WHERE (ratedetailid = '{00000000-0000-0000-0000-000000000000}') "
    API = API & "OR ("
    API = API & "ratedetail.Continued = 1 "
    API = API & ") "

    ' With And both sides are evaluated; VB compares Nothing as equal to "", so either case yields
    ' the base query.
    If Not IsNothing(argCriteria) And argCriteria <> "" Then
        MakeQueryPort = API & argCriteria
    Else
        MakeQueryPort = API
    End If
    Exit Function

ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
    ' After an error the base query is returned without the criteria.
    MakeQueryPort = API
End Function
''' <summary>
''' Returns the row count of the Port table as reported by COUNT(Port_Code), which skips null codes.
''' </summary>
Function CodePort() As Integer
    Dim rsPort As New ADODB.Recordset
    Dim isNew As Boolean
    rsPort.Open("select Count(Port_Code) as CountNo from Port", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
    CodePort = rsPort("CountNo").Value
End Function
Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
On Error GoTo ErrHandler
    ' The same access message appears when the user lacks the "Add" right on mnupricing or when
    ' the form is not in Normal status.
    If mStatus = "Normal" And UserRightForm.UserRight("mnupricing", "Add") Then
        dgdPort.Enabled = False
        ' Disabling the grid and the menu leaves OK and Cancel as the only ways out of Add mode.
        ' The fields still show whatever was last loaded or typed.
        fraUpdate.Visible = True
        ReFormat()
        Call SetMenu(False)

        mRateDetailId = "{00000000-0000-0000-0000-000000000000}"
        mStatus = "Add"
        Call reText(mStatus)
    Else
        ' gLang = "E" chooses the English text; any other value chooses the Vietnamese one.
        Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", 48)
    End If
    Exit Sub
ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
End Sub
''' <summary>
''' Flips the Approve flag of the current row. It requires a true value in the grid's "Editable"
''' column and the Approve right, and the grid is reloaded at the current index either way.
''' </summary>
Public Sub ApprovePort()
    Dim blnApprove As Boolean
    Dim i As Integer
    Dim strSQL As String
    On Error GoTo ErrHandler
    With dgdPort
        i = .CurrentRow.Index
        If Not .Item("Editable", i).Value Or Not UserRightForm.UserRight("mnupricing", "Approve") Then
            Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", 48)
            Call QueryPort(mFilter, 1, i)
        Else
            strSQL = "Select * from RateDetail where RateDetailId= '" & Replace(.Item("RateDetailID", i).Value.ToString, "'", "''") & "'"
            rsPortList.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
            ' Not inverts the stored flag, so True becomes False. Update with a field and a value
            ' sets and saves in one ADO call.
            blnApprove = Not rsPortList("Approve").Value
            rsPortList.Update("Approve", blnApprove)
            rsPortList.Close()
        End If
    End With
    Call QueryPort(mFilter, 1, i)
    Exit Sub
ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
End Sub
''' <summary>
''' Soft-deletes one grid row by setting continued = 0, which hides it from MakeQueryPort. The
''' checks run in order: approved rows are refused, then non-editable rows, then users without the
''' Delete right. The method does not rebind the grid; callers reload once after their loop.
''' </summary>
Public Sub DeleteRow(ByVal index As Integer)
    Dim strMessage As String
    Dim strSQL As String
    Dim rsPort As New ADODB.Recordset
    On Error GoTo ErrHandler
    With dgdPort
        ' kiểm tra bã được approve thì không cho phép xóa
        If Not IsNothing(.Item("Approve1", index)) Then
            If .Item("Approve1", index).Value Then
                Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Cần Đựơc Cấp Quyền"), "", 48)
                Exit Sub
            End If
        End If

        If Not IsNothing(.Item("Editable1", index)) Then
            If Not .Item("Editable1", index).Value Then
                Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access right to carry out.", "Bạn Cần Đựơc Cấp Quyền"), "", 48)
                Exit Sub
            End If
        End If

        If Not UserRightForm.UserRight("mnupricing", "Delete") Then
            Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access right to carry out.", "Bạn Cần Đựơc Cấp Quyền"), "", 48)
            Exit Sub
        End If

        strMessage = "Delete the Rate: " & .Item("INdate", index).Value.ToString
        ' Only a return of 1 from ConfirmMessage goes ahead with the delete.
        If ConfirmMessage(True, strMessage) = 1 Then
            strSQL = "Select * from RateDetail where RateDetailId= '" & Replace(.Item("RateDetailID", index).Value.ToString, "'", "''") & "'"
            rsPortList.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
            rsPortList("continued").Value = 0
            rsPortList.Update()
            rsPortList.Requery()
            rsPortList.Close()
            blnUpdated = True
        End If
    End With
    Exit Sub
ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
    CloseRecordset(rsPortList)
End Sub
''' <summary>
''' Every selected row gets its own confirmation. Because DeleteRow never rebinds the grid,
''' SelectedRows stays the same during the loop. The single reload afterwards passes 0, so no row is
''' reselected.
''' </summary>
Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
    'Xóa nhiều dòng array

    Dim icount As Integer
    Dim i As Integer
    Dim sb As New System.Text.StringBuilder()
    icount = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
    If icount > 0 Then
        For i = 0 To icount - 1 'Thuc hien vong lap phuc vu xoa
            DeleteRow(dgdPort.SelectedRows.Item(i).Index)
        Next i
    End If
    QueryPort(mFilter, 1, 0)

End Sub
''' <summary>
''' Editing needs rows, a current row, Normal status, an unapproved and editable row and the Edit
''' right. If any check fails, the same access message is shown.
''' </summary>
Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
    Dim i As Integer
    Dim strSQL As String
    Dim blnApprove As Boolean
    Dim blnEditable As Boolean
    On Error GoTo ErrHandler
    If dgdPort.RowCount = 0 Then
        Call DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", 48)
        Exit Sub
    End If
    i = dgdPort.CurrentRow.Index
    If i < 0 Then Exit Sub
    ' A DBNull in "Approve1" or "Editable1" cannot convert to Boolean, so it raises and ends in
    ' the error handler.
    blnApprove = dgdPort("Approve1", i).Value
    blnEditable = dgdPort("Editable1", i).Value

    If mStatus = "Normal" And Not blnApprove And blnEditable And UserRightForm.UserRight("mnupricing", "Edit") Then
        ' The fixed height is overwritten right away by ReFormat, which sizes the grid around the
        ' now-visible frame.
        dgdPort.Height = 306
        dgdPort.Enabled = False
        fraUpdate.Visible = True
        ReFormat()
        Call SetMenu(False)
        'Lưu giữ khóa chính của dữ liệu cần update để query lại xem đã update thành công chưa
        mRateDetailId = dgdPort("RateDetailId", i).Value.ToString
        mStatus = "Edit"
        Call reText(mStatus)
        ' Copies the row into the edit fields after the key is stored, so cmdOK later updates this
        ' record.
        Call RefreshData(i)
        Exit Sub
    End If
    Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
    Exit Sub
ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
End Sub
''' <summary>
''' The parameter hides the field of the same name. Any status other than the three listed leaves
''' the caption unchanged.
''' </summary>
Public Sub reText(ByVal mStatus As String)
    If mStatus = "Normal" Then
        Me.Text = "RateDetail "
    ElseIf mStatus = "Edit" Then
        Me.Text = "RateDetail -> Edit."
    ElseIf mStatus = "Add" Then
        Me.Text = "RateDetail -> Add."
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
''' Uses strconnDG through SqlClient, while writes use strconn through ADODB. It binds the table
''' "PortList", re-enables the grid, warns when there are no rows, optionally reselects a row and
''' renumbers the grid. On error only the connection is disposed.
''' </summary>
Private Sub QueryPort(Optional ByVal argCriteria As String = "", _
                       Optional ByVal index As Integer = 1, _
                       Optional ByVal location As Integer = 0)
    On Error GoTo ErrHandler
    Dim objConnection As New SqlClient.SqlConnection(strconnDG)
    Dim objDataAdapter As SqlClient.SqlDataAdapter
    Dim objDataSet As New DataSet
    Dim objCommand As SqlClient.SqlCommand
    Dim strSQL As String
    ' A Nothing argument gives the bare query. index is passed along, but MakeQueryPort does not
    ' read it.
    If IsNothing(argCriteria) Then
        strSQL = MakeQueryPort()
    Else
        strSQL = MakeQueryPort(argCriteria, index)
    End If
    objCommand = New SqlClient.SqlCommand(strSQL, objConnection)
    objDataAdapter = New SqlClient.SqlDataAdapter(objCommand)
    Me.Cursor = Cursors.WaitCursor

    objConnection.Open()
    objDataAdapter.Fill(objDataSet, "PortList")
    objConnection.Close()
    oTable = objDataSet.Tables(0)

    dgdPort.DataSource = objDataSet.Tables("PortList")

    If Not dgdPort.Enabled Then dgdPort.Enabled = True
    Me.Cursor = Cursors.Default
    If dgdPort.RowCount = 0 Then Call DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)
    ' Only locations inside 1..Rows.Count-1 are selected. For example, location 3 with 10 rows
    ' selects row 3 and makes its fourth cell (Cells(3)) current, while 0 or 12 select nothing.
    If location > 0 And location < dgdPort.Rows.Count And dgdPort.Rows.Count > 0 Then 'case ="0" nghia ca cai dau tien
        dgdPort.Rows(location).Selected = True
        dgdPort.CurrentCell = dgdPort.Rows(location).Cells(3)
    End If

    ' Numbering is applied after binding because binding replaces the rows.
    InsertAutoNumberToGrid(dgdPort)
    Exit Sub
ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
    If Not objConnection Is Nothing Then objConnection.Dispose()
End Sub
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
''' Places the form under frmMain's menu and toolbar with an 18-pixel offset and fills frmMain less
''' 10 pixels. Example: Height 600, Width over 610, frame visible with height 200 gives a grid of
''' 540 - 235 = 305; with the frame hidden it gives 540 - 40 = 500.
''' </summary>
Private Sub ReFormat()
    On Error GoTo ErrHandler
    If Me.WindowState = FormWindowState.Minimized Then
        Exit Sub
    End If
    Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
    Me.Left = 0
    Me.Height = frmMain.Height - 10 - Me.Top
    Me.Width = frmMain.Width - 10
    If Me.Width > 610 Then
        dgdPort.Height = CType((Me.Height - 60) - IIf(fraUpdate.Visible = True, fraUpdate.Height + 35, 40), Integer)
    Else
        dgdPort.Height = CType((Me.Height - 110) - IIf(fraUpdate.Visible = True, fraUpdate.Height + 5, 40), Integer)

    End If
    ' The edit frame starts right under the grid, so the grid height decides where the frame
    ' appears.
    fraUpdate.Top = dgdPort.Height + dgdPort.Top
    txtPort.Width = Me.Width - 300

    ' OK and Cancel are right-aligned inside the frame with 10-pixel gaps.
    cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10
    cmdOK.Left = cmdCancel.Left - cmdOK.Width - 10
    ' cmdFind is positioned from the Width - 300 value. The text box then widens to Width - 297,
    ' which leaves a 7-pixel gap.
    cmdFind.Left = txtPort.Left + txtPort.Width + 10
    txtPort.Width = Me.Width - 297

    Exit Sub
ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
End Sub

Private Sub dgdPort_CellContentClick(ByVal sender As System.Object, _
ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    On Error GoTo ErrHandler
    If dgdPort.RowCount = 0 Then Exit Sub
    Dim i As Integer
    Dim j As Integer
    i = dgdPort.CurrentRow.Index
    'Kiểm tra xem, nếu click vào dòng "đã duyệt" thì mới thực hiện việc duyệt
    j = e.ColumnIndex
    Dim k As Integer = e.RowIndex
    If j < 0 Then Exit Sub
    ' Acts only when the clicked cell is in the "Approve" column and lies on the grid's current
    ' row.
    If dgdPort.Columns(j).Name = "Approve" And dgdPort.CurrentCellAddress.Y = i Then
        Call ApprovePort()
    End If
    Exit Sub
ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
End Sub


Private Sub dgdPort_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
    On Error GoTo ErrHandler
    ' Clicking a header can re-sort the rows, so the numbering is rebuilt.
    Call InsertAutoNumberToGrid(dgdPort)
    Exit Sub
ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
End Sub
Private Sub dgdPort_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    Dim i As Integer
    Dim blnApprove As Boolean
    Dim blnContinue As Boolean
    Dim iCount As Integer = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
    ' Behaves like smnuDelete_Click. The reload runs on every Delete key press, even when no rows
    ' are selected.
    If e.KeyCode = Keys.Delete Then
        If iCount > 0 Then
            Dim j As Integer
            Dim sb As New System.Text.StringBuilder()
            For j = 0 To iCount - 1
                DeleteRow(dgdPort.SelectedRows.Item(j).Index)
            Next j
        End If
        QueryPort(mFilter, 1, 0)
    End If

End Sub
Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
    ' Text that exactly matches no item snaps back to the first item, and that item's Value is
    ' shown.
    If cboFind.FindStringExact(cboFind.Text) = -1 Then
        cboFind.SelectedIndex = 0
        cboFind.Text = CType(cboFind.SelectedItem, PDSAListItemString).Value
    End If
End Sub
''' <summary>
''' Grid column names (gp20, polname1, remarks1 and so on) differ from the SQL field names, so they
''' must match the grid's own columns. A null cell gives empty text, and a blank date makes CDate
''' raise, which leaves the remaining fields unchanged.
''' </summary>
Private Sub RefreshData(ByVal index As Integer)
On Error GoTo ErrHandler
    ' FindIDValue maps the stored service id back to the combo's display text.
    cboService.Text = FindIDValue(cboService, dgdPort("serviceid1", index).Value.ToString)
    DTPIndate.Value = CDate(dgdPort("Indate", index).Value.ToString).Date
    DTPOutDate.Value = CDate(dgdPort("outdate", index).Value.ToString).Date
    txtPOL.Text = dgdPort("polname1", index).Value.ToString
    txtPOD.Text = dgdPort("podname1", index).Value.ToString
    cbounit.Text = dgdPort("currency", index).Value.ToString
    txtShippinglines.Text = dgdPort("shippingline1", index).Value.ToString
    txt20gp.Text = dgdPort("gp20", index).Value.ToString
    txt40gp.Text = dgdPort("gp40", index).Value.ToString
    txt40hc.Text = dgdPort("hc40", index).Value.ToString
    txt45hc.Text = dgdPort("hc45", index).Value.ToString
    txt20rf.Text = dgdPort("rf20", index).Value.ToString
    txt40rf.Text = dgdPort("rf40", index).Value.ToString
    txt40rh.Text = dgdPort("rh40", index).Value.ToString
    txt20ot.Text = dgdPort("ot20", index).Value.ToString
    Txt40ot.Text = dgdPort("ot40", index).Value.ToString
    txt20fr.Text = dgdPort("fr20", index).Value.ToString
    txt40fr.Text = dgdPort("fr40", index).Value.ToString
    txtcbm.Text = dgdPort("cbm", index).Value.ToString
    cboAgency.Text = dgdPort("agency", index).Value.ToString
    txta45.Text = dgdPort("a45", index).Value.ToString
    txtMin.Text = dgdPort("min", index).Value.ToString
    txtd45.Text = dgdPort("d45", index).Value.ToString
    txtd100.Text = dgdPort("d100", index).Value.ToString
    txtd250.Text = dgdPort("d250", index).Value.ToString
    txtd300.Text = dgdPort("d300", index).Value.ToString
    txtd500.Text = dgdPort("d500", index).Value.ToString
    txtd1000.Text = dgdPort("d1000", index).Value.ToString
    txtremarks.Text = dgdPort("remarks1", index).Value.ToString
    Exit Sub
ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
End Sub

Private Sub frmListPort_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

End Sub

''' <summary>
''' After frmFilter closes, a strQuery of "Cancel" leaves mFilter alone. Any other text becomes the
''' new mFilter and is reapplied, with leading spaces to separate it from the closing parenthesis.
''' </summary>
Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
    Try
        gNameForm = Me.Name
        ShowForm(frmFilter, 1, Me)
        If frmFilter.strQuery <> "Cancel" Then
            mFilter = frmFilter.strQuery
            Call QueryPort("  " & mFilter, 1, 0)
        End If
    Catch ex As Exception
        MsgBox(msgErr(Me, ex.Message, ""))
    End Try
End Sub
Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
    Try
        If dgdPort.RowCount > 0 Then
            ' The menu is disabled during the export and re-enabled on both the success path and
            ' the error path.
            Call SetMenu(False)
            Call ExportExecel(dgdPort, Me)
            Call SetMenu(True)
        End If
    Catch ex As Exception
        MsgBox(msgErr(Me, ex.Message, ""))
        Call SetMenu(True)
    End Try
End Sub
''' <summary>
''' Copies the current row's Port_ID and Port_Code into the globals before SearchCombo runs, then
''' closes the form.
''' </summary>
Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Dim i As Integer
    If dgdPort.SelectedRows.Count > 0 Then
        i = dgdPort.CurrentRow.Index
        gSearchID = dgdPort("Port_ID", i).Value.ToString
        gSearchCode = dgdPort("Port_Code", i).Value.ToString
        SearchCombo()
        Me.Close()
    End If
End Sub
Private Sub txtPort_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPort.KeyDown
    Try
        If e.KeyCode = Keys.Enter Then
            ' Enter in the search box does the same as clicking Find.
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

Private Sub SelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectToolStripMenuItem.Click
    Dim i As Integer
    If dgdPort.SelectedRows.Count > 0 Then
        i = dgdPort.CurrentRow.Index
        Call SearchCombo()
        Me.Close()
    End If
End Sub

''' <summary>
''' This overload fills the given combo with active ports sorted by name, showing "Port-Code" and
''' using Port_Code as the value.
''' </summary>
Public Sub QueryPort(ByRef combo As Object)
    On Error GoTo ErrHandler
    Dim Value, Display, strSQL As String
    Value = "Port_Code"
    Display = "Port"
    strSQL = "Select Port_Code,Port + '-' + Port_Code as Port From Port where Continued=1 Order By Port "
    Call loadDataToObject(combo, strSQL, Value, Display)
    Exit Sub
ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
End Sub
Public Sub QueryShippingline()
    On Error GoTo ErrHandler
    Dim Value, Display, strSQL As String
    Value = "shippinglineid"
    Display = "shippingline"
    strSQL = "Select shippinglineid, shippingline From shippingline  Order By shippingline"
    ' Fills cbounit, the combo that QueryCombo loads with currencies, with shipping lines instead.
    Call loadDataToObject(cbounit, strSQL, Value, Display)
    Exit Sub
ErrHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
End Sub
''' <summary>
''' Shows the POL, POD and shipping line of the chosen service. Only active services match; when
''' none match, the three boxes keep their earlier text.
''' </summary>
Private Sub cboService_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboService.SelectedIndexChanged
    Dim strSQL As String
    Dim rds As DataSet
    Dim mService As String
    Try
        mService = FindValueID(cboService, cboService.Text)
        strSQL = "Select * from service  where serviceid='" & Replace(mService, "'", "''") & "' and continued=1 "
        rds = New DataSet
        rds = ReadDataSet(strSQL)
        If rds.Tables(0).Rows.Count > 0 Then
            txtPOL.Text = rds.Tables(0).Rows(0)("pol_code").ToString
            txtPOD.Text = rds.Tables(0).Rows(0)("pod_code").ToString
            txtShippinglines.Text = rds.Tables(0).Rows(0)("shippingline").ToString
        End If
        Exit Sub

    Catch ex As Exception
        MsgBox(ex.Message)
    End Try
End Sub
''' <summary>
''' Each rate box's Leave handler turns blank text into "0" so the field reaches cmdOK as a number.
''' </summary>
Private Sub txt20gp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt20gp.Leave
    If txt20gp.Text.Trim = "" Then
        txt20gp.Text = "0"
    End If
End Sub
Private Sub txt20gp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt20gp.TextChanged

End Sub
''' <summary>
''' Accepts only one or more digits: "125" passes, while "12.5", "-3" and "" fail.
''' </summary>
Public Shared Function CheckNumber(ByVal number As String) As Boolean
    Return System.Text.RegularExpressions.Regex.IsMatch(number, "^\d+$")
End Function
Private Sub txt40gp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt40gp.Leave
    If txt40gp.Text.Trim = "" Then
        txt40gp.Text = "0"
    End If
End Sub
Private Sub txt40gp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt40gp.TextChanged

End Sub
Private Sub txt40hc_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt40hc.Leave
    If txt40hc.Text.Trim = "" Then
        txt40hc.Text = "0"
    End If
End Sub
Private Sub txt40hc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt40hc.TextChanged

End Sub
Private Sub txt45hc_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt45hc.Leave
    If txt45hc.Text.Trim = "" Then
        txt45hc.Text = "0"
    End If
End Sub
Private Sub txt45hc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt45hc.TextChanged

End Sub
Private Sub txt20rf_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt20rf.Leave
    If txt20rf.Text.Trim = "" Then
        txt20rf.Text = "0"
    End If
End Sub
Private Sub txt20rf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt20rf.TextChanged

End Sub
Private Sub txt40rf_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt40rf.Leave
    If txt40rf.Text.Trim = "" Then
        txt40rf.Text = "0"
    End If

End Sub
Private Sub txt40rf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt40rf.TextChanged

End Sub
Private Sub txt40rh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt40rh.Leave
    If txt40rh.Text.Trim = "" Then
        txt40rh.Text = "0"
    End If
End Sub
Private Sub txt40rh_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt40rh.TextChanged

End Sub
Private Sub txt20ot_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt20ot.Leave
    If txt20ot.Text.Trim = "" Then
        txt20ot.Text = "0"
    End If
End Sub
Private Sub txt20ot_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt20ot.TextChanged

End Sub
Private Sub Txt40ot_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt40ot.Leave
    If Txt40ot.Text.Trim = "" Then
        Txt40ot.Text = "0"
    End If
End Sub

Private Sub Txt40ot_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt40ot.TextChanged

End Sub
Private Sub txt20fr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt20fr.Leave
    If txt20fr.Text.Trim = "" Then
        txt20fr.Text = "0"
    End If
End Sub
Private Sub txt20fr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt20fr.TextChanged

End Sub
Private Sub txt40fr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt40fr.Leave
    If txt40fr.Text.Trim = "" Then
        txt40fr.Text = "0"
    End If
End Sub
Private Sub txt40fr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt40fr.TextChanged

End Sub
Private Sub txtcbm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcbm.Leave
    If txtcbm.Text.Trim = "" Then
        txtcbm.Text = "0"
    End If
End Sub
Private Sub txtcbm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcbm.TextChanged

End Sub
''' <summary>
''' Works like ApprovePort but reads "Editable1" and leaves without reloading when refused; the
''' calling click handler reloads afterwards. Errors are shown through DisplayMessage.
''' </summary>
Public Sub ApproveRate()
    Dim blnApprove As Boolean
    Dim i As Integer
    Dim strSQL As String
    On Error GoTo ErrHandler
    With dgdPort
        i = .CurrentRow.Index
        Dim rsList As New ADODB.Recordset
        If Not .Item("Editable1", i).Value Or Not UserRightForm.UserRight("mnupricing", "Approve") Then
            Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        strSQL = "Select * from RateDetail where RateDetailID = '" & Replace(.Item("RateDEtailID", i).Value.ToString, "'", "''") & "'"
        rsList.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
        blnApprove = Not rsList("Approve").Value
        rsList.Update("Approve", blnApprove)
        rsList.Close()
    End With
    Exit Sub
ErrHandler:
    Call DisplayMessage(True, Err.Description, "", 48)
End Sub
Private Sub dgdPort_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdPort.CellContentClick
    On Error GoTo ErrHandler
    If dgdPort.RowCount = 0 Then Exit Sub
    Dim i, j As Integer
    Dim k As Integer ' bien luu index cua row de phuc vu phuc vu cap nhat lai du lieu
    i = dgdPort.CurrentRow.Index
    'Kiểm tra xem, nếu click vào dòng "đã duyệt" thì mới thực hiện việc duyệt
    j = e.ColumnIndex
    k = e.RowIndex
    If j < 0 Then Exit Sub
    ' Toggles approval only for a click in the "Approve1" column on the current row. The reload
    ' passes location 0, so no row is reselected.
    If dgdPort.Columns(j).Name = "Approve1" And dgdPort.CurrentCellAddress.Y = i Then
        Call ApproveRate()
        Call QueryPort(mFilter, 1, 0)
    End If
    Exit Sub
ErrHandler:
    Call DisplayMessage(True, Err.Description, "", 48)
End Sub
Private Sub txtMin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMin.TextChanged

End Sub
Private Sub txta45_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txta45.TextChanged

End Sub
End Class

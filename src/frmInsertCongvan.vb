' Maintains the visa_congvan records in a Windows form: a grid lists the rows, and an edit panel
' (fraUpdate) adds or changes one row at a time. Load fills the combo and the grid through
' QueryBookingAgent, which runs the SELECT built by MakeQueryCustomer, and then opens the form in
' Add mode. The text field mStatus ("Normal", "Add" or "Edit") decides which menu actions may run.
' Insert and Edit switch it and disable the menu, while cmdOK_Click and cmdCancel_Click set it
' back to "Normal". mCongvanID carries the id of the row being edited from
' EditToolStripMenuItem_Click to RefreshData and cmdOK_Click, and mFilter keeps the last search
' criteria so that reloads after a delete or an approval show the same rows.
Imports System.Drawing
Imports System.Text
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Compatibility.VB6
Public Class frmInsertCongvan
    Dim QuyenHan As String
    Dim strUser As String
    Dim index As Integer = 0
    Dim rsCustomerList As New ADODB.Recordset
    ''' <summary>
    ''' Form mode, one of "Normal", "Add" or "Edit". The menu handlers and the OK/Cancel buttons set
    ''' it, and it is checked before any save, edit or insert starts.
    ''' </summary>
    Dim mStatus As String
    ''' <summary>
    ''' Last criteria returned by the filter form. It is appended to the WHERE clause on later
    ''' reloads, so deletes and approvals redisplay the same subset of rows.
    ''' </summary>
    Dim mFilter As String
    Dim mCommondityStatus As String
    Dim mPICStatus As String
    Dim mSaleStatus As String
    Dim mCusRptStatus As String
    ''' <summary>
    ''' Public flag set to False on load and to True after each successful save.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' congvanid of the row shown in the edit panel. Edit copies it from the current grid row, and
    ''' cmdOK_Click uses it to find the row to overwrite. Load and Insert give it the same reset
    ''' value.
    ''' </summary>
    Public mCongvanID As String
    ''' <summary>
    ''' Holds the table most recently loaded into the grid by QueryBookingAgent.
    ''' </summary>
    Public oTable As DataTable
    Public ds As New DataSet
    Dim oTableMarket As New DataTable
    Dim otableCusID As DataTable
    Dim oTablePIC As New DataTable
    Dim oTableCommondity As New DataTable
    Dim oTableSaleDetail As New DataTable
    Dim oTableCusReport As New DataTable
    Dim mCustomerCommondity As String
    Dim mCustomerPIC As String
    Dim mSaleID As String
    Dim mCusReportID As String
    Dim mCusBuyerID As String
    Dim mCusBuyerStatus As String
    Dim Mdown As Boolean = False
    Dim X As Integer
    Dim Y As Integer
    Dim Total As Double
#Region "Booking - Group"
    ''' <summary>
    ''' Saves the edit panel. It requires a number, asks for confirmation when adding a number that
    ''' already exists, writes every field through an updatable ADO recordset, then reloads the grid
    ''' on that number and returns the form to Normal.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim rsDNYC As New ADODB.Recordset
        Try
            Dim mSQL As String
            ' An empty number stops the save and puts focus back on the field, so nothing is
            ' written.
            If txtsocv.Text = "" Then
                DisplayMessage(2, "Số công văn ?")
                txtsocv.Focus()
                Exit Sub
            End If
            Dim ds As New DataSet
            If txtsocv.Text <> "" Then
                ' The duplicate check runs only when adding, because in Edit mode the row being
                ' edited would match its own number.
                If mStatus = "Edit" Then
                Else
                    ' Single quotes are doubled so the typed number fits inside the SQL string
                    ' literal. Any existing row with the same number counts as a duplicate.
                    mSQL = "select * from visa_congvan where socongvan='" & Replace(txtsocv.Text, "'", "''") & "' "
                    ds = ReadDataSet(mSQL)
                    If ds.Tables(0).Rows.Count > 0 Then
                        Dim mString As String = "Số Công văn đã có trong hệ thống.!, Bạn có muốn thêm tiếp không.? "
                        Dim mResult As MsgBoxResult = ConfirmMessage(2, mString)
                        ' OK lets the save go on despite the duplicate. Any other answer leaves
                        ' without writing.
                        If mResult = MsgBoxResult.Ok Then

                        Else
                            Exit Sub
                        End If

                    End If
                End If

            End If


            ' The write happens only in Add or Edit mode. In Normal mode the handler stops after
            ' validation.
            If mStatus = "Add" Or mStatus = "Edit" Then
                Dim mSQL2 As String

                mSQL2 = "SELECT * "
                mSQL2 = mSQL2 & "FROM visa_congvan "
                ' Fetches the row that matches mCongvanID. The second condition rules out the
                ' reset value assigned on load and by Insert.
                mSQL2 = mSQL2 & "WHERE congvanid = '" & mCongvanID & "' AND congvanid <> '{00000000-0000-0000-0000-000000000000}' "
                rsDNYC.Open(mSQL2, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                With rsDNYC
                    ' EOF means no row matched, so a new row with a fresh id is appended.
                    ' Otherwise the fetched row is overwritten in place. In Add mode mCongvanID
                    ' holds the excluded reset value, so this branch is taken.
                    If .EOF Then
                        .AddNew()
                        .Fields("congvanid").Value = uniqueidentifier.NewId
                    End If
                    ' Each column takes the control's Text, the date picker included, so the
                    ' stored date is the text the picker shows.
                    .Fields("socongvan").Value = txtsocv.Text
                    .Fields("ngaycongvan").Value = txtngaycv.Text
                    .Fields("loaicongvan").Value = cboloaicv.Text
                    .Fields("donViGuiKhach").Value = cbodonviguikhach.Text 'don vi gửi khách
                    .Fields("giaTriThiThuc").Value = cboGiatrithithuc.Text
                    .Fields("noiNhanThiThuc").Value = cboNoinhanthithuc.Text
                    .Fields("ghichu").Value = txtghichucv.Text
                    .Fields("trangthai").Value = txttrangthai.Text
                    ' Update writes the new or changed row before the recordset is closed below.
                    .Update()
                    If mStatus = "Add" Then
                        DisplayMessage(2, "Công văn đã được thêm mới !")
                    Else
                        DisplayMessage(2, "Công văn đã được điều chỉnh !")
                    End If

                End With
                rsDNYC.Close()
                cmdCancel.Enabled = True
                cmdOK.Enabled = False
                ' Reloads the grid filtered to the saved number, using the same quote doubling, so
                ' the row just written is what the user sees.
                QueryBookingAgent(" AND socongvan='" & Replace(txtsocv.Text, "'", "''") & "'", 1, index)
                fraUpdate.Visible = False
                ' ReFormat runs after the panel is hidden so the grid grows back into the freed
                ' space.
                ReFormat()
                SetMenu(True)
                mStatus = "Normal"
                reText(mStatus)
                blnUpdated = True

            End If
        Catch ex As Exception
            ' On failure the recordset is closed, but the mode and the open panel stay as they
            ' were, so the user can correct the fields and retry.
            DisplayMessage(2, Err.Description)
            CloseRecordset(rsDNYC)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the grid's SELECT over visa_congvan. With chkall checked only rows with Continued = 1
    ''' are listed; otherwise "1 = 1" keeps the WHERE clause valid. Criteria are appended directly
    ''' after that condition, so they must begin with a connector. For example, " AND
    ''' socongvan='A1'" with chkall unchecked gives "... WHERE  1 = 1  AND socongvan='A1' order by
    ''' socongvan".
    ''' </summary>
    Private Function MakeQueryCustomer(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo PROC_ERR
        Dim sSQL As String
        sSQL = " Select congvanid,socongvan,ngaycongvan,loaicongvan,donViGuiKhach,giaTriThiThuc,noiNhanThiThuc,ghichu,approve,dateupdate,userupdate,TRANGTHAI from visa_congvan "
        sSQL = sSQL & " WHERE  "
        If chkall.Checked Then
            sSQL = sSQL & " Continued = 1  "
        Else
            sSQL = sSQL & " 1 = 1 "
        End If

        ' Nothing or empty criteria leave only the base condition.
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            sSQL = sSQL & argCriteria
        End If
        sSQL = sSQL & " order by socongvan "
PROC_EXIT:
        MakeQueryCustomer = sSQL
        Exit Function
PROC_ERR:
        ' On error the message is shown, and the function ends without assigning a result, so it
        ' returns Nothing.
        MsgBox(msgErr(Me, Err.Description))
    End Function

    ''' <summary>
    ''' Returns SALECODE from the first SALE row whose USR equals the given user name, or "" when
    ''' none matches. Doubling the quotes lets names that contain apostrophes match.
    ''' </summary>
    Public Function GETSALECODE(ByVal USERNAME As String) As String
        Dim rsSale As New ADODB.Recordset
        Dim strSQL As String
        strSQL = "SELECT SALECODE FROM SALE WHERE USR='" & Replace(USERNAME, "'", "''") & "'"
        rsSale.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rsSale.EOF Then
            GETSALECODE = rsSale.Fields("SALECODE").Value.ToString
        Else
            GETSALECODE = ""
        End If
        rsSale.Close()
    End Function

    ''' <summary>
    ''' Fills the grid. It runs MakeQueryCustomer's SQL through a SqlDataAdapter on strconnDG, binds
    ''' the resulting table (also kept in oTable) to the grid, re-enables the grid if Insert
    ''' disabled it, and numbers the rows through InsertAutoNumberToGrid.
    ''' </summary>
    Private Sub QueryBookingAgent(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo PROC_ERR
        Dim aAdapt As SqlClient.SqlDataAdapter
        Dim aCMD As SqlClient.SqlCommand
        Dim aCnn As New SqlClient.SqlConnection(strconnDG)
        Dim ds As New DataSet
        Dim mSQL As String

        ' Nothing selects the default query; any other value, even an empty one, is passed through
        ' with index.
        If IsNothing(argCriteria) Then
            mSQL = MakeQueryCustomer()
        Else
            mSQL = MakeQueryCustomer(argCriteria, index)
        End If
        aCnn.Open()

        aCMD = New SqlClient.SqlCommand(mSQL, aCnn)
        aAdapt = New SqlClient.SqlDataAdapter(aCMD)
        ' The wait cursor covers only the fill and the binding, and is set back before the rows
        ' are numbered.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        aAdapt.Fill(ds, "CustomerList")
        oTable = ds.Tables(0)
        dgdContianerOutboundNotify.DataSource = ds.Tables("CustomerList")
        If dgdContianerOutboundNotify.Enabled = False Then dgdContianerOutboundNotify.Enabled = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        InsertAutoNumberToGrid(dgdContianerOutboundNotify)
        aCnn.Close()
        Exit Sub
' Reached when the query or the binding fails, for example when criteria produce invalid SQL. The
' connection is closed here as well.
PROC_ERR:
        DisplayMessage(2, Err.Description & ", bạn nên dùng menu View để hiển thị hết toàn bộ thông tin trong Bảng dữ liệu, ")
        aCnn.Close()
    End Sub

    ''' <summary>
    ''' Loads the lookup and grid data, sets up the grid style, starts in Normal mode with the reset
    ''' id, applies the saved profile, sizes the layout, and finally calls the Insert handler so the
    ''' form opens in Add mode when the user has the Add right.
    ''' </summary>
    Private Sub frmBookingAgent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Step 1: Load data
            QueryCombo()
            QueryVoy()
            QueryBookingAgent()

            ' Step 2: Set up grid structure
            SetDefaultGrid(dgdContianerOutboundNotify, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            mStatus = "Normal"
            blnUpdated = False
            ' The same reset value is assigned by Insert, and cmdOK_Click's lookup excludes it.
            mCongvanID = "{00000000-0000-0000-0000-000000000000}"

            Me.Cursor = Cursors.WaitCursor
            fraUpdate.Visible = False

            If gOptCurProfile <> "CALTEZA_IOB" Then
                objProfile.Profile(gOptCurProfile, Me.Name, "Get")
            End If

            Me.Cursor = Cursors.Default

            ' Records the main window's size in the shared screenbkH/screenbkV before the layout
            ' pass.
            screenbkH = frmMain.Height
            screenbkV = frmMain.Width
            Call ReFormat()
            Me.BackColor = gMaunen

            Dim ds As New DataSet
            Dim strSQL As String
            strSQL = "select optionvalue from [Option] where optioncode='EmailServer' "
            ds = ReadDataSet(strSQL)
            If ds.Tables(0).Rows.Count > 0 Then
            End If
            ' This works only because mStatus was set to Normal above; the Insert handler refuses
            ' in any other mode.
            InsertToolStripMenuItem_Click(sender, e)
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    ''' <summary>
    ''' Shows the mode in the caption. Any other status leaves the caption unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "1. Công văn"
        ElseIf mStatus = "Edit" Then
            Me.Text = "1. Công văn  -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "1. Công văn -> Add."
        End If
    End Sub
    ''' <summary>
    ''' Sizes the grid to fill the form above the edit panel and places the panel just below the
    ''' grid. For example, width 800, height 600, cmdCancel height 25 and a visible panel 150 high
    ''' give a grid height of 600-25-30-185 = 360; with the panel hidden the height is 600-25-30-40
    ''' = 505. Forms 610 wide or less use a fixed 120 margin instead of the button height.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo PROC_ERR
        ' Skipped while minimized, so the controls keep the sizes from the last non-minimized
        ' layout.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        dgdContianerOutboundNotify.Width = Me.Width - 30
        If Me.Width > 610 Then
            dgdContianerOutboundNotify.Height = Me.Height - cmdCancel.Height - 30 - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40)
        Else
            dgdContianerOutboundNotify.Height = Me.Height - 120 - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40)
        End If
        fraUpdate.Width = Me.Width - 30
        fraUpdate.Top = dgdContianerOutboundNotify.Height + dgdContianerOutboundNotify.Top
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Enables or disables the whole menu strip. Add and Edit turn it off while the panel is open,
    ''' and save or cancel turn it back on, so no other menu action starts mid-edit.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo PROC_ERR
        MenuStrip.Enabled = argVisible
        Exit Sub
PROC_ERR:
        DisplayMessage(2, Err.Description)
    End Sub
    ''' <summary>
    ''' Abandons the edit. It hides the panel, re-enables the menu and the grid, returns to Normal
    ''' and disables OK. Nothing is written, and the panel keeps its contents until the next Insert
    ''' or Edit refills them.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try

            fraUpdate.Visible = False
            Call ReFormat()
            Call SetMenu(True)
            mStatus = "Normal"
            reText(mStatus)

            dgdContianerOutboundNotify.Enabled = True
            cmdOK.Enabled = False
            cmdCancel.Enabled = True
        Catch ex As Exception
            DisplayMessage(2, Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the visa_congvan row shown at grid row index after three checks: no
    ''' visa_chitietcongvan row with continued=1 may reference it, the row must not be approved, and
    ''' the user needs the Delete right. After the user confirms, only OK runs the DELETE. The grid
    ''' is not reloaded here, so callers refresh it afterwards.
    ''' </summary>
    Sub DeleteRow(ByVal index As Integer)
        On Error GoTo PROC_ERR
        Dim rs As New ADODB.Recordset
        Dim cmd As New ADODB.Command
        Dim ds As New DataSet

        Dim strSQL As String
        ' Detail rows must be removed first, and only details with continued=1 block the delete.
        strSQL = "select * from visa_chitietcongvan where congvanid='" & dgdContianerOutboundNotify("congvanid", index).Value.ToString & "' and continued=1 "
        ds = ReadDataSet(strSQL)
        If ds.Tables(0).Rows.Count > 0 Then
            DisplayMessage(2, "Bạn cần phải xóa chi tiết khách hàng trước.!")
            Exit Sub
        End If

        ' An approved row cannot be deleted until ApproveIB clears the flag.
        If Not IsNothing(dgdContianerOutboundNotify("Approve", index)) Then
            If dgdContianerOutboundNotify("Approve", index).Value = True Then
                DisplayMessage(2, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
                Exit Sub
            End If
        End If

        If Not UserRight("frmInsertCongvan", "Delete") Then
            DisplayMessage(2, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
            Exit Sub
        End If

        Dim mString As String = "Xóa số công văn: " & dgdContianerOutboundNotify("socongvan", index).Value.ToString
        Dim mReturn As Integer = ConfirmMessage(2, mString)

        ' The confirmation result is compared with vbOK; any other answer leaves the row in place.
        If mReturn = vbOK Then
            cmd.let_ActiveConnection(strconn)

            cmd.CommandText = "delete from visa_congvan where congvanid= '" _
            & dgdContianerOutboundNotify("congvanid", index).Value.ToString & "' "
            cmd.Execute()
        End If

        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
#End Region
#Region "Toolstrip Menu"
    ''' <summary>
    ''' Runs DeleteRow for every selected grid row, each with its own checks and confirmation, then
    ''' reloads the grid with mFilter. Exceptions are swallowed without a message.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteToolStripMenuItem.Click
        Try
            Dim i As Integer
            Dim settings As Object
            Dim pos As Integer
            Dim j As Integer
            Dim slog As StringBuilder
            If dgdContianerOutboundNotify.Rows.Count = 0 Then Exit Sub
            ' Number of selected rows. SelectedRows is indexed from 0 to this count minus 1. The
            ' indices stay valid through the loop because DeleteRow changes only the database and
            ' the grid is reloaded only after the loop.
            i = Me.dgdContianerOutboundNotify.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If i > 0 Then
                Dim oDatagridviewRow As DataGridViewRow
                slog = New StringBuilder
                For pos = 0 To i - 1
                    DeleteRow(Me.dgdContianerOutboundNotify.SelectedRows.Item(pos).Index)
                Next
            End If
            QueryBookingAgent(mFilter)

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens the current row for editing only when the form is in Normal mode, the row is not
    ''' approved, and the user has the Edit right. It stores the row's congvanid, shows the panel,
    ''' disables the menu and fills the fields through RefreshData.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditToolStripMenuItem.Click
        Try
            Dim I As Integer
            Dim mblnApprove As Boolean
            If dgdContianerOutboundNotify.Rows.Count > 0 Then
                I = dgdContianerOutboundNotify.CurrentRow.Index
            Else
                Exit Sub
            End If

            If I >= 0 Then
                mblnApprove = dgdContianerOutboundNotify("Approve", I).Value
                If mStatus = "Normal" And Not mblnApprove And UserRight("frmInsertCongvan", "Edit") Then
                    If dgdContianerOutboundNotify.RowCount > 0 Then I = dgdContianerOutboundNotify.CurrentRow.Index
                    mCongvanID = dgdContianerOutboundNotify("congvanid", I).Value.ToString.Trim
                    cmdOK.Enabled = True
                    mStatus = "Edit"
                    fraUpdate.Visible = True
                    dgdContianerOutboundNotify.Enabled = True

                    ReFormat()
                    Call SetMenu(False)
                    reText(mStatus)
                    RefreshData(I)
                Else
                    ' Shown when any of the three conditions fails.
                    DisplayMessage(2, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."))
                End If
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    ''' <summary>
    ''' Reads the row for mCongvanID, but only if its continued=1, and copies its columns into the
    ''' panel controls. With no matching row the controls keep their previous contents. index is
    ''' only checked for being negative.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        Try
            If index < 0 Then Exit Sub
            Dim ds As New DataSet
            Dim strSQL As String

            strSQL = "select * from visa_congvan where congvanid='" & mCongvanID & "' and continued=1 "
            ds = ReadDataSet(strSQL)
            If ds.Tables(0).Rows.Count > 0 Then
                ' A failure while copying stops the remaining assignments without a message.
                Try
                    txtsocv.Text = ds.Tables(0).Rows(0).Item("socongvan").ToString
                    Try
                        ' An empty or unparseable date leaves the picker at its previous value,
                        ' and the inner Try keeps that from skipping the fields that follow.
                        txtngaycv.Value = CDate(ds.Tables(0).Rows(0).Item("ngaycongvan").ToString)
                    Catch ex As Exception

                    End Try


                    cboloaicv.Text = ds.Tables(0).Rows(0).Item("loaicongvan").ToString
                    cbodonviguikhach.Text = ds.Tables(0).Rows(0).Item("donViGuiKhach").ToString
                    cboGiatrithithuc.Text = ds.Tables(0).Rows(0).Item("giaTriThiThuc").ToString
                    cboNoinhanthithuc.Text = ds.Tables(0).Rows(0).Item("noiNhanThiThuc").ToString

                    txtghichucv.Text = ds.Tables(0).Rows(0).Item("ghichu").ToString
                    txttrangthai.Text = ds.Tables(0).Rows(0).Item("trangthai").ToString
                Catch ex As Exception
                End Try

            Else
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    ''' <summary>
    ''' Reloads cboNoinhanthithuc from visa_coquanphathanhthithuc through loadDataToObject. It
    ''' passes a SELECT, held in the variable named DisplayMember, whose ten column joins ma and the
    ''' name with '-' and is sorted by ten.
    ''' </summary>
    Public Sub QueryCombo()
        cboNoinhanthithuc.Items.Clear()
        Dim table As String = "visa_coquanphathanhthithuc"
        Dim ValueMember As String = "ten"
        Dim DisplayMember As String = "Select visa_coquanphathanhthithuc,ma + '-' + tencoquanphathanhthithuc as ten from visa_coquanphathanhthithuc Order by ten "
        loadDataToObject(cboNoinhanthithuc, DisplayMember, table, ValueMember)
    End Sub
    ''' <summary>
    ''' Enters Add mode when the form is in Normal mode and the user has the Add right. It enables
    ''' OK and Cancel, shows the panel, disables the grid and the menu, resets mCongvanID and blanks
    ''' the fields through empty().
    ''' </summary>
    Private Sub InsertToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InsertToolStripMenuItem.Click
        Try
            If mStatus = "Normal" And UserRight("frmInsertCongvan", "Add") Then
                cmdOK.Enabled = True
                cmdCancel.Enabled = True
                fraUpdate.Visible = True
                ' The grid stays disabled during Add. QueryBookingAgent re-enables it after a
                ' save, and Cancel re-enables it directly.
                dgdContianerOutboundNotify.Enabled = False
                ReFormat()
                SetMenu(False)
                mCongvanID = "{00000000-0000-0000-0000-000000000000}"    'Here to add data
                mStatus = "Add"
                reText(mStatus)
                empty()
            Else
                DisplayMessage(2, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
            End If
        Catch ex As Exception
            DisplayMessage(2, Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Blanks every panel field and sets the date picker to today. Errors are ignored.
    ''' </summary>
    Sub empty()
        Try
            txtsocv.Text = ""
            cboNoinhanthithuc.Text = ""
            cboloaicv.Text = ""
            cboGiatrithithuc.Text = ""
            cbodonviguikhach.Text = ""
            txtghichucv.Text = ""
            txttrangthai.Text = ""
            txtngaycv.Value = Date.Today
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows frmFilter through ShowForm, then reads its strQuery. Unless that is "Cancel", the
    ''' query is kept in mFilter and the grid is reloaded with it, so later refreshes reuse the same
    ''' filter.
    ''' </summary>
    Private Sub smnuSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles smnuSearch.Click
        Try
            Try
                ' gNameForm receives this form's name before the filter form is shown.
                gNameForm = Me.Name
                ShowForm(frmFilter, 1, Me)
                If frmFilter.strQuery <> "Cancel" Then 'Cancel find BC No then should not change to different value.
                    mFilter = frmFilter.strQuery
                    QueryBookingAgent("  " & mFilter)
                End If
            Catch ex As Exception
                MsgBox(msgErr(Me, ex.Message))
            End Try
        Catch ex As Exception
        End Try
    End Sub
    Public Sub QueryVoy()
        On Error GoTo PROC_ERR

        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Private Sub txtgmd_vessel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region
    ''' <summary>
    ''' Exports the grid through ExportExecel. Nothing happens when the grid is empty.
    ''' </summary>
    Private Sub smnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuPrint.Click
        Try
            If dgdContianerOutboundNotify.RowCount = 0 Then Exit Sub
            ExportExecel(dgdContianerOutboundNotify, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub

    Private Sub cboCompany_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub

    Private Sub cboCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tbcCongTy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbcCongTy.Click
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Clicking content in the Approve column of the current row toggles its approval through
    ''' ApproveIB and reloads the grid with mFilter. Clicks on other columns, on header cells
    ''' (negative column) or on rows other than the current one do nothing.
    ''' </summary>
    Private Sub dgdContianerOutboundNotify_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdContianerOutboundNotify.CellContentClick
        Dim mCol As Integer
        Dim mRow As Integer
        Try
            If dgdContianerOutboundNotify.RowCount = 0 Then Exit Sub
            Dim mhis As Integer = dgdContianerOutboundNotify.CurrentRow.Index
            mCol = e.ColumnIndex
            mRow = e.RowIndex
            If mCol < 0 Then Exit Sub

            If UCase(dgdContianerOutboundNotify.Columns(mCol).Name) = "APPROVE" And dgdContianerOutboundNotify.CurrentCellAddress.Y = mRow Then
                Call ApproveIB()
                Call QueryBookingAgent(mFilter)
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Flips the Approve flag of the current row's visa_congvan record when the user has the
    ''' Approve right. It opens the row through an updatable recordset, negates Approve and writes
    ''' it back with Update. For example, False becomes True, which then blocks Edit and DeleteRow
    ''' for that row.
    ''' </summary>
    Public Sub ApproveIB()
        On Error GoTo PROC_ERR
        Dim rs As New ADODB.Recordset
        Dim mApprove As Boolean
        Dim I As Integer
        I = dgdContianerOutboundNotify.CurrentRow.Index

        If Not UserRight("frmInsertCongvan", "Approve") Then
            DisplayMessage(2, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
            Exit Sub
        End If

        Dim mSQL As String
        mSQL = "Select * from visa_congvan where congvanid = '" & dgdContianerOutboundNotify("congvanid", I).Value.ToString & "'"
        rs.Open(mSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        mApprove = Not rs.Fields("Approve").Value

        rs.Update("Approve", mApprove)
        rs.Close()
        Exit Sub
PROC_ERR:
        MsgBox(msgErr(Me, Err.Description))
        CloseRecordset(rs)
    End Sub
    ''' <summary>
    ''' Returns the number in customer_code of the customer row with the latest updatetime (the
    ''' first such row if several share it). Leading zeros are trimmed before the conversion, so
    ''' "000123" gives 123. "0000" trims to "", which fails to convert and gives 0, as do
    ''' non-numeric codes and an empty table. The Integer is returned as a String.
    ''' </summary>
    Public Function getCusID_byNumber() As String
        Dim ds As New DataSet
        Dim mSQL As String
        Dim mID As Integer
        mSQL = "select customer_code from customer where updatetime in ( select max(updatetime) from customer )  "
        ds = ReadDataSet(mSQL)
        If ds.Tables(0).Rows.Count > 0 Then
            Dim strcurrentID As String
            strcurrentID = ds.Tables(0).Rows(0).Item("customer_code").ToString
            strcurrentID = strcurrentID.TrimStart("0"c)
            Try
                mID = CInt(strcurrentID)
            Catch ex As Exception
                mID = 0
            End Try

        End If
        getCusID_byNumber = mID
    End Function
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Requires at least one selected row, stores the current row's congvanid in gPrintCongvanID
    ''' and shows frmExportCongvan. The current row, not the selection, decides which id is stored.
    ''' All errors are swallowed.
    ''' </summary>
    Private Sub PrintNhToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintNhToolStripMenuItem.Click
        Try
            Try
                Dim I As Integer
                Dim mblnApprove As Boolean
                Dim mrowcounts As Integer = Me.dgdContianerOutboundNotify.Rows.GetRowCount(DataGridViewElementStates.Selected)
                If mrowcounts = 0 Then
                    DisplayMessage(2, "Xin chọn 1 dòng dữ liệu để thao tác.")
                    Exit Sub
                End If

                If dgdContianerOutboundNotify.Rows.Count > 0 Then
                    I = dgdContianerOutboundNotify.CurrentRow.Index
                Else
                    Exit Sub
                End If

                If I >= 0 Then
                    If dgdContianerOutboundNotify.RowCount > 0 Then I = dgdContianerOutboundNotify.CurrentRow.Index
                    gPrintCongvanID = dgdContianerOutboundNotify("congvanid", I).Value.ToString.Trim

                    frmExportCongvan.Show()
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtgiophancong_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Double-clicking the grid follows the same path as the Edit menu item, including its mode,
    ''' approval and rights checks.
    ''' </summary>
    Private Sub dgdContianerOutboundNotify_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgdContianerOutboundNotify.DoubleClick
        Try
            EditToolStripMenuItem_Click(sender, e)
        Catch ex As Exception

        End Try
    End Sub
End Class

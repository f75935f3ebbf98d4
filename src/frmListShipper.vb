' Lists the rows of the Shipper table in a grid and lets the user add, edit, approve, soft-delete,
' filter, export and pick shippers. Reads go through QueryShipper, which runs the SQL built by
' MakeQueryShipper over SqlClient and binds the resulting table to dgdShipper. Writes go through
' ADODB recordsets opened on strConn. mStatus ("Normal", "Add" or "Edit") is the shared mode flag:
' the New and Change Detail menus set it and show fraUpdate, and cmdOK or cmdCancel return it to
' "Normal". mTaxInvoiceId tells cmdOK which row to write, and the edit boxes, find column and
' filter are restored from objUserSetting on load and saved again on close.
Option Strict Off
Option Explicit On

Imports ADODB
Imports System.Data.SqlClient
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmListShipper
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by ApproveShipper and DeleteRow. Each opens it, updates it and closes it, and their
    ''' error handlers close it so the next Open starts on a closed recordset.
    ''' </summary>
    Private rsShipperList As ADODB.Recordset = New ADODB.Recordset
    ''' <summary>
    ''' Mode flag read by MakeQueryShipper, QueryShipper, cmdOK_Click and the menu handlers. Only
    ''' "Normal", "Edit" and "Add" are ever assigned.
    ''' </summary>
    Private mStatus As String
    ''' <summary>
    ''' Last criteria text returned by the filter dialog. It is appended to the WHERE clause on
    ''' reloads and persisted when the form closes.
    ''' </summary>
    Private mFilter As String
    ''' <summary>
    ''' Set True after a successful save or soft delete. Only the load handler resets it to False.
    ''' </summary>
    Public blnUpdated As Boolean
    ''' <summary>
    ''' Shipper_Id of the row cmdOK_Click writes. New sets it to the fixed Id that cmdOK's query
    ''' excludes, so that query finds no row and an insert follows. Change Detail sets it to the
    ''' selected row's Id.
    ''' </summary>
    Public mTaxInvoiceId As String
    ''' <summary>
    ''' Points to the table most recently loaded by QueryShipper. Its row count decides whether the
    ''' code column tooltip is refreshed.
    ''' </summary>
    Public oTable As DataTable
    ''' <summary>
    ''' ATTN is aliased as PersonInCharge so the column name matches the grid column that
    ''' RefreshData reads.
    ''' </summary>
    Private Const strShipperSelect As String = "SELECT Shipper_Id, Shipper_Code, Shipper_1 , Shipper_2 , Shipper_3 , Shipper_4 , Shipper_5 , Shipper_6 , Tax, Email, Website, Remarks, ATTN as PersonInCharge, Approve, Continued, Editable, UserId, Updatetime "
    Private Const strShipperOrder1 As String = " ORDER BY Shipper_Code  Desc "
    ''' <summary>
    ''' Applied only while adding, so the grid lists the most recently updated rows first.
    ''' </summary>
    Private Const strShipperOrder2 As String = " ORDER BY UpdateTime Desc "
    ''' <summary>
    ''' QueryShipper fills a local DataSet of the same name, so this field is not filled by the code
    ''' here.
    ''' </summary>
    Public ds As DataSet = New DataSet
    ''' <summary>
    ''' Validates the edit boxes before a save. Only an empty TxtName fails, and it shows the
    ''' message and returns False.
    ''' </summary>
    Private Function CheckData() As Boolean
        On Error GoTo ErrHandler
        ' Because the result starts as True, an error trapped by the handler below still returns
        ' True.
        CheckData = True
        Dim sError As String = ""
        Dim strShipperId As String
        If mStatus = "Add" Then
            strShipperId = "{00000000-0000-0000-0000-000000000000}"
        End If

        If Len(TxtName.Text) = 0 Then
            CheckData = False
            sError = sError & "The Name is invalid. Please check again."
        End If

        If sError <> "" Then
            DisplayMessage(True, sError, "", 48)
        End If
        Exit Function

ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Function

''' <summary>
''' Leaves Add or Edit mode without saving and restores the full-height, enabled grid and the menu.
''' </summary>
Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        On Error GoTo ErrHandler

        '-- Turn visible of the Update Dockable window to false, update the menu status.
        fraUpdate.Visible = False
        ' ReFormat reads fraUpdate.Visible, so the frame must be hidden first for the grid to
        ' regain the frame's height.
        ReFormat()

        SetMenu(True)

        '-- Turn the status of the form.
        mStatus = "Normal"
        reText(mStatus)

        dgdShipper.Enabled = True

        Exit Sub

ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)

    End Sub
''' <summary>
''' Searches the grid for the typed text in the column chosen in cboFind.
''' </summary>
Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click

        On Error GoTo ErrHandler
        Dim sFilter As String
        sFilter = MakeFilter(txtShipper.Text, " ")
        ' Runs only when both the text and the column Id that FindValueID maps from the combo text
        ' are non-empty. Otherwise the click does nothing.
        If txtShipper.Text.Trim <> "" And FindValueID(cboFind, cboFind.Text.Trim) <> "" Then
            FindCombo(txtShipper.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdShipper)
        End If
        Exit Sub

ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)

    End Sub
    ''' <summary>
    ''' Saves the edit boxes to the Shipper table, inserting in Add mode and updating in Edit mode,
    ''' then reloads the grid and returns to Normal mode.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        On Error GoTo ErrHandler
        Dim rsListShipper As New ADODB.Recordset
        Dim sSqlShipper As String
        Dim intCurrentRow As Integer
        intCurrentRow = 0
        ' The row position is taken before saving because QueryShipper rebinds the grid.
        ' QueryShipper uses it to reselect the row after an edit.
        If mStatus = "Edit" Then
            intCurrentRow = dgdShipper.CurrentRow.Index
        End If
        ' Kiem tra tinh hop le cua du lieu.
        If CheckData() = True Then
            If mStatus = "Add" Or mStatus = "Edit" Then
                Dim rs As Recordset
                sSqlShipper = "SELECT * "
                sSqlShipper = sSqlShipper & "FROM Shipper "
                ' In Add mode mTaxInvoiceId equals the Id that this clause excludes, so the
                ' recordset is always empty. In Edit mode it holds the selected row's Id.
                sSqlShipper = sSqlShipper & "WHERE Shipper_Id = '" & mTaxInvoiceId & "' AND Shipper_Id <> '{00000000-0000-0000-0000-000000000000}' "
                rsListShipper.Open(sSqlShipper, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                rs = rsListShipper
                Dim strShipperId As String
                ' An empty result becomes an insert with a fresh Id from uniqueidentifier.NewId,
                ' and the remaining field writes then fill that new row.
                If rsListShipper.EOF = True Then
                    rs.AddNew()
                    rs.Fields("Shipper_Id").Value = uniqueidentifier.NewId()
                End If
                strShipperId = rs.Fields("Shipper_Id").Value
                ' The code is written only on insert, taking the value CodeShipper put in txtCode.
                ' An edit never changes Shipper_Code.
                If mStatus = "Edit" Then
                Else
                    rs.Fields("SHIPPER_Code").Value = txtCode.Text.Trim
                End If
                ' Every text field is trimmed and upper-cased before storing. For example, " abc
                ' co " is saved as "ABC CO".
                rs.Fields("SHIPPER_1").Value = UCase(Trim(TxtName.Text))
                rs.Fields("SHIPPER_2").Value = UCase(Trim(txtName1.Text))
                rs.Fields("SHIPPER_3").Value = UCase(Trim(txtName2.Text))
                rs.Fields("SHIPPER_4").Value = UCase(Trim(txtName3.Text))
                rs.Fields("SHIPPER_5").Value = UCase(Trim(txtName4.Text))
                rs.Fields("SHIPPER_6").Value = UCase(Trim(txtName5.Text))
                rs.Fields("ATTN").Value = UCase(Trim(txtPersonInCharge.Text))
                rs.Fields("Website").Value = UCase(Trim(txtWebsite.Text))
                rs.Fields("Email").Value = UCase(Trim(txtEmail.Text))
                rs.Fields("Tax").Value = UCase(Trim(txtTax.Text))
                rs.Fields("Remarks").Value = UCase(Trim(txtRemarks.Text))
                rs.Update()

                rs = Nothing
                rsListShipper.Close()
                dgdShipper.Enabled = True

                ' mStatus is still "Add" or "Edit" here, which is why this reload orders by
                ' UpdateTime for an add and reselects intCurrentRow for an edit. Resetting the
                ' status before this call would lose both effects.
                If mStatus = "Edit" Then
                    QueryShipper(" and Shipper_Code='" & txtCode.Text.Trim.Replace("'", "''") & "' ", 1, intCurrentRow)
                Else
                    QueryShipper(" and Shipper_Code='" & txtCode.Text.Trim.Replace("'", "''") & "' ", 1, intCurrentRow)
                End If


            End If
        Else
            ' A failed CheckData leaves the frame open and the mode unchanged so the user can
            ' correct the entry.
            Exit Sub
        End If

        ' Tat cac khung nhap lieu.
        fraUpdate.Visible = False
        ReFormat()
        '-- Turn the status of the menu of the screen.
        SetMenu(True)

        ' Dat lai bien trang thai
        mStatus = "Normal"
        reText(mStatus)

        blnUpdated = True
        Exit Sub
' Closes the recordset so an error between Open and Close does not leave it open.
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
        CloseRecordset(rsListShipper)


    End Sub
    ''' <summary>
    ''' Sets Normal mode, prepares the grid and find combo, restores the saved find column, filter
    ''' and edit box texts, then sizes the form.
    ''' </summary>
    Private Sub frmListShipper_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        ' 2.Khoi tao cac bien trong form.
        mStatus = "Normal"
        blnUpdated = False
        mTaxInvoiceId = "{00000000-0000-0000-0000-000000000000}"

        ' 3.Thiet lap con tro.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' 4.Thiet lap khoi tao.
        fraUpdate.Visible = False

        ' Applies the shared colour, alignment and font settings to the grid before LoadComboFind
        ' fills cboFind from its columns.
        SetDefaultGrid(dgdShipper, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        LoadComboFind(cboFind, dgdShipper)
        ' "SHIPPER" is the default find column when no value is saved.
        cboFind.Text = objUserSetting.GetCParm("frmListShipper.cboFind", "SHIPPER")
        mFilter = objUserSetting.GetCParm("frmListShipper.mFilter")


        txtCode.Text = objUserSetting.GetCParm("frmListShipper.txtCODE")
        TxtName.Text = objUserSetting.GetCParm("frmListShipper.TxtName")
        txtName1.Text = objUserSetting.GetCParm("frmListShipper.txtNAME1")
        txtName2.Text = objUserSetting.GetCParm("frmListShipper.txtNAME2")
        txtName3.Text = objUserSetting.GetCParm("frmListShipper.txtNAME3")
        txtName4.Text = objUserSetting.GetCParm("frmListShipper.txtNAME4")
        txtName5.Text = objUserSetting.GetCParm("frmListShipper.txtNAME5")
        txtTax.Text = objUserSetting.GetCParm("frmListShipper.txtTAX")
        txtEmail.Text = objUserSetting.GetCParm("frmListShipper.txtEmail")

        txtWebsite.Text = objUserSetting.GetCParm("frmListShipper.txtWEBSITE")
        txtRemarks.Text = objUserSetting.GetCParm("frmListShipper.txtRemarks")
        txtPersonInCharge.Text = objUserSetting.GetCParm("frmListShipper.txtPERSONINCHARGE")

        ' Stored layout profiles are applied for every profile except the one named here.
        If gOptCurProfile <> "CALTEZA_IOB" Then
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If

        ' Update the display style of the form.
        UpdateFrame()

        'change size of the form
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        ' Sizes the form from ctrFrmMain. For a 1000 x 800 container this gives a width of 850 and
        ' a height of 720. ReFormat then repositions the form against frmMain.
        Me.Width = CShort(ctrFrmMain.Width * 0.85)

        ' Turn point to the default.
        Me.Cursor = System.Windows.Forms.Cursors.Default

        ' 5.Chinh lai kich thuoc va vi tri cua Form.
        ReFormat()

        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    Private Sub frmListShipper_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        On Error GoTo ErrHandler

        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)

    End Sub
    ''' <summary>
    ''' Saves the find settings, filter, edit box texts and display menu check states to
    ''' objUserSetting.
    ''' </summary>
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrHandler

        objUserSetting.SetCParm("frmListShipper.cboFind", cboFind.Text)
        objUserSetting.SetCParm("frmListShipper.txtSHIPPER", txtShipper.Text)

        objUserSetting.SetCParm("frmListShipper.txtCODE", txtCode.Text)
        objUserSetting.SetCParm("frmListShipper.txtNAME", TxtName.Text)
        objUserSetting.SetCParm("frmListShipper.txtNAME1", txtName1.Text)
        objUserSetting.SetCParm("frmListShipper.txtNAME2", txtName2.Text)
        objUserSetting.SetCParm("frmListShipper.txtNAME3", txtName3.Text)
        objUserSetting.SetCParm("frmListShipper.txtNAME4", txtName4.Text)
        objUserSetting.SetCParm("frmListShipper.txtNAME5", txtName5.Text)

        objUserSetting.SetCParm("frmListSHIPPER.mFilter", mFilter)

        objUserSetting.SetCParm("frmListShipper.txtTAX", txtTax.Text)
        objUserSetting.SetCParm("frmListShipper.txtEMAIL", txtEmail.Text)
        objUserSetting.SetCParm("frmListShipper.txtWEBSITE", txtWebsite.Text)

        objUserSetting.SetCParm("frmListShipper.txtREMARKS", txtRemarks.Text)
        objUserSetting.SetCParm("frmListShipper.txtPERSONINCHARGE", txtPersonInCharge.Text)

        objUserSetting.SetBParm("frmListShipper.smnuDisplayName", smnuDisplayName.Checked)
        objUserSetting.SetBParm("frmListShipper.smnuDisplayCode", smnuDisplayCode.Checked)
        objUserSetting.SetBParm("frmListShipper.smnuDisplayNumOfTransaction", smnuDisplayNumOfTransaction.Checked)
        objUserSetting.SetBParm("frmListShipper.smnuDisplayEmail", smnuDisplayEmail.Checked)
        objUserSetting.SetBParm("frmListShipper.smnuDisplayWebsite", smnuDisplayWebsite.Checked)
        objUserSetting.SetBParm("frmListShipper.smnuDisplayApprove", smnuDisplayApprove.Checked)
        objUserSetting.SetBParm("frmListShipper.smnuDisplayRemarks", smnuDisplayRemarks.Checked)
        objUserSetting.SetBParm("frmListShipper.smnuDisplayTax", smnuDisplayTax.Checked)

        objUserSetting.SetBParm("frmListShipper.smnuDisplayPersonInCharge", smnuDisplayPersonInCharge.Checked)
        objUserSetting.SetBParm("frmListShipper.smnuDisplayUserId", smnuDisplayUserId.Checked)
        objUserSetting.SetBParm("frmListShipper.smnuDisplayUpdateTime", smnuDisplayUpdateTime.Checked)
        ' Reuses the cancel handler to hide the edit frame and reset the mode, so an unsaved edit
        ' is discarded.
        cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' Builds the grid query. It selects the listed columns plus NumOfTransaction, limits rows to
    ''' active ones, appends argCriteria, and adds an ORDER BY only in Add mode. index is not used.
    ''' </summary>
    Private Function MakeQueryShipper(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler
        Dim strResult As String
        strResult = strShipperSelect
        ' NumOfTransaction counts the BillOfLading rows that reference each shipper, so it is zero
        ' for a shipper with no transactions.
        strResult = strResult & ", (SELECT count(*) FROM BillOfLading  WHERE Shipper.Shipper_Id = BillOfLading.Shipper_Id) AS NumOfTransaction "
        strResult = strResult & " FROM Shipper "
        ' Callers pass criteria starting with " and ". SQL gives AND precedence over OR, so "(Id =
        ' fixed) OR (Continued = 1) and Shipper_Code = 'X'" reads as "Id = fixed OR (Continued = 1
        ' AND Shipper_Code = 'X')". The fixed-Id row is therefore returned whatever the criteria.
        strResult = strResult & "WHERE (Shipper_Id = '{00000000-0000-0000-0000-000000000000}') "
        strResult = strResult & "OR ("
        strResult = strResult & "Continued = 1 "
        strResult = strResult & ") "
        If (Not IsNothing(argCriteria)) And argCriteria <> "" Then
            strResult = strResult & argCriteria
        End If
        ' In any status other than "Add" no ORDER BY is added and the server's row order is used.
        If mStatus = "Add" Then
            Return strResult & strShipperOrder2
        Else
            Return strResult
        End If
        Exit Function
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
        Return strResult
    End Function
    ''' <summary>
    ''' Generates the next shipper code. It reads the counter stored in Shipper_Code of the fixed-Id
    ''' row, adds one, writes the counter back and shows "S" plus the zero-padded number in txtCode.
    ''' </summary>
    Public Function CodeShipper() As Integer
        Dim rs As Recordset
        Dim strShipp As String
        Dim strCodeShipp As String = "S"
        Dim intCode As Integer
        Dim strSQL As String
        Dim dt As DataTable
        Try
            rs = New Recordset
            Try
                strSQL = "Select Shipper_CODE From Shipper Where Shipper_ID='{00000000-0000-0000-0000-000000000000}'"
                dt = New DataTable
                dt = ReadTable(strSQL)
                ' With Option Strict Off, the string plus 1 is added as numbers when the text is
                ' numeric. For example, "41" becomes 42.
                intCode = CType(dt.Rows(0).Item(0).ToString + 1, Integer)
                Dim count As Integer = intCode.ToString.Length
                ' Zeros are added until the number has seven digits. For 42 the count starts at 2
                ' and runs to 6, adding five zeros to give "S0000042". A number of seven or more
                ' digits gets no padding.
                While count <= 6
                    strCodeShipp &= "0"
                    count = count + 1
                End While
                strCodeShipp &= intCode
            Catch ex As Exception
                DisplayMessage(True, Err.Description, "", 48)
                ' If reading the counter fails, the method leaves before the counter is updated
                ' and txtCode keeps its old text.
                Exit Function
            End Try
            strShipp = "select* from Shipper Where Shipper_ID='{00000000-0000-0000-0000-000000000000}'"

            rs.Open(strShipp, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            ' The counter is advanced now, before the new shipper is saved, so a code is used up
            ' even if the add is cancelled.
            rs.Fields("Shipper_Code").Value = intCode
            rs.Update()
            rs.Close()
            txtCode.Text = strCodeShipp
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", 48)
            CloseRecordset(rs)
        End Try
    End Function
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Flips the Approve flag of the grid's current row in the database. The caller must reload the
    ''' grid to show the change.
    ''' </summary>
    Public Sub ApproveShipper()

        On Error GoTo ErrHandler
        Dim strConnect As String
        Dim bytApprove As Boolean
        Dim index As Integer = dgdShipper.CurrentRow.Index
        ' Requires both the row's Editable flag and the user's Approve right. Either one missing
        ' stops the method with the access message.
        If Not dgdShipper("Editable", index).Value Or Not UserRightForm.UserRight("frmListShipper", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        ' Chuan bi du lieu.
        strConnect = "Select * from Shipper where Shipper_Id= '" & dgdShipper("SHIPPER_ID", index).Value.ToString() & "'"
        rsShipperList.Open(strConnect, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        ' Reads the stored value rather than the grid cell, so the toggle works from the current
        ' database state.
        bytApprove = Not rsShipperList.Fields("Approve").Value
        rsShipperList.Update("Approve", bytApprove)
        rsShipperList.Close()

        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
        ' Closes the shared recordset, because an error after Open would otherwise leave it open
        ' for the next user of it.
        CloseRecordset(rsShipperList)

    End Sub
    ''' <summary>
    ''' Soft-deletes the shipper shown at grid row index, after a series of refusal checks and a
    ''' confirmation prompt.
    ''' </summary>
    Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrHandler
        Dim rs As Recordset = New Recordset
        Dim KQ As Boolean
        ' KQ is True only when no BillOfLading row references this shipper.
        Dim strConnect As String = "Select count(*) cnt from BillOfLading WHERE Shipper_Id = '" & dgdShipper("Shipper_Id", index).Value.ToString() & "'  "
        rs.Open(strConnect, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        KQ = (rs.Fields("cnt").Value = 0)
        rs.Close()

        ' ThoaDT is True when the shipper does not have UserId 'DBO'. Rows with that UserId are
        ' never removed.
        strConnect = "Select * from Shipper WHERE Shipper_Id = '" & dgdShipper("Shipper_Id", index).Value.ToString() & "' And UserId='DBO' "
        rs.Open(strConnect, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        Dim ThoaDT As Boolean = (rs.EOF)
        rs.Close()

        If ThoaDT = False Then
            DisplayMessage(True, "Sorry, The Shipper can not be removed.", "", 48)
            Exit Sub
        End If

        ' The checks run in this order, and the first failure shows its message and ends the
        ' method: 'DBO' owner, existing transactions, Approve set, Editable cleared, and no Delete
        ' right.
        If KQ = False Then
            DisplayMessage(True, "The Shipper can not be removed. There are transactions that relate to this customer.", "", 48)
            Exit Sub
        End If
        If Not IsNothing(dgdShipper("Approve", index)) Then
            If dgdShipper("Approve", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If
        If Not IsNothing(dgdShipper("Editable", index)) Then
            If Not dgdShipper("Editable", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If

        If Not UserRightForm.UserRight("frmListShipper", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        Dim mQuesion As String
        mQuesion = "Delete the Shipper: " & dgdShipper("SHIPPER1", index).Value.ToString
        ' Only a ConfirmMessage result of 1 proceeds. Any other answer leaves the row untouched.
        If ConfirmMessage(True, mQuesion) <> 1 Then
            Exit Sub
        End If
        Dim sqlShipperList As String = "Select * from Shipper where Shipper_Id= '" & dgdShipper("SHIPPER_ID", index).Value.ToString() & "'"

        rsShipperList.Open(sqlShipperList, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)

        ' The row is kept and only continued is set to 0. MakeQueryShipper loads only rows with
        ' Continued = 1, so the row disappears on the next reload.
        rsShipperList.Fields("continued").Value = 0
        rsShipperList.Update()
        rsShipperList.Requery()
        ' White text marks the row as removed until the grid reloads.
        ' ChangeDetailToolStripMenuItem_Click refuses rows whose text colour is white.
        dgdShipper.Rows(index).DefaultCellStyle.ForeColor = Color.White
        dgdShipper.Rows(index).DefaultCellStyle.SelectionForeColor = Color.Blue
        rsShipperList.Close()

        blnUpdated = True
        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
        CloseRecordset(rsShipperList)
    End Sub
    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Each display menu handler flips its own check mark and calls UpdateFrame. The check states
    ''' are saved on close.
    ''' </summary>
    Public Sub smnuDisplayName_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayName.Click

        smnuDisplayName.Checked = Not smnuDisplayName.Checked
        UpdateFrame()

    End Sub
    Public Sub smnuDisplayApprove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayApprove.Click

        smnuDisplayApprove.Checked = Not smnuDisplayApprove.Checked
        UpdateFrame()

    End Sub


    Public Sub smnuDisplayWebsite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayWebsite.Click

        smnuDisplayWebsite.Checked = Not smnuDisplayWebsite.Checked
        UpdateFrame()

    End Sub
    Public Sub smnuDisplayEmail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayEmail.Click

        smnuDisplayEmail.Checked = Not smnuDisplayEmail.Checked
        UpdateFrame()

    End Sub
    Public Sub smnuDisplayreMarks_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayRemarks.Click

        smnuDisplayRemarks.Checked = Not smnuDisplayRemarks.Checked
        UpdateFrame()

    End Sub


    Public Sub smnuDisplayUpdateTime_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayUpdateTime.Click

        smnuDisplayUpdateTime.Checked = Not smnuDisplayUpdateTime.Checked
        UpdateFrame()

    End Sub
    Public Sub smnuDisplayUserId_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDisplayUserId.Click

        smnuDisplayUserId.Checked = Not smnuDisplayUserId.Checked
        UpdateFrame()

    End Sub
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
    End Sub
    ''' <summary>
    ''' Sets the window title to match the status. A value other than the three listed leaves the
    ''' title unchanged.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Shipper "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Shipper -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Shipper -> Add."
        End If


    End Sub
Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Runs the query from MakeQueryShipper, binds the result to dgdShipper, reports an empty
    ''' result, optionally reselects a row, and renumbers the grid.
    ''' </summary>
    Private Sub QueryShipper(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        Dim strConnect As String
        strConnect = strConnDG
        Dim cn As SqlConnection = New SqlConnection(strConnect)
        Dim ds As DataSet = New DataSet
        Dim cm As SqlCommand
        Dim da As SqlDataAdapter
        Dim sSqlQuery As String
        ' Only Nothing selects the default query. An empty string takes the other branch, but
        ' MakeQueryShipper ignores empty criteria, so the SQL is the same.
        If IsNothing(argCriteria) Then
            sSqlQuery = MakeQueryShipper()
        Else
            sSqlQuery = MakeQueryShipper(argCriteria, index)
        End If

        cm = New SqlCommand(sSqlQuery, cn)
        da = New SqlDataAdapter(cm)

        'Set cursor to the wait state
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        cn.Open()
        da.Fill(ds, "ShipperList")
        cn.Close()
        ' oTable and the grid's DataSource refer to the same table in the local DataSet.
        oTable = ds.Tables(0)
        dgdShipper.DataSource = ds.Tables("ShipperList")
        If dgdShipper.Enabled = False Then
            dgdShipper.Enabled = True
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default
        If oTable.Rows.Count > 0 Then
            ' The tooltip on the code column shows the current row count.
            dgdShipper.Columns("SHIPPER_Code").ToolTipText = "Hiện có:" & dgdShipper.RowCount & " shippers."
        End If
        If dgdShipper.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", 48)
        End If
        ' A row is reselected only while mStatus is "Edit" and location is between 1 and the last
        ' row. For example, location 0 or a value beyond the reloaded rows leaves the default
        ' selection.
        If location > 0 And location < dgdShipper.Rows.Count And dgdShipper.Rows.Count > 0 And mStatus = "Edit" Then
            dgdShipper.Rows(location).Selected = True
            dgdShipper.CurrentCell = dgdShipper.Rows(location).Cells(1)

        End If
        ' Row numbers are written after binding because the new data source replaces the previous
        ' rows.
        InsertAutoNumberToGrid(dgdShipper)
        Exit Sub
ErrHandler:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        DisplayMessage(True, Err.Description, "", 48)
        If Not cn Is Nothing Then cn.Close()
    End Sub

    ''' <summary>
    ''' Enables or disables the whole menu strip. Edit mode disables it so no other command runs
    ''' while fraUpdate is open.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrHandler
        MenuStrip.Enabled = argVisible
        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' Called after every display menu toggle. Its body contains only the error trap.
    ''' </summary>
    Private Sub UpdateFrame()
        On Error GoTo ErrHandler

        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
    ''' <summary>
    ''' Fits the form to frmMain and lays out the grid, the edit frame and the buttons. The grid
    ''' gives up height only while fraUpdate is visible.
    ''' </summary>
    Private Sub ReFormat()
        '-- Chinh lai kich thuoc va vi tri cua Form.
        On Error GoTo ErrHandler

        '-- Nhung kiem tra neu ung dung o trong trang thai thu nho.
        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then Exit Sub

        ' The 18 pixels sit below frmMain's menu and toolbar. The 10 and 8 pixel margins keep the
        ' form inside frmMain's edges.
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8

        '-- Thay doi kich thuoc theo chieu ngang.
        dgdShipper.Width = Me.Width - 20

        ' For a form 1000 wide and 700 high, a hidden frame gives a grid height of 700 - 60 - 40 =
        ' 600. A visible 200-high frame gives 700 - 60 - 235 = 405. Forms 610 or less wide reserve
        ' 110 instead of 60 at the top.
        If Me.Width > 610 Then
            dgdShipper.Height = Me.Height - 60 - IIf(fraUpdate.Visible, fraUpdate.Height + 35, 40)
        Else
            dgdShipper.Height = Me.Height - 110 - IIf(fraUpdate.Visible, fraUpdate.Height + 5, 40)
        End If
        'ChangeWith of fraUpdate
        fraUpdate.Width = Me.Width - 30

        ' The edit frame is placed directly under the grid, so the grid height decides where the
        ' frame appears.
        fraUpdate.Top = dgdShipper.Height + dgdShipper.Top

        txtShipper.Width = Me.Width - 300

        txtRemarks.Width = fraUpdate.Width - txtRemarks.Left - 10
        ' Cancel is right-aligned in the frame with a 10-pixel margin, and OK sits 10 pixels to
        ' its left.
        cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10
        cmdOK.Left = cmdCancel.Left - cmdOK.Width - 10

        cmdFind.Left = txtShipper.Left + txtShipper.Width + 10
        txtShipper.Width = Me.Width - 297


        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' A click on an Approve cell toggles that shipper's approval and reloads the grid with the
    ''' saved filter. A click on any other column does nothing.
    ''' </summary>
    Private Sub dgdShipper_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdShipper.CellContentClick
        On Error GoTo ErrHandler
        If dgdShipper.RowCount = 0 Then Exit Sub
        Dim index As Integer = dgdShipper.CurrentRow.Index
        Dim columIndex As Integer = e.ColumnIndex
        Dim rowIndex As Integer = e.RowIndex
        If columIndex < 0 Then Exit Sub
        If dgdShipper.Columns(columIndex).Name = "Approve" And dgdShipper.CurrentCellAddress.Y = index Then
            ApproveShipper()
            ' QueryShipper reselects index only in Edit mode, so after this reload the grid keeps
            ' its default selection.
            QueryShipper(mFilter, 1, index)

        End If
        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub dgdShipper_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdShipper.CellContentDoubleClick

    End Sub
    Private Sub dgdShipper_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdShipper.ColumnHeaderMouseClick
        On Error GoTo ErrHandler
        ' Sorting reorders the rows, so the numbering is rewritten after each header click.
        InsertAutoNumberToGrid(dgdShipper)
        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' The Delete key soft-deletes every selected row through DeleteRow, with each row's own checks
    ''' and prompt.
    ''' </summary>
    Private Sub dgdShipper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgdShipper.KeyDown
        Dim intSelectRow As Integer
        intSelectRow = dgdShipper.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If e.KeyCode = Keys.Delete Then
            If intSelectRow > 0 Then
                Dim i As Integer
                Dim strDS As New System.Text.StringBuilder()

                For i = 0 To intSelectRow - 1
                    DeleteRow(dgdShipper.SelectedRows(i).Index)
                Next
            End If

            ' Reloads with no criteria, so the saved mFilter is not applied here, whereas the
            ' Delete menu reapplies it.
            QueryShipper()
        End If

    End Sub

    ''' <summary>
    ''' Text that matches no item exactly is replaced by the first item's Value, so cboFind always
    ''' names a column that LoadComboFind added.
    ''' </summary>
    Private Sub cboFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFind.TextChanged
        If cboFind.FindStringExact(cboFind.Text) = -1 Then
            cboFind.SelectedIndex = 0
            cboFind.Text = CType(cboFind.SelectedItem, PDSAListItemString).Value
        End If

    End Sub

    Private Sub smnuDisplayCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayCode.Click
        smnuDisplayCode.Checked = Not smnuDisplayCode.Checked
        UpdateFrame()
    End Sub
    ''' <summary>
    ''' Copies the cells of grid row index into the edit boxes for Change Detail. A DBNull cell
    ''' becomes an empty string through ToString.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrHandler
        txtCode.Text = dgdShipper("SHIPPER_Code", index).Value.ToString
        TxtName.Text = dgdShipper("SHIPPER1", index).Value.ToString
        txtName1.Text = dgdShipper("SHIPPER2", index).Value.ToString
        txtName2.Text = dgdShipper("SHIPPER3", index).Value.ToString
        txtName3.Text = dgdShipper("SHIPPER4", index).Value.ToString
        txtName4.Text = dgdShipper("SHIPPER5", index).Value.ToString
        txtName5.Text = dgdShipper("SHIPPER_6", index).Value.ToString
        txtPersonInCharge.Text = dgdShipper("PERSONINCHARGE", index).Value.ToString

        txtTax.Text = dgdShipper("Tax", index).Value.ToString
        txtWebsite.Text = dgdShipper("Website", index).Value.ToString
        txtEmail.Text = dgdShipper("Email", index).Value.ToString
        txtRemarks.Text = dgdShipper("Remarks", index).Value.ToString

        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub smnuDisplayNumOfTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayNumOfTransaction.Click
        smnuDisplayNumOfTransaction.Checked = Not smnuDisplayNumOfTransaction.Checked
        UpdateFrame()
    End Sub

    Private Sub frmListShipper_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
    End Sub

    Private Sub smnuDisplayTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayTax.Click
        smnuDisplayTax.Checked = Not smnuDisplayTax.Checked
        UpdateFrame()
    End Sub


    Private Sub smnuDisplayPersonInCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDisplayPersonInCharge.Click
        smnuDisplayPersonInCharge.Checked = Not smnuDisplayPersonInCharge.Checked
        UpdateFrame()
    End Sub

    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click

    End Sub

    ''' <summary>
    ''' The menu is disabled during the export and re-enabled on both the success and the error
    ''' path.
    ''' </summary>
    Private Sub smnuExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExportExcel.Click
        Try
            If dgdShipper.RowCount > 0 Then
                SetMenu(False)
                ExportExecel(dgdShipper, Me)
                SetMenu(True)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
            SetMenu(True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the current row's Shipper_ID through gSearchID, runs SearchCombo and closes the
    ''' form. Nothing happens when no row is selected.
    ''' </summary>
    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSelect.Click
        If dgdShipper.SelectedRows.Count > 0 Then
            Dim index As Integer
            index = dgdShipper.CurrentRow.Index
            gSearchID = dgdShipper("Shipper_ID", index).Value.ToString
            SearchCombo()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same search as the Find button.
    ''' </summary>
    Private Sub txtShipper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtShipper.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Me.cmdFind.PerformClick()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enters Add mode only from Normal mode and with the Add right. The edit boxes are not
    ''' cleared, so they keep their previous text.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        On Error GoTo ErrHandler

        If mStatus = "Normal" And UserRightForm.UserRight("frmListShipper", "Add") Then

            '-- Show the update frame.
            fraUpdate.Visible = True
            ReFormat()

            '-- Turn the status of the menu of the screen.
            SetMenu(False)

            ' Resetting the Id makes cmdOK_Click's lookup come back empty, so the save becomes an
            ' insert.
            mTaxInvoiceId = "{00000000-0000-0000-0000-000000000000}"

            '-- Turn the status of the form.
            mStatus = "Add"
            reText(mStatus)
            ' Fills txtCode with the next code and advances the stored counter at the same time.
            CodeShipper()
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        End If

        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)

    End Sub

    ''' <summary>
    ''' Shows the filter dialog modally. gNameForm is set first, before the dialog opens.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            gNameForm = Me.Name
            VB6.ShowForm(frmFilter, VB6.FormShowConstants.Modal, Me)
            ' The dialog returns "Cancel" when dismissed, and in that case the current filter and
            ' grid stay as they are.
            If frmFilter.strQuery <> "Cancel" Then
                mFilter = frmFilter.strQuery

                QueryShipper("  " & mFilter)
            End If

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' Closing raises FormClosed, which saves the settings and discards any open edit.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        On Error GoTo ErrHandler
        Me.Close()

        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' Enters Edit mode for the current row and fills the edit boxes from it.
    ''' </summary>
    Private Sub ChangeDetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDetailToolStripMenuItem.Click
        On Error GoTo ErrHandler
        If dgdShipper.RowCount = 0 Then Exit Sub
        Dim blnApprove As Boolean
        Dim blnEditable As Boolean
        Dim index As Integer
        index = dgdShipper.CurrentRow.Index

        If index >= 0 Then
            blnApprove = dgdShipper("Approve", index).Value
            blnEditable = dgdShipper("Editable", index).Value
            ' Editing requires Normal mode, an unapproved and Editable row, the Edit right, and a
            ' row not marked white by DeleteRow. Any failure shows the access message.
            If mStatus = "Normal" And Not blnApprove And blnEditable And UserRightForm.UserRight("frmListShipper", "Edit") And dgdShipper.Rows(index).DefaultCellStyle.ForeColor <> Color.White Then

                dgdShipper.Height = 306
                ' The fixed height is recalculated by ReFormat below. Disabling the grid keeps the
                ' current row fixed until OK or Cancel re-enables it.
                dgdShipper.Enabled = False
                '-- Show the update frame.
                fraUpdate.Visible = True
                ReFormat()

                '-- Turn the status of the menu of the screen.
                SetMenu(False)
                ' cmdOK_Click uses this Id to find and update the existing row.
                mTaxInvoiceId = dgdShipper("Shipper_Id", index).Value.ToString

                '-- Turn the status of the form.
                mStatus = "Edit"
                reText(mStatus)
                RefreshData(index)
            Else
                DisplayMessage(True, IIf(gLang = "E", IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "Bạn cần được cấp quyền."), "", 48)
            End If
        End If
        Exit Sub
ErrHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    ''' <summary>
    ''' Same as the Delete key handler, but the reload reapplies mFilter.
    ''' </summary>
    Private Sub DelateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelateToolStripMenuItem.Click
        Dim intSelectRow As Integer
        intSelectRow = dgdShipper.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If intSelectRow > 0 Then
            Dim i As Integer
            Dim strDS As New System.Text.StringBuilder()

            For i = 0 To intSelectRow - 1
                DeleteRow(dgdShipper.SelectedRows(i).Index)
            Next
        End If

        QueryShipper(" " & mFilter)
    End Sub

    Private Sub TxtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtName.TextChanged

    End Sub

    Private Sub txtName1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName1.TextChanged

    End Sub

    Private Sub txtName2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName2.TextChanged

    End Sub

    Private Sub txtName3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName3.TextChanged

    End Sub

    ''' <summary>
    ''' Spreads long text typed in txtRemarks over the name boxes and leaves any overflow in
    ''' txtRemarks, marked with "*".
    ''' </summary>
    Private Sub cmdFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFilter.Click
        Try
            ' Each Replace runs a single pass, so four spaces become two, not one. Line breaks
            ' become spaces.
            txtRemarks.Text = txtRemarks.Text.Trim.Replace("  ", " ")
            txtRemarks.Text = txtRemarks.Text.Trim.Replace(vbLf, " ")
            txtRemarks.Text = txtRemarks.Text.Trim.Replace(vbCr, " ")
            TxtName.Text = ""
            txtName1.Text = ""
            txtName2.Text = ""
            txtName3.Text = ""
            txtName4.Text = ""

            Dim strFull As String
            strFull = txtRemarks.Text
            ' Text shorter than 100 characters goes whole into the next name box and clears
            ' txtRemarks. Each later step repeats this test on strFull.
            If strFull.Length < 100 Then
                TxtName.Text = strFull
                txtRemarks.Text = ""
                Exit Sub
            End If
            ' When the text is 100 characters or longer, the next box gets SplitLenght35's result
            ' instead of the whole text.
            TxtName.Text = SplitLenght35(strFull)

            If strFull.Length < 100 Then
                txtName1.Text = strFull
                txtRemarks.Text = ""

                Exit Sub
            End If
            txtName1.Text = SplitLenght35(strFull)

            If strFull.Length < 100 Then
                txtName2.Text = strFull
                txtRemarks.Text = ""

                Exit Sub
            End If
            txtName2.Text = SplitLenght35(strFull)

            If strFull.Length < 100 Then
                txtName3.Text = strFull
                txtRemarks.Text = ""

                Exit Sub
            End If
            txtName3.Text = SplitLenght35(strFull)


            If strFull.Length < 100 Then
                txtName4.Text = strFull
                txtRemarks.Text = ""

                Exit Sub
            End If
            txtName4.Text = SplitLenght35(strFull)


            ' Empty remaining text ends the method and leaves txtRemarks as it was after the last
            ' step.
            If strFull = "" Then

                Exit Sub
            End If
            Dim strOut As String = strFull

            If strFull <> "" Then
                ' Right(text, 1 - (35 - len)) equals Right(text, len - 34). For a 40-character
                ' txtName4, the last 6 characters move to strOut and the box keeps its first 34
                ' characters plus "*". Shorter text just gets "*" appended.
                If txtName4.Text.Length >= 34 Then
                    strOut = Strings.Right(txtName4.Text, (1 - (35 - txtName4.Text.Length)))
                    txtName4.Text = Strings.Left(txtName4.Text, 34) & "*"
                Else
                    txtName4.Text = Strings.Left(txtName4.Text, 34) & "*"
                    strOut = ""
                End If
                ' The overflow written back to txtRemarks starts with "*", followed by the carried
                ' characters and the remaining text.
                strOut = "*" & strOut & strFull
            End If
            txtRemarks.Text = strOut
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)

        End Try
    End Sub

    ''' <summary>
    ''' Reloads rows whose first five name columns contain the typed text, with quotes doubled.
    ''' mFilter is not changed, so later reloads that use mFilter drop this search.
    ''' </summary>
    Private Sub cmdOkFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkFilter.Click
        QueryShipper(" and (shipper_1 like '%" & txtTextFilter.Text.Trim.Replace("'", "''") & "%' or  shipper_2 like '%" & txtTextFilter.Text.Trim.Replace("'", "''") & "%' or shipper_3 like '%" & txtTextFilter.Text.Trim.Replace("'", "''") & "%' or shipper_4 like '%" & txtTextFilter.Text.Trim.Replace("'", "''") & "%' or shipper_5 like '%" & txtTextFilter.Text.Trim.Replace("'", "''") & "%')")
        grpFilter.Visible = False
    End Sub

    Private Sub cmdCancelFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelFilter.Click
        grpFilter.Visible = False
    End Sub

    ''' <summary>
    ''' BringToFront keeps the filter box above the grid.
    ''' </summary>
    Private Sub FilterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterToolStripMenuItem.Click
        grpFilter.Visible = True
        grpFilter.BringToFront()
    End Sub

    Private Sub txtName4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName4.TextChanged

    End Sub
End Class

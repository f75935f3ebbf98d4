' This partial class fills the form's drop-down lists from lookup tables, builds the grid query,
' and saves or cancels edits to one visa_ServiceClient row. The shared state is mStatus ("Normal",
' "Add" or "Edit") and mServiceClientID, the key of the row being worked on. Load resets that
' state, fills the combos and grid, then calls the cancel handler to leave the form in Normal
' mode. Save checks the dates and the user's rights, copies history, inserts or updates the row,
' and reloads the grid. Save, cancel and closing the form all delete this user's billonline rows
' for the current mServiceClientID.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports Microsoft.Office.Interop.Excel
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class frmOutbound
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each list is cleared and then refilled. cboService and cboloaihinhdichvu get the same
    ''' service query, and cboClient and cbotenCongty get the same customer query, because
    ''' cmdOK_Click looks up the text of one combo in the ID list of its twin.
    ''' </summary>
    Public Sub QueryCombo()
        Try
            cboContract.Items.Clear()
            loadDataToObject(Me.cboContract, "Select  contractID,sohopdong From visa_contract order by sohopdong ", "contractID", "sohopdong")
            cboService.Items.Clear()
            cboloaihinhdichvu.Items.Clear()
            loadDataToObject(cboService, "Select distinct serviceid,servicename From visa_service order by servicename ", "serviceid", "servicename")
            loadDataToObject(cboloaihinhdichvu, "Select distinct serviceid,servicename From visa_service order by servicename ", "serviceid", "servicename")
            cbocuscredit.Items.Clear()
            cboClient.Items.Clear()
            cbotenCongty.Items.Clear()
            cbocusdebit.Items.Clear()
            loadDataToObject(cboClient, "Select  customer_id,company From customer order by company ", "customer_id", "company")
            loadDataToObject(cbotenCongty, "Select  customer_id,company From customer order by company ", "customer_id", "company")
            loadDataToObject(cbocusdebit, "Select  customer_id,company From customer order by company ", "customer_id", "company")
            loadDataToObject(cbocuscredit, "Select  customer_id,company From customer order by company ", "customer_id", "company")

            ' The debit and credit item lists are only emptied here; QueryItem fills them once a
            ' service type is known.
            cboitemdebit.Items.Clear()
            cboitemcredit.Items.Clear()

            Try
            Catch ex As Exception
            End Try

            cboNoinhanthithuc.Items.Clear()
            ' The shown text joins ma and the name with a hyphen, and the rows are ordered by that
            ' joined alias.
            loadDataToObject(Me.cboNoinhanthithuc, "Select visa_coquanphathanhthithuc,ma + '-' + tencoquanphathanhthithuc as ten from visa_coquanphathanhthithuc Order by ten ", "visa_coquanphathanhthithuc", "ten")

            cboquoctichhiennay.Items.Clear()
            loadDataToObject(Me.cboquoctichhiennay, "Select visa_quocte,ma  from visa_quoctich Order by ma ", "visa_quocte", "ma")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When cboloaihinhdichvu is empty, all charges are listed. Otherwise only charges whose
    ''' nhomdichvu equals that text are listed, plus any whose name starts with "Advance" or
    ''' "Service charge". Quotes are doubled, so a value of A'B is sent as 'A''B'.
    ''' </summary>
    Public Sub QueryItem()
        Try
            cboitemdebit.Items.Clear()
            cboitemcredit.Items.Clear()
            Dim sqlStr As String
            If cboloaihinhdichvu.Text = "" Then
                sqlStr = "Select chargesid,tenphi from visa_charges  Order by tenphi "
            Else
                sqlStr = "Select chargesid,tenphi from visa_charges  where nhomdichvu='" & Replace(cboloaihinhdichvu.Text, "'", "''") & "' OR TENPHI LIKE 'Advance%' or tenphi like 'Service charge%' Order by tenphi "
            End If
            ' The credit and debit lists get identical rows from the same query.
            loadDataToObject(cboitemcredit, sqlStr, "chargesid", "tenphi")
            loadDataToObject(cboitemdebit, sqlStr, "chargesid", "tenphi")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Function CheckData() As Boolean
        On Error GoTo ErrHandle

        Exit Function
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function

    ''' <summary>
    ''' Returns the form to Normal mode, with the detail tab hidden and disabled, OK disabled and
    ''' the grid usable. It then removes the current user's billonline rows for mServiceClientID.
    ''' Load and FormClosed also call this handler.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Try
            TabControl1.Visible = False
            ReFormat()

            mStatus = "Normal"

            reText(mStatus)
            cmdOK.Enabled = False
            dgdHBL.Enabled = True
            TabControl1.Enabled = False

            Dim cmd As New ADODB.Command
            ' This inner Try keeps a failed billonline delete from reaching the outer error
            ' message.
            Try
                cmd.ActiveConnection = strconn
                cmd.CommandText = "delete from billonline where id= '" & Replace(mServiceClientID, "'", "''") & "' and userupdate='" & Replace(strUserId, "'", "''") & "'"
                cmd.Execute(, , 1)
            Catch ex As Exception

            End Try

        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim recSet As New ADODB.Recordset
        Try
            ' In Edit mode, the current grid row index is kept so it can be passed to QueryPort
            ' after the reload. Otherwise the index is 0.
            Dim i As Integer
            i = 0
            If mStatus = "Edit" Then
                i = dgdHBL.CurrentRow.Index

            End If
            ' Both date pickers must have text before anything is written.
            If txtNgaythuchien.Text = "" Or txtNGAYBOOKING.Text = "" Then
                DisplayMessage(True, "Ngày thực hiện/Ngày bắt đầu ?", "", 48)
                Exit Sub
            End If

            ' Holding either the Edit or the Add right on frmService is enough to save.
            If UserRight("frmService", "Edit") Or UserRight("frmService", "Add") Then

                If mStatus = "Add" Or mStatus = "Edit" Then
                    ' History is copied before the row changes, and a failure there does not stop
                    ' the save.
                    Try
                        copyHistory("visa_ServiceClient", "ServiceClientID", mServiceClientID, "history")
                    Catch ex As Exception

                    End Try
                    ' The query is strCarrierSelect with a FROM and a WHERE clause for the current
                    ' key appended to it.
                    mSQLStr = strCarrierSelect

                    mSQLStr = mSQLStr & "FROM visa_ServiceClient "
                    mSQLStr = mSQLStr & "WHERE ServiceClientID = '" & Replace(mServiceClientID, "'", "''") & "'  "
                    ' The dynamic, optimistic recordset is what allows the AddNew and Update calls
                    ' below.
                    recSet.Open(mSQLStr, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)

                    With recSet
                        ' No matching row means a new record, which gets a fresh key.
                        ' mServiceClientID is then read back from the field so that the billonline
                        ' delete and later saves use the stored key.
                        If recSet.EOF Then
                            .AddNew()
                            .Fields("ServiceClientID").Value = uniqueidentifier.NewId()
                        End If
                        mServiceClientID = .Fields("ServiceClientID").Value

                        ' FindValueID looks up the visible text of one combo in the ID list of its
                        ' twin and wraps the result in braces. This depends on QueryCombo loading
                        ' both combos with the same rows.
                        .Fields("serviceid").Value = "{" & FindValueID(cboService, Me.cboloaihinhdichvu.Text) & "}"
                        .Fields("clientid").Value = "{" & FindValueID(cboClient, Me.cbotenCongty.Text) & "}"
                        .Fields("contractid").Value = "{" & FindValueID(cboContract, Me.cboContract.Text) & "}"


                        ' Only the date part of each picker is kept, formatted through ddMMMyyyy.
                        .Fields("ngaybooking").Value = ddMMMyyyy(txtNGAYBOOKING.Value.Date)
                        .Fields("ngaythuchien").Value = ddMMMyyyy(txtNgaythuchien.Value.Date)
                        .Fields("ghichu").Value = Me.txtghichu.Text


                        .Fields("debitno").Value = Me.txtNoDebit.Text
                        .Fields("creditno").Value = Me.txtNoCredit.Text
                        .Fields("ref").Value = Me.txtref.Text
                        .Update()
                    End With
                    recSet.Close()

                    dgdHBL.Enabled = True
                    ReFormat()

                    ' The grid is reloaded with the current filter and the row index saved above.
                    QueryPort(mFilter, 1, i)

                    mStatus = "Normal"
                    cmdOK.Enabled = False
                    reText(mStatus)
                    blnUpdated = True
                    TabControl1.Enabled = False
                End If
                ' This delete runs whenever the user has the right, even when mStatus is neither
                ' Add nor Edit.
                Dim cmd As New ADODB.Command
                Try
                    cmd.ActiveConnection = strconn
                    cmd.CommandText = "delete from billonline where id= '" & Replace(mServiceClientID, "'", "''") & "' and userupdate='" & Replace(strUserId, "'", "''") & "'"
                    cmd.Execute(, , 1)
                Catch ex As Exception

                End Try
            Else
                DisplayMessage(True, "Bạn cần được phân quyền.!", "", 48)
            End If

        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
            ' The recordset is closed here only on error; on success it was already closed after
            ' Update.
            CloseRecordset(recSet)
        End Try
    End Sub

    ''' <summary>
    ''' All mode flags and keys are reset before anything is loaded. QueryCombo runs before the
    ''' profile and the grid are loaded, and cmdCancel_Click runs last to settle the controls.
    ''' </summary>
    Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            GroupBox3.Visible = False
            ButtonX1.Enabled = False
            cmdOKHinh.Enabled = False
            mStatus = "Normal"
            mStatusHinh = "Normal"
            mStatusContainer = "Normal"
            mStatuspackage = "Normal"
            mStatusVisa = "Normal"
            mVisaID = "{00000000-0000-0000-0000-000000000000}"
            mStatusDebit = "Normal"
            mStatusCredit = "Normal"
            mStatusTheodoi = "Normal"
            mTheodoiid = "{00000000-0000-0000-0000-000000000000}"


            mStatusCashLoan = "Normal"
            mCashLoanID = "{00000000-0000-0000-0000-000000000000}"

            blnUpdated = False

            SetDefaultGrid(dgdHBL, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

            mServiceClientID = "{00000000-0000-0000-0000-000000000000}"
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            mID = "{00000000-0000-0000-0000-000000000000}"
            QueryCombo()

            QueryUserReport()

            ' The saved layout profile is applied for every profile value except this one.
            If gOptCurProfile <> "CALTEZA_IOB" Then
                objProfile.Profile(gOptCurProfile, Me.Name, "Get")
            End If

            ' A non-zero mFlag means mText1 (a column) and mText2 (a value) were set beforehand.
            ' They become an "and column like N'%value%'" filter, and mFlag is then cleared so the
            ' next load is unfiltered.
            If mFlag = 0 Then
                QueryShipper("", 1, 0)
            Else
                QueryShipper("  and " & mText1 & " like N'%" & Replace(mText2, "'", "''") & "%'", 1, 0)
            End If

            mFlag = 0
            UpdateFrame()
            ' The form is sized to 90% of the main frame's height and 85% of its width.
            Me.Height = CShort(ctrFrmMain.Height * 0.9)
            Me.Width = CShort(ctrFrmMain.Width * 0.85)
            Me.Cursor = System.Windows.Forms.Cursors.Default

            ReFormat()
            Me.BackColor = gMaunen

            TabControl1.BackColor = gMauFra
            TabPage1.BackColor = gMauFra
            TabPage6.BackColor = gMauFra
            cmdCancel_Click(eventSender, eventArgs)
            cbotenCongty_Leave(eventSender, eventArgs)
            Exit Sub
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))

        End Try

    End Sub

    Private Sub frmListPort_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrHandle

        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrHandle
        ' Closing runs the cancel logic, so this user's billonline rows for the current key are
        ' deleted.
        cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    ''' <summary>
    ''' The left joins keep service-client rows that have no matching service, customer or contract,
    ''' leaving those names null. argCriteria is pasted between the joins and ORDER BY, so it must
    ''' begin with its own WHERE or AND and end with a space. Results are sorted newest update
    ''' first.
    ''' </summary>
    Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String

        On Error GoTo ErrHandle

        Dim strRet As String
        strRet = " select ServiceClientID,visa_serviceclient.ServiceID,visa_serviceclient.clientID,visa_serviceclient.contractID,sohopdong,Ref,company,servicename,ngaybooking,ngaythuchien,visa_serviceclient.ghichu,visa_serviceclient.UserUpdate ,visa_serviceclient.DateUpdate "
        strRet = strRet & " FROM visa_serviceclient left join visa_service on visa_serviceclient.serviceid=visa_service.serviceid left join customer on customer.customer_id=visa_serviceclient.clientid  left join visa_contract on visa_contract.contractID=visa_serviceClient.contractid  "
        strRet = strRet & "  "
        strRet = strRet & "  "

        If Not IsNothing(argCriteria) And argCriteria.Trim <> "" Then
            strRet = strRet & argCriteria
        End If
        strRet = strRet & "order by visa_serviceclient.dateupdate desc "

        MakeQueryPort = strRet

        Exit Function

' On error, whatever part of the string was already built is returned.
ErrHandle:
        MsgBox(msgErr(Me, Err.Description, ""))
        MakeQueryPort = strRet

    End Function

    ''' <summary>
    ''' COUNT(Port_Code) counts only rows whose Port_Code is not null. The Open call sits outside
    ''' the Try, so a failed query is raised to the caller, while a read that follows a successful
    ''' Open always closes the recordset.
    ''' </summary>
    Public Function CodePort() As Integer
        Dim rst As New ADODB.Recordset

        rst.Open("select Count(Port_Code) as CountNo from Port", strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)

        Try
            CodePort = rst.Fields("CountNo").Value
        Finally
            rst.Close()
        End Try
    End Function

    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub


End Class

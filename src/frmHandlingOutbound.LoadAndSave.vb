' Lists, edits and approves handling-outbound charge lines for house bills of lading, showing them
' in the dgdPort grid and writing them through ADODB recordsets. Form load resets the shared
' state, fills the lookup combos and sizes the form. The Add menu opens the fraUpdate frame with
' mStatus set to "Add", and cmdOK checks the debit and credit amounts before inserting or updating
' the row. After saving, cmdOK reloads the grid through QueryPort and returns mStatus to "Normal";
' cancel and form close reset the same state. mHandlingOutboundId holds the all-zero GUID when no
' saved record is targeted, which makes the next save insert a new row.
Imports VB = Microsoft.VisualBasic
Imports ADODB

Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmHandlingOutbound
    Inherits DevComponents.DotNetBar.Office2007Form

    'Query Currency
    'Query cbocharge
    Public Sub QueryCombo()
        ' Only charges with Continued=1 reach cbocharge, ordered by code; the currency combo is
        ' then rebuilt by hand from the Currency table.
        Try
            Dim strChargeID, strCharge, strSQL As String
            Dim ds As DataSet
            Dim i As Integer
            strChargeID = "Charge_ID"
            strCharge = "Charge_Code"
            strSQL = "Select * From Charge where Continued=1 Order By Charge_Code asc"
            loadDataToObject(cbocharge, strSQL, strChargeID, strCharge)

            strSQL = "Select Currency  from Currency"
            ds = New DataSet
            ds = ReadDataSet(strSQL)
            ' Items are cleared before the loop, so cbocurr ends up holding only the Currency
            ' values read here. With an empty table nothing is selected.
            cbocurr.Items.Clear()
            For i = 0 To ds.Tables(0).Rows.Count - 1
                cbocurr.Items.Add(ds.Tables(0).Rows(i).Item("Currency"))
            Next
            If cbocurr.Items.Count > 0 Then cbocurr.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Function CheckData() As Boolean
        On Error GoTo ErrorHandler

CheckData = False

CheckData = True

ExitProc:
    Exit Function
ErrorHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
    Resume ExitProc
End Function

    '**********************************
    '* Sub cmdCancel_Click
    '**********************************
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' The edit frame is hidden, the menu and grid are re-enabled and status returns to
        ' "Normal". Nothing entered in the frame is saved. Form close also runs this handler.
        On Error GoTo ErrorHandler

fraUpdate.Visible = False
ReFormat()
SetMenu(True)
mStatus = "Normal"
Call reText(mStatus)
dgdPort.Enabled = True

ExitProc:
    Exit Sub
ErrorHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
    Resume ExitProc
End Sub
    '**********************************
    '* Sub cmdFind_Click
    '**********************************
    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrorHandler

Dim strFilter As String
Dim strField As String

strFilter = MakeFilter(txtPort.Text, " ")
' The search runs only when the search text is non-blank and the chosen cboFind entry maps to a
' non-empty field ID through FindValueID; otherwise the click does nothing.
If txtPort.Text.Trim <> "" And FindValueID(cboFind, cboFind.Text.Trim) <> "" Then
    FindCombo(txtPort.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), Me.dgdPort)
End If

ExitProc:
    Exit Sub
ErrorHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
    Resume ExitProc
End Sub
    '**********************************
    '* Sub cmdOK_Click
    '**********************************
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler
        Dim rsQuery As New ADODB.Recordset

        Dim strSQL As String
        Dim blh_id, mf_filing_type As String
        Dim RowIndex As Integer = 0
        Dim intRecKey, i, k As Integer
        Dim ds As New DataSet

        ' Blank amount boxes become "0", so the Val checks below and the fields written later
        ' receive a number instead of empty text.
        If txtpricecredit.Text.Trim.Length = 0 Then txtpricecredit.Text = 0
        If txtPrice.Text.Trim.Length = 0 Then txtPrice.Text = 0
        If txttax.Text.Trim.Length = 0 Then txttax.Text = 0
        ' The test compares values, so "0.00" also counts as no amount. An entry carries a
        ' debit or a credit, never both.
        If Val(txtpricecredit.Text) <> 0 And Val(txtPrice.Text) <> 0 Then ' nhap ca qua hai
            DisplayMessage(True, "Chỉ được nhập 1 loại Debit hay Credit cùng 1 thời điểm.", "", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub

        End If
        ' Exactly one side must be non-zero: debit 100 with credit 0 passes, while both at 0 stops
        ' here before any database access.
        If Val(txtpricecredit.Text) = 0 And Val(txtPrice.Text) = 0 Then
            DisplayMessage(True, "Kiểm tra lại số liệu Price.", "", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub

        End If
        ' In Edit mode the current grid row is remembered and passed to QueryPort after the save.
        ' In Add mode RowIndex stays 0.
        If mStatus = "Edit" Then
            RowIndex = dgdPort.Rows(dgdPort.CurrentRow.Index).Index
        End If
        blh_id = FindValueID(cbobillmaster, cbobillmaster.Text)


        ds = New DataSet
        ' The filing type is copied from the selected house bill. If the bill is missing or
        ' discontinued, an empty string is stored.
        strSQL = "select mf_filing_type from billoflading_house where blh_id='" & Replace(blh_id, "'", "''") & "' and continued=1 "
        ds = ReadDataSet(strSQL)
        mf_filing_type = ""
        If ds.Tables(0).Rows.Count > 0 Then mf_filing_type = ds.Tables(0).Rows(0).Item("mf_filing_type").ToString
        If mStatus = "Add" Or mStatus = "Edit" Then
            strSQL = "SELECT * "
            strSQL = strSQL & "FROM handlingoutbound "
            ' The zero GUID is excluded, so in Add mode the query always reaches EOF and a new row
            ' with a fresh id is created below.
            strSQL = strSQL & "WHERE handlingoutboundid = '" & Replace(mHandlingOutboundId, "'", "''") & "' AND handlingoutboundid <> '{00000000-0000-0000-0000-000000000000}' and continued=1 "
            ' The third option value 1 makes ADODB treat strSQL as command text.
            rsQuery.Open(strSQL, strconn, 2, 3, 1) 'adOpenDynamic,adLockOptimistic
            With rsQuery
                If rsQuery.EOF Then
                    .AddNew()
                    .Fields("handlingoutboundid").Value = uniqueidentifier.NewId()
                End If
                ' Variable.keyref receives the id of the row just written, whether it was inserted
                ' or already existed.
                Variable.keyref = CStr(.Fields("handlingoutboundid").Value)
                ' bl_id is stored as the FindValueID result wrapped in braces.
                .Fields("bl_id").Value = "{" + FindValueID(cbobillmaster, cbobillmaster.Text) + "}"
                .Fields("agencyname").Value = cboagencyname.Text
                .Fields("mf_filing_type").Value = mf_filing_type
                .Fields("priceDebittruocthue").Value = txtPriceDebitTruocthue.Text
                .Fields("taxpriceDebit").Value = txtTaxPriceDebit.Text
                .Fields("priceDebit").Value = txtPrice.Text
                .Fields("priceCredittruocthue").Value = txtPriceCreditTruocthue.Text
                .Fields("taxpriceCredit").Value = txtTaxPricecredit.Text
                .Fields("priceCredit").Value = txtpricecredit.Text
                .Fields("tax").Value = txttax.Text
                .Fields("currency").Value = cbocurr.Text
                ' Both remark fields are trimmed and upper-cased before saving.
                .Fields("remarks").Value = UCase(Trim(txtremarks.Text))
                .Fields("remarkscredit").Value = UCase(Trim(txtRemarksCredit.Text))
                .Fields("charge_code").Value = cbocharge.Text
                .Fields("thanhtoan").Value = chkPayment.Checked
                .Fields("chungtu").Value = txtDoc.Text
                .Fields("ngaythanhtoan").Value = txtDate.Text
                .Fields("show").Value = txtShow.Text
                .Fields("soptpc").Value = txtSoPTPC.Text
                .Fields("checkprint").Value = chkprint.Checked
                ' If Update fails, control jumps to the handler, which closes the recordset and
                ' leaves the frame open with mStatus unchanged, so the user can retry.
                .Update()
            End With
            rsQuery.Close()
            dgdPort.Enabled = True
            fraUpdate.Visible = False
            ReFormat()
            SetMenu(True)

            QueryPort(mFilter, 1, RowIndex)   'Neu bo 1 dong no se ko update
            mStatus = "Normal"
            ' blnUpdated records that at least one save happened since the form loaded;
            ' frmListPort_Load resets it to False.
            blnUpdated = True
        End If
        ' This runs even when mStatus is neither "Add" nor "Edit"; in that case nothing is
        ' written.
        Call reText(mStatus)

ExitProc:
        ' Reached both after a normal save and after the error handler has closed the recordset.
        rsQuery = Nothing
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rsQuery)
        Resume ExitProc
    End Sub
    ''' <summary>
    ''' All continued booking notifications are listed in BookingNo order, with
    ''' containeroutboundnotifyid as the value.
    ''' </summary>
    Public Sub QueryBooking()
        On Error GoTo ErrorHandler
        cboBooking.Items.Clear()
        Dim strValueMember As String
        Dim strDisplayMember As String
        Dim strSQL As String

        strValueMember = "containeroutboundnotifyid"
        strDisplayMember = "bookingNo"
        strSQL = "Select containeroutboundnotifyid, bookingNo From containeroutboundnotify where continued=1 Order By BookingNo "
        loadDataToObject_(cboBooking, strSQL, strValueMember, strDisplayMember)

ExitProc:
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Resume ExitProc
    End Sub
    ''' <summary>
    ''' Only continued house bills of the given booking are listed. Quotes in BookingID are doubled
    ''' before it is placed in the SQL text.
    ''' </summary>
    Public Sub QueryBillmaster(ByVal BookingID As String)
        On Error GoTo ErrorHandler
        cbobillmaster.Items.Clear()
        Dim strValueMember As String
        Dim strDisplayMember As String
        Dim strSQL As String

        strValueMember = "blh_id"
        strDisplayMember = "blh_no"
        strSQL = "Select blh_id, blh_no From billoflading_house where containeroutboundnotifyid= '" + Replace(BookingID, "'", "''") + "' and continued= 1 Order By blh_no"
        loadDataToObject_(cbobillmaster, strSQL, strValueMember, strDisplayMember)

ExitProc:
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Resume ExitProc
    End Sub
    ''' <summary>
    ''' This overload lists every continued house bill, regardless of booking.
    ''' </summary>
    Public Sub QueryBillmaster()
        On Error GoTo ErrorHandler
        cbobillmaster.Items.Clear()
        Dim strValueMember As String
        Dim strDisplayMember As String
        Dim strSQL As String

        strValueMember = "blh_id"
        strDisplayMember = "blh_no"
        strSQL = "Select blh_id, blh_no From billoflading_house where continued=1 Order By blh_no"
        loadDataToObject_(cbobillmaster, strSQL, strValueMember, strDisplayMember)

ExitProc:
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Resume ExitProc
    End Sub
    ''' <summary>
    ''' In frmListPort_Load this runs before QueryCombo, which then clears cbocurr and refills it.
    ''' </summary>
    Public Sub QueryCurr()
        On Error GoTo ErrorHandler
        Dim strValueMember As String
        Dim strDisplayMember As String
        Dim strSQL As String

        strValueMember = "currencyid"
        strDisplayMember = "currency"
        strSQL = "Select currencyid, currency From currency  where continued=1 Order By currency"
        loadDataToObject(cbocurr, strSQL, strValueMember, strDisplayMember)

ExitProc:
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Resume ExitProc
    End Sub
    ''' <summary>
    ''' This overload clears cboagencyname but fills cboCus. Each item is the text note ' - ' note1,
    ''' which serves as both the value and the display member, with duplicates removed by DISTINCT.
    ''' </summary>
    Public Sub QueryAgency(ByVal BookingID As String)
        On Error GoTo ErrorHandler
        cboagencyname.Items.Clear()
        Dim strValueMember As String
        Dim strDisplayMember As String
        Dim strSQL As String
        strValueMember = "note"
        strDisplayMember = "note"
        strSQL = "Select distinct note +' - '+ note1 as note From freightsale  where containeroutboundnotifyid='" + Replace(BookingID, "'", "''") + "' and continued=1 order by note "
        loadDataToObject_(cboCus, strSQL, strValueMember, strDisplayMember)

ExitProc:
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Resume ExitProc
    End Sub
    ''' <summary>
    ''' All continued customers are listed by company name, with Customer_id as the value.
    ''' </summary>
    Public Sub QueryAgency()
        On Error GoTo ErrorHandler
        cboagencyname.Items.Clear()
        Dim strValueMember As String
        Dim strDisplayMember As String
        Dim strSQL As String

        strValueMember = "Customer_id"
        strDisplayMember = "Company"
        strSQL = "Select Customer_id,  company From customer  where continued=1 Order By company"
        loadDataToObject_(cboagencyname, strSQL, strValueMember, strDisplayMember)

ExitProc:
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Resume ExitProc
    End Sub
    Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler

' The zero GUIDs mark that no record is selected, so the first save after Add inserts a new row.
mStatus = "Normal"
blnUpdated = False
keyref = ""

gIndebit1 = ""
Call SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
mHandlingOutboundId = "{00000000-0000-0000-0000-000000000000}"
Variable.Varid = "{00000000-0000-0000-0000-000000000000}"
Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
fraUpdate.Visible = False
' The combos are filled before the profile and frame layout are applied, with QueryCurr ahead of
' QueryCombo.
LoadComboFind(cboFind, dgdPort)
QueryAgency()
QueryBillmaster()
QueryCurr()
QueryCombo()
QueryBooking()
' Saved profile settings are fetched for every profile except "CALTEZA_IOB".
If gOptCurProfile <> "CALTEZA_IOB" Then
    objProfile.Profile(gOptCurProfile, Me.Name, "Get")
End If
UpdateFrame()
' The form takes 90% of ctrFrmMain's height and 85% of its width; a 1000-pixel-high main frame
' gives 900. CShort limits the result to 32767.
Me.Height = CShort(ctrFrmMain.Height * 0.9)
Me.Width = CShort(ctrFrmMain.Width * 0.85)

Me.Cursor = System.Windows.Forms.Cursors.Default
ReFormat()
Me.BackColor = gMaunen
fraUpdate.BackColor = gMauFra

ExitProc:
    Exit Sub
ErrorHandler:
    MsgBox(msgErr(Me, Err.Description, ""))
    Resume ExitProc
End Sub

    ''' <summary>
    ''' The handler has no statements between its error-handling labels.
    ''' </summary>
    Private Sub frmListPort_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize

        On Error GoTo ErrorHandler


ExitProc:
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Resume ExitProc
    End Sub
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrorHandler
        ' Closing the form runs the cancel logic so that the status and menu are reset. After an
        ' error the message is shown and the handler simply ends.
        cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' The SELECT is built from strCarrierSelect, the column list with left joins to the house bill
    ''' and the booking, the filter, and strCarrierOrder1. The index argument is not read.
    ''' </summary>
    Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrorHandler
        MakeQueryPort = strCarrierSelect
        MakeQueryPort = MakeQueryPort & " show,[fileno] as ref,handlingoutboundid,handlingoutbound.bl_id,charge_code,checkPrint,billoflading_house.blh_no as bl_no , handlingoutbound.agencyname,pricedebittruocthue,taxpricedebit,pricedebit,pricecredittruocthue,taxpricecredit,pricecredit,handlingoutbound.tax as tax ,handlingoutbound.currency as currency ,thanhtoan,chungtu,ngaythanhtoan,soptpc,handlingoutbound.remarks,handlingoutbound.remarkscredit,handlingoutbound.userid,handlingoutbound.updatetime,handlingoutbound.approve,handlingoutbound.editable,handlingoutbound.continued FROM (handlingoutbound left join billoflading_house on handlingoutbound.bl_id=billoflading_house.blh_id ) left join containeroutboundnotify on  containeroutboundnotify.containeroutboundnotifyid= billoflading_house.containeroutboundnotifyid "

        MakeQueryPort = MakeQueryPort & "WHERE (handlingoutboundid = '{00000000-0000-0000-0000-000000000000}') "
        MakeQueryPort = MakeQueryPort & "OR ("
        MakeQueryPort = MakeQueryPort & " handlingoutbound.Continued = 1 "
        ' SQL gives AND precedence over OR, so this keeps the zero-GUID row plus continued rows
        ' that have a non-zero credit or debit. A continued row with both amounts at '0' is left
        ' out.
        MakeQueryPort = MakeQueryPort & ") and (pricecredit<>'0' or pricedebit <>'0') "
        ' argCriteria is appended verbatim after the WHERE clause, so it must begin with its own
        ' connector such as " AND ...".
        If Not IsNothing(argCriteria) AndAlso argCriteria.Trim <> "" Then
            MakeQueryPort = MakeQueryPort & argCriteria
        End If

        MakeQueryPort = MakeQueryPort & strCarrierOrder1
ExitProc:
        Exit Function
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Resume ExitProc
    End Function

    ''' <summary>
    ''' Returns the number of Port rows. The routine has no error handler, so any failure propagates
    ''' to the caller.
    ''' </summary>
    Public Function CodePort() As Integer
        Dim rsResult As New ADODB.Recordset

        rsResult.Open("select Count(Port_Code) as CountNo from Port", strconn, 2, 3, 1)
        CodePort = rsResult.Fields("CountNo").Value
        rsResult.Close()

    End Function

    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrorHandler

        ' Add opens only from "Normal" status and only when the user holds the Add right;
        ' otherwise the access message is shown, including while an add or edit is already open.
        If mStatus = "Normal" And UserRightForm.UserRight("frmHandlingOutbound", "Add") Then
            dgdPort.Enabled = False
            fraUpdate.Visible = True
            ReFormat()

            SetMenu(False)
            ' Resetting the id to the zero GUID makes cmdOK insert a new record rather than
            ' overwrite the last one edited.
            mHandlingOutboundId = "{00000000-0000-0000-0000-000000000000}"
            dgdview.DataSource = Nothing
            mStatus = "Add"
            Call reText(mStatus)
            ''
            txttax.Text = "0"
            txtPrice.Text = "0"
            txtpricecredit.Text = "0"
            cbocurr.Text = "USD"
            txtremarks.Text = ""
            txtSoPTPC.Text = ""
            txtDate.Text = ""
            txtDoc.Text = ""
            cmdOK.Enabled = True
            ''
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End If


ExitProc:
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        Resume ExitProc
    End Sub
    Public Sub ApprovePort()
        On Error GoTo ErrorHandler

        Dim strSQL As String
        Dim RowIndex As Integer
        Dim varApprove As Boolean
        RowIndex = dgdPort.CurrentRow.Index
        ' A null Editable value does not block approval; only an explicit False or a missing
        ' Approve right does.
        If (Not IsDBNull(dgdPort("Editable", RowIndex).Value) AndAlso Not dgdPort("Editable", RowIndex).Value) Or Not UserRightForm.UserRight("frmhandlingoutbound", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Phải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            QueryPort(mFilter, 1, RowIndex)   'Neu bo 1 dong no se ko update
        Else
            ' The form-level recordset rsPortList is reused here, so it must be closed before this
            ' runs again; the handler closes it on error.
            strSQL = "Select * from handlingoutbound where handlingoutboundid= '" + Replace(dgdPort("handlingoutboundid", RowIndex).Value.ToString, "'", "''") + "'"
            rsPortList.Open(strSQL, strconn, 2, 3, 1) 'adOpenDynamic, adLockOptimistic
            ' Approve is flipped rather than set, so a second call withdraws the approval; a null
            ' Approve counts as unapproved.
            varApprove = IsDBNull(rsPortList.Fields("Approve").Value) OrElse Not rsPortList.Fields("Approve").Value
            ' Update with a field name and value writes the new Approve flag straight to the
            ' opened row.
            rsPortList.Update("Approve", varApprove)
            rsPortList.Close()
        End If
        ' The grid is reloaded in both branches so it shows the current Approve state at the same
        ' row.
        QueryPort(mFilter, 1, RowIndex)
ExitProc:
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(rsPortList)
        Resume ExitProc
    End Sub

End Class

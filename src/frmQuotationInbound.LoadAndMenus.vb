' Drives the inbound quotation form: loading it, listing quotations, adding, editing, saving and
' deleting them, and totalling their debit and credit freight charges. The form's mode lives in
' mStatus ("Normal", "Add" or "Edit"), and the current record in mQuotationId. smnuAdd_Click and
' smnuEdit_Click switch the form into an editing mode, lock the menu and open the tab page.
' cmdOK_Click then writes the quotation back through an ADODB recordset and returns to "Normal".
' The list grid dgdPort is always refilled through Query, which builds its SQL in MakeQueryPort.
' The charge grids are filled by queryrate and queryrateCredit, and tong adds up what those grids
' show.
Option Strict Off
Option Explicit On

Imports ADODB
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Partial Public Class frmQuotationInbound
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Totals the charge lines of the current quotation. It first binds dgddebitGrid1 and
    ''' dgdCreditGrid1 to fresh debit and credit queries. It then sums the cells already loaded in
    ''' dgdDebitGrid and dgdCreditGrid, so queryrate and queryrateCredit must run first. For
    ''' example, debit pricetruocthue rows of 100 and 50 and one credit row of 30 give txtprofitusd
    ''' = 120.00.
    ''' </summary>
    Public Sub tong()
        Try
            Dim dsDebit As New DataSet
            Dim dsCredit As New DataSet
            Dim i As Integer
            Dim strcreditgrid As String
            Dim strdebitgrid As String
            Dim dbldebittruocthue As Double
            Dim dblcredittruocthue As Double
            Dim dbldebitsauthue As Double
            Dim dblcreditsauthue As Double
            strdebitgrid = "Select inboundid,inboundfreightid,customerid,itemid,company,charge_code as item,currency,containertype,unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia,vitri "
            strdebitgrid = strdebitgrid + " From inboundfreight left join customer on inboundfreight.customerid=customer.customer_id  left join charge on inboundfreight.itemid=charge.charge_id "
            strdebitgrid = strdebitgrid + "Where  quotationid='" & Replace(mQuotationId, "'", "''") & "'  and debitcredit='Debit'"
            dsDebit = ReadDataSet(strdebitgrid)
            dgddebitGrid1.DataSource = dsDebit.Tables(0)
            strcreditgrid = "Select inboundid,inboundfreightid,customerid,itemid,company,charge_code as item,currency,containertype,unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia,vitri "
            strcreditgrid = strcreditgrid + " From inboundfreight left join customer on inboundfreight.customerid=customer.customer_id  left join charge on inboundfreight.itemid=charge.charge_id "
            ' Unlike the debit query above, the credit lines here are ordered by charge_code.
            strcreditgrid = strcreditgrid + "Where  quotationid='" & Replace(mQuotationId, "'", "''") & "'  and debitcredit='Credit'  order by charge_code"
            dsCredit = ReadDataSet(strcreditgrid)
            dgdCreditGrid1.DataSource = dsCredit.Tables(0)
            dbldebittruocthue = 0
            dblcredittruocthue = 0
            dbldebitsauthue = 0
            dblcreditsauthue = 0
            ' Each cell is converted on its own inside its own Try. A blank or non-numeric cell
            ' makes CDbl throw, and that row is skipped for that one sum only; the other totals
            ' still count it.
            If dgddebitGrid.RowCount > 0 Then
                For i = 0 To dgddebitGrid.RowCount - 1
                    Try
                        dbldebittruocthue = dbldebittruocthue + CDbl(dgdDebitGrid.Item("pricetruocthue_debit", i).Value)
                    Catch slh As Exception
                    End Try
                    Try
                        dbldebitsauthue = dbldebitsauthue + CDbl(dgdDebitGrid.Item("pricenotaxvnd_debit", i).Value)
                    Catch slh As Exception
                    End Try
                Next
            End If
            If dgdCreditGrid.RowCount > 0 Then
                For i = 0 To dgdCreditGrid.RowCount - 1
                    Try
                        dblcredittruocthue = dblcredittruocthue + CDbl(dgdCreditGrid.Item("pricetruocthue_credit", i).Value)
                    Catch slh As Exception
                    End Try
                    Try
                        dblcreditsauthue = dblcreditsauthue + CDbl(dgdCreditGrid.Item("pricenotaxvnd_credit", i).Value)
                    Catch slh As Exception
                    End Try
                Next
            End If
            ' The totals go through ToString and back into FormatNumber with two decimals. The VND
            ' profit below is rounded to whole units instead.
            txttongthuUSD.Text = FormatNumber(dbldebittruocthue.ToString, 2)
            txttongchiUSD.Text = FormatNumber(dblcredittruocthue.ToString, 2)
            txttongthuVND.Text = FormatNumber(dbldebitsauthue.ToString, 2)
            txttongchiVND.Text = FormatNumber(dblcreditsauthue.ToString, 2)
            txtprofitusd.Text = FormatNumber(dbldebittruocthue - dblcredittruocthue, 2)
            txtprofitvnd.Text = FormatNumber(dbldebitsauthue - dblcreditsauthue, 0)
        Catch slh As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Saves the quotation being added or edited. In any other mode it does nothing. Any failure is
    ''' shown through msgErr, and the form then stays in its editing mode.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Try
            Dim rs As New ADODB.Recordset
            Dim strSQL As String
            Dim mCurRow As Integer = 0
            ' The selected list row is noted before saving, so that Query can be asked for the
            ' same position after the list reloads.
            If mStatus = "Edit" Then mCurRow = dgdPort.CurrentRow.Index
            If mStatus = "Add" Or mStatus = "Edit" Then
                Try
                    ' The current row is copied to history before it is overwritten. A failure
                    ' here is ignored, so the save still goes ahead.
                    copyHistory("quotation", "quotationid", mQuotationId, "history")
                Catch slh As Exception
                End Try
                strSQL = "SELECT * "
                strSQL = strSQL & "FROM quotation "
                strSQL = strSQL & "WHERE quotationid = '" & Replace(mQuotationId, "'", "''") & "'  "
                rs.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                With rs
                    ' If no quotation matches mQuotationId, a new row is appended with a freshly
                    ' generated id. Otherwise the existing row is updated in place.
                    If rs.EOF Then
                        .AddNew()
                        .Fields("quotationid").Value = uniqueidentifier.NewId()
                    End If
                    ' The customer id is looked up from the combo's text and wrapped in braces to
                    ' match the stored identifier format.
                    .Fields("customer_id").Value = "{" & FindValueID(cbocus, cbocus.Text) & "}"
                    .Fields("quotationNo").Value = txtquotationNo.Text
                    .Fields("terms").Value = txtterms.Text
                    .Fields("validdate").Value = txtvaliddate.Text
                    .Fields("type").Value = cboType.Text
                    .Fields("pol").Value = cboPortOfLoading.Text
                    .Fields("pod").Value = cboPortOfUnLoading.Text
                    .Fields("transittime").Value = txtTransittime.Text
                    .Fields("transitport").Value = cboTransitPort.Text
                    .Fields("shippingline").Value = cboShippingLines.Text
                    .Fields("salename").Value = cboSalename.Text
                    .Fields("frequency").Value = txtFrequency.Text
                    .Fields("remarks").Value = txtremarks.Text
                    .Fields("routing").Value = txtroutingcode.Text
                    .Update()
                End With
                rs.Close()
                dgdPort.Enabled = True
                ' Once the save succeeds, the form goes back to Normal. The menu is unlocked, the
                ' list is reloaded and the OK button is disabled. blnUpdated records that data
                ' changed.
                SetMenu(True)
                Query(mFilter, 1, mCurRow)
                mStatus = "Normal"
                mStatusRate = "Normal"
                cmdOK.Enabled = False
                blnUpdated = True
                reText(mStatus)
                queryrate()
            End If
        Catch slh As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    ''' <summary>
    ''' Resets every mode to Normal and every id field to the empty-guid text. It then prepares the
    ''' list grid and fills the lookup combos. After that it loads the saved layout profile, sizes
    ''' the form relative to ctrFrmMain and applies the colours. The tab page stays hidden until Add
    ''' or Edit is chosen.
    ''' </summary>
    Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ShowError
        mStatus = "Normal"
        mStatusRate = "Normal"
        mStatusRateCredit = "Normal"
        mRateCreditId = "{00000000-0000-0000-0000-000000000000}"
        blnUpdated = False
        SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        mQuotationId = "{00000000-0000-0000-0000-000000000000}"
        mRateId = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        TabControl1.Visible = False
        Dim obj As Object = New Object
        obj = cboPortOfLoading
        ' Each port combo is filled only when it is still empty, so reloading the form does not
        ' add duplicate entries.
        If cboPortOfLoading.Items.Count = 0 Then
            QueryPort(obj)
        End If
        obj = cboPortOfUnLoading
        If obj.Items.Count = 0 Then
            QueryPort(obj)
        End If
        obj = cboTransitPort
        If obj.Items.Count = 0 Then
            QueryPort(obj)
        End If
        QueryShippingline()
        QueryCombo()
        ' The stored profile is skipped for the "CALTEZA_IOB" profile only.
        If gOptCurProfile <> "CALTEZA_IOB" Then
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        UpdateFrame()
        ' The height is 90% and the width 85% of the main frame. CShort overflows above 32767, and
        ' that error would land in ShowError.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra
        reFormat()
        Exit Sub
ShowError:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Private Sub frmListPort_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ShowError
        Exit Sub
ShowError:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ShowError
        ' Closing the form runs the same handler as Cancel, so any pending edit is abandoned the
        ' same way.
        cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
ShowError:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Builds the list query for active quotations (Continued = 1), joined to the customer's
    ''' company name. Users in the SALE department, compared without regard to case, see only
    ''' quotations whose salename equals strUserId. argCriteria is appended straight after the last
    ''' condition, so it must begin with its own connector. For example, " and type='FCL'" yields
    ''' "...Continued = 1  and type='FCL'".
    ''' </summary>
    Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ShowError
        Dim strSQL As String
        If UCase(gDepartment) = "SALE" Then
            strSQL = "select quotation.*,customer.company "
            strSQL = strSQL & " FROM quotation left join customer on quotation.customer_id=customer.customer_id "
            strSQL = strSQL & "WHERE  "
            strSQL = strSQL & ""
            strSQL = strSQL & " quotation.salename='" & Replace(strUserId, "'", "''") & "' and quotation.Continued = 1 "
            strSQL = strSQL & " "
            If Not IsNothing(argCriteria) And argCriteria <> "" Then
                MakeQueryPort = strSQL & argCriteria
            Else
                MakeQueryPort = strSQL
            End If
        Else
            strSQL = "select quotation.*,customer.company "
            strSQL = strSQL & " FROM quotation left join customer on quotation.customer_id=customer.customer_id "
            strSQL = strSQL & "WHERE  "
            strSQL = strSQL & ""
            strSQL = strSQL & " quotation.Continued = 1 "
            strSQL = strSQL & " "
            If Not IsNothing(argCriteria) And argCriteria <> "" Then
                MakeQueryPort = strSQL & argCriteria
            Else
                MakeQueryPort = strSQL
            End If
        End If

        Exit Function
ShowError:
        MsgBox(msgErr(Me, Err.Description))
    End Function
    ''' <summary>
    ''' Returns the number of rows in Port. The numeric arguments are the ADO constants for a
    ''' dynamic cursor, optimistic locking and a text command.
    ''' </summary>
    Function CodePort() As Integer
        Dim rs As New ADODB.Recordset
        rs.Open("select Count(Port_Code) as CountNo from Port", strconn, 2, 3, 1)
        CodePort = rs.Fields("CountNo").Value
    End Function
    ''' <summary>
    ''' Enters Add mode only from Normal and only with the Add right. Otherwise it shows the access
    ''' message. The ids are reset, and the debit grid is reloaded for the reset id.
    ''' </summary>
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ShowError
        If mStatus = "Normal" And UserRight("mnuquotation", "Add") = True Then
            dgdPort.Enabled = False
            TabControl1.Visible = True
            reFormat()
            SetMenu(False)
            mQuotationId = "{00000000-0000-0000-0000-000000000000}"
            mRateId = "{00000000-0000-0000-0000-000000000000}"
            mStatus = "Add"
            reText(mStatus)
            cmdOK.Enabled = True
            queryrate()
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"))
        End If
        Exit Sub
ShowError:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Deletes one quotation by its quotationid. The delete right is checked and the user is asked
    ''' to confirm for each row. Anything other than OK leaves the row in place.
    ''' </summary>
    Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ShowError
        Dim rs As New ADODB.Recordset
        Dim cmd As New ADODB.Command
        Dim strPort As String
        If UserRight("mnuquotation", "Delete") = False Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access right to carry out.", "Bạn Cần Đựơc Cấp Quyền"))
            Exit Sub
        End If
        strPort = "Delete the Quotation: " & dgdPort.Item("quotationno", index).Value.ToString
        If ConfirmMessage(True, strPort) <> vbOK Then Exit Sub
        cmd.ActiveConnection = strconn
        cmd.CommandText = "delete from quotation where quotationid= '" & Replace(dgdPort.Item("quotationid", index).Value.ToString, "'", "''") & "' "
        cmd.Execute()
        Exit Sub
ShowError:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Shows a notice first, then passes every selected row to DeleteRow, so each row is checked
    ''' and confirmed separately. Afterwards the list is reloaded from the top.
    ''' </summary>
    Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        Dim i As Integer
        Dim iCount As Integer
        Dim strMsg As System.Text.StringBuilder
        iCount = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If iCount = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.")
            Exit Sub
        End If
        DisplayMessage(True, "Lưu ý : Bạn cần xóa hết các Freight & Surcharges trước khi xóa SI.!")
        If iCount > 0 Then
            strMsg = New System.Text.StringBuilder
            For i = 0 To iCount - 1
                DeleteRow(dgdPort.SelectedRows(i).Index)
            Next i
        End If
        Query(mFilter, 1, 0)
    End Sub

    ''' <summary>
    ''' Enters Edit mode for the current row from Normal with the Edit right. It shrinks the list
    ''' grid to make room for the tab page and loads the record's fields. It then fills both charge
    ''' grids before tong, because tong sums what those grids contain.
    ''' </summary>
    Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ShowError
        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu")) : Exit Sub
        End If
        Dim iRow As Integer = dgdPort.CurrentRow.Index
        If iRow < 0 Then Exit Sub
        If mStatus = "Normal" And UserRight("mnuQuotation", "Edit") = True Then
            dgdPort.Height = 306
            dgdPort.Enabled = False
            TabControl1.Visible = True
            reFormat()
            SetMenu(False)
            mQuotationId = dgdPort.Item("quotationId", iRow).Value.ToString
            mStatus = "Edit"
            reText(mStatus)
            RefreshData(iRow)
            cmdOK.Enabled = True
            queryrate()
            queryrateCredit()
            tong()
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
        End If
        Exit Sub
ShowError:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Loads the debit charge lines of mQuotationId into dgdDebitGrid through the shared oTblEquip
    ''' field, then numbers the rows. On any error, the grid keeps its previous data.
    ''' </summary>
    Sub queryrate()
        Try
            Dim strSQL As String
            strSQL = "Select inboundid,inboundfreightid,customerid,itemid,company,charge_code as item,currency,containertype,unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia,vitri "
            strSQL = strSQL + " From inboundfreight left join customer on inboundfreight.customerid=customer.customer_id  left join charge on inboundfreight.itemid=charge.charge_id "
            strSQL = strSQL + "Where  quotationid='" & Replace(mQuotationId, "'", "''") & "'  and debitcredit='Debit'"
            oTblEquip = ReadTable(strSQL)
            dgddebitGrid.DataSource = oTblEquip
            Me.Cursor = System.Windows.Forms.Cursors.Default
            InsertAutoNumberToGrid(dgdDebitGrid)
        Catch slh As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same as queryrate but for the credit lines. Because it reuses oTblEquip, that field holds
    ''' the credit table after both calls. The lines come back unordered here.
    ''' </summary>
    Sub queryrateCredit()
        Try
            Dim strSQL As String
            strSQL = "Select inboundid,inboundfreightid,customerid,itemid,company,charge_code as item,currency,containertype,unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia,vitri "
            strSQL = strSQL + " From inboundfreight left join customer on inboundfreight.customerid=customer.customer_id  left join charge on inboundfreight.itemid=charge.charge_id "
            strSQL = strSQL + "Where  quotationid='" & Replace(mQuotationId, "'", "''") & "'  and debitcredit='Credit'"
            oTblEquip = ReadTable(strSQL)
            dgdCreditGrid.DataSource = oTblEquip
            Me.Cursor = System.Windows.Forms.Cursors.Default
            InsertAutoNumberToGrid(dgdCreditGrid)
        Catch slh As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the caption from the status. Any value other than the three listed leaves the caption
    ''' unchanged.
    ''' </summary>
    Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Quotation Inbound"
        ElseIf mStatus = "Edit" Then
            Me.Text = "Quotation Inbound -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Quotation Inbound -> Add."
        End If
    End Sub
    ''' <summary>
    ''' Same caption switch as reText, worded for the rate view.
    ''' </summary>
    Sub reTextrate(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Quotation rate Inbound "
        ElseIf mStatus = "Edit" Then
            Me.Text = "Quotation rate Inbound -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Quotation rate Inbound -> Add."
        End If
    End Sub
    Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
        On Error GoTo ShowError
        Me.Close()
        Exit Sub
ShowError:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Refills dgdPort from the database through MakeQueryPort. A Nothing criteria string falls
    ''' back to the unfiltered query. The filled table is also kept in oTable, and an empty result
    ''' shows a "no data" message.
    ''' </summary>
    Private Sub Query(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ShowError
        ' Tao ket noi
        Dim dscmd As SqlDataAdapter
        Dim dtcmd As SqlCommand
        Dim cnsua As New SqlConnection(strconnDG)
        Dim dsPort As New DataSet
        Dim strSQL As String
        ' Dua tren dieu kien gom de truy xuat du lieu
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryPort()
        Else
            strSQL = MakeQueryPort(argCriteria, index)
        End If
        dtcmd = New SqlCommand(strSQL, cnsua)
        dscmd = New SqlDataAdapter(dtcmd)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        cnsua.Open()
        dscmd.Fill(dsPort, "PortList")
        cnsua.Close()
        oTable = dsPort.Tables(0)
        dgdPort.DataSource = dsPort.Tables("PortList")
        ' The grid is re-enabled here because Add and Edit disable it, and every save or cancel
        ' path returns through this reload.
        If dgdPort.Enabled = False Then
            dgdPort.Enabled = True
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
        If dgdPort.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"))
        End If
        InsertAutoNumberToGrid(dgdPort)
        Exit Sub
ShowError:
        ' On failure the connection is closed before the error is shown, so a failed fill does not
        ' leave it open.
        If cnsua IsNot Nothing Then cnsua.Close()
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Enables or disables the whole menu strip at once. Add and Edit lock it, and a successful
    ''' save unlocks it, so that only one operation runs at a time.
    ''' </summary>
    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ShowError
        MenuStrip.Enabled = argVisible
        Exit Sub
ShowError:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Private Sub UpdateFrame()
        On Error GoTo ShowError
        Exit Sub
ShowError:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
End Class

' Runs the quotation form's startup, list queries and menu commands, driven by the shared string
' mStatus ("Normal", "Add", "Edit"). Load fills the port, shipping line and other combo lists,
' restores the saved menu state and sizes the form against ctrFrmMain. Add and Edit hide the main
' grid behind TabControl1, set mQuotationId, and then reload the Debit and Credit charge grids for
' that id. Delete removes the selected quotations one by one and then re-runs Query with mFilter.
Option Strict Off
Option Explicit On
Imports adodb
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		
	End Sub
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
	End Sub
	''' <summary>
	''' Status fields are set before any loading, so the menu handlers see "Normal" from the start;
	''' any error skips the rest of the setup, including restoring the cursor.
	''' </summary>
	Private Sub frmListPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		On Error GoTo ErrHandler
		mStatus = "Normal"
        mStatusRate = "Normal"
        mStatusRateCredit = "Normal"
        mRateCreditId = "{00000000-0000-0000-0000-000000000000}"
        chkbill.Checked = True
		blnUpdated = False
		SetDefaultGrid(dgdPort, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        mQuotationId = "{00000000-0000-0000-0000-000000000000}"
		mRateId = "{00000000-0000-0000-0000-000000000000}"
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		TabControl1.Visible = False
		' The combo is passed as a late-bound Object, which Option Strict Off allows; each port
		' list is filled only while it is empty, so loading again adds no duplicates.
		Dim iX As New Object
        iX = cboPortOfLoading
        If cboPortOfLoading.Items.Count = 0 Then
            QueryPort(iX)

        End If
        'Load Port Of UnLoading
        iX = cboPortOfUnLoading
        If iX.Items.Count = 0 Then
            QueryPort(iX)

        End If
        'Load Port Of Transit
        iX = cboTransitPort
        If iX.Items.Count = 0 Then
            QueryPort(iX)

        End If
        QueryShippingline()
        QueryCombo()
        ' Đọc trạng thái của các Menu là Cần thiết lưu lại
        If gOptCurProfile <> "CALTEZA_IOB" Then
			objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        ' End đọc trạng thái
        UpdateFrame()
        ' CShort rounds to the nearest whole number, so a main frame of 800 by 1000 gives a height
        ' of 720 and a width of 850.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.BackColor = gMaunen
		fraUpdate.BackColor = gMauFra
		ReFormat()
		Exit Sub
ErrHandler: 
		MsgBox(msgErr(Me, Err.Description, ""))
	End Sub
	Private Sub frmListPort_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		On Error GoTo ErrHandler
		
		Exit Sub
ErrHandler: 
		MsgBox(msgErr(Me, Err.Description, ""))
	End Sub
	''' <summary>
	''' Closing the form, including through smnuExit, ends by running the cancel handler.
	''' </summary>
	Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrHandler
        cmdCancel_Click(eventSender, eventArgs)
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Builds the quotation list query, always restricted to Continued = 1. When gDepartment is
    ''' "sale" in any letter case, it keeps only rows whose salename equals strUserId, with quotes
    ''' doubled. argCriteria is appended verbatim right after "Continued = 1 ", so it must begin
    ''' with its own connector. For example, "and quotationno like 'Q%'" gives "...
    ''' quotation.Continued = 1 and quotationno like 'Q%'". On error it returns whatever SQL was
    ''' built so far.
    ''' </summary>
    Private Function MakeQueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo ErrHandler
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
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        MakeQueryPort = strSQL
	End Function
	''' <summary>
	''' Returns the number of Port rows with a non-null Port_Code. There is no error handler, so
	''' failures reach the caller.
	''' </summary>
	Public Function CodePort() As Integer
		Dim rs As New adodb.Recordset
		rs.Open("select Count(Port_Code) as CountNo from Port", strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
		CodePort = rs.Fields("CountNo").Value
		rs.Close()
		
	End Function
	
	''' <summary>
	''' Both conditions are checked with a non-short-circuit And. If mStatus is not "Normal" or the
	''' user lacks the Add right, only the access message is shown.
	''' </summary>
	Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuAdd.Click
		On Error GoTo ErrHandler
		If mStatus = "Normal" And UserRight("mnuquotation", "Add") Then
            dgdPort.Enabled = False
			TabControl1.Visible = True
			ReFormat()
			Call SetMenu(False)
            mQuotationId = "{00000000-0000-0000-0000-000000000000}"
			mRateId = "{00000000-0000-0000-0000-000000000000}"
			mStatus = "Add"
			reText(mStatus)
			cmdOK.Enabled = True
			' Reloads the Debit grid for the id set just above.
			queryrate()
		Else
			Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Pgải Đựơc Cầp Quyền"), "", 48)
		End If
		Exit Sub
ErrHandler: 
		MsgBox(msgErr(Me, Err.Description, ""))
	End Sub
	
	
	''' <summary>
	''' Deletes the quotation in grid row index by its quotationid after the user confirms with Ok.
	''' The grid is not changed here, so callers must re-query to see the result.
	''' </summary>
	Public Sub DeleteRow(ByVal index As Integer)
		On Error GoTo ErrHandler
		Dim rsTmp As New adodb.Recordset
		Dim cmdTmp As New adodb.Command
		If Not UserRight("mnuquotation", "Delete") Then
			Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access right to carry out.", "Bạn Cần Đựơc Cấp Quyền"), "", 48)
			Exit Sub
		End If
        Dim tam As String = "Delete the Quotation: " & dgdPort.Item("quotationno", index).Value.ToString
		If ConfirmMessage(True, tam) = MsgBoxResult.Ok Then
			cmdTmp.ActiveConnection = strConn
            cmdTmp.CommandText = "delete from quotation where quotationid= '" & Replace(dgdPort.Item("quotationid", index).Value.ToString, "'", "''") & "' "
			cmdTmp.Execute(, , ADODB.CommandTypeEnum.adCmdText)
			cmdTmp.ActiveConnection.Close()
		End If
		Exit Sub
ErrHandler: 
		MsgBox(msgErr(Me, Err.Description, ""))
	End Sub
	
	Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuDelete.Click
        ' Selected rows are counted, not the current row, so several quotations can be deleted in
        ' one pass.
        Dim nrow As Integer = dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected)
		If nrow = 0 Then
			Call DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
		Else
			Call DisplayMessage(True, "Lưu ý : Bạn cần xóa hết các Freight & Surcharges trước khi xóa SI.!", "", 48)
			
			If nrow > 0 Then
				Dim stbId As New System.Text.StringBuilder
				Dim i As Integer
				' DeleteRow leaves the grid untouched, so the SelectedRows indices stay valid for
				' the whole loop. The list is refreshed once, afterwards, through Query.
				For i = 0 To nrow - 1
					DeleteRow(dgdPort.SelectedRows(i).Index)
				Next 
			End If
            Call Query(mFilter, 1, 0)
		End If
	End Sub
	
	''' <summary>
	''' Uses the current row, not the selection. If there are no rows, the handler stops before
	''' reading CurrentRow.
	''' </summary>
	Public Sub smnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuEdit.Click
		On Error GoTo ErrHandler
		If dgdPort.RowCount = 0 Then
			Call DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", 48)
			Exit Sub
		End If
		Dim index As Integer
        index = dgdPort.CurrentRow.Index
		If index >= 0 Then
			If mStatus = "Normal" And UserRight("mnuQuotation", "Edit") Then
                dgdPort.Height = 306
				dgdPort.Enabled = False
				TabControl1.Visible = True
				ReFormat()
				Call SetMenu(False)
                ' mQuotationId must be set before queryrate and queryrateCredit, because both
                ' filter the charge lines by it.
                mQuotationId = dgdPort.Item("quotationId", index).Value.ToString
				mStatus = "Edit"
				reText(mStatus)
				RefreshData(index)
				cmdOK.Enabled = True
				queryrate()
                queryrateCredit()
                tong()
			Else
				Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
			End If
		End If
		Exit Sub
ErrHandler: 
		MsgBox(msgErr(Me, Err.Description, ""))
	End Sub

	
    ''' <summary>
    ''' Reads the outboundfreight lines with customer company and charge code joined in. The left
    ''' joins keep lines whose customer or charge is missing, and numbers the grid rows after
    ''' binding.
    ''' </summary>
    Public Sub queryrate()
        Try
            Dim sSQL As String
            sSQL = "Select outboundid,outboundfreightid,customerid,itemid,company,charge_code as item,currency,containertype,"
			sSQL = sSQL & "unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia,vitri "
            sSQL = sSQL & " From outboundfreight left join customer on outboundfreight.customerid=customer.customer_id  left join charge on outboundfreight.itemid=charge.charge_id "

            ' Only Debit charge lines of the current quotation are read. On error the grid is
            ' cleared and the error is shown.
            sSQL = sSQL & "Where  quotationid='" & Replace(mQuotationId, "'", "''") & "' "
            sSQL = sSQL & " and debitcredit='Debit'"
            oTblEquip = ReadTable(sSQL)
            dgddebitGrid.DataSource = oTblEquip
            Me.Cursor = System.Windows.Forms.Cursors.Default
            InsertAutoNumberToGrid(dgddebitGrid)
        Catch ex As Exception
            dgddebitGrid.DataSource = Nothing
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Same query as queryrate but for Credit lines, bound to dgdCreditGrid. oTblEquip ends up
    ''' holding whichever table was read last.
    ''' </summary>
    Public Sub queryrateCredit()
        Try
            Dim sSQL As String
            sSQL = "Select outboundid,outboundfreightid,customerid,itemid,company,charge_code as item,currency,containertype,"
            sSQL = sSQL & "unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia,vitri "
            sSQL = sSQL & " From outboundfreight left join customer on outboundfreight.customerid=customer.customer_id  left join charge on outboundfreight.itemid=charge.charge_id "

            sSQL = sSQL & "Where  quotationid='" & Replace(mQuotationId, "'", "''") & "' "
            sSQL = sSQL & " and debitcredit='Credit'"
            oTblEquip = ReadTable(sSQL)
            dgdCreditGrid.DataSource = oTblEquip
            Me.Cursor = System.Windows.Forms.Cursors.Default
            InsertAutoNumberToGrid(dgdCreditGrid)
        Catch ex As Exception
            dgdCreditGrid.DataSource = Nothing
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Maps the status to the form caption. Any other value leaves the caption unchanged. The
    ''' parameter shadows the field of the same name.
    ''' </summary>
    Public Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Quotation Outbound"
        ElseIf mStatus = "Edit" Then
            Me.Text = "Quotation Outbound -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Quotation Outbound -> Add."
        End If
    End Sub
    ''' <summary>
    ''' Works like reText, with the rate captions.
    ''' </summary>
    Public Sub reTextrate(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Quotation rate Outbound"
        ElseIf mStatus = "Edit" Then
            Me.Text = "Quotation rate Outbound -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Quotation rate Outbound -> Add."
        End If
    End Sub
	''' <summary>
	''' Me.Close raises FormClosed, which runs the cancel handler.
	''' </summary>
	Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnuExit.Click
		On Error GoTo ErrHandler
		
		Me.Close()
		Exit Sub
ErrHandler: 
		MsgBox(msgErr(Me, Err.Description, ""))
	End Sub
	
End Class

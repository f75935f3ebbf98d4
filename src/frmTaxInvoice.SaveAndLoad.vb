' Manages tax invoices on a Windows form, keeping header rows in the taxinvoice table and line
' rows in taxdetail. The field mStatus ("Normal", "Add" or "Edit") decides which branches run, and
' mTaxInvoiceId names the header being saved. On load the form enters Normal state and fills its
' lookup combos. cmdOK_Click checks the input, with CheckData testing for a duplicate invoice
' number, then writes the header through an ADO recordset and reloads the grid. If the user
' agrees, it also creates detail rows from the checked rows of dgdCus. MakeQueryShipper builds the
' listing SQL, and ApproveShipper flips the Approve flag of the selected invoice.
Imports System.Data.OleDb
Imports System.Data.DataSet
Imports ADODB
Partial Public Class frmTaxInvoice
#Region "check Sua Moi"
    ''' <summary>
    ''' Gives False in two cases: in Add mode when the invoice number already exists, and when the
    ''' serial number is empty. The duplicate case shows its own message and returns at once, so the
    ''' serial check is skipped for it. On a runtime error the result is whatever bRes holds when
    ''' the error is raised.
    ''' </summary>
    Private Function CheckData() As Boolean
        ' Begin Dimension variables
        Dim bRes As Boolean
        Dim SQLFile, Msg As String
        Dim deto As New DataSet
        ' End Dimension variables
        On Error GoTo LoiKiemTraTaxInvoice

        bRes = True
        Msg = ""
        If mStatus = "Add" Then
            ' Single quotes are doubled before the value goes into the literal, so A'1 is sent as
            ' 'A''1'.
            SQLFile = " select invoiceno from taxinvoice where invoiceno='" & Replace(txtInvoiceNo.Text, "'", "''") & "'"
            deto = ReadDataSet(SQLFile)
            ' Any matching row blocks the add. The lookup runs only in Add mode, so an edited
            ' invoice can keep its own number.
            If deto.Tables(0).Rows.Count > 0 Then
                DisplayMessage(True, "Số hóa đơn đã có !", "", 48)
                CheckData = False
                Exit Function
            End If
        End If

        ' Begin checking data
        If Len(txtSerialNO.Text) = 0 Then
            bRes = False
            ' End checking data
            Msg = Msg + "The serial no. is invalid. Please check again."
        End If

        ' Messages are collected first and shown once, so one dialog lists every failed check.
        If Msg <> "" Then
            DisplayMessage(True, Msg, "", 48)
        End If
        CheckData = bRes
        Exit Function

LoiKiemTraTaxInvoice:
        DisplayMessage(True, Err.Description, "", 48)
        CheckData = bRes
    End Function
#End Region

    ''' <summary>
    ''' Leaves edit mode without writing anything: it hides the edit frame, restores the menu and
    ''' re-enables both grids.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        On Error GoTo LoiUndo

        ' Begin involing handling code
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        dgdCus.Enabled = True
        ' mStatus is set to Normal first, so reText receives "Normal".
        reText(mStatus)
        dgdTaxInvoice.Enabled = True

        Exit Sub
LoiUndo:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub


    ''' <summary>
    ''' Searches dgdTaxInvoice for the text in txtShipper, within the column chosen in cboFind.
    ''' </summary>
    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        ' Begin dimension variables
        Dim sKey As String
        ' End dimension variables

        On Error GoTo LoiTimKiem

        sKey = MakeFilter(txtShipper.Text, " ")
        ' The search runs only when the search text is non-blank and the cboFind entry resolves to
        ' a non-empty value through FindValueID.
        If txtShipper.Text.Trim <> "" And FindValueID(cboFind, cboFind.Text.Trim) <> "" Then
            FindCombo(txtShipper.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdTaxInvoice)
        End If
        Exit Sub
LoiTimKiem:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

#Region "chec save"

#End Region
    ''' <summary>
    ''' Saves the header being added or edited. The VAT and invoice number boxes must be non-empty
    ''' before anything is written. In Edit mode the current grid row index is kept so the grid can
    ''' be reloaded at the same position.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Begin dimension variables
        Dim SQLFile As String
        Dim temp As String
        Dim rsTaxInvoice As ADODB.Recordset
        Try
            rsTaxInvoice = New ADODB.Recordset
            Dim mIndex As Integer = 0
            ' Captured before mStatus is reset to Normal further down, so the final reload can
            ' still tell that an edit took place.
            Dim bEdit As Boolean = (mStatus = "Edit")
            ' End dimension variables
            ' Begin checking data
            If txtVAT.Text = "" Then
                DisplayMessage(True, " Xin kiểm tra lại Thuế VAT!", "", 48)
                Exit Sub
            End If

            If txtInvoiceNo.Text = "" Then
                DisplayMessage(True, " Xin kiểm tra lại số Hóa đơn!", "", 48)
                Exit Sub
            End If
            If mStatus = "Edit" Then
                mIndex = dgdTaxInvoice.CurrentRow.Index
            End If

            ' If CheckData fails in Add or Edit mode, the ElseIf branch exits and leaves the edit
            ' frame open for correction. In any other mode nothing is saved and the form goes
            ' straight to the reset steps.
            If CheckData() And (mStatus = "Add" Or mStatus = "Edit") Then


                'Save into history before edit or delete
                Try
                    ' Copies the current row into history before it is overwritten. Any exception
                    ' here is swallowed, so the save goes on.
                    copyHistory("taxinvoice", "TaxInvoiceID", mTaxInvoiceId, "history")
                Catch ex As Exception
                End Try
                ' End checking data
                ' Begin Save record
                SQLFile = "SELECT * "
                SQLFile = SQLFile & "FROM taxinvoice "
                SQLFile = SQLFile & "WHERE TaxInvoiceID = '" & mTaxInvoiceId & "' AND TaxInvoiceID <> '{00000000-0000-0000-0000-000000000000}' "
                ' End Save record
                rsTaxInvoice.Open(SQLFile, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                With rsTaxInvoice
                    ' EOF means no row matched mTaxInvoiceId, so a new row with a freshly
                    ' generated ID is added. Otherwise the existing row is updated in place.
                    If .EOF Then
                        .AddNew()
                        .Fields("TaxInvoiceID").Value = uniqueidentifier.NewId
                    End If
                    ' Holds the ID of the header just written, new or existing, so the detail rows
                    ' created later can point to it.
                    temp = .Fields("TaxInvoiceID").Value
                    ' Begin setting for other value
                    .Fields("Customer_ID").Value = "{" & FindValueID(cboCustomer, cboCustomer.Text) & "}"
                    .Fields("serialno").Value = UCase(Trim(txtSerialNO.Text))
                    .Fields("invoiceno").Value = UCase(Trim(txtInvoiceNo.Text))
                    .Fields("dateinvoice").Value = UCase(Trim(dtpDate.Value.Date))
                    .Fields("methodpayment").Value = Trim(cbomethodpayment.Text)
                    Try
                        ' Any exception while setting vesselvoy is ignored, so the remaining
                        ' fields are still saved.
                        .Fields("vesselvoy").Value = Trim(txtvesselvoy.Text)
                    Catch ex As Exception

                    End Try

                    .Fields("directorSign").Value = UCase(Trim(txtDirSign.Text))
                    .Fields("customerSign").Value = UCase(Trim(txtCusSign.Text))
                    .Fields("VAT").Value = UCase(Trim(txtVAT.Text))
                    .Fields("VATshow").Value = UCase(Trim(txtVATShow.Text))
                    .Fields("chungtu").Value = Trim(txtChungtu.Text)
                    .Fields("Exchange").Value = UCase(Trim(txtExchange.Text))
                    .Fields("billnumber").Value = UCase(Trim(cbobillnumber.Text))
                    ' The two check boxes are stored as their Boolean checked state.
                    .Fields("thanhtoan").Value = chkpay.Checked
                    .Fields("chiho").Value = chkchiho.Checked
                    .Fields("int_id").Value = Trim(cboINT_ID.Text)
                    .Fields("vender_id").Value = Trim(cboVender_ID.Text)
                    .Fields("dep_cde").Value = Trim(cboDEP_CDE.Text)
                    .Fields("pre_cde").Value = Trim(cboFre_CDE.Text)
                    .Fields("dmbtr").Value = Trim(cboDMBTR.Text)
                    .Fields("xcitc").Value = Trim(cboXSITC.Text)
                    .Fields("ieflag").Value = Trim(cboIE_flag.Text)
                    .Fields("bl_cde").Value = Trim(cboBL_CDE.Text)
                    .Fields("car_bl_cde").Value = Trim(cboCar_BL_CDE.Text)
                    .Fields("im_cmpcde").Value = Trim(cboIM_cmpcde.Text)
                    .Fields("bus_type").Value = Trim(cboBus_type.Text)
                    .Fields("bus_codea").Value = Trim(cboBus_CodeA.Text)
                    .Fields("bus_codeb").Value = Trim(cboBus_CodeB.Text)
                    .Fields("reg_cde").Value = Trim(cboReg_CDE.Text)
                    .Fields("bus_date").Value = Trim(cboBus_Date.Text)
                    .Fields("buss_place").Value = Trim(cbobus_Place.Text)
                    .Fields("PORT_CDE").Value = Trim(cboPort_cde.Text)
                    Try
                        .Fields("masterbill").Value = masterbill

                    Catch ex As Exception

                    End Try


                    ' Update writes every assigned field in one step; the recordset is then closed
                    ' before the grid reloads.
                    .Update()
                End With
                rsTaxInvoice.Close()
                ' End Setting for database
                dgdTaxInvoice.Enabled = True
                '
                If mStatus = "Edit" Then
                    ' After an edit the reload is filtered by the current serial number and told
                    ' the saved row index. After an add it reloads unfiltered with index 0.
                    QueryShipper(" and SerialNo='" & Replace(txtSerialNO.Text.Trim, "'", "''") & "' ", 1, mIndex)
                Else
                    QueryShipper("", 1, 0)
                End If
            ElseIf mStatus = "Add" Or mStatus = "Edit" Then
                Exit Sub
            End If


            fraUpdate.Visible = False
            ReFormat()
            SetMenu(True)
            mStatus = "Normal"
            ' Marks that a save went through during this form session.
            blnUpdated = True

            ' Detail rows are generated only when a bill number is selected and the user confirms
            ' the prompt.
            If cbobillnumber.Text <> "" Then
                Dim Msg As String
                Dim sSQL As String
                Msg = "Bạn có muốn thêm chi tiết vào Tax Invoice tự động từ Freight & Charges.!"


                Dim row As Integer

                If ConfirmMessage(True, Msg) = DialogResult.OK Then

                    ' Each checked row of dgdCus becomes one taxdetail row.
                    For row = 0 To dgdCus.Rows.Count - 1
                        If dgdCus.Item("checkprint", row).Value = True Then
                            ' The top-1 select only opens an updatable recordset on taxdetail; the
                            ' row it returns is never changed, because AddNew appends a new one.
                            sSQL = "SELECT top 1 * "
                            sSQL += "FROM taxdetail "
                            sSQL += " "
                            ' Begin Open record dataset
                            rsTaxInvoice.Open(sSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                            With rsTaxInvoice


                                .AddNew()
                                .Fields("TaxdetailID").Value = uniqueidentifier.NewId
                                ' Links the detail row to the header saved above through its ID.
                                .Fields("TaxInvoiceID").Value = temp

                                ' Begin setting for other value
                                .Fields("STT").Value = row + 1
                                .Fields("freight_charge_obib").Value = "{" & UCase(Trim(dgdCus.Item("blib_id", row).Value.ToString)) & "}"
                                .Fields("customeriddebit").Value = "{" & UCase(Trim(dgdCus.Item("CustomerIDdebit", row).Value.ToString)) & "}"
                                .Fields("clucidat").Value = UCase(Trim(dgdCus.Item("itemsdebit", row).Value))
                                .Fields("items").Value = UCase(Trim(dgdCus.Item("itemsdebit", row).Value))
                                .Fields("quantity").Value = CDbl(dgdCus.Item("soluong", row).Value)
                                ' FormatNumber with 0 decimals rounds and formats by regional
                                ' settings, so 1234.6 becomes "1,235" where a comma groups digits.
                                .Fields("unitPrice").Value = FormatNumber(dgdCus.Item("unitprice", row).Value, 0)
                                .Fields("container_type").Value = dgdCus.Item("CONTAINER_TYPEdebit", row).Value

                                ' Generated rows are always priced in VND with an exchange rate of
                                ' 1.
                                .Fields("currency").Value = "VND"
                                .Fields("exchangeRate").Value = "1"
                                .Fields("pricebantruocthue").Value = CDbl(dgdCus.Item("thanhtien", row).Value)
                                .Fields("taxpriceban").Value = dgdCus.Item("thue", row).Value
                                ' The total is formatted to two decimals, so 1500.456 is stored as
                                ' "1,500.46" under comma grouping.
                                .Fields("priceban").Value = FormatNumber(CDbl(dgdCus.Item("tong", row).Value), 2)
                                .Update()

                            End With


                            rsTaxInvoice.Close()
                        End If
                    Next
                End If
            End If
            ' Uses bEdit, not mStatus, because mStatus has already been reset to Normal by this
            ' point.
            If bEdit Then
                QueryShipper(" and SerialNo='" & Replace(txtSerialNO.Text.Trim, "'", "''") & "' ", 1, mIndex)
            Else
                QueryShipper("", 1, 0)
            End If
        Catch ex As Exception
            ' Shows the error text and closes the recordset so it is not left open after a
            ' failure.
            DisplayMessage(True, Err.Description, "", 48)
            CloseRecordset(rsTaxInvoice)
        End Try

    End Sub

#Region "import"

#End Region

#Region "Combo"


#End Region
    ''' <summary>
    ''' Fills cbobillnumber from outbound, inbound or logistics, chosen by which radio button is
    ''' checked. In each case only rows with continued=1 are used, sorted by the displayed
    ''' reference, with the row ID as the value.
    ''' </summary>
    Public Sub QueryBillnumber()
        Try


            cbobillnumber.Items.Clear()
            Dim valueField As String
            Dim textField As String
            Dim sql As String
            If radioOut.Checked Then
                valueField = "blob_id"
                textField = "mblmawb"
                sql = "Select blob_id, mblmawb From outbound " & _
                    " where continued=1 Order By mblmawb "
                loadDataToObject_(cbobillnumber, sql, valueField, textField)
            ElseIf RadioIn.Checked Then
                valueField = "blib_id"
                textField = "hbl"
                sql = "Select blib_id,  hbl From inbound " & _
                   " where continued=1 Order By hbl "
                loadDataToObject_(cbobillnumber, sql, valueField, textField)
            Else
                valueField = "blob_id"
                textField = "ref"
                sql = "Select blob_id,  ref From logistics " & _
                  " where continued=1 Order By ref "
                loadDataToObject_(cbobillnumber, sql, valueField, textField)
            End If

        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboCustomer with customers whose continued flag is 1, sorted by company name, using
    ''' Customer_id as the value.
    ''' </summary>
    Public Sub QueryCustomer()
        On Error GoTo ErrHandler
        Dim valueField As String
        Dim textField As String
        Dim sql As String
        cboCustomer.Items.Clear()

        valueField = "Customer_id"
        textField = "Company"
        sql = "Select Customer_id,  company From customer " & _
        " where continued=1 Order By company"
        loadDataToObject_(cboCustomer, sql, valueField, textField)

        Exit Sub
ErrHandler:
        ' Errors here are shown through MsgBox with msgErr, not DisplayMessage as elsewhere in the
        ' form.
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#Region "Cac su kien cua form"
    ''' <summary>
    ''' Prepares the form: it starts in Normal state, sets up the grid and find combo, fills the
    ''' customer and bill combos, applies the saved find column and profile, then sizes the form.
    ''' The wait cursor covers these steps.
    ''' </summary>
    Private Sub frmListShipper_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        On Error GoTo LoiTaiDanhSachDV

        ' Begin setting for form
        mStatus = "Normal"
        blnUpdated = False
        ' The director signature defaults to the name of the signed-in user.
        txtDirSign.Text = getUserName(strUserId)
        mTaxInvoiceId = "{00000000-0000-0000-0000-000000000000}"
        txttimBill.ReadOnly = False
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        GroupBox4.Visible = False
        fraUpdate.Visible = False
        txtVAT.Enabled = True

        ' End setting for form
        txtVAT.ReadOnly = False
        txtVATShow.ReadOnly = False
        ' Begin involing for form loaded
        SetDefaultGrid(dgdTaxInvoice, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)

        LoadComboFind(cboFind, dgdTaxInvoice)


        ' Set data for combobox

        Call QueryCustomer()

        Call QueryBillnumber()

        ' End involing for form loaded
        cboFind.Text = objUserSetting.GetCParm("frmListShipper.cboFind", "SHIPPER")
        ' The saved profile is applied for every profile except CALTEZA_IOB.
        If gOptCurProfile <> "CALTEZA_IOB" Then
            ' The saved per-form profile is read in for every current profile except the one named
            ' here.
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If


        ' Setting the size for form
        UpdateFrame()
        ' The form is sized relative to the main window, so a main window 800 high gives 720.
        ' CShort limits the result to the Short range.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)

        Me.Cursor = System.Windows.Forms.Cursors.Default

        ' End setting for form
        ReFormat()
        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra


        Exit Sub
LoiTaiDanhSachDV:
        DisplayMessage(True, Err.Description, "", 48)

    End Sub

    Private Sub frmListShipper_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize


        On Error GoTo LoiThayDoiKichThuoc

        Exit Sub
LoiThayDoiKichThuoc:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

    Private Sub frmListCommodity_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


        On Error GoTo LoiDongFormTaiDanhSachDV
        ' Clears the global bill value used by the tax invoice bill combo when the form closes.
        gSComboBillTaxInvoice = ""

        Exit Sub
LoiDongFormTaiDanhSachDV:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub
#End Region

#Region "Cac ham xu ly cua form"
    ''' <summary>
    ''' Builds the listing SQL on the strCustomerTaxSelect prefix. For each invoice it adds the
    ''' clucidat of one active detail row and a count of active detail rows. The left join keeps
    ''' invoices that have no matching customer.
    ''' </summary>
    Private Function MakeQueryShipper(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        ' Begin dimension variables
        Dim strSQL As String
        ' End dimension variables

        On Error GoTo MakeQueryError

        strSQL = strCustomerTaxSelect
        strSQL += ",(SELECT  top 1 clucidat  FROM taxDetail  WHERE taxdetail.taxinvoiceId = taxinvoice.taxinvoiceid and continued=1 ) as details, (SELECT count(*) FROM taxDetail  WHERE taxdetail.taxinvoiceId = taxinvoice.taxinvoiceid and continued=1 ) AS rowno "
        strSQL += ",thanhtoan,chiho , vesselvoy FROM taxinvoice left join customer on taxinvoice.customer_id=customer.customer_id "
        strSQL += "WHERE (taxinvoiceid = '{00000000-0000-0000-0000-000000000000}') "
        strSQL += "OR ("

        strSQL += " taxinvoice.Continued = 1 "
        strSQL += ") "

        ' Begin setting for the criteria 
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            strSQL += argCriteria
        End If

        ' End setting for the criteria 
        ' Begin sort data
        If mStatus = "Add" Or mStatus = "Edit" Or mStatus = "Normal" Then
            MakeQueryShipper = strSQL & strCustomerTaxOrder2
        Else
            MakeQueryShipper = strSQL
        End If

        Exit Function

MakeQueryError:
        DisplayMessage(True, Err.Description, "", 48)
        MakeQueryShipper = strSQL
    End Function
    ''' <summary>
    ''' Returns the number of taxinvoice rows plus one, so 41 rows give 42. If the query fails it
    ''' shows the error and returns 0, the default for an Integer function.
    ''' </summary>
    Function CodeShipper() As Integer
        Dim CodeCount As Integer
        Dim rsShipper As ADODB.Recordset
        Dim iDem As Integer
        Try
            rsShipper = New ADODB.Recordset
            Dim loaihouse As String = "S"
            Try
                Dim SQLFile As String
                SQLFile = "Select count(*) From taxinvoice "

                Dim Data As New DataTable
                Data = ReadTable(SQLFile)
                ' The count is turned into a string and then converted back by VB to a number for
                ' the addition.
                iDem = Data.Rows(0).Item(0).ToString + 1
                CodeCount = iDem

                Return CodeCount
            Catch
                DisplayMessage(True, Err.Description, "", 48)
            End Try

        Catch
        End Try
    End Function
    Public Sub smnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

#Region "Menu"


#End Region
    ''' <summary>
    ''' Toggles the Approve flag of the invoice selected in dgdTaxInvoice. The row's Editable cell
    ''' must be true and the user must hold the Approve right under smnuother. Otherwise a message
    ''' is shown, in English or Vietnamese depending on gLang.
    ''' </summary>
    Public Sub ApproveShipper()
        On Error GoTo LoiKhoaDanhSachDV
        ' End dimension variables

        Dim bApprove As Boolean
        Dim iCurRow As Integer
        iCurRow = dgdTaxInvoice.CurrentRow.Index
        If Not dgdTaxInvoice.Item("Editable", iCurRow).Value Or (Not UserRightForm.UserRight("smnuother", "Approve")) Then

            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If
        '
        ' Begin involing handling code 
        Dim strCriteria As String
        ' Selects the header by the taxinvoiceId of the current grid row, then writes back the
        ' inverse of its current Approve value.
        strCriteria = "Select * from taxInvoice where TaxinvoiceID= '" & dgdTaxInvoice.Item("taxinvoiceId", iCurRow).Value.ToString & "'"
        ' Begin open the record dataset
        rsShipperList.Open(strCriteria, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        ' End opent the record dataset

        bApprove = Not rsShipperList.Fields("Approve").Value
        ' 
        rsShipperList.Update("Approve", bApprove)

        ' End involing handling code 
        rsShipperList.Close()
        Exit Sub
LoiKhoaDanhSachDV:
        DisplayMessage(True, Err.Description, "", 48)
        ' After reporting the error, the shared recordset is closed so a later approval can open
        ' it again.
        CloseRecordset(rsShipperList)
    End Sub

#End Region
End Class

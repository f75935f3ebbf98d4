' Loads the debit, credit, visa and follow-up rows of the current service client into their grids.
' It copies a chosen grid row into the edit controls, deletes debit or credit rows, switches the
' form into edit mode, opens print forms and fills the charge combos. The Query methods and the
' edit handlers share mServiceClientID: each edit handler sets it from the master grid dgdHBL, and
' each query filters on it. mStatus must be "Normal" before an edit can start, and it becomes
' "Edit" afterwards. The Refresh methods expect their grid to be loaded already and the index to
' be a valid row.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Threading
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frmOutbound
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the File_path cell of the current image row in the shared gHinh before showing
    ''' frmHinh. Any failure, such as having no current row, is swallowed and the form is not shown.
    ''' </summary>
    Private Sub PICHinh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PICHinh.Click
        Try
            Dim i As Integer = dgdHinh.CurrentRow.Index
            gHinh = dgdHinh.Item("File_path", i).Value.ToString()

            frmHinh.Show()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies one follow-up row into the edit controls. The first four fields are set outside the
    ''' inner Try, so an error there skips every field.
    ''' </summary>
    Private Sub RefreshDatatheodoigrid(ByVal index As Integer)
        Try
            With dgdtheodoi
                cboitems.Text = .Item("items", index).Value.ToString
                txtRemarks_theodoi.Text = .Item("remarks", index).Value.ToString
                txtTimer.Text = .Item("timer", index).Value.ToString
                txtValidUser.Text = .Item("validuser", index).Value.ToString
                ' If one of these three cells fails, the fields after it in this block keep their
                ' old values, but the four fields above stay filled.
                Try
                    txtngaychungtu.Text = .Item("ngaychungtu", index).Value.ToString

                    txtbangoc.Text = .Item("bangoc", index).Value.ToString


                    ' Assigns the raw cell object to a Boolean property, so a DBNull value fails
                    ' the conversion and is caught by the inner Catch.
                    chkinTheodoi.Checked = .Item("intheodoi", index).Value
                Catch ex As Exception

                End Try

            End With


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the debit edit panel from the debit grid row at index. Cells are looked up by grid
    ''' column names such as company_debit, not by the query's field names.
    ''' </summary>
    Private Sub RefreshDatadebitgrid(ByVal index As Integer)
        Try
            With dgddebitGrid
                Try
                    txtpax.Text = .Item("pax", index).Value.ToString
                    ' CDate of empty text from a DBNull cell throws, and the inner Catch then also
                    ' skips the staff field below.
                    txtngaypsPhi.Value = CDate(.Item("ngayphatsinhphi", index).Value.ToString)
                    txtNhanvienphutrach.Text = .Item("nhanvientheodoi", index).Value.ToString
                Catch ex As Exception

                End Try


                cbocusdebit.Text = .Item("company_debit", index).Value.ToString
                cboitemdebit.Text = .Item("item_debit", index).Value.ToString
                txtcurrdebit.Text = .Item("currency_debit", index).Value.ToString
                txtVOANo.Text = .Item("voano", index).Value.ToString
                txtKindofservice.Text = .Item("kindofService", index).Value.ToString
                txtvisafeeReceiptNo.Text = .Item("visafeeReceiptNo", index).Value.ToString
                txtunitdebit.Text = .Item("containertype_debit", index).Value.ToString
                txtquantitydebit.Text = .Item("quantity_debit", index).Value.ToString
                txtunitpricedebit.Text = .Item("unitprice_debit", index).Value.ToString
                txtpricenotaxdebit.Text = .Item("pricetruocthue_debit", index).Value.ToString
                txtpricenotaxvnddebit.Text = .Item("pricenotaxvnd_debit", index).Value.ToString
                txtexdebit.Text = .Item("tigia_debit", index).Value.ToString
                txttaxdebit.Text = .Item("taxprice_debit", index).Value.ToString

                txtpricetaxdebit.Text = .Item("pricethue_debit", index).Value.ToString
                txtpricedebit.Text = .Item("price_debit", index).Value.ToString
                txtremarksdebit.Text = .Item("note_debit", index).Value.ToString

                ' The text is converted to Boolean: "True", "False" or numeric text works, but
                ' empty text from a DBNull cell throws. The outer Catch then reports the error and
                ' leaves every later field unchanged.
                chkosdebit.Checked = .Item("Os_debit", index).Value.ToString
                chkpaydebit.Checked = .Item("paycheck_debit", index).Value.ToString
                txtinvoicedebit.Text = .Item("ngay_debit", index).Value.ToString
                txtinvoicenodebit.Text = .Item("ngayhoadon_debit", index).Value.ToString

                ' showusd has its own Try, so a missing or bad value does not stop the discount
                ' field from loading.
                Try
                    chkshowusd.Checked = .Item("showusd", index).Value.ToString
                Catch ex As Exception

                End Try
                Try
                    ' txtDiscountVND is also written by the credit refresh, so it shows the
                    ' discount of whichever side was refreshed last.
                    txtDiscountVND.Text = .Item("discount", index).Value.ToString
                Catch ex As Exception

                End Try

            End With


        Catch ex As Exception
            DisplayMessage(True, Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the debit refresh for the credit grid, with _Credit column names and without the
    ''' showusd checkbox.
    ''' </summary>
    Private Sub RefreshDataCreditgrid(ByVal index As Integer)
        Try
            With dgdCreditGrid
                ' Same guarded block as on the debit side: a bad date skips the staff field, but
                ' the company and amount fields below still load.
                Try
                    txtpaxCredit.Text = .Item("paxcredit", index).Value.ToString
                    txtngaypsPhiCredit.Value = CDate(.Item("ngayphatsinhphicredit", index).Value.ToString)
                    txtNhanvienphutrachCredit.Text = .Item("nhanvientheodoicredit", index).Value.ToString
                Catch ex As Exception

                End Try

                cbocuscredit.Text = .Item("company_Credit", index).Value.ToString
                cboitemcredit.Text = .Item("item_Credit", index).Value.ToString
                txtcurrcredit.Text = .Item("currency_Credit", index).Value.ToString

                txtunitcredit.Text = .Item("containertype_Credit", index).Value.ToString
                txtquantitycredit.Text = .Item("quantity_Credit", index).Value.ToString
                txtunitpricecredit.Text = .Item("unitprice_Credit", index).Value.ToString
                txtpricenotaxcredit.Text = .Item("pricetruocthue_Credit", index).Value.ToString
                txtpricenotaxvndcredit.Text = .Item("pricenotaxvnd_Credit", index).Value.ToString
                txtexcredit.Text = .Item("tigia_Credit", index).Value.ToString
                txttaxcredit.Text = .Item("taxprice_Credit", index).Value.ToString

                txtpricetaxcredit.Text = .Item("pricethue_Credit", index).Value.ToString
                txtpricecredit.Text = .Item("price_Credit", index).Value.ToString
                txtremarkscredit.Text = .Item("note_Credit", index).Value.ToString

                ' The same text-to-Boolean conversion as on the debit side: any other text throws,
                ' and the outer Catch shows the error while every later field keeps its old value.
                chkoscredit.Checked = .Item("Os_Credit", index).Value.ToString
                chkpaycredit.Checked = .Item("paycheck_Credit", index).Value.ToString
                txtinvoicecredit.Text = .Item("ngay_Credit", index).Value.ToString
                txtinvoicenocredit.Text = .Item("ngayhoadon_Credit", index).Value.ToString
                Try
                    txtDiscountVND.Text = .Item("discount", index).Value.ToString
                Catch ex As Exception

                End Try



            End With
            ' Returns before the Catch, so DisplayMessage runs only when an exception reaches it.
            Exit Sub

        Catch ex As Exception
            DisplayMessage(True, Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the Debit rows of mServiceClientID. The left joins keep rows whose client or charge is
    ''' missing, and their company or item is null.
    ''' </summary>
    Public Sub Querydebit(Optional ByVal location As Integer = 0)

        Try
            Dim dsCarrier As New DataSet
            Dim strselect As String

            strselect = "Select showusd,serviceClientid,debitcreditid,clientid,visa_debitcredit.chargesid,company,pax,ngayphatsinhphi,nhanvientheodoi,tenphi as item,currency,containertype,unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price,discount,note, quantity, paycheck, os, ngay, ngayhoadon, tigia "
            strselect = strselect & " ,userupdate,voano,kindofService,visafeeReceiptNo,dateupdate,visa_debitcredit.approve as approve From visa_debitcredit left join customer on visa_debitcredit.clientid=customer.customer_id  left join visa_charges on visa_debitcredit.chargesid=visa_charges.chargesid "
            ' Doubling single quotes keeps a quote in the ID inside the SQL string literal. The
            ' same pattern is used in each query of this class.
            strselect = strselect & " Where  serviceclientid='" & Replace(mServiceClientID, "'", "''") & "'  and debitcredit='Debit'"
            dsCarrier = ReadDataSet(strselect)
            ' Binding replaces the previous rows entirely, so a reload after a delete or save
            ' shows the current database state.
            dgddebitGrid.DataSource = dsCarrier.Tables(0)
            Me.Cursor = Cursors.Default
            ' Called only after the new DataSource is set, so it works on the freshly loaded rows.
            InsertAutoNumberToGrid(dgddebitGrid)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>
    ''' Lists the visa records of the current service client, newest update first. The company name
    ''' comes through visa_serviceclient to customer.
    ''' </summary>
    Public Sub Queryvisa(Optional ByVal location As Integer = 0)
        Try
            Dim dsCarrier As New DataSet
            Dim strselect As String

            strselect = "Select visaid,personid,visa_visa.serviceclientid,socv,ngaycv,hovaten,company,dakiemtra,tinhtrang,ghichucv "
            strselect = strselect & " From visa_visa left join visa_serviceclient on visa_visa.serviceclientid=visa_serviceclient.serviceclientid left join customer on customer.customer_id=visa_serviceclient.clientid  "
            strselect = strselect & "Where  visa_visa.serviceclientid='" & Replace(mServiceClientID, "'", "''") & "' order by visa_visa.dateupdate desc "
            dsCarrier = ReadDataSet(strselect)
            DataGridView1.DataSource = dsCarrier.Tables(0)
            Me.Cursor = Cursors.Default
            InsertAutoNumberToGrid(DataGridView1)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Loads follow-up entries whose outboundid equals mServiceClientID, newest first, with the
    ''' columns that RefreshDatatheodoigrid reads.
    ''' </summary>
    Public Sub Querytheodoi(Optional ByVal location As Integer = 0)
        Try
            Dim dsCarrier As New DataSet
            Dim strselect As String

            strselect = "Select outboundid,theodoilohangid,items,remarks,timer,validUser,dateupdate,userupdate,ngaychungtu,bangoc,intheodoi "
            strselect = strselect & " From theodoilohang  "
            strselect = strselect & "Where  outboundid='" & Replace(mServiceClientID, "'", "''") & "' order by dateupdate desc "
            dsCarrier = ReadDataSet(strselect)
            dgdtheodoi.DataSource = dsCarrier.Tables(0)
            Me.Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdtheodoi)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' The same query as Querydebit except for the Credit filter. It also omits showusd, which the
    ''' credit refresh never reads.
    ''' </summary>
    Public Sub QueryCredit(Optional ByVal location As Integer = 0)


        Try
            Dim dsCarrier As New DataSet
            Dim strselect As String
            strselect = "Select serviceClientid,debitcreditid,clientid,visa_debitcredit.chargesid,company,pax,ngayphatsinhphi,nhanvientheodoi,tenphi as item,currency,containertype,unitprice, pricetruocthue,pricenotaxvnd, taxprice, pricethue, price,discount,note, quantity, paycheck, os, ngay, ngayhoadon, tigia "
            strselect = strselect & " ,userupdate,voano,kindofService,visafeeReceiptNo,dateupdate,visa_debitcredit.approve as approve From visa_debitcredit left join customer on visa_debitcredit.clientid=customer.customer_id  left join visa_charges on visa_debitcredit.chargesid=visa_charges.chargesid "
            strselect = strselect & " Where  serviceclientid='" & Replace(mServiceClientID, "'", "''") & "'    and debitcredit='Credit'"
            dsCarrier = ReadDataSet(strselect)
            dgdCreditGrid.DataSource = dsCarrier.Tables(0)
            Me.Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdCreditGrid)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try

    End Sub
    ''' <summary>
    ''' Deletes one debit row after three gates in order: the row is not approved, the user has the
    ''' Delete right, and the user confirms. Any runtime error jumps to ErrHandle.
    ''' </summary>
    Public Sub Deleterowdebit(ByVal index As Integer)
        On Error GoTo ErrHandle
        Dim rsCarrier As New ADODB.Recordset
        Dim cmdSave As New ADODB.Command
        If Not IsNothing(dgddebitGrid.Item("Approvedebit", index)) Then
            ' The approval cell is used directly as a condition, so an approved row is refused
            ' before any rights check. A DBNull value raises an error that goes to ErrHandle.
            If dgddebitGrid.Item("Approvedebit", index).Value Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
                Exit Sub
            End If

        End If
        If Not UserRight("frmService", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
            Exit Sub
        End If

        Dim Msg As String

        ' The confirmation text shows the row's item name. For example, a row with item "Visa fee"
        ' asks "Delete the Debit: Visa fee".
        Msg = "Delete the Debit: " & dgddebitGrid.Item("item_debit", index).Value.ToString
        Dim Key As Short = ConfirmMessage(True, Msg)
        ' Any answer other than OK cancels the delete with nothing changed.
        If Key <> MsgBoxResult.Ok Then Exit Sub

        ' The history copy is made before the delete, while the row still exists to be copied.
        copyHistory("visa_debitcredit", "debitcreditID", dgddebitGrid.Item("debitcreditID_debit", index).Value.ToString, "history")
        cmdSave.ActiveConnection = strconn
        cmdSave.CommandText = "delete from visa_debitcredit where debitcreditID= '" & Replace(dgddebitGrid.Item("debitcreditid_debit", index).Value.ToString, "'", "''") & "' "
        ' The grid is not reloaded here, so the deleted row stays visible until a Query call runs
        ' again.
        cmdSave.Execute()
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Same flow as Deleterowdebit, but with no approval check: only the Delete right and the
    ''' confirmation gate the delete.
    ''' </summary>
    Public Sub DeleterowCredit(ByVal index As Integer)
        On Error GoTo ErrHandle
        Dim rsCarrier As New ADODB.Recordset
        Dim cmdSave As New ADODB.Command


        If Not UserRight("frmService", "Delete") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
            Exit Sub
        End If

        Dim Msg As String

        Msg = "Delete the Credit: " & dgdCreditGrid.Item("item_Credit", index).Value.ToString
        Dim Key As Short = ConfirmMessage(True, Msg)
        If Key <> MsgBoxResult.Ok Then Exit Sub

        ' As on the debit side, the row is copied to history first and then deleted by its
        ' debitcreditid.
        copyHistory("visa_debitcredit", "debitcreditID", dgdCreditGrid.Item("debitcreditID_credit", index).Value.ToString, "history")
        cmdSave.ActiveConnection = strconn
        cmdSave.CommandText = "delete from visa_debitcredit where debitcreditid= '" & Replace(dgdCreditGrid.Item("debitcreditid_credit", index).Value.ToString, "'", "''") & "' "
        cmdSave.Execute()
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description))
    End Sub


    ''' <summary>
    ''' Starts editing the service client selected in dgdHBL. It refuses when that client already
    ''' has a billonline row, and otherwise adds one and unlocks the edit controls.
    ''' </summary>
    Private Sub EditDebitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim dsCarrier As New DataSet
            Dim strselect As String

            Dim statusApprove, KeyEdit As Boolean
            ' The empty-grid check comes first, so CurrentRow below is not read on a grid with no
            ' rows.
            If dgdHBL.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"))
                Exit Sub
            End If

            Dim index As Integer = dgdHBL.CurrentRow.Index
            ' vitri keeps the chosen row index for use after the grid is disabled.
            vitri = index
            If index >= 0 Then
                statusApprove = dgdHBL.Item("Approve", index).Value
                KeyEdit = dgdHBL.Item("Editable", index).Value

                ' And does not short-circuit, so UserRight is called even when an earlier
                ' condition is already false. A DBNull Approve or Editable cell fails the Boolean
                ' cast, and the Catch shows the error.
                If mStatus = "Normal" And statusApprove = False And KeyEdit = True And UserRight("frmService", "Edit") Then
                    Dim rsHAWB As ADODB.Recordset
                    Dim strSQL As String
                    ' mServiceClientID switches to the chosen row here, so later Query calls load
                    ' this client's data.
                    mServiceClientID = dgdHBL.Item("ServiceClientID", index).Value.ToString

                    strselect = "select * from billonline where id='" & Replace(mServiceClientID, "'", "''") & "'"
                    dsCarrier = ReadDataSet(strselect)

                    ' An existing billonline row for this ID blocks the edit, and the message
                    ' names the userupdate value stored in it.
                    If dsCarrier.Tables(0).Rows.Count > 0 Then
                        DisplayMessage(True, " Sorry,the proccess requires an access rigth to carry out, User:  " & dsCarrier.Tables(0).Rows(0).Item("userupdate").ToString)
                        Exit Sub
                    End If

                    rsHAWB = New ADODB.Recordset


                    ' The select text from strCarrierSelect is completed with FROM billonline, so
                    ' it must end with a column list.
                    strSQL = strCarrierSelect

                    strSQL = strSQL & "FROM billonline  "

                    ' The table is opened with an optimistic, updatable cursor only to append one
                    ' row with AddNew.
                    rsHAWB.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

                    With rsHAWB
                        .AddNew()

                        .Fields("editid").Value = uniqueidentifier.NewId()


                        ' The ID is stored wrapped in braces. For example, ID 1234 is saved as
                        ' {1234}.
                        .Fields("id").Value = "{" & mServiceClientID & "}"


                        .Update()
                    End With

                    rsHAWB.Close()

                    ' While editing, the master grid and cmdOK are disabled, so no other row can
                    ' be picked. mStatus becomes "Edit", and a second click then fails the
                    ' "Normal" test.
                    TabControl1.Enabled = True
                    cmdOK.Enabled = False
                    dgdHBL.Enabled = False

                    mStatus = "Edit"

                    reText(mStatus)
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))

                End If
            End If
        Catch ex As Exception
            DisplayMessage(True, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Identical to EditDebitToolStripMenuItem_Click: it checks the same master grid, conditions
    ''' and billonline row, and makes the same change to edit mode.
    ''' </summary>
    Private Sub EditCreditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim dsCarrier As New DataSet
            Dim strselect As String

            Dim statusApprove, KeyEdit As Boolean
            If dgdHBL.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"))
                Exit Sub
            End If

            Dim index As Integer = dgdHBL.CurrentRow.Index
            vitri = index
            If index >= 0 Then
                statusApprove = dgdHBL.Item("Approve", index).Value
                KeyEdit = dgdHBL.Item("Editable", index).Value

                If mStatus = "Normal" And statusApprove = False And KeyEdit = True And UserRight("frmService", "Edit") Then
                    Dim rsHAWB As ADODB.Recordset
                    Dim strSQL As String
                    mServiceClientID = dgdHBL.Item("ServiceClientID", index).Value.ToString

                    strselect = "select * from billonline where id='" & Replace(mServiceClientID, "'", "''") & "'"
                    dsCarrier = ReadDataSet(strselect)

                    If dsCarrier.Tables(0).Rows.Count > 0 Then
                        DisplayMessage(True, " Sorry,the proccess requires an access rigth to carry out, User:  " & dsCarrier.Tables(0).Rows(0).Item("userupdate").ToString)
                        Exit Sub
                    End If

                    rsHAWB = New ADODB.Recordset


                    strSQL = strCarrierSelect

                    strSQL = strSQL & "FROM billonline  "

                    rsHAWB.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

                    With rsHAWB
                        .AddNew()

                        .Fields("editid").Value = uniqueidentifier.NewId()


                        .Fields("id").Value = "{" & mServiceClientID & "}"


                        .Update()
                    End With

                    rsHAWB.Close()

                    TabControl1.Enabled = True
                    cmdOK.Enabled = False
                    dgdHBL.Enabled = False

                    mStatus = "Edit"

                    reText(mStatus)
                Else
                    DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))

                End If
            End If
        Catch ex As Exception
            DisplayMessage(True, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the Alsazo bill print form for the current dgdHBL row after checking that at least one
    ''' row is selected.
    ''' </summary>
    Private Sub BillAlsazoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandle


        Dim pos As Integer
        ' GetRowCount with Selected counts only the selected rows. Zero selected rows stops here
        ' even when the grid has data.
        pos = dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) 'Get number of selected rows
        If pos = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.")
            Exit Sub
        End If
        If dgdHBL.RowCount > 0 Then
            Dim i As Integer = Me.dgdHBL.CurrentRow.Index
            ' gOutboundID is set before the print form opens. The value comes from CurrentRow,
            ' which can differ from the selected row.
            gOutboundID = dgdHBL.Item("ServiceClientID", i).Value.ToString

            ' VB6.ShowForm with style 1 shows the form modally, owned by this form.
            VB6.ShowForm(frmPrintBillTramsmodal, 1, Me)
        End If
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Same selection check and gOutboundID setup as the Alsazo print, then opens the cargo receipt
    ''' print form modally.
    ''' </summary>
    Private Sub BillTransmodalCargoReceiptToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandle

        Dim pos As Integer
        pos = dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) 'Get number of selected rows
        If pos = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.")
            Exit Sub
        End If
        If dgdHBL.RowCount > 0 Then
            Dim i As Integer = Me.dgdHBL.CurrentRow.Index
            gOutboundID = dgdHBL.Item("ServiceClientID", i).Value.ToString

            VB6.ShowForm(frmPrintBillTramsmodalCargo, 1, Me)
        End If
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Same selection check and gOutboundID setup, then opens the US bill print form modally.
    ''' </summary>
    Private Sub BillUSPacificTransportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrHandle
        Dim pos As Integer
        pos = dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) 'Get number of selected rows
        If pos = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.")
            Exit Sub
        End If

        If dgdHBL.RowCount > 0 Then
            Dim i As Integer = Me.dgdHBL.CurrentRow.Index
            gOutboundID = dgdHBL.Item("ServiceClientID", i).Value.ToString

            VB6.ShowForm(frmPrintBillUS, 1, Me)
        End If
        Exit Sub
ErrHandle:
        MsgBox(msgErr(Me, Err.Description))
    End Sub


    Private Sub cmdok_debit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdcancel_debit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Fills both the credit and the debit item combos with the charges of the service group typed
    ''' in cboloaihinhdichvu. chargesid and tenphi are passed as the first and second columns.
    ''' </summary>
    Public Sub getserviceFromGroup(ByVal sohopdong As String)
        Try
            Dim firtcolum As String
            Dim seccolumn As String
            Dim str As String
            firtcolum = "chargesid"
            seccolumn = "tenphi"
            ' The charges are sorted by tenphi, and both combos get the same list. If loading
            ' fails, the error is swallowed and the combos keep their old items.
            str = "Select chargesid,tenphi from visa_charges where nhomdichvu='" & Replace(cboloaihinhdichvu.Text, "'", "''") & "' Order by tenphi "
            loadDataToObject(cboitemcredit, str, firtcolum, seccolumn)
            loadDataToObject(cboitemdebit, str, firtcolum, seccolumn)


        Catch ex As Exception

        End Try
    End Sub


End Class

' Saves the voucher entered in the form as a row of the Phieuchi table and marks matching handling
' charges as paid. It also fills the form's lookup combos, refreshes the grid, toggles approval
' and builds a running code. cmdOK_Click is the save path. It checks the input and writes one
' Phieuchi row, then updates either inbound or outbound handling rows for the same bill and
' customer, and last reloads the grid through QueryShipper. The form-level mode mStatus ("Normal",
' "Add", "Edit"), mPhieuchiId and the grid dgdTaxInvoice are shared across these members. The load
' handler must fill cboCustomer and cbobillnumber before a save reads them.
Option Strict Off
Option Explicit On
Partial Public Class frmPhieuchi
    Inherits System.Windows.Forms.Form
#Region "Phieu thu"
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim rsM As New ADODB.Recordset
        Dim rsD As New ADODB.Recordset
        Dim intMaxID As Integer = 0
        Dim strSelect As String
        Try
            ' Each of the three checks exits before any database access, so the mode and the edit
            ' frame stay as they are and the user can correct the field.
            If txtSophieuchi.Text = "" Then
                DisplayMessage(True, "Xin kiểm tra lại số phiếu chi!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If cboBank.Text = "" Then
                DisplayMessage(True, " Chưa chọn Bank.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If cbomethodpayment.Text = "" Then
                DisplayMessage(True, " Chưa chọn PTTT.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim dsyn As DataSet
            dsyn = New DataSet
            Dim sqlr As String
            sqlr = "select * from phieuchi where customer_id='{" & FindValueID(cboCustomer, cboCustomer.Text) & "}' and billno='" & Replace(cbobillnumber.Text.Trim, "'", "''") & "' and continued=1 "
            dsyn = ReadDataSet(sqlr)
            If dsyn.Tables(0).Rows.Count > 0 Then
            End If
            Dim dsext As DataSet
            Dim sqlext As String
            dsext = New DataSet
            ' The row count numbers a new voucher's STT. If the read fails, maxid stays 0 and the
            ' first STT is 1. With 41 existing rows, the new row gets 42.
            sqlext = "select count(*) as dem from phieuchi"
            dsext = ReadDataSet(sqlext)
            Dim maxid As Integer = 0
            Try
                maxid = dsext.Tables(0).Rows(0)("dem").ToString
            Catch ex As Exception

            End Try

            ' In Edit mode the current grid row index is kept so the reload at the end can pass it
            ' to QueryShipper and return to the same row.
            If mStatus = "Edit" Then intMaxID = dgdTaxInvoice.CurrentRow.Index
            ' The save runs only when CheckData passes and the mode is Add or Edit. If CheckData
            ' fails in those modes, the ElseIf branch exits with the frame still open. In any
            ' other mode both branches are skipped and the reset below runs.
            If CheckData() = True And (mStatus = "Add" Or mStatus = "Edit") Then
                strSelect = "SELECT * "
                strSelect = strSelect & "FROM Phieuchi "
                ' When mPhieuchiId matches no row, the recordset is at EOF and a new row is added.
                ' Otherwise the matching row is edited in place.
                strSelect = strSelect & "WHERE Phieuchiid = '" & mPhieuchiId & "' AND Phieuchiid <> '{00000000-0000-0000-0000-000000000000}' "
                rsM.Open(strSelect, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
                With rsM
                    If rsM.EOF Then
                        .AddNew()
                        ' A new row gets a fresh id from uniqueidentifier.NewId. The STT write is
                        ' wrapped so that a failure there does not stop the save.
                        .Fields("Phieuchiid").Value = uniqueidentifier.NewId
                        Try
                            .Fields("STT").Value = maxid + 1
                        Catch ex As Exception

                        End Try

                    End If
                    Dim mPhieuchiId1 As String = .Fields("Phieuchiid").Value
                    ' These four fields are written inside their own Try, so a failed assignment
                    ' is skipped and the remaining fields are still saved.
                    Try
                        .Fields("thoihanhoantamung").Value = Trim(txtthoihanhoantamung.Text)
                        .Fields("ngaydi").Value = Trim(txtngaydi.Text)
                        .Fields("ngayve").Value = Trim(txtngayve.Text)
                        .Fields("mucdich").Value = Trim(cboloai.Text)
                    Catch ex As Exception

                    End Try
                    ' The customer id is wrapped in braces, the same form the handling queries
                    ' below use to match customerid.
                    .Fields("Customer_ID").Value = "{" & FindValueID(cboCustomer, cboCustomer.Text) & "}"
                    ' Code-like values such as the voucher number, account codes, amount,
                    ' currency, bill, bank and contract number are trimmed and uppercased.
                    ' Free-text fields further down are only trimmed.
                    .Fields("soPhieuchi").Value = UCase(Trim(txtSophieuchi.Text))
                    .Fields("tkco").Value = UCase(Trim(txtTKco.Text))
                    .Fields("tkno").Value = UCase(Trim(txtTKNo.Text))
                    .Fields("ngay").Value = Trim(dtpDate.Value.Date)
                    .Fields("pttt").Value = Trim(cbomethodpayment.Text)
                    .Fields("nguoinoptien").Value = Trim(txtNguoinoptien.Text)
                    .Fields("chungtu").Value = Trim(txtChungtu.Text)
                    .Fields("noidung").Value = Trim(txtnoidungthu.Text)
                    .Fields("sotien").Value = UCase(Trim(txtsotien.Text))
                    .Fields("currency").Value = UCase(Trim(cboCurrency.Text))
                    .Fields("billno").Value = UCase(Trim(cbobillnumber.Text))
                    .Fields("bank").Value = UCase(Trim(cboBank.Text))
                    .Fields("mblcarrier").Value = UCase(Trim(txtmblcarrier.Text))
                    .Fields("sohd").Value = UCase(Trim(txtsohd.Text))
                    .Fields("olc").Value = Trim(o1.Text)
                    .Fields("ofc").Value = Trim(o2.Text)
                    .Fields("ozb").Value = Trim(o3.Text)
                    .Fields("ifc").Value = Trim(o4.Text)
                    .Fields("ilc").Value = Trim(o5.Text)
                    .Fields("icb").Value = Trim(o6.Text)
                    .Fields("cld").Value = Trim(o7.Text)
                    .Fields("tk").Value = Trim(o8.Text)
                    .Fields("ndc").Value = Trim(o9.Text)
                    .Fields("ydc").Value = Trim(o10.Text)
                    .Fields("nomi").Value = Trim(o11.Text)
                    .Fields("sale").Value = Trim(o12.Text)
                    .Fields("ref").Value = Trim(oRef.Text)
                    .Fields("vesselVoy").Value = Trim(txtvesselVoy.Text)
                    ' The voucher row is committed and confirmed before the handling rows are
                    ' touched. An error in the later steps therefore leaves the voucher saved.
                    .Update()
                    DisplayMessage(True, "Save OK.!", "", MsgBoxStyle.Exclamation)
                End With
                rsM.Close()

                ' insert billnumber vao handling 
                Dim dsinb As DataSet
                Dim dsbin As DataSet
                dsinb = New DataSet
                dsbin = New DataSet
                Dim cm As New ADODB.Command
                Dim rsin As New ADODB.Recordset
                Dim sqlin As String
                ' The bill number is first looked up as an inbound HBL. Only when no inbound bill
                ' matches is it tried as an outbound house bill, so at most one of the two
                ' handling tables is updated.
                sqlin = " select blib_id from billofladingIB where hbl='" & Replace(cbobillnumber.Text, "'", "''") & "' and continued=1 "
                dsinb = ReadDataSet(sqlin)
                If dsinb.Tables(0).Rows.Count > 0 Then
                    ' Only this customer's live charges with no debit and a non-zero credit are
                    ' selected. The read-only count decides whether to open the updatable
                    ' recordset at all.
                    sqlin = " select * from handlinginbound where blib_id='" & dsinb.Tables(0).Rows(0)("blib_id").ToString & "' and customerid='{" & FindValueID(cboCustomer, cboCustomer.Text) & "}' and continued=1 and pricedebit=0 and priceCredit<>0  "
                    dsbin = ReadDataSet(sqlin)


                    If dsbin.Tables(0).Rows.Count > 0 Then
                        strSelect = "SELECT * "
                        strSelect = strSelect & "FROM handlingInbound where  blib_id='" & dsinb.Tables(0).Rows(0)("blib_id").ToString & "' and customerid='{" & FindValueID(cboCustomer, cboCustomer.Text) & "}' and continued=1 and pricedebit =0 and priceCredit<>0 "
                        rsin.Open(strSelect, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

                        With rsin

                            ' Each selected charge is flagged thanhtoan = 1 and stamped with the
                            ' bill number, the voucher date and the voucher number.
                            Do While Not .EOF
                                .Fields("thanhtoan").Value = 1

                                .Fields("chungtu").Value = cbobillnumber.Text
                                .Fields("ngaythanhtoan").Value = UCase(Trim(dtpDate.Value.Date))
                                .Fields("soptpc").Value = txtSophieuchi.Text
                                .Update()
                                .MoveNext()
                            Loop
                        End With
                        rsin.Close()
                    End If

                Else

                    sqlin = " select blh_id from billoflading_house where blh_no='" & Replace(cbobillnumber.Text.Trim, "'", "''") & "' and continued=1 "
                    dsinb = ReadDataSet(sqlin)
                    If dsinb.Tables(0).Rows.Count > 0 Then

                        sqlin = " select * from handlingoutbound where bl_id='" & dsinb.Tables(0).Rows(0)("blh_id").ToString & "' and customerid='{" & FindValueID(cboCustomer, cboCustomer.Text) & "}' and continued=1 and pricedebit=0 and priceCredit<>0 "
                        dsbin = ReadDataSet(sqlin)
                        If dsbin.Tables(0).Rows.Count > 0 Then
                            strSelect = "SELECT * "
                            strSelect = strSelect & "FROM handlingOutbound where  bl_id='" & dsinb.Tables(0).Rows(0)("blh_id").ToString & "' and customerid='{" & FindValueID(cboCustomer, cboCustomer.Text) & "}' and continued=1 and pricedebit=0 and priceCredit<>0 "

                            rsin.Open(strSelect, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)

                            With rsin
                                ' This point is reached only after the count query found matching
                                ' rows.
                                .MoveFirst()
                                Do While .EOF = False

                                    .Fields("thanhtoan").Value = 1

                                    .Fields("chungtu").Value = cbobillnumber.Text
                                    .Fields("ngaythanhtoan").Value = UCase(Trim(dtpDate.Value.Date))
                                    .Fields("soptpc").Value = txtSophieuchi.Text
                                    .Update()
                                    .MoveNext()
                                Loop
                            End With
                            rsin.Close()
                        End If

                    End If
                End If

                ' Edit reloads only this voucher number and passes intMaxID to reposition the
                ' grid. Add reloads the whole list.
                dgdTaxInvoice.Enabled = True
                If mStatus = "Edit" Then
                    QueryShipper(" and soPhieuchi='" & Replace(txtSophieuchi.Text.Trim, "'", "''") & "' ", , intMaxID)
                Else
                    QueryShipper()
                End If
            ElseIf mStatus = "Add" Or mStatus = "Edit" Then
                Exit Sub
            End If
            ' These resets run even when the mode is neither Add nor Edit. The
            ' form then returns to Normal without saving.
            fraUpdate.Visible = False
            ReFormat()
            SetMenu(True)
            mStatus = "Normal"
            blnUpdated = True

            reText(mStatus)
            Exit Sub
        Catch ex As Exception
            ' Any error reports Err.Description and closes the voucher recordset. The mode is not
            ' reset, so the form stays in its current state.
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
            CloseRecordset(rsM)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' The bill combo is cleared once and then filled from three sources in turn: outbound
    ''' MBL/MAWB, inbound HBL and logistics ref. Entries are grouped by source, and each group is
    ''' ordered by its own column.
    ''' </summary>
    Public Sub QueryBillnumber()
        On Error GoTo L0
        Dim strSelect As String
        Dim strTable As String
        Dim strColumn As String
        cbobillnumber.Items.Clear()
        strTable = "Select blob_id, mblmawb From outbound where continued=1 Order By mblmawb"
        strColumn = "mblmawb"
        strSelect = "blob_id"
        loadDataToObject_(cbobillnumber, strTable, strSelect, strColumn)
        strTable = "Select blib_id, hbl From inbound where continued=1 Order By hbl"
        strColumn = "hbl"
        strSelect = "blib_id"
        loadDataToObject_(cbobillnumber, strTable, strSelect, strColumn)
        strTable = "Select blob_id, ref From logistics where continued=1 Order By ref"
        strColumn = "ref"
        strSelect = "blob_id"
        loadDataToObject_(cbobillnumber, strTable, strSelect, strColumn)
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' The currency combo is loaded with id/text pairs from live currencies.
    ''' </summary>
    Public Sub QueryCurrency()
        On Error GoTo L0
        Dim strSelect As String
        Dim strTable As String
        Dim strColumn As String
        strTable = "Select CurrencyID,Currency From Currency where Continued=1 "
        strColumn = "Currency"
        strSelect = "CurrencyID"
        loadDataToObject(cboCurrency, strTable, strSelect, strColumn)
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    ''' <summary>
    ''' Customers are loaded alphabetically by company. The save later reads this combo through
    ''' FindValueID to get the Customer_ID it stores.
    ''' </summary>
    Public Sub QueryCustomer()
        On Error GoTo L0
        Dim strSelect As String
        Dim strTable As String
        Dim strColumn As String
        strTable = "Select Customer_ID,company From Customer where Continued=1 Order By Company asc"
        strColumn = "company"
        strSelect = "Customer_ID"
        loadDataToObject(cboCustomer, strTable, strSelect, strColumn)
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' The mode and the selected id are reset before the combos and the grid are loaded, so a later
    ''' save starts from a known state. cboFind defaults to "SHIPPER" when no user setting is
    ''' stored.
    ''' </summary>
    Private Sub frmListShipper_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo L0

        mStatus = "Normal"
        blnUpdated = False
        mPhieuchiId = "{00000000-0000-0000-0000-000000000000}"
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        fraUpdate.Visible = False
        logisticsID = ""
        QueryCurrency()
        SetDefaultGrid(dgdTaxInvoice, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        LoadComboFind(cboFind, dgdTaxInvoice)
        QueryCustomer()
        QueryBillnumber()
        cboFind.Text = objUserSetting.GetCParm("frmListShipper.cboFind", "SHIPPER")
        mFilter = objUserSetting.GetCParm("frmListShipper.mFilter")
        ' Profile settings are applied for every profile except this one value.
        If gOptCurProfile <> "CALTEZA_IOB" Then
            objProfile.Profile(gOptCurProfile, Me.Name, "Get")
        End If
        UpdateFrame()
        ' The form is sized relative to the main form. With a 1000 x 1200 main form it becomes 900
        ' high and 1020 wide.
        Me.Height = CShort(ctrFrmMain.Height * 0.9)
        Me.Width = CShort(ctrFrmMain.Width * 0.85)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ReFormat()
        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra
        Exit Sub
L0:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub frmListShipper_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo L0

        Exit Sub
L0:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub
    Private Sub frmListCommodity_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo L0

        Exit Sub
L0:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
    End Sub
    ''' <summary>
    ''' The select is built from strCustomerTaxSelect plus the extra voucher columns, limited to
    ''' live rows. Caller criteria are appended as-is, so they must begin with a connector such as "
    ''' and", as in the Edit reload. The ordering is added only in the three known modes.
    ''' </summary>
    Private Function MakeQueryShipper(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strSelect As String
        strSelect = strCustomerTaxSelect
        strSelect = strSelect & " , tigia,bank,mblcarrier,sohd,thoihanhoantamung,ngaydi,ngayve,mucdich "
        strSelect = strSelect & " FROM Phieuchi left join customer on Phieuchi.customer_id=customer.customer_id "
        strSelect = strSelect & "WHERE "
        strSelect = strSelect & " ( Phieuchi.Continued = 1 "
        strSelect = strSelect & ") "
        If Not IsNothing(argCriteria) And Not argCriteria = "" Then
            strSelect = strSelect & argCriteria
        End If
        If mStatus = "Add" Or mStatus = "Edit" Or mStatus = "Normal" Then
            MakeQueryShipper = strSelect & strCustomerTaxOrder2
        Else
            MakeQueryShipper = strSelect
        End If

        Exit Function
L0:
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        ' On error the partly built select is returned.
        MakeQueryShipper = strSelect
    End Function
    ''' <summary>
    ''' The code is the row count plus one, followed by the current month and year from
    ''' uniqueidentifier.Getdate, with no separators. With 41 rows in month 3 it starts with "423"
    ''' and ends with the year digits. If the read fails, the function returns Nothing.
    ''' </summary>
    Public Function CodeShipper() As String
        Try
            Dim rsM As New ADODB.Recordset
            Dim intMaxID As Integer
            Dim mTemp As String
            mTemp = "S"
            Dim mTable As DataTable
            Dim sql As String
            Try
                sql = "Select count(*) From Phieuchi "
                mTable = New DataTable
                mTable = ReadTable(sql)
                intMaxID = CDbl(mTable.Rows(0)(0).ToString) + 1
                CodeShipper = intMaxID.ToString & CDate(uniqueidentifier.Getdate()).Month.ToString & CDate(uniqueidentifier.Getdate()).Year.ToString
            Catch ex As Exception
                DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
            End Try
        Catch ex As Exception

        End Try
    End Function

    Public Sub smnuAdd_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Approval needs both an Editable grid row and the "Approve" right on "smnuother". Otherwise a
    ''' message in the user's language is shown and nothing changes.
    ''' </summary>
    Public Sub ApproveShipper()
        On Error GoTo L0
        Dim mIndex As Integer
        Dim mShipperId As String
        Dim blnApprove As Boolean
        Dim sSQL As String

        mIndex = dgdTaxInvoice.CurrentRow.Index
        If Not dgdTaxInvoice.Item("Editable", mIndex).Value Or Not UserRightForm.UserRight("smnuother", "Approve") Then
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        mShipperId = dgdTaxInvoice.Item("phieuchiId", mIndex).Value.ToString
        sSQL = "Select * from phieuchi where PhieuchiID= '" & mShipperId & "'"
        rsShipperList.Open(sSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
        ' The current Approve value is negated and written back with Update, so each call flips
        ' the voucher between approved and not approved.
        blnApprove = Not rsShipperList.Fields("Approve").Value
        rsShipperList.Update("Approve", blnApprove)
        rsShipperList.Close()
        Exit Sub
L0:
        ' On error the shared rsShipperList is closed so the next call can open it again.
        DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        CloseRecordset(rsShipperList)
    End Sub

End Class

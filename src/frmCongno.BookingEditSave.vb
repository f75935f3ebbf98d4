' Handles adding and editing the surcharge record for the booking selected in
' dgdContianerOutboundNotify, and loads that booking's related grids and debt panels. The Add and
' Edit menu handlers check the current row and the user's rights, lock the booking grid, show
' fraUpdate, set mStatus to "Add" and refresh the related grids. cmdOk_Click saves only while
' mStatus is "Add" or "Edit": it inserts or updates the Surcharge row for the booking and returns
' the form to "Normal". The ReFresh procedures copy one row of a debt grid into its text boxes and
' compute amount times exchange rate; the cxt handlers work on dgdFreight.
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports ADODB
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Partial Public Class frmCongno
	Inherits System.Windows.Forms.Form

    Sub QueryKind(ByVal index As Integer)
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Starts an insert: it runs only in "Normal" state with the Add right, and only for a booking
    ''' that CheckExist reports as having no freight yet.
    ''' </summary>
    Private Sub smnuAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuAdd.Click
        On Error GoTo ErrorHandler

        ' Or evaluates both sides, so RowCount is read even when there is no current row; either
        ' condition alone ends the handler.
        If VB.IsNothing(dgdContianerOutboundNotify.CurrentRow) Or dgdContianerOutboundNotify.RowCount = 0 Then
            Exit Sub
        End If

        Dim index As Integer = dgdContianerOutboundNotify.CurrentRow.Index
        ' These values go into form-level fields, so procedures called later in this handler can
        ' use the selected booking without taking it as a parameter.
        mContainerOutboundNotifyId = dgdContianerOutboundNotify("ContainerOutBoundNotifyId", index).Value.ToString()
        mbillNo = dgdContianerOutboundNotify("BillHouse", index).Value.ToString()
        mfileNo = dgdContianerOutboundNotify("fileno", index).Value.ToString()



        '----Insert------------------------------------------------

        If mStatus = "Normal" And UserRightForm.UserRight("frmSaleSerCharge", "Add") Then

            '--Check exit--
            If CheckExist() Then
                MsgBox("This Booking had Freight, Please click Menu Edit! ")
                Exit Sub
            End If
            ' The booking grid is locked because cmdOk_Click reads CurrentRow again, and the row
            ' must still be the same booking when the save runs.
            fraUpdate.Visible = True
            dgdContianerOutboundNotify.Enabled = False
            ReFormat()
            SetMenu(False)
            '--Call controls--
            mContainerOutboundNotifyId = dgdContianerOutboundNotify("ContainerOutBoundNotifyId", index).Value.ToString()
            ' mStatus must be "Add" before cmdOk_Click is called below, or that handler skips the
            ' save.
            mStatus = "Add"
            reText(mStatus)
            txtBillHouse.Text = dgdContianerOutboundNotify("billhouse", index).Value.ToString
            ReFreshData(index)
            ' POL is set after ReFreshData, so this default is the value left in the box.
            txtPOL.Text = "VNSGN"
            ReFormat()
            QueryKind(index)
            QueryGrid()
            cmdOKht.Enabled = False
            ' Saves at once. cmdOk_Click writes the Surcharge row, re-enables the grid and menu
            ' and sets mStatus back to "Normal", but it leaves fraUpdate visible, so the handler
            ' ends in "Normal" state with the panel open.
            cmdOk_Click(sender, e)
            QueryGridHandling()
            queryViewHandling(mContainerOutboundNotifyId)
            QueryGridHT()
            QueryGridKH()
            fCongnoHT()
            fCongnoKH()

        Else
            ' Also reached when mStatus is not "Normal", not only when the right is missing.
            General.DisplayMessage(True, IIf(Variable.gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        End If
        '-----------------------------

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' strError starts empty and no check adds to it, so the function returns True. A non-empty
    ''' strError would be shown and the function would return False.
    ''' </summary>
    Function CheckData() As Boolean
        Dim bRetValue As Boolean
        Try
            Dim strError As String
            strError = ""

            If strError = "" Then
                bRetValue = True
            Else
                MsgBox(strError)
                bRetValue = False
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
        Return bRetValue
    End Function

    ''' <summary>
    ''' Upserts the Surcharge row for the current booking. Add calls it directly, and the OK button
    ''' calls it while an edit is open.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        On Error GoTo ErrorHandler

        Dim rec As New ADODB.Recordset
        Dim mSql As String
        ' If the grid is empty, i stays -1 and the cell read in the query throws, which sends
        ' control to ErrorHandler.
        Dim i As Integer = -1
        If dgdContianerOutboundNotify.RowCount > 0 Then
            i = dgdContianerOutboundNotify.CurrentRow.Index
        End If

        ' And does not short-circuit, so CheckData runs, and can show its message, even when the
        ' state is wrong.
        If CheckData() And (mStatus = "Add" Or mStatus = "Edit") Then

            '--HOA DON BAN HANG ( Insert vào bảng Surcharge )----------------->>>> #1
            '------------------------------------------------------
            mSql = "SELECT * "
            mSql = mSql & "FROM Surcharge "
            ' Single quotes in the id are doubled so the value stays inside the SQL string
            ' literal.
            mSql = mSql & "WHERE ContainerOutBoundNotifyId = '" & dgdContianerOutboundNotify("ContainerOutBoundNotifyId", i).Value.ToString.Replace("'", "''") & _
                "' AND ContainerOutBoundNotifyId <> '{00000000-0000-0000-0000-000000000000}' "
            ' A dynamic cursor with optimistic locking makes the recordset updatable, so Update
            ' writes the field changes back to the table.
            rec.Open(mSql, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)



            With rec
                ' EOF means the booking has no surcharge row yet, so one is added with a new
                ' Surcharge_ID. Otherwise the first matching row is overwritten. Example: a second
                ' save for the same booking updates BookingNo on the existing row instead of
                ' creating a duplicate.
                If rec.EOF Then
                    .AddNew()
                    .Fields("Surcharge_ID").Value = uniqueidentifier.NewId()
                End If

                ' The id is stored wrapped in braces; the lookup above compares against the grid's
                ' own text without them.
                .Fields("ContainerOutBoundNotifyId").Value = "{" & dgdContianerOutboundNotify("ContainerOutBoundNotifyId", i).Value.ToString & "}"
                .Fields("BookingNo").Value = txtBillHouse.Text.Trim
                .Update()
            End With
            rec.Close()

            ' Restores the browsing state that Add and Edit changed: grid enabled, menu on,
            ' mStatus "Normal".
            dgdContianerOutboundNotify.Enabled = True
            ReFormat()
            SetMenu(True)
            mStatus = "Normal"
            reText(mStatus)
        End If


        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        ' Closes the recordset when the error came after Open; on success it is closed before this
        ' point.
        CloseRecordset(rec)
    End Sub

    ''' <summary>
    ''' Leaves add or edit without saving, hides the panel and reloads the booking list with the
    ''' current filter.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrorHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        reText(mStatus)

        dgdContianerOutboundNotify.Enabled = True
        QueryContainerOutboundNotify(" " & mFilter, 1, 0)

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Opens an existing booking. It is allowed only when the booking is not approved, is marked
    ''' editable and the Add right is held.
    ''' </summary>
    Private Sub smnuEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuEdit.Click
        On Error GoTo ErrorHandler

        If VB.IsNothing(dgdContianerOutboundNotify.CurrentRow) Or dgdContianerOutboundNotify.RowCount = 0 Then
            Exit Sub
        End If
        Dim index As Integer = dgdContianerOutboundNotify.CurrentRow.Index
        mContainerOutboundNotifyId = dgdContianerOutboundNotify("ContainerOutBoundNotifyId", index).Value.ToString
        khachhang = dgdContianerOutboundNotify("company", index).Value.ToString.Trim
        Dim appro, edit As Boolean
        ' The grid values are converted to Boolean; a value that cannot convert raises an error
        ' that goes to ErrorHandler.
        appro = dgdContianerOutboundNotify("Approve", index).Value
        edit = dgdContianerOutboundNotify("Editable", index).Value
        '----Edit------------------------------------------
        If mStatus = "Normal" And appro = False And edit = True And UserRightForm.UserRight("frmSaleSerCharge", "Add") Then


            ' A Quantity of "0" marks a booking with no freight, so the user is sent to Insert
            ' instead.
            If dgdContianerOutboundNotify("Quantity", index).Value.ToString = "0" Then
                MsgBox("Booking này chưa có Freight. Vui lòng Insert")
                Exit Sub
            End If
            fraUpdate.Visible = True
            dgdContianerOutboundNotify.Enabled = False
            ReFormat()
            SetMenu(False)

            '--Call controls--
            mContainerOutboundNotifyId = dgdContianerOutboundNotify("ContainerOutBoundNotifyId", index).Value.ToString

            ' Here mbillNo comes from the billno column, while Add takes it from BillHouse.
            mbillNo = dgdContianerOutboundNotify("billno", index).Value.ToString
            mfileNo = dgdContianerOutboundNotify("fileno", index).Value.ToString

            Dim Ds As New DataSet
            ReFreshData(index)
            ' The state is set to "Add", not "Edit"; cmdOk_Click accepts both, so the OK button
            ' saves either way.
            mStatus = "Add"
            reText(mStatus)
            ReFormat()
            QueryKind(index)
            QueryGrid()
            QueryGridHandling()
            queryViewHandling(mContainerOutboundNotifyId)

            ' Unlike Add, Edit also loads the CS, CC and Handling debt grids; the CC view is also
            ' given the file number.
            QueryGridCS()
            queryViewCS(mContainerOutboundNotifyId)

            queryViewCC(mContainerOutboundNotifyId, mfileNo)
            QueryGridCc()

            QueryGridHT()
            QueryGridKH()
            fCongnoHT()
            fCongnoKH()
            fCongnoHandling()
            fCongnoCS()
            fCongnoCC()

        Else
            General.DisplayMessage(True, IIf(Variable.gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
        End If
        '--------------------------------
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub smnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the customer-debt fields from one row of dgdCongnoKhachHang. Any conversion error is
    ''' shown and leaves the fields partly filled.
    ''' </summary>
    Sub ReFreshKH(ByVal index As Integer)
        Try
            ' This value is assigned without ToString, so a null amount raises an error that the
            ' Catch shows.
            txtsotienkh.Text = dgdCongnoKhachHang("sotien1", index).Value
            txtloaitienKH.Text = dgdCongnoKhachHang("loaitiente1", index).Value.ToString
            txtHDKH.Text = dgdCongnoKhachHang("sohdkh", index).Value.ToString
            TextBox9.Text = dgdCongnoKhachHang("tigia1", index).Value.ToString
            txtsofile.Text = dgdCongnoKhachHang("FileNoKH", index).Value.ToString

            ' The total is computed only when both boxes have text. Example: 100 times 23000 gives
            ' 2300000. Non-numeric text makes CDbl throw, and the Catch reports it.
            If txtsotienkh.Text <> "" And TextBox9.Text <> "" Then
                txtThanhtienKH.Text = CDbl(txtsotienkh.Text) * CDbl(TextBox9.Text)
            End If
            txtnguoittKH.Text = dgdCongnoKhachHang("nguoithanhtoan1", index).Value.ToString
            ' A checkbox is ticked only when the column equals 1; any other value clears it.
            chkDathanhtoanKH.Checked = IIf(dgdCongnoKhachHang("dathanhtoankh", index).Value = 1, True, False)
            chkCollectKH.Checked = IIf(dgdCongnoKhachHang("collectkh", index).Value = 1, True, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same pattern as ReFreshKH for the handling-fee grid, including the amount times
    ''' rate total.
    ''' </summary>
    Sub ReFreshHandling(ByVal index As Integer)
        Try
            txthandlingsotien.Text = dgCongnoHandling("handlingsotien", index).Value
            txthandlingloaitien.Text = dgCongnoHandling("handlingloaitiente", index).Value.ToString
            txthandlingsohoadon.Text = dgCongnoHandling("handlingsohoadon", index).Value.ToString
            txthandlingtigia.Text = dgCongnoHandling("handlingtigia", index).Value.ToString
            If txthandlingsotien.Text <> "" And txthandlingtigia.Text <> "" Then
                txthandlingthanhtien.Text = CDbl(txthandlingsotien.Text) * CDbl(txthandlingtigia.Text)
            End If
            txthandlingnguoi.Text = dgCongnoHandling("handlingnguoithanhtoan", index).Value.ToString
            chkhandlingdathanhtoan.Checked = IIf(dgCongnoHandling("handlingdathanhtoan", index).Value = 1, True, False)
            chkHandlingCollect.Checked = IIf(dgCongnoHandling("handlingcollect", index).Value = 1, True, False)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same pattern for the CS grid.
    ''' </summary>
    Sub ReFreshCS(ByVal index As Integer)
        Try
            txtCSSotien.Text = dgdCongnoCS("cssotien", index).Value
            txtCSLoaitien.Text = dgdCongnoCS("csloaitiente", index).Value.ToString
            txtCSsohoadon.Text = dgdCongnoCS("cssohoadon", index).Value.ToString
            txtCSTigia.Text = dgdCongnoCS("cstigia", index).Value.ToString

            If txtCSSotien.Text <> "" And txtCSTigia.Text <> "" Then
                txtCSThanhtien.Text = CDbl(txtCSSotien.Text) * CDbl(txtCSTigia.Text)
            End If
            txtCSnguoi.Text = dgdCongnoCS("csnguoi", index).Value.ToString
            chkCSdathanhtoan.Checked = IIf(dgdCongnoCS("csdathanhtoan", index).Value = 1, True, False)
            chkCSCollect.Checked = IIf(dgdCongnoCS("cscollect", index).Value = 1, True, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same pattern for the CC grid.
    ''' </summary>
    Sub ReFreshCC(ByVal index As Integer)
        Try
            txtCCSotien.Text = dgdCongnoCC("ccsotien", index).Value
            txtCCLoaitien.Text = dgdCongnoCC("ccloaitiente", index).Value.ToString
            txtCCSohoadon.Text = dgdCongnoCC("ccsohoadon", index).Value.ToString
            txtCCTigia.Text = dgdCongnoCC("cctigia", index).Value.ToString

            If txtCCSotien.Text <> "" And txtCCTigia.Text <> "" Then
                txtCCThanhtien.Text = CDbl(txtCCSotien.Text) * CDbl(txtCCTigia.Text)
            End If
            txtCCNguoi.Text = dgdCongnoCC("ccnguoi", index).Value.ToString
            chkCCdathanhtoan.Checked = IIf(dgdCongnoCC("ccdathanhtoan", index).Value = 1, True, False)
            chkCCCollect.Checked = IIf(dgdCongnoCC("cccollect", index).Value = 1, True, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern for the shipping-line grid; it also fills the B/L number and the
    ''' payer before computing the total.
    ''' </summary>
    Sub ReFreshHT(ByVal index As Integer)
        Try
            txtsotien.Text = dgdCongNohangTau("sotien", index).Value
            txtloaitiente.Text = dgdCongNohangTau("loaitiente", index).Value.ToString
            txtHDHT.Text = dgdCongNohangTau("sohd", index).Value.ToString
            txttigia.Text = dgdCongNohangTau("tigia", index).Value.ToString
            txtsombl.Text = dgdCongNohangTau("Bl_no", index).Value.ToString
            txtnguoitt.Text = dgdCongNohangTau("Nguoi", index).Value.ToString

            If txtsotien.Text <> "" And txttigia.Text <> "" Then
                txtThanhtien.Text = CDbl(txtsotien.Text) * CDbl(txttigia.Text)
            End If
            chkdathanhtoanHT.Checked = IIf(dgdCongNohangTau("dathanhtoan", index).Value = 1, True, False)
            chkCollectHT.Checked = IIf(dgdCongNohangTau("collect", index).Value = 1, True, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '----------------ContainerOutboundNotify---------------------

    Private Sub cxtAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Puts the freight panel into add mode: mStatusF becomes "Add", the freight OK button is
        ' enabled and dgdFreight is locked so the selection cannot change.
        Try

            mFreightSaleID = "{00000000-0000-0000-0000-000000000000}"
            mStatusF = "Add"
            cmdOKht.Enabled = True
            reText(mStatusF)

            dgdFreight.Enabled = False
            Exit Sub
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Reads the approval and editable flags of the selected freight row and exits when the grid is
    ''' empty.
    ''' </summary>
    Private Sub cxtEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim appro, edit As Boolean
        Dim index As Integer
        Try
            If dgdFreight.RowCount > 0 Then
                index = dgdFreight.CurrentRow.Index
            Else
                Exit Sub
            End If
            appro = dgdFreight("ApproveF", index).Value
            edit = dgdFreight("EditableF", index).Value
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Removes a freight line by setting Continued to 0 rather than deleting the row. It then
    ''' reloads the freight grid and the booking list.
    ''' </summary>
    Private Sub cxtDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Re As ADODB.Recordset = Nothing
        Try
            If VB.IsNothing(dgdFreight.CurrentRow) Then
                Exit Sub
            End If

            Dim index As Integer = dgdFreight.CurrentRow.Index
            Dim mSql As String
            ' Only a row that still has Continued=1 matches. For a row already at 0 the recordset
            ' is empty, so setting the field throws and the Catch reports it.
            mSql = "select * from FreightSale where FreightSale_ID='" & dgdFreight("FreightSale_ID", index).Value.ToString.Replace("'", "''") & "' And Continued=1"
            Re = New ADODB.Recordset
            Re.Open(mSql, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
            Re.Fields("Continued").Value = 0
            Re.Update()
            Re.Close()
            QueryGrid()
            QueryKind(index)
            QueryContainerOutboundNotify(" " & mFilter, 1, 0)

        Catch ex As Exception
            ' Closes the recordset when the failure came after Open; on success it was already
            ' closed.
            CloseRecordset(Re)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True, since nothing in the Try sets it to False.
    ''' </summary>
    Function CheckDataFreight() As Boolean
        Dim bRetValue As Boolean
        Try
            bRetValue = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
        Return bRetValue
    End Function

End Class

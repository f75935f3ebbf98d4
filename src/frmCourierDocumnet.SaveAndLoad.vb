' Saves and loads the courier document form. The save handler writes every field of the current
' document into the courierdocument table through an ADODB recordset. It inserts a row when none
' matches mCourierID and updates the match otherwise, then reloads the grid and returns the form
' to the "Normal" state. mStatus is the shared state that decides whether saving writes anything.
' Load fills the lookup lists, loads the grid and then resets through Button4_Click; function
' keys, Enter and Ctrl+P route to the same handlers, and the two Manual boxes decide which charge
' fields can be typed in.
Imports ADODB
Partial Public Class frmCourierDocumnet
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim rs As New Recordset
        Try
            Dim iMsg As Integer = 0
            Dim sSQL, sSQL1, sSQL2, sSQL3 As String
            ' Only the Add and Edit states write to the database. In any other state, including
            ' Enter pressed in Normal mode, the handler skips straight to reloading the grid and
            ' resetting the controls.
            If mStatus = "Add" Or mStatus = "Edit" Then
                sSQL = "SELECT * "
                sSQL = sSQL & "FROM courierdocument "
                ' Single quotes in the ID are doubled so they cannot end the SQL literal early;
                ' for example, O'1 becomes O''1.
                sSQL = sSQL & "WHERE courierid = '" & Replace(mCourierID, "'", "''") & "'  "
                ' A dynamic cursor with optimistic locking gives an updatable recordset. The final
                ' argument 1 is adCmdText, so sSQL is run as plain SQL text.
                rs.Open(sSQL, strConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)
                With rs
                    ' EOF straight after opening means no row matched, so a new row is appended
                    ' and given its key from uniqueidentifier.NewId; otherwise the first matching
                    ' row is overwritten in place.
                    If rs.EOF Then
                        .AddNew()
                        .Fields("courierid").Value = uniqueidentifier.NewId
                    End If
                    ' Control text is assigned as is and ADO converts it to each column's type. A
                    ' date or number it cannot convert raises here or at Update, and the Catch
                    ' leaves the form in Add or Edit with the entered values intact.
                    .Fields("ngayps").Value = txtngayPs.Text
                    ' FindValueID turns the displayed customer name into its ID, which is then
                    ' wrapped in braces before being stored.
                    .Fields("khachhangid").Value = "{" & FindValueID(cbokhachhang, cbokhachhang.Text) & "}"
                    .Fields("khachhangvatid").Value = "{" & FindValueID(cbokhachhangVAT, cbokhachhangVAT.Text) & "}"
                    .Fields("hawb").Value = txtmatacvuHAWB.Text
                    .Fields("mawb").Value = TXTmaWB.Text
                    .Fields("nhacungcap").Value = txtnhacungcap.Text
                    .Fields("mahang").Value = cbomahang.Text
                    .Fields("loaihang").Value = cboloaihang.Text
                    .Fields("noidi").Value = txtnoidi.Text
                    .Fields("noiden").Value = txtnoiden.Text
                    .Fields("sokien").Value = txtsokien.Text
                    .Fields("trongluongcan").Value = txttrongluongcan.Text
                    .Fields("trongluongdo").Value = txttrongluongdo.Text
                    .Fields("cbm").Value = txtCBM.Text
                    .Fields("mathang").Value = txtmathang.Text
                    .Fields("ngaynhan").Value = txtngaynhan.Text
                    .Fields("gionhan").Value = txtgionhan.Text
                    .Fields("etd").Value = txtETD.Text
                    .Fields("nguoinhan").Value = txtnguoinhan.Text
                    .Fields("ghichu").Value = txtghichu.Text

                    .Fields("othersdebit").Value = cboPricedebit.Text
                    .Fields("zoneDebit").Value = txtzonedebit.Text
                    ' Check boxes store their Boolean Checked value rather than text.
                    .Fields("ManualDebit").Value = chkManualDebit.Checked
                    .Fields("CuocDebit").Value = TextBox1.Text
                    .Fields("phuPhiPhantramDebit").Value = txtphanTramPhuphiDebit.Text
                    .Fields("phuPhiDebit").Value = txtphuphiDebit.Text
                    .Fields("AdminPhanTramDebit").Value = txtphanTramPhiAdmin.Text
                    .Fields("AdminDebit").Value = txtPhiAdmin.Text
                    .Fields("vatPhanTramDebit").Value = txtPhanTramVATDebit.Text

                    .Fields("vATDebit").Value = txtVATdebit.Text
                    .Fields("Amountdebit").Value = txtAmountdebit.Text

                    .Fields("othersCredit").Value = cbopriceCredit.Text
                    .Fields("zoneCredit").Value = txtzoneCredit.Text
                    .Fields("ManualCredit").Value = chkManualCredit.Checked
                    .Fields("cuocCredit").Value = txtCuocphicredit.Text
                    .Fields("phuphiPhantramCredit").Value = txtphanTramPhuphiCredit.Text
                    .Fields("phuPhiCredit").Value = txtphuphiCredit.Text
                    .Fields("vatphanTramCredit").Value = txtPhanTramVATCredit.Text
                    .Fields("vatCredit").Value = txtVATcredit.Text
                    .Fields("AmountCredit").Value = txtAmountcredit.Text

                    .Fields("CUR").Value = txtcur.Text
                    .Fields("tlcom").Value = txttilecom.Text
                    .Fields("com").Value = txtcom.Text
                    .Fields("profit").Value = txtprofit.Text
                    .Fields("salename").Value = cboSale.Text

                    .Fields("close").Value = chkclose.Checked
                    ' Update commits the new or changed row. If it fails, control jumps to the
                    ' Catch and skips the reset below, so the user can correct the input and save
                    ' again.
                    .Update()
                End With
            End If
            ' The recordset is closed before the grid reload; CloseRecordset in the Finally also
            ' covers the error path.
            If rs.State = ObjectStateEnum.adStateOpen Then rs.Close()
            DataGridView1.Enabled = True
            Query("", 1, 0)
            SetMenu(False)
            ' mStatus is set before reText because reText receives the new state. Button1 stays
            ' disabled until another Add or Edit begins.
            mStatus = "Normal"
            reText(mStatus)
            Button1.Enabled = False
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        Finally
            CloseRecordset(rs)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Any exception raised while the form closes is swallowed.
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checked unlocks the seven debit charge inputs, including the admin fee pair, so amounts can
    ''' be typed by hand; unchecked locks them again.
    ''' </summary>
    Private Sub chkManualDebit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkManualDebit.CheckedChanged
        Try
            If chkManualDebit.Checked = True Then
                TextBox1.Enabled = True
                txtphanTramPhuphiDebit.Enabled = True
                txtphanTramPhiAdmin.Enabled = True
                txtPhiAdmin.Enabled = True
                txtphuphiDebit.Enabled = True
                txtPhanTramVATDebit.Enabled = True
                txtVATdebit.Enabled = True
            Else
                TextBox1.Enabled = False
                txtphanTramPhuphiDebit.Enabled = False
                txtphanTramPhiAdmin.Enabled = False
                txtPhiAdmin.Enabled = False
                txtphuphiDebit.Enabled = False
                txtPhanTramVATDebit.Enabled = False
                txtVATdebit.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same as the debit toggle, but there are only five credit inputs and no admin fee fields.
    ''' </summary>
    Private Sub chkManualCredit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkManualCredit.CheckedChanged
        Try
            If chkManualCredit.Checked = True Then
                txtCuocphicredit.Enabled = True
                txtphanTramPhuphiCredit.Enabled = True
                txtphuphiCredit.Enabled = True
                txtPhanTramVATCredit.Enabled = True
                txtVATcredit.Enabled = True
            Else
                txtCuocphicredit.Enabled = False
                txtphanTramPhuphiCredit.Enabled = False
                txtphuphiCredit.Enabled = False
                txtPhanTramVATCredit.Enabled = False
                txtVATcredit.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Refills every lookup list. Any error is shown in a message, and later lists may be left
    ''' unfilled.
    ''' </summary>
    Public Sub QueryCombo()
        Try
            Dim colName, colValue, sSQL, strName As String

            ' Each list is cleared before it is loaded, so repeated calls do not duplicate
            ' entries.
            cbokhachhang.Items.Clear()
            cbokhachhangVAT.Items.Clear()
            cbokhachhangDebit.Items.Clear()
            cbokhachhangcredit.Items.Clear()
            txtnhacungcap.Items.Clear()
            colName = "customer_id"
            colValue = "company"
            ' One query of customers with CONTINUED=1, ordered by company, fills all five
            ' customer-style lists, including the txtnhacungcap box.
            sSQL = "Select customer_id,company from customer where CONTINUED=1 Order by company "
            Call loadDataToObject(cbokhachhang, sSQL, colName, colValue)
            Call loadDataToObject(cbokhachhangVAT, sSQL, colName, colValue)
            Call loadDataToObject(cbokhachhangDebit, sSQL, colName, colValue)
            Call loadDataToObject(txtnhacungcap, sSQL, colName, colValue)
            Call loadDataToObject(cbokhachhangcredit, sSQL, colName, colValue)
            txtnoidi.Items.Clear()
            colName = "port"
            colValue = "port"
            ' DISTINCT is needed because one port can join several express_port_zone rows. The
            ' same query fills both the origin and destination lists.
            sSQL = "Select distinct port from port inner join  express_port_zone on port.port_id=express_port_zone.portid  Order by port "
            Call loadDataToObject(txtnoidi, sSQL, colName, colValue)
            txtnoiden.Items.Clear()
            colName = "port"
            colValue = "port"
            sSQL = "Select distinct port from port inner join  express_port_zone on port.port_id=express_port_zone.portid  Order by port "
            Call loadDataToObject(txtnoiden, sSQL, colName, colValue)
            cboSale.Items.Clear()
            colName = "salename"
            colValue = "salename"
            sSQL = "Select distinct salename from sale  Order by salename "
            Call loadDataToObject(cboSale, sSQL, colName, colValue)
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", 48)
        End Try
    End Sub

    Private Sub frmCourierDocumnet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Try
                ' Each key is tested independently: F2 through F5 map to their buttons and menu
                ' items, and Enter triggers a save.
                If e.KeyCode = Keys.F2 Then
                    Button8_Click(sender, e)
                End If
                If e.KeyCode = Keys.F3 Then
                    AddToolStripMenuItem_Click(sender, e)
                End If
                If e.KeyCode = Keys.F4 Then
                    EditToolStripMenuItem_Click(sender, e)
                End If
                If e.KeyCode = Keys.F5 Then
                    Button4_Click(sender, e)
                End If
                If e.KeyCode = Keys.Enter Then
                    Button1_Click(sender, e)
                End If
                ' In Visual Basic, = binds tighter than And, so this reads as Control held and the
                ' key is P, that is, Ctrl+P.
                If e.Control And e.KeyCode = Keys.P Then
                    DebitToolStripMenuItem_Click(sender, e)
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmCourierDocumnet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmCourierDocumnet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmCourierDocumnet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Startup order: set the Normal state, fill the lookup lists, load the grid, then run
            ' the Button4_Click reset so the form opens with saving disabled.
            mStatus = "Normal"
            SetMenu(False)
            QueryCombo()
            Query("", 1, 0)
            Button4_Click(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        Try
            ' The picker's date part is copied into the text box. The Date is converted to text in
            ' the current culture's format, and that text is what save later writes to ngayps.
            txtngayPs.Text = CDate(DateTimePicker1.Value.Date)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        Try
            ' Same pattern for the receive date, which is saved to ngaynhan.
            txtngaynhan.Text = CDate(DateTimePicker2.Value.Date)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            ' Same pattern for ETD, which is saved to etd.
            txtETD.Text = CDate(dtpETD.Value.Date)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Leaves Add or Edit without writing anything: the state returns to Normal, the controls are
    ''' reset, saving is disabled and the grid is usable again. Load and F5 reuse this handler.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            SetMenu(False)
            mStatus = "Normal"
            reText(mStatus)
            Button1.Enabled = False
            DataGridView1.Enabled = True
        Catch ex As Exception

        End Try
    End Sub
End Class

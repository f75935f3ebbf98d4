' Moves one proposal record between the dgdCharge grid, the form's edit controls and the
' Express_Proposal_other table, and exports the grid rows the user has selected. RefreshData
' copies a grid row into the controls. cmdOK_Click first rejects a duplicate proposal number, then
' inserts or updates the row whose id is m_id through an ADODB recordset. Both buttons share
' mStatus ("Add", "Edit", "Normal"), the visibility of fraUpdate and the enabled state of
' dgdCharge, and both return the form to the "Normal" state when they finish. A save that fails
' keeps the form in edit mode.
Imports Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports ADODB

Partial Public Class frmProposalOther
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads each column of grid row index by name and writes its string form into the matching
    ''' control, in grid-column order: the base route block, blocks 1 and 2, note and validity, then
    ''' the "2" and "3" charge sections. Grid column names start with an underscore where the table
    ''' field starts with a digit or has a hyphen, for example "_45" for field "45" and
    ''' "_2OutboundCustomsMin" for "2-OutboundCustomsMin". Renaming either side means changing this
    ''' method and cmdOK_Click together.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        On Error GoTo ErrorHandler
        ' A DBNull cell becomes an empty string through ToString. A missing column, an
        ' out-of-range index or a cell holding Nothing raises an error, and control jumps to
        ' ErrorHandler, so the controls below the failing line keep their old values.
        txtserviceCode.Text = dgdCharge.Item("servicecode", index).Value.ToString
        txtproposalno.Text = dgdCharge.Item("proposalno", index).Value.ToString
        ' The string is converted back to a Date by late-bound conversion using the current
        ' culture. A cell that cannot be parsed jumps to ErrorHandler and leaves every later
        ' control unchanged.
        dtpdate.Value = dgdCharge.Item("_date", index).Value.ToString
        dtpeffdate.Value = dgdCharge.Item("effdate", index).Value.ToString
        cbosale.Text = dgdCharge.Item("sale", index).Value.ToString
        cboCustomer.Text = dgdCharge.Item("company", index).Value.ToString
        cboairline.Text = dgdCharge.Item("airline", index).Value.ToString
        cboDes.Text = dgdCharge.Item("des", index).Value.ToString
        txtMin.Text = dgdCharge.Item("min", index).Value.ToString
        txtN.Text = dgdCharge.Item("n", index).Value.ToString
        txt45.Text = dgdCharge.Item("_45", index).Value.ToString
        txt100.Text = dgdCharge.Item("_100", index).Value.ToString
        txt300.Text = dgdCharge.Item("_300", index).Value.ToString
        txt500.Text = dgdCharge.Item("_500", index).Value.ToString
        txt1000.Text = dgdCharge.Item("_1000", index).Value.ToString
        txtFSC.Text = dgdCharge.Item("fsc", index).Value.ToString
        txtwrsc.Text = dgdCharge.Item("wrsc", index).Value.ToString
        txtOthercharges.Text = dgdCharge.Item("OtherCharges", index).Value.ToString
        txtBillfee.Text = dgdCharge.Item("billfee", index).Value.ToString


        cboairline1.Text = dgdCharge.Item("airline1", index).Value.ToString
        cboDes1.Text = dgdCharge.Item("des1", index).Value.ToString
        txtMin1.Text = dgdCharge.Item("min1", index).Value.ToString
        txtN1.Text = dgdCharge.Item("n1", index).Value.ToString
        txt451.Text = dgdCharge.Item("_451", index).Value.ToString
        txt1001.Text = dgdCharge.Item("_1001", index).Value.ToString
        txt3001.Text = dgdCharge.Item("_3001", index).Value.ToString
        txt5001.Text = dgdCharge.Item("_5001", index).Value.ToString
        txt10001.Text = dgdCharge.Item("_10001", index).Value.ToString
        txtFSC1.Text = dgdCharge.Item("fsc1", index).Value.ToString
        txtwrsc1.Text = dgdCharge.Item("wrsc1", index).Value.ToString
        txtOthercharges1.Text = dgdCharge.Item("OtherCharges1", index).Value.ToString
        txtBillfee1.Text = dgdCharge.Item("billfee1", index).Value.ToString

        cboairline2.Text = dgdCharge.Item("airline2", index).Value.ToString
        cboDes2.Text = dgdCharge.Item("des2", index).Value.ToString
        txtMin2.Text = dgdCharge.Item("min2", index).Value.ToString
        txtN2.Text = dgdCharge.Item("n2", index).Value.ToString
        txt452.Text = dgdCharge.Item("_452", index).Value.ToString
        txt1002.Text = dgdCharge.Item("_1002", index).Value.ToString
        txt3002.Text = dgdCharge.Item("_3002", index).Value.ToString
        txt5002.Text = dgdCharge.Item("_5002", index).Value.ToString
        txt10002.Text = dgdCharge.Item("_10002", index).Value.ToString
        txtFSC2.Text = dgdCharge.Item("fsc2", index).Value.ToString
        txtwrsc2.Text = dgdCharge.Item("wrsc2", index).Value.ToString
        txtOthercharges2.Text = dgdCharge.Item("OtherCharges2", index).Value.ToString
        txtBillfee2.Text = dgdCharge.Item("billfee2", index).Value.ToString

        txtNote.Text = dgdCharge.Item("note", index).Value.ToString
        txtValidity.Text = dgdCharge.Item("Validity", index).Value.ToString

        txt2OutboundCustomsMin.Text = dgdCharge.Item("_2OutboundCustomsMin", index).Value.ToString
        txt2outBoundcustomsN.Text = dgdCharge.Item("_2OutboundCustomsN", index).Value.ToString
        txt2outboundCustoms45.Text = dgdCharge.Item("_2OutboundCustoms45", index).Value.ToString
        txt2outboundcustoms100.Text = dgdCharge.Item("_2OutboundCustoms100", index).Value.ToString
        txt2outboundcustoms300.Text = dgdCharge.Item("_2OutboundCustoms300", index).Value.ToString
        txt2outboundcustoms500.Text = dgdCharge.Item("_2OutboundCustoms500", index).Value.ToString
        txt2outboundcustoms1000.Text = dgdCharge.Item("_2OutboundCustoms1000", index).Value.ToString

        txt2pickupMin.Text = dgdCharge.Item("_2PickupMin", index).Value.ToString
        txt2pickupN.Text = dgdCharge.Item("_2Pickupn", index).Value.ToString
        txt2pickupN.Text = dgdCharge.Item("_2Pickupn", index).Value.ToString
        txt2pickup45.Text = dgdCharge.Item("_2Pickup45", index).Value.ToString
        txt2pickup100.Text = dgdCharge.Item("_2Pickup100", index).Value.ToString
        txt2pickup300.Text = dgdCharge.Item("_2Pickup300", index).Value.ToString
        txt2pickup500.Text = dgdCharge.Item("_2Pickup500", index).Value.ToString
        txt2pickup1000.Text = dgdCharge.Item("_2Pickup1000", index).Value.ToString

        txt2TCS.Text = dgdCharge.Item("_2TCS", index).Value.ToString
        txt2billfee.Text = dgdCharge.Item("_2billfee", index).Value.ToString
        txt2Customs.Text = dgdCharge.Item("_2customs", index).Value.ToString
        txt2co.Text = dgdCharge.Item("_2co", index).Value.ToString
        txt2Fumigation.Text = dgdCharge.Item("_2Fumigation", index).Value.ToString

        txt3inboundCustomsMin.Text = dgdCharge.Item("_3inboundCustomsMin", index).Value.ToString
        txt3inboundcustomsN.Text = dgdCharge.Item("_3inboundCustomsN", index).Value.ToString
        txt3inboundcustoms45.Text = dgdCharge.Item("_3inboundCustoms45", index).Value.ToString
        txt3inboundcustoms100.Text = dgdCharge.Item("_3inboundCustoms100", index).Value.ToString
        txt3inboundcustoms300.Text = dgdCharge.Item("_3inboundCustoms300", index).Value.ToString
        txt3inboundcustoms500.Text = dgdCharge.Item("_3inboundCustoms500", index).Value.ToString
        txt3inboundcustoms1000.Text = dgdCharge.Item("_3inboundCustoms1000", index).Value.ToString

        txt3deliverymin.Text = dgdCharge.Item("_3deliverymin", index).Value.ToString
        txt3deliveryN.Text = dgdCharge.Item("_3deliveryN", index).Value.ToString
        txt3delivery45.Text = dgdCharge.Item("_3delivery45", index).Value.ToString
        txt3delivery100.Text = dgdCharge.Item("_3delivery100", index).Value.ToString
        txt3delivery300.Text = dgdCharge.Item("_3delivery300", index).Value.ToString
        txt3delivery500.Text = dgdCharge.Item("_3delivery500", index).Value.ToString
        txt3delivery1000.Text = dgdCharge.Item("_3delivery1000", index).Value.ToString

        txt3tcsfee.Text = dgdCharge.Item("_3tcsfee", index).Value.ToString
        txt3dofee.Text = dgdCharge.Item("_3dofee", index).Value.ToString
        txt3handlingFee.Text = dgdCharge.Item("_3handling", index).Value.ToString
        txt3Customsfee.Text = dgdCharge.Item("_3customsfee", index).Value.ToString

        Exit Sub
ErrorHandler:
        ' Only reports the error; controls already filled are not rolled back.
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub frmListCharge_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub

    ''' <summary>
    ''' Mirrors the edit panel's visibility onto the OK and Cancel buttons, so they show only while
    ''' the panel is shown.
    ''' </summary>
    Private Sub fraUpdate_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        cmdCancel.Visible = fraUpdate.Visible
        cmdOK.Visible = fraUpdate.Visible
    End Sub

    ''' <summary>
    ''' Runs in two phases: the duplicate proposal-number check, then the write. Both phases act
    ''' only when mStatus is "Add" or "Edit"; in any other state the click does nothing. index is
    ''' never assigned, so it stays 0 when it is passed to QueryCharge.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim index As Integer
        On Error GoTo ErrorHandler
        Dim rs As Recordset
        Dim strCode As String
        rs = New ADODB.Recordset
        Dim rr As DataSet
        rr = New DataSet
        ' Duplicate proposal numbers are refused when adding or editing. The row being saved
        ' is not counted against itself.
        If (mStatus = "Add") Or (mStatus = "Edit") Then
            Dim strSql As String
            ' The proposal number is trimmed and its quotes are doubled before it is placed in the
            ' text, so O'Neil becomes O''Neil. Only rows with continued=1 are counted, so a number
            ' held only by rows with another continued value does not block the save.
            strSql = "select * from Express_Proposal_other where proposalno='" & txtproposalno.Text.Trim.Replace("'", "''") & "' and continued=1 "
            ' The id is bound as parameter @p0 instead of being concatenated. Any match shows the
            ' warning and exits while fraUpdate is still open and mStatus is unchanged, so the
            ' user can correct the number.
            If ReadParams(strSql & "and id<>@p0", m_id).Rows.Count > 0 Then
                General.DisplayMessage(True, "Proposal No. đã có trong hệ thống.!", "", 48)
                Exit Sub
            End If
        End If
        Dim sSQL As String
        If (mStatus = "Add") Or (mStatus = "Edit") Then
            sSQL = "SELECT * "
            sSQL = sSQL & "FROM Express_Proposal_other "
            ' Looks up the current record by m_id, again only among rows with continued=1. If no
            ' row matches, the EOF branch below inserts a new row instead of updating.
            sSQL = sSQL & "WHERE id='" & Replace(m_id, "'", "''") & "' and continued=1 "
            ' A dynamic cursor with optimistic locking lets the fields be assigned in place and
            ' written back by the single Update call below.
            rs.Open(sSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
            With rs
                If rs.EOF Then
                    .AddNew()
                    ' A new id is generated only for an inserted row; an existing row keeps its
                    ' id.
                    .Fields("id").Value = uniqueidentifier.NewId
                End If
                strCode = .Fields("id").Value
                ' The customer id is looked up from the combo's current text and stored wrapped in
                ' braces.
                .Fields("customerid").Value = "{" & FindValueID(cboCustomer, cboCustomer.Text) & "}"
                .Fields("servicecode").Value = Trim(txtserviceCode.Text)
                .Fields("proposalno").Value = Trim(txtproposalno.Text)
                ' Only the date part is stored; the picker's time of day is dropped.
                .Fields("date").Value = dtpdate.Value.Date
                .Fields("effdate").Value = dtpeffdate.Value.Date
                .Fields("sale").Value = Trim(cbosale.Text)

                .Fields("airline").Value = Trim(cboairline.Text)
                .Fields("des").Value = Trim(cboDes.Text)
                ' Every rate is stored as trimmed text, and ADO converts it to the column's type
                ' on assignment. A value ADO cannot convert jumps to ErrorHandler before Update is
                ' reached.
                .Fields("min").Value = Trim(txtMin.Text)
                .Fields("n").Value = Trim(txtN.Text)
                ' Field names here differ from the grid column names RefreshData reads (field "45"
                ' against column "_45"), so both lists must be changed together.
                .Fields("45").Value = Trim(txt45.Text)
                .Fields("100").Value = Trim(txt100.Text)
                .Fields("300").Value = Trim(txt300.Text)
                .Fields("500").Value = Trim(txt500.Text)
                .Fields("1000").Value = Trim(txt1000.Text)
                .Fields("fsc").Value = Trim(txtFSC.Text)
                .Fields("wrsc").Value = Trim(txtwrsc.Text)
                .Fields("OtherCharges").Value = Trim(txtOthercharges.Text)
                .Fields("BillFee").Value = Trim(txtBillfee.Text)

                .Fields("airline1").Value = Trim(cboairline1.Text)
                .Fields("des1").Value = Trim(cboDes1.Text)
                .Fields("min1").Value = Trim(txtMin1.Text)
                .Fields("n1").Value = Trim(txtN1.Text)
                .Fields("451").Value = Trim(txt451.Text)
                .Fields("1001").Value = Trim(txt1001.Text)
                .Fields("3001").Value = Trim(txt3001.Text)
                .Fields("5001").Value = Trim(txt5001.Text)
                .Fields("10001").Value = Trim(txt10001.Text)
                .Fields("fsc1").Value = Trim(txtFSC1.Text)
                .Fields("wrsc1").Value = Trim(txtwrsc1.Text)
                .Fields("OtherCharges1").Value = Trim(txtOthercharges1.Text)
                .Fields("BillFee1").Value = Trim(txtBillfee1.Text)

                .Fields("airline2").Value = Trim(cboairline2.Text)
                .Fields("des2").Value = Trim(cboDes2.Text)
                .Fields("min2").Value = Trim(txtMin2.Text)
                .Fields("n2").Value = Trim(txtN2.Text)
                .Fields("452").Value = Trim(txt452.Text)
                .Fields("1002").Value = Trim(txt1002.Text)
                .Fields("3002").Value = Trim(txt3002.Text)
                .Fields("5002").Value = Trim(txt5002.Text)
                .Fields("10002").Value = Trim(txt10002.Text)
                .Fields("fsc2").Value = Trim(txtFSC2.Text)
                .Fields("wrsc2").Value = Trim(txtwrsc2.Text)
                .Fields("OtherCharges2").Value = Trim(txtOthercharges2.Text)
                .Fields("BillFee2").Value = Trim(txtBillfee2.Text)
                .Fields("NOTE").Value = Trim(txtNote.Text)
                .Fields("VALIDITY").Value = Trim(txtValidity.Text)

                ' The "2-" and "3-" field names contain hyphens, which the grid columns replace
                ' with a leading underscore, as in "_2OutboundCustomsMin".
                .Fields("2-OutboundCustomsMin").Value = Trim(txt2OutboundCustomsMin.Text)
                .Fields("2-OutboundCustomsN").Value = Trim(txt2outBoundcustomsN.Text)
                .Fields("2-OutboundCustoms45").Value = Trim(txt2outboundCustoms45.Text)
                .Fields("2-OutboundCustoms100").Value = Trim(txt2outboundcustoms100.Text)
                .Fields("2-OutboundCustoms300").Value = Trim(txt2outboundcustoms300.Text)
                .Fields("2-OutboundCustoms500").Value = Trim(txt2outboundcustoms500.Text)
                .Fields("2-OutboundCustoms1000").Value = Trim(txt2outboundcustoms1000.Text)


                .Fields("2-pickupMin").Value = Trim(txt2pickupMin.Text)
                .Fields("2-pickupn").Value = Trim(txt2pickupN.Text)
                .Fields("2-pickup45").Value = Trim(txt2pickup45.Text)
                .Fields("2-pickup100").Value = Trim(txt2pickup100.Text)
                .Fields("2-pickup300").Value = Trim(txt2pickup300.Text)
                .Fields("2-pickup500").Value = Trim(txt2pickup500.Text)
                .Fields("2-pickup1000").Value = Trim(txt2pickup1000.Text)

                .Fields("2-TCS").Value = Trim(txt2TCS.Text)
                .Fields("2-billfee").Value = Trim(txt2billfee.Text)
                .Fields("2-customs").Value = Trim(txt2Customs.Text)
                .Fields("2-co").Value = Trim(txt2co.Text)
                .Fields("2-Fumigation").Value = Trim(txt2Fumigation.Text)

                .Fields("3-inboundCustomsMin").Value = Trim(txt3inboundCustomsMin.Text)
                .Fields("3-inboundCustomsn").Value = Trim(txt3inboundcustomsN.Text)
                .Fields("3-inboundCustoms45").Value = Trim(txt3inboundcustoms45.Text)
                .Fields("3-inboundCustoms100").Value = Trim(txt3inboundcustoms100.Text)
                .Fields("3-inboundCustoms300").Value = Trim(txt3inboundcustoms300.Text)
                .Fields("3-inboundCustoms500").Value = Trim(txt3inboundcustoms500.Text)
                .Fields("3-inboundCustoms1000").Value = Trim(txt3inboundcustoms1000.Text)

                .Fields("3-deliverymin").Value = Trim(txt3deliverymin.Text)
                .Fields("3-deliveryn").Value = Trim(txt3deliveryN.Text)
                .Fields("3-delivery45").Value = Trim(txt3delivery45.Text)
                .Fields("3-delivery100").Value = Trim(txt3delivery100.Text)
                .Fields("3-delivery300").Value = Trim(txt3delivery300.Text)
                .Fields("3-delivery500").Value = Trim(txt3delivery500.Text)
                .Fields("3-delivery1000").Value = Trim(txt3delivery1000.Text)


                .Fields("3-tcsfee").Value = Trim(txt3tcsfee.Text)
                .Fields("3-dofee").Value = Trim(txt3dofee.Text)
                .Fields("3-handlingFee").Value = Trim(txt3handlingFee.Text)
                .Fields("3-customsFee").Value = Trim(txt3Customsfee.Text)

                ' Nothing reaches the table before this call; it writes the inserted or edited row
                ' in one step.
                .Update()
            End With
            rs.Close()
            dgdCharge.Enabled = True
            ' The grid is re-queried so the saved row appears. Only after a successful save are
            ' the panel hidden, the menu re-enabled, mStatus set to "Normal" and blnUpdated
            ' raised.
            QueryCharge("", 15, index)
            fraUpdate.Visible = False
            ReFormat()
            SetMenu(True)
            mStatus = "Normal"
            blnUpdated = True
        End If
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        ' On failure the recordset is closed through the helper, and the form stays in Add/Edit
        ' with the panel open so the save can be retried.
        Module_CSCL.CloseRecordset(rs)
    End Sub

    ''' <summary>
    ''' Leaves edit mode without writing anything. The controls still hold whatever the user typed
    ''' until reText runs.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrorHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        mStatus = "Normal"
        ' reText is called after mStatus has become "Normal", so it receives the normal state
        ' rather than the editing state.
        reText(mStatus)
        dgdCharge.Enabled = True
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cboFind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtChargeCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub



    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        ' Counts only selected rows, so a current cell without a row selection exports nothing.
        Dim total As Integer = dgdCharge.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If total > 0 Then
            Dim j As Integer
            Dim sb As New System.Text.StringBuilder()
            For j = 0 To total - 1
                ' SelectedRows(j).Index turns the position in the selection into the grid row
                ' index. Each export call receives that row's id, customerid and sale values as
                ' strings.
                export(dgdCharge.Item("id", dgdCharge.SelectedRows(j).Index).Value.ToString, dgdCharge.Item("customerid", dgdCharge.SelectedRows(j).Index).Value.ToString, dgdCharge.Item("sale", dgdCharge.SelectedRows(j).Index).Value.ToString)
            Next
        End If
        ' The grid is re-queried after the loop even when no row was selected.
        QueryCharge("", 1, 0)
    End Sub


End Class

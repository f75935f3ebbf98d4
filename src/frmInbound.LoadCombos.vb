' Fills the inbound form's drop-down lists from the database and handles cancelling an edit.
' QueryCombo clears each combo and reloads it through loadDataToObject, passing a SQL query with
' the column names for the item id and the shown text. Several combo pairs share one query, and
' most queries keep only rows with Continued=1. Cancelling returns the form to the "Normal" state
' and deletes the current user's billonline row for the record in mInboundID.
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports System.Math
Imports System.Windows.Forms
Imports VB6 = Microsoft.VisualBasic.Compatibility


Partial Public Class frmInbound
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each block overwrites the shared idItem and displayItem variables, so both must be set
    ''' before its loadDataToObject call. An exception stops every later load.
    ''' </summary>
    Public Sub QueryCombo()
        Try
            ' Clearing first keeps a repeated call from adding the same entries twice.
            cboMBL.Items.Clear()
            Dim idItem As String = "ref"
            Dim valueItem, strSql, sqlCharge, sql As String
            Dim displayItem As String = "ref"
            ' The ref column is selected twice so the same value serves as both id and display
            ' text, and distinct collapses repeated refs.
            sql = "Select distinct ref,ref From inbound where Continued=1 "
            loadDataToObject(cboMBL, sql, idItem, displayItem)
            idItem = "blib_id"
            displayItem = "hbl"
            cboCopyHBL.Items.Clear()
            cboCopyHBLFrom.Items.Clear()
            ' One query fills both copy combos, so cboCopyHBL and cboCopyHBLFrom offer the same
            ' hbl list keyed by blib_id.
            sql = "Select distinct blib_id,hbl From inbound where Continued=1 "
            loadDataToObject(cboCopyHBL, sql, idItem, displayItem)
            loadDataToObject(cboCopyHBLFrom, sql, idItem, displayItem)

            cboops.Items.Clear()
            idItem = "usr"
            displayItem = "usr"
            sql = "Select  usr from userlist order by usr "
            loadDataToObject(cboops, sql, idItem, displayItem)

            cboCY.Items.Clear()
            idItem = "terminalName"
            displayItem = "terminalName"
            sql = "Select terminalName,terminalName From terminal where Continued=1 Order By terminalName "
            loadDataToObject(cboCY, sql, idItem, displayItem)

            cboCarrier.Items.Clear()
            idItem = "shippingline"
            displayItem = "shippingline"
            sql = "Select shippingline,shippingline From shippingline where Continued=1 Order By shippingline "
            loadDataToObject(cboCarrier, sql, idItem, displayItem)

            cboagency.Items.Clear()
            idItem = "Agency_Id"
            displayItem = "AgencyName"
            strSql = "Select Agency_Id,AgencyName from agency where CONTINUED=1 Order by agencyname"
            loadDataToObject(cboagency, strSql, idItem, displayItem)

            cboShipper.Items.Clear()
            idItem = "shipper"
            displayItem = "shipper"
            strSql = "Select distinct Shipper from inbound where CONTINUED=1 Order by shipper "
            loadDataToObject(cboShipper, strSql, idItem, displayItem)

            cboConsignee.Items.Clear()
            idItem = "consignee"
            displayItem = "consignee"

            strSql = "Select distinct consignee from inbound where CONTINUED=1 Order by consignee "
            loadDataToObject(cboConsignee, strSql, idItem, displayItem)
            cboNotify.Items.Clear()
            idItem = "notify"
            displayItem = "notify"
            strSql = "Select distinct notify from inbound where CONTINUED=1 Order by notify "
            loadDataToObject(cboNotify, strSql, idItem, displayItem)

            cboSale.Items.Clear()
            idItem = "salecode"
            displayItem = "salecode"
            strSql = "Select salecode,salecode from sale where CONTINUED=1 Order by salecode "
            loadDataToObject(cboSale, strSql, idItem, displayItem)

            idItem = "customer_id"
            displayItem = "company"
            strSql = "Select customer_id,company from customer where CONTINUED=1 Order by company "
            cbocusdebit.Items.Clear()
            cbocuscredit.Items.Clear()
            loadDataToObject(cbocusdebit, strSql, idItem, displayItem)
            loadDataToObject(cbocuscredit, strSql, idItem, displayItem)

            cboitemdebit.Items.Clear()
            cboitemcredit.Items.Clear()
            ' The charge combos use their own valueItem and valueDisplay variables, so idItem and
            ' displayItem keep their earlier values here.
            valueItem = "charge_id"
            Dim valueDisplay As String = "charge_code"
            sqlCharge = "Select charge_id,charge_code from charge where CONTINUED=1 Order by charge_code "
            loadDataToObject(cboitemcredit, sqlCharge, valueItem, valueDisplay)
            loadDataToObject(cboitemdebit, sqlCharge, valueItem, valueDisplay)

            idItem = "charge"
            displayItem = "charge"
            strSql = "Select charge,charge from charge where CONTINUED=1 Order by charge "


            '---------pol-----------
            cboPOL.Items.Clear()
            cbopodCode.Items.Clear()
            idItem = "port_code"
            displayItem = "port_code"
            ' This port query has no Continued filter, so every port code is listed for both
            ' cboPOL and cbopodCode.
            strSql = "Select  port_code,port_code from port  Order by port_code "
            loadDataToObject(cboPOL, strSql, idItem, displayItem)
            loadDataToObject(cbopodCode, strSql, idItem, displayItem)
            '------------------------------

            txtPOL.Items.Clear()
            idItem = "POL"
            displayItem = "POL"
            ' The list comes from distinct values already entered on active inbound records, not
            ' from a master table.
            strSql = "Select distinct POL,POL from inbound where CONTINUED=1 Order by POL "
            loadDataToObject(txtPOL, strSql, idItem, displayItem)

            txtPOD.Items.Clear()
            idItem = "POd"
            displayItem = "POd"
            strSql = "Select distinct POd,POd from inbound where CONTINUED=1 Order by POd "
            loadDataToObject(txtPOD, strSql, idItem, displayItem)


            txtDel.Items.Clear()
            idItem = "del"
            displayItem = "del"
            strSql = "Select distinct del,del from inbound where CONTINUED=1 Order by del "
            loadDataToObject(txtDel, strSql, idItem, displayItem)


            txtDest.Items.Clear()
            idItem = "dest"
            displayItem = "dest"
            strSql = "Select distinct dest,dest from inbound where CONTINUED=1 Order by dest "
            loadDataToObject(txtDest, strSql, idItem, displayItem)

            'Select From quotation
            cboquotationNo.Items.Clear()
            idItem = "quotationid"
            displayItem = "quotationNo"
            ' UCase makes the department check case-insensitive, so "Sale" or "sale" also match.
            ' Those users see only quotations whose salename equals their user id, and everyone
            ' else sees all quotations.
            If UCase(gDepartment) = "SALE" Then
                ' Replace doubles single quotes so a user id such as O'Neil stays inside the SQL
                ' string literal.
                strSql = "Select quotationid,quotationNo from quotation where salename ='" & Replace(strUserId, "'", "''") & "' order by quotationNo "
            Else
                strSql = "Select quotationid,quotationNo from quotation  order by quotationNo "
            End If
            loadDataToObject(cboquotationNo, strSql, idItem, displayItem)

        Catch ex As Exception
            ' Combos loaded before the failing step keep their new items. Later combos are not
            ' cleared or reloaded.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function CheckData() As Boolean

        On Error GoTo ErrHandler

        Exit Function
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Function

    ''' <summary>
    ''' Cancelling disables both OK buttons and passes the "Normal" status to reText. It then
    ''' re-enables the HBL grid and disables the tab control before removing the billonline row.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Try
            cmdOK.Enabled = False
            cmdOKAll.Enabled = False
            mStatus = "Normal"
            Call reText(mStatus)

            dgdHBL.Enabled = True
            TabControl1.Enabled = False
            Dim oCMD As New Command
            Try
                ' Setting ActiveConnection from the connection string opens a connection that
                ' belongs to this command alone.
                oCMD.ActiveConnection = strConn
                ' Only the row matching both this inbound id and the current user is deleted, so
                ' other users' rows for the same id stay. Quotes are doubled as in the quotation
                ' query.
                oCMD.CommandText = "delete from billonline where id= '" & Replace(mInboundID, "'", "''") & "' and userupdate='" & Replace(strUserId, "'", "''") & "' "
                ' Errors from the delete are caught by the inner block and never reach the outer
                ' message box.
                oCMD.Execute(, , CommandTypeEnum.adCmdText)
            Catch ex As Exception

            Finally
                ' The Finally block runs whether or not the delete succeeded, closing the
                ' connection only if it is still open.
                If oCMD.ActiveConnection IsNot Nothing AndAlso oCMD.ActiveConnection.State = ObjectStateEnum.adStateOpen Then
                    oCMD.ActiveConnection.Close()
                End If
            End Try

        Catch ex As Exception
            ' Errors from resetting the controls are reported through msgErr with the current Err
            ' description.
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

End Class

' Lists logistics bill records in the dgdHBL grid and drives editing, approving, deleting and
' copying of them. Each listing builds an SQL string, fills a DataSet, binds its table to the grid
' and then renumbers the rows with InsertAutoNumberToGrid. Editing checks the row's Approve and
' Editable flags and the user's rights, then checks billonline for an existing lock row and adds
' one if there is none. It then sets mStatus to "Edit" and loads the record's details through
' RefreshData and the other Query methods. State shared with the rest of the form includes
' mLogisticsID, mStatus, vitri, mFilter and oTable. The delete, approve and copy handlers reload
' the grid with QueryPort afterwards.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic
Imports ADODB
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports System.Text.RegularExpressions
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Resources
Imports System.Threading
Partial Public Class frmLogistics
    Inherits System.Windows.Forms.Form
#Region "Port"
    ''' <summary>
    ''' Builds the SQL with MakeQueryPort, fills a "PortList" table, binds it to dgdHBL and keeps it
    ''' in oTable, then selects the first row. Any error closes the connection, restores the cursor
    ''' and shows msgErr's text.
    ''' </summary>
    Private Sub QueryPort(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrorHandler
        Dim strSQL As String
        Dim cnnDataGrid As New SqlConnection(strconnDG)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim com As SqlCommand
        ' The default argument is "", not Nothing, so this branch runs only when Nothing is passed
        ' explicitly; index is then ignored and 1 is used.
        If IsNothing(argCriteria) Then
            strSQL = MakeQueryPort("", 1)
        Else
            strSQL = MakeQueryPort(argCriteria, index)
        End If
        com = New SqlCommand(strSQL, cnnDataGrid)
        da = New SqlDataAdapter(com)
        Me.Cursor = Cursors.WaitCursor
        ' The connection is open only around Fill; the error handler closes it again if Fill
        ' fails.
        cnnDataGrid.Open()
        da.Fill(ds, "PortList")
        cnnDataGrid.Close()
        oTable = ds.Tables(0)
        dgdHBL.DataSource = ds.Tables("PortList")
        If Not dgdHBL.Enabled Then dgdHBL.Enabled = True
        ' vitri is reset to 0 on every reload, so the first row is always selected. The Rows.Count
        ' > 0 test keeps an empty result from indexing row 0.
        vitri = 0
        If vitri >= 0 And vitri <= dgdHBL.Rows.Count And dgdHBL.Rows.Count > 0 Then
            dgdHBL.Rows(vitri).Selected = True
            ' Puts focus on the third column of that row, so the grid needs at least three
            ' columns.
            dgdHBL.CurrentCell = dgdHBL.Rows(vitri).Cells(2)
        End If
        ' The wait cursor is reset here on success and in the handler on error.
        Me.Cursor = Cursors.Default
        ' Row numbers are written only after binding, because a new DataSource replaces the
        ' displayed rows.
        InsertAutoNumberToGrid(dgdHBL)
        Exit Sub
ErrorHandler:
        cnnDataGrid.Close()
        Me.Cursor = Cursors.Default
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub UpdateFrame()
        On Error GoTo ErrorHandler
        Exit Sub

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Docks the form under frmMain's menu and tool strip and stretches it across the main window.
    ''' For example, a 24-pixel menu and a 25-pixel strip give Top = 67.
    ''' </summary>
    Private Sub ReFormat()
        On Error GoTo ErrorHandler
        ' A minimized window keeps its bounds.
        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 10
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error GoTo ErrorHandler

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub dgdPort_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    ''' <summary>
    ''' Loads the Logistics row whose BLOB_ID is mLogisticsID and whose continued flag is 1, then
    ''' copies its columns into the edit controls.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        Try
            Dim ds As New DataSet
            ' Apostrophes are doubled so an ID containing a quote stays inside the SQL literal.
            Dim StrSql = " select * from Logistics where BLOB_ID='" & Replace(mLogisticsID, "'", "''") & "' and continued=1"
            ds = ReadDataSet(StrSql)
            ' The first three fields each have their own Try. If there is no row, txttkhq is
            ' cleared and the two combos keep their text, and loading continues.
            Try
                txttkhq.Text = ds.Tables(0).Rows(0).Item("tkhq").ToString
            Catch ex As Exception
                txttkhq.Text = ""
            End Try
            Try
                cboitemALVARA.Text = ds.Tables(0).Rows(0).Item("itemsitc").ToString
            Catch ex As Exception

            End Try
            Try
                cboops.Text = ds.Tables(0).Rows(0).Item("ops").ToString
            Catch ex As Exception

            End Try
            ' From here on, a missing row or column jumps to the outer Catch, so every later
            ' control keeps whatever it showed before.
            txttongsoluong.Text = ds.Tables(0).Rows(0).Item("tongsoluong").ToString
            txttongsoluong1.Text = ds.Tables(0).Rows(0).Item("tongsoluong1").ToString
            txttongsoluong2.Text = ds.Tables(0).Rows(0).Item("tongsoluong2").ToString
            loai.Text = ds.Tables(0).Rows(0).Item("loai").ToString
            loai1.Text = ds.Tables(0).Rows(0).Item("loai1").ToString
            loai2.Text = ds.Tables(0).Rows(0).Item("loai2").ToString
            tongkien.Text = ds.Tables(0).Rows(0).Item("tongkien").ToString
            tongkg.Text = ds.Tables(0).Rows(0).Item("tongkg").ToString
            tongkhoi.Text = ds.Tables(0).Rows(0).Item("tongkhoi").ToString
            txtRemarks.Text = ds.Tables(0).Rows(0).Item("remarks").ToString
            ' A null column leaves the box unchecked, since it cannot convert to Boolean.
            chkfcl.Checked = Not IsDBNull(ds.Tables(0).Rows(0).Item("FCL")) AndAlso CBool(ds.Tables(0).Rows(0).Item("FCL"))
            chklcl.Checked = Not IsDBNull(ds.Tables(0).Rows(0).Item("LCL")) AndAlso CBool(ds.Tables(0).Rows(0).Item("LCL"))
            chkconsol.Checked = Not IsDBNull(ds.Tables(0).Rows(0).Item("Consol")) AndAlso CBool(ds.Tables(0).Rows(0).Item("Consol"))
            chkair.Checked = Not IsDBNull(ds.Tables(0).Rows(0).Item("air")) AndAlso CBool(ds.Tables(0).Rows(0).Item("air"))

            txtMBLCarrier.Text = ds.Tables(0).Rows(0).Item("MBLCarrier").ToString
            txtManifest.Text = ds.Tables(0).Rows(0).Item("ManifestDate").ToString
            txtSentHPG.Text = ds.Tables(0).Rows(0).Item("sentHPGDate").ToString
            ' Uses the same null rule as the other check boxes: a DBNull closeFile leaves chkClose
            ' unchecked.
            chkClose.Checked = Not IsDBNull(ds.Tables(0).Rows(0).Item("closeFile")) AndAlso CBool(ds.Tables(0).Rows(0).Item("closeFile"))
            txtMBLMAWB.Text = ds.Tables(0).Rows(0).Item("MBLMAWB").ToString
            txtHBLHAWB.Text = ds.Tables(0).Rows(0).Item("HBLhAWB").ToString
            txtBKNo.Text = ds.Tables(0).Rows(0).Item("bkno").ToString
            txtRef.Text = ds.Tables(0).Rows(0).Item("ref").ToString
            txtCYCFS.Text = ds.Tables(0).Rows(0).Item("CY_CFS_ITEM").ToString
            txtBL_Type.Text = ds.Tables(0).Rows(0).Item("bl_type").ToString

            txtVessel.Text = ds.Tables(0).Rows(0).Item("vessel").ToString
            txtVoyage.Text = ds.Tables(0).Rows(0).Item("voyage").ToString
            txteta.Text = ds.Tables(0).Rows(0).Item("ETA").ToString
            txtetd.Text = ds.Tables(0).Rows(0).Item("SAILINGDATE").ToString
            txtPOL.Text = ds.Tables(0).Rows(0).Item("pol").ToString
            txtPOR.Text = ds.Tables(0).Rows(0).Item("poR").ToString
            cbopodcode.Text = ds.Tables(0).Rows(0).Item("podcode").ToString
            cbopolCode.Text = ds.Tables(0).Rows(0).Item("polcode").ToString
            txtPOD.Text = ds.Tables(0).Rows(0).Item("pod").ToString
            txtDel.Text = ds.Tables(0).Rows(0).Item("del").ToString
            txtDest.Text = ds.Tables(0).Rows(0).Item("dest").ToString
            cboCY.Text = ds.Tables(0).Rows(0).Item("importCy").ToString
            cboCarrier.Text = ds.Tables(0).Rows(0).Item("shippingline").ToString
            cboSale.Text = ds.Tables(0).Rows(0).Item("salecode").ToString

            txtAgencyName.Text = ds.Tables(0).Rows(0).Item("AgencyName").ToString
            txtShipper.Text = ds.Tables(0).Rows(0).Item("shipper").ToString
            txtConsignee.Text = ds.Tables(0).Rows(0).Item("consignee").ToString
            txtNotify.Text = ds.Tables(0).Rows(0).Item("notify").ToString
            txtSayContainer.Text = ds.Tables(0).Rows(0).Item("saycontainer").ToString
            txtShippingMarks.Text = ds.Tables(0).Rows(0).Item("ShippingMARKS").ToString
            txtDescription.Text = ds.Tables(0).Rows(0).Item("DESCRIPTION").ToString
            txtFreightAmount.Text = ds.Tables(0).Rows(0).Item("freightAmount").ToString
            txtFreightPayableAt.Text = ds.Tables(0).Rows(0).Item("FreightPayableAt").ToString
            txtNumberOfOriginal.Text = ds.Tables(0).Rows(0).Item("NumberOfOriginal").ToString
            txtPlaceAndDate.Text = ds.Tables(0).Rows(0).Item("placeanddate").ToString
            txtPP.Text = ds.Tables(0).Rows(0).Item("Prepaid").ToString
            txtCC.Text = ds.Tables(0).Rows(0).Item("Collect").ToString
            txtOnboardDate.Text = ds.Tables(0).Rows(0).Item("OnboardDate").ToString
            txtShipperRef.Text = ds.Tables(0).Rows(0).Item("shipperRef").ToString
            txtRemarks.Text = ds.Tables(0).Rows(0).Item("remarks").ToString
            txtPaidReceived.Text = ds.Tables(0).Rows(0).Item("PaidReceived").ToString
            txtPackages.Text = ds.Tables(0).Rows(0).Item("pkgs").ToString
            txtSentHPG.Text = ds.Tables(0).Rows(0).Item("sentHPGDate").ToString
            txtNoDebit.Text = ds.Tables(0).Rows(0).Item("nodebit").ToString
            txtNoCredit.Text = ds.Tables(0).Rows(0).Item("nocredit").ToString

        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub

    Private Sub frmListPort_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
    End Sub

    Private Sub smnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtPortCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub UpdateOrverWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ErrorHandler
        Exit Sub

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Fills the given combo with continued ports sorted by name, keyed on Port_Code and displayed
    ''' as name and code joined by a dash. For example, port "ABC" with code "X1" shows as "ABC-X1".
    ''' </summary>
    Public Sub QueryPort(ByRef combo As Object)
        On Error GoTo ErrorHandler
        Dim strSQL As String
        Dim fldKeyName As String
        Dim fldDisplay As String
        fldKeyName = "Port_Code"
        fldDisplay = "Port"
        strSQL = "Select Port_Code,Port + '-' + Port_Code as Port From Port where Continued=1 Order By Port "
        loadDataToObject(combo, strSQL, fldKeyName, fldDisplay)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Public Sub QueryShippingline()

    End Sub

    Private Sub cboService_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' True only for one or more digits and nothing else: "123" passes, while "", "-5" and "12a"
    ''' fail. .NET's \d also matches non-ASCII decimal digits.
    ''' </summary>
    Public Shared Function CheckNumber(ByVal number As String) As Boolean
        Return Regex.IsMatch(number, "^\d+$")
    End Function

    ''' <summary>
    ''' A right-click moves the current cell to the clicked row, so context-menu actions such as
    ''' Edit work on that row. Header rows have RowIndex -1 and are skipped.
    ''' </summary>
    Private Sub dgdHBL_CellMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdHBL.CellMouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If e.RowIndex >= 0 Then
                    ' A right-click on the row header gives ColumnIndex -1, which throws; the
                    ' empty Catch ignores it.
                    dgdHBL.CurrentCell = dgdHBL.Rows(e.RowIndex).Cells(e.ColumnIndex)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sorting reorders the rows, so the numbers are written again.
    ''' </summary>
    Private Sub dgdPort_ColumnHeaderMouseClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgdHBL.ColumnHeaderMouseClick

        InsertAutoNumberToGrid(dgdHBL)
    End Sub

    ''' <summary>
    ''' Starts editing the current grid row, but only when the form is in Normal status, the row is
    ''' not approved, the row is editable and the user has the Edit right.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click

        Try
            Dim oRec As Recordset
            Dim ds As New DataSet
            Dim sSQL As String
            If Me.dgdHBL.RowCount = 0 Then
                Call DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", 48)
                Exit Sub
            End If
            Dim intRowsCurrent As Integer
            Dim ApproveVal As Boolean
            Dim boEditable As Boolean

            ' vitri remembers the row being edited for other code that reads it.
            intRowsCurrent = dgdHBL.CurrentRow.Index
            vitri = intRowsCurrent

            If intRowsCurrent >= 0 Then
                ' A DBNull in Approve or Editable fails CBool and ends in the Catch message.
                ApproveVal = CBool(dgdHBL.Item("Approve", intRowsCurrent).Value)
                boEditable = CBool(dgdHBL.Item("Editable", intRowsCurrent).Value)

                If mStatus = "Normal" And Not ApproveVal And boEditable And UserRightForm.UserRight("mnuLogistics", "Edit") Then
                    mLogisticsID = dgdHBL.Item("BLOB_ID", intRowsCurrent).Value.ToString
                    ' A billonline row with this ID means the record is already being edited. Its
                    ' userupdate is shown and the edit is refused.
                    Dim strSql = "select * from billonline where id='" & Replace(mLogisticsID, "'", "''") & "'"
                    ds = ReadDataSet(strSql)
                    If ds.Tables(0).Rows.Count > 0 Then
                        DisplayMessage(True, " Sorry,the proccess requires an access rigth to carry out, User:  " & ds.Tables(0).Rows(0).Item("userupdate").ToString, "", 48)
                        Exit Sub
                    End If
                    ' Adds the lock row through an updatable ADO recordset: a new editid plus the
                    ' ID wrapped in braces. CloseRecordset runs even if the insert fails.
                    oRec = New Recordset
                    sSQL = strCarrierSelect
                    sSQL = sSQL & "FROM billonline  "

                    oRec.Open(sSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
                    Try
                        With oRec
                            .AddNew()
                            .Fields("editid").Value = uniqueidentifier.NewId()
                            .Fields("id").Value = "{" & mLogisticsID & "}"
                            .Update()
                        End With
                    Finally
                        CloseRecordset(oRec)
                    End Try
                    ' Switches the form to Edit mode. The grid is disabled so the current row
                    ' cannot change while its details are edited, and then every detail panel is
                    ' loaded.
                    TabControl1.Enabled = True
                    mStatus = "Edit"
                    Me.cmdOK.Enabled = True
                    dgdHBL.Enabled = False
                    reText(mStatus)
                    RefreshData(intRowsCurrent)
                    QueryContainer(0)
                    Querydebit(0)
                    QueryCredit(0)
                    Querytheodoi(0)
                    QueryHinhanh(0)
                    Querythemhinh(0)
                Else
                    Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                End If
            End If
            ' profit runs after both the edit branch and the refused-rights branch, but not after
            ' the early Exit Sub paths.
            profit()
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Loads the tracking entries for mLogisticsID into dgdtheodoi, newest dateupdate first,
    ''' keeping the table in oTblEquip.
    ''' </summary>
    Public Sub Querytheodoi(Optional ByVal location As Integer = 0)
        Dim strSQL As String
        Try
            strSQL = "Select logisticsid,theodoilohanglogisticsid,items,remarks,timer,validuser,dateupdate,userupdate,ngaychungtu,bangoc,intheodoi "
            strSQL = strSQL & " From theodoilohanglogistics  "
            strSQL = strSQL & "Where  logisticsid='" & Replace(mLogisticsID, "'", "''") & "' order by dateupdate desc "
            oTblEquip = ReadTable(strSQL)
            dgdtheodoi.DataSource = oTblEquip
            Me.Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdtheodoi)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub


    ''' <summary>
    ''' Deletes one Logistics row by grid index. The Approve flag, the Editable flag and the Delete
    ''' right are all checked before the user is asked to confirm, so nobody is asked about a row
    ''' they cannot delete.
    ''' </summary>
    Sub DeleteRow(ByVal index As Integer)
        On Error GoTo ErrorHandler
        Dim rs As New ADODB.Recordset
        Dim Cmd As New ADODB.Command

        If Not IsNothing(dgdHBL.Item("Approve", index)) Then
            If CBool(dgdHBL.Item("Approve", index).Value) Then
                Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If

        If Not IsNothing(dgdHBL.Item("Editable", index)) Then
            ' The cell value is late-bound; a DBNull here raises an error, which reaches the
            ' handler.
            If Not dgdHBL.Item("Editable", index).Value Then
                Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
                Exit Sub
            End If
        End If

        If Not UserRightForm.UserRight("mnuLogistics", "Delete") Then
            Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If

        Dim strMessage As String
        strMessage = "Delete the : " & dgdHBL.Item("MBLMAWB", index).Value.ToString
        ' The prompt shows the row's MBLMAWB, and only an OK answer continues.
        If ConfirmMessage(True, strMessage) <> vbOK Then
            Exit Sub
        End If

        Cmd.ActiveConnection = strconn
        Cmd.CommandText = "delete from Logistics where BLOB_ID= '" & Replace(dgdHBL.Item("BLOB_ID", index).Value.ToString, "'", "''") & "' "
        Cmd.Execute(, , CommandTypeEnum.adCmdText)
        Exit Sub

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Each selected row is passed to DeleteRow, so each gets its own checks and confirmation. The
    ''' grid is rebound only afterwards, which keeps the SelectedRows indexes valid for the whole
    ''' loop.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        If dgdHBL.Rows.Count = 0 Then Exit Sub
        Dim totalRow As Integer
        totalRow = dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If totalRow > 0 Then
            Dim strMessage As New StringBuilder
            Dim nIndex As Integer

            For nIndex = 0 To totalRow - 1
                DeleteRow(dgdHBL.SelectedRows(nIndex).Index)
            Next
        End If
        QueryPort()
    End Sub

    ''' <summary>
    ''' Lists the Logistics rows whose ref equals cboMBLCarrier's text, oldest dateupdate first. The
    ''' SALE department, compared case-insensitively, also sees only rows with its gSaleCode.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ds As New DataSet
        If UCase(gDepartment) = "SALE" Then
            ' stuff(ref,1,8,'') drops the first eight characters of ref for the order column, so
            ' "ABCDEFGH123" shows as "123".
            Dim StrSql = " select blob_id,stuff(ref,1,8,'') as [order],REF,BKNo,MBLCarrier,MBLMAWB,HBLHAWB,shipper,consignee,notify,nodebit,nocredit,approve,editable,continued,userupdate ,DateUpdate " & _
            " from Logistics where salecode='" & Replace(gSaleCode, "'", "''") & "' and ref='" & Replace(Me.cboMBLCarrier.Text, "'", "''") & "' order by dateupdate "
            ds = ReadDataSet(StrSql)
            dgdHBL.DataSource = ds.Tables(0)
            ' mFilter keeps the same ref condition for other code that reads it.
            mFilter = " and ref = '" & Replace(Me.cboMBLCarrier.Text, "'", "''") & "' "
            Call InsertAutoNumberToGrid(dgdHBL)

            Exit Sub
        End If
        Dim strSql1 = " select blob_id,stuff(ref,1,8,'') as [order],REF,BKNo,MBLCarrier,MBLMAWB,HBLHAWB,shipper,consignee,notify,nodebit,nocredit,approve,editable,continued,userupdate ,DateUpdate " & _
        " from Logistics where ref='" & Replace(Me.cboMBLCarrier.Text, "'", "''") & "' order by dateupdate "
        ds = ReadDataSet(strSql1)
        dgdHBL.DataSource = ds.Tables(0)
        mFilter = " and ref = '" & Replace(Me.cboMBLCarrier.Text, "'", "''") & "' "
        Call InsertAutoNumberToGrid(dgdHBL)

    End Sub

    ''' <summary>
    ''' Button4, Button2 and Button3 copy the chosen combo text into the shipper, consignee and
    ''' notify boxes.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        txtShipper.Text = Me.cboShipper.Text
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        txtConsignee.Text = Me.cboConsignee.Text
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        txtNotify.Text = Me.cboNotify.Text
    End Sub
    ''' <summary>
    ''' Looks up the agency named in cboagency and writes a block into txtAgencyName: name, address,
    ''' then a Tel/Fax line when the name is not empty. No match shows a message instead.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim DS As New DataSet
        Dim strSql = "select * from agency where agencyname='" & Replace(Me.cboagency.Text, "'", "''") & "'"
        DS = ReadDataSet(strSql)
        If DS.Tables(0).Rows.Count > 0 Then
            txtAgencyName.Text = DS.Tables(0).Rows(0).Item("agencyname").ToString & vbCrLf

            txtAgencyName.Text &= DS.Tables(0).Rows(0).Item("Address").ToString & vbCrLf
            If DS.Tables(0).Rows(0).Item("agencyname").ToString <> "" Then
                txtAgencyName.Text &= "Tel: " & DS.Tables(0).Rows(0).Item("tel").ToString & "  "
                txtAgencyName.Text &= "Fax : " & DS.Tables(0).Rows(0).Item("fax").ToString & vbCrLf
            End If
        Else
            DisplayMessage(True, "Please check again.!", "", 48)
        End If
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        ' Assigning the Date converts it to text; because .Date has a midnight time, VB's
        ' conversion shows only the date.
        txtetd.Text = dtpETD.Value.Date
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        txteta.Text = dtpETA.Value.Date
    End Sub

    ''' <summary>
    ''' Toggles the Approve flag of the current grid row in the database, so an approved row becomes
    ''' unapproved and the other way round. Needs the Approve right.
    ''' </summary>
    Sub ApproveIB()
        On Error GoTo ErrorHandler
        Dim recTemp As New ADODB.Recordset
        Dim strSQL As String
        Dim ApproveVal As Boolean
        Dim intRowsCurrent As Integer
        intRowsCurrent = dgdHBL.CurrentRow.Index

        If Not UserRightForm.UserRight("mnuLogistics", "Approve") Then
            Call DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", 48)
            Exit Sub
        End If

        strSQL = "Select * from Logistics where BLOB_ID= '" & Replace(dgdHBL.Item("BLOB_ID", intRowsCurrent).Value.ToString, "'", "''") & "'"
        recTemp.Open(strSQL, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
        ' The new value is read from the database rather than the grid, so a stale grid cannot
        ' reverse the toggle.
        ApproveVal = Not recTemp.Fields("Approve").Value

        recTemp.Update("Approve", ApproveVal)
        ' Closes the recordset on success; on an error the handler closes it.
        recTemp.Close()
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
        CloseRecordset(recTemp)
    End Sub

    ''' <summary>
    ''' Only a click in the column named Approve (any case), on the row that is already current,
    ''' toggles approval; the grid is then reloaded. ColumnIndex -1 means the row header and is
    ''' ignored.
    ''' </summary>
    Private Sub dgdHBL_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdHBL.CellContentClick
        If dgdHBL.RowCount = 0 Then Exit Sub
        Dim intRowsCurrent As Integer
        intRowsCurrent = dgdHBL.CurrentRow.Index
        On Error GoTo ErrorHandler
        Dim i, j As Integer
        i = e.ColumnIndex
        j = e.RowIndex
        If i < 0 Then Exit Sub

        If UCase(dgdHBL.Columns(i).Name) = "APPROVE" And dgdHBL.CurrentCellAddress.Y = j Then
            ApproveIB()
            QueryPort()
        End If

        Exit Sub

ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Copies from the record chosen in cboCopyHBL to the one chosen in cboMBLTo, using the values
    ''' FindValueID returns. With both boxes checked only the bill copy runs; with neither, nothing
    ''' is copied but the grid is still reloaded.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKCopy.Click
        If chkbill.Checked Then
            ' The bill copy runs only when chkbill is checked.
            CopyHBLOut("Logistics", "BLOB_ID", FindValueID(cboCopyHBL, cboCopyHBL.Text), "BLOB_ID", FindValueID(cboMBLTo, cboMBLTo.Text))
        ElseIf chkfreight.Checked Then
            ' The freight copy works on the Logisticsfreight table, matching Logisticsid on the
            ' source and outboundid on the target.
            CopyHBLFreight("Logisticsfreight", "Logisticsid", FindValueID(cboCopyHBL, cboCopyHBL.Text), "outboundid", FindValueID(cboMBLTo, cboMBLTo.Text))
        End If
        QueryPort()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitCopy.Click
        GroupBox3.Visible = False
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    ''' <summary>
    ''' Starts dragging the copy panel. X and Y hold the grab point relative to the panel, and Mdown
    ''' marks the drag.
    ''' </summary>
    Private Sub GroupBox3_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles GroupBox3.MouseDown
        X = e.X
        Y = e.Y
        Mdown = True
    End Sub
    Private Sub GroupBox3_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles GroupBox3.MouseMove
        If Mdown Then
            ' Shifts the panel by how far the mouse moved inside it. A grab at (10,5) followed by
            ' a move to (30,5) adds 20 to Left, keeping the grab point under the cursor.
            GroupBox3.Left = e.X - X + GroupBox3.Left
            GroupBox3.Top = e.Y - Y + GroupBox3.Top

        End If
    End Sub
    ''' <summary>
    ''' Applies the last offset and ends the drag.
    ''' </summary>
    Private Sub GroupBox3_MouseUp(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles GroupBox3.MouseUp
        If Mdown Then
            Mdown = False
            GroupBox3.Left = e.X - X + GroupBox3.Left
            GroupBox3.Top = e.Y - Y + GroupBox3.Top
        End If
    End Sub
    ''' <summary>
    ''' Shows the copy panel; cmdExitCopy hides it again.
    ''' </summary>
    Private Sub CopyFromToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyFromToolStripMenuItem.Click
        GroupBox3.Visible = True
    End Sub

#End Region

End Class

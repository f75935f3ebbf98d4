Imports Microsoft.VisualBasic
Imports ADODB
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports VB = Microsoft.VisualBasic
Partial Public Class frmContainerOutBoundNotify
   Inherits DevComponents.DotNetBar.Office2007Form
   Public Sub DeleteRow(ByVal index As Integer)

       On Error GoTo ErrorHandler

       Dim rsO As ADODB.Recordset
       rsO = New ADODB.Recordset
       Dim sSQLO As String
       Dim bIsBLNoExit As Boolean
       sSQLO = "Select top 1 BL_NO from BillOfLading WHERE ContainerOutBoundNotifyId = '" & Replace(dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", index).Value.ToString(), "'", "''") & "'" & "  And Continued=1"
       rsO.Open(sSQLO, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
       bIsBLNoExit = rsO.EOF
       rsO.Close()

       If bIsBLNoExit = False Then
           DisplayMessage(True, "The Booking can not be removed. There are transactions that relate to Bill of lading.", , MsgBoxStyle.Exclamation)
           Exit Sub
       End If

       Dim bIsEmpty As Boolean
       sSQLO = "Select * from ContainerOutboundNotify WHERE ContainerOutBoundNotifyId = '" & Replace(dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", index).Value.ToString(), "'", "''") & "' And UserId='DBO'"
       rsO.Open(sSQLO, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
       bIsEmpty = rsO.EOF
       rsO.Close()

       If bIsEmpty = False Then
           DisplayMessage(True, "Sorry, The Booking can not be removed.", , MsgBoxStyle.Exclamation)
           Exit Sub
       End If

       If Not IsNothing(Me.dgdContianerOutboundNotify.Item("Approve", index)) Then
           If dgdContianerOutboundNotify.Item("Approve", index).Value Then
               DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , MsgBoxStyle.Exclamation)
               Exit Sub
           End If
       End If
       If Not IsNothing(Me.dgdContianerOutboundNotify.Item("Editable", index)) Then
           If Not dgdContianerOutboundNotify.Item("Editable", index).Value Then
               DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , MsgBoxStyle.Exclamation)
               Exit Sub
           End If
       End If

       Dim bSQLString As String = ""
       Dim bcn As SqlConnection = Nothing
       Dim bcm As SqlCommand = Nothing
       If UserRightForm.UserRight("mnuCustomerService", "Delete") = False Then
           DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , MsgBoxStyle.Exclamation)
           Exit Sub
       Else
           Dim msg As String = "Cancel the ContainerOutboundNotify: " & dgdContianerOutboundNotify.Item("Company", index).Value.ToString()
           If ConfirmMessage(True, msg) = 1 Then


               bSQLString = "Update ContainerOutboundNotify Set Continued=0,BC='CL',Wait=" & Wait & " where BookingNo= @BookingNo" & " And Continued=1"

               bcn = New SqlConnection(strconnDG)
               bcn.Open()
               bcm = New SqlCommand(bSQLString, bcn)
               bcm.CommandType = CommandType.Text
               bcm.CommandText = bSQLString
               bcm.Parameters.AddWithValue("@BookingNo", dgdContianerOutboundNotify.Item("BookingNo", index).Value.ToString.Trim)
               bcm.ExecuteNonQuery()
               bcn.Close()
               bcn.Dispose()
               bcm.Dispose()

               blnUpdated = True
           Else
               Exit Sub
           End If
       End If
       Dim rsContainerOutboundNotify As New ADODB.Recordset
       Dim sSql As String
       sSql = "Select * from bookingcancellog "
       rsContainerOutboundNotify.Open(sSql, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
       With rsContainerOutboundNotify
           .AddNew()
           .Fields("BookingCancellog").Value = uniqueidentifier.NewId
           .Fields("BookingNo").Value = UCase(txtBookingCancelLog.Text)
           .Fields("Customer").Value = txtBookingCancelCustomer.Text
           .Fields("DateCancel").Value = dtpBookingCancelDate.Value
           .Update()
       End With
       rsContainerOutboundNotify.Close()
       Exit Sub
ErrorHandler:
       If Not bcm Is Nothing Then bcm.Dispose()
       If Not bcn Is Nothing Then bcn.Dispose()
       MsgBox(msgErr(Me, Err.Description))
   End Sub
   Public Sub Revised(ByVal index As Integer)
       On Error GoTo ErrorHandler
       Dim rsO As ADODB.Recordset
       rsO = New ADODB.Recordset
       Dim sSQLO As String
       Dim bIsBLNoExit As Boolean
       sSQLO = "Select top 1 BL_NO from BillOfLading WHERE ContainerOutBoundNotifyId = '" & Replace(dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", index).Value.ToString(), "'", "''") & "'" & "  And Continued=1"
       rsO.Open(sSQLO, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
       bIsBLNoExit = rsO.EOF
       rsO.Close()

       If bIsBLNoExit = False Then
           DisplayMessage(True, "The Booking can not be removed. There are transactions that relate to Bill of lading.", , MsgBoxStyle.Exclamation)
           Exit Sub
       End If

       Dim bIsEmpty As Boolean
       sSQLO = "Select * from ContainerOutboundNotify WHERE ContainerOutBoundNotifyId = '" & Replace(dgdContianerOutboundNotify.Item("ContainerOutBoundNotifyId", index).Value.ToString(), "'", "''") & "' And UserId='DBO'"
       rsO.Open(sSQLO, strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, CommandTypeEnum.adCmdText)
       bIsEmpty = rsO.EOF
       rsO.Close()

       If bIsEmpty = False Then
           DisplayMessage(True, "Sorry, The Booking can not be removed.", , MsgBoxStyle.Exclamation)
           Exit Sub
       End If

       If Not IsNothing(Me.dgdContianerOutboundNotify.Item("Approve", index)) Then
           If dgdContianerOutboundNotify.Item("Approve", index).Value Then
               DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , MsgBoxStyle.Exclamation)
               Exit Sub
           End If
       End If
       If Not IsNothing(Me.dgdContianerOutboundNotify.Item("Editable", index)) Then
           If Not dgdContianerOutboundNotify.Item("Editable", index).Value Then
               DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , MsgBoxStyle.Exclamation)
               Exit Sub
           End If
       End If

       If UserRightForm.UserRight("mnuCustomerService", "Delete") = False Then
           DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), , MsgBoxStyle.Exclamation)
           Exit Sub
       End If
       Dim bSQLString As String = ""
       Dim bcmContainerOutboundNotify As SqlCommand = Nothing
       Dim bcnContainerOutboundNotify As SqlConnection = Nothing

       Dim msg As String = "Cancel the ContainerOutboundNotify: " & dgdContianerOutboundNotify.Item("Company", index).Value.ToString()
       If ConfirmMessage(True, msg) = 1 Then

           bSQLString = "Update ContainerOutboundNotify Set Continued=0,BC='RD' where BookingNo= @BookingNo" & " And Continued=1"
           bcnContainerOutboundNotify = New SqlConnection(strconnDG)
           bcnContainerOutboundNotify.Open()
           bcmContainerOutboundNotify = New SqlCommand(bSQLString, bcnContainerOutboundNotify)
           bcmContainerOutboundNotify.CommandType = CommandType.Text
           bcmContainerOutboundNotify.CommandText = bSQLString
           bcmContainerOutboundNotify.Parameters.AddWithValue("@BookingNo", dgdContianerOutboundNotify.Item("BookingNo", index).Value.ToString.Trim)
           bcmContainerOutboundNotify.ExecuteNonQuery()
           bcnContainerOutboundNotify.Close()
           bcnContainerOutboundNotify.Dispose()
           bcmContainerOutboundNotify.Dispose()
           blnUpdated = True
       End If
       Exit Sub
ErrorHandler:
       If Not bcmContainerOutboundNotify Is Nothing Then bcmContainerOutboundNotify.Dispose()
       If Not bcnContainerOutboundNotify Is Nothing Then bcnContainerOutboundNotify.Dispose()
       MsgBox(msgErr(Me, Err.Description))
   End Sub
   Public Sub smnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
   End Sub
   Sub reText(ByVal mStatus As String)
       If mStatus = "Normal" Then
           Me.Text = "Booking "
       Else
           If mStatus = "Edit" Then
               Me.Text = "Booking -> Edit."
           Else
               If mStatus = "Add" Then
                   Me.Text = "Booking -> Add."
               End If
           End If
       End If
   End Sub
   Public Sub smnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
   End Sub
   Public Sub QueryContainerOutboundNotify(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
       On Error GoTo ErrHandler
       Dim cnContainerOutboundNotifys As New SqlConnection(strconnDG)
       Dim daContainerOutboundNotifys As SqlDataAdapter
       Dim cmContainerOutboundNotifys As SqlCommand
       Dim dsContainerOutboundNotifys As New DataSet
       Dim strSQL As String
       If UCase(gDepartment) = "SALE" Then
           strSQL = "SELECT ContainerOutBoundNotifyId,stuff(fileno,1,3,'') as [order],fileno,BookingNo,ServiceContract,ContainerOutBoundNotify.Customer_ID as Customer_Id , Customer.Company as Company, Customer.Address as address, Customer.Tel as Telephone, Customer.Fax as Fax,customer.email as email,Representative,ContainerOutBoundNotify.Commondity ,weekofyear,ServiceFeeder,shippingline,PortOfUnLoading, Destination, mak.Market_ID,mak.MarketCode,TruckCompany,ReceiptContainer, carrier,voyno,capacity,slot,  ETD,ETA,Tranship,VIA2,VIA3,VIA4,PortOfLoading,quantity,gw,volumn,CONTAINEROUTBOUNDNOTIFY.type,quantity1,type1,quantity2,type2,shipper,consignee,notify,sr,br,type_,mbl,hbl,connvsl,voy,etdts,bkcarrier,fcllcl, "
           strSQL = strSQL & "  "
           strSQL = strSQL & "  SoLuong20GP,  W20GP,  SoLuong40GP, W40GP,    SoLuong40HC,W40HC,SoLuong45HC, W45HC,  SoLuong20RF,W20RF,SoLuong40RF,W40RF,  SoLuong40RH,W40RH,SoLuong20OT,W20OT,SoLuong40OT,W40OT,SoLuong20FR,W20FR,SoLuong40FR,W40FR,SoLuongCBM,WCBM,Cold ,Ventilation,SpencialEquipment,LocalCargo,EmptyMoving,TransiteCargo,SOC,SlotExchange,FOBCargo,MaxWMainPort,MaxWLocal, EmptyContainerPlace,NgayCapCont ,PackingWay,CustomsLiquiDate,FullReturnContainerPlace,Gio1,AMPM1,DateClosing1,Gio2,AMPM2,DateClosing2,GioBD,AMPMBD,BD,FirstSendDate,SecondSendDate,ThirdSendDate,limitedBooking,ContactUs,ContainerOutBoundNotify.Remarks as Remarks,SpecialRemarks,SupplyOrderPlace,PayMentTerm,Sale.Sale_ID,Sale.SaleCode,Sale.SaleName,    "

           strSQL = strSQL & " BookingDate,BookingPerson,BC,"

           strSQL = strSQL & "  CONTAINEROUTBOUNDNOTIFY.Delay,CONTAINEROUTBOUNDNOTIFY.Approve as Approve, CONTAINEROUTBOUNDNOTIFY.Continued as Continued,  CONTAINEROUTBOUNDNOTIFY.Editable as Editable,lockorder,"
           strSQL = strSQL & "CONTAINEROUTBOUNDNOTIFY.UserId as UserId,  CONTAINEROUTBOUNDNOTIFY.Updatetime as UpdateTime   "

           strSQL = strSQL & " , cont1,cont2,cont3,cont4,seal1,seal2,seal3,seal4 , shippingmarks,descriptionofgood From (((ContainerOutBoundNotify left JOIN Customer on ContainerOutBoundNotify.Customer_ID=Customer.Customer_ID)"
           strSQL = strSQL & "  "
           strSQL = strSQL & " left JOIN Market mak on mak.MarKet_ID = ContainerOutBoundNotify.Market_ID)  left JOIN Sale on Sale.Sale_ID = ContainerOutBoundNotify.Sale_ID )    "
           strSQL = strSQL & "WHERE CONTAINEROUTBOUNDNOTIFY.Continued = 1 And Wait=0 and sale.salecode= '" & Replace(gSaleCode, "'", "''") & "'"
           If argCriteria <> "" Then
               strSQL = strSQL & argCriteria
           End If
       Else
           strSQL = "SELECT ContainerOutBoundNotifyId,stuff(fileno,1,3,'') as [order],fileno,BookingNo,ServiceContract,ContainerOutBoundNotify.Customer_ID as Customer_Id , Customer.Company as Company, Customer.Address as address, Customer.Tel as Telephone, Customer.Fax as Fax,customer.email as email,Representative,ContainerOutBoundNotify.Commondity ,weekofyear,ServiceFeeder,shippingline,PortOfUnLoading, Destination, mak.Market_ID,mak.MarketCode,TruckCompany,ReceiptContainer, carrier,voyno,capacity,slot,  ETD,ETA,Tranship,VIA2,VIA3,VIA4,PortOfLoading,quantity,gw,volumn,CONTAINEROUTBOUNDNOTIFY.type,quantity1,type1,quantity2,type2,shipper,consignee,notify,sr,br,type_,mbl,hbl,connvsl,voy,etdts,bkcarrier,fcllcl,  "
           strSQL = strSQL & "  "
           strSQL = strSQL & "  SoLuong20GP,  W20GP,  SoLuong40GP, W40GP,    SoLuong40HC,W40HC,SoLuong45HC, W45HC,  SoLuong20RF,W20RF,SoLuong40RF,W40RF,  SoLuong40RH,W40RH,SoLuong20OT,W20OT,SoLuong40OT,W40OT,SoLuong20FR,W20FR,SoLuong40FR,W40FR,SoLuongCBM,WCBM,Cold ,Ventilation,SpencialEquipment,LocalCargo,EmptyMoving,TransiteCargo,SOC,SlotExchange,FOBCargo,MaxWMainPort,MaxWLocal, EmptyContainerPlace,NgayCapCont ,PackingWay,CustomsLiquiDate,FullReturnContainerPlace,Gio1,AMPM1,DateClosing1,Gio2,AMPM2,DateClosing2,GioBD,AMPMBD,BD,FirstSendDate,SecondSendDate,ThirdSendDate,limitedBooking,ContactUs,ContainerOutBoundNotify.Remarks as Remarks,SpecialRemarks,SupplyOrderPlace,PayMentTerm,Sale.Sale_ID,Sale.SaleCode,Sale.SaleName,    "

           strSQL = strSQL & " BookingDate,BookingPerson,BC,"

           strSQL = strSQL & "  CONTAINEROUTBOUNDNOTIFY.Delay,CONTAINEROUTBOUNDNOTIFY.Approve as Approve, CONTAINEROUTBOUNDNOTIFY.Continued as Continued,  CONTAINEROUTBOUNDNOTIFY.Editable as Editable,lockorder,"
           strSQL = strSQL & "CONTAINEROUTBOUNDNOTIFY.UserId as UserId,  CONTAINEROUTBOUNDNOTIFY.Updatetime as UpdateTime   "

           strSQL = strSQL & " , cont1,cont2,cont3,cont4,seal1,seal2,seal3,seal4, shippingmarks,descriptionofgood  From (((ContainerOutBoundNotify left JOIN Customer on ContainerOutBoundNotify.Customer_ID=Customer.Customer_ID)"
           strSQL = strSQL & "  "
           strSQL = strSQL & " left JOIN Market mak on mak.MarKet_ID = ContainerOutBoundNotify.Market_ID)  left JOIN Sale on Sale.Sale_ID = ContainerOutBoundNotify.Sale_ID )    "
           strSQL = strSQL & "WHERE CONTAINEROUTBOUNDNOTIFY.Continued = 1 And Wait=0 "
           If argCriteria <> "" Then
               strSQL = strSQL & argCriteria
           End If
       End If

       strSQL = strSQL & " order by convert(integer,fileno) desc "

       cnContainerOutboundNotifys.Open()
       cmContainerOutboundNotifys = New SqlCommand(strSQL, cnContainerOutboundNotifys)
       daContainerOutboundNotifys = New SqlDataAdapter(cmContainerOutboundNotifys)
       daContainerOutboundNotifys.Fill(dsContainerOutboundNotifys, "ContainerOutboundNotifyList")
       cnContainerOutboundNotifys.Close()
       oTable = dsContainerOutboundNotifys.Tables(0)
       dgdContianerOutboundNotify.DataSource = dsContainerOutboundNotifys.Tables("ContainerOutboundNotifyList")
       If Me.dgdContianerOutboundNotify.Enabled = False Then
           dgdContianerOutboundNotify.Enabled = True
       End If
       Cursor = Cursors.Default
       If oTable.Rows.Count > 0 Then
           dgdContianerOutboundNotify.Columns("BookingNo").ToolTipText = "Hiện có:" & dgdContianerOutboundNotify.RowCount & " " & "ContainerOutboundNotifys."
       End If
       If dgdContianerOutboundNotify.RowCount = 0 Then
           DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), , MsgBoxStyle.Exclamation)
       End If
       InsertAutoNumberToGrid(dgdContianerOutboundNotify)
       If location >= 0 And location < dgdContianerOutboundNotify.Rows.Count And dgdContianerOutboundNotify.Rows.Count > 0 Then
           dgdContianerOutboundNotify.Rows(location).Selected = True
           dgdContianerOutboundNotify.CurrentCell = dgdContianerOutboundNotify.Rows(location).Cells("BookingNo")
       End If
       Exit Sub
ErrHandler:
       cnContainerOutboundNotifys.Close()
       MsgBox(msgErr(Me, Err.Description))
   End Sub
   Private Sub SetMenu(ByRef argVisible As Boolean)
       On Error GoTo ErrHandler

       smnuSearch.Enabled = argVisible
       smnuEdit.Enabled = argVisible
       mnuRestore.Enabled = argVisible
       DelayToolStripMenuItem.Enabled = argVisible
       smnuRefesh.Enabled = True
       smnuPrint.Enabled = True
       Exit Sub
ErrHandler:
       MsgBox(msgErr(Me, Err.Description))
   End Sub
   Private Sub ReFormat()
       On Error GoTo ErrHandler
       If Me.WindowState = FormWindowState.Minimized Then Exit Sub
       Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
       Me.Left = 0
       Me.Height = screenbkH - 10 - Me.Top
       Me.Width = screenbkV - 8
       dgdContianerOutboundNotify.Width = Me.Width - 30
       If Me.Width > 610 Then
           dgdContianerOutboundNotify.Height = CInt(Me.Height - cmdCancel.Height - 70 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 35, 40))
       Else
           dgdContianerOutboundNotify.Height = CInt(Me.Height - 120 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 5, 40))
       End If
       fraUpdate.Width = Me.Width - 30
       fraUpdate.Top = dgdContianerOutboundNotify.Height + dgdContianerOutboundNotify.Top
       txtContainerOutboundNotify.Width = Me.Width - 400
       cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10
       cmdOK.Left = cmdCancel.Left - cmdOK.Width - 10
       cmdOK.Top = fraUpdate.Bottom + cmdOK.Height - 22
       cmdCancel.Top = fraUpdate.Bottom + cmdOK.Height - 22
       cmdFind.Left = txtContainerOutboundNotify.Left + txtContainerOutboundNotify.Width + 10
       Exit Sub
ErrHandler:
       MsgBox(msgErr(Me, Err.Description))
   End Sub
   Private Sub dgdContianerOutboundNotify_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
       On Error GoTo ErrHandler
       'Chuẩn bị
       If dgdContianerOutboundNotify.Rows.Count = 0 Then Exit Sub
       If Me.oTable.Rows.Count > 0 Then
           index = Me.dgdContianerOutboundNotify.CurrentRow.Index
       Else
           Exit Sub
       End If
       Dim columnIndex As Integer = e.ColumnIndex
       Dim RowIndex As Integer = e.RowIndex
       If columnIndex < 0 Then Exit Sub
       Dim isApproveColumn As Boolean = Me.dgdContianerOutboundNotify.Columns(columnIndex).Name = "Approve"
       Dim Column As Point = dgdContianerOutboundNotify.CurrentCellAddress
       If isApproveColumn And Column.Y = index Then

           ApproveContainerOutboundNotify()

       End If
       Exit Sub
ErrHandler:
       MsgBox(msgErr(Me, Err.Description))
   End Sub
   Private Sub dgdContianerOutboundNotify_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
       On Error GoTo ErrHandler
       Dim i, j As Integer

       For j = 0 To dgdContianerOutboundNotify.RowCount - 1
           For i = 0 To dgdContianerOutboundNotify.ColumnCount - 1
               If dgdContianerOutboundNotify(i, j).Value.ToString = "0" Then
                   dgdContianerOutboundNotify.Item(i, j).Style.ForeColor = mcbkColor
               End If
           Next i
       Next j
       InsertAutoNumberToGrid(dgdContianerOutboundNotify)

       Exit Sub
ErrHandler:
       MsgBox(msgErr(Me, Err.Description))
   End Sub
   Private Sub dgdContianerOutboundNotify_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
       Dim RowCount As Integer
       RowCount = dgdContianerOutboundNotify.Rows.GetRowCount(DataGridViewElementStates.Selected)
       If e.KeyCode = Keys.Delete Then
           If RowCount > 0 Then
               Dim rowsToDelete As New System.Text.StringBuilder()
               For i As Integer = 0 To RowCount - 1

                   DeleteRow(dgdContianerOutboundNotify.SelectedRows(i).Index)

               Next
           End If
           QueryContainerOutboundNotify("", 1, 0)

       End If

   End Sub
   Private Sub cboFind_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFind.TextChanged
       If cboFind.FindStringExact(cboFind.Text) = -1 Then cboFind.SelectedIndex = 0 : cboFind.Text = CType(cboFind.SelectedItem, PDSAListItemString).Value
   End Sub
   Public Sub RefreshBookingEDI(ByVal BookingID As String)

   End Sub

End Class

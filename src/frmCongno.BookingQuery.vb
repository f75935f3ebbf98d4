Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class frmCongno
    Inherits System.Windows.Forms.Form

    Public Function GETSALECODE(ByVal USERNAME As String) As String
        Dim rsTmp As New ADODB.Recordset
        Dim strSQL As String = "SELECT SALECODE FROM SALE WHERE USR='" & Replace(USERNAME, "'", "''") & "'"

        rsTmp.Open(strSQL, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdText)
        If Not rsTmp.EOF Then
            GETSALECODE = rsTmp("SALECODE").Value.ToString()
        Else
            GETSALECODE = ""
        End If
        rsTmp.Close()
    End Function
    Public Sub QueryContainerOutboundNotify(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo ErrHandler
        Dim strSQL As String
        Dim objSqlMainDataAdapter As SqlDataAdapter
        Dim objSqlMainCommand As SqlCommand
        Dim objSqlMainConnection As New System.Data.SqlClient.SqlConnection(strconnDG)
        Dim objDataSet As New DataSet 'The representation of the Datasource
        Dim SaleCode = GETSALECODE(strUserId.Trim())

        If UCase(gDepartment) = "OUTBOUND" Or UCase(gDepartment) = "MANAGEMENT" Or UCase(gDepartment) = "BOOKING" Or UCase(gDepartment) = "ACCOUNT" Or UCase(gDepartment) = "OPERATION" Or UCase(gDepartment) = "ACCOUNTING" Then

            strSQL = "SELECT CONTAINEROUTBOUNDNOTIFY.ContainerOutBoundNotifyId,fileno,bl_no,(select count(*) from freightsale where containeroutboundnotify.containeroutboundnotifyid=freightsale.containeroutboundnotifyid and continued=1 ) as Quantity ,ContainerOutBoundNotify.Customer_ID as Customer_Id , Customer.Company as Company, Customer.Address as address, Customer.Tel as Telephone, Customer.Fax as Fax,Commondity as Commondity, remarks, "
            strSQL += " ContainerOutBoundNotify.SailingScheduleID as SailingScheduleID, SailingSchedule.Vessel_Id as Vessel_Id,  Vessel.Vessel as Pre_Vessel,SailingSchedule.VoyNo as PreVoyNo, "
            strSQL += " Sell_Way,Sale.Sale_ID,Sale.SaleName,  CONTAINEROUTBOUNDNOTIFY.ServiceContract,mak.Market_ID,mak.Market,  Representative ,  SoLuong20GP,    SoLuong40GP,     SoLuong40HC, "
            strSQL += " SoLuong45HC,   SoLuong20RF,SoLuong40RF,  SoLuong40RH,SoLuong20OT,SoLuong40OT,SoLuong20FR,SoLuong40FR ,SoluongCBM,Sale.SaleCode,ServiceFeeder,LocalCargo,EmptyMoving,TransiteCargo,SOC,PayMentTerm,SlotExchange,FOBCargo,FirstSendDate,SecondSendDate,ThirdSendDate,SupplyDate,  SpencialEquipment, Cold ,Ventilation, EmptyContainerPlace,  PackingWay, CustomsLiquiDate, ClosingTime, Tranship, LeavingDate, "
            strSQL += " PortOfLoading,PortOfUnLoading, Destination,  ContainerOutBoundNotify.Remarks as Remarks,MaxWMainPort,MaxWLocal,ContactUs,BookingPerson,BookingDate,CloseTime,  CONTAINEROUTBOUNDNOTIFY.Approve as Approve, CONTAINEROUTBOUNDNOTIFY.Continued as Continued,  CONTAINEROUTBOUNDNOTIFY.Editable as Editable," &
                          "CONTAINEROUTBOUNDNOTIFY.UserId as UserId,  CONTAINEROUTBOUNDNOTIFY.Updatetime as UpdateTime "
            strSQL += " From ((((((ContainerOutBoundNotify left JOIN Customer on ContainerOutBoundNotify.Customer_ID=Customer.Customer_ID)"
            strSQL += " left JOIN SailingSchedule On ContainerOutBoundNotify.SailingScheduleID=SailingSchedule.SailingScheduleID) "
            strSQL += "left JOIN Vessel on Vessel.Vessel_ID = SailingSchedule.Vessel_ID)  left JOIN Market mak on mak.MarKet_ID = ContainerOutBoundNotify.Market_ID)  left JOIN Sale on Sale.Sale_ID = ContainerOutBoundNotify.Sale_ID) left join billoflading on  ContainerOutBoundNotify.ContainerOutBoundNotifyID=billoflading.ContainerOutBoundNotifyId)  "
            strSQL += "WHERE CONTAINEROUTBOUNDNOTIFY.Continued = 1 and billoflading.continued=1 and CONTAINEROUTBOUNDNOTIFY.Editable=1 "
            If argCriteria <> "" Then
                strSQL += argCriteria
            End If
        Else

            strSQL = "SELECT CONTAINEROUTBOUNDNOTIFY.ContainerOutBoundNotifyId,fileno,bl_no,(select count(*) from freightsale where containeroutboundnotify.containeroutboundnotifyid=freightsale.containeroutboundnotifyid and continued=1 ) as Quantity ,ContainerOutBoundNotify.Customer_ID as Customer_Id , Customer.Company as Company, Customer.Address as address, Customer.Tel as Telephone, Customer.Fax as Fax,Commondity as Commondity, "
            strSQL += " ContainerOutBoundNotify.SailingScheduleID as SailingScheduleID, SailingSchedule.Vessel_Id as Vessel_Id,  Vessel.Vessel as Pre_Vessel,SailingSchedule.VoyNo as PreVoyNo, "
            strSQL += " Sell_Way,Sale.Sale_ID,Sale.SaleName,  CONTAINEROUTBOUNDNOTIFY.ServiceContract,mak.Market_ID,mak.Market,  Representative ,  SoLuong20GP,    SoLuong40GP,     SoLuong40HC, "
            strSQL += " SoLuong45HC,   SoLuong20RF,SoLuong40RF,  SoLuong40RH, SoLuong20OT,SoLuong40OT,SoLuong20FR,SoLuong40FR ,SoluongCBM,Sale.SaleCode,ServiceFeeder,LocalCargo,EmptyMoving,TransiteCargo,SOC,PayMentTerm,SlotExchange,FOBCargo,FirstSendDate,SecondSendDate,ThirdSendDate,SupplyDate,  SpencialEquipment, Cold ,Ventilation, EmptyContainerPlace,  PackingWay, CustomsLiquiDate, ClosingTime, Tranship, LeavingDate, "
            strSQL += " PortOfLoading,PortOfUnLoading, Destination,  ContainerOutBoundNotify.Remarks as Remarks,MaxWMainPort,MaxWLocal,ContactUs,BookingPerson,BookingDate,CloseTime,  CONTAINEROUTBOUNDNOTIFY.Approve as Approve, CONTAINEROUTBOUNDNOTIFY.Continued as Continued,  CONTAINEROUTBOUNDNOTIFY.Editable as Editable," &
                          "CONTAINEROUTBOUNDNOTIFY.UserId as UserId,  CONTAINEROUTBOUNDNOTIFY.Updatetime as UpdateTime "
            strSQL += " From ((((((ContainerOutBoundNotify left JOIN Customer on ContainerOutBoundNotify.Customer_ID=Customer.Customer_ID)"
            strSQL += " left JOIN SailingSchedule On ContainerOutBoundNotify.SailingScheduleID=SailingSchedule.SailingScheduleID) "
            strSQL += "left JOIN Vessel on Vessel.Vessel_ID = SailingSchedule.Vessel_ID)  left JOIN Market mak on mak.MarKet_ID = ContainerOutBoundNotify.Market_ID)  left JOIN Sale on Sale.Sale_ID = ContainerOutBoundNotify.Sale_ID ) left join billoflading on  ContainerOutBoundNotify.ContainerOutBoundNotifyID=billoflading.ContainerOutBoundNotifyId)  "
            strSQL += "WHERE CONTAINEROUTBOUNDNOTIFY.Continued = 1 and CONTAINEROUTBOUNDNOTIFY.Editable=1 and billoflading.continued=1 and sale.salecode='" & SaleCode & "'"
            If argCriteria <> "" Then
                strSQL += argCriteria
            End If
        End If

        strSQL = strSQL + " order by fileno desc "
        objSqlMainConnection.Open()
        objSqlMainCommand = New SqlCommand(strSQL, objSqlMainConnection)
        objSqlMainDataAdapter = New SqlDataAdapter(objSqlMainCommand)
        Me.Cursor = Cursors.WaitCursor

        objSqlMainDataAdapter.Fill(objDataSet, "ContainerOutboundNotifyList")
        objSqlMainConnection.Close()

        oTable = objDataSet
        dgdContianerOutboundNotify.DataSource = objDataSet.Tables("ContainerOutboundNotifyList")

        If dgdContianerOutboundNotify.Enabled = False Then
            dgdContianerOutboundNotify.Enabled = True
        End If

        Me.Cursor = Cursors.Default

        If dgdContianerOutboundNotify.RowCount = 0 Then
            DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"), "", MsgBoxStyle.Exclamation)
        End If
        InsertAutoNumberToGrid(dgdContianerOutboundNotify)
        Exit Sub
ErrHandler:
        Me.Cursor = Cursors.Default
        objSqlMainConnection.Close()
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub


    Private Sub frmSaleSerCharge_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub CheckLockBooking()
        Dim sql4 As String
        Dim objCommand As SqlCommand
        Dim strconnLock As String

        Dim Cn As SqlConnection
        Cn = New SqlConnection
        Try
            'Lock Booking
            strconnLock = "Data Source='" & strServer & "'; User ID='" & System.Configuration.ConfigurationManager.AppSettings("LockUser") & "'; password='" & System.Configuration.ConfigurationManager.AppSettings("LockPassword") & "'; Initial Catalog='" & strDatabase & "'"


            Cn = New SqlConnection(strconnLock)
            Cn.Open()

            sql4 = " Update FreightSale Set Approve=1"
            sql4 = sql4 + " Where ContaineroutboundNotifyID "
            sql4 = sql4 + " In (Select ContainerOutboundNotifyID "
            sql4 = sql4 + " from ContainerOutboundNotify Inner Join SailingSchedule On ContainerOutboundNotify.SailingScheduleID=SailingSchedule.SailingScheduleID "
            sql4 = sql4 + " where SailingSchedule.ETD-'" & GetServerDate().Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'<=1)"
            objCommand = New SqlCommand("", Cn)
            objCommand.CommandType = CommandType.Text

            objCommand.CommandText = sql4
            objCommand.ExecuteNonQuery()
        Catch ex As Exception
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        Finally
            Cn.Close()
        End Try
    End Sub

End Class

''' <summary>
''' Builds and shows a debit-note Crystal report for the current outbound record, identified by
''' gOutboundID, and can then save its totals as an soa row. PrintRpt first runs the four Query
''' methods, which fill the shared tables oTableBillOfLading, oTableCargoInfo, oTableCustomerInfo
''' and oTableremarks. It then loads ReportDebit.rpt from the startup folder and writes those
''' values, together with the debit charge lines and their VND total, into named text objects. While
''' doing so, PrintRpt stores sochungtu, ngay, customerid and the amounts in private fields.
''' Button1_Click later writes exactly those fields, so it only saves meaningful values after
''' PrintRpt has run, which the Load handler ensures.
''' </summary>
Public Class frmReportDebitOut
    Private Vessel As String
    Private VoyAge As String
    Public oTableCustomerInfo As DataTable
    Public oTableremarks As DataTable

    Public dsCustomerInfo As New DataSet
    Public oTableBillOfLading As DataTable
    Public dsBillOfLading As New DataSet

    Public oTableCargoInfo As DataTable
    Public dsCargoInfo As New DataSet

    Public flag As Integer

    Private oTableCountContainerType As New DataTable

    ''' <summary>
    ''' These three column lists are not used by the Make methods shown here, which select from
    ''' Outbound and containertype directly.
    ''' </summary>
    Private Const strBillOfLadingSelect As String = "SELECT BillOfLadingIB.BLIB_Id as BillOfLadingId,BillOfLadingIB.BLIB_NO ,  Vessel as OCeanVessel,VoyAge,POR,REF, PoL,DEST,ICDPort, PoD, Del, DESCRIPTIONFORSHIPPER, DESCRIPTIONOFGOODS,MARKS,CY_CFS_ITEM, BL_TYPE "
    Private Const strCargo As String = "Select Container.CONTAINER_NO,Seal,Container.CTN_SIZE_TYPE,Amount,Kind,RECEIVEDATE,Note,Meas,MeasUnit,GROSSWEIGHT,GROSSUNIT "
    Private Const strCustomerInfo As String = "Select Shipper,     Consignee,   Notify  "
    Private sochungtu As String
    Private ngay As String
    Private customerid As String
    Private amountdebit As String
    Private amountcredit As String
    Private chiho As String
    Private total As String
    Private Function MakeQueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strSelect As String
        strSelect = strCustomerInfo
        strSelect = strSelect & " FROM Outbound "
        strSelect = strSelect & "  "
        strSelect = strSelect & "  "
        strSelect = strSelect & "WHERE "
        strSelect = strSelect & " BLOB_ID= @OutboundID And Continued=1"
        Return strSelect
L0:
        ' On an error it shows a message and returns whatever has been built so far, which may be
        ' Nothing.
        MsgBox(msgErr(Me, Err.Description))
        Return strSelect
    End Function
    ''' <summary>
    ''' Fills dsCustomerInfo with the Shipper, Consignee and Notify columns for the current outbound
    ''' ID; the argument checks only pick which arguments go to MakeQueryCustomerInfo, which ignores
    ''' them anyway.
    ''' </summary>
    Private Sub QueryCustomerInfo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim adapter As SqlClient.SqlDataAdapter
        Dim command As SqlClient.SqlCommand
        Dim connection As New SqlClient.SqlConnection(strconnDG)

        Dim strSql As String
        Dim ds As New DataSet
        If IsNothing(argCriteria) Then
            strSql = MakeQueryCustomerInfo("", 1)
        Else
            strSql = MakeQueryCustomerInfo(argCriteria, index)
        End If
        command = New SqlClient.SqlCommand(strSql, connection)
        ' If gOutboundID is Nothing, the parameter is bound to an empty string instead, so the
        ' command still has a value for @OutboundID.
        command.Parameters.AddWithValue("@OutboundID", If(gOutboundID, ""))
        adapter = New SqlClient.SqlDataAdapter(command)
        Me.Cursor = Cursors.WaitCursor
        connection.Open()
        ' After the first call, oTableCustomerInfo is dsCustomerInfo.Tables(0), so clearing it
        ' here stops the next Fill from appending a second copy of the rows each time the report
        ' is rebuilt.
        If Not IsNothing(oTableCustomerInfo) Then
            oTableCustomerInfo.Clear()
        End If
        adapter.Fill(Me.dsCustomerInfo, "BillOfLadingList")
        oTableCustomerInfo = Me.dsCustomerInfo.Tables(0)
        connection.Close()
        Me.Cursor = Cursors.Default
        Return
' Any failure closes the connection, restores the cursor and shows the error; the table keeps
' whatever it held before the failure.
L0:
        connection.Close()
        Me.Cursor = Cursors.Default
        MsgBox(msgErr(Me, Err.Description))
    End Sub

    Private Function MakeQueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strSelect As String
        strSelect = " select * from outbound "
        strSelect = strSelect & " WHERE (BLOB_ID = @OutboundID) "
        strSelect = strSelect & "  "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            ' The recursive call has no arguments, so it takes the plain branch and returns the
            ' base query, to which argCriteria is then appended.
            Return MakeQueryBillOfLading() & argCriteria
        Else
            Return strSelect
        End If
L0:
        MsgBox(msgErr(Me, Err.Description))
        Return strSelect
    End Function

    ''' <summary>
    ''' Loads the full Outbound row for gOutboundID into dsBillOfLading; PrintRpt reads only row 0
    ''' of it.
    ''' </summary>
    Private Sub QueryBillOfLading(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0

        Dim adapter As SqlClient.SqlDataAdapter
        Dim command As SqlClient.SqlCommand
        Dim connection As New SqlClient.SqlConnection(strconnDG)

        Dim strSql As String
        Dim ds As New DataSet
        If IsNothing(argCriteria) Then
            strSql = MakeQueryBillOfLading("", 1)
        Else
            strSql = MakeQueryBillOfLading(argCriteria, index)
        End If
        command = New SqlClient.SqlCommand(strSql, connection)
        command.Parameters.AddWithValue("@OutboundID", If(gOutboundID, ""))
        adapter = New SqlClient.SqlDataAdapter(command)
        Me.Cursor = Cursors.WaitCursor
        connection.Open()
        ' Clearing the table that Fill targets keeps repeated refreshes from stacking old rows on
        ' top of new ones.
        If Not IsNothing(oTableBillOfLading) Then
            oTableBillOfLading.Clear()
        End If
        adapter.Fill(Me.dsBillOfLading, "BillOfLadingList")
        oTableBillOfLading = Me.dsBillOfLading.Tables(0)
        connection.Close()
        Me.Cursor = Cursors.Default
        Return
L0:
        connection.Close()
        Me.Cursor = Cursors.Default
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Private Function MakeQueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo L0
        Dim strSelect As String
        strSelect = " select * from containertype "
        strSelect = strSelect & "WHERE (outboundid = @OutboundID) "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            Return strSelect & argCriteria
        Else
            Return strSelect
        End If
L0:
        MsgBox(msgErr(Me, Err.Description))
        Return strSelect
    End Function
    ''' <summary>
    ''' Fills dsCargoInfo with the containertype rows; PrintRpt sums sokien, sokg and sokhoi over
    ''' these rows.
    ''' </summary>
    Private Sub QueryCargo(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim adapter As SqlClient.SqlDataAdapter
        Dim command As SqlClient.SqlCommand
        Dim connection As New SqlClient.SqlConnection(strconnDG)

        Dim strSql As String
        Dim ds As New DataSet
        If IsNothing(argCriteria) Then
            strSql = MakeQueryCargo("", 1)
        Else
            strSql = MakeQueryCargo(argCriteria, index)
        End If
        command = New SqlClient.SqlCommand(strSql, connection)
        command.Parameters.AddWithValue("@OutboundID", If(gOutboundID, ""))
        adapter = New SqlClient.SqlDataAdapter(command)
        Me.Cursor = Cursors.WaitCursor
        connection.Open()
        ' The same clear-then-fill pattern as the other queries: without the Clear, each refresh
        ' would add the rows again to dsCargoInfo.Tables(0).
        If Not IsNothing(oTableCargoInfo) Then
            oTableCargoInfo.Clear()
        End If
        adapter.Fill(Me.dsCargoInfo, "BillOfLadingList")
        oTableCargoInfo = Me.dsCargoInfo.Tables(0)
        connection.Close()
        Me.Cursor = Cursors.Default
        Return
L0:
        connection.Close()
        Me.Cursor = Cursors.Default
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    ''' <summary>
    ''' Reads the Outbound row with Continued=1 into a new local DataSet each call, so oTableremarks
    ''' is replaced by a new table rather than refilled in place.
    ''' </summary>
    Private Sub QueryRemark(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        On Error GoTo L0
        Dim adapter As SqlClient.SqlDataAdapter
        Dim command As SqlClient.SqlCommand
        Dim connection As New SqlClient.SqlConnection(strconnDG)
        Dim strSql As String
        Dim ds As New DataSet

        strSql = "SELECT * "
        strSql = strSql & "FROM Outbound "
        strSql = strSql & "WHERE BLOB_id = @OutboundID And Continued=1"
        command = New SqlClient.SqlCommand(strSql, connection)
        command.Parameters.AddWithValue("@OutboundID", If(gOutboundID, ""))
        adapter = New SqlClient.SqlDataAdapter(command)
        Me.Cursor = Cursors.WaitCursor
        connection.Open()
        If Not IsNothing(oTableremarks) Then
            oTableremarks.Clear()
        End If
        adapter.Fill(ds, "remarks")
        oTableremarks = ds.Tables(0)
        connection.Close()
        Me.Cursor = Cursors.Default
        Return
L0:
        connection.Close()
        Me.Cursor = Cursors.Default
        MsgBox(msgErr(Me, Err.Description))
    End Sub
    Public Sub QueryCountContainer()
        Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when at least one other bill on the same Vessel and VoyAge, with
    ''' CargoIB.Continued=1, shares a container number with bill gBillNoInBound, and bill
    ''' gBillNoInBound has no Freight_Charge_IB rows. Top 1 is enough because only the existence of
    ''' a row matters.
    ''' </summary>
    Public Function CheckLCLCargo() As Boolean
        Try
            Dim strSql As String
            strSql = "select Top 1 Container_No "
            strSql = strSql & " From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSql = strSql & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID)"
            strSql = strSql & " Where Vessel='" & Vessel & "' And VoyAge='" & VoyAge & "' And CargoIB.Continued=1 And BLIB_NO <>'" & gBillNoInBound & "'"
            strSql = strSql & " And Container_No In "
            strSql = strSql & "(Select Container_No From ((CargoIb Inner Join BillOfLadingIb On CargoIB.BLIB_ID=BillOfLadingIB.BLIB_ID) "
            strSql = strSql & " INNER Join Container On Container.CTN_ID=CargoIb.CTN_ID) Where BLIB_NO='" & gBillNoInBound & "' And CargoIB.continued=1) "
            ' This count subquery makes the whole condition false as soon as the bill has any
            ' freight charge row.
            strSql = strSql & " And (select count(*) from (Freight_Charge_IB LEFT JOIN BillOfLadingIB On Freight_Charge_IB.BLIB_ID=BillOfLadingIB.BLIB_ID) Where BLIB_No='" & gBillNoInBound & "')=0"
            Dim oTable As New DataTable
            oTable = ReadTable(strSql)
            If oTable.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            DisplayMessage(True, Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Rebuilds the whole report from the database on every call; it is run on load, on Refresh and
    ''' whenever the attach-description box changes.
    ''' </summary>
    Public Sub PrintRpt()
        Try
            ' Resets the values that Button1_Click saves, so a failure part-way through does not
            ' leave figures from an earlier run.
            sochungtu = ""
            ngay = ""
            customerid = "{00000000-0000-0000-0000-000000000000}"
            amountdebit = CStr(0)
            amountcredit = CStr(0)
            chiho = CStr(0)
            total = CStr(0)
            QueryBillOfLading("", 1)
            QueryCargo("", 1)
            QueryCustomerInfo("", 1)
            QueryRemark("", 1)
            ' count is the last cargo row index, capped at 16, and count1 is what remains beyond
            ' that; for example, 20 rows give count 16 and count1 3, and one row gives count 0 and
            ' count1 0.
            Dim count As Integer = IIf((oTableCargoInfo.Rows.Count - 1) > 16, 16, (oTableCargoInfo.Rows.Count - 1))
            Dim count1 As Integer = oTableCargoInfo.Rows.Count - 1 - count
            Dim cryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim txtBLno As CrystalDecisions.CrystalReports.Engine.TextObject

            Dim tt As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim ReportName As String
            Dim full_path As String
            ReportName = "ReportDebit"
            full_path = System.Windows.Forms.Application.StartupPath & "\" & ReportName & ".rpt"

            ' Stops with a message when the .rpt file is missing, before any report object is
            ' touched.
            If Not System.IO.File.Exists(full_path) = True Then
                DisplayMessage(True, "Không có file Report:" & vbCrLf & full_path)
                Exit Sub
            End If
            cryRpt.Load(full_path)

            txtBLno = cryRpt.ReportDefinition.ReportObjects("BL_NO")
            txtBLno.Text = gBillNoInBound

            tt = cryRpt.ReportDefinition.ReportObjects("txtngay")
            ' Formats only the date part; the Replace removes the midnight time text when the
            ' current culture renders it as "12:00:00 AM".
            tt.Text = "Date :  " & CDate(Getdate()).Date.ToString.Replace("12:00:00 AM", "")
            'add customer information
            Dim ssplit() As String
            ' Only the first line, up to the first vbCr, of shipper and notify is printed, while
            ' the consignee box takes the customer chosen in frmOutbound.cboCusDebitIn.
            If oTableCustomerInfo.Rows.Count > 0 Then
                Dim cust1shipper As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim cust1consignee As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim cust1notify As CrystalDecisions.CrystalReports.Engine.TextObject
                ssplit = Split(oTableCustomerInfo.Rows(0)("shipper").ToString, vbCr)
                cust1shipper = cryRpt.ReportDefinition.ReportObjects("shipper_1")
                cust1shipper.Text = ssplit(0)
                cust1consignee = cryRpt.ReportDefinition.ReportObjects("Consignee_1")
                cust1consignee.Text = frmOutbound.cboCusDebitIn.Text
                cust1notify = cryRpt.ReportDefinition.ReportObjects("notify_1")
                ssplit = Split(oTableCustomerInfo.Rows(0)("notify").ToString, vbCr)
                cust1notify.Text = ssplit(0)
            End If
            ' Any error while filling txtcus is ignored, and the object then keeps the text from
            ' the report file.
            Try
                Dim dshbcustomer As New DataSet
                Dim strsqlcustomer As String = "select * from customer where customer_id ='" & FindValueID(frmOutbound.cboCusDebitIn, frmOutbound.cboCusDebitIn.Text.Trim) & "' "
                dshbcustomer = ReadDataSet(strsqlcustomer)
                Dim shipper1 As String = ""
                If (dshbcustomer.Tables(0).Rows.Count > 0) Then
                    Dim cuscol As Object = cryRpt.ReportDefinition.ReportObjects("txtcus")
                    ' Joins company and Addresstiengviet with vbCr so that the padding loop below
                    ' treats them as two separate lines.
                    Dim strnametem As String = dshbcustomer.Tables(0).Rows(0)("company").ToString & vbCr & dshbcustomer.Tables(0).Rows(0)("Addresstiengviet").ToString
                    Dim substrtem() As String
                    substrtem = Split(strnametem, vbCr)
                    For i As Integer = 0 To substrtem.Length - 1
                        shipper1 += substrtem(i).Replace(vbLf, "  ")
                        ' Pads each line with spaces, from its own length up to Width \ 10; for
                        ' example, a width of 3000 and a 40-character line add 261 spaces, and a
                        ' line already longer than the limit gets no padding.
                        For k As Integer = substrtem(i).Length To cuscol.Width \ 10
                            shipper1 += " "
                        Next
                    Next
                    cuscol.Text = shipper1
                End If
            Catch ex As Exception

            End Try

            If oTableBillOfLading.Rows.Count > 0 Then
                Dim Ref As CrystalDecisions.CrystalReports.Engine.TextObject
                Ref = cryRpt.ReportDefinition.ReportObjects("REF")
                Ref.Text = oTableBillOfLading.Rows(0)("REF").ToString
                'mbl va hbl

                Dim txtmbl As CrystalDecisions.CrystalReports.Engine.TextObject
                txtmbl = cryRpt.ReportDefinition.ReportObjects("txtmbl")
                txtmbl.Text = oTableBillOfLading.Rows(0)("mblcarrier").ToString

                Dim hbl As CrystalDecisions.CrystalReports.Engine.TextObject
                hbl = cryRpt.ReportDefinition.ReportObjects("txthbl")
                ' txthbl shows mblmawb by default, but hblhawb replaces it whenever hblhawb is not
                ' blank.
                hbl.Text = oTableBillOfLading.Rows(0)("mblmawb").ToString
                If Not oTableBillOfLading.Rows(0)("hblhawb").ToString.Trim = "" Then
                    hbl.Text = oTableBillOfLading.Rows(0)("hblhawb").ToString
                End If
                ' chkHBL decides only whether txthbl is suppressed; its text is set either way.
                If chkHBL.Checked = False Then
                    cryRpt.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = True
                Else
                    cryRpt.ReportDefinition.ReportObjects("txthbl").ObjectFormat.EnableSuppress = False
                End If

                Dim OceanVessel As CrystalDecisions.CrystalReports.Engine.TextObject
                OceanVessel = cryRpt.ReportDefinition.ReportObjects("OceanVessel")
                OceanVessel.Text = oTableBillOfLading.Rows(0)("Vessel").ToString & "  " & oTableBillOfLading.Rows(0)("VoyAge").ToString


                Dim Pol As CrystalDecisions.CrystalReports.Engine.TextObject
                Pol = cryRpt.ReportDefinition.ReportObjects("POL")
                Pol.Text = oTableBillOfLading.Rows(0)("POL").ToString
                'Pod that
                Dim Pod As CrystalDecisions.CrystalReports.Engine.TextObject
                Pod = cryRpt.ReportDefinition.ReportObjects("POD")
                Pod.Text = oTableBillOfLading.Rows(0)("POD").ToString
                'del
                Dim del As CrystalDecisions.CrystalReports.Engine.TextObject
                del = cryRpt.ReportDefinition.ReportObjects("DEL")
                del.Text = oTableBillOfLading.Rows(0)("DEL").ToString
                'Dest
                Dim Dest As CrystalDecisions.CrystalReports.Engine.TextObject
                Dest = cryRpt.ReportDefinition.ReportObjects("DEST")
                Dest.Text = oTableBillOfLading.Rows(0)("DEST").ToString

                Dim CY_CFS_ITEM As CrystalDecisions.CrystalReports.Engine.TextObject
                CY_CFS_ITEM = cryRpt.ReportDefinition.ReportObjects("txticdPort")
                ' The object named txticdPort is filled from the importCY column.
                CY_CFS_ITEM.Text = oTableBillOfLading.Rows(0)("importCY").ToString

                Dim refno As CrystalDecisions.CrystalReports.Engine.TextObject
                refno = cryRpt.ReportDefinition.ReportObjects("txtrefno")
                ' NODEBIT is also copied into sochungtu further down, so the saved soa row carries
                ' this same number.
                refno.Text = oTableBillOfLading.Rows(0)("NODEBIT").ToString

                Dim BLtype As CrystalDecisions.CrystalReports.Engine.TextObject
                BLtype = cryRpt.ReportDefinition.ReportObjects("TXTBLtYPE")
                BLtype.Text = oTableBillOfLading.Rows(0)("BL_TYPE").ToString
                'Description mo ta

                Dim oTextObjectDes As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim strModifiedDescription As String
                Dim strplitDescription() As String
                strModifiedDescription = oTableBillOfLading.Rows(0)("DESCRIPTION").ToString
                strplitDescription = Split(strModifiedDescription, vbCr)
                QueryCountContainer()
                ' strModifiedDescription is emptied here, so when chkAttachDescription is checked
                ' the Description object is blanked and the rebuilt text goes to Description1
                ' instead.
                strModifiedDescription = ""
                oTextObjectDes = cryRpt.ReportDefinition.ReportObjects("Description")
                If chkAttachDescription.Checked = True Then
                    oTextObjectDes.Text = strModifiedDescription
                    strModifiedDescription = ""
                    oTextObjectDes = cryRpt.ReportDefinition.ReportObjects("Description1")
                End If
                For i As Integer = 0 To strplitDescription.Length - 1 Step 1
                    strModifiedDescription = strModifiedDescription & strplitDescription(i)
                    ' Appends five spaces for each step from the line's length up to Width \ 50;
                    ' for example, a width of 5000 and a 30-character line give 71 steps, or 355
                    ' spaces.
                    For j As Integer = strplitDescription(i).Length To oTextObjectDes.Width \ 50
                        strModifiedDescription = strModifiedDescription & "     "
                    Next
                Next
                oTextObjectDes.Text = strModifiedDescription
            End If

            If oTableCargoInfo.Rows.Count > 0 Then
                Dim shipper As String = ""
                Dim Qty As Double = 0
                Dim Gross As Double = 0
                Dim NetWeight As Double = 0

                Dim No, KG, CBM As Double
                No = 0
                KG = 0
                CBM = 0
                ' Each sum has its own Try, so a value that CDbl cannot convert, such as an empty
                ' string, skips only that field in that row while the other totals still add up.
                For i As Integer = 0 To oTableCargoInfo.Rows.Count - 1
                    Try
                        No += CDbl(oTableCargoInfo.Rows(i)("sokien").ToString)
                    Catch ex As Exception
                    End Try
                    Try
                        KG += CDbl(oTableCargoInfo.Rows(i)("sokg").ToString)

                    Catch ex As Exception
                    End Try
                    Try
                        CBM += CDbl(oTableCargoInfo.Rows(i)("sokhoi").ToString)

                    Catch ex As Exception
                    End Try

                Next
                Dim amount As CrystalDecisions.CrystalReports.Engine.TextObject
                amount = cryRpt.ReportDefinition.ReportObjects("txtamount")
                amount.Text = "No. Of Pkgs : " & No.ToString

                Dim txtGr As CrystalDecisions.CrystalReports.Engine.TextObject
                txtGr = cryRpt.ReportDefinition.ReportObjects("Gross")
                txtGr.Text = "Gross Weight : " & KG.ToString

                Dim txtCBM As CrystalDecisions.CrystalReports.Engine.TextObject
                txtCBM = cryRpt.ReportDefinition.ReportObjects("CBM")
                txtCBM.Text = "Meas : " & CBM.ToString

            End If
            ' Inside this block, total is the local TextObject and hides the string field of the
            ' same name; the field total set later lies outside the block.
            If oTableremarks.Rows.Count > 0 Then
                'arrival
                Dim ArrivalOnBoard As CrystalDecisions.CrystalReports.Engine.TextObject
                ArrivalOnBoard = cryRpt.ReportDefinition.ReportObjects("Arrival")
                ' CDate on an empty or invalid sailingdate or ETA throws, and the outer Catch then
                ' closes the form.
                ArrivalOnBoard.Text = CDate(oTableremarks.Rows(0)("sailingdate").ToString)
                'ngay tiep nhan lenh
                Dim day As CrystalDecisions.CrystalReports.Engine.TextObject
                day = cryRpt.ReportDefinition.ReportObjects("txtngaynhanlenh")
                ' The date shown is the ETA plus one day, followed by the fixed suffix.
                day.Text = CDate(oTableremarks.Rows(0)("ETA").ToString).AddDays(1) & " affer 08h30"
                'total
                Dim total As CrystalDecisions.CrystalReports.Engine.TextObject
                total = cryRpt.ReportDefinition.ReportObjects("Payment")
                total.Text = oTableremarks.Rows(0)("CY_CFS_ITEM").ToString
            End If

            'tong tien
            Dim txtphi As Object
            txtphi = cryRpt.ReportDefinition.ReportObjects("txtphi")
            Dim namelocalagentid As String
            Dim dsoutboundlocalagentid As New DataSet
            namelocalagentid = " select * from outbound  where blob_id='" & gOutboundID & "' "
            dsoutboundlocalagentid = ReadDataSet(namelocalagentid)
            Dim amountusd As Double
            amountusd = 0
            Dim amountvnd As Double
            amountvnd = 0

            Dim dsoutboundlocalagent As New DataSet
            Dim count3 As Integer
            count3 = 1
            Dim dsoutboundlocalagent3 As New DataSet
            ' Loads the Debit charge lines for this outbound and the customer in gOutboundCusID,
            ' joined to customer and charge for the names.
            Dim strsqlcustomer1 As String = "select * from outboundfreight left join customer on outboundfreight.customerid=customer.customer_id left join charge on outboundfreight.itemid=charge.charge_id where outboundid='" & gOutboundID & "' and customerid='" & gOutboundCusID & "' and debitcredit='Debit'"
            dsoutboundlocalagent3 = ReadDataSet(strsqlcustomer1)
            Dim objunitcharg As Object
            Dim objcharg As Object
            If (dsoutboundlocalagent3.Tables(0).Rows.Count > 0) Then
                For i As Integer = 0 To dsoutboundlocalagent3.Tables(0).Rows.Count - 1
                    ' count3 starts at 1, so row i fills the template objects that end in i + 1,
                    ' such as txtitem1 and txtprice1.
                    objcharg = cryRpt.ReportDefinition.ReportObjects("txtitem" & count3)
                    objcharg.Text = count3.ToString & "/" & dsoutboundlocalagent3.Tables(0).Rows(i)("charge").ToString
                    objunitcharg = cryRpt.ReportDefinition.ReportObjects("txtUnitprice" & count3)
                    ' FormatNumber with 0 decimals rounds and groups the value; for example,
                    ' 1234567.6 becomes "1,234,568" under en-US settings.
                    objunitcharg.Text = FormatNumber(dsoutboundlocalagent3.Tables(0).Rows(i)("pricenotaxvnd").ToString, 0)
                    Dim object1 As Object = cryRpt.ReportDefinition.ReportObjects("txtprice" & count3)

                    ' Unlike the other columns, pricethue goes through CDbl first, so an empty
                    ' value raises an error that ends the whole report in the outer Catch.
                    object1.Text = FormatNumber(CDbl(dsoutboundlocalagent3.Tables(0).Rows(i)("pricethue").ToString), 0)
                    Dim object6 As Object = cryRpt.ReportDefinition.ReportObjects("txtvat" & count3)
                    object6.Text = dsoutboundlocalagent3.Tables(0).Rows(i)("taxprice").ToString
                    Dim object3 As Object = cryRpt.ReportDefinition.ReportObjects("txtpricevnd" & count3)
                    object3.Text = FormatNumber(dsoutboundlocalagent3.Tables(0).Rows(i)("price").ToString, 0)
                    ' The VND total is the sum of the price column over all debit lines, and it
                    ' feeds both totalUSDVND and the amount in words.
                    amountvnd = amountvnd + CDbl(dsoutboundlocalagent3.Tables(0).Rows(i)("price").ToString)
                    count3 += 1
                Next
            End If
            Dim sayusd As Object = cryRpt.ReportDefinition.ReportObjects("txtsayusd")
            Dim sayVND As Object = cryRpt.ReportDefinition.ReportObjects("txtsayVND")
            Dim object7 As Object = cryRpt.ReportDefinition.ReportObjects("totalUSDVND")
            object7.Text = "Total   VND  " & FormatNumber(amountvnd, 0)
            ' Each amount in words is written only when its total is positive; otherwise the
            ' template text is kept.
            If amountusd > 0 Then
                sayusd.text = ENumberToWord(amountusd, "USD")
            End If
            If amountvnd > 0 Then
                sayVND.Text = VNumberToWord(amountvnd, "VND")
            End If

            'lay so total
            ngay = Getdate().Date.ToShortDateString
            If oTableBillOfLading.Rows.Count > 0 Then sochungtu = oTableBillOfLading.Rows(0)("NODEBIT").ToString
            customerid = gOutboundCusID
            Try
                amountdebit = amountvnd.ToString
            Catch ex As Exception
                amountdebit = CStr(0)
            End Try

            ' chiho is a string, which VB converts to a number for this addition; with chiho "0"
            ' and amountvnd 1500000, total becomes "1500000".
            total = (amountvnd + chiho).ToString

            Dim markscontact As String
            Dim shipperXX1 As String
            Dim substr1() As String
            substr1 = Split(markscontact, vbCr)
            For ii As Integer = 0 To substr1.Length - 1
                shipperXX1 += substr1(ii).Replace(vbLf, "")
                For kk As Integer = substr1(ii).Length To txtphi.Width \ 10
                    shipperXX1 += " "
                Next
            Next

            txtphi.Text = shipperXX1

            'ngay
            Dim d As Date
            ' The date parts come from the print-date picker on frmInBoundRemarks, not from
            ' Getdate.
            d = frmInBoundRemarks.dtpPrintdate.Value
            Dim txtDay As CrystalDecisions.CrystalReports.Engine.TextObject
            txtDay = cryRpt.ReportDefinition.ReportObjects("Day")
            txtDay.Text = d.Day
            Dim txtMonth As CrystalDecisions.CrystalReports.Engine.TextObject
            txtMonth = cryRpt.ReportDefinition.ReportObjects("Month")
            txtMonth.Text = d.Month
            Dim txtYear As CrystalDecisions.CrystalReports.Engine.TextObject
            txtYear = cryRpt.ReportDefinition.ReportObjects("Year")
            txtYear.Text = d.Year
            ' The report is handed to the viewer before the account text, margins and orientation
            ' are set; the Refresh calls at the end come after those changes.
            ShowReport(CrystalReportViewer1, cryRpt)
            'set tai khoan
            Dim taikhoanobject As Object
            Dim strlong As String
            ' The account text for the account chosen in cbotk is split on vbCr and padded with
            ' the same Width \ 10 rule used for txtcus.
            strlong = getOptionValue("debit", "debit", "debit", cbotk.Text, "C")
            taikhoanobject = cryRpt.ReportDefinition.ReportObjects("txttaikhoan")
            Dim substrtaikhoan() As String
            Dim shipper2 As String
            substrtaikhoan = Split(strlong, vbCr)
            For i As Integer = 0 To substrtaikhoan.Length - 1
                shipper2 += substrtaikhoan(i).Replace(vbLf, "  ")
                For k As Integer = substrtaikhoan(i).Length To taikhoanobject.Width \ 10
                    shipper2 += " "
                Next
            Next
            taikhoanobject.Text = shipper2

            ' Only flag = 1 applies the global margins; any other value leaves the margins from
            ' the report file.
            If flag = 1 Then
                Dim objPageMargins As Object
                objPageMargins = cryRpt.PrintOptions.PageMargins
                objPageMargins.topMargin = gTopM
                objPageMargins.bottomMargin = gBottomM
                objPageMargins.leftMargin = gLeftM
                objPageMargins.rightMargin = gRightM
            End If
            If frmMain.mnuReportOrientationPortrait.Checked = True Then
                cryRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            Else
                cryRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End If
            cryRpt.Refresh()
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()

        Catch ex As Exception
            Me.Close()
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub
    ''' <summary>
    ''' When frmInBoundRemarks.CountBill is above 1, the form is hidden but the report is still
    ''' built.
    ''' </summary>
    Private Sub frmRptArrival_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmInBoundRemarks.CountBill > 1 Then
            Me.Hide()
        End If
        PrintRpt()
    End Sub

    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Toggling the box rebuilds the whole report, including all the queries, so the description
    ''' moves between Description and Description1.
    ''' </summary>
    Private Sub chkAttachDescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachDescription.CheckedChanged
        PrintRpt()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub

    ''' <summary>
    ''' Re-reads all data and rebuilds the report from scratch.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PrintRpt()
    End Sub

    ''' <summary>
    ''' Saves the stored totals into soa: it updates the row that matches sochungtu and customerid,
    ''' or adds a new row with a fresh soaid when none matches.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim rd As New ADODB.Recordset
            Dim sql As String
            sql = " select * from soa WHERE sochungtu='" & sochungtu & "' and customerid='" & customerid & "'"
            Try
                rd.Open(sql, strconn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, 1)
                With rd
                    ' With no matching row, AddNew starts a new record, and the field assignments
                    ' below then fill that record instead of an existing one.
                    If .EOF Then
                        .AddNew()
                        .Fields("soaid").Value = NewId()
                    End If
                    ' The customer id is saved wrapped in braces, while the lookup above compares
                    ' it without braces.
                    .Fields("customerid").Value = "{" & customerid & "}"
                    .Fields("ngay").Value = ngay
                    .Fields("sochungtu").Value = sochungtu
                    .Fields("amountdebit").Value = amountdebit
                    .Fields("amountcredit").Value = amountcredit
                    .Fields("chiho").Value = chiho
                    .Fields("total").Value = total
                    .Fields("iol").Value = "O"
                    .Update()
                End With
                rd.Close()
                DisplayMessage(True, "Complete.!(SOA)")
            Catch ex As Exception
                MsgBox(msgErr(Me, ex.Message))
                CloseRecordset(rd)
            End Try
        Catch ex As Exception

        End Try

    End Sub
End Class

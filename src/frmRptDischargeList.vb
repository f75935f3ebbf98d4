Imports System.Data.SqlClient
Public Class frmRptDischargeList
    ''' <summary>
    ''' Table shared by both methods: QueryDischargeList fills it and the Load handler hands it to
    ''' the report as its data source.
    ''' </summary>
    Dim dt As New DataTable
    Public Sub QueryDischargeList()
        Try
            Dim strSQL As String
            'THONG TIN PHIEU NHAP BAI ,CONTAINER
            '-----------------------------------------------------------------------------------------
            strSQL = "SELECT CONTAINER_NO ,CONTAINER_TYPE ,SEAL,POL,DEST,BLIB_NO,SEAL,POL,DEST,BLIB_NO,VESSEL,VOYAGE,ETA ,ICDPORT,"
            ' Each CASE has no ELSE, so a column is 1 only for its own type and NULL otherwise; a
            ' '40HC' row gets QUANTITY40HC=1 and NULL in the other five, so summing a column
            ' counts containers of that type.
            strSQL = strSQL & "QUANTITY20GP=CASE  CONTAINER_TYPE WHEN '20GP' THEN 1 END,"
            strSQL = strSQL & "QUANTITY40GP=CASE  CONTAINER_TYPE WHEN '40GP' THEN 1 END,"
            strSQL = strSQL & "QUANTITY20RF=CASE  CONTAINER_TYPE WHEN '20RF' THEN 1 END,"
            strSQL = strSQL & "QUANTITY40RH=CASE  CONTAINER_TYPE WHEN '40RH' THEN 1 END,"
            strSQL = strSQL & "QUANTITY40HC=CASE  CONTAINER_TYPE WHEN '40HC' THEN 1 END,"
            strSQL = strSQL & "QUANTITY40RF=CASE  CONTAINER_TYPE WHEN '40RF' THEN 1 END "
            strSQL = strSQL & "FROM ((BILLOFLADINGIB INNER JOIN CARGOIB ON BILLOFLADINGIB.BLIB_ID=CARGOIB.BLIB_ID) "
            strSQL = strSQL & " INNER JOIN CONTAINER ON CONTAINER.CTN_ID = CARGOIB.CTN_ID) "
            strSQL = strSQL + " WHERE BILLOFLADINGIB.BLIB_ID=@BLIB_ID Order By BillOfLadingIB.STT,CargoIB.STT"
            '-----------------------------------------------------------------------------------------
            Using conn As New SqlConnection(strconnDG)
                conn.Open()
                Dim cmd As New SqlCommand(strSQL, conn)
                ' The bill id comes from gBillInboundID and is passed as text to the parameter.
                cmd.Parameters.AddWithValue("@BLIB_ID", CStr(gBillInboundID))
                Dim da As New SqlDataAdapter(cmd)
                ' Clearing first keeps a repeat call from adding the new rows after the old ones.
                If Not IsNothing(dt) Then dt.Clear()
                da.Fill(dt)
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub frmRptDischargeList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim rpt As New ReportDischargeList
            ' The query must run before SetDataSource, or the report would be bound to an empty or
            ' stale table.
            Call QueryDischargeList()
            rpt.SetDataSource(dt)
            Me.CrystalReportViewer1.ReportSource = rpt
            Me.CrystalReportViewer1.Refresh()
            Me.CrystalReportViewer1.Show()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class

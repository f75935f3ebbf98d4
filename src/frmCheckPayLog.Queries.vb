' Looks up house bill and booking data by house bill id, and loads the agency list, for the check
' pay log form. Each query is built as SQL text with single quotes in the id doubled, then run
' through ReadDataSet. Only rows with continued=1 are read. QueryHBL and QueryFileNo return
' strings, while QueryBookingInfor stores its result in dsdataBookingInfor for other form code to
' read. On error the user sees a message box, and the string functions return "No Bill".
Imports System.Drawing.SystemIcons
Imports System.Resources
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Partial Public Class frmCheckPayLog
    Inherits System.Windows.Forms.Form

    Public Function QueryHBL(ByVal bl_id As String) As String
        Try
            Dim dataHBL As New DataSet
            Dim s_hbl As String = ""
            Dim sHBL As String
            sHBL = "Select NVOCC_MASTER_BL_NO as blh_no  "
            ' Doubling quotes keeps an id like O'Neil from ending the SQL literal.
            sHBL = sHBL & " from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1  "
            dataHBL = ReadDataSet(sHBL)
            If dataHBL.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dataHBL.Tables(0).Rows.Count - 1
                    ' Each value gets a trailing comma, so rows "A" and "B" give "A,B,", and no
                    ' rows give "".
                    s_hbl = s_hbl & dataHBL.Tables(0).Rows(i).Item("blh_no").ToString & ","
                Next
            End If
            Return s_hbl
        Catch ex As Exception
            MsgBox(Err.Description)
            Return "No Bill"
        End Try
    End Function
    Public Function QueryFileNo(ByVal bl_id As String) As String
        Try
            Dim dataHBL As New DataSet
            Dim s_hbl As String = ""
            Dim sHBL As String
            sHBL = "Select fileNo  "
            ' The scalar subquery fails if it matches more than one bill row, so the catch returns
            ' "No Bill".
            sHBL = sHBL & " from containerOutboundNotify where containerOutboundNotifyid=(select containerOutboundNotifyID from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1)  "
            dataHBL = ReadDataSet(sHBL)
            If dataHBL.Tables(0).Rows.Count > 0 Then
                ' Only the first row's fileNo is used.
                s_hbl += dataHBL.Tables(0).Rows(0).Item("fileno")
            End If
            Return s_hbl
        Catch ex As Exception
            MsgBox(Err.Description)
            Return "No Bill"
        End Try
    End Function
    Public Sub QueryBookingInfor(ByVal bl_id As String)
        Try
            Dim sHBL As String
            sHBL = "Select * "
            sHBL &= " from ContainerOutboundNotify where ContainerOutboundNotifyid in(select ContainerOutboundNotifyid from billoflading_house  where blh_id='" & Replace(bl_id, "'", "''") & "' and continued=1)  "
            ' This replaces the shared dataset, so callers read dsdataBookingInfor after this
            ' call.
            dsdataBookingInfor = ReadDataSet(sHBL)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Public Sub QueryAgency()
        On Error GoTo L0
        ' Clearing first stops a reload from adding duplicate entries.
        cboagencyname.Items.Clear()
        Dim k As String = "Customer_id"
        Dim sort As String = "Company"
        Dim sSQL As String
        sSQL = "Select " & k & ", " & sort & " From customer " & _
                         " where continued=1 Order By " & sort
        loadDataToObject_(cboagencyname, sSQL, k, sort)

        Exit Sub
' Any failure above, including in loadDataToObject_, jumps here.
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
End Class

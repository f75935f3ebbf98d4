' Looks up details of a house bill from its id for this form: one function returns its master bill
' numbers and the other returns the file number of its linked outbound notice. Both build SQL with
' single quotes in the id doubled, read rows through ReadDataSet, and on any exception show a
' message box and return "No Bill".
Partial Public Class frmCantruCongnoNhapXuat
    Inherits System.Windows.Forms.Form

    Public Function QueryHBL(ByVal bl_id As String) As String

        Try
            ' Khai bao Data
            Dim dsdata As New DataSet
            Dim strdata As String
            Dim i As Integer

            strdata = ""


            Dim strSQL As String

            strSQL = "Select NVOCC_MASTER_BL_NO as blh_no  "
            ' Only house bills marked continued=1 are matched.
            strSQL = strSQL & " from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1  "
            dsdata = ReadDataSet(strSQL)
            If dsdata.Tables(0).Rows.Count > 0 Then
                For i = 0 To dsdata.Tables(0).Rows.Count - 1
                    ' Every value gets a trailing comma, so rows "A" and "B" give "A,B,", and no
                    ' rows leave an empty string.
                    strdata = strdata + dsdata.Tables(0).Rows(i).Item("blh_no").ToString & ","

                Next
            End If


            Return strdata
        Catch ex As Exception
            MsgBox(Err.Description)
            Return "No Bill"

        End Try

    End Function

    Public Function QueryFileNo(ByVal bl_id As String) As String

        Try
            ' Khai bao Data
            Dim dsdata As New DataSet
            Dim strdata As String

            strdata = ""


            Dim strSQL As String

            strSQL = "Select fileNo  "
            ' The inner select finds the notice id stored on the house bill, and the outer select
            ' reads that notice's file number.
            strSQL = strSQL & " from containerOutboundNotify where containerOutboundNotifyid=(select containerOutboundNotifyID from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1)  "
            dsdata = ReadDataSet(strSQL)
            If dsdata.Tables(0).Rows.Count > 0 Then

                ' Only the first returned row is used.
                strdata = strdata + dsdata.Tables(0).Rows(0).Item("fileno")


            End If


            Return strdata
        Catch ex As Exception
            MsgBox(Err.Description)
            Return "No Bill"

        End Try

    End Function

End Class

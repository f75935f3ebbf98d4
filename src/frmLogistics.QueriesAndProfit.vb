Partial Public Class frmLogistics
    ''' <summary>Lists the picture files (dalnorel_hinh) of the current logistics bill.</summary>
    Public Sub QueryHinhanh(Optional ByVal location As Integer = 0)
        Try
            dgdHinh.DataSource = ReadParams("Select path as [File_path] from dalnorel_hinh where blob_id = @p0", mLogisticsID)
            Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdHinh)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Lists the picture rows (hinhid, blob_id, path) of the current logistics bill for editing.</summary>
    Public Sub Querythemhinh(Optional ByVal location As Integer = 0)
        Try
            dgdThemhinh.DataSource = ReadParams("Select hinhid,blob_id,path From dalnorel_hinh Where blob_id = @p0", mLogisticsID)
            Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdThemhinh)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Loads the logistics bill list into dgdHBL (the bill query of QueryPort).</summary>
    Sub QueryShipper(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        QueryPort(argCriteria, index, location)
    End Sub

    ''' <summary>Revenue (sum of debit pricenotaxvnd), cost (sum of credit pricenotaxvnd) and their difference.</summary>
    Public Sub profit()
        Dim revenue As Double = 0
        Dim cost As Double = 0
        For i As Integer = 0 To dgddebitGrid.Rows.Count - 1
            Try
                revenue = revenue + dgddebitGrid.Item("pricenotaxvnd_debit", i).Value
            Catch ex As Exception ' a cell that is no number (DBNull) counts as zero
            End Try
        Next
        For i As Integer = 0 To dgdCreditGrid.Rows.Count - 1
            Try
                cost = cost + dgdCreditGrid.Item("pricenotaxvnd_credit", i).Value
            Catch ex As Exception
            End Try
        Next
        txttongthu.Text = FormatNumber(revenue, 0)
        txttongchi.Text = FormatNumber(cost, 0)
        txtprofit.Text = FormatNumber(revenue - cost, 0)
    End Sub
End Class

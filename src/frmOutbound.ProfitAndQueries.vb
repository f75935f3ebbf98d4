Partial Public Class frmOutbound
    ' SQL text of the visa_ServiceClient save.
    Private mSQLStr As String

    ''' <summary>Date as the text stored in ngaybooking/ngaythuchien/ngaycv/xinnctu/xinncden, e.g. "05-Jan-2024".</summary>
    Private Function ddMMMyyyy(ByVal d As Date) As String
        Return d.ToString("dd-MMM-yyyy", System.Globalization.CultureInfo.InvariantCulture)
    End Function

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

    ''' <summary>Fills cboUser with the users not discontinued (UserList).</summary>
    Sub QueryUserReport()
        Try
            loadDataToObject(cboUser, "select UsrID,Usr as UsrDP from UserList where discontinued=0", "usrID", "UsrDP")
        Catch EX As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>Lists the cash-loan rows (notify, cl2 = the current service) into dgdcashloan.</summary>
    Public Sub QueryCashloan(Optional ByVal location As Integer = 0)
        Try
            dgdcashloan.DataSource = ReadParams("Select cl1 as column1,cl2 as column2,cl3 as column3,cl4 as column4,cl5 as column5,cl6 as column6,cl7 as column7,cl8 as column8,cl9 as column9 From notify Where cl2 = @p0", mServiceClientID)
            Me.Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdcashloan)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Fills cbohovaten with the persons (PIC.surname) of the client chosen in cbotenCongty.</summary>
    Sub shownhanvien()
        Try
            Dim tb As DataTable = ReadParams("Select customer_id,surname From PIC Where customer_id = @p0 and continued=1 order by surname", FindValueID(cbotenCongty, cbotenCongty.Text))
            cbohovaten.Items.Clear()
            For Each r As DataRow In tb.Rows
                Dim item As New PDSAListItemString
                item.ID = r("customer_id").ToString
                item.Value = r("surname").ToString
                cbohovaten.Items.Add(item)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Deletes the visa_visa row of DataGridView1 at index, after the right check and a confirmation; history is kept.</summary>
    Public Sub Deleterowvisa(ByVal index As Integer)
        Try
            If Not UserRight("frmService", "Delete") Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."))
                Exit Sub
            End If
            Dim id As String = DataGridView1.Item("visaID", index).Value.ToString
            If ConfirmMessage(True, "Delete the Visa: " & DataGridView1.Item("tenkhachhang", index).Value.ToString) <> MsgBoxResult.Ok Then Exit Sub
            copyHistory("visa_visa", "visaid", id, "history")
            ExecParams("delete from visa_visa where visaid = @p0", id)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub
End Class

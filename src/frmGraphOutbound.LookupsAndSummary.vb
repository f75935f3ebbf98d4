' Looks up house-bill and booking data for one bill id, fills the agency combo box, and builds a
' per-company debit and credit summary. The lookups read through ReadDataSet and show a message
' box on failure; QueryBookingInfor stores its result in the form field dsdataBookingInfor instead
' of returning it. sum must run with the form strings sqloutdebit and sqloutcredit already holding
' their queries. It rewrites the current user's rows in dalnorel_sum, then calls ShowSum, which
' groups those rows by company into dgdGrid_Sum and six total boxes.
Imports ADODB

Partial Public Class frmGraphOutbound
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Joins NVOCC_MASTER_BL_NO from every continued house bill with this blh_id, with a comma
    ''' after each value. For example, rows "A" and "B" give "A,B,". No rows gives an empty string,
    ''' and an error gives "No Bill" after a message box.
    ''' </summary>
    Public Function QueryHBL(ByVal bl_id As String) As String
        Try
            Dim ds As New DataSet
            Dim SQLQuery As String
            Dim h_No As String
            h_No = ""
            SQLQuery = "Select NVOCC_MASTER_BL_NO as blh_no  "
            ' Doubling single quotes keeps an id such as O'X inside the SQL literal as O''X.
            SQLQuery = SQLQuery & " from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1  "
            ds = ReadDataSet(SQLQuery)
            If ds.Tables(0).Rows.Count > 0 Then

                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    h_No = h_No & ds.Tables(0).Rows(i).Item("blh_no").ToString() & ","
                Next
            End If
            Return h_No
        Catch ex As Exception
            MsgBox(Err.Description)
            Return "No Bill"
        End Try
    End Function
    ''' <summary>
    ''' The subquery finds the notify record linked to the continued house bill, and only fileNo
    ''' from the first returned row is used. With no row the result stays empty, and an error
    ''' returns "No Bill".
    ''' </summary>
    Public Function QueryFileNo(ByVal bl_id As String) As String
        Try
            Dim ds As New DataSet
            Dim SQLQuery As String
            Dim h_No As String
            h_No = ""
            SQLQuery = "Select fileNo  "
            SQLQuery = SQLQuery & " from containerOutboundNotify where containerOutboundNotifyid=(select containerOutboundNotifyID from billoflading_house where blh_id ='" & Replace(bl_id, "'", "''") & "' and continued=1)  "
            ds = ReadDataSet(SQLQuery)
            If ds.Tables(0).Rows.Count > 0 Then

                h_No = h_No + ds.Tables(0).Rows(0).Item("fileno")
            End If
            Return h_No
        Catch ex As Exception
            MsgBox(Err.Description)
            Return "No Bill"
        End Try
    End Function
    ''' <summary>
    ''' The IN subquery allows several notify rows. After an error the message is shown and
    ''' dsdataBookingInfor keeps its previous value.
    ''' </summary>
    Public Sub QueryBookingInfor(ByVal bl_id As String)
        Try

            Dim SQLQuery As String
            SQLQuery = "Select * "
            SQLQuery = SQLQuery & " from ContainerOutboundNotify where ContainerOutboundNotifyid in(select ContainerOutboundNotifyid from billoflading_house  where blh_id='" & Replace(bl_id, "'", "''") & "' and continued=1)  "
            dsdataBookingInfor = ReadDataSet(SQLQuery)

        Catch ex As Exception
            MsgBox(Err.Description)

        End Try
    End Sub
    Public Sub QueryAgency()
        ' Any error below jumps to L0, which shows the text built by msgErr.
        On Error GoTo L0
        Dim SQLQuery As String, strName As String, strID As String
        ' Clearing first keeps repeated calls from stacking duplicate entries.
        Me.cboagencyname.Items.Clear()
        strID = "Customer_id"
        strName = "Company"
        SQLQuery = "Select Customer_id,  company " & _
                    "From customer  " & _
                    "where continued=1 " & _
                    "Order By company"
        loadDataToObject_(cboagencyname, SQLQuery, strID, strName)
        Exit Sub
L0:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Each row from sqloutdebit fills only the debit columns, and each row from sqloutcredit fills
    ''' only the credit columns. Grouping by company in ShowSum then merges both sides into one
    ''' line.
    ''' </summary>
    Public Sub sum()
        Dim rssumDebit As New ADODB.Recordset
        Try

            Dim rssumcredit As New ADODB.Recordset
            Dim commdx As New ADODB.Command
            commdx.let_ActiveConnection(strconn)
            commdx.CommandText = "delete from dalnorel_Sum where userid='" & Replace(strUserId, "'", "''") & "' "

            ' The third argument 1 is the ADO value adCmdText, so CommandText runs as plain SQL.
            ' Only the current user's rows are deleted.
            commdx.Execute(, , 1)

            Dim dssumdebit As New DataSet
            Dim i As Integer

            ' An empty query string skips the debit pass entirely.
            If sqloutdebit <> "" Then
                dssumdebit = ReadDataSet(sqloutdebit)
                ' "top 1" only opens an updatable cursor on dalnorel_sum. Rows are appended with
                ' AddNew, and the row that was read is never changed.
                rssumDebit.Open("select top 1 * from dalnorel_sum", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)

                ' Each result row becomes a new dalnorel_sum row with a fresh id. Update saves it
                ' before the next AddNew.
                For i = 0 To dssumdebit.Tables(0).Rows.Count - 1


                    With rssumDebit
                        .AddNew()
                        .Fields("id").Value = uniqueidentifier.NewId
                        .Fields("customerid").Value = "{" & dssumdebit.Tables(0).Rows(i).Item("customerid").ToString & "}"
                        .Fields("company").Value = dssumdebit.Tables(0).Rows(i).Item("company").ToString()
                        .Fields("thanhtiendebit").Value = dssumdebit.Tables(0).Rows(i).Item("pricenotaxvnd").ToString()
                        .Fields("thuedebit").Value = dssumdebit.Tables(0).Rows(i).Item("taxprice").ToString()
                        .Fields("tienthuedebit").Value = dssumdebit.Tables(0).Rows(i).Item("pricethue").ToString()
                        .Fields("tongtiendebit").Value = dssumdebit.Tables(0).Rows(i).Item("price").ToString()

                        .Update()
                    End With
                Next i
                ' The recordset is closed here because the credit pass opens the same object
                ' again. ADO refuses to open a recordset that is already open.
                rssumDebit.Close()
            End If
            ' The credit pass reuses dssumdebit and rssumDebit for the credit query.
            If sqloutcredit <> "" Then

                dssumdebit = ReadDataSet(sqloutcredit)
                rssumDebit.Open("select top 1 * from dalnorel_sum", strconn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, 1)

                For i = 0 To dssumdebit.Tables(0).Rows.Count - 1


                    With rssumDebit
                        .AddNew()
                        .Fields("id").Value = uniqueidentifier.NewId
                        .Fields("customerid").Value = "{" & dssumdebit.Tables(0).Rows(i).Item("customerid").ToString & "}"
                        .Fields("company").Value = dssumdebit.Tables(0).Rows(i).Item("company").ToString()
                        .Fields("thanhtiencredit").Value = dssumdebit.Tables(0).Rows(i).Item("pricenotaxvnd").ToString()
                        .Fields("thuecredit").Value = dssumdebit.Tables(0).Rows(i).Item("taxprice").ToString()
                        .Fields("tienthuecredit").Value = dssumdebit.Tables(0).Rows(i).Item("pricethue").ToString()
                        .Fields("tongtiencredit").Value = dssumdebit.Tables(0).Rows(i).Item("price").ToString()
                        .Update()
                    End With
                Next i
                rssumDebit.Close()
            End If
            ShowSum()
            ' Numbering runs after ShowSum has added the grid rows.
            InsertAutoNumberToGrid(dgdGrid_Sum)
        Catch ex As Exception
            MsgBox(Err.Description)
            ' On error the shared recordset is closed so it is not left open.
            CloseRecordset(rssumDebit)
        End Try
    End Sub
    ''' <summary>
    ''' Any exception is dropped without a message, and the totals keep whatever was set before the
    ''' failure.
    ''' </summary>
    Public Sub ShowSum()
        Try


            ' All six totals are Double and start at 0.
            Dim tt1, tt2, tt3, tt4, tt5, tt6 As Double
            Dim m As Integer
            Dim dssum As New DataSet
            m = 0

            Dim strSQL As String
            ' Wrapping each sum in isnull gives 0 for a side with no values. For example, a
            ' company with only debit rows of 100 and 50 gives thanhtiendebit 150 and
            ' thanhtiencredit 0.
            strSQL = "select company,isnull(sum (thanhtiendebit),0) as thanhtiendebit,isnull(sum(tienthuedebit),0) as tienthuedebit,isnull(sum(tongtiendebit),0) as tongtiendebit," _
                     & "isnull(sum (thanhtiencredit),0) as thanhtiencredit,isnull(sum(tienthuecredit),0) as tienthuecredit,isnull(sum(tongtiencredit),0) as tongtiencredit" _
                     & " from dalnorel_sum where userid='" & Replace(strUserId, "'", "''") & "' group by company"

            dssum = ReadDataSet(strSQL)

            If dssum.Tables(0).Rows.Count > 0 Then

                Dim i2 As Integer
                For i2 = 0 To dssum.Tables(0).Rows.Count - 1
                    ' m follows the row just added, so each company writes into its own grid row.
                    dgdGrid_Sum.Rows.Add(1)
                    dgdGrid_Sum.Item("company", m).Value = dssum.Tables(0).Rows(i2).Item("company").ToString()
                    ' FormatNumber with 0 digits rounds for display only. The totals below use the
                    ' unrounded values.
                    dgdGrid_Sum.Item("thanhtiendebit", m).Value = FormatNumber(dssum.Tables(0).Rows(i2).Item("thanhtiendebit").ToString, 0)
                    dgdGrid_Sum.Item("tienthuedebit", m).Value = FormatNumber(dssum.Tables(0).Rows(i2).Item("tienthuedebit").ToString, 0)
                    dgdGrid_Sum.Item("tongtiendebit", m).Value = FormatNumber(dssum.Tables(0).Rows(i2).Item("tongtiendebit").ToString, 0)
                    dgdGrid_Sum.Item("thanhtiencredit", m).Value = FormatNumber(dssum.Tables(0).Rows(i2).Item("thanhtiencredit").ToString, 0)
                    dgdGrid_Sum.Item("tienthuecredit", m).Value = FormatNumber(dssum.Tables(0).Rows(i2).Item("tienthuecredit").ToString, 0)
                    dgdGrid_Sum.Item("tongtiencredit", m).Value = FormatNumber(dssum.Tables(0).Rows(i2).Item("tongtiencredit").ToString, 0)
                    ' The string values convert back to Double as they are added. Debits of 150
                    ' for one company and 40 for another give tt1 = 190.
                    tt1 = tt1 + dssum.Tables(0).Rows(i2).Item("thanhtiendebit").ToString()
                    tt2 = tt2 + dssum.Tables(0).Rows(i2).Item("tienthuedebit").ToString()
                    tt3 = tt3 + dssum.Tables(0).Rows(i2).Item("tongtiendebit").ToString()
                    tt4 = tt4 + dssum.Tables(0).Rows(i2).Item("thanhtiencredit").ToString()
                    tt5 = tt5 + dssum.Tables(0).Rows(i2).Item("tienthuecredit").ToString()
                    tt6 = tt6 + dssum.Tables(0).Rows(i2).Item("tongtiencredit").ToString()
                    m = m + 1
                Next
            End If
            ' The six boxes are set even when no rows came back, so they show 0.
            txttong1.Text = FormatNumber(tt1, 0)
            txttong2.Text = FormatNumber(tt2, 0)
            txttong3.Text = FormatNumber(tt3, 0)
            txttong4.Text = FormatNumber(tt4, 0)
            txttong5.Text = FormatNumber(tt5, 0)
            txttong6.Text = FormatNumber(tt6, 0)

        Catch ex As Exception


        End Try


    End Sub
End Class

''' <summary>
''' Shows the outbound freight lines for one chosen charge whose sailing date falls in a date range,
''' one grid row per line. Load styles the grid and fills the charge combo with charges marked
''' continued. The OK button then uses the combo's selected id to query outbound joined to its
''' freight rows. It puts each line's amounts in the debit or credit columns according to its
''' debitcredit value. The grid filled by OK is what the Excel export and the view menu read, and
''' the view menu opens the outbound form filtered by the selected row's MBL.
''' </summary>
Public Class frmChargeDetailsOut
    Public Sub QueryCOmbo()
        ' Any failure while loading jumps to the handler, which shows the error text in a message
        ' box and leaves the combo as far as it got.
        On Error GoTo ErrorHandler
        ' Clearing first stops repeated calls from stacking duplicate entries.
        cboCharge.Items.Clear()

        Dim valueMember As String = "charge_id"
        Dim displayMember As String = "charge_code"

        ' Only charges with continued=1 are offered, sorted by code, with charge_id kept as the
        ' value behind each displayed code.
        Dim sSQL As String = "Select charge_id,  charge_code From charge  where continued=1 Order By charge_code"
        loadDataToObject_(cboCharge, sSQL, valueMember, displayMember)

        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Returns the total tax of the continued VND freight lines for one BLIB_ID, or 0 when nothing
    ''' matches.
    ''' </summary>
    Public Function sumSaleVNDT(ByVal BLIB_ID As String) As Double
        Dim ds As New DataSet
        ' Doubling single quotes keeps an ID containing an apostrophe inside the string literal.
        Dim smsg As String = "select sum (tax) as tax from freight_charge_ib where  currency='VND' and blib_id='" & Replace(BLIB_ID, "'", "''") & "' and continued=1 "
        ds = ReadDataSet(smsg)
        If ds.Tables(0).Rows.Count > 0 Then
            ' SUM returns one row even with no matching lines, and its NULL becomes an empty
            ' string here, so that case falls to 0.
            If ds.Tables(0).Rows(0)("tax").ToString <> "" Then
                Return CDbl(ds.Tables(0).Rows(0)("tax").ToString)
            Else
                Return 0
            End If
        Else
            Return 0
        End If

    End Function
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Dim dsSale As New DataSet
        Dim dsB As New DataSet
        Dim dsSI As New DataSet
        Dim dsBC As New DataSet
        Dim dsCombined As New DataSet
        Dim dsFront As New DataSet
        ' Clearing first makes each run replace the previous results.
        dgData.Rows.Clear()
        If cboCharge.Text = "" Then
            DisplayMessage(True, "Xin chọn 1 Phí trong danh sách.! ", "", vbExclamation)
            Exit Sub
        End If
        Dim strSQL As String
        Dim i, j, rowOld, k As Integer
        Dim totalSaleVND, totalSaleVNDT, _
            totalBuyVND, totalBuyVNDT, rate, totalPrice As Double
        Dim total1, total2, total3, total4, total5, totaL_ As New Double
        Dim sZero, BL_NO, cur As String
        Dim row, index, no, x, y As Integer

        Dim thanhtientDebit, tienthuetDebit, tongtienDebit, thanhtientCredit, tienthuetCredit, tongtienCredit As Double

        ' The dates are written as invariant yyyyMMdd so the database reads them the same under
        ' any regional setting, and both end days are included; itemid is looked up from the
        ' combo's displayed text.
        strSQL = "select * from outbound left join outboundfreight on outbound.blob_id=outboundfreight.outboundid where itemid='" & Replace(FindValueID(cboCharge, cboCharge.Text), "'", "''") & "' and convert(datetime,sailingdate) >= '" & dtpFromETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and convert(datetime,sailingdate) <= '" & dtpToETD.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and outbound.continued=1 "
        Dim ght As Integer = 0
        dsSale = ReadDataSet(strSQL)
        row = -65281
        Dim dshbl As New DataSet
        If dsSale.Tables(0).Rows.Count > 0 Then
            For i = 0 To dsSale.Tables(0).Rows.Count - 1
                dgData.Rows.Add(1)
                ' j starts at 0 and rises with i, so grid row j always holds data row i.
                dgData.Item("stt", j).Value = i + 1
                dgData.Item("charge", j).Value = cboCharge.Text
                dgData.Item("ref", j).Value = dsSale.Tables(0).Rows(i)("ref").ToString
                dgData.Item("mbl", j).Value = dsSale.Tables(0).Rows(i)("mblmawb").ToString
                ' Only the exact text "Debit" fills the debit columns; any other value, blank
                ' included, fills the credit columns.
                If dsSale.Tables(0).Rows(i)("debitcredit").ToString = "Debit" Then
                    ' Each cell has its own Try, so a value FormatNumber cannot convert, such as
                    ' an empty string from NULL, leaves only that cell blank.
                    Try
                        dgData.Item("thanhtiendebit", j).Value = FormatNumber(dsSale.Tables(0).Rows(i)("pricenotaxvnd").ToString, 2)
                    Catch ex As Exception
                    End Try
                    Try
                        dgData.Item("tienthuedebit", j).Value = FormatNumber(dsSale.Tables(0).Rows(i)("pricethue").ToString, 2)
                    Catch ex As Exception
                    End Try
                    Try
                        dgData.Item("tongtiendebit", j).Value = FormatNumber(dsSale.Tables(0).Rows(i)("price").ToString, 2)
                    Catch ex As Exception
                    End Try
                Else
                    Try
                        dgData.Item("thanhtiencredit", j).Value = FormatNumber(dsSale.Tables(0).Rows(i)("pricenotaxvnd").ToString, 2)
                    Catch ex As Exception
                    End Try
                    Try
                        dgData.Item("tienthuecredit", j).Value = FormatNumber(dsSale.Tables(0).Rows(i)("pricethue").ToString, 2)
                    Catch ex As Exception
                    End Try
                    Try
                        dgData.Item("tongtiencredit", j).Value = FormatNumber(dsSale.Tables(0).Rows(i)("price").ToString, 2)
                    Catch ex As Exception
                    End Try
                End If
                j = j + 1

            Next
            ' One more empty row is added after the data rows.
            dgData.Rows.Add(1)
            index = dgData.RowCount - 2
            Call InsertAutoNumberToGrid(dgData)
        Else : Exit Sub
        End If

    End Sub

    Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        Try
            ' Export runs only when the grid has data.
            If Not GridIsEmpty(dgData) Then
                ExportXls.ExportExecel(dgData, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmProfitInbound_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid is styled before the combo query runs.
        SetDefaultGrid(dgData, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Me.BackColor = gMaunen
        QueryCOmbo()
    End Sub


    Private Sub VewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VewToolStripMenuItem.Click
        Try
            ' A selected row is required, but the MBL is read from the current row.
            If dgData.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", vbExclamation)
            Else
                Dim frm As frmOutbound
                Dim i As Integer = dgData.CurrentRow.Index
                frm = New frmOutbound
                ' The outbound form gets the field name and the MBL to search on, with mFlag set
                ' to 1, and opens modeless with this form as owner.
                frm.mText1 = "mblmawb"
                frm.mText2 = dgData.Item("mbl", i).Value.ToString
                frm.mFlag = 1
                frm.Show(Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub VewToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VewToolStripMenuItem.Click

    End Sub
End Class

''' <summary>
''' Lists inbound shipments whose ETA falls in a date range and that carry one chosen charge,
''' showing each shipment's net, tax and total amounts under debit or credit columns. On load the
''' grid is styled and the charge combo is filled with active charges. The OK button resolves the
''' charge id from the combo, queries inbound left-joined to inboundfreight and writes one grid row
''' per result. The Excel button exports the filled grid, and the context menu opens frmInbound for
''' the current row's HBL.
''' </summary>
Public Class frmChargeDetailsIn

   Public Sub QueryCOmbo()
      On Error GoTo Err_
      Dim Sql As String

      ' Clearing first keeps a repeated call from duplicating entries.
      cboCharge.Items.Clear()
      ' Only charges with continued=1 are offered, sorted by code; charge_id is stored as the
      ' value and charge_code is shown.
      Sql = "Select charge_id,  charge_code From charge " & _
       " where continued=1" & _
       " Order By charge_code"
      loadDataToObject_(cboCharge, Sql, "charge_id", "charge_code")

      Exit Sub
Err_:
      MsgBox(msgErr(Me, Err.Description))

   End Sub
   ''' <summary>
   ''' Sums tax over active VND freight_charge_ib rows for one BL id, with single quotes in the id
   ''' doubled before it is placed in the SQL text.
   ''' </summary>
   Public Function sumSaleVNDT(ByVal BLIB_ID As String) As Double
      Dim dts As New DataSet
      Dim SQL As String = "select sum (tax) as tax from freight_charge_ib where " & _
                          " currency='VND'" & _
                          " and blib_id='" & Replace(BLIB_ID, "'", "''") & "' and continued=1 "

      dts = ReadDataSet(SQL)
      If dts.Tables(0).Rows.Count > 0 Then
         ' When no rows match, SUM still returns one row whose value is NULL, which ToString turns
         ' into "", so the result is 0 rather than a conversion error.
         If dts.Tables(0).Rows(0)("tax").ToString <> "" Then
            Return CDbl(dts.Tables(0).Rows(0)("tax").ToString)
         Else : Return 0
         End If
      Else : Return 0
      End If

   End Function



   Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
      Dim r As Integer
      Dim dts As New DataSet
      Dim rs As New DataSet
      Dim rsIbTotal As New DataSet

      Dim rsCheckIB As New DataSet
      Dim rsCheckOB As New DataSet
      Dim rs1 As New DataSet

      dgData.Rows.Clear()

      Dim TotalTaxVNDTIB, TotalMoneyVNDTIB, TotalSaleUSDIB, TotalUSDIB, TotalMoneyUSDIB As Double
      Dim TotalTaxVNDTOB, TotalMoneyVNDTOB, TotalSaleUSDOB, TotalUSDOB, TotalMoneyUSDOB As Double
      Dim i As Integer
      Dim soCountIB, soCountOB As Integer, soCountBOTH As Integer = 0
      Dim REF_IB, REf_OB, SQLCOUNT As String
      Dim Gia_Thanh_Toan_VNDIB, GTGT_VNDIB, Sub_Total_VNDIB, SaleUSDIB, BuyUSDIB, MoneyUSDIB As Double
      Dim Gia_Thanh_Toan_VNDOB, GTGT_VNDOB, Sub_Total_VNDOB, SaleUSDOB, BuyUSDOB, MoneyUSDOB As Double
      Dim spLIC As Integer
      Dim j As Integer

      Dim TotalTaxVNDT, TotalMoneyVNDT, TotalSaleUSD, TotalUSD, TotalMoneyUSD As Double


      ' An empty combo text stops the search with a warning before any query runs.
      If cboCharge.Text = "" Then
         DisplayMessage(True, "Xin chọn 1 Phí trong danh sách.! ", "", MessageBoxIcon.Warning)
         Exit Sub
      End If

      ' Both dates lose their time part and are formatted yyyyMMdd with the invariant culture, so
      ' SQL Server reads them the same on any locale. Both bounds are inclusive; an ETA equal to
      ' the to-date at midnight still matches.
      Dim SQL As String = "select * from inbound left join inboundfreight on inbound.blib_id=inboundfreight.inboundid where itemid='" & Replace(FindValueID(cboCharge, cboCharge.Text), "'", "''") & "' and convert(datetime,eta) >= '" & dtpFromETD.Value.Date().ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and convert(datetime,eta) <= '" & dtpToETD.Value.Date().ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' and inbound.continued=1 "
      i = 0

      rs = ReadDataSet(SQL)

      Dim mColor As Integer = &HFFFF00FF
      Dim rs_XX As New DataSet
      Dim strUSD As String

      If rs.Tables(0).Rows.Count > 0 Then

         For j = 0 To rs.Tables(0).Rows.Count - 1
            dgData.Rows.Add(1)

            ' The grid was cleared above and r starts at 0, so r stays equal to j and addresses
            ' the row just added; stt shows the 1-based position.
            dgData("stt", r).Value = j + 1
            dgData("charge", r).Value = cboCharge.Text

            dgData("ref", r).Value = rs.Tables(0).Rows(j)("ref").ToString
            ' The mbl column is filled from the hbl field; the context menu later reads it back as
            ' an HBL.
            dgData("mbl", r).Value = rs.Tables(0).Rows(j)("hbl").ToString

            ' Only the exact text "Debit" selects the debit columns; any other value, including an
            ' empty one, goes to credit.
            If rs.Tables(0).Rows(j)("debitcredit").ToString = "Debit" Then
               Try
                  ' FormatNumber rounds to 2 decimals; empty or non-numeric text throws, and the
                  ' empty Catch leaves that cell blank.
                  dgData("thanhtiendebit", r).Value = FormatNumber(rs.Tables(0).Rows(j)("pricenotaxvnd").ToString, 2)
               Catch ex As Exception

               End Try
               Try
                  dgData("tienthuedebit", r).Value = FormatNumber(rs.Tables(0).Rows(j)("pricethue").ToString, 2)
               Catch ex As Exception

               End Try
               Try
                  dgData("tongtiendebit", r).Value = FormatNumber(rs.Tables(0).Rows(j)("price").ToString, 2)
               Catch ex As Exception

               End Try

            Else
               Try
                  dgData("thanhtiencredit", r).Value = FormatNumber(rs.Tables(0).Rows(j)("pricenotaxvnd").ToString, 2)
               Catch ex As Exception

               End Try
               Try
                  dgData("tienthuecredit", r).Value = FormatNumber(rs.Tables(0).Rows(j)("pricethue").ToString, 2)
               Catch ex As Exception

               End Try
               Try
                  dgData("tongtiencredit", r).Value = FormatNumber(rs.Tables(0).Rows(j)("price").ToString, 2)
               Catch ex As Exception

               End Try
            End If


            r = r + 1


         Next

         ' One extra row is appended after the data rows before InsertAutoNumberToGrid runs over
         ' the grid.
         dgData.Rows.Add(1)
         Dim KKK As Integer = dgData.RowCount - 2
         InsertAutoNumberToGrid(dgData)


      Else : Exit Sub
      End If
   End Sub

   Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click

        Try
            ' Export runs only when GridIsEmpty reports data; any failure is shown through msgErr.
            If Not GridIsEmpty(Me.dgData) Then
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
      ' Grid styling is applied before the combo is filled, so the form is ready before cmdOk can
      ' be used.
      SetDefaultGrid(dgData, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
      Me.BackColor = Variable.gMaunen
      QueryCOmbo()

   End Sub


   Private Sub VewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VewToolStripMenuItem.Click
      Try
         Dim rows As Integer
         rows = Me.dgData.Rows.GetRowCount(DataGridViewElementStates.Selected)
         ' At least one selected row is required, but the row opened is CurrentRow, which need not
         ' be the selected one.
         If rows = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MessageBoxIcon.Warning)
            Exit Sub
         End If
         Dim i As Integer = dgData.CurrentRow.Index
         Dim frm As New frmInbound
         ' frmInbound receives the field name "hbl", the HBL text from this row and mFlag 1, and
         ' is shown as owned by this form.
         frm.mText1 = "hbl"
         frm.mText2 = dgData("mbl", i).Value.ToString
         frm.mFlag = 1
         frm.Show(Me)
      Catch ex As Exception
         MsgBox(msgErr(Me, ex.Message, ""))
      End Try

   End Sub


   Private Sub VewToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VewToolStripMenuItem.Click

   End Sub
End Class

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class frmLogistics

#Region "Prints of the selected bill"
    ''' <summary>Sets gLogisticsID and gBillNoInBound from the current bill row; False (with the message) when no row is selected.</summary>
    Private Function SelectLogisticsRow() As Boolean
        If dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 OrElse dgdHBL.CurrentRow Is Nothing Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
            Return False
        End If
        gLogisticsID = dgdHBL.Item("BLOB_ID", dgdHBL.CurrentRow.Index).Value.ToString
        gBillNoInBound = dgdHBL.Item("HBLHAWB", dgdHBL.CurrentRow.Index).Value.ToString
        Return True
    End Function

    ''' <summary>Fills combo with the customers of the selected bill's freight lines of one side (Debit, Credit, or both when side is "").</summary>
    Private Sub FillFreightCustomers(ByVal combo As ComboBox, ByVal side As String)
        combo.Items.Clear()
        For Each r As DataRow In ReadParams("Select distinct CustomerID,company from logisticsfreight left join customer on logisticsfreight.CustomerID=customer.customer_id where logisticsid = @p0 and (@p1 = '' or debitcredit = @p1)", gLogisticsID, side).Rows
            Dim item As New PDSAListItemString
            item.ID = r("CustomerID").ToString
            item.Value = r("company").ToString
            combo.Items.Add(item)
        Next
    End Sub

    Private Sub ShowFor(ByVal frm As Form)
        Try
            If SelectLogisticsRow() Then VB6.ShowForm(frm, VB6.FormShowConstants.Modal, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub JobProfitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobProfitToolStripMenuItem.Click
        ShowFor(frmPrintLogisticsJobprofit)
    End Sub

    Private Sub CoverSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoverSheetToolStripMenuItem.Click
        ShowFor(frmReportBaocaoChiPhiLamHang)
    End Sub

    Private Sub LocalChargesReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocalChargesReportToolStripMenuItem.Click
        ShowFor(frmReportLogChiPhiLamHang)
    End Sub

    ''' <summary>The diary (nhatkylohang) of the chosen shipment: frmPrintNhatky reads its id from gPrintCongvanID.</summary>
    Private Sub NhatkyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NhatkyToolStripMenuItem.Click
        If dgdHBL.CurrentRow IsNot Nothing Then gPrintCongvanID = dgdHBL.Item("BLOB_ID", dgdHBL.CurrentRow.Index).Value.ToString
        ShowFor(frmPrintNhatky)
    End Sub

    ''' <summary>The bill prints (as frmOutbound's): the bill id goes in gOutboundID too; Bill AIR Original reads it from Logistics.</summary>
    Private Sub ArriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArriToolStripMenuItem.Click, DOToolStripMenuItem.Click, DebitToolStripMenuItem.Click, BillContructionToolStripMenuItem.Click
        If dgdHBL.CurrentRow IsNot Nothing Then gOutboundID = dgdHBL.Item("BLOB_ID", dgdHBL.CurrentRow.Index).Value.ToString
        If sender Is ArriToolStripMenuItem Then
            ShowFor(frmPrintBillSEAOriginal)
        ElseIf sender Is DOToolStripMenuItem Then
            frmPrintBillAIROriginal.BillTable = "Logistics"
            ShowFor(frmPrintBillAIROriginal)
        ElseIf sender Is DebitToolStripMenuItem Then
            ShowFor(frmBillCargomanifest)
        Else
            ShowFor(frmBillInstruction)
        End If
    End Sub

    ''' <summary>Menu "Debit": the Debit Note panel with the bill's debit customers.</summary>
    Private Sub CreditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditToolStripMenuItem.Click
        Try
            If Not SelectLogisticsRow() Then Exit Sub
            FillFreightCustomers(cboCusDebitIn, "Debit")
            GroupBox4.Visible = True
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Menu "Credit": the Credit Note panel with the bill's credit customers.</summary>
    Private Sub CreditToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditToolStripMenuItem1.Click
        Try
            If Not SelectLogisticsRow() Then Exit Sub
            FillFreightCustomers(cboCusCreditIn, "Credit")
            GroupBox5.Visible = True
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Menu "Cấn trừ De/Cre": the offset panel with every customer of the bill.</summary>
    Private Sub CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CToolStripMenuItem.Click
        Try
            If Not SelectLogisticsRow() Then Exit Sub
            FillFreightCustomers(cboCantruDeCre, "")
            GroupBox12.Visible = True
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        gLogisticsCusID = FindValueID(cboCusDebitIn, cboCusDebitIn.Text)
        ShowFor(frmReportDebitLogNguyenTe)
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        gLogisticsCusID = FindValueID(cboCusCreditIn, cboCusCreditIn.Text)
        ShowFor(frmReportLogChiPhiLamHang)
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        gLogisticsCusID = FindValueID(cboCantruDeCre, cboCantruDeCre.Text)
        ShowFor(frmReportCanTruLog)
    End Sub

    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        GroupBox4.Visible = False
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        GroupBox12.Visible = False
    End Sub

    Private Sub GroupBox12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox12.MouseDown
        X = e.X
        Y = e.Y
        Mdown = True
    End Sub

    Private Sub GroupBox12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox12.MouseMove
        If Mdown = True Then
            GroupBox12.Left = e.X - X + GroupBox12.Left
            GroupBox12.Top = e.Y - Y + GroupBox12.Top
        End If
    End Sub

    Private Sub GroupBox12_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox12.MouseUp
        If Mdown = True Then
            Mdown = False
            GroupBox12.Left = e.X - X + GroupBox12.Left
            GroupBox12.Top = e.Y - Y + GroupBox12.Top
        End If
    End Sub

    Private Sub ExportXlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportXlsToolStripMenuItem.Click
        Try
            If dgdHBL.RowCount > 0 Then ExportXls.ExportExecel(dgdHBL, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        QueryCombo()
    End Sub

    ''' <summary>Totals packages, kg and CBM of the containers of the selected bills into txtTongKien/Kg/Khoi.</summary>
    Private Sub cmdCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCal.Click
        Try
            Dim kien, kg, khoi As Double
            For Each row As DataGridViewRow In dgdHBL.SelectedRows
                Dim tb As DataTable = ReadParams("select sum(sokien) as kien, sum(sokg) as kg, sum(sokhoi) as khoi from containerlogistics where outboundid = @p0", row.Cells("BLOB_ID").Value.ToString)
                kien += Val(tb.Rows(0)("kien").ToString)
                kg += Val(tb.Rows(0)("kg").ToString)
                khoi += Val(tb.Rows(0)("khoi").ToString)
            Next
            txtTongKien.Text = FormatNumber(kien, -1)
            txtTongKg.Text = FormatNumber(kg, -1)
            txtTongKhoi.Text = FormatNumber(khoi, -1)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
#End Region

#Region "Lines, pictures, follow-up"
    ''' <summary>Copies the bill's credit lines as new debit lines.</summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Try
            If mStatus <> "Edit" OrElse Not UserRightForm.UserRight("mnuLogistics", "Edit") Then Exit Sub
            Dim tb As DataTable = ReadParams("select * from logisticsfreight where logisticsid = @p0 and debitcredit = 'Credit'", mLogisticsID)
            For Each r As DataRow In tb.Rows
                Dim cols As String = "", vals As String = "", args As New List(Of Object)
                For Each c As DataColumn In tb.Columns
                    Dim v As Object = r(c)
                    If String.Compare(c.ColumnName, "logisticsfreightid", True) = 0 Then v = Guid.NewGuid
                    If String.Compare(c.ColumnName, "debitcredit", True) = 0 Then v = "Debit"
                    args.Add(v)
                    cols = cols & IIf(cols = "", "", ", ") & "[" & c.ColumnName & "]"
                    vals = vals & IIf(vals = "", "", ", ") & "@p" & (args.Count - 1)
                Next
                ExecParams("insert into logisticsfreight (" & cols & ") values (" & vals & ")", args.ToArray)
            Next
            Querydebit()
            profit()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub txtquantitydebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtquantitydebit.TextChanged
        txtunitpricedebit_TextChanged(sender, e)
    End Sub

    Private Sub txtquantitycredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtquantitycredit.TextChanged
        txtunitpricecredit_TextChanged(sender, e)
    End Sub

    ''' <summary>Folder prefix of the stored picture paths ([option] PicturePath, first part), "" when none.</summary>
    Private Function PicturePath() As String
        Dim tb As DataTable = ReadParams("select optionvalue from [option] where frmName = 'frm' and OptionCode = 'PicturePath' and Continued = 1")
        If tb.Rows.Count = 0 Then Return ""
        Return tb.Rows(0)(0).ToString.Split(";"c)(0)
    End Function

    ''' <summary>Copies a picture file the user picks into the picture folder and names it in cboduongdan.</summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Try
            Using dlg As New OpenFileDialog
                dlg.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif;*.tif;*.pdf|All files|*.*"
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                Dim folder As String = PicturePath()
                If folder = "" Then
                    cboduongdan.Text = dlg.FileName
                Else
                    cboduongdan.Text = IO.Path.GetFileName(dlg.FileName)
                    IO.File.Copy(dlg.FileName, folder & cboduongdan.Text, True)
                End If
            End Using
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Saves the picture row (dalnorel_hinh) of the current bill.</summary>
    Private Sub cmdOKHinh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKHinh.Click
        Try
            If mStatusHinh <> "Add" Then Exit Sub
            Dim p As String = cboduongdan.Text
            If Not IO.Path.IsPathRooted(p) Then p = PicturePath() & p
            ExecParams("insert into dalnorel_hinh (hinhid,blob_id,path) values (@p0,@p1,@p2)", Guid.NewGuid, getID(mLogisticsID), p)
            Querythemhinh()
            QueryHinhanh()
            dgdThemhinh.Enabled = True
            cmdOKHinh.Enabled = False
            ButtonX2.Enabled = False
            mStatusHinh = "Normal"
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub XóaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XóaToolStripMenuItem1.Click
        Try
            If dgdThemhinh.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
                General.DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", , MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            For Each row As DataGridViewRow In dgdThemhinh.SelectedRows
                If ConfirmMessage(True, "Bạn muốn xóa hình : " & row.Cells("path").Value.ToString) = MsgBoxResult.Ok Then
                    ExecParams("delete from dalnorel_hinh where hinhID = @p0", getID(row.Cells("hinhid").Value.ToString))
                End If
            Next
            Querythemhinh()
            QueryHinhanh()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub PICHinh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PICHinh.Click
        Try
            gHinh = dgdHinh.Item("File_path", dgdHinh.CurrentRow.Index).Value.ToString()
            frmHinh.Show()
        Catch ex As Exception ' no current picture row: nothing to show
        End Try
    End Sub

    ''' <summary>A typed date as dd-MMM-yyyy (the 11-character form cmdOK asks for); other text stays as typed.</summary>
    Private Function AsDdMMMyyyy(ByVal text As String) As String
        Dim d As Date
        If Date.TryParseExact(Trim(text), New String() {"d/M/yyyy", "d/M/yy", "d-M-yyyy", "d-M-yy", "d.M.yyyy", "ddMMyyyy", "ddMMyy", "d-MMM-yyyy", "d MMM yyyy", "d-MMM-yy", "yyyy-MM-dd"}, _
                System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, d) OrElse Date.TryParse(Trim(text), d) Then
            Return d.ToString("dd-MMM-yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return text
    End Function

    Private Sub txteta_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txteta.Leave, txtetd.Leave, txtTimer.Leave
        sender.Text = AsDdMMMyyyy(sender.Text)
    End Sub

    ''' <summary>Marks the follow-up date box while its text is no date.</summary>
    Private Sub txtTimer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTimer.TextChanged
        txtTimer.BackColor = IIf(txtTimer.Text.Trim = "" OrElse IsDate(AsDdMMMyyyy(txtTimer.Text)), SystemColors.Window, Color.MistyRose)
    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub
#End Region
End Class

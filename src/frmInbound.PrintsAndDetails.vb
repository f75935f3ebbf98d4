Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class frmInbound
    ' containerno of the container row being edited (containerrepair has no id column).
    Private mContainerNoOld As String = ""

#Region "Prints of the selected bill"
    ''' <summary>Sets gInboundID and gBillNoInBound from the current bill row; False (with the message) when no row is selected.</summary>
    Private Function SelectInboundRow() As Boolean
        If dgdHBL.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 OrElse dgdHBL.CurrentRow Is Nothing Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
            Return False
        End If
        gInboundID = dgdHBL.Item("BLib_ID", dgdHBL.CurrentRow.Index).Value.ToString
        gBillNoInBound = dgdHBL.Item("HBL", dgdHBL.CurrentRow.Index).Value.ToString
        Return True
    End Function

    Private Sub JobProfitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobProfitToolStripMenuItem.Click, cmdJOB.Click
        Try
            If SelectInboundRow() Then VB6.ShowForm(frmPrintInboundJobprofit, VB6.FormShowConstants.Modal, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub CoverSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoverSheetToolStripMenuItem.Click
        Try
            If SelectInboundRow() Then VB6.ShowForm(frmPrintInboundCoversheet, VB6.FormShowConstants.Modal, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>The prints of the selected bill's BillOfLadingIB row (same BLIB_ID): its label, its DEM &amp; DET (the lines are typed in frmDEMInBound) and its discharged containers.</summary>
    Private Sub FormLableInBoundToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormLableInBoundToolStripMenuItem.Click, ReportDEMDETToolStripMenuItem.Click, DischargedListToolStripMenuItem.Click
        Try
            If Not SelectInboundRow() Then Exit Sub
            gFormLabelIB = gInboundID
            gBillInboundID = gInboundID
            If sender Is FormLableInBoundToolStripMenuItem Then
                VB6.ShowForm(frmFormLableIB, VB6.FormShowConstants.Modal, Me)
            ElseIf sender Is ReportDEMDETToolStripMenuItem Then
                VB6.ShowForm(frmDEMInBound, VB6.FormShowConstants.Modal, Me)
            Else
                VB6.ShowForm(frmRptDischargeList, VB6.FormShowConstants.Modal, Me)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub ArrivalDOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrivalDOToolStripMenuItem.Click
        Try
            If Not SelectInboundRow() Then Exit Sub
            gPrintArrivalDOAuthorizedID = gInboundID
            VB6.ShowForm(frmPrintArrivalDOAuthorizedALVARA, VB6.FormShowConstants.Modal, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Writes the E-Manifest fields of the selected bill into a new Excel sheet (caption, value).</summary>
    Private Sub EManifestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EManifestToolStripMenuItem.Click
        Try
            If Not SelectInboundRow() Then Exit Sub
            Dim tb As DataTable = ReadParams("select * from inbound where blib_id = @p0", gInboundID)
            If tb.Rows.Count = 0 Then Exit Sub
            Dim fields() As String = {"sohoso", "namdangkyhoso", "chucNangCuaChungTu", "loaichuyendi", "tentau", "soIMO", "hohieu", "thoiGianDen", _
                "cangXephang", "cangChuyentai", "cangDoHang", "cangGiaohang", "cangden", "soVanDon", "ngayPhatHanhVanDon", "soVanDonGoc", _
                "ngayPhatHanhVanDonGoc", "ngayKhoiHanh", "nguoiGuiHang", "nguoiNhanHang", "notify1", "notify2", "diadiemgiaohang", _
                "tongSoKienLoaiKien", "hscode", "loaihang", "tongkien", "tongkg", "tongkhoi", "ghichu"}
            Dim xl As New Microsoft.Office.Interop.Excel.Application
            Dim ws As Object = xl.Workbooks.Add().Worksheets(1)
            For i As Integer = 0 To fields.Length - 1
                ws.Cells(i + 1, 1).Value = fields(i)
                ws.Cells(i + 1, 2).Value = tb.Rows(0)(fields(i)).ToString
            Next
            xl.Visible = True
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Writes the selected bill as an EDIFACT CUSCAR message of the given directory (95B, 98B) to a file the user names.</summary>
    Private Sub ExportEDI(ByVal version As String)
        If Not SelectInboundRow() Then Exit Sub
        Dim tb As DataTable = ReadParams("select * from inbound where blib_id = @p0", gInboundID)
        If tb.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = tb.Rows(0)
        Dim seg As New List(Of String)
        seg.Add("UNH+1+CUSCAR:D:" & version & ":UN")
        seg.Add("BGM+85+" & r("ref").ToString & "+9")
        seg.Add("TDT+20+" & r("voyage").ToString & "+1++:::" & r("shippingline").ToString & "+++:::" & r("vessel").ToString)
        seg.Add("LOC+5+" & r("polCode").ToString & ":::" & r("pol").ToString)
        seg.Add("LOC+60+" & r("podCode").ToString & ":::" & r("pod").ToString)
        seg.Add("DTM+132:" & r("ETA").ToString & ":ZZZ")
        seg.Add("RFF+MB:" & r("MBL").ToString)
        seg.Add("RFF+BH:" & r("HBL").ToString)
        seg.Add("NAD+CZ+++" & Replace(r("shipper").ToString, vbCrLf, ":"))
        seg.Add("NAD+CN+++" & Replace(r("consignee").ToString, vbCrLf, ":"))
        seg.Add("NAD+N1+++" & Replace(r("notify").ToString, vbCrLf, ":"))
        seg.Add("GID+1+" & r("tongkien").ToString)
        seg.Add("FTX+AAA+++" & Replace(r("DESCRIPTION").ToString, vbCrLf, ":"))
        seg.Add("MEA+WT+G+KGM:" & r("tongkg").ToString)
        seg.Add("MEA+VOL++MTQ:" & r("tongkhoi").ToString)
        seg.Add("UNT+" & (seg.Count + 1) & "+1")
        Using dlg As New SaveFileDialog
            dlg.FileName = r("HBL").ToString & "_" & version & ".edi"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            IO.File.WriteAllText(dlg.FileName, "UNB+UNOC:3+" & strUserId & "++" & Now.ToString("yyMMdd:HHmm") & "+1'" & vbCrLf & _
                String.Join("'" & vbCrLf, seg.ToArray) & "'" & vbCrLf & "UNZ+1+1'" & vbCrLf)
        End Using
    End Sub

    Private Sub BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BToolStripMenuItem.Click
        Try
            ExportEDI("95B")
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub BToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BToolStripMenuItem1.Click
        Try
            ExportEDI("98B")
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Opens the "Cấn trừ De/Cre" panel with the customers that have freight lines on the selected bill.</summary>
    Private Sub CấnTrừDeCreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CấnTrừDeCreToolStripMenuItem.Click
        Try
            If Not SelectInboundRow() Then Exit Sub
            cboCantruDeCre.Items.Clear()
            For Each r As DataRow In ReadParams("Select distinct CustomerID,company from inboundfreight left join customer on inboundfreight.CustomerID=customer.customer_id where inboundid = @p0", gInboundID).Rows
                Dim item As New PDSAListItemString
                item.ID = r("CustomerID").ToString
                item.Value = r("company").ToString
                cboCantruDeCre.Items.Add(item)
            Next
            GroupBox12.Visible = True
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If Not SelectInboundRow() Then Exit Sub
        gInboundCusID = FindValueID(cboCantruDeCre, cboCantruDeCre.Text)
        VB6.ShowForm(frmReportCanTruOut, VB6.FormShowConstants.Modal, Me)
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

    ''' <summary>Totals packages, kg and CBM of the containers of the selected bills into txtTongKien/Kg/Khoi.</summary>
    Private Sub cmdCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCal.Click
        Try
            Dim kien, kg, khoi As Double
            For Each row As DataGridViewRow In dgdHBL.SelectedRows
                Dim tb As DataTable = ReadParams("select sum(sokien) as kien, sum(sokg) as kg, sum(sokhoi) as khoi from containerrepair where inboundid = @p0", row.Cells("BLib_ID").Value.ToString)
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

#Region "Containers grid"
    Private Sub EditToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem1.Click
        Try
            If dgdContainers.RowCount = 0 OrElse dgdContainers.CurrentRow Is Nothing Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim row As Integer = dgdContainers.CurrentRow.Index
            If mStatusContainer = "Normal" And UserRightForm.UserRight("mnuInbound", "Edit") = True Then
                mContainerNoOld = dgdContainers.Item("containerNo", row).Value.ToString
                txtContainerNo.Text = mContainerNoOld
                txtType.Text = dgdContainers.Item("containerType", row).Value.ToString
                txttype_.Text = dgdContainers.Item("type", row).Value.ToString
                txtSeal.Text = dgdContainers.Item("seal", row).Value.ToString
                txtsoKien.Text = dgdContainers.Item("sokien", row).Value.ToString
                txtsoKg.Text = dgdContainers.Item("sokg", row).Value.ToString
                txtCBM.Text = dgdContainers.Item("sokhoi", row).Value.ToString
                For Each c As Control In New Control() {txtContainerNo, txtType, txttype_, txtSeal, txtsoKien, txtsoKg, txtCBM, Button49}
                    c.Enabled = True
                Next
                mStatusContainer = "Edit"
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Saves the container entry (containerrepair) of the current bill: a new row on Add, the edited row on Edit.</summary>
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        Try
            If mStatusContainer = "Add" Then
                ExecParams("insert into containerrepair (inboundid,containerno,containertype,type,seal,sokien,sokg,sokhoi) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7)", _
                    getID(mInboundID), txtContainerNo.Text, txtType.Text, txttype_.Text, txtSeal.Text, Val(txtsoKien.Text), Val(txtsoKg.Text), Val(txtCBM.Text))
            ElseIf mStatusContainer = "Edit" Then
                ExecParams("update containerrepair set containerno=@p1,containertype=@p2,type=@p3,seal=@p4,sokien=@p5,sokg=@p6,sokhoi=@p7 where inboundid=@p0 and containerno=@p8", _
                    getID(mInboundID), txtContainerNo.Text, txtType.Text, txttype_.Text, txtSeal.Text, Val(txtsoKien.Text), Val(txtsoKg.Text), Val(txtCBM.Text), mContainerNoOld)
            End If
            Button50_Click(sender, e)
            QueryContainer()
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub DeleteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem1.Click
        Try
            If dgdContainers.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If UserRightForm.UserRight("mnuInbound", "Delete") = False Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            For Each row As DataGridViewRow In dgdContainers.SelectedRows
                Dim no As String = row.Cells("containerNo").Value.ToString
                If ConfirmMessage(True, "Delete the Container: " & no) = MsgBoxResult.Ok Then
                    ExecParams("delete from containerrepair where inboundid=@p0 and containerno=@p1", getID(mInboundID), no)
                End If
            Next
            QueryContainer()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
#End Region

#Region "Debit / credit lines"
    Private Sub RefreshDatadebitgrid(ByVal index As Integer)
        Try
            cbocusdebit.Text = dgddebitGrid.Item("company_debit", index).Value.ToString
            cboitemdebit.Text = dgddebitGrid.Item("item_debit", index).Value.ToString
            txtcurrdebit.Text = dgddebitGrid.Item("currency_debit", index).Value.ToString
            txtunitdebit.Text = dgddebitGrid.Item("containertype_debit", index).Value.ToString
            txtquantitydebit.Text = dgddebitGrid.Item("quantity_debit", index).Value.ToString
            txtunitpricedebit.Text = dgddebitGrid.Item("unitprice_debit", index).Value.ToString
            txtpricenotaxdebit.Text = dgddebitGrid.Item("pricetruocthue_debit", index).Value.ToString
            txtpricenotaxvnddebit.Text = dgddebitGrid.Item("pricenotaxvnd_debit", index).Value.ToString
            txtexdebit.Text = dgddebitGrid.Item("tigia_debit", index).Value.ToString
            txttaxdebit.Text = dgddebitGrid.Item("taxprice_debit", index).Value.ToString
            txtpricetaxdebit.Text = dgddebitGrid.Item("pricethue_debit", index).Value.ToString
            txtpricedebit.Text = dgddebitGrid.Item("price_debit", index).Value.ToString
            txtremarksdebit.Text = dgddebitGrid.Item("note_debit", index).Value.ToString
            txtinvoicedebit.Text = dgddebitGrid.Item("ngay_debit", index).Value.ToString
            txtinvoicenodebit.Text = dgddebitGrid.Item("ngayhoadon_debit", index).Value.ToString
            chkosdebit.Checked = CBool(dgddebitGrid.Item("Os_debit", index).Value.ToString)
            chkpaydebit.Checked = CBool(dgddebitGrid.Item("paycheck_debit", index).Value.ToString)
        Catch ex As Exception ' a null flag leaves the check box as it was
        End Try
    End Sub

    Private Sub EditToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem2.Click
        Try
            If dgddebitGrid.RowCount = 0 OrElse dgddebitGrid.CurrentRow Is Nothing Then
                DisplayMessage(True, IIf(gLang = "E", "No Data", "Không có Dữ Liệu"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim row As Integer = dgddebitGrid.CurrentRow.Index
            vitri = row
            If mStatusDebit = "Normal" And UserRightForm.UserRight("mnuInbound", "Edit") = True Then
                mdebitID = dgddebitGrid.Item("inboundfreightid_debit", row).Value.ToString
                mStatusDebit = "Edit"
                RefreshDatadebitgrid(row)
                For Each c As Control In New Control() {cmdok_debit, cbocusdebit, cboitemdebit, txtcurrdebit, txtunitdebit, txtquantitydebit, txtunitpricedebit, _
                        txtpricenotaxdebit, txtexdebit, txttaxdebit, txtpricetaxdebit, txtpricedebit, txtremarksdebit, chkosdebit, chkpaydebit, _
                        txtinvoicedebit, txtpricenotaxvnddebit, txtinvoicenodebit}
                    c.Enabled = True
                Next
            Else
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub DeleteToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem2.Click
        Try
            If dgddebitGrid.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
                DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Not UserRightForm.UserRight("mnuinbound", "Delete") Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            For Each row As DataGridViewRow In dgddebitGrid.SelectedRows
                Dim id As String = row.Cells("inboundfreightid_debit").Value.ToString
                If ConfirmMessage(True, "Delete the Debit: " & row.Cells("item_debit").Value.ToString) = MsgBoxResult.Ok Then
                    copyHistory("inboundfreight", "inboundfreightid", id, "history")
                    ExecParams("delete from inboundfreight where inboundfreightid = @p0", getID(id))
                End If
            Next
            Querydebit()
            profit()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Links the freight lines of the chosen quotation to this bill (as frmLogistics' get quotation does).</summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Try
            Dim qid As String = FindValueID(cboquotationNo, cboquotationNo.Text)
            If qid = "" Then Exit Sub
            ExecParams("update inboundfreight set inboundid = @p0 where quotationid = @p1", getID(mInboundID), getID(qid))
            Querydebit(0)
            QueryCredit(0)
            profit()
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>Recomputes the credit line from unit price and quantity.</summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click, txtquantitycredit.TextChanged
        txtunitpricecredit_TextChanged(sender, e)
    End Sub
#End Region

#Region "Pictures"
    ''' <summary>Folder prefix of the stored picture paths ([option] PicturePath, first part), "" when none.</summary>
    Private Function PicturePath() As String
        Dim tb As DataTable = ReadParams("select optionvalue from [option] where frmName = 'frm' and OptionCode = 'PicturePath' and Continued = 1")
        If tb.Rows.Count = 0 Then Return ""
        Return tb.Rows(0)(0).ToString.Split(";"c)(0)
    End Function

    ''' <summary>Copies a picture file the user picks into the picture folder and names it in cboduongdan.</summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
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
            ExecParams("insert into dalnorel_hinh (hinhid,blob_id,path) values (@p0,@p1,@p2)", Guid.NewGuid, getID(mInboundID), p)
            Querythemhinh()
            QueryHinhanh()
            dgdThemhinh.Enabled = True
            cmdOKHinh.Enabled = False
            ButtonX1.Enabled = False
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
#End Region

#Region "Cash loan (notify: cl1 id, cl2 inbound id, cl3..cl9 the loan)"
    Private Sub CashLoanEnable(ByVal value As Boolean)
        For Each c As Control In New Control() {txtPurposes, txtDateOfLoan, cbocurrency, txtdateOfRepayment, txtCapital, txtlower, txtCashLoanDetails, cmdOKcashLoan}
            c.Enabled = value
        Next
    End Sub

    Private Sub AddToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem4.Click
        If mStatusCashLoan = "Normal" And UserRightForm.UserRight("mnuInbound", "Edit") Then
            If cbocurrency.Items.Count = 0 Then loadDataToObject(cbocurrency, "Select distinct currency From currency", "currency", "currency")
            mCashLoanID = Guid.NewGuid.ToString
            mStatusCashLoan = "Add"
            CashLoanEnable(True)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub EditToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem6.Click
        If dgdcashloan.CurrentRow Is Nothing Then Exit Sub
        If mStatusCashLoan = "Normal" And UserRightForm.UserRight("mnuInbound", "Edit") Then
            Dim r As DataGridViewRow = dgdcashloan.CurrentRow
            mCashLoanID = r.Cells("Column1").Value.ToString
            txtPurposes.Text = r.Cells("Column3").Value.ToString
            txtDateOfLoan.Text = r.Cells("Column4").Value.ToString
            cbocurrency.Text = r.Cells("Column5").Value.ToString
            txtdateOfRepayment.Text = r.Cells("Column6").Value.ToString
            txtCapital.Text = r.Cells("Column7").Value.ToString
            txtlower.Text = r.Cells("Column8").Value.ToString
            txtCashLoanDetails.Text = r.Cells("Column9").Value.ToString
            mStatusCashLoan = "Edit"
            CashLoanEnable(True)
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem5.Click
        Try
            If Not UserRightForm.UserRight("mnuInbound", "Delete") Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            For Each row As DataGridViewRow In dgdcashloan.SelectedRows
                If ConfirmMessage(True, "Delete the Cash Loan: " & row.Cells("Column3").Value.ToString) = MsgBoxResult.Ok Then
                    ExecParams("delete from notify where cl1 = @p0", row.Cells("Column1").Value.ToString)
                End If
            Next
            QueryCashloan()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub ExportExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportExcelToolStripMenuItem.Click
        Try
            If dgdcashloan.RowCount > 0 Then ExportXls.ExportExecel(dgdcashloan, Me)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub cmdOKcashLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKcashLoan.Click
        Try
            If mStatusCashLoan = "Add" Then
                ExecParams("insert into notify (notify_id,cl1,cl2,cl3,cl4,cl5,cl6,cl7,cl8,cl9) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9)", Guid.NewGuid, mCashLoanID, mInboundID, _
                    txtPurposes.Text, txtDateOfLoan.Text, cbocurrency.Text, txtdateOfRepayment.Text, txtCapital.Text, txtlower.Text, txtCashLoanDetails.Text)
            ElseIf mStatusCashLoan = "Edit" Then
                ExecParams("update notify set cl3=@p1,cl4=@p2,cl5=@p3,cl6=@p4,cl7=@p5,cl8=@p6,cl9=@p7 where cl1=@p0", mCashLoanID, _
                    txtPurposes.Text, txtDateOfLoan.Text, cbocurrency.Text, txtdateOfRepayment.Text, txtCapital.Text, txtlower.Text, txtCashLoanDetails.Text)
            End If
            cmdcancelCashloan_Click(sender, e)
            QueryCashloan()
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdcancelCashloan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancelCashloan.Click
        mStatusCashLoan = "Normal"
        CashLoanEnable(False)
    End Sub

    ''' <summary>The capital in words (txtlower), in the loan's currency.</summary>
    Private Sub txtCapital_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCapital.TextChanged
        If IsNumeric(txtCapital.Text) Then txtlower.Text = VNumberToWord(txtCapital.Text, cbocurrency.Text) Else txtlower.Text = ""
    End Sub

    Private Sub txtCapital_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCapital.Leave
        If IsNumeric(txtCapital.Text) Then txtCapital.Text = FormatNumber(txtCapital.Text, IIf(UCase(cbocurrency.Text) = "VND" Or cbocurrency.Text = "", 0, 2))
    End Sub
#End Region

#Region "Bill fields"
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

    ''' <summary>Port code to port name, as frmLogistics' cbopolCode/cbopodcode do.</summary>
    Private Sub cboPOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPOL.Leave, cboPOL.SelectedIndexChanged, cbopodCode.Leave, cbopodCode.SelectedIndexChanged
        Try
            Dim tb As DataTable = ReadParams("select port from port where port_code = @p0", sender.Text)
            If tb.Rows.Count = 0 Then Exit Sub
            If sender Is cboPOL Then txtPOL.Text = tb.Rows(0)("port").ToString Else txtPOD.Text = tb.Rows(0)("port").ToString
        Catch ex As Exception ' no match: the name box keeps its text
        End Try
    End Sub

    ''' <summary>The place of delivery also fills the E-Manifest "cảng giao hàng" while that is empty.</summary>
    Private Sub txtDel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDel.Leave, txtDel.SelectedIndexChanged
        If cboPortOfDestination.Text = "" Then cboPortOfDestination.Text = txtDel.Text
    End Sub

    ''' <summary>What the user types in the bill's shipper, consignee, HBL and MBL is carried to the E-Manifest fields.</summary>
    Private Sub txtShipper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShipper.TextChanged, txtConsignee.TextChanged, txtHBL.TextChanged, txtMBL.TextChanged
        If Not sender.Focused Then Exit Sub
        If sender Is txtShipper Then
            txtconsigner.Text = txtShipper.Text
        ElseIf sender Is txtConsignee Then
            txtconsignee_Manifest.Text = txtConsignee.Text
        ElseIf sender Is txtHBL Then
            txtBillOfLading.Text = txtHBL.Text
        Else
            txtMasterBillNumber.Text = txtMBL.Text
        End If
    End Sub

    ''' <summary>Bill-of-lading text is kept in capitals; the vessel also names the E-Manifest ship while that is empty.</summary>
    Private Sub txtShipper_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShipper.Leave, txtConsignee.Leave, txtHBL.Leave, txtMBL.Leave, txtShippingMarks.Leave, txtVessel.Leave
        sender.Text = UCase(sender.Text.Trim)
        If sender Is txtVessel AndAlso txtNameOfShip.Text = "" Then txtNameOfShip.Text = txtVessel.Text
    End Sub

    ''' <summary>Shipping marks and the customs declaration number are typed in capitals.</summary>
    Private Sub TXTTKHQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTTKHQ.TextChanged, txtShippingMarks.TextChanged
        Dim t As TextBox = sender
        If Not t.Focused OrElse t.Text = UCase(t.Text) Then Exit Sub
        Dim p As Integer = t.SelectionStart
        t.Text = UCase(t.Text)
        t.SelectionStart = p
    End Sub

    ''' <summary>Puts the customer chosen in cboCustomerShipper (name, address, tel, fax) into the shipper box.</summary>
    Private Sub cmdchonShipper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdchonShipper.Click
        Try
            Dim id As String = FindValueID(cboCustomerShipper, cboCustomerShipper.Text)
            If id = "" Then Exit Sub
            Dim tb As DataTable = ReadParams("select company,address,tel,fax from customer where customer_id = @p0", getID(id))
            If tb.Rows.Count = 0 Then Exit Sub
            Dim r As DataRow = tb.Rows(0)
            txtShipper.Text = r("company").ToString & vbCrLf & r("address").ToString & vbCrLf & "Tel: " & r("tel").ToString & "  Fax : " & r("fax").ToString
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub Label41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label41.Click, TabPage7.Click, TabPage9.Click

    End Sub
#End Region
End Class

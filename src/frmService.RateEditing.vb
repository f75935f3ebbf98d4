Partial Public Class frmService

    ''' <summary>
    ''' Saves the rate in the entry boxes for the selected service: a new ratedetail row in Add
    ''' mode, the row being edited in Edit mode; then the rate grid is read again.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If mStatusRate <> "Add" And mStatusRate <> "Edit" Then Exit Sub
            If mStatusRate = "Add" Then
                mRateId = uniqueidentifier.NewId
                ExecParams("INSERT INTO ratedetail (RateDetailId, serviceid, continued, Editable, Approve) VALUES (@p0, @p1, 1, 1, 0)", mRateId, mServiceId)
            End If
            ExecParams("UPDATE ratedetail SET serviceid1 = @p1, Indate = @p2, outdate = @p3, polname1 = @p4, podname1 = @p5, currency = @p6, shippingline1 = @p7, " _
                & "[20gp] = @p8, [40gp] = @p9, [40hc] = @p10, [45hc] = @p11, [20rf] = @p12, [40rf] = @p13, [40rh] = @p14, [20ot] = @p15, [40ot] = @p16, [20fr] = @p17, [40fr] = @p18, " _
                & "CBM = @p19, agency = @p20, a45 = @p21, min = @p22, d45 = @p23, d100 = @p24, d250 = @p25, d300 = @p26, d500 = @p27, d1000 = @p28, remarks = @p29, " _
                & "userid = @p30, updatetime = @p31 WHERE RateDetailId = @p0", _
                mRateId, FindValueID(cboService, cboService.Text), DTPIndate.Value.Date.ToString, DTPOutDate.Value.Date.ToString, txtPOL.Text, txtPOD.Text, cbounit.Text, txtShippinglines.Text, _
                txt20gp.Text, txt40gp.Text, txt40hc.Text, txt45hc.Text, txt20rf.Text, txt40rf.Text, txt40rh.Text, txt20ot.Text, Txt40ot.Text, txt20fr.Text, txt40fr.Text, _
                txtcbm.Text, cboAgency.Text, txta45.Text, txtMin.Text, txtd45.Text, txtd100.Text, txtd250.Text, txtd300.Text, txtd500.Text, txtd1000.Text, TextBox1.Text, _
                strUserId, Now)
            Button1_Click(sender, e)
            queryrate()
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub

    ''' <summary>
    ''' Leaves rate entry without saving: the panel closes and the service grid is free again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TabControl1.Visible = False
        ReFormat()
        SetMenu(True)
        mStatusRate = "Normal"
        reTextrate(mStatusRate)
        dgdPort.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the rate panel on the current rate row for editing.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        If dgdrate.CurrentRow Is Nothing Then Exit Sub
        If mStatusRate = "Normal" And UserRight("mnupricing", "Edit") Then
            Dim index As Integer = dgdrate.CurrentRow.Index
            mRateId = dgdrate.Item("RateDetailId", index).Value.ToString
            empty()
            RefreshDatarate(index)
            dgdPort.Enabled = False
            TabControl1.Visible = True
            ReFormat()
            SetMenu(False)
            mStatusRate = "Edit"
            reTextrate(mStatusRate)
            Button2.Enabled = True
        Else
            DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Phải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Withdraws the current rate row (continued = 0) after the user confirms.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Try
            If dgdrate.CurrentRow Is Nothing Then Exit Sub
            If Not UserRight("mnupricing", "Delete") Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn Phải Đựơc Cầp Quyền"), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If MsgBox(IIf(gLang = "E", "Delete this rate?", "Xóa giá này?"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
            ExecParams("UPDATE ratedetail SET continued = 0, userid = @p1, updatetime = @p2 WHERE RateDetailId = @p0", dgdrate.Item("RateDetailId", dgdrate.CurrentRow.Index).Value.ToString, strUserId, Now)
            queryrate()
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description))
        End Try
    End Sub

End Class

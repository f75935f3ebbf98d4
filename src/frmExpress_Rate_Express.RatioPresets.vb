Partial Public Class frmExpress_Rate_Express
    ''' <summary>The weight-range / percent boxes ("tỉ lệ") in the order they are saved.</summary>
    Private Function TileBoxes() As TextBox()
        Return New TextBox() {txtFrom, txtto, txtpercent, txtfrom1, txtto1, txtpercent1, txtfrom2, txtto2, txtpercent2, txtfrom3, txtto3, txtpercent3, _
            txtfrom4, txtto4, txtpercent4, txtfrom5, txtto5, txtpercent5, txtfrom6, txtto6, txtpercent6, txtfrom7, txtto7, txtpercent7, _
            txtfrom8, txtto8, txtpercent8, txtfrom9, txtto9, txtpercent9, txtfrom10, txtto10, txtpercent10, txtfrom11, txtto11, txtpercent11, _
            txtfromE, txttoE, txtpercentE}
    End Function

    Private Sub frmExpress_Rate_Express_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        loadCombo()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>Saves the ratio boxes as a new entry of the cbotile list (express_tileimport, values in [Option] under its id).</summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            If txtCode.Text.Trim = "" Then
                DisplayMessage(True, "Code ?", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim values As New List(Of String)
            For Each t As TextBox In TileBoxes()
                values.Add(t.Text.Trim)
            Next
            Dim id As Guid = Guid.NewGuid
            ExecParams("insert into express_tileimport (id, code, dateupdate, userupdate) values (@p0, @p1, GETDATE(), @p2)", id, UCase(txtCode.Text.Trim), strUserId)
            ExecParams("insert into [Option] (OptionId, frmName, OptionCode, optionname, optionvalue, continued) values (@p0, 'frmExpress_Rate_Express', 'tile', @p1, @p2, 1)", _
                Guid.NewGuid, id.ToString, String.Join(";", values.ToArray))
            loadCombo()
            DisplayMessage(True, "Saved.", "", MsgBoxStyle.Exclamation)
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>Puts the ratios saved under the chosen cbotile entry back into the boxes.</summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click, cbotile.SelectedIndexChanged
        Try
            Dim id As String = FindValueID(cbotile, cbotile.Text).Trim("{"c, "}"c)
            If id = "" Then Exit Sub
            Dim tb As DataTable = ReadParams("select optionvalue from [Option] where frmName = 'frmExpress_Rate_Express' and OptionCode = 'tile' and optionname = @p0 and continued = 1", id.ToLower)
            If tb.Rows.Count = 0 Then
                If sender Is Button4 Then DisplayMessage(True, "No ratios saved for this entry.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim values() As String = tb.Rows(0)(0).ToString.Split(";"c)
            Dim boxes() As TextBox = TileBoxes()
            For i As Integer = 0 To Math.Min(values.Length, boxes.Length) - 1
                boxes(i).Text = values(i)
            Next
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>"Per" opens the first per-unit block (Per. 1) for input.</summary>
    Private Sub chk1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk1.CheckedChanged
        GroupBox3.Enabled = chk1.Checked
    End Sub

    ''' <summary>The cost code is needed only when cost and selling prices are both imported.</summary>
    Private Sub chkCostSell_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCostSell.CheckedChanged, chkSell.CheckedChanged
        txtCode.Enabled = chkCostSell.Checked
    End Sub

    ''' <summary>Marks a from/to pair that is no number or runs backwards.</summary>
    Private Sub txtfrom3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtfrom3.TextChanged, txtto3.TextChanged, _
            txtfrom4.TextChanged, txtto4.TextChanged, txtfrom5.TextChanged, txtto5.TextChanged, txtfrom6.TextChanged, txtto6.TextChanged, _
            txtfrom7.TextChanged, txtto7.TextChanged, txtfrom8.TextChanged, txtto8.TextChanged, txtfrom9.TextChanged, txtto9.TextChanged, _
            txtfrom10.TextChanged, txtto10.TextChanged, txtfrom11.TextChanged, txtto11.TextChanged, txtRowEEnd.TextChanged
        Dim name As String = CType(sender, Control).Name
        Dim f, t As TextBox
        If name = "txtRowEEnd" Then
            f = txtrowE : t = txtRowEEnd
        Else
            Dim n As String = name.Substring(IIf(name.StartsWith("txtfrom"), 7, 5))
            f = Me.Controls("txtfrom" & n) : t = Me.Controls("txtto" & n)
            If f Is Nothing Or t Is Nothing Then Exit Sub
        End If
        Dim ok As Boolean = IsNumeric(f.Text) AndAlso IsNumeric(t.Text) AndAlso CDbl(f.Text) <= CDbl(t.Text)
        f.BackColor = IIf(ok, SystemColors.Window, Color.MistyRose)
        t.BackColor = f.BackColor
    End Sub
End Class

Imports DALNOREL

''' <summary>
''' List > Items (the charge list, frmListCharge), List > DALNOREL_Booking Sea, List > List Of
''' Pre-Vessel and Tools > Option > Modify Table, each opened from frmMain's menu and worked through its controls.
''' </summary>
Public Class ListToolTests
    ''' <summary>Clicks the item of frmMain's menus named itemName and gives back the form of type T it opened anew.</summary>
    Private Shared Function OpenByMenu(Of T As Form)(itemName As String, Optional user As String = "dbo", Optional password As String = "dalnorel") As T
        Assert.True(Login(user, password))
        Dim m As New frmMain
        Dim item = FindItem(m.MainMenu1.Items, itemName)
        Assert.NotNull(item)
        Messages.Clear()
        Answer(Sub() item.PerformClick())
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>Selects the grid row whose cell in column holds value, as a click on its row header does.</summary>
    Private Shared Function SelectRow(grid As DataGridView, column As String, value As String) As DataGridViewRow
        Dim row = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) System.Convert.ToString(r.Cells(column).Value) = value)
        grid.ClearSelection()
        grid.CurrentCell = row.Cells(column)
        row.Selected = True
        Return row
    End Function

    <Fact>
    Public Sub ChargeListAddsFindsAndEdits()
        Dim f = OpenByMenu(Of frmListCharge)("mnuListCharge")
        Dim code = "C" & Unique()
        Click(f.smnuAdd)
        f.txtform.Text = "" : f.txtName.Text = "handling " & code
        Assert.Contains("The code not allow NULL value", Click(f.cmdOK))
        f.txtform.Text = code
        Click(f.cmdOK)
        Click(f.smnuAdd)
        f.txtform.Text = code
        Assert.Contains("This code had already in database", Click(f.cmdOK))
        Click(f.cmdCancel)
        f.cboFind.Text = "Charge Code" : f.txtCharge.Text = code
        Click(f.cmdFind)
        Assert.Equal(1, f.dgdForm.RowCount)
        Assert.False(f.dgdForm.Columns("charge_id").Visible)
        Click(f.smnuEdit)
        Assert.Equal(code, f.txtform.Text)
        Assert.Equal("HANDLING " & code, f.txtName.Text)
        f.txtName.Text = "terminal handling"
        Click(f.cmdOK)
        Assert.Equal("TERMINAL HANDLING", Scalar("SELECT charge FROM charge WHERE charge_code = '" & code & "'"))
        f.Close()
    End Sub

    ''' <summary>The Approve box of a row approves it and its edit is then refused; a charge made by DBO is not removed, another user's is.</summary>
    <Fact>
    Public Sub ChargeListApprovesAndDeletes()
        Dim u = Unique()
        Assert.True(Login())
        ExecParams("INSERT INTO charge (charge_id, charge_code, charge, continued, userid) VALUES (@p0, @p1, 'BY DBO', 1, 'dbo')", Guid.NewGuid.ToString, "D" & u)
        ExecParams("INSERT INTO charge (charge_id, charge_code, charge, continued, userid) VALUES (@p0, @p1, 'BY NAM', 1, 'nam')", Guid.NewGuid.ToString, "N" & u)
        Dim f = OpenByMenu(Of frmListCharge)("mnuListCharge")
        Dim g = f.dgdForm
        Dim approve = g.Columns("Approve").Index
        g.CurrentCell = SelectRow(g, "charge_code", "D" & u).Cells(approve)
        Answer(Sub() GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(g, {New DataGridViewCellEventArgs(approve, g.CurrentRow.Index)}))
        Assert.True(CBool(Scalar("SELECT Approve FROM charge WHERE charge_code = 'D" & u & "'")))
        SelectRow(g, "charge_code", "D" & u)
        Assert.Contains("requires an access", Click(f.smnuEdit))
        SelectRow(g, "charge_code", "D" & u)
        Assert.Contains("The Charge can not be removed", Click(f.smnuDelete))
        SelectRow(g, "charge_code", "N" & u)
        Confirm(f.smnuDelete)
        Assert.False(CBool(Scalar("SELECT continued FROM charge WHERE charge_code = 'N" & u & "'")))
        Assert.True(CBool(Scalar("SELECT continued FROM charge WHERE charge_code = 'D" & u & "'")))
        f.Close()
    End Sub

    <Fact>
    Public Sub BookingSeaAddsEditsAndDeletesARequest()
        Dim f = OpenByMenu(Of DALNOREL_BookingSea)("frmDALNOREL_BookingSea")
        Dim po = "PO" & Unique()
        Click(f.smnuAdd)
        f.txtShipper.Text = "SAIGON EXPORT CO" : f.txtPONumber.Text = po : f.txtCommodity.Text = "GARMENTS"
        Click(f.cmdOK)
        Assert.False(f.tabUpdate.Visible)
        Click(f.smnuAdd)
        Assert.Equal("", f.txtCommodity.Text)
        Click(f.cmdCanCel)
        SelectRow(f.dgdNhanvien, "PONUMBER", po)
        Click(f.smnuEdit)
        Assert.Equal("GARMENTS", f.txtCommodity.Text)
        f.txtCommodity.Text = "SHOES"
        Click(f.cmdOK)
        Assert.Equal("SHOES", Scalar("SELECT COMMODITY FROM DALNOREL_BookingSea WHERE PONUMBER = '" & po & "'"))
        Assert.Equal("SAIGON EXPORT CO", SelectRow(f.dgdNhanvien, "PONUMBER", po).Cells("SHIPPER").Value)
        Confirm(f.smnuDelete)
        Assert.False(CBool(Scalar("SELECT continued FROM DALNOREL_BookingSea WHERE PONUMBER = '" & po & "'")))
        Assert.False(f.dgdNhanvien.Rows.Cast(Of DataGridViewRow).Any(Function(r) System.Convert.ToString(r.Cells("PONUMBER").Value) = po))
        f.Close()
    End Sub

    ''' <summary>Approve on a listed request flips the Approve flag of that request in DALNOREL_BookingSea, under the screen's own Approve right;
    ''' on a request withdrawn meanwhile (still listed) it says it failed, and Delete of another request still works after it.</summary>
    <Fact>
    Public Sub BookingSeaApproveFlipsTheRequestsApprovalAndAFailedApproveLeavesDeleteWorking()
        Dim f = OpenByMenu(Of DALNOREL_BookingSea)("frmDALNOREL_BookingSea")
        Dim po = "PO" & Unique(), po2 = "PO" & Unique()
        Click(f.smnuAdd)
        f.txtShipper.Text = "SAIGON EXPORT CO" : f.txtPONumber.Text = po
        Click(f.cmdOK)
        Click(f.smnuAdd)
        f.txtShipper.Text = "HANOI SHOES" : f.txtPONumber.Text = po2
        Click(f.cmdOK)
        SelectRow(f.dgdNhanvien, "PONUMBER", po)
        Messages.Clear()
        Answer(Sub() f.ApproveOffice())
        Assert.Empty(Messages)
        Assert.True(CBool(Scalar("SELECT Approve FROM DALNOREL_BookingSea WHERE PONUMBER = '" & po & "'")))
        ExecParams("UPDATE DALNOREL_BookingSea SET continued = 0 WHERE PONUMBER = @p0", po)
        SelectRow(f.dgdNhanvien, "PONUMBER", po)
        Messages.Clear()
        Answer(Sub() f.ApproveOffice())
        Assert.NotEmpty(Messages)
        SelectRow(f.dgdNhanvien, "PONUMBER", po2)
        Confirm(f.smnuDelete)
        Assert.False(CBool(Scalar("SELECT continued FROM DALNOREL_BookingSea WHERE PONUMBER = '" & po2 & "'")))
        f.Close()
    End Sub

    ''' <summary>A user given Edit and Delete on the screen (frmDALNOREL_BookingSea), and on no other, edits and removes a request.</summary>
    <Fact>
    Public Sub BookingSeaEditAndDeleteTakeTheUsersRightsOnTheScreen()
        Assert.True(Login())
        Dim usr = "bs" & Unique().ToLower
        ExecParams("EXEC sp_addlogin @p0, @p1", usr, "pw")
        ExecParams("INSERT INTO UserList (Usr, UsrID, Name, Department, Discontinued) VALUES (@p0, @p0, @p0, 'Management', 0)", usr)
        ExecParams("INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, Discontinued) VALUES (@p0, 'frmDALNOREL_BookingSea', 1, 1, 1, 1, 0)", usr)
        Dim f = OpenByMenu(Of DALNOREL_BookingSea)("frmDALNOREL_BookingSea", usr, "pw")
        Dim po = "PO" & Unique()
        Click(f.smnuAdd)
        f.txtShipper.Text = "HANOI SHOES" : f.txtPONumber.Text = po
        Click(f.cmdOK)
        SelectRow(f.dgdNhanvien, "PONUMBER", po)
        Assert.Equal("", Click(f.smnuEdit))
        f.txtConsignee.Text = "BREMEN IMPORTS GMBH"
        Click(f.cmdOK)
        Assert.Equal("BREMEN IMPORTS GMBH", Scalar("SELECT CONSIGNEE FROM DALNOREL_BookingSea WHERE PONUMBER = '" & po & "'"))
        SelectRow(f.dgdNhanvien, "PONUMBER", po)
        Confirm(f.smnuDelete)
        Assert.False(CBool(Scalar("SELECT continued FROM DALNOREL_BookingSea WHERE PONUMBER = '" & po & "'")))
        f.Close()
        Assert.True(Login()) ' back to dbo for the tests after
    End Sub

    ''' <summary>A user who never chose the Display items sees the vessels' columns; Find lists the vessels whose name is like the text.</summary>
    <Fact>
    Public Sub PreVesselListShowsItsColumnsAndFindsByName()
        Dim u = Unique()
        Assert.True(Login())
        ExecParams("DELETE FROM UserSetting WHERE ParmId LIKE 'frmListPreVessel.%'")
        ExecParams("INSERT INTO Pre_Vessel (Pre_Vessel_Id, Pre_Vessel_Code, Pre_Vessel, Pre_Vessel_Voyage, continued) VALUES (@p0, @p1, @p2, '1N', 1)", Guid.NewGuid.ToString, "A" & u, "WAN HAI " & u)
        ExecParams("INSERT INTO Pre_Vessel (Pre_Vessel_Id, Pre_Vessel_Code, Pre_Vessel, Pre_Vessel_Voyage, continued) VALUES (@p0, @p1, @p2, '2S', 1)", Guid.NewGuid.ToString, "B" & u, "KOTA LAGU " & u)
        Dim f = OpenByMenu(Of frmListPreVessel)("mnuListPreVessel")
        Assert.True(f.dgdPreVessel.Columns("PRE_VESSEL").Visible)
        Assert.True(f.dgdPreVessel.Columns("PRE_VESSEL_VOYAGE").Visible)
        f.cboFind.Text = "NAME" : f.txtPreVessel.Text = "kota " & u
        Click(f.cmdFind)
        Assert.Equal(1, f.dgdPreVessel.RowCount)
        Assert.Equal("B" & u, f.dgdPreVessel.Rows(0).Cells("PRE_VESSEL_CODE").Value)
        f.Close()
    End Sub

    ''' <summary>The boxes of the vessel list are kept when it closes and come back when it opens again.</summary>
    <Fact>
    Public Sub PreVesselListKeepsItsBoxesForTheNextOpening()
        Dim f = OpenByMenu(Of frmListPreVessel)("mnuListPreVessel")
        f.txtNATIONALITY.Text = "PANAMA" : f.txtPreVoyage.Text = "12E"
        Answer(Sub() f.Close())
        f = OpenByMenu(Of frmListPreVessel)("mnuListPreVessel")
        Assert.Equal("PANAMA", f.txtNATIONALITY.Text)
        Assert.Equal("12E", f.txtPreVoyage.Text)
        f.Close()
    End Sub

    ''' <summary>A row typed into the grid's new line, still the current row, is saved by the first Save; Load then lists the whole table, that row too.</summary>
    <Fact>
    Public Sub ModifyTableSavesARowTypedIntoTheNewLineAndLoadsTheWholeTable()
        Dim f = OpenByMenu(Of frmModify)("ModifyTableToolStripMenuItem")
        Dim code = "D" & Unique()
        f.txtTable.Text = "Department"
        Click(f.cmdLoad)
        Dim g = f.dgdList
        g.CurrentCell = g.Rows(g.NewRowIndex).Cells("Code")
        g.CurrentCell.Value = code
        Assert.Contains("Saved: 1 row(s).", Click(f.cmdSave))
        Click(f.cmdLoad)
        Dim listed = f.dgdList.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) System.Convert.ToString(r.Cells("Code").Value)).ToList
        Dim count = CInt(Scalar("SELECT COUNT(*) FROM Department"))
        Assert.Equal(1, ExecParams("DELETE FROM Department WHERE Code = @p0", code)) ' a department without a name would stand in others' lists
        Assert.Contains(code, listed)
        Assert.Equal(count, listed.Count)
        f.Close()
    End Sub
End Class

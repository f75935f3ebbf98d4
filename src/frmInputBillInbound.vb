Option Strict Off
Option Explicit On
' Input Bill Number (Processing > Inbound): starts an inbound shipment from its bill number. OK writes the
' shipment as frmInbound's Add does (table inbound: HBL, MBL, ETA, ETD, its kind, not closed) and its bill
' (BillOfLadingIB, BLIB_NO = the HBL, which the inbound bill prints and lists read) under one BLIB_ID,
' leaves the number in gBillOfLadingNumber, as frmInputBillNumber does, and closes; the Inbound screen then
' lists the shipment and its Edit completes it.
Public Class frmInputBillInbound

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim hbl As String = UCase(txtBillNumber.Text.Trim)
            If hbl = "" Then
                DisplayMessage(True, "Bạn chưa nhận Số Bill.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If chkfcl.Checked = False And chklcl.Checked = False And chkconsol.Checked = False And chkair.Checked = False Then
                DisplayMessage(True, "Kiểm tra loại hàng FCL,LCL,Consol.!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If txteta.Text.Trim.Length <> 11 Or txtetd.Text.Trim.Length <> 11 Then
                DisplayMessage(True, "ETD, ETA (dd-MMM-yyyy)", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Not UserRightForm.UserRight("mnuInbound", "Edit") Then
                DisplayMessage(True, "Bạn cần được phân quyền.!", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If ReadParams("SELECT blib_id FROM inbound WHERE hbl = @p0 AND continued = 1", hbl).Rows.Count > 0 Then
                DisplayMessage(True, "Số BillOfLading:" & hbl & " đã có.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim id As Guid = Guid.NewGuid
            ExecParams("INSERT INTO inbound (blib_id, hbl, mbl, eta, sailingdate, fcl, lcl, consol, air, closefile, nhanlenh, salecode) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, 0, 0, @p9)", _
                id, hbl, UCase(txtMBL.Text.Trim), txteta.Text.Trim, txtetd.Text.Trim, chkfcl.Checked, chklcl.Checked, chkconsol.Checked, chkair.Checked, gSaleCode)
            ExecParams("INSERT INTO billofladingib (blib_id, blib_no, hbl, mbl, eta) VALUES (@p0, @p1, @p1, @p2, @p3)", id, hbl, UCase(txtMBL.Text.Trim), txteta.Text.Trim)
            gBillOfLadingNumber = hbl
            For Each f As frmInbound In My.Application.OpenForms.OfType(Of frmInbound)().ToList
                f.QueryShipper()
            Next
            Me.Close()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Clearing the global tells callers that no bill was chosen.
        gBillOfLadingNumber = ""
        Me.Close()
    End Sub
End Class

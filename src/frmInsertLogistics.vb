Option Strict Off
Option Explicit On
' Insert Logistics (Processing > Logistics): starts a logistics shipment from its HBL/HAWB. OK writes the
' shipment as frmLogistics' Add does (table Logistics: HBL/HAWB, MBL/MAWB, ETA, ETD; kind and Close
' unticked) and closes; the Logistics screen then lists the shipment and its Edit completes it.
Public Class frmInsertLogistics

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim hawb As String = UCase(txtHBLHAWB.Text.Trim)
            If hawb = "" Then
                DisplayMessage(True, "Bạn chưa nhận Số Bill.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If txteta.Text.Trim.Length <> 11 Or txtetd.Text.Trim.Length <> 11 Then
                DisplayMessage(True, "ETD, ETA (dd-MMM-yyyy)")
                Exit Sub
            End If
            If Not UserRightForm.UserRight("mnuLogistics", "Edit") Then
                DisplayMessage(True, "Bạn cần được phân quyền.!")
                Exit Sub
            End If
            If ReadParams("SELECT blob_id FROM Logistics WHERE hblhawb = @p0 AND continued = 1", hawb).Rows.Count > 0 Then
                DisplayMessage(True, "Bill " & hawb & " đã có.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ExecParams("INSERT INTO Logistics (blob_id, hblhawb, mblmawb, eta, sailingdate, fcl, lcl, consol, air, closefile, salecode) VALUES (@p0, @p1, @p2, @p3, @p4, 0, 0, 0, 0, 0, @p5)", _
                Guid.NewGuid, hawb, UCase(txtMBLMAWB.Text.Trim), txteta.Text.Trim, txtetd.Text.Trim, gSaleCode)
            For Each f As frmLogistics In My.Application.OpenForms.OfType(Of frmLogistics)().ToList
                f.QueryShipper()
            Next
            Me.Close()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class

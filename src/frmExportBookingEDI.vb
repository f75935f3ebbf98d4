Option Strict Off
Option Explicit On
Imports System.IO
' Booking EDI Format (frmContainerOutBoundNotify > Booking EDI Format): the active bookings booked in the
' chosen days that are marked for EDI (BookingEDI, continued = 1); Export writes them to the text file
' txtFile, a header line and one line a booking, fields separated by "|".
Public Class frmExportBookingEDI
    Friend oTable As DataTable

    Private Sub frmExportBookingEDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtFile.Text = Path.Combine(Path.GetTempPath(), "BookingEDI_" & Today.ToString("yyyyMMdd") & ".txt")
        QueryBookingEDI()
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        QueryBookingEDI()
    End Sub

    Public Sub QueryBookingEDI()
        Try
            Dim edi As New List(Of String)
            For Each r As DataRow In ReadParams("SELECT ContainerOutBoundNotifyId FROM BookingEDI WHERE continued = 1").Rows
                edi.Add(UCase(r(0).ToString.Trim("{"c, "}"c)))
            Next
            oTable = BookingRows(dtpFrom.Value, dtpTo.Value)
            For Each r As DataRow In oTable.Select()
                If Not edi.Contains(UCase(r("ContainerOutBoundNotifyId").ToString.Trim("{"c, "}"c))) Then r.Delete()
            Next
            oTable.AcceptChanges()
            oTable.Columns.Remove("ContainerOutBoundNotifyId")
            dgdBooking.DataSource = oTable
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        Try
            If oTable Is Nothing OrElse oTable.Rows.Count = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"))
                Exit Sub
            End If
            Dim lines As New List(Of String)
            lines.Add(String.Join("|", oTable.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray))
            For Each r As DataRow In oTable.Rows
                lines.Add(String.Join("|", r.ItemArray.Select(Function(v) If(TypeOf v Is Date, CDate(v).ToString("yyyyMMdd"), v.ToString).Replace("|", " ")).ToArray))
            Next
            File.WriteAllLines(txtFile.Text.Trim, lines.ToArray)
            DisplayMessage(True, "Exported " & oTable.Rows.Count & " booking(s) to " & txtFile.Text.Trim)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub
End Class

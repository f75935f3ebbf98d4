Option Strict Off
Option Explicit On
' Cancel Container (frmContainerOutBoundNotify > Cancel Container, modal): the container counts of the
' booking BookingId (ContainerOutboundNotify) with how many of each type to cancel; OK takes them off the
' booking and records the cancel of booking WaitBookingNo in BookingCancelLog (customer, date).
Public Class frmCancelBookingContainer
    ''' <summary>ContainerOutBoundNotifyId and BookingNo of the booking, set by the caller before ShowDialog.</summary>
    Public BookingId As String
    Public WaitBookingNo As String
    Private mCompany As String = ""

    ''' <summary>Reads the booking each time the dialog shows, as the caller reuses the one form.</summary>
    Private Sub frmCancelBookingContainer_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Try
            dgdContainer.Rows.Clear()
            Dim tb As DataTable = ReadParams("SELECT b.*, c.company AS CustomerName FROM ContainerOutboundNotify b LEFT JOIN customer c ON c.customer_id = b.customer_id " & _
                "WHERE b.ContainerOutBoundNotifyId = @p0", If(BookingId, ""))
            If tb.Rows.Count = 0 Then Exit Sub
            mCompany = tb.Rows(0)("CustomerName").ToString
            lblBooking.Text = "Booking No: " & WaitBookingNo & "   " & mCompany
            For i As Integer = 0 To BookingContTypes.GetUpperBound(0)
                dgdContainer.Rows.Add(BookingContTypes(i, 1), Val(tb.Rows(0)(BookingContTypes(i, 0)).ToString), 0)
            Next
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            dgdContainer.EndEdit()
            Dim args As New List(Of Object) From {If(BookingId, "")}
            Dim sets As String = "", cancelled As Double = 0
            For i As Integer = 0 To dgdContainer.Rows.Count - 1
                Dim booked As Double = Val(dgdContainer.Item("Booked", i).Value & "")
                Dim c As Double = Val(dgdContainer.Item("CancelQty", i).Value & "")
                If c < 0 Or c > booked Then
                    DisplayMessage(True, BookingContTypes(i, 1) & ": cancel from 0 to " & booked & ".", "", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                cancelled += c
                args.Add(booked - c)
                sets &= IIf(sets = "", "", ", ") & BookingContTypes(i, 0) & " = @p" & (args.Count - 1)
            Next
            If cancelled = 0 Then
                DisplayMessage(True, "No container to cancel.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ExecParams("UPDATE ContainerOutboundNotify SET " & sets & " WHERE ContainerOutBoundNotifyId = @p0", args.ToArray)
            ExecParams("INSERT INTO BookingCancelLog (BookingNo, customer, DateCancel) VALUES (@p0, @p1, @p2)", UCase(WaitBookingNo & ""), mCompany, Getdate())
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            DisplayMessage(True, ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class

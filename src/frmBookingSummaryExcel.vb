Option Strict Off
Option Explicit On
Imports System.IO
' Booking Summary Week (frmContainerOutBoundNotify > Booking Summary Week): the active bookings
' (ContainerOutboundNotify) booked in the week (Monday to Sunday) of the chosen day, summed by market
' (bookings, each container type, TEU), in a grid; Excel writes it to a workbook. Its twins set before Load
' what differs: the period (a month, one day, or days chosen), the columns summed by (none: a list), and the
' supply orders ([Order]) instead of the bookings.
Public Class frmBookingSummaryExcel
    ''' <summary>"W" the week of dtpFrom, "M" its month, "D" that day, "C" the days chosen.</summary>
    Protected Period As String = "W"
    ''' <summary>The columns the rows are summed by; none for a list.</summary>
    Protected GroupKeys() As String = {"Market"}
    ''' <summary>The supply orders ([Order]) ordered in the period instead of the bookings booked in it.</summary>
    Protected Supplied As Boolean
    Private mSetting As Boolean
    ''' <summary>The rows shown, and the workbook Excel wrote last.</summary>
    Friend oTable As DataTable
    Friend ExcelFile As String = ""

    Private Sub frmBookingSummaryExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadMarkets(cboMarket)
            cboMarket.Text = "ALL"
            dtpTo.Enabled = (Period = "C")
            SetPeriod()
            QuerySummary()
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Moves the dates to the week, month or day of dtpFrom.</summary>
    Private Sub SetPeriod()
        If mSetting Then Exit Sub
        mSetting = True
        Dim d As Date = dtpFrom.Value.Date
        Select Case Period
            Case "W"
                dtpFrom.Value = d.AddDays(-((d.DayOfWeek + 6) Mod 7))
                dtpTo.Value = dtpFrom.Value.AddDays(6)
            Case "M"
                dtpFrom.Value = New Date(d.Year, d.Month, 1)
                dtpTo.Value = dtpFrom.Value.AddMonths(1).AddDays(-1)
            Case "D"
                dtpTo.Value = d
        End Select
        mSetting = False
    End Sub

    Private Sub dtpFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
        SetPeriod()
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        QuerySummary()
    End Sub

    Public Sub QuerySummary()
        Try
            Dim rows As DataTable = BookingRows(dtpFrom.Value, dtpTo.Value, False, MarketOf(cboMarket), Supplied)
            If GroupKeys.Length = 0 Then
                rows.Columns.Remove("ContainerOutBoundNotifyId")
                oTable = rows
            Else
                oTable = GroupBookings(rows, GroupKeys)
            End If
            dgdSummary.DataSource = oTable
            For i As Integer = 0 To BookingContTypes.GetUpperBound(0)
                dgdSummary.Columns(BookingContTypes(i, 0)).HeaderText = BookingContTypes(i, 1)
            Next
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    Private Sub cmdExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        Try
            If dgdSummary.RowCount = 0 Then
                DisplayMessage(True, IIf(gLang = "E", "No data.", "Không có dữ liệu!"))
                Exit Sub
            End If
            ExcelFile = Path.Combine(Path.GetTempPath(), Mid(Me.Name, 4) & "_" & dtpFrom.Value.ToString("yyyyMMdd") & "_" & dtpTo.Value.ToString("yyyyMMdd") & ".xls")
            WriteBookingExcel(dgdSummary, Me.Text & "  " & dtpFrom.Value.ToShortDateString & " - " & dtpTo.Value.ToShortDateString, ExcelFile)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub
End Class

' Builds the next payment-voucher number when either prefix checkbox changes, and opens print
' forms for the voucher in the grid. Each CheckedChanged handler reads the newest phieuchi row
' (highest stt) and takes the counter and the DDMMYY part from its sophieuchi. It then continues
' the counter, or restarts it when the month or year has changed, and writes the result into
' txtSophieuchi. The print menu handlers store the current row's PhieuchiID in a global
' (gPrintPhieuchiID, gPhieuchiID or gPhieuchiSITCID) and show another form, which reads that
' global. Button3 and Button4 hide and show GroupBox2.
Imports System.Drawing.Printing
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class frmPhieuchi
    Inherits System.Windows.Forms.Form

#Region "các hàm xử lý thêm nút TT vao phieu chi "
    ''' <summary>
    ''' Runs on every change of the checkbox, whether it is checked or unchecked, and overwrites
    ''' txtSophieuchi with a VCGBN number. The latest row is found whatever its prefix, so VCGBN and
    ''' MRGBN numbers share one running counter. An exception outside the inner Try blocks, such as
    ''' a sophieuchi with fewer than three dash-separated parts, lands in the outer Catch and leaves
    ''' the text box unchanged.
    ''' </summary>
    Private Sub CHKVCGBN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHKVCGBN.CheckedChanged
        Try
            Dim sola As Integer
            Dim ds As New DataSet
            Dim str, thang As String
            Dim check As Integer
            Dim namm As String
            sola = 0
            ds = New DataSet
            str = "select * from phieuchi where stt=(select max(stt) from phieuchi) "
            ds = ReadDataSet(str)
            If ds.Tables(0).Rows.Count > 0 Then
                ' solonnhat and SOTT are not declared in this handler, so the values set here stay
                ' available to other code after it returns.
                solonnhat = ds.Tables(0).Rows(0).Item("stt").ToString
                Dim sophieuchi As String = ds.Tables(0).Rows(0).Item("sophieuchi").ToString
                Dim ngoi As Char() = New Char(0) {}
                ngoi(0) = "-"
                ' Splitting "VCGBN-7-050324" on "-" gives a(1) = "7", the counter, and a(2) =
                ' "050324", day, month and year as DDMMYY. Substring(2, 2) then takes the month,
                ' "03".
                Dim a() As String = sophieuchi.Split(ngoi)
                SOTT = a(1)
                Dim namtruoc As String = a(2).Substring(2, 2)
                ' Month is an Integer stored into a String, so March becomes "3". The Select Case
                ' below pads it to "03" so it can be compared with the two-digit month taken from
                ' the old number.
                namm = CDate(uniqueidentifier.Getdate()).Date.Month
                Try
                    Select Case UCase(namm)
                        Case "1"
                            thang = "01"
                        Case "2"
                            thang = "02"
                        Case "3"
                            thang = "03"
                        Case "4"
                            thang = "04"
                        Case "5"
                            thang = "05"
                        Case "6"
                            thang = "06"
                        Case "7"
                            thang = "07"
                        Case "8"
                            thang = "08"
                        Case "9"
                            thang = "09"
                        Case "10"
                            thang = "10"
                        Case "11"
                            thang = "11"
                        Case "12"
                            thang = "12"
                    End Select
                    Try
                        ' Month and year are compared. A different month or year restarts the counter
                        ' at 1; the same month continues from the last counter plus one.
                        If thang <> namtruoc OrElse a(2).Substring(4, 2) <> uniqueidentifier.Getdate().Year.ToString.Remove(0, 2) Then
                            check = 1
                        Else
                            ' Example: the latest number "VCGBN-7-050324", read on any day of
                            ' March 2024, gives check = 8; read in April 2024, it gives check = 1.
                            ' If SOTT is not numeric, CInt throws and the inner Catch leaves check
                            ' at 0, which Math.Max below turns into 1.
                            check = CInt(SOTT) + 1
                        End If
                    Catch ex As Exception

                    End Try
                Catch ex As Exception

                End Try
            End If
            ' If the table is empty, the counter starts at 1. Day and month are padded to two
            ' digits and Remove(0, 2) keeps the last
            ' two year digits. Example: counter 7 on 5 March 2024 gives "VCGBN-7-050324".
            txtSophieuchi.Text = "VCGBN-" & Math.Max(check, 1).ToString + "-" & IIf(uniqueidentifier.Getdate().Day < 10, "0" + uniqueidentifier.Getdate().Day.ToString, uniqueidentifier.Getdate().Day.ToString) + uniqueidentifier.Getdate().Month.ToString("00") + uniqueidentifier.Getdate().Year.ToString.Remove(0, 2)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same numbering as the VCGBN handler, but it writes an MRGBN prefix. It reads the same latest
    ''' row, so the counter continues across both prefixes.
    ''' </summary>
    Private Sub CHKMTGBN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHKMTGBN.CheckedChanged
        Try
            Dim sola As Integer
            Dim ds As New DataSet
            Dim str, thang As String
            Dim check As Integer
            Dim namm As String
            sola = 0
            ds = New DataSet
            str = "select * from phieuchi where stt=(select max(stt) from phieuchi) "
            ds = ReadDataSet(str)
            If ds.Tables(0).Rows.Count > 0 Then
                solonnhat = ds.Tables(0).Rows(0).Item("stt").ToString
                Dim sophieuchi As String = ds.Tables(0).Rows(0).Item("sophieuchi").ToString
                Dim ngoi As Char() = New Char(0) {}
                ngoi(0) = "-"
                Dim a() As String = sophieuchi.Split(ngoi)
                SOTT = a(1)
                Dim namtruoc As String = a(2).Substring(2, 2)
                namm = CDate(uniqueidentifier.Getdate()).Date.Month
                Try
                    Select Case UCase(namm)
                        Case "1"
                            thang = "01"
                        Case "2"
                            thang = "02"
                        Case "3"
                            thang = "03"
                        Case "4"
                            thang = "04"
                        Case "5"
                            thang = "05"
                        Case "6"
                            thang = "06"
                        Case "7"
                            thang = "07"
                        Case "8"
                            thang = "08"
                        Case "9"
                            thang = "09"
                        Case "10"
                            thang = "10"
                        Case "11"
                            thang = "11"
                        Case "12"
                            thang = "12"
                    End Select
                    Try
                        If thang <> namtruoc OrElse a(2).Substring(4, 2) <> uniqueidentifier.Getdate().Year.ToString.Remove(0, 2) Then
                            check = 1
                        Else
                            check = CInt(SOTT) + 1
                        End If
                    Catch ex As Exception

                    End Try
                Catch ex As Exception

                End Try
            End If
            ' Example: check 8 on 15 November 2024 gives "MRGBN-8-151124".
            txtSophieuchi.Text = "MRGBN-" & Math.Max(check, 1).ToString + "-" & IIf(uniqueidentifier.Getdate().Day < 10, "0" + uniqueidentifier.Getdate().Day.ToString, uniqueidentifier.Getdate().Day.ToString) + uniqueidentifier.Getdate().Month.ToString("00") + uniqueidentifier.Getdate().Year.ToString.Remove(0, 2)
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Hides GroupBox2; Button4 shows it again.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Me.GroupBox2.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try

            Me.GroupBox2.Visible = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hands the current voucher to FrmPhieutamung through gPrintPhieuchiID, which that form's
    ''' Button1_Click reads when it fills its Excel template.
    ''' </summary>
    Private Sub BELSATECToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BELSATECToolStripMenuItem.Click


        On Error GoTo Err_Handler
        ' At least one selected row is required, but the ID is read from CurrentRow, so the row
        ' that holds the current cell is the one used. Any runtime error jumps to Err_Handler and
        ' is shown through msgErr.
        Dim So_Row As Integer = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If So_Row = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        Dim f As FrmPhieutamung
        Dim index As Integer
        If dgdTaxInvoice.Rows.Count > 0 Then
            index = dgdTaxInvoice.CurrentRow.Index
        Else
            Exit Sub
        End If
        ' FrmPhieutamung reads this global only when its export button is clicked, not when it is
        ' created. A later choice from these menus therefore replaces the ID used by a window that
        ' is already open.
        gPrintPhieuchiID = dgdTaxInvoice.Item("PhieuchiID", index).Value.ToString.Trim()
        f = New FrmPhieutamung()
        f.Show()
        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    ''' <summary>
    ''' Same checks as the BELSATEC handler, but the ID goes into gPhieuchiID and frmPrintPhieuchi
    ''' is shown.
    ''' </summary>
    Private Sub DALNORELToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DALNORELToolStripMenuItem.Click

        On Error GoTo Err_Handler
        Dim So_Row As Integer = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If So_Row = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        Dim f As frmPrintPhieuchi
        Dim index As Integer
        If dgdTaxInvoice.Rows.Count > 0 Then
            index = dgdTaxInvoice.CurrentRow.Index
        Else
            Exit Sub
        End If
        gPhieuchiID = dgdTaxInvoice.Item("PhieuchiID", index).Value.ToString.Trim()
        f = New frmPrintPhieuchi()
        f.Show()
        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Sub

    Private Sub cboloai_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboloai.SelectedIndexChanged

    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label32.Click, Label33.Click, Label31.Click, Label29.Click, Label28.Click, Label26.Click, Label23.Click

    End Sub

    ''' <summary>
    ''' Shares gPrintPhieuchiID with the BELSATEC handler but opens FrmPhieutamungALVARA.
    ''' </summary>
    Private Sub ALVARAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALVARAToolStripMenuItem.Click
        On Error GoTo Err_Handler
        Dim So_Row As Integer = dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If So_Row = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        Dim f As FrmPhieutamungALVARA
        Dim index As Integer
        If dgdTaxInvoice.Rows.Count > 0 Then
            index = dgdTaxInvoice.CurrentRow.Index
        Else
            Exit Sub
        End If
        gPrintPhieuchiID = dgdTaxInvoice.Item("PhieuchiID", index).Value.ToString.Trim()
        f = New FrmPhieutamungALVARA()
        f.Show()
        Exit Sub
Err_Handler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ''' <summary>
    ''' Cash Loan ALVARA: the cash-loan slip of the current voucher, handed over in gPhieuchiSITCID.
    ''' </summary>
    Private Sub CashLoanALVARAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashLoanALVARAToolStripMenuItem.Click
        ' CurrentRow is tested first, and OrElse short-circuits, so CurrentRow.Index below is
        ' never read from Nothing.
        If dgdTaxInvoice.CurrentRow Is Nothing OrElse dgdTaxInvoice.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48)
            Exit Sub
        End If
        gPhieuchiSITCID = dgdTaxInvoice.Item("PhieuchiID", dgdTaxInvoice.CurrentRow.Index).Value.ToString.Trim()
        Dim f As New frmPrintPhieuchiALVARA()
        f.Show()
    End Sub
End Class

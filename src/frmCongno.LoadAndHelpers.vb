Partial Public Class frmCongno
    Inherits System.Windows.Forms.Form

    Private Sub frmCongno_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            mStatus = "Normal"
            mStatusF = "Normal"
            mStatusHT = "Normal"
            mStatusKH = "Normal"
            mStatusHF = "Normal"
            mStatusCS = "Normal"
            mStatusCC = "Normal"
            SetDefaultGrid(dgdContianerOutboundNotify, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            SetDefaultGrid(dgdFreight, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            fraUpdate.Visible = False
            Cursor = Cursors.WaitCursor
            QueryContainerOutboundNotify(mFilter, 1, 0)
            LoadComboFind(cboFind, dgdContianerOutboundNotify)
            TickDisplayItems(smnuDisplay, dgdContianerOutboundNotify)
            If gOptCurProfile <> "CALTEZA_IOB" Then
                objProfile.Profile(gOptCurProfile, Me.Name, "Get")
            End If
            Cursor = Cursors.Default
            reText(mStatus)
            SetMenu(True)
            ReFormat()
            Try
                Me.BackColor = gMaunen
            Catch ex As Exception
            End Try
        Catch ex As Exception
            MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Sub reText(ByVal mStatus As String)
        If mStatus = "Normal" Then
            Me.Text = "Công nợ Freight-Handling-Commission"
        ElseIf mStatus = "Edit" Then
            Me.Text = "Công nợ Freight-Handling-Commission -> Edit."
        ElseIf mStatus = "Add" Then
            Me.Text = "Công nợ Freight-Handling-Commission -> Add."
        End If
    End Sub

    Private Sub SetMenu(ByRef argVisible As Boolean)
        On Error GoTo ErrHandler
        smnuSearch.Enabled = argVisible
        smnuAdd.Enabled = argVisible
        smnuDelete.Enabled = argVisible
        smnuDisplay.Enabled = argVisible
        smnuEdit.Enabled = argVisible
        smnuExportExcel.Enabled = argVisible
        ThToolStripMenuItem.Enabled = argVisible
        CopyToolStripMenuItem.Enabled = argVisible
        RefreshToolStripMenuItem.Enabled = argVisible
        smnuPrint.Enabled = True
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub ReFormat()
        On Error GoTo ErrHandler
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8
        dgdContianerOutboundNotify.Width = Me.Width - 30
        dgdContianerOutboundNotify.Height = Me.Height - dgdContianerOutboundNotify.Top - IIf(fraUpdate.Visible, fraUpdate.Height + 50, 50)
        fraUpdate.Width = Me.Width - 30
        fraUpdate.Top = dgdContianerOutboundNotify.Top + dgdContianerOutboundNotify.Height + 5
        cmdFind.Left = txtContainerOutboundNotify.Left + txtContainerOutboundNotify.Width + 10
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    ' Fills the booking tab from row index of the booking grid.
    Sub ReFreshData(ByVal index As Integer)
        ReFreshData(tab, dgdContianerOutboundNotify, index)
    End Sub

    ' The booking tab's boxes, each with the booking grid's column it shows; frmCongnoHandling's tab
    ' and grid are the same.
    Friend Shared Sub ReFreshData(ByVal booking As Control, ByVal grid As DataGridView, ByVal index As Integer)
        Try
            For Each pair As String In New String() {"txtfileno:fileno", "txtBillNo:BillNo", "txtETD:LeavingDate", "txtPOL:PortOfLoading", _
                    "txtOPL:Tranship", "txtCommondity:Commodity", "txtCanvasCode:SaleCode", "txtPOD:PortOfUnLoading", "txtFDEST:Destination", _
                    "txtCusName:Company", "txtServiceContract:ServiceContract", "txtremarksBooking:ReMarks"}
                Dim p() As String = pair.Split(":"c)
                booking.Controls(p(0)).Text = grid(p(1), index).Value.ToString
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ' True when the booking mContainerOutboundNotifyId already has freight (CheckFreight is True when it has none).
    Function CheckExist() As Boolean
        Return Not CheckFreight(mContainerOutboundNotifyId)
    End Function

    ' The Excel column after col: "A" -> "B", "Z" -> "AA", "AZ" -> "BA"; "" -> "A".
    Function SetCell(ByVal col As String) As String
        Dim n As Integer = 0
        For Each c As Char In col.ToUpper()
            n = n * 26 + (AscW(c) - 64)
        Next
        n += 1
        Dim s As String = ""
        Do While n > 0
            s = ChrW(65 + (n - 1) Mod 26) & s
            n = (n - 1) \ 26
        Loop
        Return s
    End Function

    ' Makes the dated file name legal: drops "/" and ":" after the drive ("c:\").
    Function ProccessString(ByVal fileName As String) As String
        Dim head As String = ""
        If fileName.Length > 2 AndAlso fileName.Substring(1, 2) = ":\" Then
            head = fileName.Substring(0, 3)
            fileName = fileName.Substring(3)
        End If
        Return head & fileName.Replace("/", "-").Replace(":", "-")
    End Function

End Class

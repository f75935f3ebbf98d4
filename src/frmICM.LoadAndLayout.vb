Partial Public Class frmICM
    Inherits System.Windows.Forms.Form

    Private Sub frmICM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call loadcbo()
            mStatus = "Normal"
            blnUpdated = False
            SetDefaultGrid(dgdCustomer, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
            mICMid = "{00000000-0000-0000-0000-000000000000}"
            '-------------------------------
            Me.Cursor = Cursors.WaitCursor
            fraUpdate.Visible = False
            Call Query(mFilter, 1, 0)
            If gOptCurProfile <> "CALTEZA_IOB" Then
                Call objProfile.Profile(gOptCurProfile, Me.Name, "Get")
            End If
            Me.Height = CShort(ctrFrmMain.Height * 0.9)
            Me.Width = CShort(ctrFrmMain.Width * 0.85)
            Me.Cursor = Cursors.Default

            ReFormat()
            '------------------------normal mode
            Try
                Me.BackColor = gMaunen
                fraUpdate.BackColor = gMauFra
            Catch ex As Exception
            End Try
            '-------------------
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub ReFormat()
        On Error GoTo LERR
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
        Me.Left = 0
        Me.Height = frmMain.Height - 10 - Me.Top
        Me.Width = frmMain.Width - 8
        dgdCustomer.Width = Me.Width - 50
        If Me.Width > 610 Then
            dgdCustomer.Height = Me.Height - 60 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 145, 80)
        Else
            dgdCustomer.Height = Me.Height - 90 - IIf(fraUpdate.Visible = True, fraUpdate.Height + 115, 80)
        End If

        fraUpdate.Width = Me.Width - 50
        fraUpdate.Top = dgdCustomer.Height + dgdCustomer.Top + 40
        Exit Sub
LERR:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Function MakeQueryCharge(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1) As String
        On Error GoTo LERR
        MakeQueryCharge = " select customerid,customer_code,icmno,dateicm,icmid,maincode,salename,taxcode,tilecom,phuphicourier,company,sotaikhoan,EnglishName,a1,a2,a4,a5 "
        MakeQueryCharge = MakeQueryCharge & "  From icm left join customer on customer.customer_id=icm.customerid "
        MakeQueryCharge = MakeQueryCharge & " WHERE (icm.continued = '1') "
        If Not IsNothing(argCriteria) And argCriteria <> "" Then
            MakeQueryCharge = MakeQueryCharge & argCriteria
        Else
            Exit Function
        End If
        Exit Function
LERR:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Function
End Class

' Validates and looks up vouchers on the form. CheckData guards the voucher number before a save,
' and mStatus decides whether its duplicate check runs. cmdCancel_Click returns the form to Normal
' state, Querybank fills cboBank, and cmdFind_Click locates rows in dgdTaxInvoice by the column
' picked in cboFind.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient


Partial Public Class frmPhieuchi
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region 

#Region "Declare variable"
#End Region

#Region "Functions & Subs"

	''' <summary>
	''' Validates the voucher form before saving. Returns False when the voucher number is
	''' empty, when the renamed number also exists, or when the check fails; a duplicate number is renamed.
	''' </summary>
	Private Function CheckData() As Boolean
		On Error GoTo ErrorHandler

		CheckData = True
		Dim rs As ADODB.Recordset
		Dim strSQL As String, s_master As String = ""

        Dim ds As New DataSet
        Dim strsql1 As String
		If mStatus = "Add" Then
			' Single quotes are doubled so that a number such as A'1 stays inside the SQL literal
			' as A''1.
			strsql1 = " select soPhieuchi from Phieuchi where soPhieuchi='" & txtSophieuchi.Text.Replace("'", "''") & "'"
            ds = ReadDataSet(strsql1)
			If ds.Tables(0).Rows.Count > 0 Then
                DisplayMessage(True, "Số phiếu chi đã có !, Số này sẽ tự động thêm -1 phía sau.", "", 48)
                ' The result stays True unless the suffixed number also exists, so the caller carries
                ' on with the suffixed number, e.g. PC001 becomes PC001-1.
                txtSophieuchi.Text = txtSophieuchi.Text & "-1"
                ' Only one suffix is tried, so if PC001-1 also exists the check returns False.
                If ReadParams("select soPhieuchi from Phieuchi where soPhieuchi=@p0", txtSophieuchi.Text).Rows.Count > 0 Then CheckData = False
                ' Leaving here skips the empty-number check below.
                Exit Function
			End If
		End If

		Dim ID As String
		If mStatus = "Add" Then
			ID = "{00000000-0000-0000-0000-000000000000}"

		End If
		' An empty number fails in every mode, and its message is gathered in s_master and shown
		' once.
		If Len(txtSophieuchi.Text) = 0 Then
			CheckData = False
			s_master = s_master & "Số phiếu thu không hợp lệ .Please check again."
		End If
		If s_master <> "" Then
			DisplayMessage(True, s_master, "", 48)
			Exit Function

		End If
		Exit Function
ErrorHandler:
		' Any runtime error, such as a failed query, fails the check and shows its text.
		CheckData = False
		DisplayMessage(True, Err.Description, "", 48)

	End Function


#End Region


	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		On Error GoTo ErrorHandler
		fraUpdate.Visible = False
		ReFormat()
		Me.SetMenu(True)
		' Status is set before reText so that the controls are refreshed for Normal rather than
		' for the previous mode.
		mStatus = "Normal"
		reText(mStatus)
		dgdTaxInvoice.Enabled = True
		Exit Sub
ErrorHandler:
		DisplayMessage(True, Err.Description, "", 48)

	End Sub

    Public Sub Querybank()
        On Error GoTo ErrorHandler
        Dim key, text, sql As String
        key = "bank"
        text = "bank"
        sql = "Select distinct bank From ACCOUNTBANK Order By bank "
        ' Key and text are both the bank column, so each item's value equals its shown name.
        loadDataToObject(Me.cboBank, sql, key, text)
        Exit Sub
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrorHandler

        Dim key, fname As String
        fname = "Sophieuchi,sohd,mblcarrier,bank,Company"
        key = MakeFilter(txtShipper.Text, " ")
        ' The search runs only when text is entered and the selected find option resolves to a
        ' non-empty ID; otherwise the click does nothing.
        If txtShipper.Text.Trim <> "" And FindValueID(cboFind, cboFind.Text.Trim) <> "" Then
            FindCombo(txtShipper.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdTaxInvoice)
        End If
        Exit Sub
ErrorHandler:
        DisplayMessage(True, Err.Description, "", 48)
    End Sub

End Class

Option Strict Off
Option Explicit On
' Tỷ giá (Tools › Option › Currency): the rates of table CURRENCY, each a currency, its rate to VND and the
' time from which it holds (UPDATETIME). tigia (Module_CSCL) reads the latest rate on or before a date, so a
' new rate is a new row; Edit mends a row that is not approved, Delete removes it, Approve locks it.
Public Class frmCurrency
    ''' <summary>"Normal", "Add" or "Edit": what cmdOK does with the update frame.</summary>
    Private mStatus As String
    Private mCurrencyID As String
    Public blnUpdated As Boolean
    Friend oTable As DataTable

    Private Sub frmCurrency_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mStatus = "Normal"
        fraUpdate.Visible = False
        SetDefaultGrid(dgdCurrency, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        Me.BackColor = gMaunen
        fraUpdate.BackColor = gMauFra
        QueryCurrency()
    End Sub

    Private Sub QueryCurrency(Optional ByVal location As Integer = 0)
        Try
            oTable = ReadTable("SELECT CurrencyID, currency, exchange, updatetime, Approve FROM CURRENCY WHERE ISNULL(continued, 1) = 1 ORDER BY currency, updatetime DESC")
            dgdCurrency.DataSource = oTable
            dgdCurrency.Columns("CurrencyID").Visible = False
            If location > 0 And location < dgdCurrency.RowCount Then dgdCurrency.CurrentCell = dgdCurrency.Rows(location).Cells("currency")
            InsertAutoNumberToGrid(dgdCurrency)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub SetMenu(ByVal argVisible As Boolean)
        MenuStrip.Enabled = argVisible
        dgdCurrency.Enabled = argVisible
        fraUpdate.Visible = Not argVisible
        Me.Text = IIf(argVisible, "Currency", "Currency -> " & mStatus & ".")
    End Sub

    Private Function NoRight() As Boolean
        DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
        Return False
    End Function

    ''' <summary>The current row, unless it is approved (then it is only read).</summary>
    Private Function EditableRow() As Boolean
        If dgdCurrency.CurrentRow Is Nothing Then Return False
        If CBool(IIf(IsDBNull(dgdCurrency.CurrentRow.Cells("Approve").Value), False, dgdCurrency.CurrentRow.Cells("Approve").Value)) Then Return NoRight()
        Return True
    End Function

    Private Sub smnuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuAdd.Click
        If mStatus <> "Normal" Or Not UserRight("frmCurrency", "Add") Then NoRight() : Exit Sub
        mStatus = "Add"
        txtCurrency.Text = "" : txtExchange.Text = "" : dtpUpdateTime.Value = Now
        If dgdCurrency.CurrentRow IsNot Nothing Then txtCurrency.Text = dgdCurrency.CurrentRow.Cells("currency").Value.ToString
        SetMenu(False)
    End Sub

    Private Sub smnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEdit.Click
        If mStatus <> "Normal" Or Not UserRight("frmCurrency", "Edit") Then NoRight() : Exit Sub
        If Not EditableRow() Then Exit Sub
        Dim r As DataGridViewRow = dgdCurrency.CurrentRow
        mCurrencyID = r.Cells("CurrencyID").Value.ToString
        txtCurrency.Text = r.Cells("currency").Value.ToString
        txtExchange.Text = r.Cells("exchange").Value.ToString
        If IsDate(r.Cells("updatetime").Value) Then dtpUpdateTime.Value = CDate(r.Cells("updatetime").Value)
        mStatus = "Edit"
        SetMenu(False)
    End Sub

    ''' <summary>Removes the rate, as tigia reads every row of CURRENCY.</summary>
    Private Sub smnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuDelete.Click
        Try
            If Not UserRight("frmCurrency", "Delete") Then NoRight() : Exit Sub
            If Not EditableRow() Then Exit Sub
            Dim r As DataGridViewRow = dgdCurrency.CurrentRow
            If ConfirmMessage(True, "Delete the rate: " & r.Cells("currency").Value.ToString & " " & r.Cells("exchange").Value.ToString) <> MsgBoxResult.Ok Then Exit Sub
            ExecParams("DELETE FROM CURRENCY WHERE CurrencyID = @p0", r.Cells("CurrencyID").Value.ToString)
            blnUpdated = True
            QueryCurrency(r.Index)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Approves the rate, or withdraws the approval (as frmHoadonvaora's twin ApproveCurrency).</summary>
    Private Sub smnuApprove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuApprove.Click
        Try
            If dgdCurrency.CurrentRow Is Nothing Then Exit Sub
            If Not UserRight("frmCurrency", "Approve") Then NoRight() : Exit Sub
            Dim location As Integer = dgdCurrency.CurrentRow.Index
            ExecParams("UPDATE CURRENCY SET Approve = CASE WHEN ISNULL(Approve, 0) = 1 THEN 0 ELSE 1 END WHERE CurrencyID = @p0", dgdCurrency.CurrentRow.Cells("CurrencyID").Value.ToString)
            QueryCurrency(location)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim cur As String = UCase(Trim(txtCurrency.Text))
            If cur = "" Or cur.Length > 10 Then
                DisplayMessage(True, "The currency is invalid. Please check again.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Not IsNumeric(txtExchange.Text) OrElse CDbl(txtExchange.Text) <= 0 Then
                DisplayMessage(True, "The exchange rate is invalid. Please check again.", "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim location As Integer = 0
            If mStatus = "Add" Then
                ExecParams("INSERT INTO CURRENCY (CurrencyID, currency, exchange, updatetime, Approve, continued) VALUES (@p0, @p1, @p2, @p3, 0, 1)", _
                           NewId(), cur, CDbl(txtExchange.Text), dtpUpdateTime.Value)
            ElseIf mStatus = "Edit" Then
                location = dgdCurrency.CurrentRow.Index
                ExecParams("UPDATE CURRENCY SET currency = @p1, exchange = @p2, updatetime = @p3 WHERE CurrencyID = @p0", _
                           mCurrencyID, cur, CDbl(txtExchange.Text), dtpUpdateTime.Value)
            End If
            mStatus = "Normal"
            SetMenu(True)
            blnUpdated = True
            QueryCurrency(location)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        mStatus = "Normal"
        SetMenu(True)
    End Sub

    Private Sub smnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        Close()
    End Sub
End Class

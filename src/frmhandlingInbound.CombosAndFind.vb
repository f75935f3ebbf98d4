' Fills the charge and currency combo boxes from the database, returns the form from an edit to
' its normal state on cancel, and searches the port grid. The search uses the typed text and the
' value ID of the field chosen in the find combo. Errors are caught and shown in message boxes
' rather than passed to callers.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data
Imports ADODB
Partial Public Class frmhandlingInbound
	Inherits DevComponents.DotNetBar.Office2007Form

#Region "Combo Box Query"
    Sub QueryCombo()
        Try
            ' ComboBox
            Dim myValueField As String = "Charge_ID"
            Dim myAvailableField As String = "Charge_Code"
            Dim mySQL As String = "Select * From Charge where Continued=1 Order By Charge_Code asc"
            ' Only charges with Continued=1 are listed, sorted by code; Charge_ID is the value and
            ' Charge_Code is the shown text.
            loadDataToObject(cbocharge, mySQL, myValueField, myAvailableField)

            'currency
            mySQL = "Select Currency  from Currency"
            Dim rst As New DataSet
            rst = ReadDataSet(mySQL)
            cbocurr.Items.Clear()
            For i As Integer = 0 To rst.Tables(0).Rows.Count - 1
                Me.cbocurr.Items.Add(rst.Tables(0).Rows(i).Item("Currency"))
            Next
            ' Picking the first entry keeps the currency combo from starting blank whenever any
            ' currency exists.
            If cbocurr.Items.Count > 0 Then cbocurr.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
#End Region
#Region "Add - Update"

    Private Function CheckData() As Boolean
        On Error GoTo ErrorHandler
        Return True
ErrorHandler:
        MsgBox(msgErr(Me, Err.Description, ""))

    End Function


#End Region

#Region "Cancel_Click"
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error GoTo ErrHandler
        fraUpdate.Visible = False
        ReFormat()
        SetMenu(True)
        ' The status is reset before reText, which takes it as its argument.
        mStatus = "Normal"
        reText(mStatus)

        dgdPort.Enabled = True
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
#End Region

    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        On Error GoTo ErrHandler
        Dim mySQL As String

        mySQL = MakeFilter(txtPort.Text, " ")
        ' The search runs only when both the search text and the find combo's value ID are
        ' non-empty.
        If Not txtPort.Text.Trim = "" And Not FindValueID(cboFind, cboFind.Text.Trim) = "" Then
            FindCombo(txtPort.Text.Trim, FindValueID(cboFind, cboFind.Text.Trim), dgdPort)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

End Class

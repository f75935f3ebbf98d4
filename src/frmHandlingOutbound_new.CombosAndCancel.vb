' Fills the form's charge and currency combo boxes from the database and handles the Cancel
' button. Cancel leaves editing by hiding the update panel, restoring the menus, setting the
' shared mStatus back to "Normal" and re-enabling the port grid.
Imports ADODB
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource

Partial Public Class frmHandlingOutbound_new
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region 

#Region "Cut,Copy,Past,Query,ReFrom"
	Public Sub QueryCombo() 'ham nay nap tat cac cac vao cac combo
		Try
            Dim sql As String
            ' combo charge
            Dim col_value As String = "Charge_ID"
            Dim col_name As String = "Charge_Code"
            ' Only charges with Continued=1 are listed, sorted by code; Charge_ID is the stored
            ' value and Charge_Code the shown text.
            sql = "Select * From Charge where Continued=1 Order By Charge_Code asc"
            loadDataToObject(Me.cbocharge, sql, col_value, col_name)
            'combo loại tiền
            sql = "Select Currency  from Currency"
            Dim ds As DataSet = New DataSet
            ds = ReadDataSet(sql)
            ' Clearing first keeps repeated calls from duplicating currencies.
            Me.cbocurr.Items.Clear()
            Dim i As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1 Step 1
                Me.cbocurr.Items.Add(ds.Tables(0).Rows(i).Item("Currency"))
            Next
            ' Index 0 is set only when rows came back, since selecting it in an empty list would
            ' throw.
            If Me.cbocurr.Items.Count > 0 Then
                Me.cbocurr.SelectedIndex = 0
            End If

		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
	End Sub
	Private Function CheckData() As Boolean
       On Error GoTo ErrHandler
        'Chi hop le neu het cac bien ma khong bi loi, 
		Exit Function
ErrHandler: 
        MsgBox(msgErr(Me, Err.Description, ""))
	End Function
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		On Error GoTo ErrorHandler
		Me.fraUpdate.Visible = False
		ReFormat()
		SetMenu(True)
		mStatus = "Normal"
		' mStatus is updated first so reText receives the Normal state.
		reText(mStatus)
		Me.dgdPort.Enabled = True
		Exit Sub
ErrorHandler: 
		MsgBox(msgErr(Me, Err.Description, ""))
	End Sub
#End Region
End Class

' Lets the user build up to two filter conditions on the columns listed in FilterList for
' frmListBaseMaster and turns them into a SQL fragment that the caller reads from strQuery. On
' load, both field combos are filled from strFilterSelect through loadDataToObject, and both
' position combos get the same fixed entries: Any, 1 to 10, At the end, and six comparison
' operators. On OK, FilType gives each field a type code that picks how its condition is written;
' the two conditions are joined with AND or OR, and the choices are kept in the mOld fields. Those
' fields are only restored when this same instance is loaded again.
Imports ADODB
Imports System.Data.DataTable
Imports System.Data.OleDb
''' <summary>
''' Dialog result is left in strQuery. "Cancel" means the user backed out, "" means show all
''' records, and a fragment starting with "and " is meant to be appended to an existing WHERE
''' clause. If OK is pressed with both values blank, strQuery is "" too.
''' </summary>
Friend Class frmFilterBaseMaster
    ''' <summary>
    ''' Only the OK, Cancel and All handlers assign this; closing the form any other way leaves
    ''' whatever it held before.
    ''' </summary>
    Public strQuery As String
    ''' <summary>
    ''' Only touched in FormClosed, where it is closed if it is open.
    ''' </summary>
    Dim rsFilter As New ADODB.Recordset
    ''' <summary>
    ''' FieldId is pasted straight into the generated SQL as the column expression, and Caption is
    ''' the label shown; both field combos use this same query.
    ''' </summary>
    Const strFilterSelect As String = "SELECT FieldId, Caption FROM FilterList WHERE TableId = 'frmListBaseMaster' ORDER BY Sequence "
    ''' <summary>
    ''' Last confirmed choices, written in cmdOK_Click; Load restores the fields (by caption) and
    ''' the values, but always resets both positions to Any.
    ''' </summary>
    Dim mOldField, mOldField1 As String, mOldValue, mOldValue1 As String, mOldPosition, mOldPosition1 As String
    Public mBalanceSheet As String, mHavingTransactions As Boolean
    ''' <summary>
    ''' Builds each condition separately, then combines them; every Exit Sub and any error leave the
    ''' dialog open with strQuery unchanged. Both rows are checked even when a value box is blank,
    ''' so an invalid type and position pair on an unused row still blocks OK.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrHandler
        Dim strFil, mQuery2 As String, mQuery5 As Short
        strFil = "" : mQuery2 = ""
        Dim tfil As String
        tfil = ""
        ' The code branches on the codes C, D, N and B: C and D values are quoted and matched as
        ' text, N values must pass IsNumeric and go in unquoted, and B values become 0 or 1.
        tfil = FilType("frmListBaseMaster", CType(dbcField.SelectedItem, PDSAListItemString).ID)
        If tfil = "B" Then
            ' Only the first letter counts, case-insensitively: "c" or "C..." gives 1, anything
            ' else, including blank, gives 0.
            mQuery5 = IIf(UCase(Microsoft.VisualBasic.Left(txtValue.Text, 1)) = "C", 1, 0)
        End If
        ' Position ID 0 means contains, 1 to 10 means starts at that character, 11 means ends
        ' with, and 12 to 17 compare using the operator shown in the combo. D fields get the same
        ' contains match on their style-3 (dd/mm/yy) text, whatever position is chosen.
        Select Case CType(cboPosition.SelectedItem, PDSAListItemNumeric).ID
            Case 0
                If tfil = "C" Then
                    ' Single quotes are doubled so the value stays inside the literal; for
                    ' example, value O'Hara on column Name gives Name LIKE N'%O''Hara%'.
                    strFil = CType(dbcField.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & Replace(txtValue.Text, "'", "''") & "%' "
                ElseIf tfil = "D" Then
                    strFil = "CONVERT(varchar(50)," & CType(dbcField.SelectedItem, PDSAListItemString).ID & ",3) LIKE '%" & Replace(txtValue.Text, "'", "''") & "%' "
                Else
                    Call MsgBox("Type is not valid")
                    Exit Sub
                End If
            Case 1 To 10
                If tfil = "C" Then
                    ' The compared length is the length of the typed value. For example, position
                    ' 3 and value AB give SUBSTRING(Code,3,2) = 'AB '; the trailing space in the
                    ' literal still matches because SQL Server pads strings for = comparisons.
                    strFil = "SUBSTRING(" & CType(dbcField.SelectedItem, PDSAListItemString).ID & "," & CType(cboPosition.SelectedItem, PDSAListItemNumeric).ID & "," & Len(txtValue.Text) & _
                           ") = '" & Replace(txtValue.Text, "'", "''") & " '"
                ElseIf tfil = "D" Then
                    strFil = "CONVERT(varchar(50)," & CType(dbcField.SelectedItem, PDSAListItemString).ID & ",3) LIKE '%" & Replace(txtValue.Text, "'", "''") & "%' "
                Else
                    Call MsgBox("Type is not valid")
                    Exit Sub
                End If
            Case 11
                If tfil = "C" Then
                    ' Only a leading wildcard is used, so the value XY matches text ending in XY.
                    strFil = CType(dbcField.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & Replace(txtValue.Text, "'", "''") & "' "
                ElseIf tfil = "D" Then
                    strFil = "CONVERT(varchar(50)," & CType(dbcField.SelectedItem, PDSAListItemString).ID & ",3) LIKE '%" & Replace(txtValue.Text, "'", "''") & "%' "
                Else
                    Call MsgBox("Type is not valid")
                    Exit Sub
                End If

            Case 12 To 17
                If tfil = "C" Then
                    ' The combo text itself is the SQL operator, so for example ID 14 with value
                    ' 100 gives Code < N'100', which compares strings, not numbers.
                    strFil = CType(dbcField.SelectedItem, PDSAListItemString).ID & " " & cboPosition.Text.Trim & " N'" & Replace(txtValue.Text, "'", "''") & "' "
                ElseIf tfil = "B" Then
                    ' No spaces are added, so for example operator = with value "c" gives
                    ' Active=1.
                    strFil = CType(dbcField.SelectedItem, PDSAListItemString).ID & cboPosition.Text.Trim & mQuery5 & " "
                ElseIf tfil = "N" Then
                    If (IsNumeric(txtValue.Text.Trim)) Then
                        ' The trimmed text is only checked with IsNumeric; the untrimmed text goes
                        ' through ENumToVNum and is then appended unquoted.
                        strFil = CType(dbcField.SelectedItem, PDSAListItemString).ID & cboPosition.Text.Trim & ENumToVNum(txtValue.Text) & " "
                    Else
                        Call MsgBox("The value is not valid")
                        Exit Sub
                    End If
                ElseIf tfil = "D" Then
                    strFil = "CONVERT(varchar(50)," & CType(dbcField.SelectedItem, PDSAListItemString).ID & ",3) LIKE '%" & Replace(txtValue.Text, "'", "''") & "%' "
                End If
        End Select
        ' The second condition repeats the first using the second row of controls, and its result
        ' goes into mQuery2. mQuery5 is reassigned here only for a B field, which is the only
        ' branch that reads it.
        tfil = ""
        tfil = FilType("frmListBaseMaster", CType(dbcField1.SelectedItem, PDSAListItemString).ID)
        If tfil = "B" Then
            mQuery5 = IIf(UCase(Microsoft.VisualBasic.Left(txtValue1.Text, 1)) = "C", 1, 0)
        End If
        Select Case CType(cboPosition1.SelectedItem, PDSAListItemNumeric).ID
            Case 0
                If tfil = "C" Then
                    mQuery2 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & Replace(txtValue1.Text, "'", "''") & "%' "
                ElseIf tfil = "D" Then
                    mQuery2 = "CONVERT(varchar(50)," & CType(dbcField1.SelectedItem, PDSAListItemString).ID & ",3) LIKE '%" & Replace(txtValue1.Text, "'", "''") & "%' "
                Else
                    Call MsgBox("Type is not valid")
                    Exit Sub
                End If
            Case 1 To 10
                If tfil = "C" Then
                    mQuery2 = "SUBSTRING(" & CType(dbcField1.SelectedItem, PDSAListItemString).ID & "," & CType(cboPosition1.SelectedItem, PDSAListItemNumeric).ID & "," & Len(txtValue1.Text) & _
                           ") = '" & Replace(txtValue1.Text, "'", "''") & " '"
                ElseIf tfil = "D" Then
                    mQuery2 = "CONVERT(varchar(50)," & CType(dbcField1.SelectedItem, PDSAListItemString).ID & ",3) LIKE '%" & Replace(txtValue1.Text, "'", "''") & "%' "
                Else
                    Call MsgBox("Type is not valid")
                    Exit Sub
                End If
            Case 11
                If tfil = "C" Then
                    mQuery2 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & Replace(txtValue1.Text, "'", "''") & "' "
                ElseIf tfil = "D" Then
                    mQuery2 = "CONVERT(varchar(50)," & CType(dbcField1.SelectedItem, PDSAListItemString).ID & ",3) LIKE '%" & Replace(txtValue1.Text, "'", "''") & "%' "
                Else
                    Call MsgBox("Type is not valid")
                    Exit Sub
                End If

            Case 12 To 17
                If tfil = "C" Then
                    mQuery2 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & " " & cboPosition1.Text.Trim & " N'" & Replace(txtValue1.Text, "'", "''") & "' "
                ElseIf tfil = "B" Then
                    mQuery2 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & cboPosition1.Text.Trim & mQuery5 & " "
                ElseIf tfil = "N" Then
                    If (IsNumeric(txtValue1.Text.Trim)) Then
                        mQuery2 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & cboPosition1.Text.Trim & ENumToVNum(txtValue1.Text) & " "
                    Else
                        Call MsgBox("The value is not valid")
                        Exit Sub
                    End If
                ElseIf tfil = "D" Then
                    mQuery2 = "CONVERT(varchar(50)," & CType(dbcField1.SelectedItem, PDSAListItemString).ID & ",3) LIKE '%" & Replace(txtValue1.Text, "'", "''") & "%' "
                End If
        End Select
        ' Blank is judged on trimmed text, although the conditions above were built from the
        ' untrimmed text. For example, with OR, "Name LIKE N'%a%' " and "Code = N'X' " become "and
        ' (Name LIKE N'%a%' OR Code = N'X' ) ".
        If txtValue.Text.Trim <> "" And txtValue1.Text.Trim <> "" Then
            strQuery = "and (" & strFil
            strQuery = strQuery & IIf(OptAnd.Checked, "AND ", "OR ")
            strQuery = strQuery & mQuery2 & ") "
        Else
            If txtValue.Text.Trim <> "" Then
                strQuery = "and " & strFil
            ElseIf txtValue1.Text.Trim <> "" Then
                strQuery = "and " & mQuery2
            Else
                strQuery = ""
            End If
        End If
        ' Saved only after a successful build, so the next Load of this instance shows the same
        ' field captions and values.
        mOldField = dbcField.Text
        mOldField1 = dbcField1.Text
        mOldValue = txtValue.Text
        mOldValue1 = txtValue1.Text
        mOldPosition = CType(cboPosition.SelectedItem, PDSAListItemNumeric).ID
        mOldPosition1 = CType(cboPosition1.SelectedItem, PDSAListItemNumeric).ID
        Me.Close()
        Exit Sub
' Also catches a missing selection in a combo, because calling CType(...).ID on Nothing raises an
' error; the message is shown and the form stays open.
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Sets the sentinel that tells the caller to keep its current filter.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        strQuery = "Cancel"
        Me.Close()
    End Sub
    ''' <summary>
    ''' Both field combos must be filled before the saved captions are restored, because restoring
    ''' means looking up an existing item. Setting a field's SelectedIndex fires its
    ''' SelectedIndexChanged handler, which may lock the position combo.
    ''' </summary>
    Private Sub frmFilterCustomer_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        loadDataToObject(dbcField, strFilterSelect)
        loadDataToObject(dbcField1, strFilterSelect)
        Dim cbcTmp As New PDSAListItemNumeric, index As Short
        cbcTmp.ID = 0
        ' gLang "E" gives the English label; any other value gives the other label. Every label
        ' here is display text only, because cmdOK_Click branches on ID.
        cbcTmp.Value = IIf(gLang = "E", "Any", "Bất Kỳ")
        cboPosition.Items.Add(cbcTmp)
        index = 1
        ' IDs 1 to 10 have a Value equal to the ID, giving the start positions used by the
        ' SUBSTRING branch.
        Do While index <= 10
            cbcTmp = New PDSAListItemNumeric
            With cbcTmp
                .ID = index
                .Value = index
            End With
            cboPosition.Items.Add(cbcTmp)
            index = index + 1
        Loop
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 11
        cbcTmp.Value = IIf(gLang = "E", "At the end", "Cuối")
        cboPosition.Items.Add(cbcTmp)
        ' cmdOK_Click inserts the text of these entries (IDs 12 to 17) directly into the SQL, so
        ' their Values must stay valid SQL operators.
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 12
        cbcTmp.Value = "="
        cboPosition.Items.Add(cbcTmp)
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 13
        cbcTmp.Value = "<>"
        cboPosition.Items.Add(cbcTmp)
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 14
        cbcTmp.Value = "<"
        cboPosition.Items.Add(cbcTmp)
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 15
        cbcTmp.Value = "<="
        cboPosition.Items.Add(cbcTmp)
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 16
        cbcTmp.Value = ">"
        cboPosition.Items.Add(cbcTmp)
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 17
        cbcTmp.Value = ">="
        cboPosition.Items.Add(cbcTmp)
        ' Any is selected before the field is restored, so if the restored field is Age, its
        ' handler can still switch the position to =.
        cboPosition.SelectedIndex = 0
        cboPosition.Text = IIf(gLang = "E", "Any", "Bất Kỳ")
        ' The caption is stored, not the FieldId, so the restore depends on captions in FilterList
        ' staying unique and unchanged.
        If mOldField <> "" Then
            dbcField.Text = mOldField
            dbcField.SelectedIndex = FindItemValueStr(dbcField, mOldField)
        End If
        txtValue.Text = mOldValue
        ' The second position combo gets an identical list; any change to the entries or IDs must
        ' be made in both, because cmdOK_Click uses the same ID ranges for both.
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 0
        cbcTmp.Value = IIf(gLang = "E", "Any", "Bất Kỳ")
        cboPosition1.Items.Add(cbcTmp)
        index = 1
        Do While index <= 10
            cbcTmp = New PDSAListItemNumeric
            With cbcTmp
                .ID = index
                .Value = index
            End With
            cboPosition1.Items.Add(cbcTmp)
            index = index + 1
        Loop
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 11
        cbcTmp.Value = IIf(gLang = "E", "At the end", "Cuối")
        cboPosition1.Items.Add(cbcTmp)
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 12
        cbcTmp.Value = "="
        cboPosition1.Items.Add(cbcTmp)
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 13
        cbcTmp.Value = "<>"
        cboPosition1.Items.Add(cbcTmp)
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 14
        cbcTmp.Value = "<"
        cboPosition1.Items.Add(cbcTmp)
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 15
        cbcTmp.Value = "<="
        cboPosition1.Items.Add(cbcTmp)
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 16
        cbcTmp.Value = ">"
        cboPosition1.Items.Add(cbcTmp)
        cbcTmp = New PDSAListItemNumeric
        cbcTmp.ID = 17
        cbcTmp.Value = ">="
        cboPosition1.Items.Add(cbcTmp)
        cboPosition1.SelectedIndex = 0
        cboPosition1.Text = IIf(gLang = "E", "Any", "Bất Kỳ")
        If mOldField1 <> "" Then
            dbcField1.Text = mOldField1
            dbcField1.SelectedIndex = FindItemValueStr(dbcField1, mOldField1)
        End If
        txtValue1.Text = mOldValue1
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Clearing the lists stops a later Load of the same instance from adding every entry a second
    ''' time.
    ''' </summary>
    Private Sub frmFilterCustomer_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        On Error GoTo ErrHandler
        dbcField.Items.Clear()
        dbcField1.Items.Clear()
        cboPosition.Items.Clear()
        cboPosition1.Items.Clear()
        If rsFilter.State = ObjectStateEnum.adStateOpen Then rsFilter.Close()
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' Selects all of the restored value on focus, so typing replaces it instead of adding to it.
    ''' </summary>
    Private Sub txtValue_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtValue.Enter
        On Error GoTo ErrHandler
        If txtValue.Text <> "" Then
            txtValue.SelectionStart = 0
            txtValue.SelectionLength = Len(txtValue.Text)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    Private Sub txtValue1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtValue1.Enter
        On Error GoTo ErrHandler
        If txtValue1.Text <> "" Then
            txtValue1.SelectionStart = 0
            txtValue1.SelectionLength = Len(txtValue1.Text)
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub
    ''' <summary>
    ''' obj is late-bound and must expose Items and SelectedIndex. Each row becomes an item showing
    ''' Caption, with FieldId as its ID. An empty result makes SelectedIndex = 0 throw, which is
    ''' caught and shown as a message.
    ''' </summary>
    Public Sub loadDataToObject(ByVal obj As Object, ByVal strSQL As String)
        Dim dtblList As DataTable = New DataTable
        Dim dadList As SqlClient.SqlDataAdapter
        Try
            dadList = New SqlClient.SqlDataAdapter(strSQL, strconnDG)
            dadList.Fill(dtblList)
            Dim i As Integer
            For i = 0 To dtblList.Rows.Count - 1
                Dim cbcTmp As New PDSAListItemString
                With dtblList.Rows(i)
                    cbcTmp.Value = .Item("Caption").ToString
                    cbcTmp.ID = .Item("FieldId").ToString
                End With
                obj.Items.Add(cbcTmp)
            Next
            obj.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Works like loadDataToObject, but reads the Name and BalanceSheet columns, so strSQL must
    ''' return columns with those names.
    ''' </summary>
    Public Sub loadDataToObjectBalance(ByVal obj As Object, ByVal strSQL As String)
        Dim dtblList As DataTable = New DataTable
        Dim dadList As SqlClient.SqlDataAdapter
        Try
            dadList = New SqlClient.SqlDataAdapter(strSQL, strconnDG)
            dadList.Fill(dtblList)
            Dim i As Integer
            For i = 0 To dtblList.Rows.Count - 1
                Dim cbcTmp As New PDSAListItemString
                With dtblList.Rows(i)
                    cbcTmp.Value = .Item("Name").ToString
                    cbcTmp.ID = .Item("BalanceSheet").ToString
                End With
                obj.Items.Add(cbcTmp)
            Next
            obj.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The check uses the displayed caption; for the Age field the position combo is disabled and
    ''' set to the = entry, so the user cannot pick another position.
    ''' </summary>
    Private Sub dbcField_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbcField.SelectedIndexChanged
        Try
            If dbcField.Text = "Age" Then
                cboPosition.Enabled = False
                cboPosition.Text = "="
            Else
                cboPosition.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    Private Sub dbcField1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbcField1.SelectedIndexChanged
        Try
            If dbcField1.Text = "Age" Then
                cboPosition1.Enabled = False
                cboPosition1.Text = "="
            Else
                cboPosition1.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' An empty strQuery tells the caller to drop the extra condition; the mOld fields are left as
    ''' they were.
    ''' </summary>
    Private Sub cmdAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAll.Click
        strQuery = ""
        Me.Close()
    End Sub
End Class

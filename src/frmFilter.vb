' Lets the user build up to four filter conditions and hands them back as SQL text in strQuery. On
' load, each row's field combo is filled from FilterList rows for gNameForm. Picking a field asks
' FilType for a type code, which decides whether the row edits a text box, a date picker with a
' check box, a vessel combo or a True/False choice. The same code decides which items LoadCombo or
' LoadCombo1 put in the row's position combo. OK turns each filled row into a condition from the
' field ID, position ID and value, joins them with the AND/OR option buttons and stores " and
' (...) " in strQuery before closing; All stores an empty string and Cancel stores the word
' Cancel.
#Region " Imports "
Imports ADODB
#End Region

Friend Class frmFilter
    Inherits System.Windows.Forms.Form

#Region " Variables "
    ''' <summary>
    ''' Result the caller reads once the form closes: a fragment such as " and (Code LIKE N'%AB%' )
    ''' " from OK, "" from All, or the word Cancel from Cancel. If OK finds every row empty it
    ''' assigns nothing, so whatever value was set before the form was shown is kept.
    ''' </summary>
    Public strQuery As String
    Private rsFilter As New Recordset
    Private mOldField As String
    Private mOldField1 As String
    ''' <summary>
    ''' Set only at the end of a successful OK, from the first two rows' text boxes; mOldPosition
    ''' and mOldPosition1 below hold those two rows' position IDs converted to text.
    ''' </summary>
    Private mOldValue As String
    Private mOldValue1 As String
    Private mOldPosition As String
    Private mOldPosition1 As String
    Public mBalanceSheet As String
    Public mHavingTransactions As Boolean
    ''' <summary>
    ''' Scratch SQL text reused during Load, first for the field lists and then for the vessel list.
    ''' </summary>
    Private strFilterSelect As String
#End Region

#Region " Form Event "

    ''' <summary>
    ''' Builds one condition per row into tmpValue0 to tmpValue3, then joins them with the AND/OR
    ''' option buttons into strQuery and closes. A row whose value is blank contributes nothing. An
    ''' unsupported type and position pair, or a non-numeric number, shows a message and exits with
    ''' the form still open and strQuery untouched.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Any runtime error jumps to Err_Renamed, which reports it and leaves the form open; one
        ' example is reading ID from a field or position combo with nothing selected, which fails
        ' on the Nothing result of CType.
        On Error GoTo Err_Renamed

        Dim tmpName As String
        Dim tmpPosition As Short
        Dim tmpValue0 As String = ""
        Dim tmpValue1 As String = ""
        Dim tmpValue2 As String = ""
        Dim tmpValue3 As String = ""

        Dim tmpStringA As String
        Dim TmpStringB As String

        'First Value
        tmpName = ""
        ' FilType receives gNameForm and the selected field's FieldId and returns the type code.
        ' The branches below act on "C", "V", "D", "B" and "N", and the field change handlers use
        ' the same codes to choose which editor is shown.
        tmpName = FilType(gNameForm, CType(dbcField.SelectedItem, PDSAListItemString).ID)
        tmpValue0 = ""

        If tmpName = "B" Then
            ' For a "B" field the position combo holds True and False items (see
            ' dbcField_SelectedIndexChanged), so its caption is turned into 1 or 0 for the
            ' comparison written in Case 12 To 17.
            tmpPosition = IIf(UCase(cboPosition.Text) = "TRUE", 1, 0)
        End If

        ' "B", "D" and "V" rows take their value from the True/False combo, the picker or the
        ' vessel list, so they go on even with the text box empty. A "C" or "N" row with blank
        ' text is skipped. A "D" row whose check box is cleared enters but builds nothing in Case
        ' 12 To 17, so an unticked date does not filter.
        If txtValue.Text.Trim <> "" Or tmpName = "B" Or tmpName = "D" Or tmpName = "V" Then
            ' Position IDs come from LoadCombo: 0 is Any, 1 to 10 a starting character, 11 At the
            ' end, and 12 to 17 the operators =, <>, <, <=, >, >=. The True/False items of a "B"
            ' field carry IDs 12 and 13, so they fall into the last case as well.
            Select Case CType(cboPosition.SelectedItem, PDSAListItemNumeric).ID
                Case 0
                    If tmpName = "C" Then
                        ' Any means contains: with field Code and text O'Neil this gives Code LIKE
                        ' N'%O''Neil%' . Doubling the quote keeps the typed text inside the
                        ' Unicode literal.
                        tmpValue0 = CType(dbcField.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & txtValue.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "V" Then
                        ' A "V" row matches the chosen vessel's caption as a substring in each
                        ' position case, so the position choice never changes its condition.
                        tmpValue0 = CType(dbcField.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel1.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "D" And chk1.Checked = True Then
                        tmpValue0 = CType(dbcField.SelectedItem, PDSAListItemString).ID & cboPosition.Text & "'" & dtp1.Value.Date & "'"
                    Else
                        ' Reached for any type not handled above under Any, for example an "N"
                        ' field, which only builds conditions under the operator positions.
                        MsgBox("Type is not valid")
                        Exit Sub
                    End If
                Case 1 To 10
                    If tmpName = "C" Then
                        ' Compares the text starting at the chosen character: position 3 and text
                        ' AB give SUBSTRING(Code,3,2) = 'AB ' . The length is the typed text's
                        ' length, and SQL Server ignores trailing blanks when comparing strings
                        ' with =, so the space after the value does not change the match.
                        tmpValue0 = "SUBSTRING(" & CType(dbcField.SelectedItem, PDSAListItemString).ID & "," & CType(cboPosition.SelectedItem, PDSAListItemNumeric).ID & "," & Len(txtValue.Text) & ") = '" & txtValue.Text.Replace("'", "''") & " '"
                    ElseIf tmpName = "V" Then
                        tmpValue0 = CType(dbcField.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel1.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "D" And chk1.Checked = True Then
                        tmpValue0 = CType(dbcField.SelectedItem, PDSAListItemString).ID & cboPosition.Text & "'" & dtp1.Value.Date & "'"
                    Else
                        MsgBox("Type is not valid")
                        Exit Sub
                    End If
                Case 11
                    If tmpName = "C" Then
                        ' At the end means ends with: text 01 gives Code LIKE N'%01' , which
                        ' matches values whose last characters are 01.
                        tmpValue0 = CType(dbcField.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & txtValue.Text.Replace("'", "''") & "' "
                    ElseIf tmpName = "V" Then
                        tmpValue0 = CType(dbcField.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel1.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "D" And chk1.Checked = True Then
                        tmpValue0 = CType(dbcField.SelectedItem, PDSAListItemString).ID & cboPosition.Text & "'" & dtp1.Value.Date & "'"
                    Else
                        MsgBox("Type is not valid")
                        Exit Sub
                    End If
                Case 12 To 17

                    If tmpName = "C" Then
                        ' For text, the chosen operator compares the whole value.
                        If cboPosition.Text = "=" Then
                            ' With text AB this gives Code=N'AB' , an exact whole-value
                            ' comparison.
                            tmpValue0 = CType(dbcField.SelectedItem, PDSAListItemString).ID & IIf(cboPosition.Text = "=", "=", "Like") & "N'" & txtValue.Text.Replace("'", "''") & "' "
                        Else
                            ' Other operators sit between field and literal: "<>" with AB gives
                            ' Code <> N'AB' , and the ordering operators compare by the column's
                            ' collation.
                            tmpValue0 = CType(dbcField.SelectedItem, PDSAListItemString).ID & " " & cboPosition.Text.Trim & " N'" & txtValue.Text.Replace("'", "''") & "' "

                        End If
                    ElseIf tmpName = "V" Then
                        tmpValue0 = CType(dbcField.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel1.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "B" Then
                        ' With True selected this gives Flag=1 ; with False it gives Flag=0.
                        tmpValue0 = CType(dbcField.SelectedItem, PDSAListItemString).ID & "=" & tmpPosition & " "
                    ElseIf tmpName = "N" Then
                        ' The trimmed text must pass IsNumeric. The number then goes through
                        ' ENumToVNum and is written unquoted after the operator, so a field Amount
                        ' with >= gives Amount>= followed by the converted value.
                        If IsNumeric(txtValue.Text.Trim) = True Then
                            tmpValue0 = CType(dbcField.SelectedItem, PDSAListItemString).ID & cboPosition.Text.Trim & ENumToVNum(txtValue.Text) & " "
                        Else
                            ' The message leaves the form open so the value can be corrected and
                            ' OK pressed again.
                            MsgBox("The value is not valid")
                            Exit Sub
                        End If

                    ElseIf tmpName = "D" And chk1.Checked = True Then
                        ' The column is converted to datetime so the operator compares dates
                        ' rather than text. The picker's date is sent as yyyyMMdd, which the server
                        ' reads the same way whatever its language.
                        tmpValue0 = " convert(datetime," & CType(dbcField.SelectedItem, PDSAListItemString).ID & ")" & cboPosition.Text & "'" & dtp1.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'"
                    End If
            End Select
        End If

        'Second Value
        tmpName = ""
        ' The second row repeats the first row's rules with dbcField1, cboPosition1, txtValue1,
        ' cboVessel2, dtp2 and chk2. tmpPosition is shared and is recomputed for each "B" row
        ' before that row uses it.
        tmpName = FilType(gNameForm, CType(dbcField1.SelectedItem, PDSAListItemString).ID)
        tmpValue1 = ""
        If tmpName = "B" Then
            ' Overwrites whatever the first row left in tmpPosition, so each "B" row compares
            ' against its own True/False choice.
            tmpPosition = IIf(UCase(cboPosition1.Text) = "TRUE", 1, 0)
        End If

        If txtValue1.Text.Trim <> "" Or tmpName = "B" Or tmpName = "D" Or tmpName = "V" Then
            ' Same ID ranges as the first row, read from cboPosition1.
            Select Case CType(cboPosition1.SelectedItem, PDSAListItemNumeric).ID
                Case 0
                    If tmpName = "C" Then
                        tmpValue1 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & txtValue1.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "V" Then
                        tmpValue1 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel2.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "D" And chk2.Checked = True Then
                        tmpValue1 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & cboPosition1.Text & "'" & dtp2.Value.Date & "'"
                    Else
                        MsgBox("Type is not valid")
                        Exit Sub
                    End If
                Case 1 To 10
                    If tmpName = "C" Then
                        ' As in the first row, position 5 with text XY gives SUBSTRING(field,5,2)
                        ' = 'XY ' .
                        tmpValue1 = "SUBSTRING(" & CType(dbcField1.SelectedItem, PDSAListItemString).ID & "," & CType(cboPosition1.SelectedItem, PDSAListItemNumeric).ID & "," & Len(txtValue1.Text) & ") = '" & txtValue1.Text.Replace("'", "''") & " '"
                    ElseIf tmpName = "V" Then
                        tmpValue1 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel2.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "D" And chk2.Checked = True Then
                        tmpValue1 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & cboPosition1.Text & "'" & dtp2.Value.Date & "'"
                    Else
                        MsgBox("Type is not valid")
                        Exit Sub
                    End If
                Case 11
                    If tmpName = "C" Then
                        ' Text 99 gives field LIKE N'%99' , matching values that end in 99.
                        tmpValue1 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & txtValue1.Text.Replace("'", "''") & "' "
                    ElseIf tmpName = "V" Then
                        tmpValue1 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel2.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "D" And chk2.Checked = True Then
                        tmpValue1 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & cboPosition1.Text & "'" & dtp2.Value.Date & "'"
                    Else
                        MsgBox("Type is not valid")
                        Exit Sub
                    End If
                Case 12 To 17
                    If tmpName = "C" Then
                        If cboPosition1.Text = "=" Then
                            ' Exact match, for example field=N'AB' .
                            tmpValue1 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & IIf(cboPosition1.Text = "=", "=", "Like") & "N'" & txtValue1.Text.Replace("'", "''") & "' "
                        Else
                            tmpValue1 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & " " & cboPosition1.Text.Trim & " N'" & txtValue1.Text.Replace("'", "''") & "' "

                        End If

                    ElseIf tmpName = "V" Then
                        tmpValue1 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel2.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "B" Then
                        ' True gives field=1 , False gives field=0 , taken from the second row's
                        ' combo.
                        tmpValue1 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & "=" & tmpPosition & " "
                    ElseIf tmpName = "N" Then
                        If IsNumeric(txtValue1.Text.Trim) = True Then
                            tmpValue1 = CType(dbcField1.SelectedItem, PDSAListItemString).ID & cboPosition1.Text.Trim & ENumToVNum(txtValue1.Text) & " "
                        Else
                            ' Stops the whole OK even if earlier rows already built conditions,
                            ' because nothing is written to strQuery until every row has passed.
                            MsgBox("The value is not valid")
                            Exit Sub
                        End If
                    ElseIf tmpName = "D" And chk2.Checked = True Then
                        ' The column is converted to datetime and compared with dtp2's date
                        ' written as eight digits in year, month, day order, the same layout as
                        ' the first row.
                        tmpValue1 = " convert(datetime," & CType(dbcField1.SelectedItem, PDSAListItemString).ID & ")" & cboPosition1.Text & "'" & dtp2.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'"
                    End If
            End Select

        End If

        'third value
        tmpName = ""
        ' The third row works from dbcField2, cboPosition2, txtValue2, cboVessel3 and dtp3, with
        ' the same type and position rules as the rows above.
        tmpName = FilType(gNameForm, CType(dbcField2.SelectedItem, PDSAListItemString).ID)
        tmpValue2 = ""
        If tmpName = "B" Then
            ' Recomputed from cboPosition2 so an earlier row's True/False choice does not leak
            ' into this one.
            tmpPosition = IIf(UCase(cboPosition2.Text) = "TRUE", 1, 0)
        End If

        If txtValue2.Text.Trim <> "" Or tmpName = "B" Or tmpName = "D" Or tmpName = "V" Then
            Select Case CType(cboPosition2.SelectedItem, PDSAListItemNumeric).ID
                Case 0
                    If tmpName = "C" Then
                        tmpValue2 = CType(dbcField2.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & txtValue2.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "V" Then
                        tmpValue2 = CType(dbcField2.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel3.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "D" And chk2.Checked = True Then
                        tmpValue2 = CType(dbcField2.SelectedItem, PDSAListItemString).ID & cboPosition2.Text & "'" & dtp3.Value.Date & "'"
                    Else
                        MsgBox("Type is not valid")
                        Exit Sub
                    End If
                Case 1 To 10
                    If tmpName = "C" Then
                        ' Start is cboPosition2's ID and length is the text length, so position 1
                        ' with text ABC gives SUBSTRING(field,1,3) = 'ABC ' .
                        tmpValue2 = "SUBSTRING(" & CType(dbcField2.SelectedItem, PDSAListItemString).ID & "," & CType(cboPosition2.SelectedItem, PDSAListItemNumeric).ID & "," & Len(txtValue2.Text) & ") = '" & txtValue2.Text.Replace("'", "''") & " '"
                    ElseIf tmpName = "V" Then
                        tmpValue2 = CType(dbcField2.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel3.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "D" And chk3.Checked = True Then
                        tmpValue2 = CType(dbcField2.SelectedItem, PDSAListItemString).ID & cboPosition2.Text & "'" & dtp3.Value.Date & "'"
                    Else
                        MsgBox("Type is not valid")
                        Exit Sub
                    End If
                Case 11
                    If tmpName = "C" Then
                        tmpValue2 = CType(dbcField2.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & txtValue2.Text.Replace("'", "''") & "' "
                    ElseIf tmpName = "V" Then
                        tmpValue2 = CType(dbcField2.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel3.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "D" And chk2.Checked = True Then
                        tmpValue2 = CType(dbcField2.SelectedItem, PDSAListItemString).ID & cboPosition2.Text & "'" & dtp3.Value.Date & "'"
                    Else
                        MsgBox("Type is not valid")
                        Exit Sub
                    End If
                Case 12 To 17
                    If tmpName = "C" Then
                        If cboPosition2.Text = "=" Then
                            ' Exact match on the third row's field, for example field=N'AB' .
                            tmpValue2 = CType(dbcField2.SelectedItem, PDSAListItemString).ID & IIf(cboPosition2.Text = "=", "=", "Like") & "N'" & txtValue2.Text.Replace("'", "''") & "' "
                        Else
                            tmpValue2 = CType(dbcField2.SelectedItem, PDSAListItemString).ID & " " & cboPosition2.Text.Trim & " N'" & txtValue2.Text.Replace("'", "''") & "' "

                        End If

                    ElseIf tmpName = "V" Then
                        tmpValue2 = CType(dbcField2.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel3.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "B" Then
                        tmpValue2 = CType(dbcField2.SelectedItem, PDSAListItemString).ID & "=" & tmpPosition & " "
                    ElseIf tmpName = "N" Then
                        If IsNumeric(txtValue2.Text.Trim) = True Then
                            ' Same numeric check and conversion as the first row, applied to
                            ' txtValue2.
                            tmpValue2 = CType(dbcField2.SelectedItem, PDSAListItemString).ID & cboPosition2.Text.Trim & ENumToVNum(txtValue2.Text) & " "
                        Else
                            MsgBox("The value is not valid")
                            Exit Sub
                        End If
                    ElseIf tmpName = "D" And chk3.Checked = True Then
                        tmpValue2 = " convert(datetime," & CType(dbcField2.SelectedItem, PDSAListItemString).ID & ")" & cboPosition2.Text & "'" & dtp3.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'"
                    End If

            End Select
        End If

        'Fourth value
        tmpName = ""
        ' The fourth row works from dbcField3, cboPosition3, txtValue3, cboVessel4 and dtp4, with
        ' the same type and position rules as the rows above.
        tmpName = FilType(gNameForm, CType(dbcField3.SelectedItem, PDSAListItemString).ID)
        tmpValue3 = ""
        If tmpName = "B" Then
            ' Recomputed from cboPosition3 for the fourth row's own True/False choice.
            tmpPosition = IIf(UCase(cboPosition3.Text) = "TRUE", 1, 0)
        End If

        If txtValue3.Text.Trim <> "" Or tmpName = "B" Or tmpName = "D" Or tmpName = "V" Then
            Select Case CType(cboPosition3.SelectedItem, PDSAListItemNumeric).ID
                Case 0
                    If tmpName = "C" Then
                        tmpValue3 = CType(dbcField3.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & txtValue3.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "V" Then
                        tmpValue3 = CType(dbcField3.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel4.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "D" And chk2.Checked = True Then
                        tmpValue3 = CType(dbcField3.SelectedItem, PDSAListItemString).ID & cboPosition3.Text & "'" & dtp4.Value.Date & "'"
                    Else
                        MsgBox("Type is not valid")
                        Exit Sub
                    End If
                Case 1 To 10
                    If tmpName = "C" Then
                        tmpValue3 = "SUBSTRING(" & CType(dbcField3.SelectedItem, PDSAListItemString).ID & "," & CType(cboPosition3.SelectedItem, PDSAListItemNumeric).ID & "," & Len(txtValue3.Text) & ") = '" & txtValue3.Text.Replace("'", "''") & " '"
                    ElseIf tmpName = "V" Then
                        tmpValue3 = CType(dbcField3.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel4.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "D" And chk4.Checked = True Then
                        tmpValue3 = CType(dbcField3.SelectedItem, PDSAListItemString).ID & cboPosition3.Text & "'" & dtp4.Value.Date & "'"
                    Else
                        MsgBox("Type is not valid")
                        Exit Sub
                    End If
                Case 11
                    If tmpName = "C" Then
                        ' Ends-with match on the fourth row's text, for example field LIKE N'%X' .
                        tmpValue3 = CType(dbcField3.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & txtValue3.Text.Replace("'", "''") & "' "
                    ElseIf tmpName = "V" Then
                        tmpValue3 = CType(dbcField3.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel4.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "D" And chk4.Checked = True Then
                        tmpValue3 = CType(dbcField3.SelectedItem, PDSAListItemString).ID & cboPosition3.Text & "'" & dtp4.Value.Date & "'"
                    Else
                        MsgBox("Type is not valid")
                        Exit Sub
                    End If
                Case 12 To 17
                    If tmpName = "C" Then
                        If cboPosition3.Text = "=" Then
                            tmpValue3 = CType(dbcField3.SelectedItem, PDSAListItemString).ID & IIf(cboPosition3.Text = "=", "=", "Like") & "N'" & txtValue3.Text.Replace("'", "''") & "' "
                        Else
                            tmpValue3 = CType(dbcField3.SelectedItem, PDSAListItemString).ID & " " & cboPosition3.Text.Trim & " N'" & txtValue3.Text.Replace("'", "''") & "' "

                        End If
                    ElseIf tmpName = "V" Then
                        tmpValue3 = CType(dbcField3.SelectedItem, PDSAListItemString).ID & " LIKE N'%" & cboVessel4.Text.Replace("'", "''") & "%' "
                    ElseIf tmpName = "B" Then

                        ' True gives field=1 , False gives field=0 , from cboPosition3.
                        tmpValue3 = CType(dbcField3.SelectedItem, PDSAListItemString).ID & "=" & tmpPosition & " "

                    ElseIf tmpName = "N" Then
                        If IsNumeric(txtValue3.Text.Trim) = True Then
                            ' Non-numeric text here also stops OK with no change to strQuery.
                            tmpValue3 = CType(dbcField3.SelectedItem, PDSAListItemString).ID & cboPosition3.Text.Trim & ENumToVNum(txtValue3.Text) & " "
                        Else
                            MsgBox("The value is not valid")
                            Exit Sub
                        End If
                    ElseIf tmpName = "D" And chk4.Checked = True Then
                        tmpValue3 = " convert(datetime," & CType(dbcField3.SelectedItem, PDSAListItemString).ID & ")" & cboPosition3.Text & "'" & dtp4.Value.Date.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'"
                    End If

            End Select
        End If


        'Make String
        If tmpValue0 <> "" And tmpValue1 <> "" And tmpValue2 <> "" And tmpValue3 <> "" Then
            ' When all four rows have conditions they are joined in order by OptAnd, OptAnd1 and
            ' OptAnd2 inside one pair of parentheses. SQL gives AND precedence over OR, so A AND B
            ' OR C AND D is read as (A AND B) OR (C AND D).
            strQuery = " and (" & tmpValue0 & " "
            strQuery = strQuery & IIf(OptAnd.Checked = True, " AND ", " OR ")
            strQuery = strQuery & tmpValue1 & " "
            strQuery = strQuery & IIf(OptAnd1.Checked = True, " AND ", " OR ")
            strQuery = strQuery & " " & tmpValue2 & " "
            strQuery = strQuery & IIf(OptAnd2.Checked = True, " AND ", " OR ")
            strQuery = strQuery & tmpValue3 & ") "
        Else
            ' With fewer than four conditions, rows one and two form group A joined by OptAnd,
            ' rows three and four form group B joined by OptAnd2, and OptAnd1 then joins the
            ' groups. Each button therefore keeps sitting between the same two rows as in the
            ' four-row case.
            If tmpValue0 <> "" And tmpValue1 <> "" Then
                tmpStringA = " " & tmpValue0 & " "
                tmpStringA = tmpStringA & IIf(OptAnd.Checked = True, " AND ", " OR ")
                tmpStringA = tmpStringA & tmpValue1 & " "

            ElseIf tmpValue0 <> "" And tmpValue1 = "" Then
                ' A lone condition in the pair is used as it is, with no join word.
                tmpStringA = tmpValue0
            ElseIf tmpValue0 = "" And tmpValue1 <> "" Then
                tmpStringA = tmpValue1
            End If

            If tmpValue2 <> "" And tmpValue3 <> "" Then
                TmpStringB = " " & tmpValue2 & " "
                TmpStringB = TmpStringB & IIf(OptAnd2.Checked = True, " AND ", " OR ")
                TmpStringB = TmpStringB & tmpValue3 & " "
            ElseIf tmpValue2 <> "" And tmpValue3 = "" Then
                ' Only the third row filled in this pair: it stands alone as group B.
                TmpStringB = tmpValue2
            ElseIf tmpValue2 = "" And tmpValue3 <> "" Then
                TmpStringB = tmpValue3
            End If

            ' A group never assigned is Nothing, which Visual Basic's string = and <> treat as
            ' equal to "", so it counts as empty here. Example: rows one, two and four filled,
            ' OptAnd set to OR and OptAnd1 to AND, give " and ( v0  OR v1  AND v3) ", which SQL
            ' reads as v0 OR (v1 AND v3).
            If tmpStringA <> "" And TmpStringB <> "" Then
                strQuery = " and (" & tmpStringA & " "
                strQuery = strQuery & IIf(OptAnd1.Checked = True, " AND ", " OR ")
                strQuery = strQuery & TmpStringB & ") "
            ElseIf tmpStringA <> "" And TmpStringB = "" Then
                ' Only rows one or two gave conditions, so OptAnd1 is not used.
                strQuery = " and (" & tmpStringA & ") "
            ElseIf tmpStringA = "" And TmpStringB <> "" Then
                strQuery = " and (" & TmpStringB & ") "
            End If
        End If
        ' Runs whether or not a condition was built and stores the first two rows' text and
        ' position IDs. If no row produced a condition, strQuery was not assigned above and keeps
        ' its earlier value.
        mOldValue = txtValue.Text
        mOldValue1 = txtValue1.Text
        mOldPosition = CType(cboPosition.SelectedItem, PDSAListItemNumeric).ID
        mOldPosition1 = CType(cboPosition1.SelectedItem, PDSAListItemNumeric).ID
        ' Closing returns control to the code that showed the form, which then reads strQuery.
        Me.Close()
        Exit Sub

Err_Renamed:
        ' msgErr builds the message text from the form and the error description; the form stays
        ' open.
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub

    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Marks the result with the word Cancel so the caller can tell it apart from the empty
        ' string set by All.
        strQuery = "Cancel"
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills one row's position combo (index 1 to 4 for cboPosition to cboPosition3) with eighteen
    ''' items: ID 0 Any, IDs 1 to 10 captioned with their number, ID 11 At the end, and IDs 12 to 17
    ''' for =, &lt;&gt;, &lt;, &lt;=, &gt;, &gt;=. Items are appended, so callers clear the combo
    ''' first, and any other index adds nothing. cmdOK_Click switches on these IDs, so they must
    ''' stay in step with its Select Case.
    ''' </summary>
    Public Sub LoadCombo(ByVal index As Integer)
        Try

            Dim position As PDSAListItemNumeric
            Select Case index
                Case 1
                    position = New PDSAListItemNumeric
                    position.ID = 0
                    ' gLang "E" picks the English caption and any other value picks the
                    ' alternative one; only the caption changes, and the ID stays 0.
                    position.Value = IIf(gLang = "E", "Any", "Bất Kỳ")
                    cboPosition.Items.Add(position)
                    ' Each loop ID equals its caption, so picking 4 makes 4 the SUBSTRING start
                    ' position in cmdOK_Click.
                    For i As Short = 1 To 10
                        position = New PDSAListItemNumeric
                        With position
                            .ID = i
                            .Value = CStr(i)
                        End With
                        cboPosition.Items.Add(position)
                    Next

                    position = New PDSAListItemNumeric
                    position.ID = 11
                    position.Value = IIf(gLang = "E", "At the end", "Cuối")
                    cboPosition.Items.Add(position)

                    position = New PDSAListItemNumeric
                    position.ID = 12
                    position.Value = "="
                    cboPosition.Items.Add(position)

                    position = New PDSAListItemNumeric
                    position.ID = 13
                    position.Value = "<>"
                    cboPosition.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 14
                    position.Value = "<"
                    cboPosition.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 15
                    position.Value = "<="
                    cboPosition.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 16
                    position.Value = ">"
                    cboPosition.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 17
                    position.Value = ">="
                    cboPosition.Items.Add(position)
                    ' Selecting index 0 starts the row on Any, and the Text line shows the same
                    ' caption.
                    cboPosition.SelectedIndex = 0
                    cboPosition.Text = IIf(gLang = "E", "Any", "Bất Kỳ")

                ' Row two: the same eighteen items go into cboPosition1.
                Case 2
                    position = New PDSAListItemNumeric
                    position.ID = 0
                    position.Value = IIf(gLang = "E", "Any", "Bất Kỳ")
                    cboPosition1.Items.Add(position)

                    For W As Short = 1 To 10
                        position = New PDSAListItemNumeric
                        With position
                            .ID = W
                            .Value = CStr(W)
                        End With
                        cboPosition1.Items.Add(position)
                    Next W

                    position = New PDSAListItemNumeric
                    position.ID = 11
                    position.Value = IIf(gLang = "E", "At the end", "Cuối")
                    cboPosition1.Items.Add(position)

                    position = New PDSAListItemNumeric
                    position.ID = 12
                    position.Value = "="
                    cboPosition1.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 13
                    position.Value = "<>"
                    cboPosition1.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 14
                    position.Value = "<"
                    cboPosition1.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 15
                    position.Value = "<="
                    cboPosition1.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 16
                    position.Value = ">"
                    cboPosition1.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 17
                    position.Value = ">="
                    cboPosition1.Items.Add(position)
                    cboPosition1.SelectedIndex = 0
                    cboPosition1.Text = IIf(gLang = "E", "Any", "Bất Kỳ")

                ' Row three: the same eighteen items go into cboPosition2.
                Case 3
                    position = New PDSAListItemNumeric
                    position.ID = 0
                    position.Value = IIf(gLang = "E", "Any", "Bất Kỳ")
                    cboPosition2.Items.Add(position)

                    For j As Short = 1 To 10
                        position = New PDSAListItemNumeric
                        With position
                            .ID = j
                            .Value = CStr(j)
                        End With
                        cboPosition2.Items.Add(position)
                    Next j

                    position = New PDSAListItemNumeric
                    position.ID = 11
                    position.Value = IIf(gLang = "E", "At the end", "Cuối")
                    cboPosition2.Items.Add(position)

                    position = New PDSAListItemNumeric
                    position.ID = 12
                    position.Value = "="
                    cboPosition2.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 13
                    position.Value = "<>"
                    cboPosition2.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 14
                    position.Value = "<"
                    cboPosition2.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 15
                    position.Value = "<="
                    cboPosition2.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 16
                    position.Value = ">"
                    cboPosition2.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 17
                    position.Value = ">="
                    cboPosition2.Items.Add(position)

                    cboPosition2.SelectedIndex = 0
                    cboPosition2.Text = IIf(gLang = "E", "Any", "Bất Kỳ")

                ' Row four: the same eighteen items go into cboPosition3.
                Case 4
                    position = New PDSAListItemNumeric
                    position.ID = 0
                    position.Value = IIf(gLang = "E", "Any", "Bất Kỳ")
                    cboPosition3.Items.Add(position)

                    For k As Short = 1 To 10
                        position = New PDSAListItemNumeric
                        With position
                            .ID = k
                            .Value = CStr(k)
                        End With
                        cboPosition3.Items.Add(position)
                    Next

                    position = New PDSAListItemNumeric
                    position.ID = 11
                    position.Value = IIf(gLang = "E", "At the end", "Cuối")
                    cboPosition3.Items.Add(position)

                    position = New PDSAListItemNumeric
                    position.ID = 12
                    position.Value = "="
                    cboPosition3.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 13
                    position.Value = "<>"
                    cboPosition3.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 14
                    position.Value = "<"
                    cboPosition3.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 15
                    position.Value = "<="
                    cboPosition3.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 16
                    position.Value = ">"
                    cboPosition3.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 17
                    position.Value = ">="
                    cboPosition3.Items.Add(position)

                    cboPosition3.SelectedIndex = 0
                    cboPosition3.Text = IIf(gLang = "E", "Any", "Bất Kỳ")

            End Select

        Catch ex As Exception
            ' An exception while adding items is shown as a message, and the combo keeps whatever
            ' was added before it.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a row's position combo with only the six operators, IDs 12 to 17, for "D" fields.
    ''' Index 0 starts the row on =, and since no ID below 12 is present, a date row reaches Case 12
    ''' To 17 in cmdOK_Click, where the column is converted before comparing. Items are appended, so
    ''' the caller clears the combo first.
    ''' </summary>
    Public Sub LoadCombo1(ByVal index As Integer)
        Try
            Select Case index
                Case 1
                    Dim position As New PDSAListItemNumeric

                    position = New PDSAListItemNumeric
                    position.ID = 12
                    position.Value = "="
                    cboPosition.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 13
                    position.Value = "<>"
                    cboPosition.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 14
                    position.Value = "<"
                    cboPosition.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 15
                    position.Value = "<="
                    cboPosition.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 16
                    position.Value = ">"
                    cboPosition.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 17
                    position.Value = ">="
                    cboPosition.Items.Add(position)
                    cboPosition.SelectedIndex = 0
                ' Row two: operators only, into cboPosition1.
                Case 2
                    Dim position As PDSAListItemNumeric

                    position = New PDSAListItemNumeric
                    position.ID = 12
                    position.Value = "="
                    cboPosition1.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 13
                    position.Value = "<>"
                    cboPosition1.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 14
                    position.Value = "<"
                    cboPosition1.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 15
                    position.Value = "<="
                    cboPosition1.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 16
                    position.Value = ">"
                    cboPosition1.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 17
                    position.Value = ">="
                    cboPosition1.Items.Add(position)
                    cboPosition1.SelectedIndex = 0

                ' Row three: operators only, into cboPosition2.
                Case 3
                    Dim position As PDSAListItemNumeric

                    position = New PDSAListItemNumeric
                    position.ID = 12
                    position.Value = "="
                    cboPosition2.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 13
                    position.Value = "<>"
                    cboPosition2.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 14
                    position.Value = "<"
                    cboPosition2.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 15
                    position.Value = "<="
                    cboPosition2.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 16
                    position.Value = ">"
                    cboPosition2.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 17
                    position.Value = ">="
                    cboPosition2.Items.Add(position)
                    cboPosition2.SelectedIndex = 0

                ' Row four: operators only, into cboPosition3.
                Case 4
                    Dim position As PDSAListItemNumeric


                    position = New PDSAListItemNumeric
                    position.ID = 12
                    position.Value = "="
                    cboPosition3.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 13
                    position.Value = "<>"
                    cboPosition3.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 14
                    position.Value = "<"
                    cboPosition3.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 15
                    position.Value = "<="
                    cboPosition3.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 16
                    position.Value = ">"
                    cboPosition3.Items.Add(position)
                    position = New PDSAListItemNumeric()
                    position.ID = 17
                    position.Value = ">="
                    cboPosition3.Items.Add(position)
                    cboPosition3.SelectedIndex = 0

            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the four field combos from FilterList rows whose TableId equals gNameForm, sorted by
    ''' Caption, and fills the four vessel combos. It then stacks each row's vessel combo, date
    ''' picker and check box over that row's text box, so the field change handlers only need to
    ''' toggle Visible.
    ''' </summary>
    Private Sub frmFilterCustomer_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo Errs
        Dim strField As String
        Dim strValue As String
        ' FieldId becomes each item's ID and is written into the SQL conditions by cmdOK_Click;
        ' Caption is what the user sees.
        strFilterSelect = "SELECT FieldId, Caption FROM FilterList WHERE TableId = '" & gNameForm & "' ORDER BY Caption "

        ' loadDataToObjectFilter selects the first item, which raises the combo's
        ' SelectedIndexChanged and sets up that row's editors and position list during load.
        loadDataToObjectFilter(dbcField, strFilterSelect)
        loadDataToObjectFilter(dbcField1, strFilterSelect)
        loadDataToObjectFilter(dbcField2, strFilterSelect)
        loadDataToObjectFilter(dbcField3, strFilterSelect)

        strField = "Vessel_ID"
        strValue = "Vessel"

        ' Only vessels with CONTINUED=1 are offered. strField and strValue name the two columns
        ' passed to loadDataToObject, and cmdOK_Click uses the vessel combo's Text in its LIKE
        ' condition.
        strFilterSelect = "Select Vessel_ID,Vessel from Vessel where CONTINUED=1 order by Vessel"
        loadDataToObject(cboVessel1, strFilterSelect, strField, strValue)
        loadDataToObject(cboVessel2, strFilterSelect, strField, strValue)
        loadDataToObject(cboVessel3, strFilterSelect, strField, strValue)
        loadDataToObject(cboVessel4, strFilterSelect, strField, strValue)

        ' Each vessel combo takes its row's text box position, so only the handlers' Visible
        ' settings decide which of the two the user sees.
        cboVessel1.Top = txtValue.Top
        cboVessel1.Left = txtValue.Left

        cboVessel2.Top = txtValue1.Top
        cboVessel2.Left = txtValue1.Left

        cboVessel3.Top = txtValue2.Top
        cboVessel3.Left = txtValue2.Left

        cboVessel4.Top = txtValue3.Top
        cboVessel4.Left = txtValue3.Left



        ' Each row starts on the first field of its list.
        dbcField.SelectedIndex = 0
        dbcField1.SelectedIndex = 0
        dbcField2.SelectedIndex = 0
        dbcField3.SelectedIndex = 0

        dtp1.Top = txtValue.Top
        dtp1.Left = txtValue.Left
        ' The check box sits 3 pixels below the picker's top and 5 pixels right of its right edge.
        chk1.Top = dtp1.Top + 3
        chk1.Left = dtp1.Left + dtp1.Width + 5

        dtp2.Top = txtValue1.Top
        dtp2.Left = txtValue1.Left
        chk2.Top = dtp2.Top + 3
        chk2.Left = dtp2.Left + dtp2.Width + 5

        dtp3.Top = txtValue2.Top
        dtp3.Left = txtValue2.Left
        chk3.Top = dtp3.Top + 3
        chk3.Left = dtp3.Left + dtp3.Width + 5

        dtp4.Top = txtValue3.Top
        dtp4.Left = txtValue3.Left
        chk4.Top = dtp4.Top + 3
        chk4.Left = dtp4.Left + dtp4.Width + 5

        ' The background color comes from gMaunen.
        Me.BackColor = gMaunen

        Exit Sub
Errs:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub

    Private Sub frmFilterCustomer_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo Err_Renamed
        Exit Sub
Err_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub

    ''' <summary>
    ''' On entering the first row's text box, any existing text is selected whole so typing replaces
    ''' it; an empty box is left alone.
    ''' </summary>
    Private Sub txtValue_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtValue.Enter
        On Error GoTo Err_Renamed
        If (txtValue.Text <> "") Then
            txtValue.SelectionStart = 0
            txtValue.SelectionLength = Len(txtValue.Text)
        End If
        Exit Sub
Err_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same select-all behavior for the second row's text box.
    ''' </summary>
    Private Sub txtValue1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtValue1.Enter
        On Error GoTo Err_Renamed
        If (txtValue1.Text <> "") Then
            txtValue1.SelectionStart = 0
            txtValue1.SelectionLength = Len(txtValue1.Text)
        End If
        Exit Sub
Err_Renamed:
        MsgBox(msgErr(Me, Err.Description, ""))
        Exit Sub
    End Sub
#End Region

    ''' <summary>
    ''' Clears obj's items, then adds one PDSAListItemString per row with Caption as the value and
    ''' FieldId as the ID, and selects the first item. obj is typed Object, so Items and
    ''' SelectedIndex are late-bound calls resolved at run time. With no rows, setting SelectedIndex
    ''' to 0 throws and the Catch shows the message, leaving the list empty.
    ''' </summary>
    Public Sub loadDataToObjectFilter(ByVal obj As Object, ByVal strSQL As String)
        Dim objAdapter As System.Data.SqlClient.SqlDataAdapter
        Dim objData As New DataTable
        Dim objItem As PDSAListItemString

        objData.Reset()
        Try
            objAdapter = New System.Data.SqlClient.SqlDataAdapter(strSQL, strconnDG)
            objAdapter.Fill(objData)

            obj.Items.clear()
            For i As Integer = 0 To objData.Rows.Count - 1
                objItem = New PDSAListItemString
                With objData.Rows(i)
                    objItem.Value = .Item("Caption").ToString
                    objItem.ID = .Item("FieldId").ToString
                End With
                obj.Items.Add(objItem)
            Next i
            obj.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern for the Name and BalanceSheet columns, but without clearing first, so filling
    ''' one combo twice lists its rows twice.
    ''' </summary>
    Public Sub loadDataToObjectBalance(ByVal obj As Object, ByVal strSQL As String)
        Dim objAdapter As System.Data.SqlClient.SqlDataAdapter, objData As New DataTable, objItem As PDSAListItemString
        Try
            objAdapter = New System.Data.SqlClient.SqlDataAdapter(strSQL, strconnDG)
            objAdapter.Fill(objData)

            For i As Integer = 0 To objData.Rows.Count - 1
                objItem = New PDSAListItemString
                With objData.Rows(i)
                    objItem.Value = .Item("Name").ToString
                    objItem.ID = .Item("BalanceSheet").ToString
                End With
                obj.Items.Add(objItem)
            Next i
            obj.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

#Region "Constructor "
    ''' <summary>
    ''' InitializeComponent must run before any handler or Load touches a control.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region

    Private Sub cmdAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAll.Click
        ' All closes with strQuery empty, which differs from the Cancel word and adds no
        ' condition.
        strQuery = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' When the first row's field changes, the position combo is cleared and the editors are reset
    ''' to the text box; the FilType code then decides the rest. "B" gets True and False items with
    ''' IDs 12 and 13 and a disabled text box. "D" gets the operator list plus the picker and its
    ''' check box. "V" shows the vessel combo over the text box with the full list. Any other code
    ''' gets the full list with the text box enabled.
    ''' </summary>
    Private Sub dbcField_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbcField.SelectedIndexChanged
        Dim strType As String
        Dim position As PDSAListItemNumeric
        Try
            ' Clearing first matters because LoadCombo and LoadCombo1 append to whatever is
            ' already there.
            cboPosition.Items.Clear()
            strType = FilType(gNameForm, CType(dbcField.SelectedItem, PDSAListItemString).ID)
            txtValue.Visible = True
            dtp1.Visible = False
            chk1.Visible = False
            cboVessel1.Visible = False
            If strType = "B" Then
                position = New PDSAListItemNumeric
                position.ID = 12
                position.Value = "True"
                cboPosition.Items.Add(position)

                position = New PDSAListItemNumeric
                position.ID = 13
                position.Value = "False"
                cboPosition.Items.Add(position)
                cboPosition.SelectedIndex = 0
                ' The value comes from the True/False choice, so the text box is not used for this
                ' row.
                txtValue.Enabled = False

            ElseIf strType = "D" Then
                LoadCombo1(1)
                ' The text box is hidden; cmdOK_Click still lets "D" rows through without text.
                txtValue.Visible = False
                dtp1.Visible = True
                chk1.Visible = True
            ElseIf strType = "V" Then
                ' The vessel combo covers the text box, and cmdOK_Click reads the combo's text for
                ' "V" rows.
                cboVessel1.Visible = True
                LoadCombo(1)
            Else
                LoadCombo(1)
                txtValue.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same setup for the second row, using cboPosition1, txtValue1, dtp2, chk2 and cboVessel2.
    ''' </summary>
    Private Sub dbcField1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbcField1.SelectedIndexChanged
        Dim strType As String
        Dim position As PDSAListItemNumeric
        Try
            cboPosition1.Items.Clear()
            strType = FilType(gNameForm, CType(dbcField1.SelectedItem, PDSAListItemString).ID)
            txtValue1.Visible = True
            dtp2.Visible = False
            chk2.Visible = False
            cboVessel2.Visible = False
            If strType = "B" Then
                position = New PDSAListItemNumeric
                position.ID = 12
                position.Value = "True"
                cboPosition1.Items.Add(position)

                position = New PDSAListItemNumeric
                position.ID = 13
                position.Value = "False"
                cboPosition1.Items.Add(position)
                cboPosition1.SelectedIndex = 0
                txtValue1.Enabled = False

            ElseIf strType = "D" Then
                LoadCombo1(2)
                txtValue1.Visible = False
                dtp2.Visible = True
                chk2.Visible = True
            ElseIf strType = "V" Then
                cboVessel2.Visible = True
                LoadCombo(2)
            Else
                LoadCombo(2)
                txtValue1.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chk1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk1.CheckedChanged
        ' The picker is editable only while its check box is ticked; cmdOK_Click reads chk1 to
        ' decide whether the first row's date filters at all.
        dtp1.Enabled = chk1.Checked
    End Sub

    Private Sub chk2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk2.CheckedChanged
        ' Same link between check box and picker for the second row.
        dtp2.Enabled = chk2.Checked
    End Sub

    ''' <summary>
    ''' Same setup for the third row, using cboPosition2, txtValue2, dtp3, chk3 and cboVessel3.
    ''' </summary>
    Private Sub dbcField2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbcField2.SelectedIndexChanged
        Dim strType As String
        Dim position As PDSAListItemNumeric
        Try
            cboPosition2.Items.Clear()
            strType = FilType(gNameForm, CType(dbcField2.SelectedItem, PDSAListItemString).ID)
            txtValue2.Visible = True
            dtp3.Visible = False
            chk3.Visible = False
            cboVessel3.Visible = False
            If strType = "B" Then
                position = New PDSAListItemNumeric
                position.ID = 12
                position.Value = "True"
                cboPosition2.Items.Add(position)

                position = New PDSAListItemNumeric
                position.ID = 13
                position.Value = "False"
                cboPosition2.Items.Add(position)
                cboPosition2.SelectedIndex = 0
                txtValue2.Enabled = False

            ElseIf strType = "D" Then
                LoadCombo1(3)
                txtValue2.Visible = False
                dtp3.Visible = True
                chk3.Visible = True
            ElseIf strType = "V" Then
                cboVessel3.Visible = True
                LoadCombo(3)
            Else
                LoadCombo(3)
                txtValue2.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same setup for the fourth row, using cboPosition3, txtValue3, dtp4, chk4 and cboVessel4.
    ''' </summary>
    Private Sub dbcField3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbcField3.SelectedIndexChanged
        Dim strType As String
        Dim position As PDSAListItemNumeric
        Try
            cboPosition3.Items.Clear()
            strType = FilType(gNameForm, CType(dbcField3.SelectedItem, PDSAListItemString).ID)
            txtValue3.Visible = True
            dtp4.Visible = False
            chk4.Visible = False
            cboVessel4.Visible = False
            If strType = "B" Then
                position = New PDSAListItemNumeric
                position.ID = 12
                position.Value = "True"
                cboPosition3.Items.Add(position)

                position = New PDSAListItemNumeric
                position.ID = 13
                position.Value = "False"
                cboPosition3.Items.Add(position)
                cboPosition3.SelectedIndex = 0
                txtValue3.Enabled = False

            ElseIf strType = "D" Then
                LoadCombo1(4)
                txtValue3.Visible = False
                dtp4.Visible = True
                chk4.Visible = True
            ElseIf strType = "V" Then
                cboVessel4.Visible = True
                LoadCombo(4)
            Else
                LoadCombo(4)
                txtValue3.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chk3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk3.CheckedChanged
        ' Same link between check box and picker for the third row.
        dtp3.Enabled = chk3.Checked
    End Sub

    Private Sub chk4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk4.CheckedChanged
        ' Same link between check box and picker for the fourth row.
        dtp4.Enabled = chk4.Checked
    End Sub

End Class

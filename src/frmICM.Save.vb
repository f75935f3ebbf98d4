' Saves the ICM entry form to the ICM table when the OK button is clicked. The handler first
' checks the date box, then acts only while mStatus is "Add" or "Edit". In that case it opens an
' updatable ADO recordset on the row whose icmid equals mICMid, adding a new row if none matches.
' Every form control is copied into a column of that row, text boxes trimmed and check boxes as
' their Checked Boolean, and the row is written with one Update. After a successful write the form
' returns to browsing: the grid is enabled, the list is re-queried, the edit frame is hidden, the
' menu is restored and mStatus becomes "Normal".
Imports ADODB
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Partial Public Class frmICM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads mICMid as the key of the row to write and mStatus as the switch that allows a save.
    ''' Whether a row is inserted or overwritten depends only on whether a row with that key already
    ''' exists, not on which of "Add" or "Edit" is set.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim Adors As ADODB.Recordset
        Dim strMsg As String
        Dim nRecord As Integer
        Dim strCode As String
        Dim sSQL As String
        Dim strStatus As String
        Dim d As DataSet
        ' Any exception raised inside this block jumps straight to the Catch. That includes the
        ' recordset open, any single field assignment except B1, and Update. When that happens the
        ' UI reset and the mStatus change at the end are skipped.
        Try
            Adors = New ADODB.Recordset
            d = New DataSet
            ' The empty test looks at the raw Text, so a box holding only spaces is not caught
            ' here. It falls through to the length test below, where its trimmed length of 0 fails
            ' and the same message appears.
            If txtdateICM.Text = "" Then
                General.DisplayMessage(True, "Date....?", "", CInt(MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly))
                Exit Sub
            ElseIf txtdateICM.Text.Trim.Length = 11 Then
            Else
                General.DisplayMessage(True, "Date....?", "", CInt(MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly))
                Exit Sub
            End If
            ' Under any other status nothing is written and no message is shown. This is what
            ' keeps a repeat click of OK from saving again after mStatus has been set to "Normal".
            If (mStatus = "Add" Or mStatus = "Edit") Then
                sSQL = "SELECT * "
                sSQL = sSQL & "FROM ICM "
                ' Apostrophes in the key are doubled, so a quote inside mICMid does not end the
                ' SQL string literal. For example, a key of a'b becomes 'a''b' in the WHERE
                ' clause.
                sSQL = sSQL & "WHERE icmid='" & Replace(CStr(mICMid), "'", "''") & "'  "
                ' The arguments are ADO enum values: a dynamic cursor (2), optimistic locking (3)
                ' and command type text (1). Optimistic locking means any conflict with another
                ' writer surfaces only when Update runs, not while fields are being assigned.
                Adors.Open(sSQL, strconn, 2, 3, 1)
                With Adors
                    ' EOF right after opening means no row has this icmid, so a fresh row is added
                    ' and given a new key from uniqueidentifier.NewId. When a row is found, it is
                    ' edited in place and keeps its existing icmid.
                    If (.EOF) Then
                        .AddNew()
                        .Fields("icmid").Value = uniqueidentifier.NewId
                    End If


                    ' The value FindValueID returns for the combo's current text is wrapped in
                    ' braces before it is stored, so the column receives a braced string rather
                    ' than the bare value.
                    .Fields("customerid").Value = "{" & FindValueID(cboCustomer, cboCustomer.Text) & "}"
                    .Fields("icmno").Value = VB.Trim(txtICMNo.Text)
                    ' The date is stored as the trimmed text exactly as typed. The length check
                    ' above is the only validation it receives.
                    .Fields("dateicm").Value = VB.Trim(txtdateICM.Text)
                    ' Each text box is trimmed before storing, so "  abc " is saved as "abc" and
                    ' an empty box saves an empty string. VB.Trim and the unqualified Trim used
                    ' below are the same Microsoft.VisualBasic function.
                    .Fields("a1").Value = VB.Trim(txta1.Text)
                    .Fields("a2").Value = Trim(txta2.Text)
                    .Fields("a3").Value = Trim(txta3.Text)
                    .Fields("a4").Value = Trim(txta4.Text)
                    .Fields("a5").Value = Trim(txta5.Text)
                    .Fields("a6").Value = Trim(txta6.Text)
                    .Fields("a7").Value = Trim(txta7.Text)
                    .Fields("a8").Value = Trim(txta8.Text)
                    .Fields("a9").Value = Trim(txta9.Text)
                    .Fields("a10").Value = Trim(txta10.Text)
                    .Fields("a11").Value = Trim(txta11.Text)
                    .Fields("a12").Value = Trim(txta12.Text)
                    .Fields("a13").Value = Trim(txta13.Text)
                    .Fields("a14").Value = Trim(txta14.Text)
                    .Fields("a15").Value = Trim(txta15.Text)
                    .Fields("a16").Value = Trim(txta16.Text)
                    .Fields("a17").Value = Trim(txta17.Text)
                    .Fields("a18").Value = Trim(txta18.Text)
                    .Fields("a19").Value = Trim(txta19.Text)
                    .Fields("a20").Value = Trim(txta20.Text)
                    .Fields("a21").Value = Trim(txta21.Text)
                    .Fields("a22").Value = Trim(txta22.Text)
                    .Fields("a23").Value = Trim(txta23.Text)
                    .Fields("a24").Value = Trim(txta24.Text)
                    .Fields("a25").Value = Trim(txta25.Text)
                    .Fields("a26").Value = Trim(txta26.Text)
                    .Fields("a27").Value = Trim(txta27.Text)
                    .Fields("a28").Value = Trim(txta28.Text)
                    .Fields("a29").Value = Trim(txta29.Text)
                    .Fields("a30").Value = Trim(txta30.Text)
                    .Fields("a31").Value = Trim(txta31.Text)
                    .Fields("a32").Value = Trim(txta32.Text)
                    .Fields("a33").Value = Trim(txta33.Text)
                    .Fields("a34").Value = Trim(txta34.Text)
                    .Fields("a35").Value = Trim(txta35.Text)
                    .Fields("a36").Value = Trim(txta36.Text)
                    .Fields("a37").Value = Trim(txta37.Text)
                    .Fields("a38").Value = Trim(txta38.Text)
                    .Fields("a39").Value = Trim(txta39.Text)
                    .Fields("a40").Value = Trim(txta40.Text)
                    .Fields("a41").Value = Trim(txta41.Text)
                    .Fields("a42").Value = Trim(txta42.Text)
                    .Fields("a43").Value = Trim(txta43.Text)
                    .Fields("a44").Value = Trim(txta44.Text)
                    .Fields("a45").Value = Trim(txta45.Text)
                    .Fields("a46").Value = Trim(txta46.Text)
                    .Fields("a47").Value = Trim(txta47.Text)
                    .Fields("a48").Value = Trim(txta48.Text)
                    .Fields("a49").Value = Trim(txta49.Text)
                    .Fields("a50").Value = Trim(txta50.Text)
                    .Fields("a51").Value = Trim(txta51.Text)
                    .Fields("a52").Value = Trim(txta52.Text)
                    .Fields("a53").Value = Trim(txta53.Text)

                    ' Only the B1 assignment has its own handler that swallows any exception. If
                    ' writing B1 fails, that column is left as it was and the save carries on with
                    ' B2. A failure on any other column aborts the whole save through the outer
                    ' Catch.
                    Try
                        .Fields("B1").Value = chkb1.Checked
                    Catch ex As Exception
                    End Try

                    ' Check boxes are written as the Boolean Checked value, so these columns must
                    ' accept a Boolean assignment through ADO.
                    .Fields("B2").Value = chkb2.Checked
                    .Fields("B3").Value = chkb3.Checked
                    .Fields("B4").Value = chkb4.Checked
                    .Fields("B5").Value = chkb5.Checked
                    .Fields("B6").Value = chkb6.Checked
                    .Fields("B7").Value = chkb7.Checked
                    .Fields("B8").Value = chkb8.Checked
                    .Fields("B9").Value = chkb9.Checked
                    .Fields("B10").Value = chkb10.Checked
                    .Fields("B11").Value = chkb11.Checked
                    .Fields("B12").Value = chkb12.Checked

                    .Fields("B13").Value = Trim(txtb13.Text)
                    .Fields("B14").Value = Trim(txtb14.Text)
                    .Fields("B15").Value = Trim(txtb15.Text)
                    .Fields("B16").Value = Trim(txtb16.Text)
                    .Fields("B17").Value = Trim(txtb17.Text)
                    .Fields("B18").Value = Trim(txtb18.Text)
                    .Fields("B19").Value = Trim(txtb19.Text)
                    .Fields("B20").Value = Trim(txtb20.Text)
                    .Fields("B21").Value = Trim(txtb21.Text)
                    .Fields("B22").Value = Trim(txtb22.Text)

                    ' No B23 column is assigned here, so when an existing row is edited its B23
                    ' value is left unchanged.
                    .Fields("B24").Value = Trim(txtb24.Text)
                    .Fields("B25").Value = Trim(txtb25.Text)
                    .Fields("B26").Value = Trim(txtb26.Text)
                    .Fields("B27").Value = Trim(TXTB27.Text)
                    .Fields("B28").Value = Trim(txtb28.Text)
                    .Fields("B29").Value = Trim(txtb29.Text)
                    .Fields("B30").Value = Trim(txtb30.Text)
                    .Fields("B31").Value = Trim(txtb31.Text)

                    .Fields("B32").Value = CHKB32.Checked

                    .Fields("B33").Value = Trim(txtb33.Text)
                    ' The text box txtb34 is written to column Bc34, while column B34 takes the
                    ' check box chkb34 just below. A change to either control must keep this
                    ' pairing.
                    .Fields("Bc34").Value = Trim(txtb34.Text)


                    .Fields("B34").Value = chkb34.Checked
                    .Fields("B35").Value = chkb35.Checked
                    .Fields("B36").Value = chkb36.Checked
                    .Fields("B37").Value = chkb37.Checked
                    .Fields("B38").Value = chkb38.Checked
                    .Fields("B39").Value = chkb39.Checked
                    .Fields("B40").Value = chkb40.Checked
                    .Fields("B41").Value = chkb41.Checked
                    .Fields("B42").Value = chkb42.Checked
                    .Fields("B43").Value = chkb43.Checked
                    .Fields("B44").Value = chkb44.Checked
                    .Fields("B45").Value = chkb45.Checked
                    .Fields("B46").Value = chkb46.Checked
                    .Fields("B47").Value = chkb47.Checked
                    .Fields("B48").Value = chkb48.Checked
                    .Fields("B49").Value = chkb49.Checked
                    .Fields("B50").Value = chkb50.Checked
                    .Fields("B51").Value = chkb51.Checked
                    .Fields("B52").Value = chkb52.Checked
                    .Fields("B53").Value = chkb53.Checked
                    .Fields("B54").Value = CHKB54.Checked
                    ' B55 and B56 are text values even though they sit among check-box columns.
                    ' Their controls are text boxes, so they are trimmed like the other text
                    ' fields.
                    .Fields("B55").Value = Trim(txtb55.Text)
                    .Fields("B56").Value = Trim(txtb56.Text)
                    .Fields("B57").Value = chkb57.Checked
                    .Fields("B58").Value = chkb58.Checked
                    .Fields("B59").Value = CHKB59.Checked
                    ' In the c group, c1 to c12 come from check boxes and c13 to c19 come from
                    ' trimmed text boxes.
                    .Fields("c1").Value = chkc1.Checked
                    .Fields("c2").Value = chkc2.Checked
                    .Fields("c3").Value = chkc3.Checked
                    .Fields("c4").Value = chkc4.Checked
                    .Fields("c5").Value = chkc5.Checked
                    .Fields("c6").Value = chkc6.Checked
                    .Fields("c7").Value = chkc7.Checked
                    .Fields("c8").Value = chkc8.Checked
                    .Fields("c9").Value = chkc9.Checked
                    .Fields("c10").Value = chkc10.Checked
                    .Fields("c11").Value = chkc11.Checked
                    .Fields("c12").Value = CHKC12.Checked
                    .Fields("c13").Value = Trim(txtc13.Text)
                    .Fields("c14").Value = Trim(txtc14.Text)
                    .Fields("c15").Value = Trim(txtc15.Text)
                    .Fields("c16").Value = Trim(txtc16.Text)
                    .Fields("c17").Value = Trim(txtc17.Text)
                    .Fields("c18").Value = Trim(txtc18.Text)
                    .Fields("c19").Value = Trim(txtc19.Text)
                    ' Every d and e column is filled from a trimmed text box, with numbering
                    ' matching the control names one to one.
                    .Fields("d1").Value = Trim(txtd1.Text)
                    .Fields("d2").Value = Trim(txtd2.Text)
                    .Fields("d3").Value = Trim(txtd3.Text)
                    .Fields("d4").Value = Trim(txtd4.Text)
                    .Fields("d5").Value = Trim(txtd5.Text)
                    .Fields("d6").Value = Trim(txtd6.Text)
                    .Fields("d7").Value = Trim(txtd7.Text)
                    .Fields("d8").Value = Trim(txtd8.Text)
                    .Fields("d9").Value = Trim(txtd9.Text)
                    .Fields("d10").Value = Trim(txtd10.Text)
                    .Fields("d11").Value = Trim(txtd11.Text)
                    .Fields("d12").Value = Trim(txtd12.Text)
                    .Fields("d13").Value = Trim(txtd13.Text)
                    .Fields("d14").Value = Trim(txtd14.Text)
                    .Fields("d15").Value = Trim(txtd15.Text)
                    .Fields("d16").Value = Trim(txtd16.Text)
                    .Fields("d17").Value = Trim(txtd17.Text)
                    .Fields("d18").Value = Trim(txtd18.Text)
                    .Fields("d19").Value = Trim(txtd19.Text)
                    .Fields("d20").Value = Trim(txtd20.Text)
                    .Fields("d21").Value = Trim(txtd21.Text)
                    .Fields("d22").Value = Trim(txtd22.Text)
                    .Fields("d23").Value = Trim(txtd23.Text)
                    .Fields("d24").Value = Trim(txtd24.Text)
                    .Fields("d25").Value = Trim(txtd25.Text)
                    .Fields("d26").Value = Trim(txtd26.Text)
                    .Fields("d27").Value = Trim(txtd27.Text)
                    .Fields("d28").Value = Trim(txtd28.Text)
                    .Fields("d29").Value = Trim(txtd29.Text)
                    .Fields("d30").Value = Trim(txtd30.Text)
                    .Fields("d31").Value = Trim(txtd31.Text)
                    .Fields("d32").Value = Trim(txtd32.Text)
                    .Fields("d33").Value = Trim(txtd33.Text)
                    .Fields("d34").Value = Trim(txtd34.Text)
                    .Fields("d35").Value = Trim(txtd35.Text)
                    .Fields("d36").Value = Trim(txtd36.Text)
                    .Fields("d37").Value = Trim(txtd37.Text)
                    .Fields("d38").Value = Trim(txtd38.Text)
                    .Fields("d39").Value = Trim(txtd39.Text)
                    .Fields("d40").Value = Trim(txtd40.Text)
                    .Fields("d41").Value = Trim(txtd41.Text)
                    .Fields("d42").Value = Trim(txtd42.Text)
                    .Fields("d43").Value = Trim(txtd43.Text)
                    .Fields("d44").Value = Trim(txtd44.Text)
                    .Fields("d45").Value = Trim(txtd45.Text)
                    .Fields("d46").Value = Trim(txtd46.Text)
                    .Fields("d47").Value = Trim(txtd47.Text)
                    .Fields("d48").Value = Trim(txtd48.Text)
                    .Fields("d49").Value = Trim(txtd49.Text)
                    .Fields("d50").Value = Trim(txtd50.Text)
                    .Fields("d51").Value = Trim(txtd51.Text)
                    .Fields("d52").Value = Trim(txtd52.Text)
                    .Fields("d53").Value = Trim(txtd53.Text)
                    .Fields("d54").Value = Trim(txtd54.Text)
                    .Fields("e1").Value = Trim(txte1.Text)
                    .Fields("e2").Value = Trim(txte2.Text)
                    .Fields("e3").Value = Trim(txte3.Text)
                    .Fields("e4").Value = Trim(txte4.Text)
                    .Fields("e5").Value = Trim(txte5.Text)
                    .Fields("e6").Value = Trim(txte6.Text)
                    .Fields("e7").Value = Trim(txte7.Text)
                    .Fields("e8").Value = Trim(txte8.Text)
                    .Fields("e9").Value = Trim(txte9.Text)
                    .Fields("e10").Value = Trim(txte10.Text)
                    .Fields("e11").Value = Trim(txte11.Text)
                    .Fields("e12").Value = Trim(txte12.Text)
                    .Fields("e13").Value = Trim(txte13.Text)
                    .Fields("e14").Value = Trim(txte14.Text)
                    .Fields("e15").Value = Trim(txte15.Text)
                    .Fields("e16").Value = Trim(txte16.Text)
                    .Fields("e17").Value = Trim(txte17.Text)
                    .Fields("e18").Value = Trim(txte18.Text)
                    .Fields("e19").Value = Trim(txte19.Text)
                    .Fields("e20").Value = Trim(txte20.Text)
                    .Fields("e21").Value = Trim(txte21.Text)
                    .Fields("e22").Value = Trim(txte22.Text)
                    .Fields("e23").Value = Trim(txte23.Text)
                    .Fields("e24").Value = Trim(txte24.Text)
                    .Fields("e25").Value = Trim(txte25.Text)
                    .Fields("e26").Value = Trim(txte26.Text)
                    .Fields("e27").Value = Trim(txte27.Text)
                    .Fields("e28").Value = Trim(txte28.Text)
                    .Fields("e29").Value = Trim(txte29.Text)
                    .Fields("e30").Value = Trim(txte30.Text)
                    .Fields("e31").Value = Trim(txte31.Text)
                    .Fields("e32").Value = Trim(txte32.Text)
                    .Fields("e33").Value = Trim(txte33.Text)
                    .Fields("e34").Value = Trim(txte34.Text)
                    .Fields("e35").Value = Trim(txte35.Text)
                    .Fields("e36").Value = Trim(txte36.Text)
                    .Fields("e37").Value = Trim(txte37.Text)
                    .Fields("e38").Value = Trim(txte38.Text)
                    .Fields("e39").Value = Trim(txte39.Text)
                    .Fields("e40").Value = Trim(txte40.Text)
                    .Fields("e41").Value = Trim(txte41.Text)
                    .Fields("e42").Value = Trim(txte42.Text)
                    .Fields("e43").Value = Trim(txte43.Text)
                    .Fields("e44").Value = Trim(txte44.Text)
                    .Fields("e45").Value = Trim(txte45.Text)
                    .Fields("e46").Value = Trim(txte46.Text)
                    .Fields("e47").Value = Trim(txte47.Text)
                    .Fields("e48").Value = Trim(txte48.Text)
                    .Fields("e49").Value = Trim(txte49.Text)
                    .Fields("e50").Value = Trim(txte50.Text)
                    .Fields("e51").Value = Trim(txte51.Text)
                    .Fields("e52").Value = Trim(txte52.Text)
                    .Fields("e53").Value = Trim(txte53.Text)
                    .Fields("e54").Value = Trim(txte54.Text)
                    .Fields("f1").Value = Trim(txtf1.Text)
                    .Fields("f2").Value = Trim(txtf2.Text)
                    .Fields("f3").Value = Trim(txtf3.Text)
                    .Fields("f4").Value = Trim(txtf4.Text)
                    .Fields("f5").Value = Trim(txtf5.Text)
                    .Fields("f6").Value = Trim(txtf6.Text)
                    ' f7 to f9 are check boxes placed between text columns f1 to f6 and f10 to
                    ' f12.
                    .Fields("f7").Value = chkf7.Checked
                    .Fields("f8").Value = chkf8.Checked
                    .Fields("f9").Value = chkf9.Checked
                    .Fields("f10").Value = Trim(txtf10.Text)
                    .Fields("f11").Value = Trim(txtf11.Text)
                    .Fields("f12").Value = Trim(txtf12.Text)

                    ' All assignments above are buffered in the current row, and Update writes
                    ' them together. If the database rejects the row, the exception goes to the
                    ' Catch and the form stays in its editing state.
                    .Update()
                End With
                ' Close is reached only after a successful Update. On the failure path the
                ' recordset is released by CloseRecordset in the Catch instead.
                Adors.Close()

                ' The grid is re-enabled before Query runs, so the refreshed list is shown in a
                ' usable grid once the edit frame is hidden.
                dgdCustomer.Enabled = True
                ' Query is called here to refresh the list so it reflects the row just written.
                Call Query("", 15, nRecord)
                fraUpdate.Visible = False
                ReFormat()
                SetMenu(True)
                ' Returning to "Normal" closes the save path, because the check near the top of
                ' this handler only acts under "Add" or "Edit".
                mStatus = "Normal"
                ' blnUpdated is set only here, after the write and the UI reset have both
                ' completed.
                blnUpdated = True

            End If
        Catch ex As Exception
            ' In a Catch block, Err.Description carries the message of the caught exception, so
            ' the user sees the database or conversion error text.
            General.DisplayMessage(True, Err.Description, "", CInt(MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly))
            ' The recordset is handed to CloseRecordset to be released. mStatus is left unchanged,
            ' so the form stays open for editing and the user can correct the input and click OK
            ' again.
            CloseRecordset(Adors)
        End Try
    End Sub

End Class

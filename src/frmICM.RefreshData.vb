' Fills the ICM entry form from the database row whose icmID equals the form field mICMid, copying
' each column into the control of matching name. The work runs in two phases inside one outer Try.
' First come the query, the customer combo box and the a1 to a53 text boxes, where any failure
' abandons every later assignment. Then come the b, c, d, e and f columns, each guarded on its own
' so that one bad value skips only its control. Values reach the controls as strings from
' ToString, so the check boxes depend on Visual Basic's string-to-Boolean conversion.
Partial Public Class frmICM
    Inherits Form

    ''' <summary>
    ''' Reads mICMid when it is called, so that field must already hold the ID of the record to
    ''' show. Nothing is returned. On success every control below shows that one row, except
    ''' controls whose own assignment failed.
    ''' </summary>
    Private Sub RefreshData(ByVal index As Integer)
        ' Holds the query result. Every assignment below reads row 0 of its first table afresh,
        ' and the row is never changed during the method, so all reads see the same record.
        Dim rs As DataSet
        Dim str As PDSAListItemString
        ' Outer guard. It only ever sees exceptions raised up to and including the a53 assignment,
        ' because every later assignment catches its own failure.
        Try
        rs = New DataSet
        Dim ssql As String
        ' The ID is turned into text with CStr, and each single quote is doubled before the ID is
        ' placed between quotes, so a quote inside the ID stays inside the SQL literal: an ID of
        ' O'B becomes 'O''B'. select * returns every column, which is what lets the lines below
        ' fetch a1 to f12 by name; a column absent from the table makes Item throw for that name.
        ssql = " select * from ICM where icmID='" & Replace(CStr(mICMid), "'", "''") & "' "
        ' ReadDataSet runs the query, and the DataSet it returns replaces the empty one made
        ' above. Every line below expects at least one table in it.
        rs = ReadDataSet(ssql)
        ' This is the first access to row 0. When no record matches, the table has no rows and
        ' this line throws IndexOutOfRangeException before any control is touched, so the form
        ' keeps everything from the last record shown and the outer Catch reports the error. If
        ' several rows share the icmID, only the first one returned is shown, and with no ORDER BY
        ' that order is left to the database. The stored customerid goes through FindIDValue
        ' together with the combo box, and that result, not the raw ID, becomes the displayed
        ' text.
        cboCustomer.Text = FindIDValue(cboCustomer, rs.Tables(0).Rows(0).Item("customerid").ToString)
        ' From here to a53 a missing column throws straight to the outer Catch. For example, if
        ' a20 were absent, txta1 to txta19 would show the new record, while txta20 onward and
        ' every b to f control would still show the old one.
        txtICMNo.Text = rs.Tables(0).Rows(0).Item("icmno").ToString
        ' ToString of a NULL value (DBNull) is an empty string, so a NULL in any of these columns
        ' clears its text box rather than leaving the old text. If dateicm is a date column, the
        ' text is the DateTime's ToString in the current culture, which includes the time of day.
        txtdateICM.Text = rs.Tables(0).Rows(0).Item("dateicm").ToString
        ' Columns a1 to a53 map one to one: column aN goes to text box txtaN, in ascending order.
        txta1.Text = rs.Tables(0).Rows(0).Item("a1").ToString
        txta2.Text = rs.Tables(0).Rows(0).Item("a2").ToString
        txta3.Text = rs.Tables(0).Rows(0).Item("a3").ToString
        txta4.Text = rs.Tables(0).Rows(0).Item("a4").ToString
        txta5.Text = rs.Tables(0).Rows(0).Item("a5").ToString
        txta6.Text = rs.Tables(0).Rows(0).Item("a6").ToString
        txta7.Text = rs.Tables(0).Rows(0).Item("a7").ToString
        txta8.Text = rs.Tables(0).Rows(0).Item("a8").ToString
        txta9.Text = rs.Tables(0).Rows(0).Item("a9").ToString
        txta10.Text = rs.Tables(0).Rows(0).Item("a10").ToString
        txta11.Text = rs.Tables(0).Rows(0).Item("a11").ToString
        txta12.Text = rs.Tables(0).Rows(0).Item("a12").ToString
        txta13.Text = rs.Tables(0).Rows(0).Item("a13").ToString
        txta14.Text = rs.Tables(0).Rows(0).Item("a14").ToString
        txta15.Text = rs.Tables(0).Rows(0).Item("a15").ToString
        txta16.Text = rs.Tables(0).Rows(0).Item("a16").ToString
        txta17.Text = rs.Tables(0).Rows(0).Item("a17").ToString
        txta18.Text = rs.Tables(0).Rows(0).Item("a18").ToString
        txta19.Text = rs.Tables(0).Rows(0).Item("a19").ToString
        txta20.Text = rs.Tables(0).Rows(0).Item("a20").ToString
        txta21.Text = rs.Tables(0).Rows(0).Item("a21").ToString
        txta22.Text = rs.Tables(0).Rows(0).Item("a22").ToString
        txta23.Text = rs.Tables(0).Rows(0).Item("a23").ToString
        txta24.Text = rs.Tables(0).Rows(0).Item("a24").ToString
        txta25.Text = rs.Tables(0).Rows(0).Item("a25").ToString
        txta26.Text = rs.Tables(0).Rows(0).Item("a26").ToString
        txta27.Text = rs.Tables(0).Rows(0).Item("a27").ToString
        txta28.Text = rs.Tables(0).Rows(0).Item("a28").ToString
        txta29.Text = rs.Tables(0).Rows(0).Item("a29").ToString
        txta30.Text = rs.Tables(0).Rows(0).Item("a30").ToString
        txta31.Text = rs.Tables(0).Rows(0).Item("a31").ToString
        txta32.Text = rs.Tables(0).Rows(0).Item("a32").ToString
        txta33.Text = rs.Tables(0).Rows(0).Item("a33").ToString
        txta34.Text = rs.Tables(0).Rows(0).Item("a34").ToString
        txta35.Text = rs.Tables(0).Rows(0).Item("a35").ToString
        txta36.Text = rs.Tables(0).Rows(0).Item("a36").ToString
        txta37.Text = rs.Tables(0).Rows(0).Item("a37").ToString
        txta38.Text = rs.Tables(0).Rows(0).Item("a38").ToString
        txta39.Text = rs.Tables(0).Rows(0).Item("a39").ToString
        txta40.Text = rs.Tables(0).Rows(0).Item("a40").ToString
        txta41.Text = rs.Tables(0).Rows(0).Item("a41").ToString
        txta42.Text = rs.Tables(0).Rows(0).Item("a42").ToString
        txta43.Text = rs.Tables(0).Rows(0).Item("a43").ToString
        txta44.Text = rs.Tables(0).Rows(0).Item("a44").ToString
        txta45.Text = rs.Tables(0).Rows(0).Item("a45").ToString
        txta46.Text = rs.Tables(0).Rows(0).Item("a46").ToString
        txta47.Text = rs.Tables(0).Rows(0).Item("a47").ToString
        txta48.Text = rs.Tables(0).Rows(0).Item("a48").ToString
        txta49.Text = rs.Tables(0).Rows(0).Item("a49").ToString
        txta50.Text = rs.Tables(0).Rows(0).Item("a50").ToString
        txta51.Text = rs.Tables(0).Rows(0).Item("a51").ToString
        txta52.Text = rs.Tables(0).Rows(0).Item("a52").ToString
        ' Visual Basic names are not case sensitive, so TXTa53 is the same identifier as txta53.
        ' The mixed casing here and in names such as TXTB27, CHKB32 and CHKC12 has no effect on
        ' which control is set.
        TXTa53.Text = rs.Tables(0).Rows(0).Item("a53").ToString


        ' From here on each field has its own Try. A column missing from the result (Item throws
        ' ArgumentException) or a value that will not convert skips only that one control. A
        ' skipped check box is cleared, so it shows nothing from a record loaded earlier; a skipped
        ' text box keeps what it showed before.
        Try
            ' Checked is set from text through Visual Basic's implicit conversion. "True" or
            ' "False" in any letter case converts, and so does numeric text: "1" gives checked and
            ' "0" unchecked. An empty string, which is what a NULL column turns into, throws
            ' InvalidCastException, and the Catch clears the box so it shows nothing from an
            ' earlier record.
            chkb1.Checked = rs.Tables(0).Rows(0).Item("b1").ToString
        Catch ex As Exception
            chkb1.Checked = False
        End Try
        ' b2 to b12 repeat the same pattern: column bN feeds check box chkbN, which is cleared
        ' when its value fails.
        Try
            chkb2.Checked = rs.Tables(0).Rows(0).Item("b2").ToString
        Catch ex As Exception
            chkb2.Checked = False
        End Try
        Try
            chkb3.Checked = rs.Tables(0).Rows(0).Item("b3").ToString
        Catch ex As Exception
            chkb3.Checked = False
        End Try
        Try
            chkb4.Checked = rs.Tables(0).Rows(0).Item("b4").ToString
        Catch ex As Exception
            chkb4.Checked = False
        End Try
        ' If b5 holds "0", the conversion gives False and chkb5 is unchecked; if it holds "-1" or
        ' "2", any nonzero number gives True and the box is checked.
        Try
            chkb5.Checked = rs.Tables(0).Rows(0).Item("b5").ToString
        Catch ex As Exception
            chkb5.Checked = False
        End Try
        Try
            chkb6.Checked = rs.Tables(0).Rows(0).Item("b6").ToString
        Catch ex As Exception
            chkb6.Checked = False
        End Try
        Try
            chkb7.Checked = rs.Tables(0).Rows(0).Item("b7").ToString
        Catch ex As Exception
            chkb7.Checked = False
        End Try
        Try
            chkb8.Checked = rs.Tables(0).Rows(0).Item("b8").ToString
        Catch ex As Exception
            chkb8.Checked = False
        End Try

        Try
            chkb9.Checked = rs.Tables(0).Rows(0).Item("b9").ToString
        Catch ex As Exception
            chkb9.Checked = False
        End Try
        Try
            chkb10.Checked = rs.Tables(0).Rows(0).Item("b10").ToString
        Catch ex As Exception
            chkb10.Checked = False
        End Try
        Try
            chkb11.Checked = rs.Tables(0).Rows(0).Item("b11").ToString
        Catch ex As Exception
            chkb11.Checked = False
        End Try
        Try
            chkb12.Checked = rs.Tables(0).Rows(0).Item("b12").ToString
        Catch ex As Exception
            chkb12.Checked = False
        End Try
        ' In the b section check boxes and text boxes are interleaved. b1 to b12 are check boxes,
        ' most columns from b13 to b31 are text boxes, b32 is a check box, b33 is text, b34 to b54
        ' are check boxes, b55 and b56 are text, and b57 to b59 are check boxes. A column bound to
        ' a check box must hold text that converts to Boolean, otherwise that box is cleared.
        Try
            ' Unlike a check box, a text box takes a NULL column without failing: the empty string
            ' from DBNull clears the box. Only a missing column, which makes Item throw, leaves
            ' the old text in place.
            txtb13.Text = rs.Tables(0).Rows(0).Item("b13").ToString
        Catch ex As Exception
        End Try
        Try
            txtb14.Text = rs.Tables(0).Rows(0).Item("b14").ToString
        Catch ex As Exception
        End Try
        Try
            txtb15.Text = rs.Tables(0).Rows(0).Item("b15").ToString
        Catch ex As Exception
        End Try
        Try
            txtb16.Text = rs.Tables(0).Rows(0).Item("b16").ToString
        Catch ex As Exception
        End Try
        Try
            txtb17.Text = rs.Tables(0).Rows(0).Item("b17").ToString
        Catch ex As Exception
        End Try
        Try
            txtb18.Text = rs.Tables(0).Rows(0).Item("b18").ToString
        Catch ex As Exception
        End Try
        Try
            txtb19.Text = rs.Tables(0).Rows(0).Item("b19").ToString
        Catch ex As Exception
        End Try
        Try

            txtb20.Text = rs.Tables(0).Rows(0).Item("b20").ToString
        Catch ex As Exception
        End Try
        Try

            txtb21.Text = rs.Tables(0).Rows(0).Item("b21").ToString
        Catch ex As Exception
        End Try
        Try
            txtb22.Text = rs.Tables(0).Rows(0).Item("b22").ToString
        Catch ex As Exception
        End Try
        Try
            txtb24.Text = rs.Tables(0).Rows(0).Item("b24").ToString
        Catch ex As Exception
        End Try
        Try

            txtb25.Text = rs.Tables(0).Rows(0).Item("b25").ToString
        Catch ex As Exception
        End Try
        Try

            txtb26.Text = rs.Tables(0).Rows(0).Item("b26").ToString
        Catch ex As Exception
        End Try
        Try
            TXTB27.Text = rs.Tables(0).Rows(0).Item("b27").ToString
        Catch ex As Exception
        End Try
        Try

            txtb28.Text = rs.Tables(0).Rows(0).Item("b28").ToString
        Catch ex As Exception
        End Try
        Try
            txtb29.Text = rs.Tables(0).Rows(0).Item("b29").ToString
        Catch ex As Exception
        End Try
        Try

            txtb30.Text = rs.Tables(0).Rows(0).Item("b30").ToString
        Catch ex As Exception
        End Try
        Try
            txtb31.Text = rs.Tables(0).Rows(0).Item("b31").ToString
        Catch ex As Exception
        End Try
        Try
            ' b32 breaks the run of text boxes, so its column must hold Boolean-convertible text.
            ' A bit column fits, since its value's ToString is "True" or "False".
            CHKB32.Checked = rs.Tables(0).Rows(0).Item("b32").ToString
        Catch ex As Exception
            CHKB32.Checked = False
        End Try
        Try

            txtb33.Text = rs.Tables(0).Rows(0).Item("b33").ToString
        Catch ex As Exception
        End Try
        Try
            ' This text box reads the column bc34, while the next block fills chkb34 from b34. Two
            ' different columns feed the two controls numbered 34, so their order does not matter.
            ' If bc34 is not in the result, only txtb34 is left unchanged.
            txtb34.Text = rs.Tables(0).Rows(0).Item("bc34").ToString
        Catch ex As Exception
        End Try
        Try
            ' Check boxes run unbroken from here through CHKB54, each reading column bN into
            ' chkbN.
            chkb34.Checked = rs.Tables(0).Rows(0).Item("b34").ToString
        Catch ex As Exception
            chkb34.Checked = False
        End Try
        Try
            chkb35.Checked = rs.Tables(0).Rows(0).Item("b35").ToString
        Catch ex As Exception
            chkb35.Checked = False
        End Try
        Try
            chkb36.Checked = rs.Tables(0).Rows(0).Item("b36").ToString
        Catch ex As Exception
            chkb36.Checked = False
        End Try
        Try

            chkb37.Checked = rs.Tables(0).Rows(0).Item("b37").ToString
        Catch ex As Exception
            chkb37.Checked = False
        End Try
        Try
            chkb38.Checked = rs.Tables(0).Rows(0).Item("b38").ToString
        Catch ex As Exception
            chkb38.Checked = False
        End Try
        Try

            chkb39.Checked = rs.Tables(0).Rows(0).Item("b39").ToString
        Catch ex As Exception
            chkb39.Checked = False
        End Try
        Try
            chkb40.Checked = rs.Tables(0).Rows(0).Item("b40").ToString
        Catch ex As Exception
            chkb40.Checked = False
        End Try
        Try

            chkb41.Checked = rs.Tables(0).Rows(0).Item("b41").ToString
        Catch ex As Exception
            chkb41.Checked = False
        End Try
        Try
            chkb42.Checked = rs.Tables(0).Rows(0).Item("b42").ToString
        Catch ex As Exception
            chkb42.Checked = False
        End Try
        Try
            chkb43.Checked = rs.Tables(0).Rows(0).Item("b43").ToString
        Catch ex As Exception
            chkb43.Checked = False
        End Try
        ' An unchecked box after loading does not show whether its column said False, was NULL or
        ' was missing; all three end with Checked set to False.
        Try
            chkb44.Checked = rs.Tables(0).Rows(0).Item("b44").ToString
        Catch ex As Exception
            chkb44.Checked = False
        End Try
        Try
            chkb45.Checked = rs.Tables(0).Rows(0).Item("b45").ToString
        Catch ex As Exception
            chkb45.Checked = False
        End Try
        Try
            chkb46.Checked = rs.Tables(0).Rows(0).Item("b46").ToString
        Catch ex As Exception
            chkb46.Checked = False
        End Try
        Try
            chkb47.Checked = rs.Tables(0).Rows(0).Item("b47").ToString
        Catch ex As Exception
            chkb47.Checked = False
        End Try
        Try
            chkb48.Checked = rs.Tables(0).Rows(0).Item("b48").ToString
        Catch ex As Exception
            chkb48.Checked = False
        End Try
        Try
            chkb49.Checked = rs.Tables(0).Rows(0).Item("b49").ToString
        Catch ex As Exception
            chkb49.Checked = False
        End Try
        Try
            chkb50.Checked = rs.Tables(0).Rows(0).Item("b50").ToString
        Catch ex As Exception
            chkb50.Checked = False
        End Try
        Try
            chkb51.Checked = rs.Tables(0).Rows(0).Item("b51").ToString
        Catch ex As Exception
            chkb51.Checked = False
        End Try
        Try
            chkb52.Checked = rs.Tables(0).Rows(0).Item("b52").ToString
        Catch ex As Exception
            chkb52.Checked = False
        End Try

        Try
            chkb53.Checked = rs.Tables(0).Rows(0).Item("b53").ToString
        Catch ex As Exception
            chkb53.Checked = False
        End Try
        Try
            CHKB54.Checked = rs.Tables(0).Rows(0).Item("b54").ToString
        Catch ex As Exception
            CHKB54.Checked = False
        End Try
        Try
            ' b55 and b56 return to text boxes; their empty Catch means a missing column leaves
            ' them as they were.
            txtb55.Text = rs.Tables(0).Rows(0).Item("b55").ToString
        Catch ex As Exception
        End Try
        Try
            txtb56.Text = rs.Tables(0).Rows(0).Item("b56").ToString
        Catch ex As Exception
        End Try
        Try
            ' The last b columns, b57 to b59, are check boxes again, and after them the c section
            ' begins.
            chkb57.Checked = rs.Tables(0).Rows(0).Item("b57").ToString
        Catch ex As Exception
            chkb57.Checked = False
        End Try
        Try
            chkb58.Checked = rs.Tables(0).Rows(0).Item("b58").ToString
        Catch ex As Exception
            chkb58.Checked = False
        End Try
        Try
            CHKB59.Checked = rs.Tables(0).Rows(0).Item("b59").ToString
        Catch ex As Exception
            CHKB59.Checked = False
        End Try
        Try
            ' The c section opens like the b section: c1 to c12 are check boxes cleared on
            ' failure, then c13 to c19 are text boxes.
            chkc1.Checked = rs.Tables(0).Rows(0).Item("c1").ToString
        Catch ex As Exception
            chkc1.Checked = False
        End Try
        Try
            chkc2.Checked = rs.Tables(0).Rows(0).Item("c2").ToString
        Catch ex As Exception
            chkc2.Checked = False
        End Try
        Try
            chkc3.Checked = rs.Tables(0).Rows(0).Item("c3").ToString
        Catch ex As Exception
            chkc3.Checked = False
        End Try
        Try
            chkc4.Checked = rs.Tables(0).Rows(0).Item("c4").ToString
        Catch ex As Exception
            chkc4.Checked = False
        End Try
        Try
            chkc5.Checked = rs.Tables(0).Rows(0).Item("c5").ToString
        Catch ex As Exception
            chkc5.Checked = False
        End Try
        Try
            chkc6.Checked = rs.Tables(0).Rows(0).Item("c6").ToString
        Catch ex As Exception
            chkc6.Checked = False
        End Try
        Try
            chkc7.Checked = rs.Tables(0).Rows(0).Item("c7").ToString
        Catch ex As Exception
            chkc7.Checked = False
        End Try
        Try
            chkc8.Checked = rs.Tables(0).Rows(0).Item("c8").ToString
        Catch ex As Exception
            chkc8.Checked = False
        End Try

        Try
            chkc9.Checked = rs.Tables(0).Rows(0).Item("c9").ToString
        Catch ex As Exception
            chkc9.Checked = False
        End Try
        Try
            chkc10.Checked = rs.Tables(0).Rows(0).Item("c10").ToString
        Catch ex As Exception
            chkc10.Checked = False
        End Try
        Try
            chkc11.Checked = rs.Tables(0).Rows(0).Item("c11").ToString
        Catch ex As Exception
            chkc11.Checked = False
        End Try
        Try
            CHKC12.Checked = rs.Tables(0).Rows(0).Item("c12").ToString
        Catch ex As Exception
            CHKC12.Checked = False
        End Try
        Try
            ' From c13 onward no check box appears until f7. Every c13 to c19, d and e column only
            ' feeds a text box, so none of them clears a control on failure.
            txtc13.Text = rs.Tables(0).Rows(0).Item("c13").ToString
        Catch ex As Exception
        End Try
        Try
            txtc14.Text = rs.Tables(0).Rows(0).Item("c14").ToString
        Catch ex As Exception
        End Try
        Try
            txtc15.Text = rs.Tables(0).Rows(0).Item("c15").ToString
        Catch ex As Exception
        End Try
        Try
            txtc16.Text = rs.Tables(0).Rows(0).Item("c16").ToString
        Catch ex As Exception
        End Try
        Try
            txtc17.Text = rs.Tables(0).Rows(0).Item("c17").ToString
        Catch ex As Exception
        End Try
        Try
            txtc18.Text = rs.Tables(0).Rows(0).Item("c18").ToString
        Catch ex As Exception
        End Try
        Try
            txtc19.Text = rs.Tables(0).Rows(0).Item("c19").ToString
        Catch ex As Exception
        End Try


        Try
            ' d1 to d54 go to txtd1 to txtd54 in order, all of them text boxes. A NULL shows as an
            ' empty box, and only a missing column leaves the old text.
            txtd1.Text = rs.Tables(0).Rows(0).Item("d1").ToString
        Catch ex As Exception
        End Try
        Try
            txtd2.Text = rs.Tables(0).Rows(0).Item("d2").ToString
        Catch ex As Exception
        End Try
        Try
            txtd3.Text = rs.Tables(0).Rows(0).Item("d3").ToString
        Catch ex As Exception
        End Try
        Try
            txtd4.Text = rs.Tables(0).Rows(0).Item("d4").ToString
        Catch ex As Exception
        End Try
        Try
            txtd5.Text = rs.Tables(0).Rows(0).Item("d5").ToString
        Catch ex As Exception
        End Try
        Try
            txtd6.Text = rs.Tables(0).Rows(0).Item("d6").ToString
        Catch ex As Exception
        End Try
        Try
            txtd7.Text = rs.Tables(0).Rows(0).Item("d7").ToString
        Catch ex As Exception
        End Try
        Try
            txtd8.Text = rs.Tables(0).Rows(0).Item("d8").ToString
        Catch ex As Exception
        End Try

        Try
            txtd9.Text = rs.Tables(0).Rows(0).Item("d9").ToString
        Catch ex As Exception
        End Try
        Try
            txtd10.Text = rs.Tables(0).Rows(0).Item("d10").ToString
        Catch ex As Exception
        End Try
        Try
            txtd11.Text = rs.Tables(0).Rows(0).Item("d11").ToString
        Catch ex As Exception
        End Try
        Try
            txtd12.Text = rs.Tables(0).Rows(0).Item("d12").ToString
        Catch ex As Exception
        End Try
        Try
            txtd13.Text = rs.Tables(0).Rows(0).Item("d13").ToString
        Catch ex As Exception
        End Try
        Try
            txtd14.Text = rs.Tables(0).Rows(0).Item("d14").ToString
        Catch ex As Exception
        End Try
        Try
            txtd15.Text = rs.Tables(0).Rows(0).Item("d15").ToString
        Catch ex As Exception
        End Try
        Try
            txtd16.Text = rs.Tables(0).Rows(0).Item("d16").ToString
        Catch ex As Exception
        End Try
        Try
            txtd17.Text = rs.Tables(0).Rows(0).Item("d17").ToString
        Catch ex As Exception
        End Try
        Try
            txtd18.Text = rs.Tables(0).Rows(0).Item("d18").ToString
        Catch ex As Exception
        End Try
        Try
            txtd19.Text = rs.Tables(0).Rows(0).Item("d19").ToString
        Catch ex As Exception
        End Try
        Try
            txtd20.Text = rs.Tables(0).Rows(0).Item("d20").ToString
        Catch ex As Exception
        End Try
        Try
            txtd21.Text = rs.Tables(0).Rows(0).Item("d21").ToString
        Catch ex As Exception
        End Try
        Try
            txtd22.Text = rs.Tables(0).Rows(0).Item("d22").ToString
        Catch ex As Exception
        End Try
        Try
            txtd23.Text = rs.Tables(0).Rows(0).Item("d23").ToString
        Catch ex As Exception
        End Try
        Try
            txtd24.Text = rs.Tables(0).Rows(0).Item("d24").ToString
        Catch ex As Exception
        End Try
        Try
            txtd25.Text = rs.Tables(0).Rows(0).Item("d25").ToString
        Catch ex As Exception
        End Try
        Try
            txtd26.Text = rs.Tables(0).Rows(0).Item("d26").ToString
        Catch ex As Exception
        End Try
        Try
            txtd27.Text = rs.Tables(0).Rows(0).Item("d27").ToString
        Catch ex As Exception
        End Try
        Try
            txtd28.Text = rs.Tables(0).Rows(0).Item("d28").ToString
        Catch ex As Exception
        End Try
        Try
            txtd29.Text = rs.Tables(0).Rows(0).Item("d29").ToString
        Catch ex As Exception
        End Try
        Try
            txtd30.Text = rs.Tables(0).Rows(0).Item("d30").ToString
        Catch ex As Exception
        End Try
        Try
            txtd31.Text = rs.Tables(0).Rows(0).Item("d31").ToString
        Catch ex As Exception
        End Try

        Try
            txtd32.Text = rs.Tables(0).Rows(0).Item("d32").ToString
        Catch ex As Exception
        End Try
        Try
            txtd33.Text = rs.Tables(0).Rows(0).Item("d33").ToString
        Catch ex As Exception
        End Try
        Try
            txtd34.Text = rs.Tables(0).Rows(0).Item("d34").ToString
        Catch ex As Exception
        End Try
        Try
            txtd35.Text = rs.Tables(0).Rows(0).Item("d35").ToString
        Catch ex As Exception
        End Try
        Try
            txtd36.Text = rs.Tables(0).Rows(0).Item("d36").ToString
        Catch ex As Exception
        End Try
        Try
            txtd37.Text = rs.Tables(0).Rows(0).Item("d37").ToString
        Catch ex As Exception
        End Try
        Try
            txtd38.Text = rs.Tables(0).Rows(0).Item("d38").ToString
        Catch ex As Exception
        End Try

        ' No block depends on another: each reads its own column and writes its own control.
        ' Blocks can therefore be reordered or removed one at a time without changing what the
        ' others show.
        Try
            txtd39.Text = rs.Tables(0).Rows(0).Item("d39").ToString
        Catch ex As Exception
        End Try
        Try
            txtd40.Text = rs.Tables(0).Rows(0).Item("d40").ToString
        Catch ex As Exception
        End Try
        Try
            txtd41.Text = rs.Tables(0).Rows(0).Item("d41").ToString
        Catch ex As Exception
        End Try
        Try
            txtd42.Text = rs.Tables(0).Rows(0).Item("d42").ToString
        Catch ex As Exception
        End Try
        Try
            txtd43.Text = rs.Tables(0).Rows(0).Item("d43").ToString
        Catch ex As Exception
        End Try
        Try
            txtd44.Text = rs.Tables(0).Rows(0).Item("d44").ToString
        Catch ex As Exception
        End Try
        Try
            txtd45.Text = rs.Tables(0).Rows(0).Item("d45").ToString
        Catch ex As Exception
        End Try
        Try
            txtd46.Text = rs.Tables(0).Rows(0).Item("d46").ToString
        Catch ex As Exception
        End Try
        Try
            txtd47.Text = rs.Tables(0).Rows(0).Item("d47").ToString
        Catch ex As Exception
        End Try
        Try
            txtd48.Text = rs.Tables(0).Rows(0).Item("d48").ToString
        Catch ex As Exception
        End Try
        Try
            txtd49.Text = rs.Tables(0).Rows(0).Item("d49").ToString
        Catch ex As Exception
        End Try
        Try
            txtd50.Text = rs.Tables(0).Rows(0).Item("d50").ToString
        Catch ex As Exception
        End Try
        Try
            txtd51.Text = rs.Tables(0).Rows(0).Item("d51").ToString
        Catch ex As Exception
        End Try
        Try
            txtd52.Text = rs.Tables(0).Rows(0).Item("d52").ToString
        Catch ex As Exception
        End Try
        Try
            txtd53.Text = rs.Tables(0).Rows(0).Item("d53").ToString
        Catch ex As Exception
        End Try
        Try
            txtd54.Text = rs.Tables(0).Rows(0).Item("d54").ToString
        Catch ex As Exception
        End Try
        Try
            ' e1 to e54 mirror the d section: 54 text boxes, with column eN going to txteN.
            txte1.Text = rs.Tables(0).Rows(0).Item("e1").ToString
        Catch ex As Exception
        End Try
        Try
            txte2.Text = rs.Tables(0).Rows(0).Item("e2").ToString
        Catch ex As Exception
        End Try
        Try
            txte3.Text = rs.Tables(0).Rows(0).Item("e3").ToString
        Catch ex As Exception
        End Try
        Try
            txte4.Text = rs.Tables(0).Rows(0).Item("e4").ToString
        Catch ex As Exception
        End Try
        Try
            txte5.Text = rs.Tables(0).Rows(0).Item("e5").ToString
        Catch ex As Exception
        End Try
        Try
            txte6.Text = rs.Tables(0).Rows(0).Item("e6").ToString
        Catch ex As Exception
        End Try
        Try
            txte7.Text = rs.Tables(0).Rows(0).Item("e7").ToString
        Catch ex As Exception
        End Try
        Try
            txte8.Text = rs.Tables(0).Rows(0).Item("e8").ToString
        Catch ex As Exception
        End Try

        ' Failures here are silent: an exception in any of these blocks is neither logged nor
        ' shown. A renamed column therefore shows up only as a box that keeps text from the
        ' previous record.
        Try
            txte9.Text = rs.Tables(0).Rows(0).Item("e9").ToString
        Catch ex As Exception
        End Try
        Try
            txte10.Text = rs.Tables(0).Rows(0).Item("e10").ToString
        Catch ex As Exception
        End Try
        Try
            txte11.Text = rs.Tables(0).Rows(0).Item("e11").ToString
        Catch ex As Exception
        End Try
        Try
            txte12.Text = rs.Tables(0).Rows(0).Item("e12").ToString
        Catch ex As Exception
        End Try
        Try
            txte13.Text = rs.Tables(0).Rows(0).Item("e13").ToString
        Catch ex As Exception
        End Try
        Try
            txte14.Text = rs.Tables(0).Rows(0).Item("e14").ToString
        Catch ex As Exception
        End Try
        Try
            txte15.Text = rs.Tables(0).Rows(0).Item("e15").ToString
        Catch ex As Exception
        End Try
        Try
            txte16.Text = rs.Tables(0).Rows(0).Item("e16").ToString
        Catch ex As Exception
        End Try
        Try
            txte17.Text = rs.Tables(0).Rows(0).Item("e17").ToString
        Catch ex As Exception
        End Try
        Try
            txte18.Text = rs.Tables(0).Rows(0).Item("e18").ToString
        Catch ex As Exception
        End Try
        ' A control with no block of its own keeps whatever it held before RefreshData ran. So a
        ' new column on the form needs a matching block to be loaded.
        Try
            txte19.Text = rs.Tables(0).Rows(0).Item("e19").ToString
        Catch ex As Exception
        End Try
        Try
            txte20.Text = rs.Tables(0).Rows(0).Item("e20").ToString
        Catch ex As Exception
        End Try
        Try
            txte21.Text = rs.Tables(0).Rows(0).Item("e21").ToString
        Catch ex As Exception
        End Try
        Try
            txte22.Text = rs.Tables(0).Rows(0).Item("e22").ToString
        Catch ex As Exception
        End Try
        Try
            txte23.Text = rs.Tables(0).Rows(0).Item("e23").ToString
        Catch ex As Exception
        End Try
        Try
            txte24.Text = rs.Tables(0).Rows(0).Item("e24").ToString
        Catch ex As Exception
        End Try
        Try
            txte25.Text = rs.Tables(0).Rows(0).Item("e25").ToString
        Catch ex As Exception
        End Try
        Try
            txte26.Text = rs.Tables(0).Rows(0).Item("e26").ToString
        Catch ex As Exception
        End Try
        Try
            txte27.Text = rs.Tables(0).Rows(0).Item("e27").ToString
        Catch ex As Exception
        End Try
        Try
            txte28.Text = rs.Tables(0).Rows(0).Item("e28").ToString
        Catch ex As Exception
        End Try
        Try
            txte29.Text = rs.Tables(0).Rows(0).Item("e29").ToString
        Catch ex As Exception
        End Try
        Try
            txte30.Text = rs.Tables(0).Rows(0).Item("e30").ToString
        Catch ex As Exception
        End Try
        Try
            txte31.Text = rs.Tables(0).Rows(0).Item("e31").ToString
        Catch ex As Exception
        End Try
        Try
            txte32.Text = rs.Tables(0).Rows(0).Item("e32").ToString
        Catch ex As Exception
        End Try
        Try
            txte33.Text = rs.Tables(0).Rows(0).Item("e33").ToString
        Catch ex As Exception
        End Try
        Try
            txte34.Text = rs.Tables(0).Rows(0).Item("e34").ToString
        Catch ex As Exception
        End Try
        Try
            txte35.Text = rs.Tables(0).Rows(0).Item("e35").ToString
        Catch ex As Exception
        End Try
        Try
            txte36.Text = rs.Tables(0).Rows(0).Item("e36").ToString
        Catch ex As Exception
        End Try
        Try
            txte37.Text = rs.Tables(0).Rows(0).Item("e37").ToString
        Catch ex As Exception
        End Try
        Try
            txte38.Text = rs.Tables(0).Rows(0).Item("e38").ToString
        Catch ex As Exception
        End Try
        Try
            txte39.Text = rs.Tables(0).Rows(0).Item("e39").ToString
        Catch ex As Exception
        End Try
        Try
            txte40.Text = rs.Tables(0).Rows(0).Item("e40").ToString
        Catch ex As Exception
        End Try
        Try
            txte41.Text = rs.Tables(0).Rows(0).Item("e41").ToString
        Catch ex As Exception
        End Try
        Try
            txte42.Text = rs.Tables(0).Rows(0).Item("e42").ToString
        Catch ex As Exception
        End Try
        Try
            txte43.Text = rs.Tables(0).Rows(0).Item("e43").ToString
        Catch ex As Exception
        End Try
        Try
            txte44.Text = rs.Tables(0).Rows(0).Item("e44").ToString
        Catch ex As Exception
        End Try
        Try
            txte45.Text = rs.Tables(0).Rows(0).Item("e45").ToString
        Catch ex As Exception
        End Try
        Try
            txte46.Text = rs.Tables(0).Rows(0).Item("e46").ToString
        Catch ex As Exception
        End Try
        Try
            txte47.Text = rs.Tables(0).Rows(0).Item("e47").ToString
        Catch ex As Exception
        End Try
        Try
            txte48.Text = rs.Tables(0).Rows(0).Item("e48").ToString
        Catch ex As Exception
        End Try
        Try
            txte49.Text = rs.Tables(0).Rows(0).Item("e49").ToString
        Catch ex As Exception
        End Try
        Try
            txte50.Text = rs.Tables(0).Rows(0).Item("e50").ToString
        Catch ex As Exception
        End Try
        Try
            txte51.Text = rs.Tables(0).Rows(0).Item("e51").ToString
        Catch ex As Exception
        End Try
        Try
            txte52.Text = rs.Tables(0).Rows(0).Item("e52").ToString
        Catch ex As Exception
        End Try
        Try
            txte53.Text = rs.Tables(0).Rows(0).Item("e53").ToString
        Catch ex As Exception
        End Try
        Try
            txte54.Text = rs.Tables(0).Rows(0).Item("e54").ToString
        Catch ex As Exception
        End Try

        Try

            ' The f section mixes control types: f1 to f6 and f10 to f12 are text boxes, and f7 to
            ' f9 are check boxes.
            txtf1.Text = rs.Tables(0).Rows(0).Item("f1").ToString
        Catch ex As Exception
        End Try
        Try

            txtf2.Text = rs.Tables(0).Rows(0).Item("f2").ToString
        Catch ex As Exception
        End Try
        Try

            txtf3.Text = rs.Tables(0).Rows(0).Item("f3").ToString
        Catch ex As Exception
        End Try
        Try

            txtf4.Text = rs.Tables(0).Rows(0).Item("f4").ToString
        Catch ex As Exception
        End Try
        Try

            txtf5.Text = rs.Tables(0).Rows(0).Item("f5").ToString
        Catch ex As Exception
        End Try
        Try

            txtf6.Text = rs.Tables(0).Rows(0).Item("f6").ToString
        Catch ex As Exception
        End Try
        Try

            ' f7 to f9 are the last check boxes this method sets. A value such as "Y" is neither
            ' True, False nor a number, so the conversion throws InvalidCastException and chkf7
            ' ends up unchecked.
            chkf7.Checked = rs.Tables(0).Rows(0).Item("f7").ToString
        Catch ex As Exception
            chkf7.Checked = False
        End Try
        Try

            chkf8.Checked = rs.Tables(0).Rows(0).Item("f8").ToString
        Catch ex As Exception
            chkf8.Checked = False
        End Try

        Try

            chkf9.Checked = rs.Tables(0).Rows(0).Item("f9").ToString
        Catch ex As Exception
            chkf9.Checked = False
        End Try
        Try

            ' After the three check boxes the section returns to text boxes for f10 to f12.
            txtf10.Text = rs.Tables(0).Rows(0).Item("f10").ToString
        Catch ex As Exception
        End Try
        Try

            txtf11.Text = rs.Tables(0).Rows(0).Item("f11").ToString
        Catch ex As Exception
        End Try

        Try

            ' f12 is the last column read. Once its block ends, the outer Try completes without
            ' entering its Catch, whatever happened inside the guarded blocks.
            txtf12.Text = rs.Tables(0).Rows(0).Item("f12").ToString
        Catch ex As Exception
        End Try

        Catch ex As Exception
            ' Only failures from the query, the first row, the customer lookup or the a-section
            ' assignments reach here. In a Catch, Visual Basic sets Err from the caught exception,
            ' so Err.Description is that exception's message. msgErr receives the form, that
            ' message and an empty third argument, and its result is shown in a message box. The
            ' method then returns with the controls only partly updated, as described above.
            MsgBox(msgErr(Me, Err.Description, ""))
        End Try
    End Sub
End Class

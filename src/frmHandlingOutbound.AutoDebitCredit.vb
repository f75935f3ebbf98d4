' Handles the debit/credit part of the outbound handling form. The menu handlers look up the
' selected grid row's house bill, fill a combo with agencies or bills, and reveal a group box.
' That box's print button copies the combo choice into shared globals and opens a report dialog
' modally, while its exit button clears those globals and hides the box. The print buttons refuse
' to run unless both the text boxes and the matching globals are non-empty, so for credit and
' per-bill offset the menu handler that sets them must run first. cmdAuto generates
' handlingoutbound charge rows for a house bill from matching freightsale rows, inserts them
' through ADODB recordsets, then re-queries the grid for that bill. The bill number typed in
' cbobillmaster is mirrored into txtShow, whose text is stored with each generated row.
Imports System
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Convert
Imports ADODB.DataTypeEnum
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Data

Partial Public Class frmHandlingOutbound
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "   DEBIT CREDIT "

    ''' <summary>
    ''' Prepares the credit print box for the selected grid row. The bill number box is filled from
    ''' billoflading_house before the agency lookup, so it is set even when no agency qualifies and
    ''' the box stays hidden.
    ''' </summary>
    Private Sub CreditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditToolStripMenuItem.Click
        Dim i, intRowPointer As Integer
        Dim V_DataAc As DataSet
        Dim arlDataAc As DataSet
        Dim strCus, strAC As String
        ' At least one row must be selected, but the row actually used below is the grid's current
        ' row, read through CurrentRow.
        If dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48) : Exit Sub
        End If

        If dgdPort.RowCount = 0 Then
            Exit Sub
        End If

        intRowPointer = dgdPort.CurrentRow.Index
        V_DataAc = New DataSet
        ' Maps the row's bl_id to its house bill number; single quotes are doubled so the id can
        ' sit inside the quoted SQL literal. Only the first returned row is used.
        strAC = " select blh_no from billoflading_house where blh_id='" & dgdPort.Item("bl_id", intRowPointer).Value.ToString.Replace("'", "''") & "' and continued=1 "
        V_DataAc = ReadDataSet(strAC)
        If V_DataAc.Tables(0).Rows.Count > 0 Then
            txtBillNoInCredit.Text = V_DataAc.Tables(0).Rows(0).Item("blh_no").ToString
        Else
            txtBillNoInCredit.Text = ""
        End If

        gBillInCredit = dgdPort.Item("bl_id", intRowPointer).Value.ToString
        arlDataAc = New DataSet
        ' Lists each agency once, alphabetically, among this bill's printed, active rows that
        ' carry a credit amount and no debit amount. Example: rows for agency B (credit 50, debit
        ' 0), agency A (credit 20, debit 0) and agency C (debit 30) give the list A, B.
        strCus = "select distinct AgencyName from handlingOutbound where bl_id= '" & dgdPort.Item("bl_id", intRowPointer).Value.ToString.Replace("'", "''") & "' and  checkprint=1 and continued=1 and pricedebit=0 and pricecredit<>0   order by agencyname "
        arlDataAc = ReadDataSet(strCus)
        ' With no qualifying agency the box is not shown, though gBillInCredit and the bill number
        ' box have already been filled.
        If arlDataAc.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        ' Binding the view makes the first agency the combo's text, which is the value
        ' gCusIdInCredit takes below; agency name serves as both display and value.
        cboCusInCredit.DataSource = arlDataAc.Tables(0).DefaultView
        cboCusInCredit.DisplayMember = "agencyname"
        cboCusInCredit.ValueMember = "agencyname"
        cboCusInCredit.Refresh()

        gBillInCredit = dgdPort.Item("bl_id", intRowPointer).Value.ToString
        gCusIdInCredit = cboCusInCredit.Text
        GroupBoxInCredit.Visible = True
    End Sub

    ''' <summary>
    ''' Clears both the debit globals and the fields, so the guards in cmdInDebit_Click reject a
    ''' later print until they are filled again.
    ''' </summary>
    Private Sub cmdExitDebit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitDebit.Click
        txtBillNoIn.Text = ""
        cboCustomerIn.Text = ""
        gBillInDebit = ""
        gCusIdInDebit = ""
        GroupBoxInDebit.Visible = False
    End Sub

    Private Sub cmdInDebit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInDebit.Click
        ' All four values must be non-empty; any blank one makes the click do nothing, with no
        ' message.
        If txtBillNoIn.Text = "" Then Exit Sub
        If cboCustomerIn.Text = "" Then Exit Sub
        If gBillInDebit = "" Then Exit Sub
        If gCusIdInDebit = "" Then Exit Sub
        ' gIndebit1 is cleared and the customer global is refreshed from the combo, so a customer
        ' picked after the box opened is the one in effect when the report dialog opens.
        gIndebit1 = ""
        gCusIdInDebit = cboCustomerIn.Text
        ' ShowDialog blocks until the report form closes.
        frmRPTDebitCreditcus.ShowDialog()
    End Sub

    ''' <summary>
    ''' Does for the credit box what cmdExitDebit_Click does for the debit box, so cmdInCredit_Click
    ''' stays inert until the credit menu handler runs again.
    ''' </summary>
    Private Sub cmdExitCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitCredit.Click
        gBillInCredit = ""
        gCusIdInCredit = ""
        txtBillNoInCredit.Text = ""
        cboCusInCredit.Text = ""
        GroupBoxInCredit.Visible = False
    End Sub

    ''' <summary>
    ''' Same guard-then-refresh sequence as cmdInDebit_Click, but for credit; gIndebit1 is not
    ''' touched here.
    ''' </summary>
    Private Sub cmdInCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInCredit.Click
        If txtBillNoInCredit.Text = "" Then Exit Sub
        If cboCusInCredit.Text = "" Then Exit Sub
        If gBillInCredit = "" Then Exit Sub
        If gCusIdInCredit = "" Then Exit Sub
        gCusIdInCredit = cboCusInCredit.Text
        frmRPTDebitCreditcusCredit.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prepares the per-bill offset box. It follows CreditToolStripMenuItem_Click step by step,
    ''' except that the agency query has no debit or credit filter.
    ''' </summary>
    Private Sub CấnTrừDebitCreditTheoBillToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CấnTrừDebitCreditTheoBillToolStripMenuItem.Click
        Dim i, intRowPointer As Integer
        Dim V_DataAc As DataSet
        Dim arlDataAc As DataSet
        Dim strCus As String
        Dim strAC As String
        If dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48) : Exit Sub
        End If

        If dgdPort.RowCount = 0 Then
            Exit Sub
        End If

        intRowPointer = dgdPort.CurrentRow.Index
        V_DataAc = New DataSet
        strAC = " select blh_no from billoflading_house where blh_id='" & dgdPort.Item("bl_id", intRowPointer).Value.ToString.Replace("'", "''") & "' and continued=1 "
        V_DataAc = ReadDataSet(strAC)
        If V_DataAc.Tables(0).Rows.Count > 0 Then
            txtBillNoCantruTheoBill.Text = V_DataAc.Tables(0).Rows(0).Item("blh_no").ToString
        Else
            txtBillNoCantruTheoBill.Text = ""
        End If
        gBillInCantrutheobill = dgdPort.Item("bl_id", intRowPointer).Value.ToString
        arlDataAc = New DataSet
        ' Lists every agency with a printed, active row on this bill, whether that row carries
        ' debit, credit or both.
        strCus = "select distinct AgencyName from handlingOutbound where bl_id= '" & dgdPort.Item("bl_id", intRowPointer).Value.ToString.Replace("'", "''") & "' and  checkprint=1 and continued=1    order by agencyname "
        arlDataAc = ReadDataSet(strCus)
        If arlDataAc.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        cboCusCantruTheoBill.DataSource = arlDataAc.Tables(0).DefaultView
        cboCusCantruTheoBill.DisplayMember = "agencyname"
        cboCusCantruTheoBill.ValueMember = "agencyname"
        cboCusCantruTheoBill.Refresh()

        gBillInCantrutheobill = dgdPort.Item("bl_id", intRowPointer).Value.ToString
        gCusIdInCantruTheoBill = cboCusCantruTheoBill.Text
        GroupBoxInCantruTheoBill.Visible = True
    End Sub

    ''' <summary>
    ''' Print button of the per-bill offset box. It requires the bill number, agency and both
    ''' globals, refreshes the agency global from the combo, then opens frmRPTCanTruTheoBill
    ''' modally.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If txtBillNoCantruTheoBill.Text = "" Then Exit Sub
        If cboCusCantruTheoBill.Text = "" Then Exit Sub
        If gBillInCantrutheobill = "" Then Exit Sub
        If gCusIdInCantruTheoBill = "" Then Exit Sub
        gCusIdInCantruTheoBill = cboCusCantruTheoBill.Text
        frmRPTCanTruTheoBill.ShowDialog()
    End Sub

    ''' <summary>
    ''' Close button of the per-bill offset box. Clearing the globals makes Button2_Click do nothing
    ''' until the menu handler runs again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        gBillInCantrutheobill = ""
        gCusIdInCantruTheoBill = ""
        txtBillNoCantruTheoBill.Text = ""
        cboCusCantruTheoBill.Text = ""
        GroupBoxInCantruTheoBill.Visible = False
    End Sub

    ''' <summary>
    ''' Generates handlingoutbound charge rows for the house bill typed in cbobillmaster. It runs
    ''' only if chkA1 is checked, the bill exists, its lot id is non-empty, cboCus holds two
    ''' hyphen-separated agency names, and at least one freightsale row of that lot matches both
    ''' names.
    ''' </summary>
    Private Sub cmdAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAuto.Click
        Dim V_Agencyname As String
        Dim V_Blno As String
        Dim V_MAWB As String
        Dim strAgency1, strAgency2 As String
        Dim V_FilingID, V_filingdate, V_Bill, V_NVGD As String
        Dim arrltem2() As String
        Dim rs As New ADODB.Recordset
        Dim abcd As New DataSet
        Dim checkAgencycode As DateTime
        Dim ID As String

        ' An empty bill number is rejected with a warning; the later guard failures exit silently.
        If cbobillmaster.Text = "" Then
            DisplayMessage(True, "Xin kiểm tra lại số Bill.", "", 48) : Exit Sub
        End If

        If chkA1.Checked = False Then Exit Sub

        Dim arlDataAc As New DataSet
        Dim strAC As String
        ' Looks the bill up by its trimmed number. The lot id (containerOutboundNotifyId), the
        ' bill id and the bill number all come from the first match.
        strAC = " select * from billoflading_house where blh_no= '" & cbobillmaster.Text.Trim.Replace("'", "''") & "' and continued=1 "
        arlDataAc = ReadDataSet(strAC)
        If arlDataAc.Tables(0).Rows.Count > 0 Then
            V_MAWB = arlDataAc.Tables(0).Rows(0).Item("containerOutboundNotifyId").ToString
            V_Bill = arlDataAc.Tables(0).Rows(0).Item("blh_id").ToString
            V_Blno = arlDataAc.Tables(0).Rows(0).Item("blh_no").ToString
        End If
        ' If no bill row matched, V_MAWB was never assigned and stays Nothing, which VB string
        ' equality treats as equal to "", so the handler exits here too.
        If V_MAWB = "" Then Exit Sub

        Dim intCount As Integer

        Dim Ok_Update As Boolean : Ok_Update = False
        Dim arlDataAc1 As New DataSet
        Dim ds As New DataSet
        Dim mf_filing_type As String
        ' Reads the bill's filing type separately. It defaults to an empty string when no active
        ' row is found and is copied onto every generated row.
        strAC = "select mf_filing_type from billoflading_house where blh_id='" & V_Bill.Replace("'", "''") & "' and continued=1 "
        ds = ReadDataSet(strAC)
        mf_filing_type = ""
        If ds.Tables(0).Rows.Count > 0 Then
            mf_filing_type = ds.Tables(0).Rows(0).Item("mf_filing_type").ToString
        End If

        ' cboCus text must hold a hyphen, or the handler exits before anything is read. Only the
        ' first two parts are used, trimmed. For example, "ABC - XYZ" gives strAgency1 "ABC",
        ' which matches freightsale.note by prefix, and strAgency2 "XYZ", which matches note1 the
        ' same way.
        Dim myArr() As String = cboCus.Text.ToString.Split("-"c)
        If myArr.Length < 2 Then Exit Sub
        strAgency1 = myArr(0).Trim
        strAgency2 = myArr(1).Trim
        ' Matches freightsale rows of the bill's lot whose note starts with the first agency and
        ' whose note1 starts with the second; the N prefix makes the literals Unicode. Each match
        ' later yields two inserted rows.
        strAC = "select * from freightsale where note  like N'" & strAgency1.Replace("'", "''") & "%' and note1 like N'" & strAgency2.Replace("'", "''") & "%' and containeroutboundnotifyid= '" & V_MAWB.Replace("'", "''") & "' and continued=1 "
        arlDataAc1 = ReadDataSet(strAC)
        ' No matching freight line means there is nothing to copy, and the handler ends without
        ' refreshing the grid.
        If arlDataAc1.Tables(0).Rows.Count = 0 Then Exit Sub
        ' Detects charges already recorded for this bill, meaning any active row with a non-zero
        ' debit or credit.
        strAC = " select * from handlingoutbound where bl_id='" & V_Bill.Replace("'", "''") & "' and continued=1 and ((priceDebit<>'0') or (priceCredit<>'0'))"
        ds = ReadDataSet(strAC)
        'check
        If ds.Tables(0).Rows.Count > 0 Then
            Dim arlMsg1 As String
            arlMsg1 = "Bill nay đã có ghi Debit/Credit, Bạn có muốn ghi thêm không? "
            ' Only a return value of 1 from ConfirmMessage appends rows. Any other answer skips
            ' all inserts and leaves Ok_Update False, though the grid is still re-queried at the
            ' end.
            If ConfirmMessage(True, arlMsg1) = 1 Then
                For intCount = 0 To arlDataAc1.Tables(0).Rows.Count - 1

                    ' The query is opened only to get an updatable recordset over
                    ' handlingoutbound; AddNew followed by Update inserts a new row whichever row
                    ' the query returned. The recordset is closed after each insert so it can be
                    ' reopened for the next one.
                    strAC = "SELECT top 1 * "
                    strAC = strAC & "FROM handlingoutbound "
                    rs.Open(strAC, strconn, adOpenDynamic, adLockOptimistic, 1)
                    With rs
                        .AddNew()
                        ' Each inserted row gets a new id, and bl_id is stored wrapped in braces.
                        .Fields("handlingoutboundid").Value = uniqueidentifier.NewId()
                        .Fields("bl_id").Value = "{" & V_Bill & "}"
                        .Fields("mf_filing_type").Value = mf_filing_type
                        ' First row of the pair is the credit side, booked to the agency in note.
                        ' Its credit amounts come from pricecredittruocthue, taxpricecredit and
                        ' freight, and all its debit amounts are zero.
                        .Fields("agencyname").Value = arlDataAc1.Tables(0).Rows(intCount).Item("note").ToString
                        ' A null or empty source value gives "" from ToString and is stored as 0.
                        ' Other values are passed as strings for ADO to convert to the column
                        ' type.
                        If arlDataAc1.Tables(0).Rows(intCount).Item("pricecredittruocthue").ToString = "" Then
                            .Fields("pricecredittruocthue").Value = 0
                        Else
                            .Fields("pricecredittruocthue").Value = arlDataAc1.Tables(0).Rows(intCount).Item("pricecredittruocthue").ToString
                        End If

                        If arlDataAc1.Tables(0).Rows(intCount).Item("taxpricecredit").ToString = "" Then
                            .Fields("taxpricecredit").Value = 0
                        Else
                            .Fields("taxpricecredit").Value = arlDataAc1.Tables(0).Rows(intCount).Item("taxpricecredit").ToString
                        End If

                        If arlDataAc1.Tables(0).Rows(intCount).Item("freight").ToString = "" Then
                            .Fields("pricecredit").Value = 0
                        Else
                            .Fields("pricecredit").Value = arlDataAc1.Tables(0).Rows(intCount).Item("freight").ToString
                        End If

                        .Fields("pricedebittruocthue").Value = "0"
                        .Fields("taxpricedebit").Value = "0"
                        .Fields("pricedebit").Value = "0"
                        .Fields("tax").Value = arlDataAc1.Tables(0).Rows(intCount).Item("tax").ToString
                        .Fields("currency").Value = arlDataAc1.Tables(0).Rows(intCount).Item("unit").ToString
                        .Fields("remarks").Value = arlDataAc1.Tables(0).Rows(intCount).Item("remarks").ToString
                        .Fields("remarksCredit").Value = arlDataAc1.Tables(0).Rows(intCount).Item("remarkscredit").ToString
                        .Fields("charge_code").Value = arlDataAc1.Tables(0).Rows(intCount).Item("chargecode").ToString
                        ' Generated rows start with thanhtoan False, with chungtu, ngaythanhtoan
                        ' and soptpc empty, with checkprint set so they pass the checkprint=1
                        ' filters of the menu handlers, and with show set to the bill number
                        ' mirrored in txtShow.
                        .Fields("thanhtoan").Value = False
                        .Fields("chungtu").Value = ""
                        .Fields("ngaythanhtoan").Value = ""
                        .Fields("show").Value = txtShow.Text
                        .Fields("soptpc").Value = ""
                        .Fields("checkprint").Value = True
                        .Update()
                    End With
                    rs.Close()

                    ' Second row of the pair is the debit side, booked to the agency in note1. Its
                    ' debit amounts come from pricedebittruocthue, taxpricedebit and freightsale,
                    ' and all its credit amounts are zero.
                    strAC = "SELECT top 1 * "
                    strAC = strAC & "FROM handlingoutbound "
                    rs.Open(strAC, strconn, adOpenDynamic, adLockOptimistic, 1)
                    With rs
                        .AddNew()
                        .Fields("handlingoutboundid").Value = uniqueidentifier.NewId()
                        .Fields("bl_id").Value = "{" & V_Bill & "}"
                        .Fields("mf_filing_type").Value = mf_filing_type
                        .Fields("agencyname").Value = arlDataAc1.Tables(0).Rows(intCount).Item("note1").ToString
                        If arlDataAc1.Tables(0).Rows(intCount).Item("pricedebittruocthue").ToString = "" Then
                            .Fields("pricedebittruocthue").Value = 0
                        Else
                            .Fields("pricedebittruocthue").Value = arlDataAc1.Tables(0).Rows(intCount).Item("pricedebittruocthue").ToString
                        End If

                        If arlDataAc1.Tables(0).Rows(intCount).Item("taxpricedebit").ToString = "" Then
                            .Fields("taxpricedebit").Value = 0
                        Else
                            .Fields("taxpricedebit").Value = arlDataAc1.Tables(0).Rows(intCount).Item("taxpricedebit").ToString
                        End If

                        If arlDataAc1.Tables(0).Rows(intCount).Item("freightsale").ToString = "" Then
                            .Fields("pricedebit").Value = 0
                        Else
                            .Fields("pricedebit").Value = arlDataAc1.Tables(0).Rows(intCount).Item("freightsale").ToString
                        End If

                        .Fields("priceCredittruocthue").Value = "0"
                        .Fields("taxpriceCredit").Value = "0"
                        .Fields("pricecredit").Value = "0"
                        .Fields("tax").Value = arlDataAc1.Tables(0).Rows(intCount).Item("tax").ToString
                        .Fields("currency").Value = arlDataAc1.Tables(0).Rows(intCount).Item("unit").ToString
                        .Fields("remarks").Value = arlDataAc1.Tables(0).Rows(intCount).Item("remarks").ToString
                        .Fields("remarksCredit").Value = arlDataAc1.Tables(0).Rows(intCount).Item("remarkscredit").ToString
                        .Fields("charge_code").Value = arlDataAc1.Tables(0).Rows(intCount).Item("chargecode").ToString
                        .Fields("thanhtoan").Value = False
                        .Fields("chungtu").Value = ""
                        .Fields("ngaythanhtoan").Value = ""
                        .Fields("show").Value = txtShow.Text
                        .Fields("soptpc").Value = ""
                        .Fields("checkprint").Value = True
                        .Update()
                        ' Set after the debit insert, so it is True once at least one full pair
                        ' has been written. Example: two matching freightsale rows give four
                        ' inserts and one success message.
                        Ok_Update = True
                    End With
                    rs.Close()
                Next
            End If
        Else
            ' No charges exist yet for this bill, so the same pairs are inserted without asking.
            For intCount = 0 To arlDataAc1.Tables(0).Rows.Count - 1

                strAC = "SELECT top 1 * "
                strAC = strAC & "FROM handlingoutbound "
                rs.Open(strAC, strconn, adOpenDynamic, adLockOptimistic, 1)
                With rs
                    .AddNew()
                    .Fields("handlingoutboundid").Value = uniqueidentifier.NewId()
                    .Fields("bl_id").Value = "{" & V_Bill & "}"
                    .Fields("mf_filing_type").Value = mf_filing_type
                    .Fields("agencyname").Value = arlDataAc1.Tables(0).Rows(intCount).Item("note").ToString
                    If arlDataAc1.Tables(0).Rows(intCount).Item("pricecredittruocthue").ToString = "" Then
                        .Fields("pricecredittruocthue").Value = 0
                    Else
                        .Fields("pricecredittruocthue").Value = arlDataAc1.Tables(0).Rows(intCount).Item("pricecredittruocthue").ToString
                    End If

                    If arlDataAc1.Tables(0).Rows(intCount).Item("taxpricecredit").ToString = "" Then
                        .Fields("taxpricecredit").Value = 0
                    Else
                        .Fields("taxpricecredit").Value = arlDataAc1.Tables(0).Rows(intCount).Item("taxpricecredit").ToString
                    End If

                    If arlDataAc1.Tables(0).Rows(intCount).Item("freight").ToString = "" Then
                        .Fields("pricecredit").Value = 0
                    Else
                        .Fields("pricecredit").Value = arlDataAc1.Tables(0).Rows(intCount).Item("freight").ToString
                    End If

                    .Fields("pricedebittruocthue").Value = "0"
                    .Fields("taxpricedebit").Value = "0"
                    .Fields("pricedebit").Value = "0"
                    .Fields("tax").Value = arlDataAc1.Tables(0).Rows(intCount).Item("tax").ToString
                    .Fields("currency").Value = arlDataAc1.Tables(0).Rows(intCount).Item("unit").ToString
                    .Fields("remarks").Value = arlDataAc1.Tables(0).Rows(intCount).Item("remarks").ToString
                    .Fields("remarksCredit").Value = arlDataAc1.Tables(0).Rows(intCount).Item("remarkscredit").ToString
                    .Fields("charge_code").Value = arlDataAc1.Tables(0).Rows(intCount).Item("chargecode").ToString
                    .Fields("thanhtoan").Value = False
                    .Fields("chungtu").Value = ""
                    .Fields("ngaythanhtoan").Value = ""
                    .Fields("show").Value = txtShow.Text
                    .Fields("soptpc").Value = ""
                    .Fields("checkprint").Value = True
                    .Update()
                End With
                rs.Close()

                strAC = "SELECT top 1 * "
                strAC = strAC & "FROM handlingoutbound "
                rs.Open(strAC, strconn, adOpenDynamic, adLockOptimistic, 1)
                With rs
                    .AddNew()
                    .Fields("handlingoutboundid").Value = uniqueidentifier.NewId()
                    .Fields("bl_id").Value = "{" & V_Bill & "}"
                    .Fields("mf_filing_type").Value = mf_filing_type
                    .Fields("agencyname").Value = arlDataAc1.Tables(0).Rows(intCount).Item("note1").ToString
                    If arlDataAc1.Tables(0).Rows(intCount).Item("pricedebittruocthue").ToString = "" Then
                        .Fields("pricedebittruocthue").Value = 0
                    Else
                        .Fields("pricedebittruocthue").Value = arlDataAc1.Tables(0).Rows(intCount).Item("pricedebittruocthue").ToString
                    End If

                    If arlDataAc1.Tables(0).Rows(intCount).Item("taxpricedebit").ToString = "" Then
                        .Fields("taxpricedebit").Value = 0
                    Else
                        .Fields("taxpricedebit").Value = arlDataAc1.Tables(0).Rows(intCount).Item("taxpricedebit").ToString
                    End If

                    If arlDataAc1.Tables(0).Rows(intCount).Item("freightsale").ToString = "" Then
                        .Fields("pricedebit").Value = 0
                    Else
                        .Fields("pricedebit").Value = arlDataAc1.Tables(0).Rows(intCount).Item("freightsale").ToString
                    End If

                    .Fields("priceCredittruocthue").Value = "0"
                    .Fields("taxpriceCredit").Value = "0"
                    .Fields("pricecredit").Value = "0"
                    .Fields("tax").Value = arlDataAc1.Tables(0).Rows(intCount).Item("tax").ToString
                    .Fields("currency").Value = arlDataAc1.Tables(0).Rows(intCount).Item("unit").ToString
                    .Fields("remarks").Value = arlDataAc1.Tables(0).Rows(intCount).Item("remarks").ToString
                    .Fields("remarksCredit").Value = arlDataAc1.Tables(0).Rows(intCount).Item("remarkscredit").ToString
                    .Fields("charge_code").Value = arlDataAc1.Tables(0).Rows(intCount).Item("chargecode").ToString
                    .Fields("thanhtoan").Value = False
                    .Fields("chungtu").Value = ""
                    .Fields("ngaythanhtoan").Value = ""
                    .Fields("show").Value = txtShow.Text
                    .Fields("soptpc").Value = ""
                    .Fields("checkprint").Value = True
                    .Update()
                    Ok_Update = True
                End With
                rs.Close()
            Next
        End If

        ' The success message appears only if at least one pair was inserted.
        If Ok_Update = True Then
            DisplayMessage(True, "Debit/Credit OK.", "", 48)
        End If
        ' Re-queries the grid restricted to this bill so the new rows show. This also runs when
        ' the user declined the confirmation.
        QueryPort(" and handlingoutbound.bl_id='" & V_Bill.Replace("'", "''") & "'", 1, 0)
    End Sub

    ''' <summary>
    ''' Reloads agency and combo data through QueryAgency and then QueryCombo.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        QueryAgency() : QueryCombo()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Keeps txtShow equal to the bill number, so cmdAuto_Click stores it in the show column of
    ''' each row it writes.
    ''' </summary>
    Private Sub cbobillmaster_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobillmaster.TextChanged
        txtShow.Text = cbobillmaster.Text
    End Sub

    ''' <summary>
    ''' Prepares the per-lot offset box from the selected row. It finds the customer, then the
    ''' bill's lot and booking number, then every bill of that lot.
    ''' </summary>
    Private Sub CấnTrừDebitCreditTheoLOTBoookingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CấnTrừDebitCreditTheoLOTBoookingToolStripMenuItem.Click
        Dim i, intRowPointer As Integer
        Dim arlagency As DataSet
        Dim V_DataAc As DataSet
        Dim arlDataAc As DataSet
        Dim strCus As String
        Dim strLot As String
        Dim strAC As String
        If dgdPort.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            DisplayMessage(True, "Xin chọn 1 dòng dữ liệu để thao tác.", "", 48) : Exit Sub
        End If

        If dgdPort.RowCount = 0 Then
            Exit Sub
        End If

        intRowPointer = dgdPort.CurrentRow.Index
        arlagency = New DataSet
        ' Takes the first active customer whose company starts with the row's agency name; with no
        ' match, gCusLotID keeps whatever value it held before.
        strAC = " select * from customer where company like '" & dgdPort.Item("Agencyname", intRowPointer).Value.ToString.Replace("'", "''") & "%' and continued=1 "
        arlagency = ReadDataSet(strAC)
        If arlagency.Tables(0).Rows.Count > 0 Then
            gCusLotID = arlagency.Tables(0).Rows(0).Item("customer_id").ToString
        End If

        V_DataAc = New DataSet
        ' Joins the bill to its lot to read the booking number.
        strLot = " select *,bookingNo from billoflading_house inner join containeroutboundnotify on billoflading_house.containeroutboundnotifyid=containeroutboundnotify.containeroutboundnotifyid where blh_id='" & dgdPort.Item("bl_id", intRowPointer).Value.ToString.Replace("'", "''") & "' and billoflading_house.continued=1 "
        V_DataAc = ReadDataSet(strLot)
        If V_DataAc.Tables(0).Rows.Count > 0 Then
            txtLot.Text = V_DataAc.Tables(0).Rows(0).Item("bookingno").ToString
            ' This global receives the containeroutboundnotifyid of the bill's lot, not a customer
            ' id. If the join returns no row, it is cleared, and the check below rejects "".
            gCusIdInCantruTheoLot = V_DataAc.Tables(0).Rows(0).Item("containeroutboundnotifyid").ToString
        Else
            txtLot.Text = ""
            gCusIdInCantruTheoLot = ""
        End If
        ' Without a lot id the handler warns and stops before listing bills.
        If gCusIdInCantruTheoLot = "" Then
            DisplayMessage(True, "Xin kiểm tra lại số LOT/Booking.", "", 48) : Exit Sub
        End If
        arlDataAc = New DataSet
        ' All active bills of the same lot, ordered by number, feed both the combo and AllBill.
        strCus = "select blh_no from billoflading_house where containeroutboundnotifyid= '" & gCusIdInCantruTheoLot.Replace("'", "''") & "' and continued=1 order by blh_no "
        arlDataAc = ReadDataSet(strCus)
        ' AllBill is reset before the empty check, so it is "" whenever no bill is found.
        AllBill = ""
        If arlDataAc.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        cboBill.DataSource = arlDataAc.Tables(0).DefaultView
        cboBill.DisplayMember = "blh_no"
        cboBill.ValueMember = "blh_no"
        cboBill.Refresh()
        ' Builds a comma-separated list with a trailing separator. Example: bills B01 and B02 give
        ' "B01, B02, ".
        For i = 0 To arlDataAc.Tables(0).Rows.Count - 1
            AllBill = AllBill & arlDataAc.Tables(0).Rows(i).Item("blh_no").ToString & ", "
        Next
        GroupBoxInCantruTheoLOT.Visible = True
    End Sub

#End Region

End Class

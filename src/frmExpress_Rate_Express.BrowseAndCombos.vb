' Lets the user pick an Excel file path and fills the shipping line, currency and tile import
' combo boxes from database queries. The chosen path is kept in the shared FileName field and
' shown in txtFileName. loadCombo clears each combo, then passes it to loadDataToObject with a
' query, a key field and a table name.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ADODB
Imports Microsoft.Office.Interop
Imports System.IO
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmExpress_Rate_Express
    Inherits System.Windows.Forms.Form

    ' Browse excel file
    Private Sub cmdBrowser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBrowser.Click
        ' Any error jumps to Proc_Err, which ends the handler without a message.
        On Error GoTo Proc_Err
        ' Cancelling the dialog leaves FileName and the textbox with their previous values.
        If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            FileName = OpenFileDialog1.FileName
            txtFileName.Text = FileName
        End If
        Exit Sub
Proc_Err:
    End Sub



#Region " Non-Module Functions "
    Public Sub loadCombo()
        ' A failure in any load skips the rest and is reported, so later combos keep their
        ' earlier items.
        Try
            cboPwD.Items.Clear()
            Dim strField As String = "shippinglineID"
            Dim tableName As String = "shippingline"

            ' Only shipping lines with Continued=1 are listed, and shippinglineid is the key field
            ' named in strField.
            Dim strSQl As String = "Select distinct shippinglineid,shippingline From shippingline where Continued=1 order by shippingline "

            Call loadDataToObject(cboPwD, strSQl, strField, tableName)
            cboCurr.Items.Clear()
            strField = "currency"
            tableName = "currency"

            ' The currency column is selected twice, so the same value fills both selected
            ' columns.
            strSQl = "Select distinct currency,currency From currency where Continued=1 order by currency "

            Call loadDataToObject(cboCurr, strSQl, strField, tableName)


            cbotile.Items.Clear()
            strField = "id"
            tableName = "data"

            ' Unlike the other two queries, this one has no Continued filter, so every tile import
            ' row is listed, oldest dateupdate first.
            strSQl = "Select  id,code + '-' + userupdate as data,dateupdate From express_tileimport order by dateupdate "

            Call loadDataToObject(cbotile, strSQl, strField, tableName)


        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub


    Public Sub importexpress(ByVal dong As Integer, ByVal cot As Integer, ByVal zone As Integer, ByVal kgbd As Double, ByVal kgkt As Double, ByVal tile As Double, ByVal kgbd1 As Double, ByVal kgkt1 As Double, ByVal tile1 As Double, ByVal kgbd2 As Double, ByVal kgkt2 As Double, ByVal tile2 As Double)


    End Sub
#End Region


End Class

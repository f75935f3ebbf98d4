Option Strict Off
Option Explicit On
' Nhập danh sách container rỗng (Tools > Option > Import): reads the Excel file named in txtFile
' (column A container number, column B size/type, from the first row; a "Container..." header row
' is skipped) into table Container, which the inbound cargo (CargoIb.CTN_ID) points to. A number
' already there gets the size/type of the file.
Public Class frmInputDataEmptyContainerIB
    Public oTable As DataTable

    Private Sub frmInputDataEmptyContainerIB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgdList.AutoGenerateColumns = False
        SetDefaultGrid(dgdList, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then txtFile.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        Dim xl As Excel.Application = Nothing
        Try
            If Not System.IO.File.Exists(txtFile.Text.Trim) Then
                DisplayMessage(True, IIf(gLang = "E", "The file does not exist: ", "Không có file: ") & txtFile.Text, "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Not (gIsCALTEZAAdmin Or UserRight("frmInputDataEmptyContainerIB", "Add")) Then
                DisplayMessage(True, IIf(gLang = "E", "Sorry, the proccess requires an access rigth to carry out.", "Bạn cần được cấp quyền."), "", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            oTable = New DataTable
            oTable.Columns.Add("Container_No")
            oTable.Columns.Add("CTN_SIZE_TYPE")
            oTable.Columns.Add("Result")
            xl = New Excel.Application
            Dim wB As Excel._Workbook = xl.Workbooks.Open(txtFile.Text.Trim)
            Dim wS As Excel._Worksheet = wB.Worksheets(1)
            Dim lastRow As Integer = wS.UsedRange.Row + wS.UsedRange.Rows.Count - 1
            For r As Integer = 1 To lastRow
                Dim containerNo As String = UCase(Trim(wS.Cells(r, 1).Value2 & ""))
                Dim sizeType As String = Trim(wS.Cells(r, 2).Value2 & "")
                If containerNo = "" Or containerNo.StartsWith("CONTAINER") Then Continue For
                Dim result As String
                If CInt(ScalarParams("SELECT COUNT(*) FROM Container WHERE Container_No = @p0", containerNo)) > 0 Then
                    If sizeType <> "" Then ExecParams("UPDATE Container SET CTN_SIZE_TYPE = @p1 WHERE Container_No = @p0", containerNo, sizeType)
                    result = IIf(gLang = "E", "Already there", "Đã có")
                Else
                    ExecParams("INSERT INTO Container (CTN_ID, Container_No, CTN_SIZE_TYPE) VALUES (@p0, @p1, @p2)", NewId(), containerNo, sizeType)
                    result = IIf(gLang = "E", "Added", "Đã thêm")
                End If
                oTable.Rows.Add(containerNo, sizeType, result)
            Next
            wB.Close(False)
            dgdList.DataSource = oTable
            InsertAutoNumberToGrid(dgdList)
            Me.Cursor = Cursors.Default
            DisplayMessage(True, IIf(gLang = "E", "Imported: ", "Đã nhập: ") & oTable.Rows.Count & " container(s).", "", MsgBoxStyle.Information)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(msgErr(Me, ex.Message, ""))
        Finally
            If xl IsNot Nothing Then xl.Quit()
        End Try
    End Sub
End Class

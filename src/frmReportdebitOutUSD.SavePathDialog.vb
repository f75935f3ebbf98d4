Partial Public Class frmReportdebitOutUSD
    ''' <summary>Save-file dialog proposing defaultPath; the chosen path, or "" when cancelled.</summary>
    Private Function OpenDlg(ByVal defaultPath As String) As String
        Using dlg As New System.Windows.Forms.SaveFileDialog
            dlg.InitialDirectory = System.IO.Path.GetDirectoryName(defaultPath)
            dlg.FileName = System.IO.Path.GetFileName(defaultPath)
            dlg.Filter = "Excel (*.xlsx)|*.xlsx|All files (*.*)|*.*"
            If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then Return dlg.FileName
        End Using
        Return ""
    End Function
End Class

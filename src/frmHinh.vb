Option Strict Off
Option Explicit On
' Xem hình (picture viewer of frmOutbound's pictures tab): shows the image file gHinh that
' PICHinh_Click takes from the current dgdHinh row before it shows this form.
Public Class frmHinh
    ''' <summary>The file shown now, so a new gHinh is loaded when the open form is shown again.</summary>
    Private mShown As String = ""

    Private Sub frmHinh_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowPicture()
    End Sub

    Private Sub frmHinh_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If gHinh <> mShown Then ShowPicture()
    End Sub

    Private Sub ShowPicture()
        Try
            mShown = gHinh
            Dim path As String = gHinh
            ' Paths are stored the Windows way; Image.FromFile does not map backslashes elsewhere.
            If Not System.IO.File.Exists(path) Then path = path.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
            Me.Text = "Picture - " & gHinh
            If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
            ' Read through a copy so the file stays free while it is shown.
            Using img As Image = Image.FromFile(path)
                PictureBox1.Image = New Bitmap(img)
            End Using
        Catch ex As Exception
            DisplayMessage(True, "Không mở được hình: " & gHinh & vbCrLf & ex.Message, "", MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class

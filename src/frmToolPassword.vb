' Changes the current SQL Server login password: it checks length and confirmation, runs
' sp_password through ADODB on a new connection from strconn, then calls ChangePass with the old
' and new values and closes the form. Any error jumps to one handler that closes an open
' connection and shows a message chosen by gLang.
Imports ADODB
Friend Class frmToolPassword
	Inherits DevComponents.DotNetBar.Office2007Form
	

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		
		Me.Close()

	End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo RollBackError

        Dim cmd As New Command
        Dim cn As New Connection

        ' A 7-character new password stops here, while one of exactly 8 characters passes.
        If Len(txtNewPassword.Text) < 8 Then
            DisplayMessage(True, IIf(gLang = "E", "The password length must be greater than 8.", "Chiều dài Password cần dài hơn 8."), "", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If txtConfirmPassword.Text = txtNewPassword.Text Then
            cn.Open(strconn)
            cmd.ActiveConnection = cn
            ' An empty old password is sent as NULL rather than an empty parameter, and because
            ' parameters bind by position, @old must be appended before @new.
            If Len(txtOldPassword.Text) > 0 Then
                cmd.CommandText = "Execute sp_password ?, ?"
                cmd.Parameters.Append(cmd.CreateParameter("@old", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 128, txtOldPassword.Text))
            Else
                cmd.CommandText = "Execute sp_password NULL, ?"
            End If
            cmd.Parameters.Append(cmd.CreateParameter("@new", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 128, txtNewPassword.Text))
            cmd.Execute(, , CommandTypeEnum.adCmdText)
            cn.Close()

            ' This runs only after sp_password succeeds, because any failure above jumps straight
            ' to the handler.
            Call ChangePass(txtOldPassword.Text, txtNewPassword.Text)

            DisplayMessage(True, IIf(gLang = "E", "The password has been changed.", "Password đã thay đổi. Nếu bảo mật được tốt, bạn nên thay đổi Password mỗi 3 tháng."), "", MsgBoxStyle.Exclamation)
            Me.Close()

        Else
            DisplayMessage(True, IIf(gLang = "E", "The password was not correctly confirmed. Please ensure that the password and confirmation match exactly.", "Xác nhận sai Password mới. Vui lòng làm lại."), "", MsgBoxStyle.Exclamation)
  
        End If

        Exit Sub

RollBackError:
        ' The connection may never have opened, so it is closed only if it is still open.
        If cn.State = ObjectStateEnum.adStateOpen Then cn.Close()
        ' This error number gets the invalid-old-password message, and any other error shows its
        ' own description.
        If Err.Number = -2147217900 Then
            DisplayMessage(True, IIf(gLang = "E", "The old password is invalid. Please retype your password.", "Password củ sai. Chương trình từ chối thay đổi Password."), "", MsgBoxStyle.Exclamation)
        Else
            DisplayMessage(True, Err.Description, "", MsgBoxStyle.Exclamation)
        End If

	End Sub
	
	Private Sub frmToolPassword_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		

	End Sub
End Class

Option Strict Off
Option Explicit On
' Kết quả của General.ConfirmMessage.
Public Enum ConfirmDlgButton
    OK = 1
    Cancel = 2
End Enum

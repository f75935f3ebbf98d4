Option Strict Off
Option Explicit On
' Kiểu hộp thông báo for DisplayMessage's argButton.
Public Enum ePmsMsgBoxType As Short
    ePMSALERT = 48
End Enum

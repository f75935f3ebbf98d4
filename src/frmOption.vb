' A form that the code opens or reads and the sources don't hold: the system parameters (table [Option]: frmName, Department, OptionCode, OptionName, OptionValue), opened by frmMain Tools › Option › Paramater.
' A menu reaches it, so another issue writes it in its plainest working form.
Public Class frmOption
    Inherits System.Windows.Forms.Form
End Class

' A form that the code opens or reads and the sources don't hold: the Currency list (table CURRENCY: currency, exchange rate by UPDATETIME), opened by frmMain Tools › Option › Currency.
' A menu reaches it, so another issue writes it in its plainest working form.
Public Class frmCurrency
    Inherits System.Windows.Forms.Form
End Class

' Holds this form's state fields and releases its components container before passing disposal on
' to the base Form.
Partial Public Class frmProposalOther
    Inherits System.Windows.Forms.Form
    Dim ChargeLanh As Boolean = False
    Dim index As Integer = 0
    Dim rsChargeList As New ADODB.Recordset
    Public ds As New DataSet

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose; a finalizer call passes False and
        ' skips them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class

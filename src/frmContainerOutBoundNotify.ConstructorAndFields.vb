' Builds the form by running the designer setup, releases its components on disposal, and declares
' the form's state: flags, a counter, an ADO recordset, GUID-formatted identifier strings and a
' dataset.
Partial Public Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form
#Region " Designer "

    'Required by the Windows Form Designer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class disposal runs in every case.
        MyBase.Dispose(disposing)
    End Sub
#End Region

    Dim fraSplitMDown As Boolean = False
    Dim ContainerLanh As Boolean = False
    Dim index As Integer = 0
    Dim rsContainerOutboundNotifyList As New ADODB.Recordset
    Public mIDOLD As String = "{00000000-0000-0000-0000-000000000000}"
    Public mIDNEW As String = "{00000000-0000-0000-0000-000000000000}"
    Public mContainerOutboundNotifyId As String = "{00000000-0000-0000-0000-000000000000}"
    Public BookingId As String = "{00000000-0000-0000-0000-000000000000}"

    Dim glockorder As Integer = 0

    Public ds As New DataSet()

End Class

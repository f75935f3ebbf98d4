Partial Public Class frmFreightTariff
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components may be Nothing, so check it before disposing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Call the base Dispose on both paths so the form releases its own resources, even when
        ' disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

#End Region

#Region " Global Variables "
    Private mFreightTariffID As String = "{00000000-0000-0000-0000-000000000000}"
    Private MarketID As String = "{00000000-0000-0000-0000-000000000000}"
#End Region

End Class

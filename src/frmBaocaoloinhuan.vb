' Form class holding three parallel sets of thirteen public Double fields, all starting at zero,
' which callers can read and set directly. The sets reuse the same base names and are told apart
' by no suffix, a trailing underscore, or _SL. Dispose frees the component container before the
' base form cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBaocaoloinhuan
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each name here recurs below with an underscore and with _SL, so a new category needs a field
    ''' in all three sets.
    ''' </summary>
    Public ILC As Double = 0
    Public IFC As Double = 0
    Public OLC As Double = 0
    Public OFC As Double = 0

    Public ICB As Double = 0
    Public TK As Double = 0
    Public CUS As Double = 0
    Public WH As Double = 0
    Public CLD As Double = 0
    Public CSL As Double = 0
    Public NDC As Double = 0
    Public YDC As Double = 0
    Public other As Double = 0
#Region "Danh sach so dau ky"
    Public ILC_ As Double = 0
    Public IFC_ As Double = 0
    Public OLC_ As Double = 0
    Public OFC_ As Double = 0

    Public ICB_ As Double = 0
    Public TK_ As Double = 0
    Public CUS_ As Double = 0
    Public WH_ As Double = 0
    Public CLD_ As Double = 0
    Public CSL_ As Double = 0
    Public NDC_ As Double = 0
    Public YDC_ As Double = 0
    Public other_ As Double = 0

#End Region

#Region "So luong chung tu"
    Public ILC_SL As Double = 0
    Public IFC_SL As Double = 0
    Public OLC_SL As Double = 0
    Public OFC_SL As Double = 0

    Public ICB_SL As Double = 0
    Public TK_SL As Double = 0
    Public CUS_SL As Double = 0
    Public WH_SL As Double = 0
    Public CLD_SL As Double = 0
    Public CSL_SL As Double = 0
    Public NDC_SL As Double = 0
    Public YDC_SL As Double = 0
    Public other_SL As Double = 0

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not during finalization, and
            ' only if the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so base cleanup happens even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

' Stand-in for Microsoft.VisualBasic.Compatibility (the VB6 compatibility library, not on Mono):
' the Support module's ShowForm, Format and twips/pixels conversions, and FormShowConstants.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Enum FormShowConstants
        Modeless = 0
        Modal = 1
    End Enum

    Public Module Support

        ' Shows Form owned by OwnerForm: Modal 1 waits in ShowDialog until it closes; 0 shows it
        ' beside the owner (or brings it to the front when it is already showing), as VB6's Show.
        Public Sub ShowForm(Form As Form, Optional Modal As Integer = FormShowConstants.Modeless, Optional OwnerForm As Form = Nothing)
            If Modal = FormShowConstants.Modal Then
                Form.ShowDialog(OwnerForm)
            ElseIf Form.Visible Then
                Form.Activate()
            Else
                Form.Show(OwnerForm)
            End If
        End Sub

        ' VB6's Format: text that reads as a date or a number is formatted as one.
        Public Function Format(Expression As Object, Optional Style As String = "") As String
            If TypeOf Expression Is String Then
                If IsNumeric(Expression) Then
                    Expression = CDbl(Expression)
                ElseIf IsDate(Expression) Then
                    Expression = CDate(Expression)
                End If
            End If
            Return Strings.Format(Expression, Style)
        End Function

        Public Function TwipsToPixelsX(Twips As Double) As Double
            Return Twips * Dpi(True) / 1440
        End Function

        Public Function TwipsToPixelsY(Twips As Double) As Double
            Return Twips * Dpi(False) / 1440
        End Function

        Public Function PixelsToTwipsX(Pixels As Double) As Double
            Return Pixels * 1440 / Dpi(True)
        End Function

        Public Function PixelsToTwipsY(Pixels As Double) As Double
            Return Pixels * 1440 / Dpi(False)
        End Function

        ' The screen's dots per inch (96 gives 15 twips a pixel).
        Private Function Dpi(x As Boolean) As Single
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return If(x, g.DpiX, g.DpiY)
            End Using
        End Function

    End Module

End Namespace

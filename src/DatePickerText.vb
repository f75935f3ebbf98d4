Option Strict Off
Option Explicit On
Imports System.Globalization
Imports System.Windows.Forms
''' <summary>
''' The forms set date pickers' Text from stored dates ("12/14/2026", "2026-12-14 00:00:00"), and on
''' .NET the setter takes any date the current culture can parse. Mono's takes only the picker's own
''' display format, so at start the setter is given such a date first (Lib.Harmony patches it).
''' </summary>
Module DatePickerText
    Private mPatched As Boolean

    Public Sub ParseDatePickerTextInAnyFormat()
        If mPatched Or Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        mPatched = True
        Try
            Dim h As New HarmonyLib.Harmony("DALNOREL.DatePickerText")
            h.Patch(GetType(DateTimePicker).GetProperty("Text").GetSetMethod(), prefix:=New HarmonyLib.HarmonyMethod(GetType(DatePickerText).GetMethod("TextPrefix")))
        Catch ex As Exception
            ' Where the patch can't be made, the setter keeps Mono's exact format.
        End Try
    End Sub

    ' A text the current culture reads as a date sets Value; any other text goes to Mono's own setter.
    Public Function TextPrefix(ByVal __instance As DateTimePicker, ByVal value As String) As Boolean
        Dim d As Date
        If String.IsNullOrEmpty(value) OrElse Not Date.TryParse(value, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return True
        __instance.Value = d
        Return False
    End Function
End Module

Option Strict Off
Option Explicit On
Imports System.Reflection
Imports System.Windows.Forms
''' <summary>
''' The forms fill tick-box cells with a bit column's text ("True", "False"), and on .NET the cell
''' shows that text as the Boolean it reads as, so a stored True is drawn ticked. Mono's cell shows
''' the text itself and draws and toggles from a Boolean Value only, so at start its formatted value
''' and the state it draws and toggles from read such text as that Boolean (Lib.Harmony patches them).
''' </summary>
Module CheckBoxCellText
    Private mPatched As Boolean

    Public Sub ReadCheckBoxTextAsBoolean()
        If mPatched Or Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        mPatched = True
        Try
            Dim h As New HarmonyLib.Harmony("DALNOREL.CheckBoxCellText")
            Dim cell = GetType(DataGridViewCheckBoxCell), inside = BindingFlags.Instance Or BindingFlags.NonPublic
            h.Patch(cell.GetMethod("GetFormattedValue", inside), postfix:=New HarmonyLib.HarmonyMethod(GetType(CheckBoxCellText).GetMethod("FormattedPostfix")))
            h.Patch(cell.GetMethod("GetCurrentValue", inside), prefix:=New HarmonyLib.HarmonyMethod(GetType(CheckBoxCellText).GetMethod("CurrentPrefix")))
        Catch ex As Exception
            ' Where the patch can't be made, the cells keep Mono's text.
        End Try
    End Sub

    ''' <summary>The Boolean that the text the forms write ("True", "False") stands for, Nothing for any other value.</summary>
    Private Function TextAsBoolean(ByVal value As Object) As Object
        If TypeOf value Is String AndAlso (value = "True" Or value = "False") Then Return value = "True"
        Return Nothing
    End Function

    Public Sub FormattedPostfix(ByRef __result As Object)
        Dim b As Object = TextAsBoolean(__result)
        If b IsNot Nothing Then __result = b
    End Sub

    ' The text "True" or "False" is drawn and toggled as its Boolean; a click's pending tick goes to Mono's own.
    Public Function CurrentPrefix(ByVal __instance As DataGridViewCheckBoxCell, ByVal ___editingCellValueChanged As Boolean, ByRef __result As CheckState) As Boolean
        Dim b As Object = TextAsBoolean(__instance.Value)
        If ___editingCellValueChanged OrElse b Is Nothing Then Return True
        __result = If(b, CheckState.Checked, CheckState.Unchecked)
        Return False
    End Function
End Module

Option Strict Off
Option Explicit On
Imports System.Globalization
Imports System.Windows.Forms
''' <summary>
''' The forms look grid columns and cells up by name in any letter case ("currency" for the column
''' Currency), as Windows Forms on .NET allows, where the first column in column order whose name
''' matches in any case is the one found (Remarks1 before a later remarks1). Mono's DataGridView
''' compares those names exactly, so at start the three look-ups are given that column's own
''' spelling first (Lib.Harmony patches them).
''' </summary>
Module GridColumnNames
    Private mPatched As Boolean

    Public Sub MatchColumnNamesInAnyCase()
        If mPatched Or Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        mPatched = True
        Try
            Dim h As New HarmonyLib.Harmony("DALNOREL.GridColumnNames")
            Dim prefix = Function(name As String) New HarmonyLib.HarmonyMethod(GetType(GridColumnNames).GetMethod(name))
            h.Patch(GetType(DataGridView).GetProperty("Item", New Type() {GetType(String), GetType(Integer)}).GetGetMethod(), prefix:=prefix("GridPrefix"))
            h.Patch(GetType(DataGridViewColumnCollection).GetProperty("Item", New Type() {GetType(String)}).GetGetMethod(), prefix:=prefix("ColumnsPrefix"))
            h.Patch(GetType(DataGridViewCellCollection).GetProperty("Item", New Type() {GetType(String)}).GetGetMethod(), prefix:=prefix("CellsPrefix"))
        Catch ex As Exception
            ' Where the patch can't be made, names keep Mono's exact comparison.
        End Try
    End Sub

    Private Function Spelled(ByVal columns As DataGridViewColumnCollection, ByVal name As String) As String
        If name Is Nothing Then Return name
        For Each c As DataGridViewColumn In columns
            If String.Compare(c.Name, name, True, CultureInfo.InvariantCulture) = 0 Then Return c.Name
        Next
        Return name
    End Function

    Public Sub GridPrefix(ByVal __instance As DataGridView, ByRef columnName As String)
        columnName = Spelled(__instance.Columns, columnName)
    End Sub

    Public Sub ColumnsPrefix(ByVal __instance As DataGridViewColumnCollection, ByRef columnName As String)
        columnName = Spelled(__instance, columnName)
    End Sub

    Public Sub CellsPrefix(ByVal __instance As DataGridViewCellCollection, ByRef columnName As String)
        For Each c As DataGridViewCell In __instance
            If c.OwningColumn IsNot Nothing AndAlso String.Compare(c.OwningColumn.Name, columnName, True, CultureInfo.InvariantCulture) = 0 Then
                columnName = c.OwningColumn.Name
                Exit For
            End If
        Next
    End Sub
End Module

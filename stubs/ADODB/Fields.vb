' Stand-in for ADODB (Microsoft ActiveX Data Objects, COM): Fields and Field of a Recordset.
' A Field reads and writes its column in the recordset's current row. Values come back as ADO gives
' them: NULL as DBNull, uniqueidentifier as the string "{UPPER-CASE-GUID}"; a value set is converted
' to the column's type (a "{guid}" string to Guid, text to Date, Boolean or a number).
Imports System.Data
Imports Microsoft.VisualBasic.CompilerServices

Namespace ADODB

    Public Class Fields

        Private ReadOnly mRecordset As Recordset
        Private ReadOnly mTable As DataTable

        Friend Sub New(recordset As Recordset, table As DataTable)
            mRecordset = recordset
            mTable = table
        End Sub

        ' By column name (any case) or by 0-based ordinal.
        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                Dim column As DataColumn = Nothing
                If TypeOf Index Is String Then
                    column = mTable.Columns(CStr(Index))
                ElseIf IsNumeric(Index) AndAlso CInt(Index) >= 0 AndAlso CInt(Index) < mTable.Columns.Count Then
                    column = mTable.Columns(CInt(Index))
                End If
                If column Is Nothing Then Throw AdoError(ErrNotFound, "Item cannot be found in the collection corresponding to the requested name or ordinal.")
                Return New Field(mRecordset, column)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mTable.Columns.Count
            End Get
        End Property

    End Class

    Public Class Field

        Private ReadOnly mRecordset As Recordset
        Friend ReadOnly Column As DataColumn

        Friend Sub New(recordset As Recordset, column As DataColumn)
            mRecordset = recordset
            Me.Column = column
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return Column.ColumnName
            End Get
        End Property

        Public Property Value As Object
            Get
                Return ToAdo(mRecordset.CurrentRow()(Column))
            End Get
            Set(value As Object)
                mRecordset.CurrentRow()(Column) = ToColumn(value, Column.DataType)
            End Set
        End Property

        Friend Shared Function ToAdo(value As Object) As Object
            If TypeOf value Is Guid Then Return "{" & value.ToString().ToUpperInvariant() & "}"
            Return value
        End Function

        Friend Shared Function ToColumn(value As Object, type As Type) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return DBNull.Value
            If type Is GetType(Guid) AndAlso Not TypeOf value Is Guid Then Return New Guid(CStr(value))
            Return Conversions.ChangeType(value, type)
        End Function

    End Class

End Namespace

' Stand-in for ADODB (Microsoft ActiveX Data Objects, COM): how the stand-in reaches SQL Server.
' The OLE DB connection string loses its Provider= (and any key SqlClient does not know), "?" marks
' become @p1, @p2 … in order, and a server error comes back as the COMException ADO would raise.
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Namespace ADODB

    Friend Module AdoServer

        ' ADO's HRESULTs for the errors the stand-in raises.
        Friend Const ErrCommand As Integer = &H80040E14          ' a statement the server refused
        Friend Const ErrLogin As Integer = &H80040E4D            ' login failed
        Friend Const ErrNoRow As Integer = &H80040E38            ' row cannot be located for updating
        Friend Const ErrKeyInfo As Integer = &H80040E23          ' too many rows would be updated
        Friend Const ErrBofEof As Integer = &H800A0BCD           ' 3021: no current record
        Friend Const ErrNotFound As Integer = &H800A0CC1         ' 3265: no such field
        Friend Const ErrClosed As Integer = &H800A0E78           ' 3704: object is closed
        Friend Const ErrOpen As Integer = &H800A0E79             ' 3705: object is open

        Friend Function AdoError(hr As Integer, message As String) As COMException
            Return New COMException(message, hr)
        End Function

        ' The SqlClient form of an OLE DB connection string, or of an ADODB.Connection's.
        Friend Function SqlConnectionString(connection As Object) As String
            If TypeOf connection Is Connection Then connection = CType(connection, Connection).ConnectionString
            Dim oledb As New DbConnectionStringBuilder()
            oledb.ConnectionString = CStr(connection)
            Dim sql As New SqlConnectionStringBuilder()
            For Each key As String In oledb.Keys
                If String.Compare(key, "Provider", True) = 0 Then Continue For
                Try
                    sql(key) = oledb(key)
                Catch ex As ArgumentException
                    ' An OLE DB-only keyword (e.g. Auto Translate) has no SqlClient meaning.
                End Try
            Next
            Return sql.ConnectionString
        End Function

        ' SQL with each "?" outside quotes turned into @p1, @p2 ….
        Friend Function NumberMarks(sql As String) As String
            Dim sb As New System.Text.StringBuilder()
            Dim inQuote As Boolean = False
            Dim n As Integer = 0
            For Each c As Char In sql
                If c = "'"c Then inQuote = Not inQuote
                If c = "?"c AndAlso Not inQuote Then
                    n += 1
                    sb.Append("@p" & n)
                Else
                    sb.Append(c)
                End If
            Next
            Return sb.ToString()
        End Function

        ' Runs sql with its parameters (@p1 … in order) and returns the first result set as a
        ' table, or Nothing when the statement yields no rows. affected gets the row count.
        Friend Function Run(connection As Object, sql As String, values As IList(Of Object), ByRef affected As Integer) As DataTable
            Try
                Using cn As New SqlConnection(SqlConnectionString(connection))
                    cn.Open()
                    Using cmd As New SqlCommand(sql, cn)
                        For i As Integer = 0 To values.Count - 1
                            cmd.Parameters.AddWithValue("@p" & (i + 1), If(values(i) Is Nothing, DBNull.Value, values(i)))
                        Next
                        Dim table As DataTable = Nothing
                        Using reader As SqlDataReader = cmd.ExecuteReader()
                            If reader.FieldCount > 0 Then
                                table = New DataTable()
                                For i As Integer = 0 To reader.FieldCount - 1
                                    Dim name As String = reader.GetName(i)
                                    If table.Columns.Contains(name) Then name = name & "_" & i
                                    table.Columns.Add(name, reader.GetFieldType(i))
                                Next
                                Dim row(reader.FieldCount - 1) As Object
                                While reader.Read()
                                    reader.GetValues(row)
                                    table.Rows.Add(row)
                                End While
                                table.AcceptChanges()
                            End If
                            While reader.NextResult()
                            End While
                            affected = reader.RecordsAffected
                        End Using
                        Return table
                    End Using
                End Using
            Catch ex As SqlException
                Throw FromSql(ex)
            End Try
        End Function

        ' The error ADO raises for a server error: its first message (SqlClient's Message may
        ' repeat it), with the login or the command HRESULT.
        Friend Function FromSql(ex As SqlException) As COMException
            Return AdoError(If(ex.Number = 18456, ErrLogin, ErrCommand), If(ex.Errors.Count > 0, ex.Errors(0).Message, ex.Message))
        End Function

    End Module

End Namespace

' Stand-in for ADODB (Microsoft ActiveX Data Objects, COM): Connection, for code that hands one to
' Recordset.Open or Command.ActiveConnection instead of a connection string. Open logs in to check
' the string (a wrong password raises the login error); every statement opens its own SqlClient
' connection.
Imports System.Data.SqlClient

Namespace ADODB

    Public Class Connection

        Public Property ConnectionString As String
        Private mOpen As Boolean

        Public Sub Open(Optional ConnectionString As String = "", Optional UserID As String = "", Optional Password As String = "", Optional Options As Integer = -1)
            If ConnectionString <> "" Then Me.ConnectionString = ConnectionString
            Try
                Using cn As New SqlConnection(SqlConnectionString(Me.ConnectionString))
                    cn.Open()
                End Using
            Catch ex As SqlException
                Throw FromSql(ex)
            End Try
            mOpen = True
        End Sub

        Public Function Execute(CommandText As String, Optional ByRef RecordsAffected As Object = Nothing, Optional Options As Integer = -1) As Recordset
            Dim cmd As New Command With {.ActiveConnection = Me, .CommandText = CommandText}
            Return cmd.Execute(RecordsAffected)
        End Function

        Public Sub Close()
            mOpen = False
        End Sub

        Public ReadOnly Property State As Integer
            Get
                Return If(mOpen, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

    End Class

End Namespace

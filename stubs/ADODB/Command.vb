' Stand-in for ADODB (Microsoft ActiveX Data Objects, COM): Command, Parameters and Parameter.
' Execute runs CommandText on ActiveConnection with the appended parameters bound to its "?" marks
' in order, and returns a Recordset (open when the statement yields rows, else closed).
Namespace ADODB

    Public Class Command

        Private mActiveConnection As Object

        ' As in ADO, a connection string given here makes an open Connection of the Command's own,
        ' which ActiveConnection then returns (so a caller can close it).
        Public Property ActiveConnection As Object
            Get
                Return mActiveConnection
            End Get
            Set(value As Object)
                If TypeOf value Is String Then
                    Dim cn As New Connection
                    cn.Open(CStr(value))
                    mActiveConnection = cn
                Else
                    mActiveConnection = value
                End If
            End Set
        End Property
        Public Property CommandText As String
        Public Property CommandType As CommandTypeEnum = CommandTypeEnum.adCmdText
        Public ReadOnly Property Parameters As New Parameters

        ' The COM "let" accessor of ActiveConnection, which the program calls as a method.
        Public Sub let_ActiveConnection(pconn As Object)
            ActiveConnection = pconn
        End Sub

        Public Function CreateParameter(Optional Name As String = "", Optional Type As DataTypeEnum = DataTypeEnum.adEmpty, Optional Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput, Optional Size As Integer = 0, Optional Value As Object = Nothing) As Parameter
            Return New Parameter With {.Name = Name, .Type = Type, .Direction = Direction, .Size = Size, .Value = Value}
        End Function

        Public Function Execute(Optional ByRef RecordsAffected As Object = Nothing, Optional ByRef Parameters As Object = Nothing, Optional Options As Integer = -1) As Recordset
            Dim rs As New Recordset
            Dim affected As Integer
            Dim table = Run(ActiveConnection, NumberMarks(CommandText), Me.Parameters.Values(), affected)
            RecordsAffected = affected
            rs.Prepare(Me, Nothing)
            If table IsNot Nothing Then rs.Load(table)
            Return rs
        End Function

    End Class

    Public Class Parameters

        Private ReadOnly mList As New List(Of Parameter)

        Public Sub Append([Object] As Object)
            mList.Add([Object])
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Friend Function Values() As List(Of Object)
            Return mList.ConvertAll(Function(p) p.Value)
        End Function

    End Class

    Public Class Parameter
        Public Property Name As String
        Public Property Type As DataTypeEnum
        Public Property Direction As ParameterDirectionEnum
        Public Property Size As Integer
        Public Property Value As Object
    End Class

End Namespace

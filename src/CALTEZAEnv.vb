Option Strict Off
Option Explicit On
' DataEnvironment CALTEZAEnv of the VB6 program: its connection CALTEZAConn is the session's strconn.
Public Class CALTEZAEnv
    Public Shared ReadOnly Property CALTEZAConn() As String
        Get
            Return strconn
        End Get
    End Property
End Class

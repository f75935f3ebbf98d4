' Builds the query text for continued shippers, ordered by Name, into strSQL, and answers lookups
' by ShipperId from rsShipper, which must already hold rows. Found and Name each rewind to the
' first row and then Find, so every lookup moves the cursor. Errors are shown through
' DisplayMessage and the function returns its default.
Option Strict Off
Option Explicit On
Friend Class clsShipper

    Const strShipperSelect As String = "SELECT ShipperId, Name, Address, Website, Email, Phone, Fax " & _
                                      "FROM CommodityList "
    Const strShipperOrder As String = "ORDER BY Name "

    Public strSQL As String

    Public ds As New DataSet
    Public oTable As DataTable

    Public rsShipper As ADODB.Recordset = New ADODB.Recordset



    Public Sub New()
        On Error GoTo PROC_ERR

        strSQL = strQueryCommodity()

PROC_EXIT:
        Exit Sub

PROC_ERR:
        Call DisplayMessage((True), Err.Description, "clsShipper:New", 48)
        GoTo PROC_EXIT
    End Sub

    Public Function strQueryCommodity() As String
        Dim strTemp As String = strShipperSelect

        strTemp = strTemp & "WHERE Continued = 1 "
        strTemp = strTemp & strShipperOrder

        strQueryCommodity = strTemp
    End Function

    Public Function Found(ByVal argShipperId As String) As Boolean
        On Error GoTo PROC_ERR
        Found = False

        If argShipperId = "" Then GoTo PROC_EXIT

        rsShipper.MoveFirst()
        ' Single quotes are doubled, so O'Hara is searched as 'O''Hara'; rewinding first lets Find
        ' scan every row.
        Call rsShipper.Find("ShipperId = '" & Replace(argShipperId, "'", "''") & "' ", , , 0)

        ' Find stops at EOF when no row matches.
        Found = rsShipper.EOF = False
        GoTo PROC_EXIT

PROC_ERR:
        Call DisplayMessage((True), Err.Description, "clsShipper:Found", 48)
        GoTo PROC_EXIT
PROC_EXIT:
    End Function

  
    Public Function Name(ByVal argShipperId As String) As String
        On Error GoTo PROC_ERR

        Name = ""

        If argShipperId = "" Then GoTo PROC_EXIT

        rsShipper.MoveFirst()
        Call rsShipper.Find("ShipperId = '" & Replace(argShipperId, "'", "''") & "' ", , , 0)
        If rsShipper.EOF = False Then
            ' A null Name and a missing shipper both yield an empty string.
            If IsDBNull(rsShipper.Fields("Name").Value) = False Then
                Name = rsShipper.Fields("Name").Value
            End If
        End If

        GoTo PROC_EXIT

PROC_ERR:
        Call DisplayMessage((True), Err.Description, "clsCommodity:name", 48)
        GoTo PROC_EXIT
PROC_EXIT:
    End Function
End Class

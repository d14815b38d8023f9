' Stand-in for ADODB, Microsoft's COM data library, which is not to be had here (no COM).
' Only the members the plug-in calls; the SQL is handed to MariaDB through MySqlConnector.
Imports MySqlConnector

Namespace ADODB

    Public Enum CursorTypeEnum
        adOpenStatic = 3
    End Enum

    Public Enum LockTypeEnum
        adLockReadOnly = 1
    End Enum

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Class Connection
        Friend _MySql As MySqlConnection

        ''' <summary>
        ''' Opens the server named by a MySqlConnector connection string.
        ''' </summary>
        Public Sub Open(ByVal ConnectionString As String)
            _MySql = New MySqlConnection(ConnectionString)
            _MySql.Open()
        End Sub
    End Class

    Public Class Field
        Public Value As Object
    End Class

    Public Class Recordset
        Dim _Rows As New List(Of Dictionary(Of String, Object))
        Dim _Index As Integer
        Public State As ObjectStateEnum = ObjectStateEnum.adStateClosed

        ''' <summary>
        ''' Runs the query on the connection and holds all of its rows (a static cursor).
        ''' </summary>
        Public Sub Open(ByVal Source As String, ByVal ActiveConnection As Connection, ByVal CursorType As CursorTypeEnum, ByVal LockType As LockTypeEnum, Optional ByVal Options As Integer = -1)
            _Rows.Clear()
            _Index = 0
            Using oCommand As New MySqlCommand(Source, ActiveConnection._MySql)
                Using oReader As MySqlDataReader = oCommand.ExecuteReader()
                    While oReader.Read()
                        Dim oRow As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                        For i As Integer = 0 To oReader.FieldCount - 1
                            oRow(oReader.GetName(i)) = oReader.GetValue(i)
                        Next
                        _Rows.Add(oRow)
                    End While
                End Using
            End Using
            State = ObjectStateEnum.adStateOpen
        End Sub

        Public ReadOnly Property EOF As Boolean
            Get
                Return _Index >= _Rows.Count
            End Get
        End Property

        Public Function Fields(ByVal Name As String) As Field
            Return New Field With {.Value = _Rows(_Index)(Name)}
        End Function

        Public Sub MoveNext()
            _Index += 1
        End Sub

        Public Sub Close()
            _Rows.Clear()
            State = ObjectStateEnum.adStateClosed
        End Sub
    End Class

End Namespace

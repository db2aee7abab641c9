' Stand-in for LORVAVEX.PROCNASA.DataAccess.SqlHelper (the maker's framework is not served by any
' registry). A data-access helper over a SQLite file through Mono.Data.Sqlite; values are passed
' as parameters named @p0, @p1, ... in the order given.
Imports LORVAVEX.PROCNASA.Clases
Imports Mono.Data.Sqlite

Namespace DataAccess

    Public Class SqlHelper

        ''' <summary>The connection string of the SQLite database; the program sets it from its setting.</summary>
        Public Shared Property ConnectionString As String

        ''' <summary>While it holds an open connection, every command runs in it and in its transaction.</summary>
        Public Shared Property CHKConnections As CLS_CHKConnections

        Public Shared Function ExecuteDataTable(sql As String, ParamArray values() As Object) As DataTable
            Return Run(sql, values, Function(command)
                                        Dim xTable As New DataTable
                                        Using xReader As SqliteDataReader = command.ExecuteReader()
                                            xTable.Load(xReader)
                                        End Using
                                        Return xTable
                                    End Function)
        End Function

        Public Shared Function ExecuteScalar(sql As String, ParamArray values() As Object) As Object
            Return Run(sql, values, Function(command) command.ExecuteScalar())
        End Function

        Public Shared Function ExecuteNonQuery(sql As String, ParamArray values() As Object) As Integer
            Return Run(sql, values, Function(command) command.ExecuteNonQuery())
        End Function

        Friend Shared Function OpenConnection() As SqliteConnection
            Dim xConnection As New SqliteConnection(ConnectionString)
            xConnection.Open()
            Return xConnection
        End Function

        Private Shared Function Run(Of T)(sql As String, values() As Object, action As Func(Of SqliteCommand, T)) As T
            Dim xShared As CLS_CHKConnections = CHKConnections
            Dim xConnection As SqliteConnection = If(xShared Is Nothing, Nothing, xShared.Connection)
            Dim xOwn As Boolean = xConnection Is Nothing
            If xOwn Then xConnection = OpenConnection()
            Try
                Using xCommand As SqliteCommand = xConnection.CreateCommand()
                    xCommand.CommandText = sql
                    If Not xOwn Then xCommand.Transaction = xShared.Transaction
                    For i As Integer = 0 To values.Length - 1
                        xCommand.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
                    Next
                    Return action(xCommand)
                End Using
            Finally
                If xOwn Then xConnection.Dispose()
            End Try
        End Function

    End Class

End Namespace

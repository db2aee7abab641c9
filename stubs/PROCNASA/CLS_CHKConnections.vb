' Stand-in for LORVAVEX.PROCNASA.Clases.CLS_CHKConnections (the maker's framework is not served by
' any registry): the shared connection and transaction that SqlHelper's commands join.
Imports LORVAVEX.PROCNASA.DataAccess
Imports Mono.Data.Sqlite

Namespace Clases

    Public Class CLS_CHKConnections

        Friend Property Connection As SqliteConnection
        Friend Property Transaction As SqliteTransaction

        Public Sub StartConnectionsAndTransactions()
            Connection = SqlHelper.OpenConnection()
            Transaction = Connection.BeginTransaction()
        End Sub

        Public Sub CloseWithCommit()
            Transaction.Commit()
            Close()
        End Sub

        ''' <summary>Safe to call when nothing was opened, as the callers do in their Catch.</summary>
        Public Sub CloseWithRollBack()
            If Transaction IsNot Nothing Then Transaction.Rollback()
            Close()
        End Sub

        Private Sub Close()
            If Connection IsNot Nothing Then Connection.Dispose()
            Connection = Nothing
            Transaction = Nothing
        End Sub

    End Class

End Namespace

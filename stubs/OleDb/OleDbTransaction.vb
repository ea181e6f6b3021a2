' Stand-in for System.Data.OleDb.OleDbTransaction (Jet provider): an SQLite transaction
' through Mono.Data.Sqlite. See OleDbConnection.vb.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Unlike the public OleDbTransaction, this one has no IsolationLevel property and no Begin for
    ''' a nested transaction.
    ''' </summary>
    Public Class OleDbTransaction
        Implements IDisposable

        Private wo_conexao As OleDbConnection
        Private wo_sqlite As SqliteTransaction

        Friend Sub New(ByVal conexao As OleDbConnection, ByVal transacao As SqliteTransaction)
            wo_conexao = conexao
            wo_sqlite = transacao
        End Sub

        ' Nothing once the transaction has been committed or rolled back.
        Public ReadOnly Property Connection() As OleDbConnection
            Get
                Return wo_conexao
            End Get
        End Property

        Public Sub Commit()
            If wo_conexao Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            wo_sqlite.Commit()
            Termina()
        End Sub

        Public Sub Rollback()
            If wo_conexao Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            wo_sqlite.Rollback()
            Termina()
        End Sub

        Private Sub Termina()
            wo_sqlite.Dispose()
            wo_conexao.Transacao = Nothing
            wo_conexao = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If wo_conexao IsNot Nothing Then Rollback()
        End Sub

    End Class

End Namespace

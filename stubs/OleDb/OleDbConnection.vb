' Stand-in for System.Data.OleDb (Microsoft Jet provider), which Mono lacks: the same classes and
' members the program calls, handing on to SQLite through Mono.Data.Sqlite. The connection string
' keeps Jet's form "Provider=...;Data Source=<file>"; that file is an SQLite database.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Private wc_conexao As String = ""
        Friend Sqlite As SqliteConnection
        Friend Transacao As OleDbTransaction
        Friend Leitores As New List(Of OleDbDataReader)
        Private wl_colunas As HashSet(Of String)

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            wc_conexao = connectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return wc_conexao
            End Get
            Set(ByVal value As String)
                If State = ConnectionState.Open Then Throw New InvalidOperationException("Not allowed to change the 'ConnectionString' property. The connection's current state is open.")
                wc_conexao = value
                wl_colunas = Nothing
            End Set
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                If Sqlite Is Nothing Then Return ConnectionState.Closed
                Return ConnectionState.Open
            End Get
        End Property

        ' The file named by Data Source; the other keys (Provider, Jet OLEDB:..., User ID...) are Jet's own.
        Friend ReadOnly Property Arquivo() As String
            Get
                For Each parte As String In wc_conexao.Split(";"c)
                    Dim i As Integer = parte.IndexOf("="c)
                    If i > 0 AndAlso String.Equals(parte.Substring(0, i).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                        Return parte.Substring(i + 1).Trim().Trim(""""c)
                    End If
                Next
                Return ""
            End Get
        End Property

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(OleDbLike))
        End Sub

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            ' A missing file ends in InvalidOperationException here, whereas the real Jet provider
            ' reports it as an OleDbException, so a Catch written for OleDbException will not
            ' catch it in this stub.
            If Not IO.File.Exists(Arquivo) Then Throw New InvalidOperationException("Could not find file '" & Arquivo & "'.")
            Dim con As New SqliteConnection("Data Source=" & Arquivo & ";Version=3;FailIfMissing=True")
            con.Open()
            Sqlite = con
        End Sub

        Public Sub Close()
            If Sqlite Is Nothing Then Exit Sub
            For Each leitor As OleDbDataReader In Leitores.ToArray()
                leitor.Close()
            Next
            If Transacao IsNot Nothing Then Transacao.Rollback()
            Sqlite.Close()
            Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            If Sqlite Is Nothing Then Throw New InvalidOperationException("BeginTransaction requires an open and available Connection. The connection's current state is closed.")
            If Transacao IsNot Nothing Then Throw New InvalidOperationException("OleDbConnection does not support parallel transactions.")
            Transacao = New OleDbTransaction(Me, Sqlite.BeginTransaction())
            Return Transacao
        End Function

        ' Names of every table and column of the database: Jet takes any other bare name in a
        ' statement for a parameter.
        Friend Function Colunas() As HashSet(Of String)
            If wl_colunas Is Nothing Then
                Dim nomes As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                Using cmd As New SqliteCommand("select m.name, p.name from sqlite_master m join pragma_table_info(m.name) p where m.type in ('table','view')", Sqlite)
                    Using dr As SqliteDataReader = cmd.ExecuteReader()
                        While dr.Read()
                            nomes.Add(dr.GetString(0))
                            nomes.Add(dr.GetString(1))
                        End While
                    End Using
                End Using
                wl_colunas = nomes
            End If
            Return wl_colunas
        End Function

        Friend Sub EsqueceColunas()
            wl_colunas = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

    End Class

End Namespace

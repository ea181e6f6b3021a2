' Stand-in for the DAO COM library (Microsoft DAO 3.6, DBEngine): only CompactDatabase, which
' writes a compacted copy of the database file to the destination file. The database files are
' SQLite (see stubs/OleDb), so the copy is made with SQLite's VACUUM INTO; locale, options and
' Jet password arguments have no meaning there.
Imports Mono.Data.Sqlite

Namespace DAO

    Public Interface DBEngine
        Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String, Optional ByVal DstLocale As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal SrcLocale As Object = Nothing)
    End Interface

    Public Class DBEngineClass
        Implements DBEngine

        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String, Optional ByVal DstLocale As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal SrcLocale As Object = Nothing) Implements DBEngine.CompactDatabase
            If IO.File.Exists(DstName) Then Throw New InvalidOperationException("Database '" & DstName & "' already exists.")
            Using con As New SqliteConnection("Data Source=" & SrcName & ";Version=3;FailIfMissing=True")
                con.Open()
                Using cmd As New SqliteCommand("VACUUM INTO @destino", con)
                    cmd.Parameters.Add(New SqliteParameter("@destino", DstName))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace

' Stand-in for System.Data.OleDb.OleDbCommand (Jet provider) over Mono.Data.Sqlite.
' The program's Access SQL is run unchanged; what SQLite reads otherwise is translated here:
'   SELECT TOP n          -> LIMIT n
'   'x' + y (strings)     -> 'x' || y
'   parameters            -> bound by position as OleDb does: each distinct name (@name, or a bare
'                            name that Parameters holds and the database does not know as a table or
'                            column) in order of first appearance takes the next parameter; a
'                            repeated name reuses that value; surplus parameters are ignored
'   ALTER TABLE ... ADD   -> Access type words as SQLite declared types
'   @@IDENTITY            -> last_insert_rowid(): the last AutoNumber this connection made
' Dates are bound as 'yyyy-MM-dd HH:mm:ss' text, the one format the databases store.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText() As String = ""
        Public Property Connection() As OleDbConnection
        Public Property Transaction() As OleDbTransaction
        Public ReadOnly Property Parameters() As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Prepara("ExecuteNonQuery")
                Dim n As Integer = cmd.ExecuteNonQuery()
                If Regex.IsMatch(CommandText, "^\s*alter\s", RegexOptions.IgnoreCase) Then Connection.EsqueceColunas()
                Return n
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Dim cmd As SqliteCommand = Prepara("ExecuteReader")
            Try
                Return New OleDbDataReader(Connection, cmd, cmd.ExecuteReader())
            Catch
                cmd.Dispose()
                Throw
            End Try
        End Function

        ' Nothing when there is no row, DBNull.Value when the first column is NULL.
        Public Function ExecuteScalar() As Object
            Using dr As OleDbDataReader = ExecuteReader()
                If Not dr.Read() Then Return Nothing
                Return dr.GetValue(0)
            End Using
        End Function

        Private Function Prepara(ByVal metodo As String) As SqliteCommand
            If Connection Is Nothing Then Throw New InvalidOperationException(metodo & ": Connection property has not been initialized.")
            If Connection.State <> ConnectionState.Open Then Throw New InvalidOperationException(metodo & " requires an open and available Connection. The connection's current state is closed.")
            If Connection.Transacao IsNot Nothing AndAlso Transaction IsNot Connection.Transacao Then
                If Transaction Is Nothing Then Throw New InvalidOperationException(metodo & " requires the command to have a transaction when the connection assigned to the command is in a pending local transaction.  The Transaction property of the command has not been initialized.")
                Throw New InvalidOperationException("The transaction is either not associated with the current connection or has been completed.")
            End If
            Dim valores As New List(Of Object)
            Dim cmd As New SqliteCommand(Traduz(CommandText, valores), Connection.Sqlite)
            For i As Integer = 0 To valores.Count - 1
                cmd.Parameters.Add(New SqliteParameter("@p__" & (i + 1), valores(i)))
            Next
            Return cmd
        End Function

        Private Function Traduz(ByVal sql As String, ByVal valores As List(Of Object)) As String
            Dim alter As Match = Regex.Match(sql, "^(\s*alter\s+table\s+\w+\s+add\s+(?:column\s+)?\w+\s+)(\w+)(\s*\(\s*\d+\s*\))?(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If alter.Success Then Return alter.Groups(1).Value & TipoAccess(alter.Groups(2).Value, alter.Groups(3).Value) & alter.Groups(4).Value

            Dim nomes As New List(Of String)
            Dim saida As New StringBuilder()
            Dim limites As New Stack(Of KeyValuePair(Of Integer, String)) ' (paren depth of the select, n)
            Dim nivel As Integer = 0
            Dim anterior As String = ""   ' previous token, lower case ("'" for a string literal)
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c Then
                    Dim j As Integer = i + 1
                    While j < sql.Length
                        If sql(j) = "'"c Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then j += 1 Else Exit While
                        End If
                        j += 1
                    End While
                    saida.Append(sql, i, Math.Min(j + 1, sql.Length) - i)
                    i = j + 1
                    anterior = "'"
                ElseIf String.Compare(sql, i, "@@identity", 0, 10, StringComparison.OrdinalIgnoreCase) = 0 Then
                    saida.Append("last_insert_rowid()")
                    i += 10
                    anterior = ")"
                ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c Then
                    Dim j As Integer = i + 1
                    While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                        j += 1
                    End While
                    Dim palavra As String = sql.Substring(i, j - i)
                    Dim qualificado As Boolean = (i > 0 AndAlso sql(i - 1) = "."c) OrElse (j < sql.Length AndAlso sql(j) = "."c)
                    Dim topo As Match = Regex.Match(sql.Substring(j), "^\s+(\d+)\s")
                    If palavra.ToLower() = "top" AndAlso (anterior = "select" OrElse anterior = "distinct") AndAlso topo.Success Then
                        limites.Push(New KeyValuePair(Of Integer, String)(nivel, topo.Groups(1).Value))
                        j += topo.Length
                    ElseIf palavra.StartsWith("@") OrElse (Not qualificado AndAlso EParametro(palavra)) Then
                        Dim nome As String = palavra.TrimStart("@"c).ToLower()
                        If Not nomes.Contains(nome) Then nomes.Add(nome)
                        saida.Append("@p__" & (nomes.IndexOf(nome) + 1))
                    Else
                        saida.Append(palavra)
                    End If
                    anterior = palavra.ToLower()
                    i = j
                ElseIf c = "+"c Then
                    Dim resto As String = sql.Substring(i + 1).TrimStart()
                    saida.Append(If(anterior = "'" OrElse resto.StartsWith("'"), "||", "+"))
                    anterior = "+"
                    i += 1
                Else
                    If c = "("c Then nivel += 1
                    If c = ")"c Then
                        ' A TOP inside parentheses gets its LIMIT before the closing parenthesis
                        ' at its own depth. In FROM (SELECT TOP 2 x FROM t), the push records
                        ' depth 1, so the text becomes (SELECT x FROM t LIMIT 2). A TOP still open
                        ' at the end gets its LIMIT after the whole text.
                        If limites.Count > 0 AndAlso limites.Peek().Key = nivel Then saida.Append(" LIMIT " & limites.Pop().Value)
                        nivel -= 1
                    End If
                    saida.Append(c)
                    If Not Char.IsWhiteSpace(c) Then anterior = c.ToString()
                    i += 1
                End If
            End While
            While limites.Count > 0
                saida.Append(" LIMIT " & limites.Pop().Value)
            End While

            If nomes.Count > Parameters.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
            For k As Integer = 0 To nomes.Count - 1
                valores.Add(Valor(Parameters(k), k + 1))
            Next
            Return saida.ToString()
        End Function

        ' Jet takes a bare name for a parameter when the database knows no table or column by it.
        Private Function EParametro(ByVal palavra As String) As Boolean
            If Not Parameters.Exists(Function(p) String.Equals(p.ParameterName.TrimStart("@"c), palavra, StringComparison.OrdinalIgnoreCase)) Then Return False
            Return Not Connection.Colunas().Contains(palavra)
        End Function

        ' The value as OleDb hands it to Jet, converted to the parameter's OleDbType.
        Private Function Valor(ByVal p As OleDbParameter, ByVal posicao As Integer) As Object
            Dim v As Object = p.Value
            If v Is Nothing Then Throw New InvalidOperationException("Parameter ?_" & posicao & " has no default value.")
            If TypeOf v Is DBNull Then Return v
            Select Case p.OleDbType
                Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp
                    If Not TypeOf v Is DateTime Then v = Convert.ToDateTime(v, CultureInfo.CurrentCulture)
                Case OleDbType.Integer, OleDbType.SmallInt, OleDbType.TinyInt, OleDbType.BigInt, OleDbType.UnsignedTinyInt
                    If TypeOf v Is String Then v = Convert.ToInt64(Convert.ToDouble(v, CultureInfo.CurrentCulture))
                Case OleDbType.Double, OleDbType.Single, OleDbType.Currency, OleDbType.Decimal, OleDbType.Numeric
                    If TypeOf v Is String Then v = Convert.ToDouble(v, CultureInfo.CurrentCulture)
            End Select
            If TypeOf v Is DateTime Then Return CType(v, DateTime).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return Convert.ToDouble(v)
            If TypeOf v Is Boolean Then Return If(CBool(v), -1, 0)
            Return v
        End Function

        ' Access type words of ALTER TABLE ... ADD as the declared types of the shipped databases.
        Private Shared Function TipoAccess(ByVal tipo As String, ByVal tamanho As String) As String
            Select Case tipo.ToLower()
                Case "text", "varchar", "char", "string", "nvarchar", "nchar"
                    Return "VARCHAR" & If(tamanho = "", "(255)", tamanho) & " COLLATE NOCASE"
                Case "memo", "longtext", "longchar", "note", "ntext"
                    Return "TEXT COLLATE NOCASE"
                Case "long", "integer", "int", "short", "smallint", "byte", "tinyint", "counter", "autoincrement", "integer4", "integer2", "integer1"
                    Return "INT"
                Case "double", "float", "single", "real", "number", "currency", "money", "decimal", "numeric"
                    Return "DOUBLE"
                Case "datetime", "date", "time", "timestamp"
                    Return "DATETIME"
                Case "yesno", "bit", "logical", "boolean"
                    Return "BIT"
            End Select
            Return tipo & tamanho
        End Function

        ''' <summary>
        ''' This Dispose does nothing, while the public class's Dispose releases the component. Each
        ''' call builds its own SqliteCommand in Prepara, and this object does not keep it.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace

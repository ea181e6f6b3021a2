' Stand-in for System.Data.OleDb.OleDbDataReader (Jet provider) over Mono.Data.Sqlite.
' Values come back with the .NET types Jet gives: the databases declare INT, DOUBLE, DATETIME,
' VARCHAR/TEXT (Mono.Data.Sqlite reports Int32, Double, DateTime, String); what SQLite hands
' out as Int64 (AutoNumber keys, count(...)) comes back as Int32, like a Jet Long.
Imports System.Collections
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Inherits DbDataReader

        Private wo_conexao As OleDbConnection
        Private wo_comando As SqliteCommand
        Private wo_leitor As SqliteDataReader

        Friend Sub New(ByVal conexao As OleDbConnection, ByVal comando As SqliteCommand, ByVal leitor As SqliteDataReader)
            wo_conexao = conexao
            wo_comando = comando
            wo_leitor = leitor
            conexao.Leitores.Add(Me)
        End Sub

        Private Shared Function Jet(ByVal v As Object) As Object
            If TypeOf v Is Long Then Return CInt(v)
            Return v
        End Function

        Public Overrides Function Read() As Boolean
            Return wo_leitor.Read()
        End Function

        Public Overrides Sub Close()
            If wo_leitor Is Nothing Then Exit Sub
            wo_leitor.Close()
            wo_comando.Dispose()
            wo_leitor = Nothing
            wo_conexao.Leitores.Remove(Me)
        End Sub

        Public Overrides ReadOnly Property IsClosed() As Boolean
            Get
                Return wo_leitor Is Nothing
            End Get
        End Property

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return Jet(wo_leitor.GetValue(ordinal))
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Dim t As Type = wo_leitor.GetFieldType(ordinal)
            If t Is GetType(Long) Then Return GetType(Integer)
            Return t
        End Function

        ''' <summary>
        ''' Each typed getter from here on converts the value with a Visual Basic conversion (CStr,
        ''' CInt, CDate and so on). So GetString on a number gives its text, and GetInt32 on 2.5
        ''' gives 2, rounding to even. The real OleDbDataReader does no conversion and throws
        ''' InvalidCastException when the column holds another type.
        ''' </summary>
        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return CChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return CType(GetValue(ordinal), Guid)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return wo_leitor.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return wo_leitor.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return wo_leitor.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return wo_leitor.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return wo_leitor.GetOrdinal(name)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return wo_leitor.GetDataTypeName(ordinal)
        End Function

        Public Overrides ReadOnly Property FieldCount() As Integer
            Get
                Return wo_leitor.FieldCount
            End Get
        End Property

        Default Public Overloads Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overloads Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows() As Boolean
            Get
                Return wo_leitor.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected() As Integer
            Get
                Return wo_leitor.RecordsAffected
            End Get
        End Property

        Public Overrides ReadOnly Property Depth() As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides Function NextResult() As Boolean
            Return wo_leitor.NextResult()
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Return wo_leitor.GetSchemaTable()
        End Function

    End Class

End Namespace

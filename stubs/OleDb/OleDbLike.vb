' Stand-in part of the Jet provider (see OleDbConnection.vb): LIKE as Jet reads it, ignoring the
' case of every letter (SQLite's own LIKE folds only A-Z, so 'JOSÉ' would not match 'josé%').
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    <SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class OleDbLike
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If TypeOf args(0) Is DBNull OrElse TypeOf args(1) Is DBNull Then Return DBNull.Value
            Dim padrao As String = "^" & Regex.Escape(Convert.ToString(args(0))).Replace("%", ".*").Replace("_", ".") & "$"
            Return If(Regex.IsMatch(Convert.ToString(args(1)), padrao, RegexOptions.IgnoreCase Or RegexOptions.Singleline), 1, 0)
        End Function

    End Class

End Namespace

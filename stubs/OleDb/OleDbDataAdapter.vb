' Stand-in for System.Data.OleDb.OleDbDataAdapter (Jet provider): fills a DataSet or DataTable
' from its SelectCommand through System.Data's own DataAdapter. See OleDbConnection.vb.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Inherits DataAdapter

        Public Property SelectCommand() As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Overrides Function Fill(ByVal dataSet As DataSet) As Integer
            Return Preenche(dataSet, Nothing)
        End Function

        Public Overloads Function Fill(ByVal dataTable As DataTable) As Integer
            Return Preenche(Nothing, dataTable)
        End Function

        ' Like DbDataAdapter: a closed connection is opened for the fill and closed again.
        Private Function Preenche(ByVal dataSet As DataSet, ByVal dataTable As DataTable) As Integer
            Dim fechada As Boolean = SelectCommand.Connection IsNot Nothing AndAlso SelectCommand.Connection.State = ConnectionState.Closed
            If fechada Then SelectCommand.Connection.Open()
            Try
                Using dr As OleDbDataReader = SelectCommand.ExecuteReader()
                    If dataTable Is Nothing Then Return MyBase.Fill(dataSet, "Table", dr, 0, 0)
                    Return MyBase.Fill(New DataTable() {dataTable}, dr, 0, 0)
                End Using
            Finally
                If fechada Then SelectCommand.Connection.Close()
            End Try
        End Function

    End Class

End Namespace

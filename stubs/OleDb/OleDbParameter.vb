' Stand-in for System.Data.OleDb.OleDbParameter and OleDbParameterCollection (Jet provider).
' OleDb binds parameters by position; OleDbCommand.vb does the binding. OleDbType stays
' System.Data's enum.

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Only the name-and-type constructor exists here, while the public OleDbParameter also has a
    ''' parameterless one and others taking a value or size.
    ''' </summary>
    Public Class OleDbParameter

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Property ParameterName() As String
        Public Property OleDbType() As OleDbType
        Public Property Value() As Object

    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter(parameterName, oleDbType)
            MyBase.Add(p)
            Return p
        End Function

        Default Public Overloads ReadOnly Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                Dim p As OleDbParameter = Find(Function(x) x.ParameterName = parameterName)
                If p Is Nothing Then p = Find(Function(x) String.Equals(x.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
                If p Is Nothing Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & parameterName & "' is not contained by this OleDbParameterCollection.")
                Return p
            End Get
        End Property

    End Class

End Namespace

Partial Public Class dsDados
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SeguradoraRow
        Inherits Global.System.Data.DataRow
        
        Private tableSeguradora As SeguradoraDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSeguradora = CType(Me.Table,SeguradoraDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSeguradora.Col1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col1' in table 'Seguradora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSeguradora.Col1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSeguradora.Col2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col2' in table 'Seguradora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSeguradora.Col2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSeguradora.Col3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col3' in table 'Seguradora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSeguradora.Col3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSeguradora.Col4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col4' in table 'Seguradora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSeguradora.Col4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSeguradora.Col5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col5' in table 'Seguradora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSeguradora.Col5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col6() As String
            Get
                Try 
                    Return CType(Me(Me.tableSeguradora.Col6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col6' in table 'Seguradora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSeguradora.Col6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol1Null() As Boolean
            Return Me.IsNull(Me.tableSeguradora.Col1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol1Null()
            Me(Me.tableSeguradora.Col1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol2Null() As Boolean
            Return Me.IsNull(Me.tableSeguradora.Col2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol2Null()
            Me(Me.tableSeguradora.Col2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol3Null() As Boolean
            Return Me.IsNull(Me.tableSeguradora.Col3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol3Null()
            Me(Me.tableSeguradora.Col3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol4Null() As Boolean
            Return Me.IsNull(Me.tableSeguradora.Col4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol4Null()
            Me(Me.tableSeguradora.Col4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol5Null() As Boolean
            Return Me.IsNull(Me.tableSeguradora.Col5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol5Null()
            Me(Me.tableSeguradora.Col5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol6Null() As Boolean
            Return Me.IsNull(Me.tableSeguradora.Col6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol6Null()
            Me(Me.tableSeguradora.Col6Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ClausulaRow
        Inherits Global.System.Data.DataRow
        
        Private tableClausula As ClausulaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableClausula = CType(Me.Table,ClausulaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Descricao() As String
            Get
                Try 
                    Return CType(Me(Me.tableClausula.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'Clausula' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClausula.DescricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col1() As String
            Get
                Try 
                    Return CType(Me(Me.tableClausula.Col1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col1' in table 'Clausula' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClausula.Col1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col2() As String
            Get
                Try 
                    Return CType(Me(Me.tableClausula.Col2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col2' in table 'Clausula' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClausula.Col2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col3() As String
            Get
                Try 
                    Return CType(Me(Me.tableClausula.Col3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col3' in table 'Clausula' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClausula.Col3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col4() As String
            Get
                Try 
                    Return CType(Me(Me.tableClausula.Col4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col4' in table 'Clausula' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClausula.Col4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col5() As String
            Get
                Try 
                    Return CType(Me(Me.tableClausula.Col5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col5' in table 'Clausula' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClausula.Col5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col6() As String
            Get
                Try 
                    Return CType(Me(Me.tableClausula.Col6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col6' in table 'Clausula' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClausula.Col6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codclausula() As String
            Get
                Try 
                    Return CType(Me(Me.tableClausula.codclausulaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codclausula' in table 'Clausula' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClausula.codclausulaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDescricaoNull() As Boolean
            Return Me.IsNull(Me.tableClausula.DescricaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDescricaoNull()
            Me(Me.tableClausula.DescricaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol1Null() As Boolean
            Return Me.IsNull(Me.tableClausula.Col1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol1Null()
            Me(Me.tableClausula.Col1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol2Null() As Boolean
            Return Me.IsNull(Me.tableClausula.Col2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol2Null()
            Me(Me.tableClausula.Col2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol3Null() As Boolean
            Return Me.IsNull(Me.tableClausula.Col3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol3Null()
            Me(Me.tableClausula.Col3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol4Null() As Boolean
            Return Me.IsNull(Me.tableClausula.Col4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol4Null()
            Me(Me.tableClausula.Col4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol5Null() As Boolean
            Return Me.IsNull(Me.tableClausula.Col5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol5Null()
            Me(Me.tableClausula.Col5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol6Null() As Boolean
            Return Me.IsNull(Me.tableClausula.Col6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol6Null()
            Me(Me.tableClausula.Col6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodclausulaNull() As Boolean
            Return Me.IsNull(Me.tableClausula.codclausulaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodclausulaNull()
            Me(Me.tableClausula.codclausulaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PagamentoRow
        Inherits Global.System.Data.DataRow
        
        Private tablePagamento As PagamentoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePagamento = CType(Me.Table,PagamentoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Descricao() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.DescricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.Col1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col1' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.Col1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.Col2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col2' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.Col2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.Col3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col3' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.Col3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.Col4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col4' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.Col4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col5() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.Col5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col5' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.Col5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Col6() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.Col6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col6' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.Col6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codformapag() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.codformapagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codformapag' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.codformapagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property qtd() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.qtdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtd' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.qtdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tot1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.tot1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tot1' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.tot1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tot2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.tot2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tot2' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.tot2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tot3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.tot3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tot3' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.tot3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tot4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.tot4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tot4' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.tot4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tot5() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.tot5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tot5' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.tot5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tot6() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagamento.tot6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tot6' in table 'Pagamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagamento.tot6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDescricaoNull() As Boolean
            Return Me.IsNull(Me.tablePagamento.DescricaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDescricaoNull()
            Me(Me.tablePagamento.DescricaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol1Null() As Boolean
            Return Me.IsNull(Me.tablePagamento.Col1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol1Null()
            Me(Me.tablePagamento.Col1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol2Null() As Boolean
            Return Me.IsNull(Me.tablePagamento.Col2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol2Null()
            Me(Me.tablePagamento.Col2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol3Null() As Boolean
            Return Me.IsNull(Me.tablePagamento.Col3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol3Null()
            Me(Me.tablePagamento.Col3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol4Null() As Boolean
            Return Me.IsNull(Me.tablePagamento.Col4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol4Null()
            Me(Me.tablePagamento.Col4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol5Null() As Boolean
            Return Me.IsNull(Me.tablePagamento.Col5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol5Null()
            Me(Me.tablePagamento.Col5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCol6Null() As Boolean
            Return Me.IsNull(Me.tablePagamento.Col6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCol6Null()
            Me(Me.tablePagamento.Col6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodformapagNull() As Boolean
            Return Me.IsNull(Me.tablePagamento.codformapagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodformapagNull()
            Me(Me.tablePagamento.codformapagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsqtdNull() As Boolean
            Return Me.IsNull(Me.tablePagamento.qtdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetqtdNull()
            Me(Me.tablePagamento.qtdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Istot1Null() As Boolean
            Return Me.IsNull(Me.tablePagamento.tot1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Settot1Null()
            Me(Me.tablePagamento.tot1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Istot2Null() As Boolean
            Return Me.IsNull(Me.tablePagamento.tot2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Settot2Null()
            Me(Me.tablePagamento.tot2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Istot3Null() As Boolean
            Return Me.IsNull(Me.tablePagamento.tot3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Settot3Null()
            Me(Me.tablePagamento.tot3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Istot4Null() As Boolean
            Return Me.IsNull(Me.tablePagamento.tot4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Settot4Null()
            Me(Me.tablePagamento.tot4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Istot5Null() As Boolean
            Return Me.IsNull(Me.tablePagamento.tot5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Settot5Null()
            Me(Me.tablePagamento.tot5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Istot6Null() As Boolean
            Return Me.IsNull(Me.tablePagamento.tot6Column)
        End Function
        
    End Class
    
End Class

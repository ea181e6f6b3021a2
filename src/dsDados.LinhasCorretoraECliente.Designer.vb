Option Strict Off
Option Explicit On

Partial Public Class dsDados
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CorretoraRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Corletratit() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.CorletratitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Corletratit' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.CorletratitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Corletrades() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.CorletradesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Corletrades' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.CorletradesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Corceltit() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.CorceltitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Corceltit' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.CorceltitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Corceldes() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.CorceldesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Corceldes' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.CorceldesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Corborda() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.CorbordaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Corborda' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.CorbordaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsarLogo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.UsarLogoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsarLogo' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.UsarLogoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Medidacabecalho() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.MedidacabecalhoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Medidacabecalho' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.MedidacabecalhoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Medidarodape() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.MedidarodapeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Medidarodape' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.MedidarodapeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabl1texto() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.Cabl1textoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabl1texto' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.Cabl1textoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabl2texto() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.Cabl2textoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabl2texto' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.Cabl2textoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabl3texto() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.Cabl3textoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabl3texto' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.Cabl3textoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabl1negrito() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.Cabl1negritoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabl1negrito' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.Cabl1negritoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabl2negrito() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.Cabl2negritoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabl2negrito' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.Cabl2negritoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabl3negrito() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.Cabl3negritoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabl3negrito' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.Cabl3negritoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabl1italico() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.Cabl1italicoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabl1italico' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.Cabl1italicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabl2italico() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.Cabl2italicoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabl2italico' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.Cabl2italicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabl3italico() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.Cabl3italicoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabl3italico' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.Cabl3italicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabl1fonte() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.Cabl1fonteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabl1fonte' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.Cabl1fonteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabl2fonte() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.Cabl2fonteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabl2fonte' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.Cabl2fonteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabl3fonte() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorretora.Cabl3fonteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabl3fonte' in table 'Corretora' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorretora.Cabl3fonteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNomeNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.NomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNomeNull()
            Me(Me.tableCorretora.NomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnderecoNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.EnderecoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnderecoNull()
            Me(Me.tableCorretora.EnderecoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCidadeNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.CidadeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCidadeNull()
            Me(Me.tableCorretora.CidadeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdutorNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.ProdutorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdutorNull()
            Me(Me.tableCorretora.ProdutorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFoneNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.FoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFoneNull()
            Me(Me.tableCorretora.FoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.EmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailNull()
            Me(Me.tableCorretora.EmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSiteNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.SiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSiteNull()
            Me(Me.tableCorretora.SiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogoNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.LogoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogoNull()
            Me(Me.tableCorretora.LogoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCorletratitNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.CorletratitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCorletratitNull()
            Me(Me.tableCorretora.CorletratitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCorletradesNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.CorletradesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCorletradesNull()
            Me(Me.tableCorretora.CorletradesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCorceltitNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.CorceltitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCorceltitNull()
            Me(Me.tableCorretora.CorceltitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCorceldesNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.CorceldesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCorceldesNull()
            Me(Me.tableCorretora.CorceldesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCorbordaNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.CorbordaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCorbordaNull()
            Me(Me.tableCorretora.CorbordaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsarLogoNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.UsarLogoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsarLogoNull()
            Me(Me.tableCorretora.UsarLogoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMedidacabecalhoNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.MedidacabecalhoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMedidacabecalhoNull()
            Me(Me.tableCorretora.MedidacabecalhoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMedidarodapeNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.MedidarodapeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMedidarodapeNull()
            Me(Me.tableCorretora.MedidarodapeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabl1textoNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.Cabl1textoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabl1textoNull()
            Me(Me.tableCorretora.Cabl1textoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabl2textoNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.Cabl2textoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabl2textoNull()
            Me(Me.tableCorretora.Cabl2textoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabl3textoNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.Cabl3textoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabl3textoNull()
            Me(Me.tableCorretora.Cabl3textoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabl1negritoNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.Cabl1negritoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabl1negritoNull()
            Me(Me.tableCorretora.Cabl1negritoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabl2negritoNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.Cabl2negritoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabl2negritoNull()
            Me(Me.tableCorretora.Cabl2negritoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabl3negritoNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.Cabl3negritoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabl3negritoNull()
            Me(Me.tableCorretora.Cabl3negritoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabl1italicoNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.Cabl1italicoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabl1italicoNull()
            Me(Me.tableCorretora.Cabl1italicoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabl2italicoNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.Cabl2italicoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabl2italicoNull()
            Me(Me.tableCorretora.Cabl2italicoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabl3italicoNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.Cabl3italicoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabl3italicoNull()
            Me(Me.tableCorretora.Cabl3italicoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabl1fonteNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.Cabl1fonteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabl1fonteNull()
            Me(Me.tableCorretora.Cabl1fonteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabl2fonteNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.Cabl2fonteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabl2fonteNull()
            Me(Me.tableCorretora.Cabl2fonteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabl3fonteNull() As Boolean
            Return Me.IsNull(Me.tableCorretora.Cabl3fonteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabl3fonteNull()
            Me(Me.tableCorretora.Cabl3fonteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ClienteRow
        Inherits Global.System.Data.DataRow
        
        Private tableCliente As ClienteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCliente = CType(Me.Table,ClienteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nome() As String
            Get
                Try 
                    Return CType(Me(Me.tableCliente.NomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nome' in table 'Cliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCliente.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fone() As String
            Get
                Try 
                    Return CType(Me(Me.tableCliente.FoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fone' in table 'Cliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCliente.FoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vencimento() As String
            Get
                Try 
                    Return CType(Me(Me.tableCliente.VencimentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vencimento' in table 'Cliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCliente.VencimentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Orcamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableCliente.OrcamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Orcamento' in table 'Cliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCliente.OrcamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Obs() As String
            Get
                Try 
                    Return CType(Me(Me.tableCliente.ObsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Obs' in table 'Cliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCliente.ObsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNomeNull() As Boolean
            Return Me.IsNull(Me.tableCliente.NomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNomeNull()
            Me(Me.tableCliente.NomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFoneNull() As Boolean
            Return Me.IsNull(Me.tableCliente.FoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFoneNull()
            Me(Me.tableCliente.FoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVencimentoNull() As Boolean
            Return Me.IsNull(Me.tableCliente.VencimentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVencimentoNull()
            Me(Me.tableCliente.VencimentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrcamentoNull() As Boolean
            Return Me.IsNull(Me.tableCliente.OrcamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrcamentoNull()
            Me(Me.tableCliente.OrcamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsObsNull() As Boolean
            Return Me.IsNull(Me.tableCliente.ObsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetObsNull()
            Me(Me.tableCliente.ObsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class

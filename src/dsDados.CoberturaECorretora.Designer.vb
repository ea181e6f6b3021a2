Partial Public Class dsDados
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CoberturaDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event CoberturaRowDeleting As CoberturaRowChangeEventHandler
        
        Public Event CoberturaRowDeleted As CoberturaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCoberturaRow(ByVal row As CoberturaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCoberturaRow(ByVal Descricao As String, ByVal Col1 As String, ByVal Col2 As String, ByVal Col3 As String, ByVal Col4 As String, ByVal Col5 As String, ByVal Col6 As String, ByVal codcobertura As String) As CoberturaRow
            Dim rowCoberturaRow As CoberturaRow = CType(Me.NewRow,CoberturaRow)
            Dim columnValuesArray() As Object = New Object() {Descricao, Col1, Col2, Col3, Col4, Col5, Col6, codcobertura}
            rowCoberturaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCoberturaRow)
            Return rowCoberturaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CoberturaDataTable = CType(MyBase.Clone,CoberturaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CoberturaDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnDescricao = MyBase.Columns("Descricao")
            Me.columnCol1 = MyBase.Columns("Col1")
            Me.columnCol2 = MyBase.Columns("Col2")
            Me.columnCol3 = MyBase.Columns("Col3")
            Me.columnCol4 = MyBase.Columns("Col4")
            Me.columnCol5 = MyBase.Columns("Col5")
            Me.columnCol6 = MyBase.Columns("Col6")
            Me.columncodcobertura = MyBase.Columns("codcobertura")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnDescricao = New Global.System.Data.DataColumn("Descricao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescricao)
            Me.columnCol1 = New Global.System.Data.DataColumn("Col1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol1)
            Me.columnCol2 = New Global.System.Data.DataColumn("Col2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol2)
            Me.columnCol3 = New Global.System.Data.DataColumn("Col3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol3)
            Me.columnCol4 = New Global.System.Data.DataColumn("Col4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol4)
            Me.columnCol5 = New Global.System.Data.DataColumn("Col5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol5)
            Me.columnCol6 = New Global.System.Data.DataColumn("Col6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol6)
            Me.columncodcobertura = New Global.System.Data.DataColumn("codcobertura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodcobertura)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCoberturaRow() As CoberturaRow
            Return CType(Me.NewRow,CoberturaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CoberturaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CoberturaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CoberturaRowChangedEvent) Is Nothing) Then
                RaiseEvent CoberturaRowChanged(Me, New CoberturaRowChangeEvent(CType(e.Row,CoberturaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CoberturaRowChangingEvent) Is Nothing) Then
                RaiseEvent CoberturaRowChanging(Me, New CoberturaRowChangeEvent(CType(e.Row,CoberturaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CoberturaRowDeletedEvent) Is Nothing) Then
                RaiseEvent CoberturaRowDeleted(Me, New CoberturaRowChangeEvent(CType(e.Row,CoberturaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CoberturaRowDeletingEvent) Is Nothing) Then
                RaiseEvent CoberturaRowDeleting(Me, New CoberturaRowChangeEvent(CType(e.Row,CoberturaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCoberturaRow(ByVal row As CoberturaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsDados = New dsDados
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CoberturaDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CorretoraDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnNome As Global.System.Data.DataColumn
        
        Private columnEndereco As Global.System.Data.DataColumn
        
        Private columnCidade As Global.System.Data.DataColumn
        
        Private columnProdutor As Global.System.Data.DataColumn
        
        Private columnFone As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnSite As Global.System.Data.DataColumn
        
        Private columnLogo As Global.System.Data.DataColumn
        
        Private columnCorletratit As Global.System.Data.DataColumn
        
        Private columnCorletrades As Global.System.Data.DataColumn
        
        Private columnCorceltit As Global.System.Data.DataColumn
        
        Private columnCorceldes As Global.System.Data.DataColumn
        
        Private columnCorborda As Global.System.Data.DataColumn
        
        Private columnUsarLogo As Global.System.Data.DataColumn
        
        Private columnMedidacabecalho As Global.System.Data.DataColumn
        
        Private columnMedidarodape As Global.System.Data.DataColumn
        
        Private columnCabl1texto As Global.System.Data.DataColumn
        
        Private columnCabl2texto As Global.System.Data.DataColumn
        
        Private columnCabl3texto As Global.System.Data.DataColumn
        
        Private columnCabl1negrito As Global.System.Data.DataColumn
        
        Private columnCabl2negrito As Global.System.Data.DataColumn
        
        Private columnCabl3negrito As Global.System.Data.DataColumn
        
        Private columnCabl1italico As Global.System.Data.DataColumn
        
        Private columnCabl2italico As Global.System.Data.DataColumn
        
        Private columnCabl3italico As Global.System.Data.DataColumn
        
        Private columnCabl1fonte As Global.System.Data.DataColumn
        
        Private columnCabl2fonte As Global.System.Data.DataColumn
        
        Private columnCabl3fonte As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Corretora"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNome
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EnderecoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndereco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CidadeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCidade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdutorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdutor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CorletratitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorletratit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CorletradesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorletrades
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CorceltitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorceltit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CorceldesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorceldes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CorbordaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorborda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsarLogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsarLogo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MedidacabecalhoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMedidacabecalho
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MedidarodapeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMedidarodape
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cabl1textoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabl1texto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cabl2textoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabl2texto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cabl3textoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabl3texto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cabl1negritoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabl1negrito
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cabl2negritoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabl2negrito
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cabl3negritoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabl3negrito
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cabl1italicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabl1italico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cabl2italicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabl2italico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cabl3italicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabl3italico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cabl1fonteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabl1fonte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cabl2fonteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabl2fonte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cabl3fonteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabl3fonte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As CorretoraRow
            Get
                Return CType(Me.Rows(index),CorretoraRow)
            End Get
        End Property
        
        Public Event CorretoraRowChanging As CorretoraRowChangeEventHandler
        
        Public Event CorretoraRowChanged As CorretoraRowChangeEventHandler
        
        Public Event CorretoraRowDeleting As CorretoraRowChangeEventHandler
        
        Public Event CorretoraRowDeleted As CorretoraRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCorretoraRow(ByVal row As CorretoraRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCorretoraRow( _
                    ByVal Nome As String,  _
                    ByVal Endereco As String,  _
                    ByVal Cidade As String,  _
                    ByVal Produtor As String,  _
                    ByVal Fone As String,  _
                    ByVal Email As String,  _
                    ByVal Site As String,  _
                    ByVal Logo As String,  _
                    ByVal Corletratit As String,  _
                    ByVal Corletrades As String,  _
                    ByVal Corceltit As String,  _
                    ByVal Corceldes As String,  _
                    ByVal Corborda As String,  _
                    ByVal UsarLogo As String,  _
                    ByVal Medidacabecalho As String,  _
                    ByVal Medidarodape As String,  _
                    ByVal Cabl1texto As String,  _
                    ByVal Cabl2texto As String,  _
                    ByVal Cabl3texto As String,  _
                    ByVal Cabl1negrito As String,  _
                    ByVal Cabl2negrito As String,  _
                    ByVal Cabl3negrito As String,  _
                    ByVal Cabl1italico As String,  _
                    ByVal Cabl2italico As String,  _
                    ByVal Cabl3italico As String,  _
                    ByVal Cabl1fonte As String,  _
                    ByVal Cabl2fonte As String,  _
                    ByVal Cabl3fonte As String) As CorretoraRow
            Dim rowCorretoraRow As CorretoraRow = CType(Me.NewRow,CorretoraRow)
            Dim columnValuesArray() As Object = New Object() {Nome, Endereco, Cidade, Produtor, Fone, Email, Site, Logo, Corletratit, Corletrades, Corceltit, Corceldes, Corborda, UsarLogo, Medidacabecalho, Medidarodape, Cabl1texto, Cabl2texto, Cabl3texto, Cabl1negrito, Cabl2negrito, Cabl3negrito, Cabl1italico, Cabl2italico, Cabl3italico, Cabl1fonte, Cabl2fonte, Cabl3fonte}
            rowCorretoraRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCorretoraRow)
            Return rowCorretoraRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CorretoraDataTable = CType(MyBase.Clone,CorretoraDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CorretoraDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNome = MyBase.Columns("Nome")
            Me.columnEndereco = MyBase.Columns("Endereco")
            Me.columnCidade = MyBase.Columns("Cidade")
            Me.columnProdutor = MyBase.Columns("Produtor")
            Me.columnFone = MyBase.Columns("Fone")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnSite = MyBase.Columns("Site")
            Me.columnLogo = MyBase.Columns("Logo")
            Me.columnCorletratit = MyBase.Columns("Corletratit")
            Me.columnCorletrades = MyBase.Columns("Corletrades")
            Me.columnCorceltit = MyBase.Columns("Corceltit")
            Me.columnCorceldes = MyBase.Columns("Corceldes")
            Me.columnCorborda = MyBase.Columns("Corborda")
            Me.columnUsarLogo = MyBase.Columns("UsarLogo")
            Me.columnMedidacabecalho = MyBase.Columns("Medidacabecalho")
            Me.columnMedidarodape = MyBase.Columns("Medidarodape")
            Me.columnCabl1texto = MyBase.Columns("Cabl1texto")
            Me.columnCabl2texto = MyBase.Columns("Cabl2texto")
            Me.columnCabl3texto = MyBase.Columns("Cabl3texto")
            Me.columnCabl1negrito = MyBase.Columns("Cabl1negrito")
            Me.columnCabl2negrito = MyBase.Columns("Cabl2negrito")
            Me.columnCabl3negrito = MyBase.Columns("Cabl3negrito")
            Me.columnCabl1italico = MyBase.Columns("Cabl1italico")
            Me.columnCabl2italico = MyBase.Columns("Cabl2italico")
            Me.columnCabl3italico = MyBase.Columns("Cabl3italico")
            Me.columnCabl1fonte = MyBase.Columns("Cabl1fonte")
            Me.columnCabl2fonte = MyBase.Columns("Cabl2fonte")
            Me.columnCabl3fonte = MyBase.Columns("Cabl3fonte")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnEndereco = New Global.System.Data.DataColumn("Endereco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndereco)
            Me.columnCidade = New Global.System.Data.DataColumn("Cidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCidade)
            Me.columnProdutor = New Global.System.Data.DataColumn("Produtor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdutor)
            Me.columnFone = New Global.System.Data.DataColumn("Fone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFone)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnSite = New Global.System.Data.DataColumn("Site", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSite)
            Me.columnLogo = New Global.System.Data.DataColumn("Logo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo)
            Me.columnCorletratit = New Global.System.Data.DataColumn("Corletratit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorletratit)
            Me.columnCorletrades = New Global.System.Data.DataColumn("Corletrades", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorletrades)
            Me.columnCorceltit = New Global.System.Data.DataColumn("Corceltit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorceltit)
            Me.columnCorceldes = New Global.System.Data.DataColumn("Corceldes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorceldes)
            Me.columnCorborda = New Global.System.Data.DataColumn("Corborda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorborda)
            Me.columnUsarLogo = New Global.System.Data.DataColumn("UsarLogo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsarLogo)
            Me.columnMedidacabecalho = New Global.System.Data.DataColumn("Medidacabecalho", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedidacabecalho)
            Me.columnMedidarodape = New Global.System.Data.DataColumn("Medidarodape", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedidarodape)
            Me.columnCabl1texto = New Global.System.Data.DataColumn("Cabl1texto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabl1texto)
            Me.columnCabl2texto = New Global.System.Data.DataColumn("Cabl2texto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabl2texto)
            Me.columnCabl3texto = New Global.System.Data.DataColumn("Cabl3texto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabl3texto)
            Me.columnCabl1negrito = New Global.System.Data.DataColumn("Cabl1negrito", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabl1negrito)
            Me.columnCabl2negrito = New Global.System.Data.DataColumn("Cabl2negrito", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabl2negrito)
            Me.columnCabl3negrito = New Global.System.Data.DataColumn("Cabl3negrito", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabl3negrito)
            Me.columnCabl1italico = New Global.System.Data.DataColumn("Cabl1italico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabl1italico)
            Me.columnCabl2italico = New Global.System.Data.DataColumn("Cabl2italico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabl2italico)
            Me.columnCabl3italico = New Global.System.Data.DataColumn("Cabl3italico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabl3italico)
            Me.columnCabl1fonte = New Global.System.Data.DataColumn("Cabl1fonte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabl1fonte)
            Me.columnCabl2fonte = New Global.System.Data.DataColumn("Cabl2fonte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabl2fonte)
            Me.columnCabl3fonte = New Global.System.Data.DataColumn("Cabl3fonte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabl3fonte)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCorretoraRow() As CorretoraRow
            Return CType(Me.NewRow,CorretoraRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CorretoraRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CorretoraRow)
        End Function
        
    End Class
    
End Class

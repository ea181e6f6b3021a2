Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsDados"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsDados
    Inherits Global.System.Data.DataSet
    
    Private tableCobertura As CoberturaDataTable
    
    Private tableCorretora As CorretoraDataTable
    
    Private tableCliente As ClienteDataTable
    
    Private tableSeguradora As SeguradoraDataTable
    
    Private tableClausula As ClausulaDataTable
    
    Private tablePagamento As PagamentoDataTable
    
    Private tableFranquia As FranquiaDataTable
    
    Private tableObs As ObsDataTable
    
    Private tableVeiculo As VeiculoDataTable
    
    Private tableLogo As LogoDataTable
    
    Private tableCoberturaItem As CoberturaItemDataTable
    
    Private tableFax As FaxDataTable
    
    Private tableAssinatura As AssinaturaDataTable
    
    Private tableFranquia2 As Franquia2DataTable
    
    Private tableVida As VidaDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Cobertura")) Is Nothing) Then
                MyBase.Tables.Add(New CoberturaDataTable(ds.Tables("Cobertura")))
            End If
            If (Not (ds.Tables("Corretora")) Is Nothing) Then
                MyBase.Tables.Add(New CorretoraDataTable(ds.Tables("Corretora")))
            End If
            If (Not (ds.Tables("Cliente")) Is Nothing) Then
                MyBase.Tables.Add(New ClienteDataTable(ds.Tables("Cliente")))
            End If
            If (Not (ds.Tables("Seguradora")) Is Nothing) Then
                MyBase.Tables.Add(New SeguradoraDataTable(ds.Tables("Seguradora")))
            End If
            If (Not (ds.Tables("Clausula")) Is Nothing) Then
                MyBase.Tables.Add(New ClausulaDataTable(ds.Tables("Clausula")))
            End If
            If (Not (ds.Tables("Pagamento")) Is Nothing) Then
                MyBase.Tables.Add(New PagamentoDataTable(ds.Tables("Pagamento")))
            End If
            If (Not (ds.Tables("Franquia")) Is Nothing) Then
                MyBase.Tables.Add(New FranquiaDataTable(ds.Tables("Franquia")))
            End If
            If (Not (ds.Tables("Obs")) Is Nothing) Then
                MyBase.Tables.Add(New ObsDataTable(ds.Tables("Obs")))
            End If
            If (Not (ds.Tables("Veiculo")) Is Nothing) Then
                MyBase.Tables.Add(New VeiculoDataTable(ds.Tables("Veiculo")))
            End If
            If (Not (ds.Tables("Logo")) Is Nothing) Then
                MyBase.Tables.Add(New LogoDataTable(ds.Tables("Logo")))
            End If
            If (Not (ds.Tables("CoberturaItem")) Is Nothing) Then
                MyBase.Tables.Add(New CoberturaItemDataTable(ds.Tables("CoberturaItem")))
            End If
            If (Not (ds.Tables("Fax")) Is Nothing) Then
                MyBase.Tables.Add(New FaxDataTable(ds.Tables("Fax")))
            End If
            If (Not (ds.Tables("Assinatura")) Is Nothing) Then
                MyBase.Tables.Add(New AssinaturaDataTable(ds.Tables("Assinatura")))
            End If
            If (Not (ds.Tables("Franquia2")) Is Nothing) Then
                MyBase.Tables.Add(New Franquia2DataTable(ds.Tables("Franquia2")))
            End If
            If (Not (ds.Tables("Vida")) Is Nothing) Then
                MyBase.Tables.Add(New VidaDataTable(ds.Tables("Vida")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cobertura() As CoberturaDataTable
        Get
            Return Me.tableCobertura
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Corretora() As CorretoraDataTable
        Get
            Return Me.tableCorretora
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cliente() As ClienteDataTable
        Get
            Return Me.tableCliente
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Seguradora() As SeguradoraDataTable
        Get
            Return Me.tableSeguradora
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Clausula() As ClausulaDataTable
        Get
            Return Me.tableClausula
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Pagamento() As PagamentoDataTable
        Get
            Return Me.tablePagamento
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Franquia() As FranquiaDataTable
        Get
            Return Me.tableFranquia
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Obs() As ObsDataTable
        Get
            Return Me.tableObs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Veiculo() As VeiculoDataTable
        Get
            Return Me.tableVeiculo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Logo() As LogoDataTable
        Get
            Return Me.tableLogo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CoberturaItem() As CoberturaItemDataTable
        Get
            Return Me.tableCoberturaItem
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Fax() As FaxDataTable
        Get
            Return Me.tableFax
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Assinatura() As AssinaturaDataTable
        Get
            Return Me.tableAssinatura
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Franquia2() As Franquia2DataTable
        Get
            Return Me.tableFranquia2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Vida() As VidaDataTable
        Get
            Return Me.tableVida
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsDados = CType(MyBase.Clone,dsDados)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Cobertura")) Is Nothing) Then
                MyBase.Tables.Add(New CoberturaDataTable(ds.Tables("Cobertura")))
            End If
            If (Not (ds.Tables("Corretora")) Is Nothing) Then
                MyBase.Tables.Add(New CorretoraDataTable(ds.Tables("Corretora")))
            End If
            If (Not (ds.Tables("Cliente")) Is Nothing) Then
                MyBase.Tables.Add(New ClienteDataTable(ds.Tables("Cliente")))
            End If
            If (Not (ds.Tables("Seguradora")) Is Nothing) Then
                MyBase.Tables.Add(New SeguradoraDataTable(ds.Tables("Seguradora")))
            End If
            If (Not (ds.Tables("Clausula")) Is Nothing) Then
                MyBase.Tables.Add(New ClausulaDataTable(ds.Tables("Clausula")))
            End If
            If (Not (ds.Tables("Pagamento")) Is Nothing) Then
                MyBase.Tables.Add(New PagamentoDataTable(ds.Tables("Pagamento")))
            End If
            If (Not (ds.Tables("Franquia")) Is Nothing) Then
                MyBase.Tables.Add(New FranquiaDataTable(ds.Tables("Franquia")))
            End If
            If (Not (ds.Tables("Obs")) Is Nothing) Then
                MyBase.Tables.Add(New ObsDataTable(ds.Tables("Obs")))
            End If
            If (Not (ds.Tables("Veiculo")) Is Nothing) Then
                MyBase.Tables.Add(New VeiculoDataTable(ds.Tables("Veiculo")))
            End If
            If (Not (ds.Tables("Logo")) Is Nothing) Then
                MyBase.Tables.Add(New LogoDataTable(ds.Tables("Logo")))
            End If
            If (Not (ds.Tables("CoberturaItem")) Is Nothing) Then
                MyBase.Tables.Add(New CoberturaItemDataTable(ds.Tables("CoberturaItem")))
            End If
            If (Not (ds.Tables("Fax")) Is Nothing) Then
                MyBase.Tables.Add(New FaxDataTable(ds.Tables("Fax")))
            End If
            If (Not (ds.Tables("Assinatura")) Is Nothing) Then
                MyBase.Tables.Add(New AssinaturaDataTable(ds.Tables("Assinatura")))
            End If
            If (Not (ds.Tables("Franquia2")) Is Nothing) Then
                MyBase.Tables.Add(New Franquia2DataTable(ds.Tables("Franquia2")))
            End If
            If (Not (ds.Tables("Vida")) Is Nothing) Then
                MyBase.Tables.Add(New VidaDataTable(ds.Tables("Vida")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCobertura = CType(MyBase.Tables("Cobertura"),CoberturaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCobertura) Is Nothing) Then
                Me.tableCobertura.InitVars
            End If
        End If
        Me.tableCorretora = CType(MyBase.Tables("Corretora"),CorretoraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCorretora) Is Nothing) Then
                Me.tableCorretora.InitVars
            End If
        End If
        Me.tableCliente = CType(MyBase.Tables("Cliente"),ClienteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCliente) Is Nothing) Then
                Me.tableCliente.InitVars
            End If
        End If
        Me.tableSeguradora = CType(MyBase.Tables("Seguradora"),SeguradoraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSeguradora) Is Nothing) Then
                Me.tableSeguradora.InitVars
            End If
        End If
        Me.tableClausula = CType(MyBase.Tables("Clausula"),ClausulaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClausula) Is Nothing) Then
                Me.tableClausula.InitVars
            End If
        End If
        Me.tablePagamento = CType(MyBase.Tables("Pagamento"),PagamentoDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePagamento) Is Nothing) Then
                Me.tablePagamento.InitVars
            End If
        End If
        Me.tableFranquia = CType(MyBase.Tables("Franquia"),FranquiaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFranquia) Is Nothing) Then
                Me.tableFranquia.InitVars
            End If
        End If
        Me.tableObs = CType(MyBase.Tables("Obs"),ObsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableObs) Is Nothing) Then
                Me.tableObs.InitVars
            End If
        End If
        Me.tableVeiculo = CType(MyBase.Tables("Veiculo"),VeiculoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVeiculo) Is Nothing) Then
                Me.tableVeiculo.InitVars
            End If
        End If
        Me.tableLogo = CType(MyBase.Tables("Logo"),LogoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLogo) Is Nothing) Then
                Me.tableLogo.InitVars
            End If
        End If
        Me.tableCoberturaItem = CType(MyBase.Tables("CoberturaItem"),CoberturaItemDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCoberturaItem) Is Nothing) Then
                Me.tableCoberturaItem.InitVars
            End If
        End If
        Me.tableFax = CType(MyBase.Tables("Fax"),FaxDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFax) Is Nothing) Then
                Me.tableFax.InitVars
            End If
        End If
        Me.tableAssinatura = CType(MyBase.Tables("Assinatura"),AssinaturaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAssinatura) Is Nothing) Then
                Me.tableAssinatura.InitVars
            End If
        End If
        Me.tableFranquia2 = CType(MyBase.Tables("Franquia2"),Franquia2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableFranquia2) Is Nothing) Then
                Me.tableFranquia2.InitVars
            End If
        End If
        Me.tableVida = CType(MyBase.Tables("Vida"),VidaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVida) Is Nothing) Then
                Me.tableVida.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsDados"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsDados.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCobertura = New CoberturaDataTable()
        MyBase.Tables.Add(Me.tableCobertura)
        Me.tableCorretora = New CorretoraDataTable()
        MyBase.Tables.Add(Me.tableCorretora)
        Me.tableCliente = New ClienteDataTable()
        MyBase.Tables.Add(Me.tableCliente)
        Me.tableSeguradora = New SeguradoraDataTable()
        MyBase.Tables.Add(Me.tableSeguradora)
        Me.tableClausula = New ClausulaDataTable()
        MyBase.Tables.Add(Me.tableClausula)
        Me.tablePagamento = New PagamentoDataTable()
        MyBase.Tables.Add(Me.tablePagamento)
        Me.tableFranquia = New FranquiaDataTable()
        MyBase.Tables.Add(Me.tableFranquia)
        Me.tableObs = New ObsDataTable()
        MyBase.Tables.Add(Me.tableObs)
        Me.tableVeiculo = New VeiculoDataTable()
        MyBase.Tables.Add(Me.tableVeiculo)
        Me.tableLogo = New LogoDataTable()
        MyBase.Tables.Add(Me.tableLogo)
        Me.tableCoberturaItem = New CoberturaItemDataTable()
        MyBase.Tables.Add(Me.tableCoberturaItem)
        Me.tableFax = New FaxDataTable()
        MyBase.Tables.Add(Me.tableFax)
        Me.tableAssinatura = New AssinaturaDataTable()
        MyBase.Tables.Add(Me.tableAssinatura)
        Me.tableFranquia2 = New Franquia2DataTable()
        MyBase.Tables.Add(Me.tableFranquia2)
        Me.tableVida = New VidaDataTable()
        MyBase.Tables.Add(Me.tableVida)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCobertura() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCorretora() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCliente() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSeguradora() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeClausula() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePagamento() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFranquia() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeObs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVeiculo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLogo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCoberturaItem() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFax() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAssinatura() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFranquia2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVida() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsDados = New dsDados()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CoberturaDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnDescricao As Global.System.Data.DataColumn
        
        Private columnCol1 As Global.System.Data.DataColumn
        
        Private columnCol2 As Global.System.Data.DataColumn
        
        Private columnCol3 As Global.System.Data.DataColumn
        
        Private columnCol4 As Global.System.Data.DataColumn
        
        Private columnCol5 As Global.System.Data.DataColumn
        
        Private columnCol6 As Global.System.Data.DataColumn
        
        Private columncodcobertura As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Cobertura"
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
        Public ReadOnly Property DescricaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codcoberturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodcobertura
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CoberturaRow
            Get
                Return CType(Me.Rows(index),CoberturaRow)
            End Get
        End Property
        
        Public Event CoberturaRowChanging As CoberturaRowChangeEventHandler
        
        Public Event CoberturaRowChanged As CoberturaRowChangeEventHandler
        
    End Class
    
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Novo Orçamento", "Incluir25.png")
        Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Editar Orçamento", "Alterar.png")
        Dim ListViewItem27 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Imprimir Orçamento", "Imprimir32.png")
        Dim ListViewItem28 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Enviar por Email", "Arroba32.png")
        Dim ListViewItem29 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Salvar Cópia", "Floppy.png")
        Dim ListViewItem30 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Histórico do Orçamento", "Visualizar.png")
        Dim ListViewItem31 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Excluir Orçamento", "Cancela32.png")
        Dim ListViewItem32 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Preferências", "031.png")
        Dim ListViewItem33 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Manual do Usuário", "PranchetaLapis.png")
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Ramos", "PranchetaLapis.png")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Seguradoras", "PranchetaLapis.png")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Produtores", "PranchetaLapis.png")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Coberturas", "PranchetaLapis.png")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Cláusulas", "PranchetaLapis.png")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Formas de Pagamento", "PranchetaLapis.png")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Observações", "PranchetaLapis.png")
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Status do Orçamento", "PranchetaLapis.png")
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Canais de Venda", "PranchetaLapis.png")
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Tratamentos", "PranchetaLapis.png")
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Avisos para FAX", "PranchetaLapis.png")
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Cores", "PranchetaLapis.png")
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Classes de Bônus", "PranchetaLapis.png")
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Planos de Saúde e Odontológico", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Produtos Demais Ramos", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup5 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Consultas/Relatórios", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup6 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Manutenção", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Cadastro e Tabela de Preço", "PranchetaLapis.png")
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Assistente para Juros", "031.png")
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Cadastro e Configurações", "PranchetaLapis.png")
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Método de Cálculo", "Calculadora32.png")
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Estatísticas", "Info32.png")
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Relatório de Orçamentos", "Imprimir32.png")
        Dim ListViewGroup7 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem34 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Limpeza", "Lixeira.png")
        Dim ListViewItem35 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Backup", "Floppy.png")
        Dim ListViewItem36 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Senha de Limpeza", "Senha.png")
        Dim ListViewItem43 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Senha de Liberação", "Senha.png")
        Dim ListViewItem37 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Restaurar Backup", "Floppy.png")
        Dim ListViewItem38 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Cliente WinSeg", "clientewinseg.png")
        Dim ListViewItem39 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Cliente SegFlex/ConecSeg", "Visualizar.png")
        Dim ListViewItem40 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Suporte Remoto", "Globe.png")
        Dim ListViewItem41 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Compactação de Arquivos", "031.png")
        Dim ListViewItem42 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Desconectar do Servidor", "chardevice.png")
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.lstView = New System.Windows.Forms.ListView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdCalculadora = New System.Windows.Forms.ToolStripButton()
        Me.strTrocaUsuario = New System.Windows.Forms.ToolStripButton()
        Me.strUsuario = New System.Windows.Forms.ToolStripLabel()
        Me.strMaquina = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.strVersao = New System.Windows.Forms.ToolStripLabel()
        Me.lstAuxiliares = New System.Windows.Forms.ListView()
        Me.lstParametrizacao = New System.Windows.Forms.ListView()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.lstManutencao = New System.Windows.Forms.ListView()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.OrcamentosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsRelatorio = New PrisaTec.dsRelatorio()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colcodorc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldata = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colramo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colcliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colseguro = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprodutor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdBuscaDetalhada = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdTodosOrcamentos = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCliente = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrcamentosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "Globe.png")
        Me.imgList.Images.SetKeyName(1, "clientesegflex.png")
        Me.imgList.Images.SetKeyName(2, "clientewinseg.png")
        Me.imgList.Images.SetKeyName(3, "Incluir25.png")
        Me.imgList.Images.SetKeyName(4, "Alterar.png")
        Me.imgList.Images.SetKeyName(5, "Imprimir32.png")
        Me.imgList.Images.SetKeyName(6, "Arroba32.png")
        Me.imgList.Images.SetKeyName(7, "Floppy.png")
        Me.imgList.Images.SetKeyName(8, "Visualizar.png")
        Me.imgList.Images.SetKeyName(9, "Cancela32.png")
        Me.imgList.Images.SetKeyName(10, "PranchetaLapis.png")
        Me.imgList.Images.SetKeyName(11, "031.png")
        Me.imgList.Images.SetKeyName(12, "Calculadora32.png")
        Me.imgList.Images.SetKeyName(13, "Info32.png")
        Me.imgList.Images.SetKeyName(14, "Info32.png")
        Me.imgList.Images.SetKeyName(15, "Lixeira.png")
        Me.imgList.Images.SetKeyName(16, "Senha.png")
        Me.imgList.Images.SetKeyName(17, "chardevice.png")
        '
        'lstView
        '
        Me.lstView.BackColor = System.Drawing.Color.White
        Me.lstView.BackgroundImageTiled = True
        Me.lstView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstView.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ListViewGroup1.Header = ""
        ListViewGroup1.Name = "ListViewGroup1"
        Me.lstView.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1})
        ListViewItem1.Group = ListViewGroup1
        ListViewItem1.Tag = "lstNovo"
        ListViewItem26.Group = ListViewGroup1
        ListViewItem26.Tag = "lstEditar"
        ListViewItem27.Group = ListViewGroup1
        ListViewItem27.Tag = "lstImprimir"
        ListViewItem28.Group = ListViewGroup1
        ListViewItem28.Tag = "lstEmail"
        ListViewItem29.Group = ListViewGroup1
        ListViewItem29.Tag = "lstCopia"
        ListViewItem30.Group = ListViewGroup1
        ListViewItem30.Tag = "lstHistorico"
        ListViewItem31.Group = ListViewGroup1
        ListViewItem31.Tag = "lstExcluir"
        ListViewItem32.Group = ListViewGroup1
        ListViewItem32.Tag = "lstPreferencias"
        ListViewItem33.Group = ListViewGroup1
        ListViewItem33.Tag = "lstManual"
        Me.lstView.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem26, ListViewItem27, ListViewItem28, ListViewItem29, ListViewItem30, ListViewItem31, ListViewItem32, ListViewItem33})
        Me.lstView.LargeImageList = Me.imgList
        Me.lstView.Location = New System.Drawing.Point(0, 0)
        Me.lstView.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lstView.Name = "lstView"
        Me.lstView.Size = New System.Drawing.Size(414, 524)
        Me.lstView.SmallImageList = Me.imgList
        Me.lstView.TabIndex = 6
        Me.lstView.UseCompatibleStateImageBehavior = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ToolStrip1.BackgroundImage = CType(resources.GetObject("ToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdCalculadora, Me.strTrocaUsuario, Me.strUsuario, Me.strMaquina, Me.ToolStripSeparator1, Me.strVersao})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(984, 39)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdCalculadora
        '
        Me.cmdCalculadora.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdCalculadora.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdCalculadora.Image = CType(resources.GetObject("cmdCalculadora.Image"), System.Drawing.Image)
        Me.cmdCalculadora.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdCalculadora.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCalculadora.Name = "cmdCalculadora"
        Me.cmdCalculadora.Size = New System.Drawing.Size(36, 36)
        Me.cmdCalculadora.Text = "Calculadora do Windows"
        '
        'strTrocaUsuario
        '
        Me.strTrocaUsuario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.strTrocaUsuario.Image = CType(resources.GetObject("strTrocaUsuario.Image"), System.Drawing.Image)
        Me.strTrocaUsuario.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.strTrocaUsuario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.strTrocaUsuario.Name = "strTrocaUsuario"
        Me.strTrocaUsuario.Size = New System.Drawing.Size(36, 36)
        Me.strTrocaUsuario.Text = "Trocar de Usuário"
        '
        'strUsuario
        '
        Me.strUsuario.BackColor = System.Drawing.Color.Transparent
        Me.strUsuario.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.strUsuario.ForeColor = System.Drawing.Color.White
        Me.strUsuario.Name = "strUsuario"
        Me.strUsuario.Size = New System.Drawing.Size(82, 36)
        Me.strUsuario.Text = "nomeusuario"
        '
        'strMaquina
        '
        Me.strMaquina.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.strMaquina.BackColor = System.Drawing.Color.Transparent
        Me.strMaquina.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.strMaquina.ForeColor = System.Drawing.Color.White
        Me.strMaquina.Name = "strMaquina"
        Me.strMaquina.Size = New System.Drawing.Size(78, 36)
        Me.strMaquina.Text = "tipomaquina"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'strVersao
        '
        Me.strVersao.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.strVersao.BackColor = System.Drawing.Color.Transparent
        Me.strVersao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.strVersao.ForeColor = System.Drawing.Color.White
        Me.strVersao.Name = "strVersao"
        Me.strVersao.Size = New System.Drawing.Size(77, 36)
        Me.strVersao.Text = "Versão 0.00"
        '
        'lstAuxiliares
        '
        Me.lstAuxiliares.BackColor = System.Drawing.Color.White
        Me.lstAuxiliares.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstAuxiliares.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstAuxiliares.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ListViewGroup2.Header = ""
        ListViewGroup2.Name = "ListViewGroup1"
        Me.lstAuxiliares.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup2})
        ListViewItem2.Group = ListViewGroup2
        ListViewItem2.Tag = "lstRamos"
        ListViewItem3.Group = ListViewGroup2
        ListViewItem3.Tag = "lstSeguradoras"
        ListViewItem4.Group = ListViewGroup2
        ListViewItem4.Tag = "lstProdutores"
        ListViewItem5.Group = ListViewGroup2
        ListViewItem5.Tag = "lstCoberturas"
        ListViewItem6.Group = ListViewGroup2
        ListViewItem6.Tag = "lstClausulas"
        ListViewItem7.Group = ListViewGroup2
        ListViewItem7.Tag = "lstFormas"
        ListViewItem8.Group = ListViewGroup2
        ListViewItem8.Tag = "lstObservacoes"
        ListViewItem9.Group = ListViewGroup2
        ListViewItem9.Tag = "lstStatus"
        ListViewItem10.Group = ListViewGroup2
        ListViewItem10.Tag = "lstCanais"
        ListViewItem11.Group = ListViewGroup2
        ListViewItem11.Tag = "lstTratamentos"
        ListViewItem12.Group = ListViewGroup2
        ListViewItem12.Tag = "lstAvisos"
        ListViewItem13.Group = ListViewGroup2
        ListViewItem13.Tag = "lstCores"
        ListViewItem14.Group = ListViewGroup2
        ListViewItem14.Tag = "lstBonus"
        Me.lstAuxiliares.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14})
        Me.lstAuxiliares.LargeImageList = Me.imgList
        Me.lstAuxiliares.Location = New System.Drawing.Point(0, 0)
        Me.lstAuxiliares.Name = "lstAuxiliares"
        Me.lstAuxiliares.Size = New System.Drawing.Size(414, 524)
        Me.lstAuxiliares.SmallImageList = Me.imgList
        Me.lstAuxiliares.TabIndex = 0
        Me.lstAuxiliares.UseCompatibleStateImageBehavior = False
        '
        'lstParametrizacao
        '
        Me.lstParametrizacao.BackColor = System.Drawing.Color.White
        Me.lstParametrizacao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstParametrizacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstParametrizacao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ListViewGroup3.Header = "Planos de Saúde e Odontológico"
        ListViewGroup3.Name = "ListViewGroup1"
        ListViewGroup4.Header = "Produtos Demais Ramos"
        ListViewGroup4.Name = "ListViewGroup2"
        ListViewGroup5.Header = "Consultas/Relatórios"
        ListViewGroup5.Name = "ListViewGroup3"
        ListViewGroup6.Header = "Manutenção"
        ListViewGroup6.Name = "ListViewGroup4"
        Me.lstParametrizacao.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup3, ListViewGroup4, ListViewGroup5, ListViewGroup6})
        ListViewItem15.Group = ListViewGroup3
        ListViewItem15.Tag = "lstPlanos"
        ListViewItem16.Group = ListViewGroup4
        ListViewItem16.Tag = "lstAssistente"
        ListViewItem17.Group = ListViewGroup4
        ListViewItem17.Tag = "lstProdutos"
        ListViewItem18.Group = ListViewGroup4
        ListViewItem18.Tag = "lstCalculo"
        ListViewItem19.Group = ListViewGroup5
        ListViewItem19.Tag = "lstEstatisticas"
        ListViewItem20.Group = ListViewGroup5
        ListViewItem20.Tag = "lstRelatorio"
        Me.lstParametrizacao.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem15, ListViewItem16, ListViewItem17, ListViewItem18, ListViewItem19, ListViewItem20})
        Me.lstParametrizacao.LargeImageList = Me.imgList
        Me.lstParametrizacao.Location = New System.Drawing.Point(0, 0)
        Me.lstParametrizacao.Name = "lstParametrizacao"
        Me.lstParametrizacao.Size = New System.Drawing.Size(414, 524)
        Me.lstParametrizacao.SmallImageList = Me.imgList
        Me.lstParametrizacao.TabIndex = 1
        Me.lstParametrizacao.UseCompatibleStateImageBehavior = False
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(558, 104)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(423, 555)
        Me.XtraTabControl1.TabIndex = 25
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.lstView)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(414, 524)
        Me.XtraTabPage1.Text = "Orçamento"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.lstAuxiliares)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(414, 524)
        Me.XtraTabPage2.Text = "Cadastros Auxiliares"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.lstParametrizacao)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(414, 524)
        Me.XtraTabPage3.Text = "Parametrizações/Relatórios"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.lstManutencao)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(414, 524)
        Me.XtraTabPage4.Text = "Manutenção"
        '
        'lstManutencao
        '
        Me.lstManutencao.BackColor = System.Drawing.Color.White
        Me.lstManutencao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstManutencao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstManutencao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ListViewGroup7.Header = ""
        ListViewGroup7.Name = "ListViewGroup4"
        Me.lstManutencao.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup7})
        ListViewItem34.Group = ListViewGroup7
        ListViewItem34.Tag = "lstLimpeza"
        ListViewItem35.Group = ListViewGroup7
        ListViewItem35.Tag = "lstBackup"
        ListViewItem36.Group = ListViewGroup7
        ListViewItem36.Tag = "lstSenhaLimpeza"
        ListViewItem43.Group = ListViewGroup7
        ListViewItem43.Tag = "lstLiberacao"
        ListViewItem37.Group = ListViewGroup7
        ListViewItem37.Tag = "lstRestaurar"
        ListViewItem38.Group = ListViewGroup7
        ListViewItem38.Tag = "lstWinseg"
        ListViewItem39.Group = ListViewGroup7
        ListViewItem39.Tag = "lstSegFlex"
        ListViewItem40.Group = ListViewGroup7
        ListViewItem40.Tag = "lstSuporteRemoto"
        ListViewItem41.Group = ListViewGroup7
        ListViewItem41.Tag = "lstCompacta"
        ListViewItem42.Group = ListViewGroup7
        ListViewItem42.Tag = "lstDesconectar"
        Me.lstManutencao.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem34, ListViewItem35, ListViewItem36, ListViewItem43, ListViewItem37, ListViewItem38, ListViewItem39, ListViewItem40, ListViewItem41, ListViewItem42})
        Me.lstManutencao.LargeImageList = Me.imgList
        Me.lstManutencao.Location = New System.Drawing.Point(0, 0)
        Me.lstManutencao.Name = "lstManutencao"
        Me.lstManutencao.Size = New System.Drawing.Size(414, 524)
        Me.lstManutencao.SmallImageList = Me.imgList
        Me.lstManutencao.TabIndex = 2
        Me.lstManutencao.UseCompatibleStateImageBehavior = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataSource = Me.OrcamentosBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(5, 104)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(550, 555)
        Me.GridControl1.TabIndex = 36
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'OrcamentosBindingSource
        '
        Me.OrcamentosBindingSource.DataMember = "orcamentos"
        Me.OrcamentosBindingSource.DataSource = Me.DsRelatorio
        '
        'DsRelatorio
        '
        Me.DsRelatorio.DataSetName = "dsRelatorio"
        Me.DsRelatorio.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Gray
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Blue
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.BackColor2 = System.Drawing.Color.GhostWhite
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.EvenRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.Gray
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.LightBlue
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.OddRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcodorc, Me.coldata, Me.colramo, Me.colcliente, Me.colseguro, Me.colprodutor})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 30
        Me.GridView1.RowSeparatorHeight = 1
        '
        'colcodorc
        '
        Me.colcodorc.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.colcodorc.AppearanceCell.Options.UseFont = True
        Me.colcodorc.AppearanceCell.Options.UseTextOptions = True
        Me.colcodorc.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colcodorc.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.colcodorc.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.colcodorc.AppearanceHeader.Options.UseFont = True
        Me.colcodorc.AppearanceHeader.Options.UseTextOptions = True
        Me.colcodorc.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colcodorc.Caption = "Nº"
        Me.colcodorc.FieldName = "codorc"
        Me.colcodorc.MinWidth = 37
        Me.colcodorc.Name = "colcodorc"
        Me.colcodorc.OptionsColumn.AllowEdit = False
        Me.colcodorc.OptionsColumn.AllowFocus = False
        Me.colcodorc.Visible = True
        Me.colcodorc.VisibleIndex = 0
        Me.colcodorc.Width = 37
        '
        'coldata
        '
        Me.coldata.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.coldata.AppearanceCell.Options.UseFont = True
        Me.coldata.AppearanceCell.Options.UseTextOptions = True
        Me.coldata.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.coldata.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.coldata.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.coldata.AppearanceHeader.Options.UseFont = True
        Me.coldata.AppearanceHeader.Options.UseTextOptions = True
        Me.coldata.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.coldata.Caption = "Data"
        Me.coldata.FieldName = "data"
        Me.coldata.MinWidth = 60
        Me.coldata.Name = "coldata"
        Me.coldata.OptionsColumn.AllowEdit = False
        Me.coldata.OptionsColumn.AllowFocus = False
        Me.coldata.Visible = True
        Me.coldata.VisibleIndex = 1
        Me.coldata.Width = 60
        '
        'colramo
        '
        Me.colramo.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.colramo.AppearanceCell.Options.UseFont = True
        Me.colramo.AppearanceCell.Options.UseTextOptions = True
        Me.colramo.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.colramo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.colramo.AppearanceHeader.Options.UseFont = True
        Me.colramo.Caption = "Ramo"
        Me.colramo.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colramo.FieldName = "ramo"
        Me.colramo.MinWidth = 90
        Me.colramo.Name = "colramo"
        Me.colramo.OptionsColumn.AllowEdit = False
        Me.colramo.OptionsColumn.AllowFocus = False
        Me.colramo.Visible = True
        Me.colramo.VisibleIndex = 2
        Me.colramo.Width = 90
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'colcliente
        '
        Me.colcliente.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.colcliente.AppearanceCell.Options.UseFont = True
        Me.colcliente.AppearanceCell.Options.UseTextOptions = True
        Me.colcliente.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.colcliente.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.colcliente.AppearanceHeader.Options.UseFont = True
        Me.colcliente.Caption = "Cliente"
        Me.colcliente.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colcliente.FieldName = "cliente"
        Me.colcliente.Name = "colcliente"
        Me.colcliente.OptionsColumn.AllowEdit = False
        Me.colcliente.OptionsColumn.AllowFocus = False
        Me.colcliente.SummaryItem.DisplayFormat = "Total : {0:n0}"
        Me.colcliente.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Me.colcliente.Visible = True
        Me.colcliente.VisibleIndex = 3
        Me.colcliente.Width = 172
        '
        'colseguro
        '
        Me.colseguro.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.colseguro.AppearanceCell.Options.UseFont = True
        Me.colseguro.AppearanceCell.Options.UseTextOptions = True
        Me.colseguro.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.colseguro.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.colseguro.AppearanceHeader.Options.UseFont = True
        Me.colseguro.Caption = "Seguro"
        Me.colseguro.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colseguro.FieldName = "seguro"
        Me.colseguro.Name = "colseguro"
        Me.colseguro.OptionsColumn.AllowEdit = False
        Me.colseguro.OptionsColumn.AllowFocus = False
        Me.colseguro.Visible = True
        Me.colseguro.VisibleIndex = 4
        Me.colseguro.Width = 187
        '
        'colprodutor
        '
        Me.colprodutor.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.colprodutor.AppearanceCell.Options.UseFont = True
        Me.colprodutor.AppearanceCell.Options.UseTextOptions = True
        Me.colprodutor.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.colprodutor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.colprodutor.AppearanceHeader.Options.UseFont = True
        Me.colprodutor.Caption = "Produtor"
        Me.colprodutor.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colprodutor.FieldName = "produtor"
        Me.colprodutor.Name = "colprodutor"
        Me.colprodutor.OptionsColumn.AllowEdit = False
        Me.colprodutor.OptionsColumn.AllowFocus = False
        '
        'cmdBuscaDetalhada
        '
        Me.cmdBuscaDetalhada.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBuscaDetalhada.Appearance.Options.UseFont = True
        Me.cmdBuscaDetalhada.Appearance.Options.UseTextOptions = True
        Me.cmdBuscaDetalhada.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdBuscaDetalhada.Image = Global.PrisaTec.My.Resources.Resources._001
        Me.cmdBuscaDetalhada.Location = New System.Drawing.Point(5, 48)
        Me.cmdBuscaDetalhada.Name = "cmdBuscaDetalhada"
        Me.cmdBuscaDetalhada.Size = New System.Drawing.Size(66, 50)
        Me.cmdBuscaDetalhada.TabIndex = 37
        Me.cmdBuscaDetalhada.Text = "Busca"
        '
        'cmdTodosOrcamentos
        '
        Me.cmdTodosOrcamentos.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodosOrcamentos.Appearance.Options.UseFont = True
        Me.cmdTodosOrcamentos.Appearance.Options.UseTextOptions = True
        Me.cmdTodosOrcamentos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdTodosOrcamentos.Image = Global.PrisaTec.My.Resources.Resources._032
        Me.cmdTodosOrcamentos.Location = New System.Drawing.Point(77, 48)
        Me.cmdTodosOrcamentos.Name = "cmdTodosOrcamentos"
        Me.cmdTodosOrcamentos.Size = New System.Drawing.Size(66, 50)
        Me.cmdTodosOrcamentos.TabIndex = 38
        Me.cmdTodosOrcamentos.Text = "Todos"
        '
        'txtCliente
        '
        Me.txtCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCliente.Location = New System.Drawing.Point(5, 25)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Beige
        Me.txtCliente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCliente.Size = New System.Drawing.Size(396, 20)
        Me.txtCliente.TabIndex = 39
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.txtCliente)
        Me.GroupControl1.Location = New System.Drawing.Point(149, 48)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(406, 50)
        Me.GroupControl1.TabIndex = 41
        Me.GroupControl1.Text = "CLIENTE (Digite o nome e tecle Enter)"
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(984, 664)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.cmdTodosOrcamentos)
        Me.Controls.Add(Me.cmdBuscaDetalhada)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PrisaTec - Orçamentos para Seguro"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrcamentosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents lstView As System.Windows.Forms.ListView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdCalculadora As System.Windows.Forms.ToolStripButton
    Friend WithEvents strTrocaUsuario As System.Windows.Forms.ToolStripButton
    Friend WithEvents strUsuario As System.Windows.Forms.ToolStripLabel
    Friend WithEvents strMaquina As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lstAuxiliares As System.Windows.Forms.ListView
    Friend WithEvents lstParametrizacao As System.Windows.Forms.ListView
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lstManutencao As System.Windows.Forms.ListView
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents strVersao As System.Windows.Forms.ToolStripLabel
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OrcamentosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsRelatorio As PrisaTec.dsRelatorio
    Friend WithEvents colcodorc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldata As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colramo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colseguro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprodutor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdBuscaDetalhada As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdTodosOrcamentos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCliente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl

End Class

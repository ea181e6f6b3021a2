Partial Class frmOrcamentoSaude
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrcamentoSaude))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblCodOrc = New System.Windows.Forms.Label
        Me.lblRamo = New System.Windows.Forms.Label
        Me.cmdSalvar = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.tabOrcamento = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdExcluir = New System.Windows.Forms.Button
        Me.fraOrdem = New System.Windows.Forms.GroupBox
        Me.cmdMenorPreco = New System.Windows.Forms.Button
        Me.cmdCima = New System.Windows.Forms.Button
        Me.cmdBaixo = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.dbgSel = New System.Windows.Forms.DataGridView
        Me.SEGURADORASEL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PRODUTOSEL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PARAMETRIZADO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TIPOPARCELAS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RECOMENDAR = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.CODSEGSEL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CODPROSEL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TEMPARAMETRO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TIPOPARCELA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TIPOPARCELAUSADO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VALORCA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VALORCALCULO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.METODO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdIncluiSeguradora = New System.Windows.Forms.Button
        Me.dbg = New System.Windows.Forms.DataGridView
        Me.SEGURADORA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PRODUTO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CODSEG = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CODPRO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtSeguradora = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.cmbTrato = New System.Windows.Forms.ComboBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.optPJ = New System.Windows.Forms.RadioButton
        Me.optPF = New System.Windows.Forms.RadioButton
        Me.fraPessoa = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtDepartamento = New System.Windows.Forms.TextBox
        Me.lblResponsavel = New System.Windows.Forms.Label
        Me.txtResponsavel = New System.Windows.Forms.TextBox
        Me.lblCliente = New System.Windows.Forms.Label
        Me.txtCliente = New System.Windows.Forms.TextBox
        Me.chkTrato = New System.Windows.Forms.CheckBox
        Me.fraFone = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtObs = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtFAX = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtFone = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdSegFlex = New System.Windows.Forms.Button
        Me.cmdWinSeg = New System.Windows.Forms.Button
        Me.dbgClientes = New System.Windows.Forms.DataGridView
        Me.CLIENTE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.dteVencimento = New DevExpress.XtraEditors.DateEdit
        Me.cmbTipo = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbStatus = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbCanal = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbProdutor = New System.Windows.Forms.ComboBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.cmdAlterarItem = New System.Windows.Forms.Button
        Me.cmdExcluiItem = New System.Windows.Forms.Button
        Me.dbgBens = New System.Windows.Forms.DataGridView
        Me.NOME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NASCIMENTO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IDADE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmdUsarSeguro = New System.Windows.Forms.Button
        Me.txtIdade = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dteNascimento = New DevExpress.XtraEditors.DateEdit
        Me.txtBem = New System.Windows.Forms.TextBox
        Me.cmdIncluiBem = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.fraCoberturas = New System.Windows.Forms.GroupBox
        Me.dbgCoberturas = New System.Windows.Forms.DataGridView
        Me.CHKCOBERTURA = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DESCRCOBERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUXCOBERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fraCoberturasItem = New System.Windows.Forms.GroupBox
        Me.cmdRepetirCoberturaItem = New System.Windows.Forms.Button
        Me.cmdAssistenteCobertura = New System.Windows.Forms.Button
        Me.dbgCoberturasItem = New System.Windows.Forms.DataGridView
        Me.ITEMCOBERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DESCRITEMCOBERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.optCoberturaItem = New System.Windows.Forms.RadioButton
        Me.optCoberturaPadrao = New System.Windows.Forms.RadioButton
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.dbgClausulas = New System.Windows.Forms.DataGridView
        Me.CHKCLAUSULA = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DESCRCLAUSULA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHKCOL1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHKCOL2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHKCOL3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHKCOL4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHKCOL5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHKCOL6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUXCLAUSULA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.cmdTotalMedia = New System.Windows.Forms.Button
        Me.calValSegauX = New DevExpress.XtraEditors.CalcEdit
        Me.calCASegaux = New DevExpress.XtraEditors.CalcEdit
        Me.cmdCalcular = New System.Windows.Forms.Button
        Me.dbgFormas = New System.Windows.Forms.DataGridView
        Me.IDADESEGURADO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NOMESEGURADO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL1FORMA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL2FORMA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL3FORMA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL4FORMA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL5FORMA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL6FORMA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUXFORMA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CODITEMFORMAS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.dbgFranquias = New System.Windows.Forms.DataGridView
        Me.FRANQUIACOBERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL1FRANQ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL2FRANQ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL3FRANQ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL4FRANQ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL5FRANQ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL6FRANQ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUXFRANQUIA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label17 = New System.Windows.Forms.Label
        Me.chkExibeFranquia = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.dbgPL = New System.Windows.Forms.DataGridView
        Me.ITEMPL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL1PL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL2PL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL3PL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL4PL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL5PL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL6PL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUXPL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label32 = New System.Windows.Forms.Label
        Me.chkExibePL = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.dbgObsItem = New System.Windows.Forms.DataGridView
        Me.ITEMOBS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DESCRITEMOBS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.cmdFlexObs = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.dbgObs = New System.Windows.Forms.DataGridView
        Me.CHKOBS = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OBS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtObservacao = New System.Windows.Forms.TextBox
        Me.cmdSair = New System.Windows.Forms.Button
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.tabOrcamento.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.fraOrdem.SuspendLayout()
        CType(Me.dbgSel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.fraPessoa.SuspendLayout()
        Me.fraFone.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dbgClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteVencimento.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteVencimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dbgBens, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dteNascimento.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteNascimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.fraCoberturas.SuspendLayout()
        CType(Me.dbgCoberturas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCoberturasItem.SuspendLayout()
        CType(Me.dbgCoberturasItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.dbgClausulas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.calValSegauX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calCASegaux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbgFormas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.dbgFranquias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.dbgPL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbgObsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.dbgObs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.CadetBlue
        Me.Panel1.Controls.Add(Me.lblCodOrc)
        Me.Panel1.Controls.Add(Me.lblRamo)
        Me.Panel1.Location = New System.Drawing.Point(3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(975, 27)
        Me.Panel1.TabIndex = 6
        '
        'lblCodOrc
        '
        Me.lblCodOrc.BackColor = System.Drawing.Color.Transparent
        Me.lblCodOrc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodOrc.ForeColor = System.Drawing.Color.White
        Me.lblCodOrc.Location = New System.Drawing.Point(1, 0)
        Me.lblCodOrc.Name = "lblCodOrc"
        Me.lblCodOrc.Size = New System.Drawing.Size(267, 27)
        Me.lblCodOrc.TabIndex = 1
        Me.lblCodOrc.Text = "lblCodOrc"
        Me.lblCodOrc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRamo
        '
        Me.lblRamo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRamo.BackColor = System.Drawing.Color.Transparent
        Me.lblRamo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRamo.ForeColor = System.Drawing.Color.White
        Me.lblRamo.Location = New System.Drawing.Point(712, 0)
        Me.lblRamo.Name = "lblRamo"
        Me.lblRamo.Size = New System.Drawing.Size(263, 27)
        Me.lblRamo.TabIndex = 0
        Me.lblRamo.Text = "lblRamo"
        Me.lblRamo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdSalvar.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalvar.Image = CType(resources.GetObject("cmdSalvar.Image"), System.Drawing.Image)
        Me.cmdSalvar.Location = New System.Drawing.Point(3, 622)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(76, 39)
        Me.cmdSalvar.TabIndex = 25
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Location = New System.Drawing.Point(3, 614)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(974, 2)
        Me.Panel2.TabIndex = 26
        '
        'tabOrcamento
        '
        Me.tabOrcamento.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabOrcamento.Controls.Add(Me.TabPage1)
        Me.tabOrcamento.Controls.Add(Me.TabPage2)
        Me.tabOrcamento.Controls.Add(Me.TabPage3)
        Me.tabOrcamento.Controls.Add(Me.TabPage4)
        Me.tabOrcamento.Controls.Add(Me.TabPage8)
        Me.tabOrcamento.Controls.Add(Me.TabPage7)
        Me.tabOrcamento.Controls.Add(Me.TabPage10)
        Me.tabOrcamento.Controls.Add(Me.TabPage9)
        Me.tabOrcamento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOrcamento.ItemSize = New System.Drawing.Size(82, 35)
        Me.tabOrcamento.Location = New System.Drawing.Point(3, 35)
        Me.tabOrcamento.Name = "tabOrcamento"
        Me.tabOrcamento.SelectedIndex = 0
        Me.tabOrcamento.Size = New System.Drawing.Size(975, 573)
        Me.tabOrcamento.TabIndex = 27
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.fraOrdem)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.dbgSel)
        Me.TabPage1.Controls.Add(Me.cmdIncluiSeguradora)
        Me.TabPage1.Controls.Add(Me.dbg)
        Me.TabPage1.Controls.Add(Me.txtSeguradora)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 39)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(967, 530)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Seguradoras"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdExcluir)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(676, 318)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(85, 56)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Excluir"
        '
        'cmdExcluir
        '
        Me.cmdExcluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExcluir.Image = CType(resources.GetObject("cmdExcluir.Image"), System.Drawing.Image)
        Me.cmdExcluir.Location = New System.Drawing.Point(43, 12)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(36, 39)
        Me.cmdExcluir.TabIndex = 33
        Me.cmdExcluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdExcluir.UseVisualStyleBackColor = True
        '
        'fraOrdem
        '
        Me.fraOrdem.Controls.Add(Me.cmdMenorPreco)
        Me.fraOrdem.Controls.Add(Me.cmdCima)
        Me.fraOrdem.Controls.Add(Me.cmdBaixo)
        Me.fraOrdem.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOrdem.Location = New System.Drawing.Point(278, 318)
        Me.fraOrdem.Name = "fraOrdem"
        Me.fraOrdem.Size = New System.Drawing.Size(138, 56)
        Me.fraOrdem.TabIndex = 34
        Me.fraOrdem.TabStop = False
        Me.fraOrdem.Text = "Ordenar"
        '
        'cmdMenorPreco
        '
        Me.cmdMenorPreco.Location = New System.Drawing.Point(87, 13)
        Me.cmdMenorPreco.Name = "cmdMenorPreco"
        Me.cmdMenorPreco.Size = New System.Drawing.Size(44, 38)
        Me.cmdMenorPreco.TabIndex = 38
        Me.cmdMenorPreco.Text = "Menor Preço"
        Me.cmdMenorPreco.UseVisualStyleBackColor = True
        '
        'cmdCima
        '
        Me.cmdCima.Image = CType(resources.GetObject("cmdCima.Image"), System.Drawing.Image)
        Me.cmdCima.Location = New System.Drawing.Point(6, 12)
        Me.cmdCima.Name = "cmdCima"
        Me.cmdCima.Size = New System.Drawing.Size(37, 39)
        Me.cmdCima.TabIndex = 6
        Me.cmdCima.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCima.UseVisualStyleBackColor = True
        '
        'cmdBaixo
        '
        Me.cmdBaixo.Image = CType(resources.GetObject("cmdBaixo.Image"), System.Drawing.Image)
        Me.cmdBaixo.Location = New System.Drawing.Point(44, 12)
        Me.cmdBaixo.Name = "cmdBaixo"
        Me.cmdBaixo.Size = New System.Drawing.Size(37, 39)
        Me.cmdBaixo.TabIndex = 7
        Me.cmdBaixo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdBaixo.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(267, 30)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(5, 498)
        Me.Panel3.TabIndex = 32
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(277, 30)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(267, 15)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Seguradoras Selecionadas para o Orçamento"
        '
        'dbgSel
        '
        Me.dbgSel.AllowUserToAddRows = False
        Me.dbgSel.AllowUserToDeleteRows = False
        Me.dbgSel.AllowUserToResizeColumns = False
        Me.dbgSel.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.dbgSel.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dbgSel.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgSel.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbgSel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgSel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SEGURADORASEL, Me.PRODUTOSEL, Me.PARAMETRIZADO, Me.TIPOPARCELAS, Me.RECOMENDAR, Me.CODSEGSEL, Me.CODPROSEL, Me.TEMPARAMETRO, Me.TIPOPARCELA, Me.TIPOPARCELAUSADO, Me.VALORCA, Me.VALORCALCULO, Me.METODO})
        Me.dbgSel.GridColor = System.Drawing.Color.DarkGray
        Me.dbgSel.Location = New System.Drawing.Point(278, 49)
        Me.dbgSel.Name = "dbgSel"
        Me.dbgSel.RowHeadersVisible = False
        Me.dbgSel.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dbgSel.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbgSel.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgSel.RowTemplate.Height = 21
        Me.dbgSel.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbgSel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbgSel.Size = New System.Drawing.Size(483, 263)
        Me.dbgSel.TabIndex = 30
        '
        'SEGURADORASEL
        '
        Me.SEGURADORASEL.HeaderText = "Seguradora"
        Me.SEGURADORASEL.Name = "SEGURADORASEL"
        Me.SEGURADORASEL.Width = 125
        '
        'PRODUTOSEL
        '
        Me.PRODUTOSEL.HeaderText = "Produto"
        Me.PRODUTOSEL.Name = "PRODUTOSEL"
        Me.PRODUTOSEL.Width = 90
        '
        'PARAMETRIZADO
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PARAMETRIZADO.DefaultCellStyle = DataGridViewCellStyle12
        Me.PARAMETRIZADO.HeaderText = "Tabela Cadastrada"
        Me.PARAMETRIZADO.Name = "PARAMETRIZADO"
        Me.PARAMETRIZADO.Width = 85
        '
        'TIPOPARCELAS
        '
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TIPOPARCELAS.DefaultCellStyle = DataGridViewCellStyle23
        Me.TIPOPARCELAS.HeaderText = "Tipo de Parcelas"
        Me.TIPOPARCELAS.Name = "TIPOPARCELAS"
        '
        'RECOMENDAR
        '
        Me.RECOMENDAR.HeaderText = "Recomendar"
        Me.RECOMENDAR.Name = "RECOMENDAR"
        Me.RECOMENDAR.Width = 80
        '
        'CODSEGSEL
        '
        Me.CODSEGSEL.HeaderText = "CODSEGSEL"
        Me.CODSEGSEL.Name = "CODSEGSEL"
        Me.CODSEGSEL.Visible = False
        '
        'CODPROSEL
        '
        Me.CODPROSEL.HeaderText = "CODPROSEL"
        Me.CODPROSEL.Name = "CODPROSEL"
        Me.CODPROSEL.Visible = False
        '
        'TEMPARAMETRO
        '
        Me.TEMPARAMETRO.HeaderText = "TEMPARAMETRO"
        Me.TEMPARAMETRO.Name = "TEMPARAMETRO"
        Me.TEMPARAMETRO.Visible = False
        Me.TEMPARAMETRO.Width = 80
        '
        'TIPOPARCELA
        '
        Me.TIPOPARCELA.HeaderText = "TIPOPARCELA"
        Me.TIPOPARCELA.Name = "TIPOPARCELA"
        Me.TIPOPARCELA.Visible = False
        Me.TIPOPARCELA.Width = 80
        '
        'TIPOPARCELAUSADO
        '
        Me.TIPOPARCELAUSADO.HeaderText = "TIPOPARCELAUSADO"
        Me.TIPOPARCELAUSADO.Name = "TIPOPARCELAUSADO"
        Me.TIPOPARCELAUSADO.Visible = False
        Me.TIPOPARCELAUSADO.Width = 80
        '
        'VALORCA
        '
        Me.VALORCA.HeaderText = "VALORCA"
        Me.VALORCA.Name = "VALORCA"
        Me.VALORCA.Visible = False
        Me.VALORCA.Width = 80
        '
        'VALORCALCULO
        '
        Me.VALORCALCULO.HeaderText = "VALORCALCULO"
        Me.VALORCALCULO.Name = "VALORCALCULO"
        Me.VALORCALCULO.Visible = False
        Me.VALORCALCULO.Width = 80
        '
        'METODO
        '
        Me.METODO.HeaderText = "METODO"
        Me.METODO.Name = "METODO"
        Me.METODO.Visible = False
        '
        'cmdIncluiSeguradora
        '
        Me.cmdIncluiSeguradora.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdIncluiSeguradora.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncluiSeguradora.Image = CType(resources.GetObject("cmdIncluiSeguradora.Image"), System.Drawing.Image)
        Me.cmdIncluiSeguradora.Location = New System.Drawing.Point(161, 480)
        Me.cmdIncluiSeguradora.Name = "cmdIncluiSeguradora"
        Me.cmdIncluiSeguradora.Size = New System.Drawing.Size(99, 39)
        Me.cmdIncluiSeguradora.TabIndex = 29
        Me.cmdIncluiSeguradora.Text = "Incluir Seguradora"
        Me.cmdIncluiSeguradora.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdIncluiSeguradora.UseVisualStyleBackColor = True
        '
        'dbg
        '
        Me.dbg.AllowUserToAddRows = False
        Me.dbg.AllowUserToDeleteRows = False
        Me.dbg.AllowUserToResizeColumns = False
        Me.dbg.AllowUserToResizeRows = False
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.Beige
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.Color.White
        Me.dbg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle34
        Me.dbg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbg.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SEGURADORA, Me.PRODUTO, Me.CODSEG, Me.CODPRO})
        Me.dbg.GridColor = System.Drawing.Color.DarkGray
        Me.dbg.Location = New System.Drawing.Point(10, 55)
        Me.dbg.Name = "dbg"
        Me.dbg.ReadOnly = True
        Me.dbg.RowHeadersVisible = False
        Me.dbg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dbg.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbg.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg.RowTemplate.Height = 21
        Me.dbg.RowTemplate.ReadOnly = True
        Me.dbg.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg.Size = New System.Drawing.Size(250, 407)
        Me.dbg.TabIndex = 26
        '
        'SEGURADORA
        '
        DataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SEGURADORA.DefaultCellStyle = DataGridViewCellStyle45
        Me.SEGURADORA.HeaderText = "Seguradora"
        Me.SEGURADORA.Name = "SEGURADORA"
        Me.SEGURADORA.ReadOnly = True
        Me.SEGURADORA.Width = 125
        '
        'PRODUTO
        '
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PRODUTO.DefaultCellStyle = DataGridViewCellStyle51
        Me.PRODUTO.HeaderText = "Produto"
        Me.PRODUTO.Name = "PRODUTO"
        Me.PRODUTO.ReadOnly = True
        '
        'CODSEG
        '
        Me.CODSEG.HeaderText = "CODSEG"
        Me.CODSEG.Name = "CODSEG"
        Me.CODSEG.ReadOnly = True
        Me.CODSEG.Visible = False
        '
        'CODPRO
        '
        Me.CODPRO.HeaderText = "CODPRO"
        Me.CODPRO.Name = "CODPRO"
        Me.CODPRO.ReadOnly = True
        Me.CODPRO.Visible = False
        '
        'txtSeguradora
        '
        Me.txtSeguradora.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeguradora.Location = New System.Drawing.Point(10, 31)
        Me.txtSeguradora.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtSeguradora.MaxLength = 20
        Me.txtSeguradora.Name = "txtSeguradora"
        Me.txtSeguradora.Size = New System.Drawing.Size(250, 18)
        Me.txtSeguradora.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(7, 14)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 14)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Busca Seguradora"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.cmbTrato)
        Me.TabPage2.Controls.Add(Me.Panel5)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.fraPessoa)
        Me.TabPage2.Controls.Add(Me.chkTrato)
        Me.TabPage2.Controls.Add(Me.fraFone)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.dteVencimento)
        Me.TabPage2.Controls.Add(Me.cmbTipo)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.cmbStatus)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.cmbCanal)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.cmbProdutor)
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 39)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(967, 530)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Cliente"
        '
        'cmbTrato
        '
        Me.cmbTrato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTrato.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTrato.FormattingEnabled = True
        Me.cmbTrato.Location = New System.Drawing.Point(165, 81)
        Me.cmbTrato.Name = "cmbTrato"
        Me.cmbTrato.Size = New System.Drawing.Size(101, 22)
        Me.cmbTrato.TabIndex = 8
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Location = New System.Drawing.Point(1, 57)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(965, 3)
        Me.Panel5.TabIndex = 15
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.optPJ)
        Me.GroupBox3.Controls.Add(Me.optPF)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(13, 67)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(146, 38)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Pessoa "
        '
        'optPJ
        '
        Me.optPJ.AutoSize = True
        Me.optPJ.Location = New System.Drawing.Point(70, 14)
        Me.optPJ.Name = "optPJ"
        Me.optPJ.Size = New System.Drawing.Size(62, 18)
        Me.optPJ.TabIndex = 19
        Me.optPJ.Text = "Jurídica"
        Me.optPJ.UseVisualStyleBackColor = True
        '
        'optPF
        '
        Me.optPF.AutoSize = True
        Me.optPF.Checked = True
        Me.optPF.Location = New System.Drawing.Point(11, 14)
        Me.optPF.Name = "optPF"
        Me.optPF.Size = New System.Drawing.Size(53, 18)
        Me.optPF.TabIndex = 18
        Me.optPF.TabStop = True
        Me.optPF.Text = "Física"
        Me.optPF.UseVisualStyleBackColor = True
        '
        'fraPessoa
        '
        Me.fraPessoa.Controls.Add(Me.Label16)
        Me.fraPessoa.Controls.Add(Me.txtDepartamento)
        Me.fraPessoa.Controls.Add(Me.lblResponsavel)
        Me.fraPessoa.Controls.Add(Me.txtResponsavel)
        Me.fraPessoa.Controls.Add(Me.lblCliente)
        Me.fraPessoa.Controls.Add(Me.txtCliente)
        Me.fraPessoa.Location = New System.Drawing.Point(13, 101)
        Me.fraPessoa.Name = "fraPessoa"
        Me.fraPessoa.Size = New System.Drawing.Size(499, 55)
        Me.fraPessoa.TabIndex = 21
        Me.fraPessoa.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 89)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 14)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Departamento"
        '
        'txtDepartamento
        '
        Me.txtDepartamento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDepartamento.Location = New System.Drawing.Point(11, 106)
        Me.txtDepartamento.MaxLength = 50
        Me.txtDepartamento.Name = "txtDepartamento"
        Me.txtDepartamento.Size = New System.Drawing.Size(478, 20)
        Me.txtDepartamento.TabIndex = 12
        '
        'lblResponsavel
        '
        Me.lblResponsavel.AutoSize = True
        Me.lblResponsavel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResponsavel.Location = New System.Drawing.Point(8, 49)
        Me.lblResponsavel.Name = "lblResponsavel"
        Me.lblResponsavel.Size = New System.Drawing.Size(70, 14)
        Me.lblResponsavel.TabIndex = 9
        Me.lblResponsavel.Text = "Responsável"
        '
        'txtResponsavel
        '
        Me.txtResponsavel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponsavel.Location = New System.Drawing.Point(11, 66)
        Me.txtResponsavel.MaxLength = 50
        Me.txtResponsavel.Name = "txtResponsavel"
        Me.txtResponsavel.Size = New System.Drawing.Size(478, 20)
        Me.txtResponsavel.TabIndex = 11
        '
        'lblCliente
        '
        Me.lblCliente.AutoSize = True
        Me.lblCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.Location = New System.Drawing.Point(8, 9)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(84, 14)
        Me.lblCliente.TabIndex = 7
        Me.lblCliente.Text = "Nome do Cliente"
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(11, 26)
        Me.txtCliente.MaxLength = 50
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(478, 20)
        Me.txtCliente.TabIndex = 10
        '
        'chkTrato
        '
        Me.chkTrato.AutoSize = True
        Me.chkTrato.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTrato.Location = New System.Drawing.Point(270, 83)
        Me.chkTrato.Name = "chkTrato"
        Me.chkTrato.Size = New System.Drawing.Size(71, 16)
        Me.chkTrato.TabIndex = 9
        Me.chkTrato.Text = "NÃO USAR"
        Me.chkTrato.UseVisualStyleBackColor = True
        '
        'fraFone
        '
        Me.fraFone.Controls.Add(Me.Label14)
        Me.fraFone.Controls.Add(Me.txtObs)
        Me.fraFone.Controls.Add(Me.Label13)
        Me.fraFone.Controls.Add(Me.txtEmail)
        Me.fraFone.Controls.Add(Me.Label12)
        Me.fraFone.Controls.Add(Me.txtFAX)
        Me.fraFone.Controls.Add(Me.Label11)
        Me.fraFone.Controls.Add(Me.txtFone)
        Me.fraFone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraFone.Location = New System.Drawing.Point(13, 157)
        Me.fraFone.Name = "fraFone"
        Me.fraFone.Size = New System.Drawing.Size(499, 147)
        Me.fraFone.TabIndex = 22
        Me.fraFone.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 14)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Observações"
        '
        'txtObs
        '
        Me.txtObs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObs.Location = New System.Drawing.Point(11, 105)
        Me.txtObs.MaxLength = 255
        Me.txtObs.Multiline = True
        Me.txtObs.Name = "txtObs"
        Me.txtObs.Size = New System.Drawing.Size(478, 35)
        Me.txtObs.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 14)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Email"
        '
        'txtEmail
        '
        Me.txtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(11, 65)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(478, 20)
        Me.txtEmail.TabIndex = 15
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(254, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 14)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "FAX"
        '
        'txtFAX
        '
        Me.txtFAX.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFAX.Location = New System.Drawing.Point(257, 26)
        Me.txtFAX.MaxLength = 25
        Me.txtFAX.Name = "txtFAX"
        Me.txtFAX.Size = New System.Drawing.Size(232, 20)
        Me.txtFAX.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 14)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Fone"
        '
        'txtFone
        '
        Me.txtFone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFone.Location = New System.Drawing.Point(11, 26)
        Me.txtFone.MaxLength = 25
        Me.txtFone.Name = "txtFone"
        Me.txtFone.Size = New System.Drawing.Size(232, 20)
        Me.txtFone.TabIndex = 13
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.cmdSegFlex)
        Me.GroupBox2.Controls.Add(Me.cmdWinSeg)
        Me.GroupBox2.Controls.Add(Me.dbgClientes)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(518, 67)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(235, 457)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        '
        'cmdSegFlex
        '
        Me.cmdSegFlex.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdSegFlex.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSegFlex.Image = CType(resources.GetObject("cmdSegFlex.Image"), System.Drawing.Image)
        Me.cmdSegFlex.Location = New System.Drawing.Point(143, 412)
        Me.cmdSegFlex.Name = "cmdSegFlex"
        Me.cmdSegFlex.Size = New System.Drawing.Size(85, 39)
        Me.cmdSegFlex.TabIndex = 85
        Me.cmdSegFlex.Text = "Cliente SegFlex"
        Me.cmdSegFlex.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSegFlex.UseVisualStyleBackColor = True
        Me.cmdSegFlex.Visible = False
        '
        'cmdWinSeg
        '
        Me.cmdWinSeg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdWinSeg.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWinSeg.Image = CType(resources.GetObject("cmdWinSeg.Image"), System.Drawing.Image)
        Me.cmdWinSeg.Location = New System.Drawing.Point(6, 412)
        Me.cmdWinSeg.Name = "cmdWinSeg"
        Me.cmdWinSeg.Size = New System.Drawing.Size(85, 39)
        Me.cmdWinSeg.TabIndex = 81
        Me.cmdWinSeg.Text = "Cliente WinSeg"
        Me.cmdWinSeg.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdWinSeg.UseVisualStyleBackColor = True
        Me.cmdWinSeg.Visible = False
        '
        'dbgClientes
        '
        Me.dbgClientes.AllowUserToAddRows = False
        Me.dbgClientes.AllowUserToDeleteRows = False
        Me.dbgClientes.AllowUserToResizeColumns = False
        Me.dbgClientes.AllowUserToResizeRows = False
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.Beige
        DataGridViewCellStyle52.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle52.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.Color.White
        Me.dbgClientes.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle52
        Me.dbgClientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbgClientes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbgClientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgClientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CLIENTE})
        Me.dbgClientes.GridColor = System.Drawing.Color.DarkGray
        Me.dbgClientes.Location = New System.Drawing.Point(6, 14)
        Me.dbgClientes.Name = "dbgClientes"
        Me.dbgClientes.ReadOnly = True
        Me.dbgClientes.RowHeadersVisible = False
        Me.dbgClientes.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dbgClientes.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbgClientes.RowTemplate.Height = 21
        Me.dbgClientes.RowTemplate.ReadOnly = True
        Me.dbgClientes.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbgClientes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbgClientes.Size = New System.Drawing.Size(222, 392)
        Me.dbgClientes.TabIndex = 31
        '
        'CLIENTE
        '
        Me.CLIENTE.HeaderText = "Cliente"
        Me.CLIENTE.Name = "CLIENTE"
        Me.CLIENTE.ReadOnly = True
        Me.CLIENTE.Width = 200
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(162, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 14)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Tratamento"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Gainsboro
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(649, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 14)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Vencimento"
        '
        'dteVencimento
        '
        Me.dteVencimento.EditValue = Nothing
        Me.dteVencimento.Location = New System.Drawing.Point(652, 28)
        Me.dteVencimento.Name = "dteVencimento"
        Me.dteVencimento.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.dteVencimento.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteVencimento.Properties.Appearance.Options.UseBackColor = True
        Me.dteVencimento.Properties.Appearance.Options.UseFont = True
        Me.dteVencimento.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dteVencimento.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.dteVencimento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteVencimento.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteVencimento.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteVencimento.Size = New System.Drawing.Size(101, 20)
        Me.dteVencimento.TabIndex = 5
        '
        'cmbTipo
        '
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipo.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.Items.AddRange(New Object() {"INFORMAR VENCIMENTO", "SEGURO NOVO", "ENDOSSO"})
        Me.cmbTipo.Location = New System.Drawing.Point(494, 28)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(148, 20)
        Me.cmbTipo.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(373, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 14)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Status"
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbStatus.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Location = New System.Drawing.Point(376, 28)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(106, 20)
        Me.cmbStatus.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(235, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 14)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Canal de Vendas"
        '
        'cmbCanal
        '
        Me.cmbCanal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCanal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbCanal.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCanal.FormattingEnabled = True
        Me.cmbCanal.Location = New System.Drawing.Point(238, 27)
        Me.cmbCanal.Name = "cmbCanal"
        Me.cmbCanal.Size = New System.Drawing.Size(126, 20)
        Me.cmbCanal.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Gainsboro
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 14)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Produtor"
        '
        'cmbProdutor
        '
        Me.cmbProdutor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProdutor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbProdutor.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProdutor.FormattingEnabled = True
        Me.cmbProdutor.Location = New System.Drawing.Point(13, 27)
        Me.cmbProdutor.Name = "cmbProdutor"
        Me.cmbProdutor.Size = New System.Drawing.Size(213, 20)
        Me.cmbProdutor.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Location = New System.Drawing.Point(0, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(967, 59)
        Me.Panel4.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Gainsboro
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(491, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 14)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Tipo de Orçamento"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.cmdAlterarItem)
        Me.TabPage3.Controls.Add(Me.cmdExcluiItem)
        Me.TabPage3.Controls.Add(Me.dbgBens)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 39)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(967, 530)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Grupo Segurado"
        '
        'cmdAlterarItem
        '
        Me.cmdAlterarItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAlterarItem.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAlterarItem.Image = CType(resources.GetObject("cmdAlterarItem.Image"), System.Drawing.Image)
        Me.cmdAlterarItem.Location = New System.Drawing.Point(6, 485)
        Me.cmdAlterarItem.Name = "cmdAlterarItem"
        Me.cmdAlterarItem.Size = New System.Drawing.Size(85, 39)
        Me.cmdAlterarItem.TabIndex = 79
        Me.cmdAlterarItem.Text = "Alterar Item"
        Me.cmdAlterarItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAlterarItem.UseVisualStyleBackColor = True
        '
        'cmdExcluiItem
        '
        Me.cmdExcluiItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExcluiItem.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcluiItem.Image = CType(resources.GetObject("cmdExcluiItem.Image"), System.Drawing.Image)
        Me.cmdExcluiItem.Location = New System.Drawing.Point(97, 485)
        Me.cmdExcluiItem.Name = "cmdExcluiItem"
        Me.cmdExcluiItem.Size = New System.Drawing.Size(85, 39)
        Me.cmdExcluiItem.TabIndex = 80
        Me.cmdExcluiItem.Text = "Excluir Item"
        Me.cmdExcluiItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdExcluiItem.UseVisualStyleBackColor = True
        '
        'dbgBens
        '
        Me.dbgBens.AllowUserToAddRows = False
        Me.dbgBens.AllowUserToDeleteRows = False
        Me.dbgBens.AllowUserToResizeColumns = False
        Me.dbgBens.AllowUserToResizeRows = False
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.Beige
        Me.dbgBens.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle53
        Me.dbgBens.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgBens.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgBens.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbgBens.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgBens.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NOME, Me.NASCIMENTO, Me.IDADE})
        Me.dbgBens.Location = New System.Drawing.Point(6, 91)
        Me.dbgBens.Name = "dbgBens"
        Me.dbgBens.ReadOnly = True
        Me.dbgBens.RowHeadersVisible = False
        Me.dbgBens.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbgBens.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbgBens.Size = New System.Drawing.Size(955, 388)
        Me.dbgBens.TabIndex = 1
        '
        'NOME
        '
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.NOME.DefaultCellStyle = DataGridViewCellStyle54
        Me.NOME.HeaderText = "Nome"
        Me.NOME.Name = "NOME"
        Me.NOME.ReadOnly = True
        Me.NOME.Width = 600
        '
        'NASCIMENTO
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NASCIMENTO.DefaultCellStyle = DataGridViewCellStyle2
        Me.NASCIMENTO.HeaderText = "Nascimento"
        Me.NASCIMENTO.Name = "NASCIMENTO"
        Me.NASCIMENTO.ReadOnly = True
        Me.NASCIMENTO.Width = 80
        '
        'IDADE
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IDADE.DefaultCellStyle = DataGridViewCellStyle3
        Me.IDADE.HeaderText = "Idade"
        Me.IDADE.Name = "IDADE"
        Me.IDADE.ReadOnly = True
        Me.IDADE.Width = 50
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.cmdUsarSeguro)
        Me.GroupBox4.Controls.Add(Me.txtIdade)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.dteNascimento)
        Me.GroupBox4.Controls.Add(Me.txtBem)
        Me.GroupBox4.Controls.Add(Me.cmdIncluiBem)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(955, 79)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'cmdUsarSeguro
        '
        Me.cmdUsarSeguro.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUsarSeguro.Location = New System.Drawing.Point(673, 51)
        Me.cmdUsarSeguro.Name = "cmdUsarSeguro"
        Me.cmdUsarSeguro.Size = New System.Drawing.Size(76, 24)
        Me.cmdUsarSeguro.TabIndex = 83
        Me.cmdUsarSeguro.Text = "Usar Segurado"
        Me.cmdUsarSeguro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdUsarSeguro.UseVisualStyleBackColor = True
        '
        'txtIdade
        '
        Me.txtIdade.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdade.Location = New System.Drawing.Point(621, 32)
        Me.txtIdade.MaxLength = 2
        Me.txtIdade.Name = "txtIdade"
        Me.txtIdade.Size = New System.Drawing.Size(47, 20)
        Me.txtIdade.TabIndex = 82
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(618, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 14)
        Me.Label10.TabIndex = 81
        Me.Label10.Text = "Idade"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(524, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 14)
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "Nascimento"
        '
        'dteNascimento
        '
        Me.dteNascimento.EditValue = Nothing
        Me.dteNascimento.Location = New System.Drawing.Point(527, 32)
        Me.dteNascimento.Name = "dteNascimento"
        Me.dteNascimento.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.dteNascimento.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteNascimento.Properties.Appearance.Options.UseBackColor = True
        Me.dteNascimento.Properties.Appearance.Options.UseFont = True
        Me.dteNascimento.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dteNascimento.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.dteNascimento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteNascimento.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteNascimento.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteNascimento.Size = New System.Drawing.Size(90, 20)
        Me.dteNascimento.TabIndex = 79
        '
        'txtBem
        '
        Me.txtBem.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBem.Location = New System.Drawing.Point(6, 32)
        Me.txtBem.MaxLength = 100
        Me.txtBem.Name = "txtBem"
        Me.txtBem.Size = New System.Drawing.Size(518, 20)
        Me.txtBem.TabIndex = 72
        '
        'cmdIncluiBem
        '
        Me.cmdIncluiBem.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncluiBem.Image = CType(resources.GetObject("cmdIncluiBem.Image"), System.Drawing.Image)
        Me.cmdIncluiBem.Location = New System.Drawing.Point(673, 10)
        Me.cmdIncluiBem.Name = "cmdIncluiBem"
        Me.cmdIncluiBem.Size = New System.Drawing.Size(76, 39)
        Me.cmdIncluiBem.TabIndex = 78
        Me.cmdIncluiBem.Text = "Incluir"
        Me.cmdIncluiBem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdIncluiBem.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(34, 14)
        Me.Label22.TabIndex = 62
        Me.Label22.Text = "Nome"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.fraCoberturas)
        Me.TabPage4.Controls.Add(Me.fraCoberturasItem)
        Me.TabPage4.Controls.Add(Me.optCoberturaItem)
        Me.TabPage4.Controls.Add(Me.optCoberturaPadrao)
        Me.TabPage4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(4, 39)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(967, 530)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Coberturas"
        '
        'fraCoberturas
        '
        Me.fraCoberturas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraCoberturas.Controls.Add(Me.dbgCoberturas)
        Me.fraCoberturas.Location = New System.Drawing.Point(4, 28)
        Me.fraCoberturas.Name = "fraCoberturas"
        Me.fraCoberturas.Size = New System.Drawing.Size(958, 496)
        Me.fraCoberturas.TabIndex = 5
        Me.fraCoberturas.TabStop = False
        '
        'dbgCoberturas
        '
        Me.dbgCoberturas.AllowUserToAddRows = False
        Me.dbgCoberturas.AllowUserToDeleteRows = False
        Me.dbgCoberturas.AllowUserToResizeColumns = False
        Me.dbgCoberturas.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Beige
        Me.dbgCoberturas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dbgCoberturas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgCoberturas.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgCoberturas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgCoberturas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dbgCoberturas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgCoberturas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CHKCOBERTURA, Me.DESCRCOBERTURA, Me.COL1, Me.COL2, Me.COL3, Me.COL4, Me.COL5, Me.COL6, Me.AUXCOBERTURA})
        Me.dbgCoberturas.Location = New System.Drawing.Point(4, 12)
        Me.dbgCoberturas.Name = "dbgCoberturas"
        Me.dbgCoberturas.RowHeadersVisible = False
        Me.dbgCoberturas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dbgCoberturas.Size = New System.Drawing.Size(949, 478)
        Me.dbgCoberturas.TabIndex = 2
        '
        'CHKCOBERTURA
        '
        Me.CHKCOBERTURA.Frozen = True
        Me.CHKCOBERTURA.HeaderText = "OK"
        Me.CHKCOBERTURA.Name = "CHKCOBERTURA"
        Me.CHKCOBERTURA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CHKCOBERTURA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CHKCOBERTURA.Width = 30
        '
        'DESCRCOBERTURA
        '
        Me.DESCRCOBERTURA.Frozen = True
        Me.DESCRCOBERTURA.HeaderText = "COBERTURA"
        Me.DESCRCOBERTURA.Name = "DESCRCOBERTURA"
        Me.DESCRCOBERTURA.Width = 235
        '
        'COL1
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL1.DefaultCellStyle = DataGridViewCellStyle6
        Me.COL1.HeaderText = "COL1"
        Me.COL1.MaxInputLength = 15
        Me.COL1.Name = "COL1"
        Me.COL1.Width = 110
        '
        'COL2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL2.DefaultCellStyle = DataGridViewCellStyle7
        Me.COL2.HeaderText = "COL2"
        Me.COL2.MaxInputLength = 15
        Me.COL2.Name = "COL2"
        Me.COL2.Width = 110
        '
        'COL3
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL3.DefaultCellStyle = DataGridViewCellStyle8
        Me.COL3.HeaderText = "COL3"
        Me.COL3.MaxInputLength = 15
        Me.COL3.Name = "COL3"
        Me.COL3.Width = 110
        '
        'COL4
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL4.DefaultCellStyle = DataGridViewCellStyle9
        Me.COL4.HeaderText = "COL4"
        Me.COL4.MaxInputLength = 15
        Me.COL4.Name = "COL4"
        Me.COL4.Width = 110
        '
        'COL5
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL5.DefaultCellStyle = DataGridViewCellStyle10
        Me.COL5.HeaderText = "COL5"
        Me.COL5.MaxInputLength = 15
        Me.COL5.Name = "COL5"
        Me.COL5.Width = 110
        '
        'COL6
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL6.DefaultCellStyle = DataGridViewCellStyle11
        Me.COL6.HeaderText = "COL6"
        Me.COL6.MaxInputLength = 15
        Me.COL6.Name = "COL6"
        Me.COL6.Width = 110
        '
        'AUXCOBERTURA
        '
        Me.AUXCOBERTURA.HeaderText = "AUXCOBERTURA"
        Me.AUXCOBERTURA.Name = "AUXCOBERTURA"
        Me.AUXCOBERTURA.Visible = False
        '
        'fraCoberturasItem
        '
        Me.fraCoberturasItem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraCoberturasItem.Controls.Add(Me.cmdRepetirCoberturaItem)
        Me.fraCoberturasItem.Controls.Add(Me.cmdAssistenteCobertura)
        Me.fraCoberturasItem.Controls.Add(Me.dbgCoberturasItem)
        Me.fraCoberturasItem.Location = New System.Drawing.Point(4, 28)
        Me.fraCoberturasItem.Name = "fraCoberturasItem"
        Me.fraCoberturasItem.Size = New System.Drawing.Size(958, 496)
        Me.fraCoberturasItem.TabIndex = 6
        Me.fraCoberturasItem.TabStop = False
        '
        'cmdRepetirCoberturaItem
        '
        Me.cmdRepetirCoberturaItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdRepetirCoberturaItem.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRepetirCoberturaItem.Image = CType(resources.GetObject("cmdRepetirCoberturaItem.Image"), System.Drawing.Image)
        Me.cmdRepetirCoberturaItem.Location = New System.Drawing.Point(104, 453)
        Me.cmdRepetirCoberturaItem.Name = "cmdRepetirCoberturaItem"
        Me.cmdRepetirCoberturaItem.Size = New System.Drawing.Size(92, 39)
        Me.cmdRepetirCoberturaItem.TabIndex = 27
        Me.cmdRepetirCoberturaItem.Text = "Repetir"
        Me.cmdRepetirCoberturaItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdRepetirCoberturaItem.UseVisualStyleBackColor = True
        '
        'cmdAssistenteCobertura
        '
        Me.cmdAssistenteCobertura.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAssistenteCobertura.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAssistenteCobertura.Image = CType(resources.GetObject("cmdAssistenteCobertura.Image"), System.Drawing.Image)
        Me.cmdAssistenteCobertura.Location = New System.Drawing.Point(6, 453)
        Me.cmdAssistenteCobertura.Name = "cmdAssistenteCobertura"
        Me.cmdAssistenteCobertura.Size = New System.Drawing.Size(92, 39)
        Me.cmdAssistenteCobertura.TabIndex = 26
        Me.cmdAssistenteCobertura.Text = "Assistente"
        Me.cmdAssistenteCobertura.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAssistenteCobertura.UseVisualStyleBackColor = True
        '
        'dbgCoberturasItem
        '
        Me.dbgCoberturasItem.AllowUserToAddRows = False
        Me.dbgCoberturasItem.AllowUserToDeleteRows = False
        Me.dbgCoberturasItem.AllowUserToResizeColumns = False
        Me.dbgCoberturasItem.AllowUserToResizeRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Beige
        Me.dbgCoberturasItem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dbgCoberturasItem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgCoberturasItem.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgCoberturasItem.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbgCoberturasItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgCoberturasItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ITEMCOBERTURA, Me.DESCRITEMCOBERTURA})
        Me.dbgCoberturasItem.Location = New System.Drawing.Point(6, 11)
        Me.dbgCoberturasItem.Name = "dbgCoberturasItem"
        Me.dbgCoberturasItem.RowHeadersVisible = False
        Me.dbgCoberturasItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dbgCoberturasItem.Size = New System.Drawing.Size(946, 436)
        Me.dbgCoberturasItem.TabIndex = 5
        '
        'ITEMCOBERTURA
        '
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ITEMCOBERTURA.DefaultCellStyle = DataGridViewCellStyle14
        Me.ITEMCOBERTURA.Frozen = True
        Me.ITEMCOBERTURA.HeaderText = "ITEM"
        Me.ITEMCOBERTURA.Name = "ITEMCOBERTURA"
        Me.ITEMCOBERTURA.Width = 265
        '
        'DESCRITEMCOBERTURA
        '
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DESCRITEMCOBERTURA.DefaultCellStyle = DataGridViewCellStyle15
        Me.DESCRITEMCOBERTURA.HeaderText = "COBERTURA"
        Me.DESCRITEMCOBERTURA.MaxInputLength = 250
        Me.DESCRITEMCOBERTURA.Name = "DESCRITEMCOBERTURA"
        Me.DESCRITEMCOBERTURA.Width = 660
        '
        'optCoberturaItem
        '
        Me.optCoberturaItem.AutoSize = True
        Me.optCoberturaItem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCoberturaItem.Location = New System.Drawing.Point(73, 11)
        Me.optCoberturaItem.Name = "optCoberturaItem"
        Me.optCoberturaItem.Size = New System.Drawing.Size(187, 18)
        Me.optCoberturaItem.TabIndex = 4
        Me.optCoberturaItem.Text = "Coberturas de Acordo com o Item"
        Me.optCoberturaItem.UseVisualStyleBackColor = True
        '
        'optCoberturaPadrao
        '
        Me.optCoberturaPadrao.AutoSize = True
        Me.optCoberturaPadrao.Checked = True
        Me.optCoberturaPadrao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCoberturaPadrao.Location = New System.Drawing.Point(6, 11)
        Me.optCoberturaPadrao.Name = "optCoberturaPadrao"
        Me.optCoberturaPadrao.Size = New System.Drawing.Size(59, 18)
        Me.optCoberturaPadrao.TabIndex = 3
        Me.optCoberturaPadrao.TabStop = True
        Me.optCoberturaPadrao.Text = "Padrão"
        Me.optCoberturaPadrao.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.White
        Me.TabPage8.Controls.Add(Me.dbgClausulas)
        Me.TabPage8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage8.Location = New System.Drawing.Point(4, 39)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(967, 530)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Cláusulas"
        '
        'dbgClausulas
        '
        Me.dbgClausulas.AllowUserToAddRows = False
        Me.dbgClausulas.AllowUserToDeleteRows = False
        Me.dbgClausulas.AllowUserToResizeColumns = False
        Me.dbgClausulas.AllowUserToResizeRows = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.Beige
        Me.dbgClausulas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.dbgClausulas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgClausulas.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgClausulas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgClausulas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dbgClausulas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgClausulas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CHKCLAUSULA, Me.DESCRCLAUSULA, Me.CHKCOL1, Me.CHKCOL2, Me.CHKCOL3, Me.CHKCOL4, Me.CHKCOL5, Me.CHKCOL6, Me.AUXCLAUSULA})
        Me.dbgClausulas.Location = New System.Drawing.Point(6, 6)
        Me.dbgClausulas.Name = "dbgClausulas"
        Me.dbgClausulas.RowHeadersVisible = False
        Me.dbgClausulas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dbgClausulas.Size = New System.Drawing.Size(956, 518)
        Me.dbgClausulas.TabIndex = 3
        '
        'CHKCLAUSULA
        '
        Me.CHKCLAUSULA.Frozen = True
        Me.CHKCLAUSULA.HeaderText = "OK"
        Me.CHKCLAUSULA.Name = "CHKCLAUSULA"
        Me.CHKCLAUSULA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CHKCLAUSULA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CHKCLAUSULA.Width = 30
        '
        'DESCRCLAUSULA
        '
        Me.DESCRCLAUSULA.Frozen = True
        Me.DESCRCLAUSULA.HeaderText = "CLÁUSULA"
        Me.DESCRCLAUSULA.Name = "DESCRCLAUSULA"
        Me.DESCRCLAUSULA.Width = 235
        '
        'CHKCOL1
        '
        Me.CHKCOL1.HeaderText = "COL1"
        Me.CHKCOL1.Name = "CHKCOL1"
        Me.CHKCOL1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CHKCOL1.Width = 110
        '
        'CHKCOL2
        '
        Me.CHKCOL2.HeaderText = "COL2"
        Me.CHKCOL2.Name = "CHKCOL2"
        Me.CHKCOL2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CHKCOL2.Width = 110
        '
        'CHKCOL3
        '
        Me.CHKCOL3.HeaderText = "COL3"
        Me.CHKCOL3.Name = "CHKCOL3"
        Me.CHKCOL3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CHKCOL3.Width = 110
        '
        'CHKCOL4
        '
        Me.CHKCOL4.HeaderText = "COL4"
        Me.CHKCOL4.Name = "CHKCOL4"
        Me.CHKCOL4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CHKCOL4.Width = 110
        '
        'CHKCOL5
        '
        Me.CHKCOL5.HeaderText = "COL5"
        Me.CHKCOL5.Name = "CHKCOL5"
        Me.CHKCOL5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CHKCOL5.Width = 110
        '
        'CHKCOL6
        '
        Me.CHKCOL6.HeaderText = "COL6"
        Me.CHKCOL6.Name = "CHKCOL6"
        Me.CHKCOL6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CHKCOL6.Width = 110
        '
        'AUXCLAUSULA
        '
        Me.AUXCLAUSULA.HeaderText = "AUXCLAUSULA"
        Me.AUXCLAUSULA.Name = "AUXCLAUSULA"
        Me.AUXCLAUSULA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AUXCLAUSULA.Visible = False
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.White
        Me.TabPage7.Controls.Add(Me.cmdTotalMedia)
        Me.TabPage7.Controls.Add(Me.calValSegauX)
        Me.TabPage7.Controls.Add(Me.calCASegaux)
        Me.TabPage7.Controls.Add(Me.cmdCalcular)
        Me.TabPage7.Controls.Add(Me.dbgFormas)
        Me.TabPage7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage7.Location = New System.Drawing.Point(4, 39)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(967, 530)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Formas de Pagamento"
        '
        'cmdTotalMedia
        '
        Me.cmdTotalMedia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdTotalMedia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTotalMedia.Image = CType(resources.GetObject("cmdTotalMedia.Image"), System.Drawing.Image)
        Me.cmdTotalMedia.Location = New System.Drawing.Point(122, 485)
        Me.cmdTotalMedia.Name = "cmdTotalMedia"
        Me.cmdTotalMedia.Size = New System.Drawing.Size(80, 39)
        Me.cmdTotalMedia.TabIndex = 96
        Me.cmdTotalMedia.Text = "Total e Média"
        Me.cmdTotalMedia.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdTotalMedia.UseVisualStyleBackColor = True
        '
        'calValSegauX
        '
        Me.calValSegauX.Location = New System.Drawing.Point(230, 31)
        Me.calValSegauX.Name = "calValSegauX"
        Me.calValSegauX.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calValSegauX.Properties.Appearance.Options.UseFont = True
        Me.calValSegauX.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calValSegauX.Properties.Mask.EditMask = "n2"
        Me.calValSegauX.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calValSegauX.Properties.Precision = 2
        Me.calValSegauX.Size = New System.Drawing.Size(100, 20)
        Me.calValSegauX.TabIndex = 89
        Me.calValSegauX.Visible = False
        '
        'calCASegaux
        '
        Me.calCASegaux.Location = New System.Drawing.Point(230, 57)
        Me.calCASegaux.Name = "calCASegaux"
        Me.calCASegaux.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calCASegaux.Properties.Appearance.Options.UseFont = True
        Me.calCASegaux.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calCASegaux.Properties.Mask.EditMask = "n2"
        Me.calCASegaux.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calCASegaux.Properties.Precision = 2
        Me.calCASegaux.Size = New System.Drawing.Size(66, 20)
        Me.calCASegaux.TabIndex = 90
        Me.calCASegaux.Visible = False
        '
        'cmdCalcular
        '
        Me.cmdCalcular.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCalcular.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalcular.Image = CType(resources.GetObject("cmdCalcular.Image"), System.Drawing.Image)
        Me.cmdCalcular.Location = New System.Drawing.Point(6, 485)
        Me.cmdCalcular.Name = "cmdCalcular"
        Me.cmdCalcular.Size = New System.Drawing.Size(110, 39)
        Me.cmdCalcular.TabIndex = 95
        Me.cmdCalcular.Text = "CALCULAR"
        Me.cmdCalcular.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdCalcular.UseVisualStyleBackColor = True
        '
        'dbgFormas
        '
        Me.dbgFormas.AllowUserToAddRows = False
        Me.dbgFormas.AllowUserToDeleteRows = False
        Me.dbgFormas.AllowUserToResizeColumns = False
        Me.dbgFormas.AllowUserToResizeRows = False
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.Beige
        Me.dbgFormas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        Me.dbgFormas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgFormas.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgFormas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgFormas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dbgFormas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgFormas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDADESEGURADO, Me.NOMESEGURADO, Me.COL1FORMA, Me.COL2FORMA, Me.COL3FORMA, Me.COL4FORMA, Me.COL5FORMA, Me.COL6FORMA, Me.AUXFORMA, Me.CODITEMFORMAS})
        Me.dbgFormas.Location = New System.Drawing.Point(6, 6)
        Me.dbgFormas.Name = "dbgFormas"
        Me.dbgFormas.RowHeadersVisible = False
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgFormas.RowsDefaultCellStyle = DataGridViewCellStyle28
        Me.dbgFormas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dbgFormas.Size = New System.Drawing.Size(959, 474)
        Me.dbgFormas.TabIndex = 4
        '
        'IDADESEGURADO
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IDADESEGURADO.DefaultCellStyle = DataGridViewCellStyle20
        Me.IDADESEGURADO.HeaderText = "IDADE"
        Me.IDADESEGURADO.Name = "IDADESEGURADO"
        Me.IDADESEGURADO.Width = 60
        '
        'NOMESEGURADO
        '
        Me.NOMESEGURADO.HeaderText = "NOME SEGURADO"
        Me.NOMESEGURADO.Name = "NOMESEGURADO"
        Me.NOMESEGURADO.Width = 300
        '
        'COL1FORMA
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL1FORMA.DefaultCellStyle = DataGridViewCellStyle21
        Me.COL1FORMA.HeaderText = "COL1"
        Me.COL1FORMA.Name = "COL1FORMA"
        Me.COL1FORMA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COL1FORMA.Width = 90
        '
        'COL2FORMA
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL2FORMA.DefaultCellStyle = DataGridViewCellStyle22
        Me.COL2FORMA.HeaderText = "COL2"
        Me.COL2FORMA.Name = "COL2FORMA"
        Me.COL2FORMA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COL2FORMA.Width = 90
        '
        'COL3FORMA
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL3FORMA.DefaultCellStyle = DataGridViewCellStyle24
        Me.COL3FORMA.HeaderText = "COL3"
        Me.COL3FORMA.Name = "COL3FORMA"
        Me.COL3FORMA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COL3FORMA.Width = 90
        '
        'COL4FORMA
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL4FORMA.DefaultCellStyle = DataGridViewCellStyle25
        Me.COL4FORMA.HeaderText = "COL4"
        Me.COL4FORMA.Name = "COL4FORMA"
        Me.COL4FORMA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COL4FORMA.Width = 90
        '
        'COL5FORMA
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL5FORMA.DefaultCellStyle = DataGridViewCellStyle26
        Me.COL5FORMA.HeaderText = "COL5"
        Me.COL5FORMA.Name = "COL5FORMA"
        Me.COL5FORMA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COL5FORMA.Width = 90
        '
        'COL6FORMA
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL6FORMA.DefaultCellStyle = DataGridViewCellStyle27
        Me.COL6FORMA.HeaderText = "COL6"
        Me.COL6FORMA.Name = "COL6FORMA"
        Me.COL6FORMA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COL6FORMA.Width = 90
        '
        'AUXFORMA
        '
        Me.AUXFORMA.HeaderText = "AUXCLAUSULA"
        Me.AUXFORMA.Name = "AUXFORMA"
        Me.AUXFORMA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AUXFORMA.Visible = False
        '
        'CODITEMFORMAS
        '
        Me.CODITEMFORMAS.HeaderText = "CODITEMFORMAS"
        Me.CODITEMFORMAS.Name = "CODITEMFORMAS"
        Me.CODITEMFORMAS.Visible = False
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.White
        Me.TabPage10.Controls.Add(Me.GroupBox7)
        Me.TabPage10.Controls.Add(Me.GroupBox6)
        Me.TabPage10.Controls.Add(Me.dbgObsItem)
        Me.TabPage10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage10.Location = New System.Drawing.Point(4, 39)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(967, 530)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Obs.Item"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.dbgFranquias)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.chkExibeFranquia)
        Me.GroupBox7.Location = New System.Drawing.Point(31, 70)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(136, 380)
        Me.GroupBox7.TabIndex = 9
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "FRANQUIA"
        Me.GroupBox7.Visible = False
        '
        'dbgFranquias
        '
        Me.dbgFranquias.AllowUserToAddRows = False
        Me.dbgFranquias.AllowUserToDeleteRows = False
        Me.dbgFranquias.AllowUserToResizeColumns = False
        Me.dbgFranquias.AllowUserToResizeRows = False
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.Beige
        Me.dbgFranquias.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle29
        Me.dbgFranquias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgFranquias.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgFranquias.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgFranquias.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.dbgFranquias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgFranquias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FRANQUIACOBERTURA, Me.COL1FRANQ, Me.COL2FRANQ, Me.COL3FRANQ, Me.COL4FRANQ, Me.COL5FRANQ, Me.COL6FRANQ, Me.AUXFRANQUIA})
        Me.dbgFranquias.Location = New System.Drawing.Point(6, 17)
        Me.dbgFranquias.Name = "dbgFranquias"
        Me.dbgFranquias.RowHeadersVisible = False
        Me.dbgFranquias.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgFranquias.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dbgFranquias.Size = New System.Drawing.Size(104, 311)
        Me.dbgFranquias.TabIndex = 3
        '
        'FRANQUIACOBERTURA
        '
        Me.FRANQUIACOBERTURA.Frozen = True
        Me.FRANQUIACOBERTURA.HeaderText = "COBERTURA"
        Me.FRANQUIACOBERTURA.Name = "FRANQUIACOBERTURA"
        Me.FRANQUIACOBERTURA.Width = 265
        '
        'COL1FRANQ
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL1FRANQ.DefaultCellStyle = DataGridViewCellStyle31
        Me.COL1FRANQ.HeaderText = "COL1"
        Me.COL1FRANQ.MaxInputLength = 45
        Me.COL1FRANQ.Name = "COL1FRANQ"
        Me.COL1FRANQ.Width = 110
        '
        'COL2FRANQ
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL2FRANQ.DefaultCellStyle = DataGridViewCellStyle32
        Me.COL2FRANQ.HeaderText = "COL2"
        Me.COL2FRANQ.MaxInputLength = 45
        Me.COL2FRANQ.Name = "COL2FRANQ"
        Me.COL2FRANQ.Width = 110
        '
        'COL3FRANQ
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL3FRANQ.DefaultCellStyle = DataGridViewCellStyle33
        Me.COL3FRANQ.HeaderText = "COL3"
        Me.COL3FRANQ.MaxInputLength = 45
        Me.COL3FRANQ.Name = "COL3FRANQ"
        Me.COL3FRANQ.Width = 110
        '
        'COL4FRANQ
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL4FRANQ.DefaultCellStyle = DataGridViewCellStyle35
        Me.COL4FRANQ.HeaderText = "COL4"
        Me.COL4FRANQ.MaxInputLength = 45
        Me.COL4FRANQ.Name = "COL4FRANQ"
        Me.COL4FRANQ.Width = 110
        '
        'COL5FRANQ
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL5FRANQ.DefaultCellStyle = DataGridViewCellStyle36
        Me.COL5FRANQ.HeaderText = "COL5"
        Me.COL5FRANQ.MaxInputLength = 45
        Me.COL5FRANQ.Name = "COL5FRANQ"
        Me.COL5FRANQ.Width = 110
        '
        'COL6FRANQ
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL6FRANQ.DefaultCellStyle = DataGridViewCellStyle37
        Me.COL6FRANQ.HeaderText = "COL6"
        Me.COL6FRANQ.MaxInputLength = 45
        Me.COL6FRANQ.Name = "COL6FRANQ"
        Me.COL6FRANQ.Width = 110
        '
        'AUXFRANQUIA
        '
        Me.AUXFRANQUIA.HeaderText = "AUXCOBERTURA"
        Me.AUXFRANQUIA.Name = "AUXFRANQUIA"
        Me.AUXFRANQUIA.Visible = False
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(25, 352)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(432, 12)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Configure o padrão para exibição de franquias na opção PREFERÊNCIAS da tela inicia" & _
            "l, guia GERAL."
        '
        'chkExibeFranquia
        '
        Me.chkExibeFranquia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkExibeFranquia.AutoSize = True
        Me.chkExibeFranquia.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExibeFranquia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkExibeFranquia.Location = New System.Drawing.Point(6, 334)
        Me.chkExibeFranquia.Name = "chkExibeFranquia"
        Me.chkExibeFranquia.Size = New System.Drawing.Size(258, 17)
        Me.chkExibeFranquia.TabIndex = 7
        Me.chkExibeFranquia.Text = "Quero exibir as franquias neste orçamento"
        Me.chkExibeFranquia.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.dbgPL)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Controls.Add(Me.chkExibePL)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Location = New System.Drawing.Point(173, 70)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(128, 380)
        Me.GroupBox6.TabIndex = 119
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "PREMIO LIQUIDO"
        Me.GroupBox6.Visible = False
        '
        'dbgPL
        '
        Me.dbgPL.AllowUserToAddRows = False
        Me.dbgPL.AllowUserToDeleteRows = False
        Me.dbgPL.AllowUserToResizeColumns = False
        Me.dbgPL.AllowUserToResizeRows = False
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.Beige
        Me.dbgPL.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle38
        Me.dbgPL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgPL.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgPL.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgPL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle39
        Me.dbgPL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgPL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ITEMPL, Me.COL1PL, Me.COL2PL, Me.COL3PL, Me.COL4PL, Me.COL5PL, Me.COL6PL, Me.AUXPL})
        Me.dbgPL.Location = New System.Drawing.Point(21, 31)
        Me.dbgPL.Name = "dbgPL"
        Me.dbgPL.RowHeadersVisible = False
        Me.dbgPL.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgPL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dbgPL.Size = New System.Drawing.Size(88, 296)
        Me.dbgPL.TabIndex = 4
        '
        'ITEMPL
        '
        Me.ITEMPL.Frozen = True
        Me.ITEMPL.HeaderText = "ITEM"
        Me.ITEMPL.Name = "ITEMPL"
        Me.ITEMPL.Width = 265
        '
        'COL1PL
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL1PL.DefaultCellStyle = DataGridViewCellStyle40
        Me.COL1PL.HeaderText = "COL1"
        Me.COL1PL.MaxInputLength = 15
        Me.COL1PL.Name = "COL1PL"
        Me.COL1PL.Width = 110
        '
        'COL2PL
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL2PL.DefaultCellStyle = DataGridViewCellStyle41
        Me.COL2PL.HeaderText = "COL2"
        Me.COL2PL.MaxInputLength = 15
        Me.COL2PL.Name = "COL2PL"
        Me.COL2PL.Width = 110
        '
        'COL3PL
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL3PL.DefaultCellStyle = DataGridViewCellStyle42
        Me.COL3PL.HeaderText = "COL3"
        Me.COL3PL.MaxInputLength = 15
        Me.COL3PL.Name = "COL3PL"
        Me.COL3PL.Width = 110
        '
        'COL4PL
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL4PL.DefaultCellStyle = DataGridViewCellStyle43
        Me.COL4PL.HeaderText = "COL4"
        Me.COL4PL.MaxInputLength = 15
        Me.COL4PL.Name = "COL4PL"
        Me.COL4PL.Width = 110
        '
        'COL5PL
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL5PL.DefaultCellStyle = DataGridViewCellStyle44
        Me.COL5PL.HeaderText = "COL5"
        Me.COL5PL.MaxInputLength = 15
        Me.COL5PL.Name = "COL5PL"
        Me.COL5PL.Width = 110
        '
        'COL6PL
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL6PL.DefaultCellStyle = DataGridViewCellStyle46
        Me.COL6PL.HeaderText = "COL6"
        Me.COL6PL.MaxInputLength = 15
        Me.COL6PL.Name = "COL6PL"
        Me.COL6PL.Width = 110
        '
        'AUXPL
        '
        Me.AUXPL.HeaderText = "AUXCOBERTURA"
        Me.AUXPL.Name = "AUXPL"
        Me.AUXPL.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(21, 11)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(484, 13)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "UTILZAR PRÊMIOS LÍQUIDOS INDIVIDUAIS QUANTO SE TRATAR DE SEGURO COLETIVO"
        '
        'chkExibePL
        '
        Me.chkExibePL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkExibePL.AutoSize = True
        Me.chkExibePL.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExibePL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkExibePL.Location = New System.Drawing.Point(21, 333)
        Me.chkExibePL.Name = "chkExibePL"
        Me.chkExibePL.Size = New System.Drawing.Size(362, 17)
        Me.chkExibePL.TabIndex = 7
        Me.chkExibePL.Text = "Quero exibir os prêmios líquidos individuais neste orçamento"
        Me.chkExibePL.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(40, 351)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(461, 12)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Configure o padrão para exibição de prêmios líquidos na opção PREFERÊNCIAS da tel" & _
            "a inicial, guia GERAL."
        '
        'dbgObsItem
        '
        Me.dbgObsItem.AllowUserToAddRows = False
        Me.dbgObsItem.AllowUserToDeleteRows = False
        Me.dbgObsItem.AllowUserToResizeColumns = False
        Me.dbgObsItem.AllowUserToResizeRows = False
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.Beige
        Me.dbgObsItem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle47
        Me.dbgObsItem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgObsItem.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgObsItem.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbgObsItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgObsItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ITEMOBS, Me.DESCRITEMOBS})
        Me.dbgObsItem.Location = New System.Drawing.Point(6, 6)
        Me.dbgObsItem.Name = "dbgObsItem"
        Me.dbgObsItem.RowHeadersVisible = False
        Me.dbgObsItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dbgObsItem.Size = New System.Drawing.Size(955, 518)
        Me.dbgObsItem.TabIndex = 6
        '
        'ITEMOBS
        '
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ITEMOBS.DefaultCellStyle = DataGridViewCellStyle48
        Me.ITEMOBS.Frozen = True
        Me.ITEMOBS.HeaderText = "ITEM"
        Me.ITEMOBS.Name = "ITEMOBS"
        Me.ITEMOBS.Width = 265
        '
        'DESCRITEMOBS
        '
        DataGridViewCellStyle49.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DESCRITEMOBS.DefaultCellStyle = DataGridViewCellStyle49
        Me.DESCRITEMOBS.HeaderText = "OBSERVAÇÃO"
        Me.DESCRITEMOBS.MaxInputLength = 250
        Me.DESCRITEMOBS.Name = "DESCRITEMOBS"
        Me.DESCRITEMOBS.Width = 660
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.White
        Me.TabPage9.Controls.Add(Me.cmdFlexObs)
        Me.TabPage9.Controls.Add(Me.Label29)
        Me.TabPage9.Controls.Add(Me.dbgObs)
        Me.TabPage9.Controls.Add(Me.Label27)
        Me.TabPage9.Controls.Add(Me.txtObservacao)
        Me.TabPage9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage9.Location = New System.Drawing.Point(4, 39)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(967, 530)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Observações"
        '
        'cmdFlexObs
        '
        Me.cmdFlexObs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdFlexObs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFlexObs.Image = CType(resources.GetObject("cmdFlexObs.Image"), System.Drawing.Image)
        Me.cmdFlexObs.Location = New System.Drawing.Point(5, 488)
        Me.cmdFlexObs.Name = "cmdFlexObs"
        Me.cmdFlexObs.Size = New System.Drawing.Size(95, 39)
        Me.cmdFlexObs.TabIndex = 99
        Me.cmdFlexObs.Text = "Expandir/Resumir"
        Me.cmdFlexObs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdFlexObs.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(5, 118)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(142, 14)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "Observações Padronizadas"
        '
        'dbgObs
        '
        Me.dbgObs.AllowUserToAddRows = False
        Me.dbgObs.AllowUserToDeleteRows = False
        Me.dbgObs.AllowUserToResizeColumns = False
        Me.dbgObs.AllowUserToResizeRows = False
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.Beige
        Me.dbgObs.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle50
        Me.dbgObs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgObs.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgObs.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbgObs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgObs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CHKOBS, Me.OBS})
        Me.dbgObs.Location = New System.Drawing.Point(5, 135)
        Me.dbgObs.Name = "dbgObs"
        Me.dbgObs.RowHeadersVisible = False
        Me.dbgObs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dbgObs.Size = New System.Drawing.Size(955, 347)
        Me.dbgObs.TabIndex = 19
        '
        'CHKOBS
        '
        Me.CHKOBS.Frozen = True
        Me.CHKOBS.HeaderText = "OK"
        Me.CHKOBS.Name = "CHKOBS"
        Me.CHKOBS.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CHKOBS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CHKOBS.Width = 30
        '
        'OBS
        '
        Me.OBS.Frozen = True
        Me.OBS.HeaderText = "OBSERVAÇÃO"
        Me.OBS.Name = "OBS"
        Me.OBS.Width = 900
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(2, 9)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(317, 14)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "Observação livre para aparecer antes das demais selecionadas"
        '
        'txtObservacao
        '
        Me.txtObservacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObservacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.Location = New System.Drawing.Point(5, 26)
        Me.txtObservacao.Multiline = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservacao.Size = New System.Drawing.Size(955, 83)
        Me.txtObservacao.TabIndex = 18
        '
        'cmdSair
        '
        Me.cmdSair.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSair.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSair.Image = CType(resources.GetObject("cmdSair.Image"), System.Drawing.Image)
        Me.cmdSair.Location = New System.Drawing.Point(902, 622)
        Me.cmdSair.Name = "cmdSair"
        Me.cmdSair.Size = New System.Drawing.Size(76, 39)
        Me.cmdSair.TabIndex = 28
        Me.cmdSair.Text = "Sair"
        Me.cmdSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSair.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAjuda.Location = New System.Drawing.Point(85, 622)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(76, 39)
        Me.cmdAjuda.TabIndex = 118
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAjuda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmOrcamentoSaude
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(984, 664)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdSair)
        Me.Controls.Add(Me.tabOrcamento)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(800, 550)
        Me.Name = "frmOrcamentoSaude"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Orçamento"
        Me.Panel1.ResumeLayout(False)
        Me.tabOrcamento.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.fraOrdem.ResumeLayout(False)
        CType(Me.dbgSel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.fraPessoa.ResumeLayout(False)
        Me.fraPessoa.PerformLayout()
        Me.fraFone.ResumeLayout(False)
        Me.fraFone.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dbgClientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteVencimento.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteVencimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dbgBens, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.dteNascimento.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteNascimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.fraCoberturas.ResumeLayout(False)
        CType(Me.dbgCoberturas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraCoberturasItem.ResumeLayout(False)
        CType(Me.dbgCoberturasItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.dbgClausulas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.calValSegauX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calCASegaux.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbgFormas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.dbgFranquias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.dbgPL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbgObsItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        CType(Me.dbgObs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

Partial Class frmOrcamentoPessoas
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrcamentoPessoas))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblCodOrc = New System.Windows.Forms.Label()
        Me.lblRamo = New System.Windows.Forms.Label()
        Me.cmdSalvar = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tabOrcamento = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdExcluir = New System.Windows.Forms.Button()
        Me.fraOrdem = New System.Windows.Forms.GroupBox()
        Me.cmdMenorPreco = New System.Windows.Forms.Button()
        Me.cmdCima = New System.Windows.Forms.Button()
        Me.cmdBaixo = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dbgSel = New System.Windows.Forms.DataGridView()
        Me.SEGURADORASEL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUTOSEL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PARAMETRIZADO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TIPOPARCELAS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECOMENDAR = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CODSEGSEL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CODPROSEL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEMPARAMETRO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TIPOPARCELA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TIPOPARCELAUSADO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORCA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORCALCULO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.METODO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdIncluiSeguradora = New System.Windows.Forms.Button()
        Me.dbg = New System.Windows.Forms.DataGridView()
        Me.SEGURADORA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CODSEG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CODPRO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtSeguradora = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmbTrato = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.optPJ = New System.Windows.Forms.RadioButton()
        Me.optPF = New System.Windows.Forms.RadioButton()
        Me.fraPessoa = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtDepartamento = New System.Windows.Forms.TextBox()
        Me.lblResponsavel = New System.Windows.Forms.Label()
        Me.txtResponsavel = New System.Windows.Forms.TextBox()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.chkTrato = New System.Windows.Forms.CheckBox()
        Me.fraFone = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtObs = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtFAX = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtFone = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdSegFlex = New System.Windows.Forms.Button()
        Me.cmdWinSeg = New System.Windows.Forms.Button()
        Me.dbgClientes = New System.Windows.Forms.DataGridView()
        Me.CLIENTE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dteVencimento = New DevExpress.XtraEditors.DateEdit()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbCanal = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbProdutor = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cmdAlterarItem = New System.Windows.Forms.Button()
        Me.cmdExcluiItem = New System.Windows.Forms.Button()
        Me.dbgBens = New System.Windows.Forms.DataGridView()
        Me.NOME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NASCIMENTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDADE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmdUsarSeguro = New System.Windows.Forms.Button()
        Me.txtIdade = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dteNascimento = New DevExpress.XtraEditors.DateEdit()
        Me.txtBem = New System.Windows.Forms.TextBox()
        Me.cmdIncluiBem = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.fraCoberturas = New System.Windows.Forms.GroupBox()
        Me.dbgCoberturas = New System.Windows.Forms.DataGridView()
        Me.CHKCOBERTURA = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DESCRCOBERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AUXCOBERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fraCoberturasItem = New System.Windows.Forms.GroupBox()
        Me.cmdRepetirCoberturaItem = New System.Windows.Forms.Button()
        Me.cmdAssistenteCobertura = New System.Windows.Forms.Button()
        Me.dbgCoberturasItem = New System.Windows.Forms.DataGridView()
        Me.ITEMCOBERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DESCRITEMCOBERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.optCoberturaItem = New System.Windows.Forms.RadioButton()
        Me.optCoberturaPadrao = New System.Windows.Forms.RadioButton()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.dbgClausulas = New System.Windows.Forms.DataGridView()
        Me.CHKCLAUSULA = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DESCRCLAUSULA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHKCOL1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHKCOL2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHKCOL3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHKCOL4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHKCOL5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHKCOL6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AUXCLAUSULA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkExibeFranquia = New System.Windows.Forms.CheckBox()
        Me.dbgFranquias = New System.Windows.Forms.DataGridView()
        Me.FRANQUIACOBERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL1FRANQ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL2FRANQ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL3FRANQ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL4FRANQ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL5FRANQ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL6FRANQ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AUXFRANQUIA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.chkExibePL = New System.Windows.Forms.CheckBox()
        Me.dbgPL = New System.Windows.Forms.DataGridView()
        Me.ITEMPL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL1PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL2PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL3PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL4PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL5PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL6PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AUXPL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.cmdDesmarcaTodas = New System.Windows.Forms.Button()
        Me.cmdMarcaTodas = New System.Windows.Forms.Button()
        Me.pnlLegenda = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cmdParcelasDiferentes = New System.Windows.Forms.Button()
        Me.calValSegauX = New DevExpress.XtraEditors.CalcEdit()
        Me.calCASegaux = New DevExpress.XtraEditors.CalcEdit()
        Me.cmdCalcular = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.pnlSeg6 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.txtCalcSeg6 = New System.Windows.Forms.TextBox()
        Me.lblCalcSeg6 = New System.Windows.Forms.Label()
        Me.calValSeg6 = New DevExpress.XtraEditors.CalcEdit()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblVlSeg6 = New System.Windows.Forms.Label()
        Me.calCASeg6 = New DevExpress.XtraEditors.CalcEdit()
        Me.pnlSeg5 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.txtCalcSeg5 = New System.Windows.Forms.TextBox()
        Me.lblCalcSeg5 = New System.Windows.Forms.Label()
        Me.calValSeg5 = New DevExpress.XtraEditors.CalcEdit()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lblVlSeg5 = New System.Windows.Forms.Label()
        Me.calCASeg5 = New DevExpress.XtraEditors.CalcEdit()
        Me.pnlSeg4 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.txtCalcSeg4 = New System.Windows.Forms.TextBox()
        Me.lblCalcSeg4 = New System.Windows.Forms.Label()
        Me.calValSeg4 = New DevExpress.XtraEditors.CalcEdit()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblVlSeg4 = New System.Windows.Forms.Label()
        Me.calCASeg4 = New DevExpress.XtraEditors.CalcEdit()
        Me.pnlSeg3 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.txtCalcSeg3 = New System.Windows.Forms.TextBox()
        Me.lblCalcSeg3 = New System.Windows.Forms.Label()
        Me.calValSeg3 = New DevExpress.XtraEditors.CalcEdit()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblVlSeg3 = New System.Windows.Forms.Label()
        Me.calCASeg3 = New DevExpress.XtraEditors.CalcEdit()
        Me.pnlSeg2 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txtCalcSeg2 = New System.Windows.Forms.TextBox()
        Me.lblCalcSeg2 = New System.Windows.Forms.Label()
        Me.calValSeg2 = New DevExpress.XtraEditors.CalcEdit()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblVlSeg2 = New System.Windows.Forms.Label()
        Me.calCASeg2 = New DevExpress.XtraEditors.CalcEdit()
        Me.pnlSeg1 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtCalcSeg1 = New System.Windows.Forms.TextBox()
        Me.lblCalcSeg1 = New System.Windows.Forms.Label()
        Me.calValSeg1 = New DevExpress.XtraEditors.CalcEdit()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblVlSeg1 = New System.Windows.Forms.Label()
        Me.calCASeg1 = New DevExpress.XtraEditors.CalcEdit()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.optCalcAvista = New System.Windows.Forms.RadioButton()
        Me.optCalcPl = New System.Windows.Forms.RadioButton()
        Me.dbgFormas = New System.Windows.Forms.DataGridView()
        Me.CHKFORMA = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DESCRFORMA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL1FORMA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL2FORMA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL3FORMA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL4FORMA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL5FORMA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL6FORMA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AUXFORMA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.dbgObsItem = New System.Windows.Forms.DataGridView()
        Me.ITEMOBS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DESCRITEMOBS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.cmdFlexObs = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.dbgObs = New System.Windows.Forms.DataGridView()
        Me.CHKOBS = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.OBS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtObservacao = New System.Windows.Forms.TextBox()
        Me.cmdSair = New System.Windows.Forms.Button()
        Me.cmdAjuda = New System.Windows.Forms.Button()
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
        Me.TabPage5.SuspendLayout()
        CType(Me.dbgFranquias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.dbgPL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.pnlLegenda.SuspendLayout()
        CType(Me.calValSegauX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calCASegaux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.pnlSeg6.SuspendLayout()
        Me.Panel17.SuspendLayout()
        CType(Me.calValSeg6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calCASeg6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSeg5.SuspendLayout()
        Me.Panel15.SuspendLayout()
        CType(Me.calValSeg5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calCASeg5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSeg4.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.calValSeg4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calCASeg4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSeg3.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.calValSeg3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calCASeg3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSeg2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.calValSeg2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calCASeg2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSeg1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.calValSeg1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calCASeg1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.dbgFormas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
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
        Me.tabOrcamento.Controls.Add(Me.TabPage5)
        Me.tabOrcamento.Controls.Add(Me.TabPage6)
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
        Me.cmdMenorPreco.Location = New System.Drawing.Point(87, 12)
        Me.cmdMenorPreco.Name = "cmdMenorPreco"
        Me.cmdMenorPreco.Size = New System.Drawing.Size(44, 38)
        Me.cmdMenorPreco.TabIndex = 37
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
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PARAMETRIZADO.DefaultCellStyle = DataGridViewCellStyle2
        Me.PARAMETRIZADO.HeaderText = "Produto Parametrizado"
        Me.PARAMETRIZADO.Name = "PARAMETRIZADO"
        Me.PARAMETRIZADO.Width = 85
        '
        'TIPOPARCELAS
        '
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TIPOPARCELAS.DefaultCellStyle = DataGridViewCellStyle3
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
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Beige
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.dbg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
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
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SEGURADORA.DefaultCellStyle = DataGridViewCellStyle5
        Me.SEGURADORA.HeaderText = "Seguradora"
        Me.SEGURADORA.Name = "SEGURADORA"
        Me.SEGURADORA.ReadOnly = True
        Me.SEGURADORA.Width = 125
        '
        'PRODUTO
        '
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PRODUTO.DefaultCellStyle = DataGridViewCellStyle6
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
        Me.cmdSegFlex.TabIndex = 83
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
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Beige
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.White
        Me.dbgClientes.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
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
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.NOME.DefaultCellStyle = DataGridViewCellStyle8
        Me.NOME.HeaderText = "Nome"
        Me.NOME.Name = "NOME"
        Me.NOME.ReadOnly = True
        Me.NOME.Width = 600
        '
        'NASCIMENTO
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NASCIMENTO.DefaultCellStyle = DataGridViewCellStyle9
        Me.NASCIMENTO.HeaderText = "Nascimento"
        Me.NASCIMENTO.Name = "NASCIMENTO"
        Me.NASCIMENTO.ReadOnly = True
        Me.NASCIMENTO.Width = 80
        '
        'IDADE
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IDADE.DefaultCellStyle = DataGridViewCellStyle10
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
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Beige
        Me.dbgCoberturas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dbgCoberturas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgCoberturas.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgCoberturas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgCoberturas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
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
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL1.DefaultCellStyle = DataGridViewCellStyle13
        Me.COL1.HeaderText = "COL1"
        Me.COL1.MaxInputLength = 15
        Me.COL1.Name = "COL1"
        Me.COL1.Width = 110
        '
        'COL2
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL2.DefaultCellStyle = DataGridViewCellStyle14
        Me.COL2.HeaderText = "COL2"
        Me.COL2.MaxInputLength = 15
        Me.COL2.Name = "COL2"
        Me.COL2.Width = 110
        '
        'COL3
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL3.DefaultCellStyle = DataGridViewCellStyle15
        Me.COL3.HeaderText = "COL3"
        Me.COL3.MaxInputLength = 15
        Me.COL3.Name = "COL3"
        Me.COL3.Width = 110
        '
        'COL4
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL4.DefaultCellStyle = DataGridViewCellStyle16
        Me.COL4.HeaderText = "COL4"
        Me.COL4.MaxInputLength = 15
        Me.COL4.Name = "COL4"
        Me.COL4.Width = 110
        '
        'COL5
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL5.DefaultCellStyle = DataGridViewCellStyle17
        Me.COL5.HeaderText = "COL5"
        Me.COL5.MaxInputLength = 15
        Me.COL5.Name = "COL5"
        Me.COL5.Width = 110
        '
        'COL6
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL6.DefaultCellStyle = DataGridViewCellStyle18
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
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.Beige
        Me.dbgCoberturasItem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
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
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ITEMCOBERTURA.DefaultCellStyle = DataGridViewCellStyle20
        Me.ITEMCOBERTURA.Frozen = True
        Me.ITEMCOBERTURA.HeaderText = "ITEM"
        Me.ITEMCOBERTURA.Name = "ITEMCOBERTURA"
        Me.ITEMCOBERTURA.Width = 265
        '
        'DESCRITEMCOBERTURA
        '
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DESCRITEMCOBERTURA.DefaultCellStyle = DataGridViewCellStyle21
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
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.Beige
        Me.dbgClausulas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle22
        Me.dbgClausulas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgClausulas.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgClausulas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgClausulas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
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
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.Label17)
        Me.TabPage5.Controls.Add(Me.chkExibeFranquia)
        Me.TabPage5.Controls.Add(Me.dbgFranquias)
        Me.TabPage5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage5.Location = New System.Drawing.Point(4, 39)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(967, 530)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Franquias"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(25, 508)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(432, 12)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Configure o padrão para exibição de franquias na opção PREFERÊNCIAS da tela inici" & _
            "al, guia GERAL."
        '
        'chkExibeFranquia
        '
        Me.chkExibeFranquia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkExibeFranquia.AutoSize = True
        Me.chkExibeFranquia.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExibeFranquia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkExibeFranquia.Location = New System.Drawing.Point(6, 490)
        Me.chkExibeFranquia.Name = "chkExibeFranquia"
        Me.chkExibeFranquia.Size = New System.Drawing.Size(258, 17)
        Me.chkExibeFranquia.TabIndex = 7
        Me.chkExibeFranquia.Text = "Quero exibir as franquias neste orçamento"
        Me.chkExibeFranquia.UseVisualStyleBackColor = True
        '
        'dbgFranquias
        '
        Me.dbgFranquias.AllowUserToAddRows = False
        Me.dbgFranquias.AllowUserToDeleteRows = False
        Me.dbgFranquias.AllowUserToResizeColumns = False
        Me.dbgFranquias.AllowUserToResizeRows = False
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.Beige
        Me.dbgFranquias.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle24
        Me.dbgFranquias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgFranquias.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgFranquias.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgFranquias.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.dbgFranquias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgFranquias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FRANQUIACOBERTURA, Me.COL1FRANQ, Me.COL2FRANQ, Me.COL3FRANQ, Me.COL4FRANQ, Me.COL5FRANQ, Me.COL6FRANQ, Me.AUXFRANQUIA})
        Me.dbgFranquias.Location = New System.Drawing.Point(6, 6)
        Me.dbgFranquias.Name = "dbgFranquias"
        Me.dbgFranquias.RowHeadersVisible = False
        Me.dbgFranquias.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgFranquias.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dbgFranquias.Size = New System.Drawing.Size(955, 478)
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
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL1FRANQ.DefaultCellStyle = DataGridViewCellStyle26
        Me.COL1FRANQ.HeaderText = "COL1"
        Me.COL1FRANQ.MaxInputLength = 45
        Me.COL1FRANQ.Name = "COL1FRANQ"
        Me.COL1FRANQ.Width = 110
        '
        'COL2FRANQ
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL2FRANQ.DefaultCellStyle = DataGridViewCellStyle27
        Me.COL2FRANQ.HeaderText = "COL2"
        Me.COL2FRANQ.MaxInputLength = 45
        Me.COL2FRANQ.Name = "COL2FRANQ"
        Me.COL2FRANQ.Width = 110
        '
        'COL3FRANQ
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL3FRANQ.DefaultCellStyle = DataGridViewCellStyle28
        Me.COL3FRANQ.HeaderText = "COL3"
        Me.COL3FRANQ.MaxInputLength = 45
        Me.COL3FRANQ.Name = "COL3FRANQ"
        Me.COL3FRANQ.Width = 110
        '
        'COL4FRANQ
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL4FRANQ.DefaultCellStyle = DataGridViewCellStyle29
        Me.COL4FRANQ.HeaderText = "COL4"
        Me.COL4FRANQ.MaxInputLength = 45
        Me.COL4FRANQ.Name = "COL4FRANQ"
        Me.COL4FRANQ.Width = 110
        '
        'COL5FRANQ
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL5FRANQ.DefaultCellStyle = DataGridViewCellStyle30
        Me.COL5FRANQ.HeaderText = "COL5"
        Me.COL5FRANQ.MaxInputLength = 45
        Me.COL5FRANQ.Name = "COL5FRANQ"
        Me.COL5FRANQ.Width = 110
        '
        'COL6FRANQ
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL6FRANQ.DefaultCellStyle = DataGridViewCellStyle31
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
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.Controls.Add(Me.Label32)
        Me.TabPage6.Controls.Add(Me.Label25)
        Me.TabPage6.Controls.Add(Me.chkExibePL)
        Me.TabPage6.Controls.Add(Me.dbgPL)
        Me.TabPage6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage6.Location = New System.Drawing.Point(4, 39)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(967, 530)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Prêmios Líquidos"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(6, 11)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(484, 13)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "UTILZAR PRÊMIOS LÍQUIDOS INDIVIDUAIS QUANTO SE TRATAR DE SEGURO COLETIVO"
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(25, 508)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(461, 12)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Configure o padrão para exibição de prêmios líquidos na opção PREFERÊNCIAS da tel" & _
            "a inicial, guia GERAL."
        '
        'chkExibePL
        '
        Me.chkExibePL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkExibePL.AutoSize = True
        Me.chkExibePL.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExibePL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkExibePL.Location = New System.Drawing.Point(6, 490)
        Me.chkExibePL.Name = "chkExibePL"
        Me.chkExibePL.Size = New System.Drawing.Size(362, 17)
        Me.chkExibePL.TabIndex = 7
        Me.chkExibePL.Text = "Quero exibir os prêmios líquidos individuais neste orçamento"
        Me.chkExibePL.UseVisualStyleBackColor = True
        '
        'dbgPL
        '
        Me.dbgPL.AllowUserToAddRows = False
        Me.dbgPL.AllowUserToDeleteRows = False
        Me.dbgPL.AllowUserToResizeColumns = False
        Me.dbgPL.AllowUserToResizeRows = False
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.Beige
        Me.dbgPL.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle32
        Me.dbgPL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgPL.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgPL.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgPL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.dbgPL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgPL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ITEMPL, Me.COL1PL, Me.COL2PL, Me.COL3PL, Me.COL4PL, Me.COL5PL, Me.COL6PL, Me.AUXPL})
        Me.dbgPL.Location = New System.Drawing.Point(6, 31)
        Me.dbgPL.Name = "dbgPL"
        Me.dbgPL.RowHeadersVisible = False
        Me.dbgPL.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgPL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dbgPL.Size = New System.Drawing.Size(955, 453)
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
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL1PL.DefaultCellStyle = DataGridViewCellStyle34
        Me.COL1PL.HeaderText = "COL1"
        Me.COL1PL.MaxInputLength = 15
        Me.COL1PL.Name = "COL1PL"
        Me.COL1PL.Width = 110
        '
        'COL2PL
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL2PL.DefaultCellStyle = DataGridViewCellStyle35
        Me.COL2PL.HeaderText = "COL2"
        Me.COL2PL.MaxInputLength = 15
        Me.COL2PL.Name = "COL2PL"
        Me.COL2PL.Width = 110
        '
        'COL3PL
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL3PL.DefaultCellStyle = DataGridViewCellStyle36
        Me.COL3PL.HeaderText = "COL3"
        Me.COL3PL.MaxInputLength = 15
        Me.COL3PL.Name = "COL3PL"
        Me.COL3PL.Width = 110
        '
        'COL4PL
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL4PL.DefaultCellStyle = DataGridViewCellStyle37
        Me.COL4PL.HeaderText = "COL4"
        Me.COL4PL.MaxInputLength = 15
        Me.COL4PL.Name = "COL4PL"
        Me.COL4PL.Width = 110
        '
        'COL5PL
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL5PL.DefaultCellStyle = DataGridViewCellStyle38
        Me.COL5PL.HeaderText = "COL5"
        Me.COL5PL.MaxInputLength = 15
        Me.COL5PL.Name = "COL5PL"
        Me.COL5PL.Width = 110
        '
        'COL6PL
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL6PL.DefaultCellStyle = DataGridViewCellStyle39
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
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.White
        Me.TabPage7.Controls.Add(Me.cmdDesmarcaTodas)
        Me.TabPage7.Controls.Add(Me.cmdMarcaTodas)
        Me.TabPage7.Controls.Add(Me.pnlLegenda)
        Me.TabPage7.Controls.Add(Me.cmdParcelasDiferentes)
        Me.TabPage7.Controls.Add(Me.calValSegauX)
        Me.TabPage7.Controls.Add(Me.calCASegaux)
        Me.TabPage7.Controls.Add(Me.cmdCalcular)
        Me.TabPage7.Controls.Add(Me.Panel7)
        Me.TabPage7.Controls.Add(Me.Label42)
        Me.TabPage7.Controls.Add(Me.GroupBox5)
        Me.TabPage7.Controls.Add(Me.dbgFormas)
        Me.TabPage7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage7.Location = New System.Drawing.Point(4, 39)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(967, 530)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Formas de Pagamento"
        '
        'cmdDesmarcaTodas
        '
        Me.cmdDesmarcaTodas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDesmarcaTodas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmarcaTodas.Image = CType(resources.GetObject("cmdDesmarcaTodas.Image"), System.Drawing.Image)
        Me.cmdDesmarcaTodas.Location = New System.Drawing.Point(423, 485)
        Me.cmdDesmarcaTodas.Name = "cmdDesmarcaTodas"
        Me.cmdDesmarcaTodas.Size = New System.Drawing.Size(85, 39)
        Me.cmdDesmarcaTodas.TabIndex = 97
        Me.cmdDesmarcaTodas.Text = "Desmarca Todas"
        Me.cmdDesmarcaTodas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDesmarcaTodas.UseVisualStyleBackColor = True
        '
        'cmdMarcaTodas
        '
        Me.cmdMarcaTodas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMarcaTodas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMarcaTodas.Image = CType(resources.GetObject("cmdMarcaTodas.Image"), System.Drawing.Image)
        Me.cmdMarcaTodas.Location = New System.Drawing.Point(332, 485)
        Me.cmdMarcaTodas.Name = "cmdMarcaTodas"
        Me.cmdMarcaTodas.Size = New System.Drawing.Size(85, 39)
        Me.cmdMarcaTodas.TabIndex = 96
        Me.cmdMarcaTodas.Text = "Marca Todas"
        Me.cmdMarcaTodas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdMarcaTodas.UseVisualStyleBackColor = True
        '
        'pnlLegenda
        '
        Me.pnlLegenda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlLegenda.BackColor = System.Drawing.Color.LightGreen
        Me.pnlLegenda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLegenda.Controls.Add(Me.Label30)
        Me.pnlLegenda.Location = New System.Drawing.Point(514, 486)
        Me.pnlLegenda.Name = "pnlLegenda"
        Me.pnlLegenda.Size = New System.Drawing.Size(109, 38)
        Me.pnlLegenda.TabIndex = 96
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(3, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(101, 30)
        Me.Label30.TabIndex = 89
        Me.Label30.Text = "PRIMEIRA PARCELA DIFERENTE"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdParcelasDiferentes
        '
        Me.cmdParcelasDiferentes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdParcelasDiferentes.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdParcelasDiferentes.Image = CType(resources.GetObject("cmdParcelasDiferentes.Image"), System.Drawing.Image)
        Me.cmdParcelasDiferentes.Location = New System.Drawing.Point(831, 485)
        Me.cmdParcelasDiferentes.Name = "cmdParcelasDiferentes"
        Me.cmdParcelasDiferentes.Size = New System.Drawing.Size(134, 39)
        Me.cmdParcelasDiferentes.TabIndex = 98
        Me.cmdParcelasDiferentes.Text = "Configurar Primeira Parcela Variável"
        Me.cmdParcelasDiferentes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdParcelasDiferentes.UseVisualStyleBackColor = True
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
        Me.cmdCalcular.Location = New System.Drawing.Point(216, 485)
        Me.cmdCalcular.Name = "cmdCalcular"
        Me.cmdCalcular.Size = New System.Drawing.Size(110, 39)
        Me.cmdCalcular.TabIndex = 95
        Me.cmdCalcular.Text = "CALCULAR"
        Me.cmdCalcular.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdCalcular.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel7.AutoScroll = True
        Me.Panel7.Controls.Add(Me.pnlSeg6)
        Me.Panel7.Controls.Add(Me.pnlSeg5)
        Me.Panel7.Controls.Add(Me.pnlSeg4)
        Me.Panel7.Controls.Add(Me.pnlSeg3)
        Me.Panel7.Controls.Add(Me.pnlSeg2)
        Me.Panel7.Controls.Add(Me.pnlSeg1)
        Me.Panel7.Location = New System.Drawing.Point(6, 88)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(207, 436)
        Me.Panel7.TabIndex = 94
        '
        'pnlSeg6
        '
        Me.pnlSeg6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlSeg6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeg6.Controls.Add(Me.Panel17)
        Me.pnlSeg6.Controls.Add(Me.calValSeg6)
        Me.pnlSeg6.Controls.Add(Me.Label40)
        Me.pnlSeg6.Controls.Add(Me.lblVlSeg6)
        Me.pnlSeg6.Controls.Add(Me.calCASeg6)
        Me.pnlSeg6.Location = New System.Drawing.Point(3, 363)
        Me.pnlSeg6.Name = "pnlSeg6"
        Me.pnlSeg6.Size = New System.Drawing.Size(184, 69)
        Me.pnlSeg6.TabIndex = 98
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Silver
        Me.Panel17.Controls.Add(Me.txtCalcSeg6)
        Me.Panel17.Controls.Add(Me.lblCalcSeg6)
        Me.Panel17.Location = New System.Drawing.Point(0, 1)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(183, 27)
        Me.Panel17.TabIndex = 88
        '
        'txtCalcSeg6
        '
        Me.txtCalcSeg6.Location = New System.Drawing.Point(151, 3)
        Me.txtCalcSeg6.Name = "txtCalcSeg6"
        Me.txtCalcSeg6.Size = New System.Drawing.Size(28, 18)
        Me.txtCalcSeg6.TabIndex = 94
        Me.txtCalcSeg6.Visible = False
        '
        'lblCalcSeg6
        '
        Me.lblCalcSeg6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalcSeg6.Location = New System.Drawing.Point(0, 0)
        Me.lblCalcSeg6.Name = "lblCalcSeg6"
        Me.lblCalcSeg6.Size = New System.Drawing.Size(183, 27)
        Me.lblCalcSeg6.TabIndex = 88
        Me.lblCalcSeg6.Text = "lblCalcSeg"
        Me.lblCalcSeg6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'calValSeg6
        '
        Me.calValSeg6.Location = New System.Drawing.Point(5, 44)
        Me.calValSeg6.Name = "calValSeg6"
        Me.calValSeg6.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calValSeg6.Properties.Appearance.Options.UseFont = True
        Me.calValSeg6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calValSeg6.Properties.Mask.EditMask = "n2"
        Me.calValSeg6.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calValSeg6.Properties.MaxLength = 15
        Me.calValSeg6.Properties.Precision = 2
        Me.calValSeg6.Size = New System.Drawing.Size(97, 20)
        Me.calValSeg6.TabIndex = 93
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(106, 31)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(63, 12)
        Me.Label40.TabIndex = 86
        Me.Label40.Text = "Custo Apólice"
        '
        'lblVlSeg6
        '
        Me.lblVlSeg6.AutoSize = True
        Me.lblVlSeg6.Location = New System.Drawing.Point(3, 31)
        Me.lblVlSeg6.Name = "lblVlSeg6"
        Me.lblVlSeg6.Size = New System.Drawing.Size(58, 12)
        Me.lblVlSeg6.TabIndex = 84
        Me.lblVlSeg6.Text = "Valor a Vista"
        '
        'calCASeg6
        '
        Me.calCASeg6.Location = New System.Drawing.Point(108, 44)
        Me.calCASeg6.Name = "calCASeg6"
        Me.calCASeg6.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calCASeg6.Properties.Appearance.Options.UseFont = True
        Me.calCASeg6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calCASeg6.Properties.Mask.EditMask = "n2"
        Me.calCASeg6.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calCASeg6.Properties.MaxLength = 7
        Me.calCASeg6.Properties.Precision = 2
        Me.calCASeg6.Size = New System.Drawing.Size(70, 20)
        Me.calCASeg6.TabIndex = 94
        '
        'pnlSeg5
        '
        Me.pnlSeg5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlSeg5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeg5.Controls.Add(Me.Panel15)
        Me.pnlSeg5.Controls.Add(Me.calValSeg5)
        Me.pnlSeg5.Controls.Add(Me.Label37)
        Me.pnlSeg5.Controls.Add(Me.lblVlSeg5)
        Me.pnlSeg5.Controls.Add(Me.calCASeg5)
        Me.pnlSeg5.Location = New System.Drawing.Point(3, 291)
        Me.pnlSeg5.Name = "pnlSeg5"
        Me.pnlSeg5.Size = New System.Drawing.Size(184, 69)
        Me.pnlSeg5.TabIndex = 97
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Silver
        Me.Panel15.Controls.Add(Me.txtCalcSeg5)
        Me.Panel15.Controls.Add(Me.lblCalcSeg5)
        Me.Panel15.Location = New System.Drawing.Point(0, 1)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(200, 27)
        Me.Panel15.TabIndex = 88
        '
        'txtCalcSeg5
        '
        Me.txtCalcSeg5.Location = New System.Drawing.Point(151, 3)
        Me.txtCalcSeg5.Name = "txtCalcSeg5"
        Me.txtCalcSeg5.Size = New System.Drawing.Size(28, 18)
        Me.txtCalcSeg5.TabIndex = 93
        Me.txtCalcSeg5.Visible = False
        '
        'lblCalcSeg5
        '
        Me.lblCalcSeg5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalcSeg5.Location = New System.Drawing.Point(0, 0)
        Me.lblCalcSeg5.Name = "lblCalcSeg5"
        Me.lblCalcSeg5.Size = New System.Drawing.Size(183, 27)
        Me.lblCalcSeg5.TabIndex = 88
        Me.lblCalcSeg5.Text = "lblCalcSeg"
        Me.lblCalcSeg5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'calValSeg5
        '
        Me.calValSeg5.Location = New System.Drawing.Point(5, 44)
        Me.calValSeg5.Name = "calValSeg5"
        Me.calValSeg5.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calValSeg5.Properties.Appearance.Options.UseFont = True
        Me.calValSeg5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calValSeg5.Properties.Mask.EditMask = "n2"
        Me.calValSeg5.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calValSeg5.Properties.MaxLength = 15
        Me.calValSeg5.Properties.Precision = 2
        Me.calValSeg5.Size = New System.Drawing.Size(97, 20)
        Me.calValSeg5.TabIndex = 91
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(106, 31)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(63, 12)
        Me.Label37.TabIndex = 86
        Me.Label37.Text = "Custo Apólice"
        '
        'lblVlSeg5
        '
        Me.lblVlSeg5.AutoSize = True
        Me.lblVlSeg5.Location = New System.Drawing.Point(3, 31)
        Me.lblVlSeg5.Name = "lblVlSeg5"
        Me.lblVlSeg5.Size = New System.Drawing.Size(58, 12)
        Me.lblVlSeg5.TabIndex = 84
        Me.lblVlSeg5.Text = "Valor a Vista"
        '
        'calCASeg5
        '
        Me.calCASeg5.Location = New System.Drawing.Point(108, 44)
        Me.calCASeg5.Name = "calCASeg5"
        Me.calCASeg5.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calCASeg5.Properties.Appearance.Options.UseFont = True
        Me.calCASeg5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calCASeg5.Properties.Mask.EditMask = "n2"
        Me.calCASeg5.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calCASeg5.Properties.MaxLength = 7
        Me.calCASeg5.Properties.Precision = 2
        Me.calCASeg5.Size = New System.Drawing.Size(70, 20)
        Me.calCASeg5.TabIndex = 92
        '
        'pnlSeg4
        '
        Me.pnlSeg4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlSeg4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeg4.Controls.Add(Me.Panel13)
        Me.pnlSeg4.Controls.Add(Me.calValSeg4)
        Me.pnlSeg4.Controls.Add(Me.Label34)
        Me.pnlSeg4.Controls.Add(Me.lblVlSeg4)
        Me.pnlSeg4.Controls.Add(Me.calCASeg4)
        Me.pnlSeg4.Location = New System.Drawing.Point(3, 219)
        Me.pnlSeg4.Name = "pnlSeg4"
        Me.pnlSeg4.Size = New System.Drawing.Size(184, 69)
        Me.pnlSeg4.TabIndex = 96
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Silver
        Me.Panel13.Controls.Add(Me.txtCalcSeg4)
        Me.Panel13.Controls.Add(Me.lblCalcSeg4)
        Me.Panel13.Location = New System.Drawing.Point(0, 1)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(200, 27)
        Me.Panel13.TabIndex = 88
        '
        'txtCalcSeg4
        '
        Me.txtCalcSeg4.Location = New System.Drawing.Point(151, 2)
        Me.txtCalcSeg4.Name = "txtCalcSeg4"
        Me.txtCalcSeg4.Size = New System.Drawing.Size(28, 18)
        Me.txtCalcSeg4.TabIndex = 92
        Me.txtCalcSeg4.Visible = False
        '
        'lblCalcSeg4
        '
        Me.lblCalcSeg4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalcSeg4.Location = New System.Drawing.Point(0, 0)
        Me.lblCalcSeg4.Name = "lblCalcSeg4"
        Me.lblCalcSeg4.Size = New System.Drawing.Size(183, 27)
        Me.lblCalcSeg4.TabIndex = 88
        Me.lblCalcSeg4.Text = "lblCalcSeg"
        Me.lblCalcSeg4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'calValSeg4
        '
        Me.calValSeg4.Location = New System.Drawing.Point(5, 44)
        Me.calValSeg4.Name = "calValSeg4"
        Me.calValSeg4.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calValSeg4.Properties.Appearance.Options.UseFont = True
        Me.calValSeg4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calValSeg4.Properties.Mask.EditMask = "n2"
        Me.calValSeg4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calValSeg4.Properties.MaxLength = 15
        Me.calValSeg4.Properties.Precision = 2
        Me.calValSeg4.Size = New System.Drawing.Size(97, 20)
        Me.calValSeg4.TabIndex = 89
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(106, 31)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(63, 12)
        Me.Label34.TabIndex = 86
        Me.Label34.Text = "Custo Apólice"
        '
        'lblVlSeg4
        '
        Me.lblVlSeg4.AutoSize = True
        Me.lblVlSeg4.Location = New System.Drawing.Point(3, 31)
        Me.lblVlSeg4.Name = "lblVlSeg4"
        Me.lblVlSeg4.Size = New System.Drawing.Size(58, 12)
        Me.lblVlSeg4.TabIndex = 84
        Me.lblVlSeg4.Text = "Valor a Vista"
        '
        'calCASeg4
        '
        Me.calCASeg4.Location = New System.Drawing.Point(108, 44)
        Me.calCASeg4.Name = "calCASeg4"
        Me.calCASeg4.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calCASeg4.Properties.Appearance.Options.UseFont = True
        Me.calCASeg4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calCASeg4.Properties.Mask.EditMask = "n2"
        Me.calCASeg4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calCASeg4.Properties.MaxLength = 7
        Me.calCASeg4.Properties.Precision = 2
        Me.calCASeg4.Size = New System.Drawing.Size(70, 20)
        Me.calCASeg4.TabIndex = 90
        '
        'pnlSeg3
        '
        Me.pnlSeg3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlSeg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeg3.Controls.Add(Me.Panel11)
        Me.pnlSeg3.Controls.Add(Me.calValSeg3)
        Me.pnlSeg3.Controls.Add(Me.Label31)
        Me.pnlSeg3.Controls.Add(Me.lblVlSeg3)
        Me.pnlSeg3.Controls.Add(Me.calCASeg3)
        Me.pnlSeg3.Location = New System.Drawing.Point(3, 147)
        Me.pnlSeg3.Name = "pnlSeg3"
        Me.pnlSeg3.Size = New System.Drawing.Size(184, 69)
        Me.pnlSeg3.TabIndex = 95
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Silver
        Me.Panel11.Controls.Add(Me.txtCalcSeg3)
        Me.Panel11.Controls.Add(Me.lblCalcSeg3)
        Me.Panel11.Location = New System.Drawing.Point(0, 1)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(200, 27)
        Me.Panel11.TabIndex = 88
        '
        'txtCalcSeg3
        '
        Me.txtCalcSeg3.Location = New System.Drawing.Point(151, 4)
        Me.txtCalcSeg3.Name = "txtCalcSeg3"
        Me.txtCalcSeg3.Size = New System.Drawing.Size(28, 18)
        Me.txtCalcSeg3.TabIndex = 91
        Me.txtCalcSeg3.Visible = False
        '
        'lblCalcSeg3
        '
        Me.lblCalcSeg3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalcSeg3.Location = New System.Drawing.Point(0, 0)
        Me.lblCalcSeg3.Name = "lblCalcSeg3"
        Me.lblCalcSeg3.Size = New System.Drawing.Size(183, 27)
        Me.lblCalcSeg3.TabIndex = 88
        Me.lblCalcSeg3.Text = "lblCalcSeg"
        Me.lblCalcSeg3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'calValSeg3
        '
        Me.calValSeg3.Location = New System.Drawing.Point(5, 44)
        Me.calValSeg3.Name = "calValSeg3"
        Me.calValSeg3.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calValSeg3.Properties.Appearance.Options.UseFont = True
        Me.calValSeg3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calValSeg3.Properties.Mask.EditMask = "n2"
        Me.calValSeg3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calValSeg3.Properties.MaxLength = 15
        Me.calValSeg3.Properties.Precision = 2
        Me.calValSeg3.Size = New System.Drawing.Size(97, 20)
        Me.calValSeg3.TabIndex = 87
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(106, 31)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(63, 12)
        Me.Label31.TabIndex = 86
        Me.Label31.Text = "Custo Apólice"
        '
        'lblVlSeg3
        '
        Me.lblVlSeg3.AutoSize = True
        Me.lblVlSeg3.Location = New System.Drawing.Point(3, 31)
        Me.lblVlSeg3.Name = "lblVlSeg3"
        Me.lblVlSeg3.Size = New System.Drawing.Size(58, 12)
        Me.lblVlSeg3.TabIndex = 84
        Me.lblVlSeg3.Text = "Valor a Vista"
        '
        'calCASeg3
        '
        Me.calCASeg3.Location = New System.Drawing.Point(108, 44)
        Me.calCASeg3.Name = "calCASeg3"
        Me.calCASeg3.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calCASeg3.Properties.Appearance.Options.UseFont = True
        Me.calCASeg3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calCASeg3.Properties.Mask.EditMask = "n2"
        Me.calCASeg3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calCASeg3.Properties.MaxLength = 7
        Me.calCASeg3.Properties.Precision = 2
        Me.calCASeg3.Size = New System.Drawing.Size(70, 20)
        Me.calCASeg3.TabIndex = 88
        '
        'pnlSeg2
        '
        Me.pnlSeg2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlSeg2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeg2.Controls.Add(Me.Panel9)
        Me.pnlSeg2.Controls.Add(Me.calValSeg2)
        Me.pnlSeg2.Controls.Add(Me.Label28)
        Me.pnlSeg2.Controls.Add(Me.lblVlSeg2)
        Me.pnlSeg2.Controls.Add(Me.calCASeg2)
        Me.pnlSeg2.Location = New System.Drawing.Point(3, 75)
        Me.pnlSeg2.Name = "pnlSeg2"
        Me.pnlSeg2.Size = New System.Drawing.Size(184, 69)
        Me.pnlSeg2.TabIndex = 94
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Silver
        Me.Panel9.Controls.Add(Me.txtCalcSeg2)
        Me.Panel9.Controls.Add(Me.lblCalcSeg2)
        Me.Panel9.Location = New System.Drawing.Point(0, 1)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(200, 27)
        Me.Panel9.TabIndex = 88
        '
        'txtCalcSeg2
        '
        Me.txtCalcSeg2.Location = New System.Drawing.Point(151, 2)
        Me.txtCalcSeg2.Name = "txtCalcSeg2"
        Me.txtCalcSeg2.Size = New System.Drawing.Size(28, 18)
        Me.txtCalcSeg2.TabIndex = 90
        Me.txtCalcSeg2.Visible = False
        '
        'lblCalcSeg2
        '
        Me.lblCalcSeg2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalcSeg2.Location = New System.Drawing.Point(0, 0)
        Me.lblCalcSeg2.Name = "lblCalcSeg2"
        Me.lblCalcSeg2.Size = New System.Drawing.Size(183, 27)
        Me.lblCalcSeg2.TabIndex = 88
        Me.lblCalcSeg2.Text = "lblCalcSeg"
        Me.lblCalcSeg2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'calValSeg2
        '
        Me.calValSeg2.Location = New System.Drawing.Point(5, 44)
        Me.calValSeg2.Name = "calValSeg2"
        Me.calValSeg2.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calValSeg2.Properties.Appearance.Options.UseFont = True
        Me.calValSeg2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calValSeg2.Properties.Mask.EditMask = "n2"
        Me.calValSeg2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calValSeg2.Properties.MaxLength = 15
        Me.calValSeg2.Properties.Precision = 2
        Me.calValSeg2.Size = New System.Drawing.Size(97, 20)
        Me.calValSeg2.TabIndex = 85
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(106, 31)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 12)
        Me.Label28.TabIndex = 86
        Me.Label28.Text = "Custo Apólice"
        '
        'lblVlSeg2
        '
        Me.lblVlSeg2.AutoSize = True
        Me.lblVlSeg2.Location = New System.Drawing.Point(3, 31)
        Me.lblVlSeg2.Name = "lblVlSeg2"
        Me.lblVlSeg2.Size = New System.Drawing.Size(58, 12)
        Me.lblVlSeg2.TabIndex = 84
        Me.lblVlSeg2.Text = "Valor a Vista"
        '
        'calCASeg2
        '
        Me.calCASeg2.Location = New System.Drawing.Point(108, 44)
        Me.calCASeg2.Name = "calCASeg2"
        Me.calCASeg2.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calCASeg2.Properties.Appearance.Options.UseFont = True
        Me.calCASeg2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calCASeg2.Properties.Mask.EditMask = "n2"
        Me.calCASeg2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calCASeg2.Properties.MaxLength = 7
        Me.calCASeg2.Properties.Precision = 2
        Me.calCASeg2.Size = New System.Drawing.Size(70, 20)
        Me.calCASeg2.TabIndex = 86
        '
        'pnlSeg1
        '
        Me.pnlSeg1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlSeg1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeg1.Controls.Add(Me.Panel8)
        Me.pnlSeg1.Controls.Add(Me.calValSeg1)
        Me.pnlSeg1.Controls.Add(Me.Label26)
        Me.pnlSeg1.Controls.Add(Me.lblVlSeg1)
        Me.pnlSeg1.Controls.Add(Me.calCASeg1)
        Me.pnlSeg1.Location = New System.Drawing.Point(3, 3)
        Me.pnlSeg1.Name = "pnlSeg1"
        Me.pnlSeg1.Size = New System.Drawing.Size(184, 69)
        Me.pnlSeg1.TabIndex = 93
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Controls.Add(Me.txtCalcSeg1)
        Me.Panel8.Controls.Add(Me.lblCalcSeg1)
        Me.Panel8.Location = New System.Drawing.Point(0, 1)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(200, 27)
        Me.Panel8.TabIndex = 88
        '
        'txtCalcSeg1
        '
        Me.txtCalcSeg1.Location = New System.Drawing.Point(151, 3)
        Me.txtCalcSeg1.Name = "txtCalcSeg1"
        Me.txtCalcSeg1.Size = New System.Drawing.Size(28, 18)
        Me.txtCalcSeg1.TabIndex = 89
        Me.txtCalcSeg1.Visible = False
        '
        'lblCalcSeg1
        '
        Me.lblCalcSeg1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalcSeg1.Location = New System.Drawing.Point(0, 0)
        Me.lblCalcSeg1.Name = "lblCalcSeg1"
        Me.lblCalcSeg1.Size = New System.Drawing.Size(183, 27)
        Me.lblCalcSeg1.TabIndex = 88
        Me.lblCalcSeg1.Text = "lblCalcSeg"
        Me.lblCalcSeg1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'calValSeg1
        '
        Me.calValSeg1.Location = New System.Drawing.Point(5, 44)
        Me.calValSeg1.Name = "calValSeg1"
        Me.calValSeg1.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calValSeg1.Properties.Appearance.Options.UseFont = True
        Me.calValSeg1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calValSeg1.Properties.Mask.EditMask = "n2"
        Me.calValSeg1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calValSeg1.Properties.MaxLength = 15
        Me.calValSeg1.Properties.Precision = 2
        Me.calValSeg1.Size = New System.Drawing.Size(97, 20)
        Me.calValSeg1.TabIndex = 83
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(106, 31)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(63, 12)
        Me.Label26.TabIndex = 86
        Me.Label26.Text = "Custo Apólice"
        '
        'lblVlSeg1
        '
        Me.lblVlSeg1.AutoSize = True
        Me.lblVlSeg1.Location = New System.Drawing.Point(3, 31)
        Me.lblVlSeg1.Name = "lblVlSeg1"
        Me.lblVlSeg1.Size = New System.Drawing.Size(58, 12)
        Me.lblVlSeg1.TabIndex = 84
        Me.lblVlSeg1.Text = "Valor a Vista"
        '
        'calCASeg1
        '
        Me.calCASeg1.Location = New System.Drawing.Point(108, 44)
        Me.calCASeg1.Name = "calCASeg1"
        Me.calCASeg1.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calCASeg1.Properties.Appearance.Options.UseFont = True
        Me.calCASeg1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calCASeg1.Properties.Mask.EditMask = "n2"
        Me.calCASeg1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calCASeg1.Properties.MaxLength = 7
        Me.calCASeg1.Properties.Precision = 2
        Me.calCASeg1.Size = New System.Drawing.Size(70, 20)
        Me.calCASeg1.TabIndex = 84
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(6, 10)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(187, 25)
        Me.Label42.TabIndex = 93
        Me.Label42.Text = "CÁLCULO AUTOMÁTICO"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.optCalcAvista)
        Me.GroupBox5.Controls.Add(Me.optCalcPl)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(6, 34)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(187, 48)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Vou informar abaixo: "
        '
        'optCalcAvista
        '
        Me.optCalcAvista.Checked = True
        Me.optCalcAvista.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalcAvista.Location = New System.Drawing.Point(6, 15)
        Me.optCalcAvista.Name = "optCalcAvista"
        Me.optCalcAvista.Size = New System.Drawing.Size(78, 32)
        Me.optCalcAvista.TabIndex = 0
        Me.optCalcAvista.TabStop = True
        Me.optCalcAvista.Text = "Preços a Vista"
        Me.optCalcAvista.UseVisualStyleBackColor = True
        '
        'optCalcPl
        '
        Me.optCalcPl.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCalcPl.Location = New System.Drawing.Point(90, 15)
        Me.optCalcPl.Name = "optCalcPl"
        Me.optCalcPl.Size = New System.Drawing.Size(72, 32)
        Me.optCalcPl.TabIndex = 1
        Me.optCalcPl.Text = "Prêmios Líquidos"
        Me.optCalcPl.UseVisualStyleBackColor = True
        '
        'dbgFormas
        '
        Me.dbgFormas.AllowUserToAddRows = False
        Me.dbgFormas.AllowUserToDeleteRows = False
        Me.dbgFormas.AllowUserToResizeColumns = False
        Me.dbgFormas.AllowUserToResizeRows = False
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.Beige
        Me.dbgFormas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle40
        Me.dbgFormas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgFormas.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgFormas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgFormas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.dbgFormas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgFormas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CHKFORMA, Me.DESCRFORMA, Me.COL1FORMA, Me.COL2FORMA, Me.COL3FORMA, Me.COL4FORMA, Me.COL5FORMA, Me.COL6FORMA, Me.AUXFORMA})
        Me.dbgFormas.Location = New System.Drawing.Point(216, 6)
        Me.dbgFormas.Name = "dbgFormas"
        Me.dbgFormas.RowHeadersVisible = False
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgFormas.RowsDefaultCellStyle = DataGridViewCellStyle48
        Me.dbgFormas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dbgFormas.Size = New System.Drawing.Size(749, 474)
        Me.dbgFormas.TabIndex = 4
        '
        'CHKFORMA
        '
        Me.CHKFORMA.Frozen = True
        Me.CHKFORMA.HeaderText = "OK"
        Me.CHKFORMA.Name = "CHKFORMA"
        Me.CHKFORMA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CHKFORMA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CHKFORMA.Width = 30
        '
        'DESCRFORMA
        '
        Me.DESCRFORMA.Frozen = True
        Me.DESCRFORMA.HeaderText = "FORMA PAGAMENTO"
        Me.DESCRFORMA.Name = "DESCRFORMA"
        Me.DESCRFORMA.Width = 150
        '
        'COL1FORMA
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL1FORMA.DefaultCellStyle = DataGridViewCellStyle42
        Me.COL1FORMA.HeaderText = "COL1"
        Me.COL1FORMA.Name = "COL1FORMA"
        Me.COL1FORMA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COL1FORMA.Width = 90
        '
        'COL2FORMA
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL2FORMA.DefaultCellStyle = DataGridViewCellStyle43
        Me.COL2FORMA.HeaderText = "COL2"
        Me.COL2FORMA.Name = "COL2FORMA"
        Me.COL2FORMA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COL2FORMA.Width = 90
        '
        'COL3FORMA
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL3FORMA.DefaultCellStyle = DataGridViewCellStyle44
        Me.COL3FORMA.HeaderText = "COL3"
        Me.COL3FORMA.Name = "COL3FORMA"
        Me.COL3FORMA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COL3FORMA.Width = 90
        '
        'COL4FORMA
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL4FORMA.DefaultCellStyle = DataGridViewCellStyle45
        Me.COL4FORMA.HeaderText = "COL4"
        Me.COL4FORMA.Name = "COL4FORMA"
        Me.COL4FORMA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COL4FORMA.Width = 90
        '
        'COL5FORMA
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL5FORMA.DefaultCellStyle = DataGridViewCellStyle46
        Me.COL5FORMA.HeaderText = "COL5"
        Me.COL5FORMA.Name = "COL5FORMA"
        Me.COL5FORMA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COL5FORMA.Width = 90
        '
        'COL6FORMA
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL6FORMA.DefaultCellStyle = DataGridViewCellStyle47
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
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.White
        Me.TabPage10.Controls.Add(Me.dbgObsItem)
        Me.TabPage10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage10.Location = New System.Drawing.Point(4, 39)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(967, 530)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Obs.Item"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'dbgObsItem
        '
        Me.dbgObsItem.AllowUserToAddRows = False
        Me.dbgObsItem.AllowUserToDeleteRows = False
        Me.dbgObsItem.AllowUserToResizeColumns = False
        Me.dbgObsItem.AllowUserToResizeRows = False
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.Beige
        Me.dbgObsItem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle49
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
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ITEMOBS.DefaultCellStyle = DataGridViewCellStyle50
        Me.ITEMOBS.Frozen = True
        Me.ITEMOBS.HeaderText = "ITEM"
        Me.ITEMOBS.Name = "ITEMOBS"
        Me.ITEMOBS.Width = 265
        '
        'DESCRITEMOBS
        '
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DESCRITEMOBS.DefaultCellStyle = DataGridViewCellStyle51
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
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.Beige
        Me.dbgObs.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle52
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
        'frmOrcamentoPessoas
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
        Me.Name = "frmOrcamentoPessoas"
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
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.dbgFranquias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.dbgPL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.pnlLegenda.ResumeLayout(False)
        CType(Me.calValSegauX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calCASegaux.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.pnlSeg6.ResumeLayout(False)
        Me.pnlSeg6.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        CType(Me.calValSeg6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calCASeg6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSeg5.ResumeLayout(False)
        Me.pnlSeg5.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.calValSeg5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calCASeg5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSeg4.ResumeLayout(False)
        Me.pnlSeg4.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.calValSeg4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calCASeg4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSeg3.ResumeLayout(False)
        Me.pnlSeg3.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.calValSeg3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calCASeg3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSeg2.ResumeLayout(False)
        Me.pnlSeg2.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.calValSeg2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calCASeg2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSeg1.ResumeLayout(False)
        Me.pnlSeg1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.calValSeg1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calCASeg1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.dbgFormas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        CType(Me.dbgObsItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        CType(Me.dbgObs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

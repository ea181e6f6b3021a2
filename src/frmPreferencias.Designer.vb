Partial Class frmPreferencias
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreferencias))
        Me.tabPreferencias = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblRegistro = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtWebsite = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtFone = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtCep = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtEstado = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCidade = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtBairro = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtEndereco = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNome = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.opt10 = New System.Windows.Forms.RadioButton
        Me.opt9 = New System.Windows.Forms.RadioButton
        Me.opt8 = New System.Windows.Forms.RadioButton
        Me.opt7 = New System.Windows.Forms.RadioButton
        Me.chkColuna = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtRecomendar = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmbTolerancia = New DevExpress.XtraEditors.SpinEdit
        Me.optNaoJuros = New System.Windows.Forms.RadioButton
        Me.optSimJuros = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.chkPremioLiquidoPessoas = New System.Windows.Forms.CheckBox
        Me.chkFranquiaPessoas = New System.Windows.Forms.CheckBox
        Me.chkPremioLiquidoRE = New System.Windows.Forms.CheckBox
        Me.chkPremioLiquido = New System.Windows.Forms.CheckBox
        Me.chkFranquiaRE = New System.Windows.Forms.CheckBox
        Me.chkFranquiaAuto = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtPrefixo = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.chkCarrega = New System.Windows.Forms.CheckBox
        Me.cmbCarrega = New DevExpress.XtraEditors.SpinEdit
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.chkLogoSegE = New System.Windows.Forms.CheckBox
        Me.chkLogoSegI = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkGridEmail = New System.Windows.Forms.CheckBox
        Me.chkGridImp = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.fraLogoI = New System.Windows.Forms.GroupBox
        Me.webLogoi = New System.Windows.Forms.WebBrowser
        Me.txtArqI = New System.Windows.Forms.TextBox
        Me.cmdBuscaLogoI = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.optIlogo = New System.Windows.Forms.RadioButton
        Me.optIfrase = New System.Windows.Forms.RadioButton
        Me.optIespaco = New System.Windows.Forms.RadioButton
        Me.fraCabecI = New System.Windows.Forms.GroupBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.cmbRodape = New System.Windows.Forms.ComboBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.cmbCabecalho = New System.Windows.Forms.ComboBox
        Me.fraFraseI = New System.Windows.Forms.GroupBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.chkNegrito3 = New System.Windows.Forms.CheckBox
        Me.txtLinha3 = New System.Windows.Forms.TextBox
        Me.cmbLinha3 = New System.Windows.Forms.ComboBox
        Me.chkItalico3 = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.chkNegrito2 = New System.Windows.Forms.CheckBox
        Me.txtLinha2 = New System.Windows.Forms.TextBox
        Me.cmbLinha2 = New System.Windows.Forms.ComboBox
        Me.chkItalico2 = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.chkNegrito1 = New System.Windows.Forms.CheckBox
        Me.txtLinha1 = New System.Windows.Forms.TextBox
        Me.cmbLinha1 = New System.Windows.Forms.ComboBox
        Me.chkItalico1 = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label28 = New System.Windows.Forms.Label
        Me.optLogoEmail = New System.Windows.Forms.RadioButton
        Me.optEmailIgualImp = New System.Windows.Forms.RadioButton
        Me.fraLogoEmail = New System.Windows.Forms.GroupBox
        Me.webLogoEmail = New System.Windows.Forms.WebBrowser
        Me.txtLogoEmail = New System.Windows.Forms.TextBox
        Me.cmdLogoEmail = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtPorta = New System.Windows.Forms.TextBox
        Me.chkSSL = New System.Windows.Forms.CheckBox
        Me.fraAnexo = New System.Windows.Forms.GroupBox
        Me.txtAnexo = New System.Windows.Forms.TextBox
        Me.cmdAnexo = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.chkAnexo = New System.Windows.Forms.CheckBox
        Me.chkConfirmacao = New System.Windows.Forms.CheckBox
        Me.fraCopia = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtCopiaEmail = New System.Windows.Forms.TextBox
        Me.chkCopiaEmail = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtSenha = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtUsuario = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtSMTP = New System.Windows.Forms.TextBox
        Me.cmdSalvar = New System.Windows.Forms.Button
        Me.cmdVoltar = New System.Windows.Forms.Button
        Me.ofdLogoI = New System.Windows.Forms.OpenFileDialog
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtTextoForma = New System.Windows.Forms.TextBox
        Me.tabPreferencias.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cmbTolerancia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.cmbCarrega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.fraLogoI.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.fraCabecI.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.fraFraseI.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.fraLogoEmail.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.fraAnexo.SuspendLayout()
        Me.fraCopia.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabPreferencias
        '
        Me.tabPreferencias.Controls.Add(Me.TabPage1)
        Me.tabPreferencias.Controls.Add(Me.TabPage2)
        Me.tabPreferencias.Controls.Add(Me.TabPage3)
        Me.tabPreferencias.Controls.Add(Me.TabPage4)
        Me.tabPreferencias.Controls.Add(Me.TabPage5)
        Me.tabPreferencias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPreferencias.Location = New System.Drawing.Point(0, 0)
        Me.tabPreferencias.Name = "tabPreferencias"
        Me.tabPreferencias.SelectedIndex = 0
        Me.tabPreferencias.Size = New System.Drawing.Size(594, 507)
        Me.tabPreferencias.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.lblRegistro)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtEmail)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtWebsite)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtFax)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtFone)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtCep)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtEstado)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtCidade)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtBairro)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtEndereco)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtNome)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(586, 480)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dados da Corretora"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(19, 304)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(532, 3)
        Me.Panel1.TabIndex = 56
        '
        'lblRegistro
        '
        Me.lblRegistro.AutoSize = True
        Me.lblRegistro.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistro.Location = New System.Drawing.Point(14, 350)
        Me.lblRegistro.Name = "lblRegistro"
        Me.lblRegistro.Size = New System.Drawing.Size(162, 27)
        Me.lblRegistro.TabIndex = 55
        Me.lblRegistro.Text = "XXXXXXXXXX"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(17, 336)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 14)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "Número Registro"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 255)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 14)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "Email"
        '
        'txtEmail
        '
        Me.txtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(19, 272)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(532, 20)
        Me.txtEmail.TabIndex = 52
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 215)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 14)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "WebSite"
        '
        'txtWebsite
        '
        Me.txtWebsite.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtWebsite.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsite.Location = New System.Drawing.Point(19, 232)
        Me.txtWebsite.MaxLength = 50
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(532, 20)
        Me.txtWebsite.TabIndex = 50
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(289, 175)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 14)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "FAX"
        '
        'txtFax
        '
        Me.txtFax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(292, 192)
        Me.txtFax.MaxLength = 25
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(259, 20)
        Me.txtFax.TabIndex = 48
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 175)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 14)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Fone"
        '
        'txtFone
        '
        Me.txtFone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFone.Location = New System.Drawing.Point(19, 192)
        Me.txtFone.MaxLength = 25
        Me.txtFone.Name = "txtFone"
        Me.txtFone.Size = New System.Drawing.Size(267, 20)
        Me.txtFone.TabIndex = 46
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(485, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 14)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "CEP"
        '
        'txtCep
        '
        Me.txtCep.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCep.Location = New System.Drawing.Point(488, 153)
        Me.txtCep.MaxLength = 9
        Me.txtCep.Name = "txtCep"
        Me.txtCep.Size = New System.Drawing.Size(63, 20)
        Me.txtCep.TabIndex = 44
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(450, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 14)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "UF"
        '
        'txtEstado
        '
        Me.txtEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstado.Location = New System.Drawing.Point(453, 153)
        Me.txtEstado.MaxLength = 2
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.Size = New System.Drawing.Size(29, 20)
        Me.txtEstado.TabIndex = 42
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 14)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Cidade"
        '
        'txtCidade
        '
        Me.txtCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.Location = New System.Drawing.Point(19, 153)
        Me.txtCidade.MaxLength = 30
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Size = New System.Drawing.Size(428, 20)
        Me.txtCidade.TabIndex = 40
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 14)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Bairro"
        '
        'txtBairro
        '
        Me.txtBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.Location = New System.Drawing.Point(19, 113)
        Me.txtBairro.MaxLength = 30
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(532, 20)
        Me.txtBairro.TabIndex = 38
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 14)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Endereço"
        '
        'txtEndereco
        '
        Me.txtEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.Location = New System.Drawing.Point(19, 73)
        Me.txtEndereco.MaxLength = 50
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(532, 20)
        Me.txtEndereco.TabIndex = 36
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 14)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Nome da Corretora"
        '
        'txtNome
        '
        Me.txtNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.Location = New System.Drawing.Point(19, 33)
        Me.txtNome.MaxLength = 50
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(532, 20)
        Me.txtNome.TabIndex = 34
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.txtTextoForma)
        Me.TabPage2.Controls.Add(Me.GroupBox13)
        Me.TabPage2.Controls.Add(Me.chkColuna)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.txtRecomendar)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(586, 480)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Geral"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.opt10)
        Me.GroupBox13.Controls.Add(Me.opt9)
        Me.GroupBox13.Controls.Add(Me.opt8)
        Me.GroupBox13.Controls.Add(Me.opt7)
        Me.GroupBox13.Location = New System.Drawing.Point(301, 290)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(282, 52)
        Me.GroupBox13.TabIndex = 63
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = " Tamanho da Letras no Orçamento por Email"
        '
        'opt10
        '
        Me.opt10.AutoSize = True
        Me.opt10.Location = New System.Drawing.Point(160, 22)
        Me.opt10.Name = "opt10"
        Me.opt10.Size = New System.Drawing.Size(37, 18)
        Me.opt10.TabIndex = 3
        Me.opt10.TabStop = True
        Me.opt10.Text = "10"
        Me.opt10.UseVisualStyleBackColor = True
        '
        'opt9
        '
        Me.opt9.AutoSize = True
        Me.opt9.Location = New System.Drawing.Point(123, 22)
        Me.opt9.Name = "opt9"
        Me.opt9.Size = New System.Drawing.Size(31, 18)
        Me.opt9.TabIndex = 2
        Me.opt9.TabStop = True
        Me.opt9.Text = "9"
        Me.opt9.UseVisualStyleBackColor = True
        '
        'opt8
        '
        Me.opt8.AutoSize = True
        Me.opt8.Location = New System.Drawing.Point(83, 22)
        Me.opt8.Name = "opt8"
        Me.opt8.Size = New System.Drawing.Size(31, 18)
        Me.opt8.TabIndex = 1
        Me.opt8.TabStop = True
        Me.opt8.Text = "8"
        Me.opt8.UseVisualStyleBackColor = True
        '
        'opt7
        '
        Me.opt7.AutoSize = True
        Me.opt7.Location = New System.Drawing.Point(46, 22)
        Me.opt7.Name = "opt7"
        Me.opt7.Size = New System.Drawing.Size(31, 18)
        Me.opt7.TabIndex = 0
        Me.opt7.TabStop = True
        Me.opt7.Text = "7"
        Me.opt7.UseVisualStyleBackColor = True
        '
        'chkColuna
        '
        Me.chkColuna.Location = New System.Drawing.Point(9, 390)
        Me.chkColuna.Name = "chkColuna"
        Me.chkColuna.Size = New System.Drawing.Size(552, 33)
        Me.chkColuna.TabIndex = 62
        Me.chkColuna.Text = "Quando a mesma Seguradora aparcer mais de uma vez no orçamento, diferenciar a rec" & _
            "omendação com a identificação da COLUNA. Ex: (Coluna 2)."
        Me.chkColuna.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 347)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(220, 14)
        Me.Label29.TabIndex = 60
        Me.Label29.Text = "Texto utilizado para recomendar seguradora"
        '
        'txtRecomendar
        '
        Me.txtRecomendar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecomendar.Location = New System.Drawing.Point(9, 364)
        Me.txtRecomendar.MaxLength = 50
        Me.txtRecomendar.Name = "txtRecomendar"
        Me.txtRecomendar.Size = New System.Drawing.Size(569, 20)
        Me.txtRecomendar.TabIndex = 16
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.cmbTolerancia)
        Me.GroupBox1.Controls.Add(Me.optNaoJuros)
        Me.GroupBox1.Controls.Add(Me.optSimJuros)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(580, 41)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Utilizar a frase ""SEM JUROS"" nos parcelamentos sem juros?"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(154, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(158, 14)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Tolerância em R$ para cálculo"
        '
        'cmbTolerancia
        '
        Me.cmbTolerancia.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cmbTolerancia.Location = New System.Drawing.Point(319, 14)
        Me.cmbTolerancia.Name = "cmbTolerancia"
        Me.cmbTolerancia.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTolerancia.Properties.Appearance.Options.UseFont = True
        Me.cmbTolerancia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.cmbTolerancia.Properties.IsFloatValue = False
        Me.cmbTolerancia.Properties.Mask.EditMask = "N00"
        Me.cmbTolerancia.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.cmbTolerancia.Properties.MaxLength = 1
        Me.cmbTolerancia.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.cmbTolerancia.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cmbTolerancia.Size = New System.Drawing.Size(87, 21)
        Me.cmbTolerancia.TabIndex = 2
        '
        'optNaoJuros
        '
        Me.optNaoJuros.AutoSize = True
        Me.optNaoJuros.ForeColor = System.Drawing.Color.Black
        Me.optNaoJuros.Location = New System.Drawing.Point(60, 19)
        Me.optNaoJuros.Name = "optNaoJuros"
        Me.optNaoJuros.Size = New System.Drawing.Size(45, 18)
        Me.optNaoJuros.TabIndex = 1
        Me.optNaoJuros.Text = "Não"
        Me.optNaoJuros.UseVisualStyleBackColor = True
        '
        'optSimJuros
        '
        Me.optSimJuros.AutoSize = True
        Me.optSimJuros.Checked = True
        Me.optSimJuros.ForeColor = System.Drawing.Color.Black
        Me.optSimJuros.Location = New System.Drawing.Point(9, 19)
        Me.optSimJuros.Name = "optSimJuros"
        Me.optSimJuros.Size = New System.Drawing.Size(44, 18)
        Me.optSimJuros.TabIndex = 0
        Me.optSimJuros.TabStop = True
        Me.optSimJuros.Text = "Sim"
        Me.optSimJuros.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.chkPremioLiquidoPessoas)
        Me.GroupBox3.Controls.Add(Me.chkFranquiaPessoas)
        Me.GroupBox3.Controls.Add(Me.chkPremioLiquidoRE)
        Me.GroupBox3.Controls.Add(Me.chkPremioLiquido)
        Me.GroupBox3.Controls.Add(Me.chkFranquiaRE)
        Me.GroupBox3.Controls.Add(Me.chkFranquiaAuto)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(3, 44)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(580, 85)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Navy
        Me.Label30.Location = New System.Drawing.Point(7, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(316, 14)
        Me.Label30.TabIndex = 49
        Me.Label30.Text = "DEIXAR COMO PADRÃO NOS ORÇAMENTOS A EXIBIÇÃO DE:"
        '
        'chkPremioLiquidoPessoas
        '
        Me.chkPremioLiquidoPessoas.AutoSize = True
        Me.chkPremioLiquidoPessoas.Location = New System.Drawing.Point(349, 58)
        Me.chkPremioLiquidoPessoas.Name = "chkPremioLiquidoPessoas"
        Me.chkPremioLiquidoPessoas.Size = New System.Drawing.Size(155, 18)
        Me.chkPremioLiquidoPessoas.TabIndex = 8
        Me.chkPremioLiquidoPessoas.Text = "Prêmios Seguros Pessoais"
        Me.chkPremioLiquidoPessoas.UseVisualStyleBackColor = True
        '
        'chkFranquiaPessoas
        '
        Me.chkFranquiaPessoas.AutoSize = True
        Me.chkFranquiaPessoas.Location = New System.Drawing.Point(349, 34)
        Me.chkFranquiaPessoas.Name = "chkFranquiaPessoas"
        Me.chkFranquiaPessoas.Size = New System.Drawing.Size(165, 18)
        Me.chkFranquiaPessoas.TabIndex = 7
        Me.chkFranquiaPessoas.Text = "Franquias Seguros Pessoais"
        Me.chkFranquiaPessoas.UseVisualStyleBackColor = True
        '
        'chkPremioLiquidoRE
        '
        Me.chkPremioLiquidoRE.AutoSize = True
        Me.chkPremioLiquidoRE.Location = New System.Drawing.Point(179, 60)
        Me.chkPremioLiquidoRE.Name = "chkPremioLiquidoRE"
        Me.chkPremioLiquidoRE.Size = New System.Drawing.Size(119, 18)
        Me.chkPremioLiquidoRE.TabIndex = 6
        Me.chkPremioLiquidoRE.Text = "Prêmios líquidos RE"
        Me.chkPremioLiquidoRE.UseVisualStyleBackColor = True
        '
        'chkPremioLiquido
        '
        Me.chkPremioLiquido.AutoSize = True
        Me.chkPremioLiquido.Location = New System.Drawing.Point(9, 60)
        Me.chkPremioLiquido.Name = "chkPremioLiquido"
        Me.chkPremioLiquido.Size = New System.Drawing.Size(128, 18)
        Me.chkPremioLiquido.TabIndex = 4
        Me.chkPremioLiquido.Text = "Prêmios líquidos Auto"
        Me.chkPremioLiquido.UseVisualStyleBackColor = True
        '
        'chkFranquiaRE
        '
        Me.chkFranquiaRE.AutoSize = True
        Me.chkFranquiaRE.Location = New System.Drawing.Point(179, 36)
        Me.chkFranquiaRE.Name = "chkFranquiaRE"
        Me.chkFranquiaRE.Size = New System.Drawing.Size(90, 18)
        Me.chkFranquiaRE.TabIndex = 5
        Me.chkFranquiaRE.Text = "Franquias RE"
        Me.chkFranquiaRE.UseVisualStyleBackColor = True
        '
        'chkFranquiaAuto
        '
        Me.chkFranquiaAuto.AutoSize = True
        Me.chkFranquiaAuto.Location = New System.Drawing.Point(9, 36)
        Me.chkFranquiaAuto.Name = "chkFranquiaAuto"
        Me.chkFranquiaAuto.Size = New System.Drawing.Size(99, 18)
        Me.chkFranquiaAuto.TabIndex = 3
        Me.chkFranquiaAuto.Text = "Franquias Auto"
        Me.chkFranquiaAuto.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtPrefixo)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(3, 129)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(580, 60)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(57, 31)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(489, 25)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "O prefixo só será utilizado na exibição impressa ou por email. Internamente no si" & _
            "stema o orçamento sempre irá aparecer sem o número do prefixo."
        '
        'txtPrefixo
        '
        Me.txtPrefixo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrefixo.Location = New System.Drawing.Point(6, 31)
        Me.txtPrefixo.MaxLength = 3
        Me.txtPrefixo.Name = "txtPrefixo"
        Me.txtPrefixo.Size = New System.Drawing.Size(45, 22)
        Me.txtPrefixo.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(6, 11)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(398, 20)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Utilizar o seguinte prefixo no número do orçamento para exibição ao cliente"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.chkCarrega)
        Me.GroupBox5.Controls.Add(Me.cmbCarrega)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(3, 189)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(580, 47)
        Me.GroupBox5.TabIndex = 38
        Me.GroupBox5.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(27, 31)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(230, 12)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Está configuração é independente para cada estação."
        '
        'chkCarrega
        '
        Me.chkCarrega.Location = New System.Drawing.Point(9, 12)
        Me.chkCarrega.Name = "chkCarrega"
        Me.chkCarrega.Size = New System.Drawing.Size(469, 19)
        Me.chkCarrega.TabIndex = 10
        Me.chkCarrega.Text = "Determinar a quantidade de orçamentos a serem carregados na tela ao entrar no sis" & _
            "tema."
        Me.chkCarrega.UseVisualStyleBackColor = True
        '
        'cmbCarrega
        '
        Me.cmbCarrega.EditValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.cmbCarrega.Location = New System.Drawing.Point(484, 15)
        Me.cmbCarrega.Name = "cmbCarrega"
        Me.cmbCarrega.Properties.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCarrega.Properties.Appearance.Options.UseFont = True
        Me.cmbCarrega.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.cmbCarrega.Properties.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.cmbCarrega.Properties.IsFloatValue = False
        Me.cmbCarrega.Properties.Mask.EditMask = "N00"
        Me.cmbCarrega.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.cmbCarrega.Properties.MaxLength = 3
        Me.cmbCarrega.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.cmbCarrega.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cmbCarrega.Size = New System.Drawing.Size(62, 25)
        Me.cmbCarrega.TabIndex = 11
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.chkLogoSegE)
        Me.GroupBox12.Controls.Add(Me.chkLogoSegI)
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox12.Location = New System.Drawing.Point(3, 236)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(580, 53)
        Me.GroupBox12.TabIndex = 47
        Me.GroupBox12.TabStop = False
        '
        'chkLogoSegE
        '
        Me.chkLogoSegE.Location = New System.Drawing.Point(9, 30)
        Me.chkLogoSegE.Name = "chkLogoSegE"
        Me.chkLogoSegE.Size = New System.Drawing.Size(391, 18)
        Me.chkLogoSegE.TabIndex = 13
        Me.chkLogoSegE.Text = "Exibir logotipos das seguradoras nos orçamentos enviados por email"
        Me.chkLogoSegE.UseVisualStyleBackColor = True
        '
        'chkLogoSegI
        '
        Me.chkLogoSegI.Location = New System.Drawing.Point(9, 9)
        Me.chkLogoSegI.Name = "chkLogoSegI"
        Me.chkLogoSegI.Size = New System.Drawing.Size(391, 18)
        Me.chkLogoSegI.TabIndex = 12
        Me.chkLogoSegI.Text = "Exibir logotipos das seguradoras nos orçamentos impressos"
        Me.chkLogoSegI.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkGridEmail)
        Me.GroupBox2.Controls.Add(Me.chkGridImp)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 290)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(292, 52)
        Me.GroupBox2.TabIndex = 61
        Me.GroupBox2.TabStop = False
        '
        'chkGridEmail
        '
        Me.chkGridEmail.AutoSize = True
        Me.chkGridEmail.Location = New System.Drawing.Point(9, 31)
        Me.chkGridEmail.Name = "chkGridEmail"
        Me.chkGridEmail.Size = New System.Drawing.Size(257, 18)
        Me.chkGridEmail.TabIndex = 15
        Me.chkGridEmail.Text = "Exibir grade nos orçamentos enviados por email"
        Me.chkGridEmail.UseVisualStyleBackColor = True
        '
        'chkGridImp
        '
        Me.chkGridImp.AutoSize = True
        Me.chkGridImp.Location = New System.Drawing.Point(9, 9)
        Me.chkGridImp.Name = "chkGridImp"
        Me.chkGridImp.Size = New System.Drawing.Size(217, 18)
        Me.chkGridImp.TabIndex = 14
        Me.chkGridImp.Text = "Exibir grade nos orçamentos impressos"
        Me.chkGridImp.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.fraLogoI)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.fraCabecI)
        Me.TabPage3.Controls.Add(Me.fraFraseI)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(586, 462)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Logotipo Impressão"
        '
        'fraLogoI
        '
        Me.fraLogoI.Controls.Add(Me.webLogoi)
        Me.fraLogoI.Controls.Add(Me.txtArqI)
        Me.fraLogoI.Controls.Add(Me.cmdBuscaLogoI)
        Me.fraLogoI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fraLogoI.Location = New System.Drawing.Point(3, 86)
        Me.fraLogoI.Name = "fraLogoI"
        Me.fraLogoI.Size = New System.Drawing.Size(580, 373)
        Me.fraLogoI.TabIndex = 4
        Me.fraLogoI.TabStop = False
        '
        'webLogoi
        '
        Me.webLogoi.Location = New System.Drawing.Point(10, 15)
        Me.webLogoi.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webLogoi.Name = "webLogoi"
        Me.webLogoi.Size = New System.Drawing.Size(564, 307)
        Me.webLogoi.TabIndex = 24
        '
        'txtArqI
        '
        Me.txtArqI.Location = New System.Drawing.Point(6, 347)
        Me.txtArqI.Name = "txtArqI"
        Me.txtArqI.Size = New System.Drawing.Size(282, 20)
        Me.txtArqI.TabIndex = 22
        Me.txtArqI.Visible = False
        '
        'cmdBuscaLogoI
        '
        Me.cmdBuscaLogoI.Image = CType(resources.GetObject("cmdBuscaLogoI.Image"), System.Drawing.Image)
        Me.cmdBuscaLogoI.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdBuscaLogoI.Location = New System.Drawing.Point(483, 326)
        Me.cmdBuscaLogoI.Name = "cmdBuscaLogoI"
        Me.cmdBuscaLogoI.Size = New System.Drawing.Size(91, 41)
        Me.cmdBuscaLogoI.TabIndex = 21
        Me.cmdBuscaLogoI.Text = "Buscar Logo"
        Me.cmdBuscaLogoI.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdBuscaLogoI.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdBuscaLogoI.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.optIlogo)
        Me.GroupBox6.Controls.Add(Me.optIfrase)
        Me.GroupBox6.Controls.Add(Me.optIespaco)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(580, 83)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        '
        'optIlogo
        '
        Me.optIlogo.AutoSize = True
        Me.optIlogo.Checked = True
        Me.optIlogo.Location = New System.Drawing.Point(6, 13)
        Me.optIlogo.Name = "optIlogo"
        Me.optIlogo.Size = New System.Drawing.Size(220, 18)
        Me.optIlogo.TabIndex = 0
        Me.optIlogo.TabStop = True
        Me.optIlogo.Text = "Usar logotipo da Corretora no cabeçalho"
        Me.optIlogo.UseVisualStyleBackColor = True
        '
        'optIfrase
        '
        Me.optIfrase.AutoSize = True
        Me.optIfrase.Location = New System.Drawing.Point(6, 36)
        Me.optIfrase.Name = "optIfrase"
        Me.optIfrase.Size = New System.Drawing.Size(126, 18)
        Me.optIfrase.TabIndex = 2
        Me.optIfrase.Text = "Utilizar frase digitada"
        Me.optIfrase.UseVisualStyleBackColor = True
        '
        'optIespaco
        '
        Me.optIespaco.AutoSize = True
        Me.optIespaco.Location = New System.Drawing.Point(6, 59)
        Me.optIespaco.Name = "optIespaco"
        Me.optIespaco.Size = New System.Drawing.Size(209, 18)
        Me.optIespaco.TabIndex = 1
        Me.optIespaco.Text = "Deixar espaço do cabeçalho e rodapé"
        Me.optIespaco.UseVisualStyleBackColor = True
        '
        'fraCabecI
        '
        Me.fraCabecI.Controls.Add(Me.GroupBox11)
        Me.fraCabecI.Controls.Add(Me.GroupBox10)
        Me.fraCabecI.Location = New System.Drawing.Point(6, 92)
        Me.fraCabecI.Name = "fraCabecI"
        Me.fraCabecI.Size = New System.Drawing.Size(418, 316)
        Me.fraCabecI.TabIndex = 22
        Me.fraCabecI.TabStop = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label27)
        Me.GroupBox11.Controls.Add(Me.cmbRodape)
        Me.GroupBox11.Location = New System.Drawing.Point(7, 70)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(402, 45)
        Me.GroupBox11.TabIndex = 9
        Me.GroupBox11.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(9, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(167, 14)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "Altura do Rodapé em centímetros"
        '
        'cmbRodape
        '
        Me.cmbRodape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRodape.FormattingEnabled = True
        Me.cmbRodape.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cmbRodape.Location = New System.Drawing.Point(196, 13)
        Me.cmbRodape.Name = "cmbRodape"
        Me.cmbRodape.Size = New System.Drawing.Size(68, 22)
        Me.cmbRodape.TabIndex = 6
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label26)
        Me.GroupBox10.Controls.Add(Me.cmbCabecalho)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(402, 45)
        Me.GroupBox10.TabIndex = 8
        Me.GroupBox10.TabStop = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(9, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(181, 14)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "Altura do Cabeçalho em centímetros"
        '
        'cmbCabecalho
        '
        Me.cmbCabecalho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCabecalho.FormattingEnabled = True
        Me.cmbCabecalho.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.cmbCabecalho.Location = New System.Drawing.Point(196, 13)
        Me.cmbCabecalho.Name = "cmbCabecalho"
        Me.cmbCabecalho.Size = New System.Drawing.Size(68, 22)
        Me.cmbCabecalho.TabIndex = 6
        '
        'fraFraseI
        '
        Me.fraFraseI.Controls.Add(Me.GroupBox9)
        Me.fraFraseI.Controls.Add(Me.GroupBox8)
        Me.fraFraseI.Controls.Add(Me.GroupBox7)
        Me.fraFraseI.Location = New System.Drawing.Point(6, 92)
        Me.fraFraseI.Name = "fraFraseI"
        Me.fraFraseI.Size = New System.Drawing.Size(418, 316)
        Me.fraFraseI.TabIndex = 21
        Me.fraFraseI.TabStop = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Controls.Add(Me.Label25)
        Me.GroupBox9.Controls.Add(Me.chkNegrito3)
        Me.GroupBox9.Controls.Add(Me.txtLinha3)
        Me.GroupBox9.Controls.Add(Me.cmbLinha3)
        Me.GroupBox9.Controls.Add(Me.chkItalico3)
        Me.GroupBox9.Location = New System.Drawing.Point(9, 144)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(403, 62)
        Me.GroupBox9.TabIndex = 7
        Me.GroupBox9.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(263, 11)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 14)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "Tamanho"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 11)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 14)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Texto Linha 3"
        '
        'chkNegrito3
        '
        Me.chkNegrito3.Location = New System.Drawing.Point(340, 15)
        Me.chkNegrito3.Name = "chkNegrito3"
        Me.chkNegrito3.Size = New System.Drawing.Size(60, 20)
        Me.chkNegrito3.TabIndex = 2
        Me.chkNegrito3.Text = "Negrito"
        Me.chkNegrito3.UseVisualStyleBackColor = True
        '
        'txtLinha3
        '
        Me.txtLinha3.Location = New System.Drawing.Point(9, 29)
        Me.txtLinha3.Name = "txtLinha3"
        Me.txtLinha3.Size = New System.Drawing.Size(251, 20)
        Me.txtLinha3.TabIndex = 0
        '
        'cmbLinha3
        '
        Me.cmbLinha3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLinha3.FormattingEnabled = True
        Me.cmbLinha3.Items.AddRange(New Object() {"Grande", "Média", "Pequena"})
        Me.cmbLinha3.Location = New System.Drawing.Point(266, 27)
        Me.cmbLinha3.Name = "cmbLinha3"
        Me.cmbLinha3.Size = New System.Drawing.Size(68, 22)
        Me.cmbLinha3.TabIndex = 1
        '
        'chkItalico3
        '
        Me.chkItalico3.AutoSize = True
        Me.chkItalico3.Location = New System.Drawing.Point(340, 34)
        Me.chkItalico3.Name = "chkItalico3"
        Me.chkItalico3.Size = New System.Drawing.Size(53, 18)
        Me.chkItalico3.TabIndex = 3
        Me.chkItalico3.Text = "Itálico"
        Me.chkItalico3.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.chkNegrito2)
        Me.GroupBox8.Controls.Add(Me.txtLinha2)
        Me.GroupBox8.Controls.Add(Me.cmbLinha2)
        Me.GroupBox8.Controls.Add(Me.chkItalico2)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 76)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(403, 62)
        Me.GroupBox8.TabIndex = 6
        Me.GroupBox8.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(263, 11)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 14)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Tamanho"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 14)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Texto Linha 2"
        '
        'chkNegrito2
        '
        Me.chkNegrito2.Location = New System.Drawing.Point(340, 15)
        Me.chkNegrito2.Name = "chkNegrito2"
        Me.chkNegrito2.Size = New System.Drawing.Size(60, 20)
        Me.chkNegrito2.TabIndex = 2
        Me.chkNegrito2.Text = "Negrito"
        Me.chkNegrito2.UseVisualStyleBackColor = True
        '
        'txtLinha2
        '
        Me.txtLinha2.Location = New System.Drawing.Point(9, 29)
        Me.txtLinha2.Name = "txtLinha2"
        Me.txtLinha2.Size = New System.Drawing.Size(251, 20)
        Me.txtLinha2.TabIndex = 0
        '
        'cmbLinha2
        '
        Me.cmbLinha2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLinha2.FormattingEnabled = True
        Me.cmbLinha2.Items.AddRange(New Object() {"Grande", "Média", "Pequena"})
        Me.cmbLinha2.Location = New System.Drawing.Point(266, 27)
        Me.cmbLinha2.Name = "cmbLinha2"
        Me.cmbLinha2.Size = New System.Drawing.Size(68, 22)
        Me.cmbLinha2.TabIndex = 1
        '
        'chkItalico2
        '
        Me.chkItalico2.AutoSize = True
        Me.chkItalico2.Location = New System.Drawing.Point(340, 34)
        Me.chkItalico2.Name = "chkItalico2"
        Me.chkItalico2.Size = New System.Drawing.Size(53, 18)
        Me.chkItalico2.TabIndex = 3
        Me.chkItalico2.Text = "Itálico"
        Me.chkItalico2.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.chkNegrito1)
        Me.GroupBox7.Controls.Add(Me.txtLinha1)
        Me.GroupBox7.Controls.Add(Me.cmbLinha1)
        Me.GroupBox7.Controls.Add(Me.chkItalico1)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(403, 62)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(263, 11)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 14)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Tamanho"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 11)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 14)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Texto Linha 1"
        '
        'chkNegrito1
        '
        Me.chkNegrito1.Location = New System.Drawing.Point(340, 15)
        Me.chkNegrito1.Name = "chkNegrito1"
        Me.chkNegrito1.Size = New System.Drawing.Size(60, 20)
        Me.chkNegrito1.TabIndex = 2
        Me.chkNegrito1.Text = "Negrito"
        Me.chkNegrito1.UseVisualStyleBackColor = True
        '
        'txtLinha1
        '
        Me.txtLinha1.Location = New System.Drawing.Point(9, 29)
        Me.txtLinha1.Name = "txtLinha1"
        Me.txtLinha1.Size = New System.Drawing.Size(251, 20)
        Me.txtLinha1.TabIndex = 0
        '
        'cmbLinha1
        '
        Me.cmbLinha1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLinha1.FormattingEnabled = True
        Me.cmbLinha1.Items.AddRange(New Object() {"Grande", "Média", "Pequena"})
        Me.cmbLinha1.Location = New System.Drawing.Point(266, 27)
        Me.cmbLinha1.Name = "cmbLinha1"
        Me.cmbLinha1.Size = New System.Drawing.Size(68, 22)
        Me.cmbLinha1.TabIndex = 1
        '
        'chkItalico1
        '
        Me.chkItalico1.AutoSize = True
        Me.chkItalico1.Location = New System.Drawing.Point(340, 34)
        Me.chkItalico1.Name = "chkItalico1"
        Me.chkItalico1.Size = New System.Drawing.Size(53, 18)
        Me.chkItalico1.TabIndex = 3
        Me.chkItalico1.Text = "Itálico"
        Me.chkItalico1.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.optLogoEmail)
        Me.TabPage4.Controls.Add(Me.optEmailIgualImp)
        Me.TabPage4.Controls.Add(Me.fraLogoEmail)
        Me.TabPage4.Controls.Add(Me.Label28)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(586, 462)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Logotipo Email"
        '
        'Label28
        '
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label28.Location = New System.Drawing.Point(3, 416)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(580, 43)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = resources.GetString("Label28.Text")
        '
        'optLogoEmail
        '
        Me.optLogoEmail.AutoSize = True
        Me.optLogoEmail.Checked = True
        Me.optLogoEmail.Location = New System.Drawing.Point(6, 10)
        Me.optLogoEmail.Name = "optLogoEmail"
        Me.optLogoEmail.Size = New System.Drawing.Size(240, 18)
        Me.optLogoEmail.TabIndex = 6
        Me.optLogoEmail.TabStop = True
        Me.optLogoEmail.Text = "Usar logo diferente para orçamento via email"
        Me.optLogoEmail.UseVisualStyleBackColor = True
        '
        'optEmailIgualImp
        '
        Me.optEmailIgualImp.AutoSize = True
        Me.optEmailIgualImp.Location = New System.Drawing.Point(6, 34)
        Me.optEmailIgualImp.Name = "optEmailIgualImp"
        Me.optEmailIgualImp.Size = New System.Drawing.Size(226, 18)
        Me.optEmailIgualImp.TabIndex = 7
        Me.optEmailIgualImp.Text = "Usar mesmas configuração da impressão"
        Me.optEmailIgualImp.UseVisualStyleBackColor = True
        '
        'fraLogoEmail
        '
        Me.fraLogoEmail.Controls.Add(Me.webLogoEmail)
        Me.fraLogoEmail.Controls.Add(Me.txtLogoEmail)
        Me.fraLogoEmail.Controls.Add(Me.cmdLogoEmail)
        Me.fraLogoEmail.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fraLogoEmail.Location = New System.Drawing.Point(3, 100)
        Me.fraLogoEmail.Name = "fraLogoEmail"
        Me.fraLogoEmail.Size = New System.Drawing.Size(580, 316)
        Me.fraLogoEmail.TabIndex = 5
        Me.fraLogoEmail.TabStop = False
        '
        'webLogoEmail
        '
        Me.webLogoEmail.Location = New System.Drawing.Point(10, 15)
        Me.webLogoEmail.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webLogoEmail.Name = "webLogoEmail"
        Me.webLogoEmail.Size = New System.Drawing.Size(564, 248)
        Me.webLogoEmail.TabIndex = 24
        '
        'txtLogoEmail
        '
        Me.txtLogoEmail.Location = New System.Drawing.Point(10, 269)
        Me.txtLogoEmail.Name = "txtLogoEmail"
        Me.txtLogoEmail.Size = New System.Drawing.Size(282, 20)
        Me.txtLogoEmail.TabIndex = 22
        Me.txtLogoEmail.Visible = False
        '
        'cmdLogoEmail
        '
        Me.cmdLogoEmail.Image = CType(resources.GetObject("cmdLogoEmail.Image"), System.Drawing.Image)
        Me.cmdLogoEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdLogoEmail.Location = New System.Drawing.Point(483, 269)
        Me.cmdLogoEmail.Name = "cmdLogoEmail"
        Me.cmdLogoEmail.Size = New System.Drawing.Size(91, 41)
        Me.cmdLogoEmail.TabIndex = 21
        Me.cmdLogoEmail.Text = "Buscar Logo"
        Me.cmdLogoEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdLogoEmail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdLogoEmail.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.Label31)
        Me.TabPage5.Controls.Add(Me.Label32)
        Me.TabPage5.Controls.Add(Me.txtPorta)
        Me.TabPage5.Controls.Add(Me.chkSSL)
        Me.TabPage5.Controls.Add(Me.fraAnexo)
        Me.TabPage5.Controls.Add(Me.chkAnexo)
        Me.TabPage5.Controls.Add(Me.chkConfirmacao)
        Me.TabPage5.Controls.Add(Me.fraCopia)
        Me.TabPage5.Controls.Add(Me.chkCopiaEmail)
        Me.TabPage5.Controls.Add(Me.Label15)
        Me.TabPage5.Controls.Add(Me.txtSenha)
        Me.TabPage5.Controls.Add(Me.Label14)
        Me.TabPage5.Controls.Add(Me.txtUsuario)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.txtSMTP)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(586, 462)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Servidor de Email"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(410, 129)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(81, 12)
        Me.Label31.TabIndex = 56
        Me.Label31.Text = "* Porta padrão: 25"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(407, 89)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(36, 14)
        Me.Label32.TabIndex = 55
        Me.Label32.Text = "Porta*"
        '
        'txtPorta
        '
        Me.txtPorta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorta.Location = New System.Drawing.Point(410, 106)
        Me.txtPorta.MaxLength = 6
        Me.txtPorta.Name = "txtPorta"
        Me.txtPorta.Size = New System.Drawing.Size(131, 20)
        Me.txtPorta.TabIndex = 54
        '
        'chkSSL
        '
        Me.chkSSL.AutoSize = True
        Me.chkSSL.Location = New System.Drawing.Point(19, 106)
        Me.chkSSL.Name = "chkSSL"
        Me.chkSSL.Size = New System.Drawing.Size(297, 18)
        Me.chkSSL.TabIndex = 53
        Me.chkSSL.Text = "Meu provedor requer uma conexão de segurança (SSL)"
        Me.chkSSL.UseVisualStyleBackColor = True
        '
        'fraAnexo
        '
        Me.fraAnexo.Controls.Add(Me.txtAnexo)
        Me.fraAnexo.Controls.Add(Me.cmdAnexo)
        Me.fraAnexo.Controls.Add(Me.Label34)
        Me.fraAnexo.Controls.Add(Me.Label33)
        Me.fraAnexo.Location = New System.Drawing.Point(10, 294)
        Me.fraAnexo.Name = "fraAnexo"
        Me.fraAnexo.Size = New System.Drawing.Size(537, 123)
        Me.fraAnexo.TabIndex = 47
        Me.fraAnexo.TabStop = False
        Me.fraAnexo.Text = " Nome do Anexo "
        '
        'txtAnexo
        '
        Me.txtAnexo.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtAnexo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnexo.Location = New System.Drawing.Point(9, 19)
        Me.txtAnexo.MaxLength = 50
        Me.txtAnexo.Multiline = True
        Me.txtAnexo.Name = "txtAnexo"
        Me.txtAnexo.ReadOnly = True
        Me.txtAnexo.Size = New System.Drawing.Size(426, 47)
        Me.txtAnexo.TabIndex = 42
        '
        'cmdAnexo
        '
        Me.cmdAnexo.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnexo.Image = CType(resources.GetObject("cmdAnexo.Image"), System.Drawing.Image)
        Me.cmdAnexo.Location = New System.Drawing.Point(441, 19)
        Me.cmdAnexo.Name = "cmdAnexo"
        Me.cmdAnexo.Size = New System.Drawing.Size(90, 47)
        Me.cmdAnexo.TabIndex = 21
        Me.cmdAnexo.Text = "Selecionar Arquivo"
        Me.cmdAnexo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAnexo.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(6, 91)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(465, 29)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "Para usar um anexo que funcione em todas as estações, salve o mesmo na pasta do C" & _
            "lickSeg (C:\PRISATEC) de todas as estações, e faça a seleção do arquivo a partir " & _
            "desta pasta."
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 77)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(31, 14)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "Dica:"
        '
        'chkAnexo
        '
        Me.chkAnexo.Location = New System.Drawing.Point(19, 271)
        Me.chkAnexo.Name = "chkAnexo"
        Me.chkAnexo.Size = New System.Drawing.Size(395, 20)
        Me.chkAnexo.TabIndex = 46
        Me.chkAnexo.Text = "Desejo inserir um anexo padrão nos orçamentos enviados por email"
        Me.chkAnexo.UseVisualStyleBackColor = True
        '
        'chkConfirmacao
        '
        Me.chkConfirmacao.Location = New System.Drawing.Point(19, 156)
        Me.chkConfirmacao.Name = "chkConfirmacao"
        Me.chkConfirmacao.Size = New System.Drawing.Size(395, 20)
        Me.chkConfirmacao.TabIndex = 39
        Me.chkConfirmacao.Text = "Solicitar confirmação de recebimento das mensagem enviadas"
        Me.chkConfirmacao.UseVisualStyleBackColor = True
        '
        'fraCopia
        '
        Me.fraCopia.Controls.Add(Me.Label16)
        Me.fraCopia.Controls.Add(Me.txtCopiaEmail)
        Me.fraCopia.Location = New System.Drawing.Point(10, 199)
        Me.fraCopia.Name = "fraCopia"
        Me.fraCopia.Size = New System.Drawing.Size(540, 62)
        Me.fraCopia.TabIndex = 45
        Me.fraCopia.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(187, 14)
        Me.Label16.TabIndex = 44
        Me.Label16.Text = "Conta de Email para envio das cópias"
        '
        'txtCopiaEmail
        '
        Me.txtCopiaEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtCopiaEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiaEmail.Location = New System.Drawing.Point(11, 33)
        Me.txtCopiaEmail.MaxLength = 50
        Me.txtCopiaEmail.Name = "txtCopiaEmail"
        Me.txtCopiaEmail.Size = New System.Drawing.Size(523, 20)
        Me.txtCopiaEmail.TabIndex = 41
        '
        'chkCopiaEmail
        '
        Me.chkCopiaEmail.Location = New System.Drawing.Point(19, 177)
        Me.chkCopiaEmail.Name = "chkCopiaEmail"
        Me.chkCopiaEmail.Size = New System.Drawing.Size(529, 27)
        Me.chkCopiaEmail.TabIndex = 40
        Me.chkCopiaEmail.Text = "Desejo enviar cópia de todos os orçamentos para uma conta de email de minha escolh" & _
            "a"
        Me.chkCopiaEmail.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(407, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 14)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "Senha da Conta"
        '
        'txtSenha
        '
        Me.txtSenha.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenha.Location = New System.Drawing.Point(410, 63)
        Me.txtSenha.MaxLength = 50
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenha.Size = New System.Drawing.Size(132, 20)
        Me.txtSenha.TabIndex = 38
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 14)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "Usuário da Conta"
        '
        'txtUsuario
        '
        Me.txtUsuario.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuario.Location = New System.Drawing.Point(13, 63)
        Me.txtUsuario.MaxLength = 50
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(391, 20)
        Me.txtUsuario.TabIndex = 37
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 14)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Seu servidor de SMTP"
        '
        'txtSMTP
        '
        Me.txtSMTP.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtSMTP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSMTP.Location = New System.Drawing.Point(13, 23)
        Me.txtSMTP.MaxLength = 50
        Me.txtSMTP.Name = "txtSMTP"
        Me.txtSMTP.Size = New System.Drawing.Size(529, 20)
        Me.txtSMTP.TabIndex = 36
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdSalvar.Image = CType(resources.GetObject("cmdSalvar.Image"), System.Drawing.Image)
        Me.cmdSalvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSalvar.Location = New System.Drawing.Point(3, 16)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(85, 46)
        Me.cmdSalvar.TabIndex = 20
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdVoltar.Image = CType(resources.GetObject("cmdVoltar.Image"), System.Drawing.Image)
        Me.cmdVoltar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdVoltar.Location = New System.Drawing.Point(510, 16)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(81, 46)
        Me.cmdVoltar.TabIndex = 19
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdVoltar.UseVisualStyleBackColor = True
        '
        'ofdLogoI
        '
        Me.ofdLogoI.FileName = "OpenFileDialog1"
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAjuda.Location = New System.Drawing.Point(88, 16)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(80, 46)
        Me.cmdAjuda.TabIndex = 21
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.cmdVoltar)
        Me.GroupBox14.Controls.Add(Me.cmdAjuda)
        Me.GroupBox14.Controls.Add(Me.cmdSalvar)
        Me.GroupBox14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox14.Location = New System.Drawing.Point(0, 507)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(594, 65)
        Me.GroupBox14.TabIndex = 22
        Me.GroupBox14.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 430)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(465, 14)
        Me.Label35.TabIndex = 65
        Me.Label35.Text = "Texto utilizado para identificar as FORMAS DE PAGAMENTO nos orçamentos impressos e" & _
            " email"
        '
        'txtTextoForma
        '
        Me.txtTextoForma.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTextoForma.Location = New System.Drawing.Point(9, 447)
        Me.txtTextoForma.MaxLength = 25
        Me.txtTextoForma.Name = "txtTextoForma"
        Me.txtTextoForma.Size = New System.Drawing.Size(569, 20)
        Me.txtTextoForma.TabIndex = 64
        '
        'frmPreferencias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(594, 572)
        Me.Controls.Add(Me.tabPreferencias)
        Me.Controls.Add(Me.GroupBox14)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPreferencias"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preferências"
        Me.tabPreferencias.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.cmbTolerancia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.cmbCarrega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.fraLogoI.ResumeLayout(False)
        Me.fraLogoI.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.fraCabecI.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.fraFraseI.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.fraLogoEmail.ResumeLayout(False)
        Me.fraLogoEmail.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.fraAnexo.ResumeLayout(False)
        Me.fraAnexo.PerformLayout()
        Me.fraCopia.ResumeLayout(False)
        Me.fraCopia.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

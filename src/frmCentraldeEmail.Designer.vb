<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCentraldeEmail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCentraldeEmail))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblCliente = New System.Windows.Forms.Label
        Me.lblCodOrc = New System.Windows.Forms.Label
        Me.lblRamo = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblCopiaPadronizada = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMensagem = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtCopia = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtRef = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDe = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPara = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkGrid = New System.Windows.Forms.CheckBox
        Me.chkConfirmacao = New System.Windows.Forms.CheckBox
        Me.chkAssinatura = New System.Windows.Forms.CheckBox
        Me.cmbCor = New System.Windows.Forms.ComboBox
        Me.pnlColuna2 = New System.Windows.Forms.Panel
        Me.pnlColuna1 = New System.Windows.Forms.Panel
        Me.pnlLinha3 = New System.Windows.Forms.Panel
        Me.pnlLinha2 = New System.Windows.Forms.Panel
        Me.chkLogo = New System.Windows.Forms.CheckBox
        Me.pnlLinha1 = New System.Windows.Forms.Panel
        Me.pnlTit = New System.Windows.Forms.Panel
        Me.lblTit = New System.Windows.Forms.Label
        Me.pnlDes = New System.Windows.Forms.Panel
        Me.lblDes = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.fraProvedorDemo = New System.Windows.Forms.GroupBox
        Me.optProvedor3 = New System.Windows.Forms.RadioButton
        Me.optProvedor1 = New System.Windows.Forms.RadioButton
        Me.pnlForma = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.optEnvio1 = New System.Windows.Forms.RadioButton
        Me.optEnvio2 = New System.Windows.Forms.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.cmdExcluir = New System.Windows.Forms.Button
        Me.cmdIncluir = New System.Windows.Forms.Button
        Me.dbg = New System.Windows.Forms.DataGridView
        Me.ANEXO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.cmdCancela = New System.Windows.Forms.Button
        Me.cmdEnviar = New System.Windows.Forms.Button
        Me.ofdAnexo = New System.Windows.Forms.OpenFileDialog
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlTit.SuspendLayout()
        Me.pnlDes.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.fraProvedorDemo.SuspendLayout()
        Me.pnlForma.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.CadetBlue
        Me.Panel2.Controls.Add(Me.lblCliente)
        Me.Panel2.Controls.Add(Me.lblCodOrc)
        Me.Panel2.Controls.Add(Me.lblRamo)
        Me.Panel2.Location = New System.Drawing.Point(9, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(963, 47)
        Me.Panel2.TabIndex = 7
        '
        'lblCliente
        '
        Me.lblCliente.BackColor = System.Drawing.Color.Transparent
        Me.lblCliente.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.ForeColor = System.Drawing.Color.White
        Me.lblCliente.Location = New System.Drawing.Point(3, 1)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(385, 27)
        Me.lblCliente.TabIndex = 2
        Me.lblCliente.Text = "Label1"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodOrc
        '
        Me.lblCodOrc.BackColor = System.Drawing.Color.Transparent
        Me.lblCodOrc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodOrc.ForeColor = System.Drawing.Color.White
        Me.lblCodOrc.Location = New System.Drawing.Point(3, 21)
        Me.lblCodOrc.Name = "lblCodOrc"
        Me.lblCodOrc.Size = New System.Drawing.Size(267, 26)
        Me.lblCodOrc.TabIndex = 1
        Me.lblCodOrc.Text = "lblCodOrc"
        Me.lblCodOrc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRamo
        '
        Me.lblRamo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRamo.BackColor = System.Drawing.Color.Transparent
        Me.lblRamo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRamo.ForeColor = System.Drawing.Color.White
        Me.lblRamo.Location = New System.Drawing.Point(743, 1)
        Me.lblRamo.Name = "lblRamo"
        Me.lblRamo.Size = New System.Drawing.Size(217, 27)
        Me.lblRamo.TabIndex = 0
        Me.lblRamo.Text = "lblRamo"
        Me.lblRamo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(9, 68)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(963, 519)
        Me.TabControl1.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtMensagem)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtCopia)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtRef)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtDe)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtPara)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(955, 492)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Geral"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lblCopiaPadronizada)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(10, 442)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(937, 44)
        Me.GroupBox2.TabIndex = 124
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Envio de cópia padronizada para:"
        '
        'lblCopiaPadronizada
        '
        Me.lblCopiaPadronizada.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCopiaPadronizada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopiaPadronizada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCopiaPadronizada.Location = New System.Drawing.Point(6, 14)
        Me.lblCopiaPadronizada.Name = "lblCopiaPadronizada"
        Me.lblCopiaPadronizada.Size = New System.Drawing.Size(925, 27)
        Me.lblCopiaPadronizada.TabIndex = 0
        Me.lblCopiaPadronizada.Text = "lblCopiaPadronizada"
        Me.lblCopiaPadronizada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(215, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(330, 14)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "Cabeçalho da Mensagem (Texto para aparcer antes do orçamento)"
        '
        'txtMensagem
        '
        Me.txtMensagem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMensagem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensagem.Location = New System.Drawing.Point(218, 173)
        Me.txtMensagem.Multiline = True
        Me.txtMensagem.Name = "txtMensagem"
        Me.txtMensagem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMensagem.Size = New System.Drawing.Size(729, 263)
        Me.txtMensagem.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(215, 101)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(300, 14)
        Me.Label7.TabIndex = 121
        Me.Label7.Text = "Com cópia para: (separar endereços com ponto e vírgula (;))"
        '
        'txtCopia
        '
        Me.txtCopia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCopia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopia.Location = New System.Drawing.Point(218, 118)
        Me.txtCopia.Multiline = True
        Me.txtCopia.Name = "txtCopia"
        Me.txtCopia.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCopia.Size = New System.Drawing.Size(729, 33)
        Me.txtCopia.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(215, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 14)
        Me.Label5.TabIndex = 120
        Me.Label5.Text = "Assunto"
        '
        'txtRef
        '
        Me.txtRef.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRef.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRef.Location = New System.Drawing.Point(218, 75)
        Me.txtRef.MaxLength = 40
        Me.txtRef.Name = "txtRef"
        Me.txtRef.Size = New System.Drawing.Size(729, 20)
        Me.txtRef.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(673, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 14)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "De:"
        '
        'txtDe
        '
        Me.txtDe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDe.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDe.Location = New System.Drawing.Point(676, 24)
        Me.txtDe.MaxLength = 100
        Me.txtDe.Multiline = True
        Me.txtDe.Name = "txtDe"
        Me.txtDe.Size = New System.Drawing.Size(271, 31)
        Me.txtDe.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(215, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 14)
        Me.Label1.TabIndex = 114
        Me.Label1.Text = "Para:"
        '
        'txtPara
        '
        Me.txtPara.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPara.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPara.Location = New System.Drawing.Point(218, 24)
        Me.txtPara.MaxLength = 100
        Me.txtPara.Multiline = True
        Me.txtPara.Name = "txtPara"
        Me.txtPara.Size = New System.Drawing.Size(452, 31)
        Me.txtPara.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkGrid)
        Me.GroupBox1.Controls.Add(Me.chkConfirmacao)
        Me.GroupBox1.Controls.Add(Me.chkAssinatura)
        Me.GroupBox1.Controls.Add(Me.cmbCor)
        Me.GroupBox1.Controls.Add(Me.pnlColuna2)
        Me.GroupBox1.Controls.Add(Me.pnlColuna1)
        Me.GroupBox1.Controls.Add(Me.pnlLinha3)
        Me.GroupBox1.Controls.Add(Me.pnlLinha2)
        Me.GroupBox1.Controls.Add(Me.chkLogo)
        Me.GroupBox1.Controls.Add(Me.pnlLinha1)
        Me.GroupBox1.Controls.Add(Me.pnlTit)
        Me.GroupBox1.Controls.Add(Me.pnlDes)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(197, 425)
        Me.GroupBox1.TabIndex = 113
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cor do Orçamento"
        '
        'chkGrid
        '
        Me.chkGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGrid.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkGrid.Location = New System.Drawing.Point(11, 265)
        Me.chkGrid.Name = "chkGrid"
        Me.chkGrid.Size = New System.Drawing.Size(167, 32)
        Me.chkGrid.TabIndex = 44
        Me.chkGrid.Text = "Exibir grade no orçamento"
        Me.chkGrid.UseVisualStyleBackColor = True
        '
        'chkConfirmacao
        '
        Me.chkConfirmacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConfirmacao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkConfirmacao.Location = New System.Drawing.Point(11, 226)
        Me.chkConfirmacao.Name = "chkConfirmacao"
        Me.chkConfirmacao.Size = New System.Drawing.Size(167, 39)
        Me.chkConfirmacao.TabIndex = 43
        Me.chkConfirmacao.Text = "Solicitar confirmação de leitura"
        Me.chkConfirmacao.UseVisualStyleBackColor = True
        '
        'chkAssinatura
        '
        Me.chkAssinatura.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAssinatura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkAssinatura.Location = New System.Drawing.Point(11, 190)
        Me.chkAssinatura.Name = "chkAssinatura"
        Me.chkAssinatura.Size = New System.Drawing.Size(167, 41)
        Me.chkAssinatura.TabIndex = 42
        Me.chkAssinatura.Text = "Exibir assinatura do produtor no orçamento"
        Me.chkAssinatura.UseVisualStyleBackColor = True
        '
        'cmbCor
        '
        Me.cmbCor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCor.FormattingEnabled = True
        Me.cmbCor.Location = New System.Drawing.Point(13, 19)
        Me.cmbCor.Name = "cmbCor"
        Me.cmbCor.Size = New System.Drawing.Size(168, 22)
        Me.cmbCor.TabIndex = 8
        '
        'pnlColuna2
        '
        Me.pnlColuna2.BackColor = System.Drawing.Color.Black
        Me.pnlColuna2.Location = New System.Drawing.Point(178, 47)
        Me.pnlColuna2.Name = "pnlColuna2"
        Me.pnlColuna2.Size = New System.Drawing.Size(2, 93)
        Me.pnlColuna2.TabIndex = 41
        '
        'pnlColuna1
        '
        Me.pnlColuna1.BackColor = System.Drawing.Color.Black
        Me.pnlColuna1.Location = New System.Drawing.Point(12, 47)
        Me.pnlColuna1.Name = "pnlColuna1"
        Me.pnlColuna1.Size = New System.Drawing.Size(2, 93)
        Me.pnlColuna1.TabIndex = 40
        '
        'pnlLinha3
        '
        Me.pnlLinha3.BackColor = System.Drawing.Color.Black
        Me.pnlLinha3.Location = New System.Drawing.Point(13, 139)
        Me.pnlLinha3.Name = "pnlLinha3"
        Me.pnlLinha3.Size = New System.Drawing.Size(165, 2)
        Me.pnlLinha3.TabIndex = 39
        '
        'pnlLinha2
        '
        Me.pnlLinha2.BackColor = System.Drawing.Color.Black
        Me.pnlLinha2.Location = New System.Drawing.Point(13, 93)
        Me.pnlLinha2.Name = "pnlLinha2"
        Me.pnlLinha2.Size = New System.Drawing.Size(165, 2)
        Me.pnlLinha2.TabIndex = 38
        '
        'chkLogo
        '
        Me.chkLogo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLogo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkLogo.Location = New System.Drawing.Point(11, 157)
        Me.chkLogo.Name = "chkLogo"
        Me.chkLogo.Size = New System.Drawing.Size(168, 35)
        Me.chkLogo.TabIndex = 9
        Me.chkLogo.Text = "Exibir logotipos das seguradoras no orçamento"
        Me.chkLogo.UseVisualStyleBackColor = True
        '
        'pnlLinha1
        '
        Me.pnlLinha1.BackColor = System.Drawing.Color.Black
        Me.pnlLinha1.Location = New System.Drawing.Point(13, 47)
        Me.pnlLinha1.Name = "pnlLinha1"
        Me.pnlLinha1.Size = New System.Drawing.Size(165, 2)
        Me.pnlLinha1.TabIndex = 37
        '
        'pnlTit
        '
        Me.pnlTit.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlTit.Controls.Add(Me.lblTit)
        Me.pnlTit.Location = New System.Drawing.Point(13, 49)
        Me.pnlTit.Name = "pnlTit"
        Me.pnlTit.Size = New System.Drawing.Size(165, 45)
        Me.pnlTit.TabIndex = 36
        '
        'lblTit
        '
        Me.lblTit.AutoSize = True
        Me.lblTit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTit.Location = New System.Drawing.Point(7, 16)
        Me.lblTit.Name = "lblTit"
        Me.lblTit.Size = New System.Drawing.Size(104, 14)
        Me.lblTit.TabIndex = 35
        Me.lblTit.Text = "TÍTULO DO GRUPO"
        '
        'pnlDes
        '
        Me.pnlDes.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlDes.Controls.Add(Me.lblDes)
        Me.pnlDes.Location = New System.Drawing.Point(13, 95)
        Me.pnlDes.Name = "pnlDes"
        Me.pnlDes.Size = New System.Drawing.Size(165, 45)
        Me.pnlDes.TabIndex = 37
        '
        'lblDes
        '
        Me.lblDes.AutoSize = True
        Me.lblDes.Location = New System.Drawing.Point(7, 15)
        Me.lblDes.Name = "lblDes"
        Me.lblDes.Size = New System.Drawing.Size(86, 14)
        Me.lblDes.TabIndex = 35
        Me.lblDes.Text = "ITEM DO GRUPO"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.fraProvedorDemo)
        Me.TabPage2.Controls.Add(Me.pnlForma)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(955, 492)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Forma de Envio"
        '
        'fraProvedorDemo
        '
        Me.fraProvedorDemo.Controls.Add(Me.optProvedor3)
        Me.fraProvedorDemo.Controls.Add(Me.optProvedor1)
        Me.fraProvedorDemo.Location = New System.Drawing.Point(6, 150)
        Me.fraProvedorDemo.Name = "fraProvedorDemo"
        Me.fraProvedorDemo.Size = New System.Drawing.Size(681, 101)
        Me.fraProvedorDemo.TabIndex = 7
        Me.fraProvedorDemo.TabStop = False
        Me.fraProvedorDemo.Text = " Provedor para Envio "
        '
        'optProvedor3
        '
        Me.optProvedor3.AutoSize = True
        Me.optProvedor3.Location = New System.Drawing.Point(111, 41)
        Me.optProvedor3.Name = "optProvedor3"
        Me.optProvedor3.Size = New System.Drawing.Size(78, 18)
        Me.optProvedor3.TabIndex = 2
        Me.optProvedor3.Text = "Provedor 2"
        Me.optProvedor3.UseVisualStyleBackColor = True
        '
        'optProvedor1
        '
        Me.optProvedor1.AutoSize = True
        Me.optProvedor1.Checked = True
        Me.optProvedor1.Location = New System.Drawing.Point(27, 41)
        Me.optProvedor1.Name = "optProvedor1"
        Me.optProvedor1.Size = New System.Drawing.Size(78, 18)
        Me.optProvedor1.TabIndex = 0
        Me.optProvedor1.TabStop = True
        Me.optProvedor1.Text = "Provedor 1"
        Me.optProvedor1.UseVisualStyleBackColor = True
        '
        'pnlForma
        '
        Me.pnlForma.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlForma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlForma.Controls.Add(Me.Label4)
        Me.pnlForma.Controls.Add(Me.optEnvio1)
        Me.pnlForma.Controls.Add(Me.optEnvio2)
        Me.pnlForma.Location = New System.Drawing.Point(6, 9)
        Me.pnlForma.Name = "pnlForma"
        Me.pnlForma.Size = New System.Drawing.Size(683, 135)
        Me.pnlForma.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(24, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(448, 14)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "O arquivo será gerado na pasta C:\PRISATEC, e o nome do arquivo será ORCAMENTO.HTM"
        '
        'optEnvio1
        '
        Me.optEnvio1.AutoSize = True
        Me.optEnvio1.Checked = True
        Me.optEnvio1.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEnvio1.Location = New System.Drawing.Point(9, 13)
        Me.optEnvio1.Name = "optEnvio1"
        Me.optEnvio1.Size = New System.Drawing.Size(355, 19)
        Me.optEnvio1.TabIndex = 0
        Me.optEnvio1.TabStop = True
        Me.optEnvio1.Text = "Enviar no corpo da mensagem, diretamente pelo PrisaTec"
        Me.optEnvio1.UseVisualStyleBackColor = True
        '
        'optEnvio2
        '
        Me.optEnvio2.AutoSize = True
        Me.optEnvio2.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEnvio2.Location = New System.Drawing.Point(9, 69)
        Me.optEnvio2.Name = "optEnvio2"
        Me.optEnvio2.Size = New System.Drawing.Size(621, 19)
        Me.optEnvio2.TabIndex = 1
        Me.optEnvio2.Text = "Gerar arquivo HTML para selecioná-lo como papel de carta no meu programa de envio " & _
            "de emails padrão."
        Me.optEnvio2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.cmdExcluir)
        Me.TabPage3.Controls.Add(Me.cmdIncluir)
        Me.TabPage3.Controls.Add(Me.dbg)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(955, 492)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Anexos"
        '
        'cmdExcluir
        '
        Me.cmdExcluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExcluir.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcluir.Image = CType(resources.GetObject("cmdExcluir.Image"), System.Drawing.Image)
        Me.cmdExcluir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdExcluir.Location = New System.Drawing.Point(646, 402)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(43, 43)
        Me.cmdExcluir.TabIndex = 14
        Me.cmdExcluir.Text = "Excluir"
        Me.cmdExcluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdExcluir.UseVisualStyleBackColor = True
        '
        'cmdIncluir
        '
        Me.cmdIncluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdIncluir.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncluir.Image = CType(resources.GetObject("cmdIncluir.Image"), System.Drawing.Image)
        Me.cmdIncluir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdIncluir.Location = New System.Drawing.Point(597, 402)
        Me.cmdIncluir.Name = "cmdIncluir"
        Me.cmdIncluir.Size = New System.Drawing.Size(43, 43)
        Me.cmdIncluir.TabIndex = 13
        Me.cmdIncluir.Text = "Incluir"
        Me.cmdIncluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdIncluir.UseVisualStyleBackColor = True
        '
        'dbg
        '
        Me.dbg.AllowUserToAddRows = False
        Me.dbg.AllowUserToDeleteRows = False
        Me.dbg.AllowUserToResizeColumns = False
        Me.dbg.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Beige
        Me.dbg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dbg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ANEXO})
        Me.dbg.Location = New System.Drawing.Point(6, 6)
        Me.dbg.Name = "dbg"
        Me.dbg.RowHeadersVisible = False
        Me.dbg.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg.Size = New System.Drawing.Size(683, 390)
        Me.dbg.TabIndex = 10
        '
        'ANEXO
        '
        Me.ANEXO.HeaderText = "Anexo"
        Me.ANEXO.Name = "ANEXO"
        Me.ANEXO.Width = 660
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(64, 593)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(52, 59)
        Me.cmdAjuda.TabIndex = 114
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'cmdCancela
        '
        Me.cmdCancela.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancela.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.Image = CType(resources.GetObject("cmdCancela.Image"), System.Drawing.Image)
        Me.cmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCancela.Location = New System.Drawing.Point(920, 593)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(52, 59)
        Me.cmdCancela.TabIndex = 112
        Me.cmdCancela.Text = "Voltar"
        Me.cmdCancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancela.UseVisualStyleBackColor = True
        '
        'cmdEnviar
        '
        Me.cmdEnviar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdEnviar.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnviar.Image = CType(resources.GetObject("cmdEnviar.Image"), System.Drawing.Image)
        Me.cmdEnviar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEnviar.Location = New System.Drawing.Point(9, 593)
        Me.cmdEnviar.Name = "cmdEnviar"
        Me.cmdEnviar.Size = New System.Drawing.Size(52, 59)
        Me.cmdEnviar.TabIndex = 111
        Me.cmdEnviar.Text = "Enviar"
        Me.cmdEnviar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEnviar.UseVisualStyleBackColor = True
        '
        'ofdAnexo
        '
        Me.ofdAnexo.FileName = "OpenFileDialog1"
        '
        'frmCentraldeEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(984, 664)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdCancela)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmdEnviar)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(740, 560)
        Me.Name = "frmCentraldeEmail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Central de Email"
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlTit.ResumeLayout(False)
        Me.pnlTit.PerformLayout()
        Me.pnlDes.ResumeLayout(False)
        Me.pnlDes.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.fraProvedorDemo.ResumeLayout(False)
        Me.fraProvedorDemo.PerformLayout()
        Me.pnlForma.ResumeLayout(False)
        Me.pnlForma.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblRamo As System.Windows.Forms.Label
    Friend WithEvents lblCodOrc As System.Windows.Forms.Label
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAssinatura As System.Windows.Forms.CheckBox
    Friend WithEvents cmbCor As System.Windows.Forms.ComboBox
    Friend WithEvents pnlColuna2 As System.Windows.Forms.Panel
    Friend WithEvents pnlColuna1 As System.Windows.Forms.Panel
    Friend WithEvents pnlLinha3 As System.Windows.Forms.Panel
    Friend WithEvents pnlLinha2 As System.Windows.Forms.Panel
    Friend WithEvents chkLogo As System.Windows.Forms.CheckBox
    Friend WithEvents pnlLinha1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTit As System.Windows.Forms.Panel
    Friend WithEvents lblTit As System.Windows.Forms.Label
    Friend WithEvents pnlDes As System.Windows.Forms.Panel
    Friend WithEvents lblDes As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents cmdCancela As System.Windows.Forms.Button
    Friend WithEvents cmdEnviar As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCopia As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtRef As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDe As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPara As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMensagem As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCopiaPadronizada As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents optEnvio2 As System.Windows.Forms.RadioButton
    Friend WithEvents optEnvio1 As System.Windows.Forms.RadioButton
    Friend WithEvents pnlForma As System.Windows.Forms.Panel
    Friend WithEvents chkConfirmacao As System.Windows.Forms.CheckBox
    Friend WithEvents chkGrid As System.Windows.Forms.CheckBox
    Friend WithEvents fraProvedorDemo As System.Windows.Forms.GroupBox
    Friend WithEvents optProvedor1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents dbg As System.Windows.Forms.DataGridView
    Friend WithEvents ANEXO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdExcluir As System.Windows.Forms.Button
    Friend WithEvents cmdIncluir As System.Windows.Forms.Button
    Friend WithEvents ofdAnexo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents optProvedor3 As System.Windows.Forms.RadioButton
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuscaOrcamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuscaOrcamento))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtNumero = New System.Windows.Forms.TextBox
        Me.chkNumero = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dteFinal = New DevExpress.XtraEditors.DateEdit
        Me.dteInicio = New DevExpress.XtraEditors.DateEdit
        Me.chkPeriodo = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cmbRamo = New System.Windows.Forms.ComboBox
        Me.chkRamo = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.cmbCanal = New System.Windows.Forms.ComboBox
        Me.chkCanal = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.cmbStatus = New System.Windows.Forms.ComboBox
        Me.chkStatus = New System.Windows.Forms.CheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.chkEmail = New System.Windows.Forms.CheckBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.txtNome = New System.Windows.Forms.TextBox
        Me.chkNome = New System.Windows.Forms.CheckBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.txtDescricao = New System.Windows.Forms.TextBox
        Me.chkDescricao = New System.Windows.Forms.CheckBox
        Me.cmdCancela = New System.Windows.Forms.Button
        Me.cmdConfirma = New System.Windows.Forms.Button
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.cmbProdutor = New System.Windows.Forms.ComboBox
        Me.chkProdutor = New System.Windows.Forms.CheckBox
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dteFinal.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.txtNumero)
        Me.Panel1.Controls.Add(Me.chkNumero)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(404, 28)
        Me.Panel1.TabIndex = 0
        '
        'txtNumero
        '
        Me.txtNumero.Location = New System.Drawing.Point(188, 5)
        Me.txtNumero.MaxLength = 5
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(100, 20)
        Me.txtNumero.TabIndex = 1
        '
        'chkNumero
        '
        Me.chkNumero.AutoSize = True
        Me.chkNumero.Location = New System.Drawing.Point(7, 7)
        Me.chkNumero.Name = "chkNumero"
        Me.chkNumero.Size = New System.Drawing.Size(109, 18)
        Me.chkNumero.TabIndex = 0
        Me.chkNumero.Text = "Nº do Orçamento"
        Me.chkNumero.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.dteFinal)
        Me.Panel2.Controls.Add(Me.dteInicio)
        Me.Panel2.Controls.Add(Me.chkPeriodo)
        Me.Panel2.Location = New System.Drawing.Point(12, 43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(404, 43)
        Me.Panel2.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(291, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 14)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Até"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(185, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 14)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "De"
        '
        'dteFinal
        '
        Me.dteFinal.EditValue = Nothing
        Me.dteFinal.Location = New System.Drawing.Point(294, 17)
        Me.dteFinal.Name = "dteFinal"
        Me.dteFinal.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.dteFinal.Properties.Appearance.Options.UseBackColor = True
        Me.dteFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteFinal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteFinal.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteFinal.Size = New System.Drawing.Size(100, 20)
        Me.dteFinal.TabIndex = 2
        '
        'dteInicio
        '
        Me.dteInicio.EditValue = Nothing
        Me.dteInicio.Location = New System.Drawing.Point(188, 17)
        Me.dteInicio.Name = "dteInicio"
        Me.dteInicio.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.dteInicio.Properties.Appearance.Options.UseBackColor = True
        Me.dteInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteInicio.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteInicio.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteInicio.Size = New System.Drawing.Size(100, 20)
        Me.dteInicio.TabIndex = 1
        '
        'chkPeriodo
        '
        Me.chkPeriodo.AutoSize = True
        Me.chkPeriodo.Location = New System.Drawing.Point(7, 22)
        Me.chkPeriodo.Name = "chkPeriodo"
        Me.chkPeriodo.Size = New System.Drawing.Size(120, 18)
        Me.chkPeriodo.TabIndex = 0
        Me.chkPeriodo.Text = "Período de Emissão"
        Me.chkPeriodo.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.cmbRamo)
        Me.Panel3.Controls.Add(Me.chkRamo)
        Me.Panel3.Location = New System.Drawing.Point(12, 89)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(404, 28)
        Me.Panel3.TabIndex = 3
        '
        'cmbRamo
        '
        Me.cmbRamo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRamo.FormattingEnabled = True
        Me.cmbRamo.Location = New System.Drawing.Point(188, 3)
        Me.cmbRamo.Name = "cmbRamo"
        Me.cmbRamo.Size = New System.Drawing.Size(206, 22)
        Me.cmbRamo.TabIndex = 1
        '
        'chkRamo
        '
        Me.chkRamo.AutoSize = True
        Me.chkRamo.Location = New System.Drawing.Point(7, 7)
        Me.chkRamo.Name = "chkRamo"
        Me.chkRamo.Size = New System.Drawing.Size(53, 18)
        Me.chkRamo.TabIndex = 0
        Me.chkRamo.Text = "Ramo"
        Me.chkRamo.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.cmbCanal)
        Me.Panel4.Controls.Add(Me.chkCanal)
        Me.Panel4.Location = New System.Drawing.Point(12, 120)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(404, 28)
        Me.Panel4.TabIndex = 4
        '
        'cmbCanal
        '
        Me.cmbCanal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCanal.FormattingEnabled = True
        Me.cmbCanal.Location = New System.Drawing.Point(188, 3)
        Me.cmbCanal.Name = "cmbCanal"
        Me.cmbCanal.Size = New System.Drawing.Size(206, 22)
        Me.cmbCanal.TabIndex = 2
        '
        'chkCanal
        '
        Me.chkCanal.AutoSize = True
        Me.chkCanal.Location = New System.Drawing.Point(7, 7)
        Me.chkCanal.Name = "chkCanal"
        Me.chkCanal.Size = New System.Drawing.Size(103, 18)
        Me.chkCanal.TabIndex = 0
        Me.chkCanal.Text = "Canal de Venda"
        Me.chkCanal.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.Panel12)
        Me.Panel5.Controls.Add(Me.cmbStatus)
        Me.Panel5.Controls.Add(Me.chkStatus)
        Me.Panel5.Location = New System.Drawing.Point(12, 151)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(404, 28)
        Me.Panel5.TabIndex = 5
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Silver
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(404, 2)
        Me.Panel12.TabIndex = 16
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Location = New System.Drawing.Point(188, 3)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(206, 22)
        Me.cmbStatus.TabIndex = 2
        '
        'chkStatus
        '
        Me.chkStatus.AutoSize = True
        Me.chkStatus.Location = New System.Drawing.Point(7, 7)
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.Size = New System.Drawing.Size(128, 18)
        Me.chkStatus.TabIndex = 0
        Me.chkStatus.Text = "Status do Orçamento"
        Me.chkStatus.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.txtEmail)
        Me.Panel6.Controls.Add(Me.chkEmail)
        Me.Panel6.Location = New System.Drawing.Point(12, 214)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(404, 28)
        Me.Panel6.TabIndex = 6
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(188, 5)
        Me.txtEmail.MaxLength = 30
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(206, 20)
        Me.txtEmail.TabIndex = 1
        '
        'chkEmail
        '
        Me.chkEmail.AutoSize = True
        Me.chkEmail.Location = New System.Drawing.Point(7, 7)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(100, 18)
        Me.chkEmail.TabIndex = 0
        Me.chkEmail.Text = "Email do Cliente"
        Me.chkEmail.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.txtNome)
        Me.Panel7.Controls.Add(Me.chkNome)
        Me.Panel7.Location = New System.Drawing.Point(12, 245)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(404, 28)
        Me.Panel7.TabIndex = 7
        '
        'txtNome
        '
        Me.txtNome.Location = New System.Drawing.Point(188, 5)
        Me.txtNome.MaxLength = 30
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(206, 20)
        Me.txtNome.TabIndex = 1
        '
        'chkNome
        '
        Me.chkNome.AutoSize = True
        Me.chkNome.Location = New System.Drawing.Point(7, 7)
        Me.chkNome.Name = "chkNome"
        Me.chkNome.Size = New System.Drawing.Size(146, 18)
        Me.chkNome.TabIndex = 0
        Me.chkNome.Text = "Parte do Nome do Cliente"
        Me.chkNome.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.txtDescricao)
        Me.Panel8.Controls.Add(Me.chkDescricao)
        Me.Panel8.Location = New System.Drawing.Point(12, 276)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(404, 28)
        Me.Panel8.TabIndex = 8
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(188, 5)
        Me.txtDescricao.MaxLength = 30
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(206, 20)
        Me.txtDescricao.TabIndex = 1
        '
        'chkDescricao
        '
        Me.chkDescricao.AutoSize = True
        Me.chkDescricao.Location = New System.Drawing.Point(7, 7)
        Me.chkDescricao.Name = "chkDescricao"
        Me.chkDescricao.Size = New System.Drawing.Size(140, 18)
        Me.chkDescricao.TabIndex = 0
        Me.chkDescricao.Text = "Descrição do Bem/Auto"
        Me.chkDescricao.UseVisualStyleBackColor = True
        '
        'cmdCancela
        '
        Me.cmdCancela.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.Image = CType(resources.GetObject("cmdCancela.Image"), System.Drawing.Image)
        Me.cmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCancela.Location = New System.Drawing.Point(361, 315)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(55, 63)
        Me.cmdCancela.TabIndex = 12
        Me.cmdCancela.Text = "Cancela"
        Me.cmdCancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancela.UseVisualStyleBackColor = True
        '
        'cmdConfirma
        '
        Me.cmdConfirma.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfirma.Image = CType(resources.GetObject("cmdConfirma.Image"), System.Drawing.Image)
        Me.cmdConfirma.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdConfirma.Location = New System.Drawing.Point(12, 315)
        Me.cmdConfirma.Name = "cmdConfirma"
        Me.cmdConfirma.Size = New System.Drawing.Size(55, 63)
        Me.cmdConfirma.TabIndex = 11
        Me.cmdConfirma.Text = "Confirma"
        Me.cmdConfirma.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdConfirma.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Silver
        Me.Panel9.Location = New System.Drawing.Point(12, 41)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(404, 2)
        Me.Panel9.TabIndex = 13
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Silver
        Me.Panel10.Location = New System.Drawing.Point(12, 88)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(404, 2)
        Me.Panel10.TabIndex = 14
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Silver
        Me.Panel11.Location = New System.Drawing.Point(12, 119)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(404, 2)
        Me.Panel11.TabIndex = 15
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Silver
        Me.Panel13.Location = New System.Drawing.Point(12, 181)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(404, 2)
        Me.Panel13.TabIndex = 16
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Silver
        Me.Panel14.Location = New System.Drawing.Point(12, 244)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(404, 2)
        Me.Panel14.TabIndex = 17
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Silver
        Me.Panel15.Location = New System.Drawing.Point(12, 275)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(404, 2)
        Me.Panel15.TabIndex = 18
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Silver
        Me.Panel16.Location = New System.Drawing.Point(12, 307)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(404, 2)
        Me.Panel16.TabIndex = 19
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Silver
        Me.Panel17.Location = New System.Drawing.Point(12, 9)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(404, 2)
        Me.Panel17.TabIndex = 20
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.Silver
        Me.Panel18.Location = New System.Drawing.Point(12, 212)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(404, 2)
        Me.Panel18.TabIndex = 18
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Transparent
        Me.Panel19.Controls.Add(Me.cmbProdutor)
        Me.Panel19.Controls.Add(Me.chkProdutor)
        Me.Panel19.Location = New System.Drawing.Point(12, 182)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(404, 28)
        Me.Panel19.TabIndex = 17
        '
        'cmbProdutor
        '
        Me.cmbProdutor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProdutor.FormattingEnabled = True
        Me.cmbProdutor.Location = New System.Drawing.Point(188, 3)
        Me.cmbProdutor.Name = "cmbProdutor"
        Me.cmbProdutor.Size = New System.Drawing.Size(206, 22)
        Me.cmbProdutor.TabIndex = 2
        '
        'chkProdutor
        '
        Me.chkProdutor.AutoSize = True
        Me.chkProdutor.Location = New System.Drawing.Point(7, 7)
        Me.chkProdutor.Name = "chkProdutor"
        Me.chkProdutor.Size = New System.Drawing.Size(67, 18)
        Me.chkProdutor.TabIndex = 0
        Me.chkProdutor.Text = "Produtor"
        Me.chkProdutor.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(73, 315)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(55, 63)
        Me.cmdAjuda.TabIndex = 114
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmBuscaOrcamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(424, 387)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.cmdCancela)
        Me.Controls.Add(Me.cmdConfirma)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBuscaOrcamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Filtrar Orçamentos"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dteFinal.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkNumero As System.Windows.Forms.CheckBox
    Friend WithEvents txtNumero As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkPeriodo As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chkRamo As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkCanal As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents chkEmail As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents chkNome As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents chkDescricao As System.Windows.Forms.CheckBox
    Friend WithEvents cmdCancela As System.Windows.Forms.Button
    Friend WithEvents cmdConfirma As System.Windows.Forms.Button
    Friend WithEvents dteFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbRamo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents cmbCanal As System.Windows.Forms.ComboBox
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents cmbProdutor As System.Windows.Forms.ComboBox
    Friend WithEvents chkProdutor As System.Windows.Forms.CheckBox
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

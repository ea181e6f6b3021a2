<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCoresManutencao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoresManutencao))
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCor = New System.Windows.Forms.TextBox
        Me.cmdSair = New System.Windows.Forms.Button
        Me.cmdSalvar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbLetratit = New DevExpress.XtraEditors.ColorEdit
        Me.cmbLetraDes = New DevExpress.XtraEditors.ColorEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbFundoTit = New DevExpress.XtraEditors.ColorEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbFundoDes = New DevExpress.XtraEditors.ColorEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbBorda = New DevExpress.XtraEditors.ColorEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnlColuna2 = New System.Windows.Forms.Panel
        Me.pnlColuna1 = New System.Windows.Forms.Panel
        Me.pnlLinha3 = New System.Windows.Forms.Panel
        Me.pnlLinha2 = New System.Windows.Forms.Panel
        Me.pnlLinha1 = New System.Windows.Forms.Panel
        Me.pnlTit = New System.Windows.Forms.Panel
        Me.lblTit = New System.Windows.Forms.Label
        Me.pnlDes = New System.Windows.Forms.Panel
        Me.lblDes = New System.Windows.Forms.Label
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        CType(Me.cmbLetratit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLetraDes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundoTit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundoDes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBorda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pnlTit.SuspendLayout()
        Me.pnlDes.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(121, 14)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Nome do Padrão de Cor"
        '
        'txtCor
        '
        Me.txtCor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCor.Location = New System.Drawing.Point(12, 29)
        Me.txtCor.MaxLength = 15
        Me.txtCor.Name = "txtCor"
        Me.txtCor.Size = New System.Drawing.Size(178, 20)
        Me.txtCor.TabIndex = 1
        '
        'cmdSair
        '
        Me.cmdSair.Image = CType(resources.GetObject("cmdSair.Image"), System.Drawing.Image)
        Me.cmdSair.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSair.Location = New System.Drawing.Point(355, 303)
        Me.cmdSair.Name = "cmdSair"
        Me.cmdSair.Size = New System.Drawing.Size(54, 56)
        Me.cmdSair.TabIndex = 8
        Me.cmdSair.Text = "Voltar"
        Me.cmdSair.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSair.UseVisualStyleBackColor = True
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Image = CType(resources.GetObject("cmdSalvar.Image"), System.Drawing.Image)
        Me.cmdSalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalvar.Location = New System.Drawing.Point(15, 303)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(54, 56)
        Me.cmdSalvar.TabIndex = 7
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 14)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Cor Letra - Título"
        '
        'cmbLetratit
        '
        Me.cmbLetratit.EditValue = System.Drawing.Color.Black
        Me.cmbLetratit.Location = New System.Drawing.Point(15, 89)
        Me.cmbLetratit.Name = "cmbLetratit"
        Me.cmbLetratit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLetratit.Properties.ShowCustomColors = False
        Me.cmbLetratit.Properties.ShowSystemColors = False
        Me.cmbLetratit.Size = New System.Drawing.Size(175, 20)
        Me.cmbLetratit.TabIndex = 2
        '
        'cmbLetraDes
        '
        Me.cmbLetraDes.EditValue = System.Drawing.Color.Black
        Me.cmbLetraDes.Location = New System.Drawing.Point(15, 132)
        Me.cmbLetraDes.Name = "cmbLetraDes"
        Me.cmbLetraDes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLetraDes.Properties.ShowCustomColors = False
        Me.cmbLetraDes.Properties.ShowSystemColors = False
        Me.cmbLetraDes.Size = New System.Drawing.Size(175, 20)
        Me.cmbLetraDes.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 14)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Cor Letra - Descrição"
        '
        'cmbFundoTit
        '
        Me.cmbFundoTit.EditValue = System.Drawing.Color.White
        Me.cmbFundoTit.Location = New System.Drawing.Point(15, 175)
        Me.cmbFundoTit.Name = "cmbFundoTit"
        Me.cmbFundoTit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFundoTit.Properties.ShowCustomColors = False
        Me.cmbFundoTit.Properties.ShowSystemColors = False
        Me.cmbFundoTit.Size = New System.Drawing.Size(175, 20)
        Me.cmbFundoTit.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 158)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 14)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Cor Fundo - Título"
        '
        'cmbFundoDes
        '
        Me.cmbFundoDes.EditValue = System.Drawing.Color.White
        Me.cmbFundoDes.Location = New System.Drawing.Point(15, 218)
        Me.cmbFundoDes.Name = "cmbFundoDes"
        Me.cmbFundoDes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFundoDes.Properties.ShowCustomColors = False
        Me.cmbFundoDes.Properties.ShowSystemColors = False
        Me.cmbFundoDes.Size = New System.Drawing.Size(175, 20)
        Me.cmbFundoDes.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 201)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 14)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Cor Fundo - Descrição"
        '
        'cmbBorda
        '
        Me.cmbBorda.EditValue = System.Drawing.Color.Black
        Me.cmbBorda.Location = New System.Drawing.Point(15, 261)
        Me.cmbBorda.Name = "cmbBorda"
        Me.cmbBorda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBorda.Properties.ShowCustomColors = False
        Me.cmbBorda.Properties.ShowSystemColors = False
        Me.cmbBorda.Size = New System.Drawing.Size(175, 20)
        Me.cmbBorda.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 244)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 14)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "Cor Borda*"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnlColuna2)
        Me.GroupBox1.Controls.Add(Me.pnlColuna1)
        Me.GroupBox1.Controls.Add(Me.pnlLinha3)
        Me.GroupBox1.Controls.Add(Me.pnlLinha2)
        Me.GroupBox1.Controls.Add(Me.pnlLinha1)
        Me.GroupBox1.Controls.Add(Me.pnlTit)
        Me.GroupBox1.Controls.Add(Me.pnlDes)
        Me.GroupBox1.Location = New System.Drawing.Point(209, 83)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(197, 123)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Visualização"
        '
        'pnlColuna2
        '
        Me.pnlColuna2.BackColor = System.Drawing.Color.Black
        Me.pnlColuna2.Location = New System.Drawing.Point(181, 20)
        Me.pnlColuna2.Name = "pnlColuna2"
        Me.pnlColuna2.Size = New System.Drawing.Size(2, 93)
        Me.pnlColuna2.TabIndex = 41
        '
        'pnlColuna1
        '
        Me.pnlColuna1.BackColor = System.Drawing.Color.Black
        Me.pnlColuna1.Location = New System.Drawing.Point(15, 20)
        Me.pnlColuna1.Name = "pnlColuna1"
        Me.pnlColuna1.Size = New System.Drawing.Size(2, 93)
        Me.pnlColuna1.TabIndex = 40
        '
        'pnlLinha3
        '
        Me.pnlLinha3.BackColor = System.Drawing.Color.Black
        Me.pnlLinha3.Location = New System.Drawing.Point(16, 111)
        Me.pnlLinha3.Name = "pnlLinha3"
        Me.pnlLinha3.Size = New System.Drawing.Size(165, 2)
        Me.pnlLinha3.TabIndex = 39
        '
        'pnlLinha2
        '
        Me.pnlLinha2.BackColor = System.Drawing.Color.Black
        Me.pnlLinha2.Location = New System.Drawing.Point(16, 66)
        Me.pnlLinha2.Name = "pnlLinha2"
        Me.pnlLinha2.Size = New System.Drawing.Size(165, 2)
        Me.pnlLinha2.TabIndex = 38
        '
        'pnlLinha1
        '
        Me.pnlLinha1.BackColor = System.Drawing.Color.Black
        Me.pnlLinha1.Location = New System.Drawing.Point(16, 20)
        Me.pnlLinha1.Name = "pnlLinha1"
        Me.pnlLinha1.Size = New System.Drawing.Size(165, 2)
        Me.pnlLinha1.TabIndex = 37
        '
        'pnlTit
        '
        Me.pnlTit.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlTit.Controls.Add(Me.lblTit)
        Me.pnlTit.Location = New System.Drawing.Point(16, 22)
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
        Me.pnlDes.Location = New System.Drawing.Point(16, 68)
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
        'cmdAjuda
        '
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(75, 303)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(55, 56)
        Me.cmdAjuda.TabIndex = 54
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(12, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(394, 3)
        Me.Panel1.TabIndex = 55
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(15, 294)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(394, 3)
        Me.Panel3.TabIndex = 57
        '
        'frmCoresManutencao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(418, 368)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmbBorda)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmbFundoDes)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbFundoTit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbLetraDes)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbLetratit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtCor)
        Me.Controls.Add(Me.cmdSair)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCoresManutencao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Manutenção de Cores"
        CType(Me.cmbLetratit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLetraDes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundoTit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundoDes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBorda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlTit.ResumeLayout(False)
        Me.pnlTit.PerformLayout()
        Me.pnlDes.ResumeLayout(False)
        Me.pnlDes.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCor As System.Windows.Forms.TextBox
    Friend WithEvents cmdSair As System.Windows.Forms.Button
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbLetratit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cmbLetraDes As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbFundoTit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbFundoDes As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbBorda As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlColuna2 As System.Windows.Forms.Panel
    Friend WithEvents pnlColuna1 As System.Windows.Forms.Panel
    Friend WithEvents pnlLinha3 As System.Windows.Forms.Panel
    Friend WithEvents pnlLinha2 As System.Windows.Forms.Panel
    Friend WithEvents pnlLinha1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTit As System.Windows.Forms.Panel
    Friend WithEvents lblTit As System.Windows.Forms.Label
    Friend WithEvents pnlDes As System.Windows.Forms.Panel
    Friend WithEvents lblDes As System.Windows.Forms.Label
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class

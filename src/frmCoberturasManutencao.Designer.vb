<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCoberturasManutencao
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoberturasManutencao))
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNome = New System.Windows.Forms.TextBox
        Me.cmdSair = New System.Windows.Forms.Button
        Me.cmdSalvar = New System.Windows.Forms.Button
        Me.fraTipoDado = New System.Windows.Forms.GroupBox
        Me.optAlfa = New System.Windows.Forms.RadioButton
        Me.optNumerico = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtVlpadrao = New System.Windows.Forms.TextBox
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.fraTipoDado.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 14)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Descrição da Cobertura"
        '
        'txtNome
        '
        Me.txtNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.Location = New System.Drawing.Point(8, 28)
        Me.txtNome.MaxLength = 60
        Me.txtNome.Multiline = True
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(342, 45)
        Me.txtNome.TabIndex = 1
        '
        'cmdSair
        '
        Me.cmdSair.Image = CType(resources.GetObject("cmdSair.Image"), System.Drawing.Image)
        Me.cmdSair.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSair.Location = New System.Drawing.Point(296, 194)
        Me.cmdSair.Name = "cmdSair"
        Me.cmdSair.Size = New System.Drawing.Size(54, 56)
        Me.cmdSair.TabIndex = 4
        Me.cmdSair.Text = "Voltar"
        Me.cmdSair.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSair.UseVisualStyleBackColor = True
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Image = CType(resources.GetObject("cmdSalvar.Image"), System.Drawing.Image)
        Me.cmdSalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalvar.Location = New System.Drawing.Point(8, 194)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(54, 56)
        Me.cmdSalvar.TabIndex = 3
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'fraTipoDado
        '
        Me.fraTipoDado.Controls.Add(Me.optAlfa)
        Me.fraTipoDado.Controls.Add(Me.optNumerico)
        Me.fraTipoDado.Location = New System.Drawing.Point(8, 84)
        Me.fraTipoDado.Name = "fraTipoDado"
        Me.fraTipoDado.Size = New System.Drawing.Size(342, 51)
        Me.fraTipoDado.TabIndex = 34
        Me.fraTipoDado.TabStop = False
        Me.fraTipoDado.Text = " Tipo de Dados"
        '
        'optAlfa
        '
        Me.optAlfa.AutoSize = True
        Me.optAlfa.Checked = True
        Me.optAlfa.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAlfa.Location = New System.Drawing.Point(13, 20)
        Me.optAlfa.Name = "optAlfa"
        Me.optAlfa.Size = New System.Drawing.Size(100, 17)
        Me.optAlfa.TabIndex = 5
        Me.optAlfa.TabStop = True
        Me.optAlfa.Text = "Alfanumérico"
        Me.optAlfa.UseVisualStyleBackColor = True
        '
        'optNumerico
        '
        Me.optNumerico.AutoSize = True
        Me.optNumerico.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumerico.Location = New System.Drawing.Point(135, 20)
        Me.optNumerico.Name = "optNumerico"
        Me.optNumerico.Size = New System.Drawing.Size(78, 17)
        Me.optNumerico.TabIndex = 6
        Me.optNumerico.Text = "Numérico"
        Me.optNumerico.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 14)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Valor Padrão"
        '
        'txtVlpadrao
        '
        Me.txtVlpadrao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVlpadrao.Location = New System.Drawing.Point(8, 161)
        Me.txtVlpadrao.MaxLength = 15
        Me.txtVlpadrao.Name = "txtVlpadrao"
        Me.txtVlpadrao.Size = New System.Drawing.Size(342, 20)
        Me.txtVlpadrao.TabIndex = 2
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(67, 194)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(54, 56)
        Me.cmdAjuda.TabIndex = 37
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmCoberturasManutencao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(362, 261)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtVlpadrao)
        Me.Controls.Add(Me.fraTipoDado)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtNome)
        Me.Controls.Add(Me.cmdSair)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCoberturasManutencao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Manutenção de Coberturas"
        Me.fraTipoDado.ResumeLayout(False)
        Me.fraTipoDado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents cmdSair As System.Windows.Forms.Button
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents fraTipoDado As System.Windows.Forms.GroupBox
    Friend WithEvents optAlfa As System.Windows.Forms.RadioButton
    Friend WithEvents optNumerico As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtVlpadrao As System.Windows.Forms.TextBox
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

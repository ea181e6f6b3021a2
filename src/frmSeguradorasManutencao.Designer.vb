<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeguradorasManutencao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeguradorasManutencao))
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNome = New System.Windows.Forms.TextBox
        Me.cmdSair = New System.Windows.Forms.Button
        Me.cmdSalvar = New System.Windows.Forms.Button
        Me.fraRamo = New System.Windows.Forms.GroupBox
        Me.optTodos = New System.Windows.Forms.RadioButton
        Me.optSaude = New System.Windows.Forms.RadioButton
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.fraRamo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 14)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Nome da Seguradora"
        '
        'txtNome
        '
        Me.txtNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.Location = New System.Drawing.Point(8, 28)
        Me.txtNome.MaxLength = 20
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(342, 20)
        Me.txtNome.TabIndex = 1
        '
        'cmdSair
        '
        Me.cmdSair.Image = CType(resources.GetObject("cmdSair.Image"), System.Drawing.Image)
        Me.cmdSair.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSair.Location = New System.Drawing.Point(296, 136)
        Me.cmdSair.Name = "cmdSair"
        Me.cmdSair.Size = New System.Drawing.Size(54, 56)
        Me.cmdSair.TabIndex = 5
        Me.cmdSair.Text = "Voltar"
        Me.cmdSair.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSair.UseVisualStyleBackColor = True
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Image = CType(resources.GetObject("cmdSalvar.Image"), System.Drawing.Image)
        Me.cmdSalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalvar.Location = New System.Drawing.Point(8, 136)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(54, 56)
        Me.cmdSalvar.TabIndex = 4
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'fraRamo
        '
        Me.fraRamo.Controls.Add(Me.optTodos)
        Me.fraRamo.Controls.Add(Me.optSaude)
        Me.fraRamo.Location = New System.Drawing.Point(8, 54)
        Me.fraRamo.Name = "fraRamo"
        Me.fraRamo.Size = New System.Drawing.Size(342, 76)
        Me.fraRamo.TabIndex = 34
        Me.fraRamo.TabStop = False
        '
        'optTodos
        '
        Me.optTodos.AutoSize = True
        Me.optTodos.Checked = True
        Me.optTodos.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTodos.Location = New System.Drawing.Point(13, 20)
        Me.optTodos.Name = "optTodos"
        Me.optTodos.Size = New System.Drawing.Size(254, 17)
        Me.optTodos.TabIndex = 2
        Me.optTodos.TabStop = True
        Me.optTodos.Text = "Esta Seguradora atua em Todos os Ramos"
        Me.optTodos.UseVisualStyleBackColor = True
        '
        'optSaude
        '
        Me.optSaude.AutoSize = True
        Me.optSaude.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSaude.Location = New System.Drawing.Point(13, 45)
        Me.optSaude.Name = "optSaude"
        Me.optSaude.Size = New System.Drawing.Size(319, 17)
        Me.optSaude.TabIndex = 3
        Me.optSaude.Text = "Esta Seguradora atua apenas no Ramo Saúde/Odonto"
        Me.optSaude.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(68, 136)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(54, 56)
        Me.cmdAjuda.TabIndex = 110
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmSeguradorasManutencao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(362, 200)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.fraRamo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtNome)
        Me.Controls.Add(Me.cmdSair)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSeguradorasManutencao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Manutenção de Seguradoras"
        Me.fraRamo.ResumeLayout(False)
        Me.fraRamo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents cmdSair As System.Windows.Forms.Button
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents fraRamo As System.Windows.Forms.GroupBox
    Friend WithEvents optTodos As System.Windows.Forms.RadioButton
    Friend WithEvents optSaude As System.Windows.Forms.RadioButton
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

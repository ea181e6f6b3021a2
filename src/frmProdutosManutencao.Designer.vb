<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProdutosManutencao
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
        Me.lblRamo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSeguradora = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtProduto = New System.Windows.Forms.TextBox()
        Me.fraParcela = New System.Windows.Forms.GroupBox()
        Me.optParcelasIguais = New System.Windows.Forms.RadioButton()
        Me.optPrimeiraDiferente = New System.Windows.Forms.RadioButton()
        Me.optPrimeiraVaria = New System.Windows.Forms.RadioButton()
        Me.chkExibirNome = New System.Windows.Forms.CheckBox()
        Me.cmdSalvar = New System.Windows.Forms.Button()
        Me.cmdSair = New System.Windows.Forms.Button()
        Me.cmdAjuda = New System.Windows.Forms.Button()
        Me.fraParcela.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblRamo
        '
        Me.lblRamo.Location = New System.Drawing.Point(12, 12)
        Me.lblRamo.Name = "lblRamo"
        Me.lblRamo.Size = New System.Drawing.Size(0, 0)
        Me.lblRamo.Text = ""
        Me.lblRamo.AutoSize = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 0)
        Me.Label1.Text = "Seguradora"
        Me.Label1.AutoSize = True
        '
        'cmbSeguradora
        '
        Me.cmbSeguradora.Location = New System.Drawing.Point(110, 37)
        Me.cmbSeguradora.Name = "cmbSeguradora"
        Me.cmbSeguradora.Size = New System.Drawing.Size(300, 21)
        Me.cmbSeguradora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 0)
        Me.Label2.Text = "Produto"
        Me.Label2.AutoSize = True
        '
        'txtProduto
        '
        Me.txtProduto.Location = New System.Drawing.Point(110, 67)
        Me.txtProduto.Name = "txtProduto"
        Me.txtProduto.Size = New System.Drawing.Size(300, 20)
        Me.txtProduto.MaxLength = 60
        '
        'fraParcela
        '
        Me.fraParcela.Controls.Add(Me.optParcelasIguais)
        Me.fraParcela.Controls.Add(Me.optPrimeiraDiferente)
        Me.fraParcela.Controls.Add(Me.optPrimeiraVaria)
        Me.fraParcela.Location = New System.Drawing.Point(12, 95)
        Me.fraParcela.Name = "fraParcela"
        Me.fraParcela.Size = New System.Drawing.Size(398, 70)
        Me.fraParcela.Text = "Parcelas"
        Me.fraParcela.TabStop = False
        '
        'optParcelasIguais
        '
        Me.optParcelasIguais.Location = New System.Drawing.Point(10, 18)
        Me.optParcelasIguais.Name = "optParcelasIguais"
        Me.optParcelasIguais.Size = New System.Drawing.Size(180, 20)
        Me.optParcelasIguais.Text = "Parcelas iguais"
        '
        'optPrimeiraDiferente
        '
        Me.optPrimeiraDiferente.Location = New System.Drawing.Point(200, 18)
        Me.optPrimeiraDiferente.Name = "optPrimeiraDiferente"
        Me.optPrimeiraDiferente.Size = New System.Drawing.Size(180, 20)
        Me.optPrimeiraDiferente.Text = "Primeira diferente"
        '
        'optPrimeiraVaria
        '
        Me.optPrimeiraVaria.Location = New System.Drawing.Point(10, 42)
        Me.optPrimeiraVaria.Name = "optPrimeiraVaria"
        Me.optPrimeiraVaria.Size = New System.Drawing.Size(180, 20)
        Me.optPrimeiraVaria.Text = "Primeira pode variar"
        '
        'chkExibirNome
        '
        Me.chkExibirNome.Location = New System.Drawing.Point(12, 170)
        Me.chkExibirNome.Name = "chkExibirNome"
        Me.chkExibirNome.Size = New System.Drawing.Size(300, 20)
        Me.chkExibirNome.Text = "Exibir o nome do produto no orçamento"
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Location = New System.Drawing.Point(12, 200)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(61, 40)
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'cmdSair
        '
        Me.cmdSair.Location = New System.Drawing.Point(78, 200)
        Me.cmdSair.Name = "cmdSair"
        Me.cmdSair.Size = New System.Drawing.Size(61, 40)
        Me.cmdSair.Text = "Sair"
        Me.cmdSair.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Location = New System.Drawing.Point(144, 200)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(61, 40)
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmProdutosManutencao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(424, 250)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdSair)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Controls.Add(Me.chkExibirNome)
        Me.Controls.Add(Me.fraParcela)
        Me.Controls.Add(Me.txtProduto)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbSeguradora)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblRamo)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProdutosManutencao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Produto"
        Me.fraParcela.ResumeLayout(False)
        Me.fraParcela.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblRamo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSeguradora As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtProduto As System.Windows.Forms.TextBox
    Friend WithEvents fraParcela As System.Windows.Forms.GroupBox
    Friend WithEvents optParcelasIguais As System.Windows.Forms.RadioButton
    Friend WithEvents optPrimeiraDiferente As System.Windows.Forms.RadioButton
    Friend WithEvents optPrimeiraVaria As System.Windows.Forms.RadioButton
    Friend WithEvents chkExibirNome As System.Windows.Forms.CheckBox
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents cmdSair As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastrodePlanos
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadastrodePlanos))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dbg = New System.Windows.Forms.DataGridView
        Me.cmdVoltar = New System.Windows.Forms.Button
        Me.cmdExcluir = New System.Windows.Forms.Button
        Me.cmdAlterar = New System.Windows.Forms.Button
        Me.cmdIncluir = New System.Windows.Forms.Button
        Me.cmdTabela = New System.Windows.Forms.Button
        Me.cmdLimpar = New System.Windows.Forms.Button
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.fraOrdem = New System.Windows.Forms.GroupBox
        Me.cmdCima = New System.Windows.Forms.Button
        Me.cmdBaixo = New System.Windows.Forms.Button
        Me.SEGURADORA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PLANO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TABELA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ordem = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraOrdem.SuspendLayout()
        Me.SuspendLayout()
        '
        'dbg
        '
        Me.dbg.AllowUserToAddRows = False
        Me.dbg.AllowUserToDeleteRows = False
        Me.dbg.AllowUserToResizeColumns = False
        Me.dbg.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.dbg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SEGURADORA, Me.PLANO, Me.TABELA, Me.codigo, Me.ordem})
        Me.dbg.Location = New System.Drawing.Point(12, 12)
        Me.dbg.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dbg.Name = "dbg"
        Me.dbg.ReadOnly = True
        Me.dbg.RowHeadersVisible = False
        Me.dbg.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbg.Size = New System.Drawing.Size(527, 408)
        Me.dbg.TabIndex = 0
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdVoltar.Image = CType(resources.GetObject("cmdVoltar.Image"), System.Drawing.Image)
        Me.cmdVoltar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdVoltar.Location = New System.Drawing.Point(481, 426)
        Me.cmdVoltar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(59, 76)
        Me.cmdVoltar.TabIndex = 17
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdVoltar.UseVisualStyleBackColor = True
        '
        'cmdExcluir
        '
        Me.cmdExcluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExcluir.Image = CType(resources.GetObject("cmdExcluir.Image"), System.Drawing.Image)
        Me.cmdExcluir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdExcluir.Location = New System.Drawing.Point(138, 426)
        Me.cmdExcluir.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(59, 76)
        Me.cmdExcluir.TabIndex = 16
        Me.cmdExcluir.Text = "Excluir Plano"
        Me.cmdExcluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdExcluir.UseVisualStyleBackColor = True
        '
        'cmdAlterar
        '
        Me.cmdAlterar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAlterar.Image = CType(resources.GetObject("cmdAlterar.Image"), System.Drawing.Image)
        Me.cmdAlterar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAlterar.Location = New System.Drawing.Point(75, 426)
        Me.cmdAlterar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdAlterar.Name = "cmdAlterar"
        Me.cmdAlterar.Size = New System.Drawing.Size(59, 76)
        Me.cmdAlterar.TabIndex = 15
        Me.cmdAlterar.Text = "Alterar Plano"
        Me.cmdAlterar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAlterar.UseVisualStyleBackColor = True
        '
        'cmdIncluir
        '
        Me.cmdIncluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdIncluir.Image = CType(resources.GetObject("cmdIncluir.Image"), System.Drawing.Image)
        Me.cmdIncluir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdIncluir.Location = New System.Drawing.Point(12, 426)
        Me.cmdIncluir.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdIncluir.Name = "cmdIncluir"
        Me.cmdIncluir.Size = New System.Drawing.Size(59, 76)
        Me.cmdIncluir.TabIndex = 14
        Me.cmdIncluir.Text = "Incluir Plano"
        Me.cmdIncluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdIncluir.UseVisualStyleBackColor = True
        '
        'cmdTabela
        '
        Me.cmdTabela.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdTabela.Image = CType(resources.GetObject("cmdTabela.Image"), System.Drawing.Image)
        Me.cmdTabela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdTabela.Location = New System.Drawing.Point(201, 426)
        Me.cmdTabela.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdTabela.Name = "cmdTabela"
        Me.cmdTabela.Size = New System.Drawing.Size(59, 76)
        Me.cmdTabela.TabIndex = 18
        Me.cmdTabela.Text = "Tabela de Preços"
        Me.cmdTabela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdTabela.UseVisualStyleBackColor = True
        '
        'cmdLimpar
        '
        Me.cmdLimpar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdLimpar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLimpar.Image = CType(resources.GetObject("cmdLimpar.Image"), System.Drawing.Image)
        Me.cmdLimpar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdLimpar.Location = New System.Drawing.Point(264, 426)
        Me.cmdLimpar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdLimpar.Name = "cmdLimpar"
        Me.cmdLimpar.Size = New System.Drawing.Size(59, 76)
        Me.cmdLimpar.TabIndex = 21
        Me.cmdLimpar.Text = "Limpar Tabela"
        Me.cmdLimpar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdLimpar.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(417, 426)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(59, 76)
        Me.cmdAjuda.TabIndex = 122
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'fraOrdem
        '
        Me.fraOrdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.fraOrdem.Controls.Add(Me.cmdCima)
        Me.fraOrdem.Controls.Add(Me.cmdBaixo)
        Me.fraOrdem.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOrdem.Location = New System.Drawing.Point(328, 440)
        Me.fraOrdem.Name = "fraOrdem"
        Me.fraOrdem.Size = New System.Drawing.Size(85, 62)
        Me.fraOrdem.TabIndex = 123
        Me.fraOrdem.TabStop = False
        Me.fraOrdem.Text = "ORDENAR"
        '
        'cmdCima
        '
        Me.cmdCima.Image = CType(resources.GetObject("cmdCima.Image"), System.Drawing.Image)
        Me.cmdCima.Location = New System.Drawing.Point(6, 17)
        Me.cmdCima.Name = "cmdCima"
        Me.cmdCima.Size = New System.Drawing.Size(37, 39)
        Me.cmdCima.TabIndex = 6
        Me.cmdCima.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCima.UseVisualStyleBackColor = True
        '
        'cmdBaixo
        '
        Me.cmdBaixo.Image = CType(resources.GetObject("cmdBaixo.Image"), System.Drawing.Image)
        Me.cmdBaixo.Location = New System.Drawing.Point(42, 17)
        Me.cmdBaixo.Name = "cmdBaixo"
        Me.cmdBaixo.Size = New System.Drawing.Size(37, 39)
        Me.cmdBaixo.TabIndex = 7
        Me.cmdBaixo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdBaixo.UseVisualStyleBackColor = True
        '
        'SEGURADORA
        '
        Me.SEGURADORA.HeaderText = "Seguradora"
        Me.SEGURADORA.Name = "SEGURADORA"
        Me.SEGURADORA.ReadOnly = True
        Me.SEGURADORA.Width = 200
        '
        'PLANO
        '
        Me.PLANO.HeaderText = "Nome do Plano"
        Me.PLANO.Name = "PLANO"
        Me.PLANO.ReadOnly = True
        Me.PLANO.Width = 200
        '
        'TABELA
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.TABELA.DefaultCellStyle = DataGridViewCellStyle2
        Me.TABELA.HeaderText = "Tabela Cadastrada"
        Me.TABELA.Name = "TABELA"
        Me.TABELA.ReadOnly = True
        '
        'codigo
        '
        Me.codigo.HeaderText = "codigo"
        Me.codigo.Name = "codigo"
        Me.codigo.ReadOnly = True
        Me.codigo.Visible = False
        '
        'ordem
        '
        Me.ordem.HeaderText = "ordem"
        Me.ordem.Name = "ordem"
        Me.ordem.ReadOnly = True
        Me.ordem.Visible = False
        '
        'frmCadastrodePlanos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(551, 514)
        Me.Controls.Add(Me.fraOrdem)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdLimpar)
        Me.Controls.Add(Me.cmdTabela)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.cmdExcluir)
        Me.Controls.Add(Me.cmdAlterar)
        Me.Controls.Add(Me.cmdIncluir)
        Me.Controls.Add(Me.dbg)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MinimumSize = New System.Drawing.Size(567, 550)
        Me.Name = "frmCadastrodePlanos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cadastro de Planos de Saúde/Odonto"
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraOrdem.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dbg As System.Windows.Forms.DataGridView
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents cmdExcluir As System.Windows.Forms.Button
    Friend WithEvents cmdAlterar As System.Windows.Forms.Button
    Friend WithEvents cmdIncluir As System.Windows.Forms.Button
    Friend WithEvents cmdTabela As System.Windows.Forms.Button
    Friend WithEvents cmdLimpar As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents fraOrdem As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCima As System.Windows.Forms.Button
    Friend WithEvents cmdBaixo As System.Windows.Forms.Button
    Friend WithEvents SEGURADORA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLANO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TABELA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ordem As System.Windows.Forms.DataGridViewTextBoxColumn

End Class

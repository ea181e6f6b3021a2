<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastrodeProdutos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadastrodeProdutos))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dbg = New System.Windows.Forms.DataGridView
        Me.cmdVoltar = New System.Windows.Forms.Button
        Me.cmdExcluir = New System.Windows.Forms.Button
        Me.cmdAlterar = New System.Windows.Forms.Button
        Me.cmdIncluir = New System.Windows.Forms.Button
        Me.lblRamo = New System.Windows.Forms.Label
        Me.cmdConfigura = New System.Windows.Forms.Button
        Me.cmdLimpar = New System.Windows.Forms.Button
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.SEGURADORA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PRODUTO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PARAMETRIZADO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EXIBIRNOMEPRODUTO = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.dbg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SEGURADORA, Me.PRODUTO, Me.PARAMETRIZADO, Me.EXIBIRNOMEPRODUTO})
        Me.dbg.Location = New System.Drawing.Point(12, 35)
        Me.dbg.Name = "dbg"
        Me.dbg.ReadOnly = True
        Me.dbg.RowHeadersVisible = False
        Me.dbg.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbg.Size = New System.Drawing.Size(629, 378)
        Me.dbg.TabIndex = 0
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdVoltar.Image = CType(resources.GetObject("cmdVoltar.Image"), System.Drawing.Image)
        Me.cmdVoltar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdVoltar.Location = New System.Drawing.Point(575, 419)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(66, 63)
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
        Me.cmdExcluir.Location = New System.Drawing.Point(300, 419)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(66, 63)
        Me.cmdExcluir.TabIndex = 16
        Me.cmdExcluir.Text = "Excluir"
        Me.cmdExcluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdExcluir.UseVisualStyleBackColor = True
        '
        'cmdAlterar
        '
        Me.cmdAlterar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAlterar.Image = CType(resources.GetObject("cmdAlterar.Image"), System.Drawing.Image)
        Me.cmdAlterar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAlterar.Location = New System.Drawing.Point(84, 419)
        Me.cmdAlterar.Name = "cmdAlterar"
        Me.cmdAlterar.Size = New System.Drawing.Size(66, 63)
        Me.cmdAlterar.TabIndex = 15
        Me.cmdAlterar.Text = "Alterar"
        Me.cmdAlterar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAlterar.UseVisualStyleBackColor = True
        '
        'cmdIncluir
        '
        Me.cmdIncluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdIncluir.Image = CType(resources.GetObject("cmdIncluir.Image"), System.Drawing.Image)
        Me.cmdIncluir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdIncluir.Location = New System.Drawing.Point(12, 419)
        Me.cmdIncluir.Name = "cmdIncluir"
        Me.cmdIncluir.Size = New System.Drawing.Size(66, 63)
        Me.cmdIncluir.TabIndex = 14
        Me.cmdIncluir.Text = "Incluir"
        Me.cmdIncluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdIncluir.UseVisualStyleBackColor = True
        '
        'lblRamo
        '
        Me.lblRamo.AutoSize = True
        Me.lblRamo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRamo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRamo.Location = New System.Drawing.Point(9, 12)
        Me.lblRamo.Name = "lblRamo"
        Me.lblRamo.Size = New System.Drawing.Size(42, 15)
        Me.lblRamo.TabIndex = 18
        Me.lblRamo.Text = "RAMO"
        '
        'cmdConfigura
        '
        Me.cmdConfigura.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdConfigura.Image = CType(resources.GetObject("cmdConfigura.Image"), System.Drawing.Image)
        Me.cmdConfigura.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdConfigura.Location = New System.Drawing.Point(156, 419)
        Me.cmdConfigura.Name = "cmdConfigura"
        Me.cmdConfigura.Size = New System.Drawing.Size(66, 63)
        Me.cmdConfigura.TabIndex = 19
        Me.cmdConfigura.Text = "Configurar"
        Me.cmdConfigura.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdConfigura.UseVisualStyleBackColor = True
        '
        'cmdLimpar
        '
        Me.cmdLimpar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdLimpar.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLimpar.Image = CType(resources.GetObject("cmdLimpar.Image"), System.Drawing.Image)
        Me.cmdLimpar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdLimpar.Location = New System.Drawing.Point(228, 419)
        Me.cmdLimpar.Name = "cmdLimpar"
        Me.cmdLimpar.Size = New System.Drawing.Size(66, 63)
        Me.cmdLimpar.TabIndex = 20
        Me.cmdLimpar.Text = "Limpar Parâmetros"
        Me.cmdLimpar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdLimpar.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(372, 419)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(66, 63)
        Me.cmdAjuda.TabIndex = 123
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'SEGURADORA
        '
        Me.SEGURADORA.HeaderText = "Seguradora"
        Me.SEGURADORA.Name = "SEGURADORA"
        Me.SEGURADORA.ReadOnly = True
        Me.SEGURADORA.Width = 200
        '
        'PRODUTO
        '
        Me.PRODUTO.HeaderText = "Nome do Produto"
        Me.PRODUTO.Name = "PRODUTO"
        Me.PRODUTO.ReadOnly = True
        Me.PRODUTO.Width = 200
        '
        'PARAMETRIZADO
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PARAMETRIZADO.DefaultCellStyle = DataGridViewCellStyle2
        Me.PARAMETRIZADO.HeaderText = "Produto Parametrizado"
        Me.PARAMETRIZADO.Name = "PARAMETRIZADO"
        Me.PARAMETRIZADO.ReadOnly = True
        '
        'EXIBIRNOMEPRODUTO
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.EXIBIRNOMEPRODUTO.DefaultCellStyle = DataGridViewCellStyle3
        Me.EXIBIRNOMEPRODUTO.HeaderText = "Exibir Nome do Produto"
        Me.EXIBIRNOMEPRODUTO.Name = "EXIBIRNOMEPRODUTO"
        Me.EXIBIRNOMEPRODUTO.ReadOnly = True
        '
        'frmCadastrodeProdutos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(650, 494)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdLimpar)
        Me.Controls.Add(Me.cmdConfigura)
        Me.Controls.Add(Me.lblRamo)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.cmdExcluir)
        Me.Controls.Add(Me.cmdAlterar)
        Me.Controls.Add(Me.cmdIncluir)
        Me.Controls.Add(Me.dbg)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(567, 530)
        Me.Name = "frmCadastrodeProdutos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cadastro de Produtos"
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dbg As System.Windows.Forms.DataGridView
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents cmdExcluir As System.Windows.Forms.Button
    Friend WithEvents cmdAlterar As System.Windows.Forms.Button
    Friend WithEvents cmdIncluir As System.Windows.Forms.Button
    Friend WithEvents lblRamo As System.Windows.Forms.Label
    Friend WithEvents cmdConfigura As System.Windows.Forms.Button
    Friend WithEvents cmdLimpar As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents SEGURADORA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUTO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PARAMETRIZADO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EXIBIRNOMEPRODUTO As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

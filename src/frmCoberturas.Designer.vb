<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCoberturas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoberturas))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.fraOrdem = New System.Windows.Forms.GroupBox
        Me.cmdCima = New System.Windows.Forms.Button
        Me.cmdBaixo = New System.Windows.Forms.Button
        Me.dbg = New System.Windows.Forms.DataGridView
        Me.PADRAO = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.NOME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TIPODADO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VLPADRAO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ordem = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdVoltar = New System.Windows.Forms.Button
        Me.cmdExcluir = New System.Windows.Forms.Button
        Me.cmdAlterar = New System.Windows.Forms.Button
        Me.cmdIncluir = New System.Windows.Forms.Button
        Me.lblRamo = New System.Windows.Forms.Label
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.cmdDetalhar = New System.Windows.Forms.Button
        Me.fraOrdem.SuspendLayout()
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'fraOrdem
        Me.fraOrdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.fraOrdem.Controls.Add(Me.cmdCima)
        Me.fraOrdem.Controls.Add(Me.cmdBaixo)
        Me.fraOrdem.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOrdem.Location = New System.Drawing.Point(258, 385)
        Me.fraOrdem.Name = "fraOrdem"
        Me.fraOrdem.Size = New System.Drawing.Size(85, 62)
        Me.fraOrdem.TabIndex = 14
        Me.fraOrdem.TabStop = False
        Me.fraOrdem.Text = "ORDENAR"
        'cmdCima
        Me.cmdCima.Image = CType(resources.GetObject("cmdCima.Image"), System.Drawing.Image)
        Me.cmdCima.Location = New System.Drawing.Point(6, 17)
        Me.cmdCima.Name = "cmdCima"
        Me.cmdCima.Size = New System.Drawing.Size(37, 39)
        Me.cmdCima.TabIndex = 6
        Me.cmdCima.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCima.UseVisualStyleBackColor = True
        'cmdBaixo
        Me.cmdBaixo.Image = CType(resources.GetObject("cmdBaixo.Image"), System.Drawing.Image)
        Me.cmdBaixo.Location = New System.Drawing.Point(42, 17)
        Me.cmdBaixo.Name = "cmdBaixo"
        Me.cmdBaixo.Size = New System.Drawing.Size(37, 39)
        Me.cmdBaixo.TabIndex = 7
        Me.cmdBaixo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdBaixo.UseVisualStyleBackColor = True
        'dbg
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
        Me.dbg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PADRAO, Me.NOME, Me.TIPODADO, Me.VLPADRAO, Me.ordem, Me.codigo})
        Me.dbg.Location = New System.Drawing.Point(14, 35)
        Me.dbg.Name = "dbg"
        Me.dbg.RowHeadersVisible = False
        Me.dbg.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbg.Size = New System.Drawing.Size(735, 343)
        Me.dbg.TabIndex = 9
        'PADRAO
        Me.PADRAO.HeaderText = "Padrão"
        Me.PADRAO.Name = "PADRAO"
        Me.PADRAO.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PADRAO.Width = 70
        'NOME
        Me.NOME.HeaderText = "Nome da Cobertura"
        Me.NOME.Name = "NOME"
        Me.NOME.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NOME.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NOME.Width = 400
        'TIPODADO
        Me.TIPODADO.HeaderText = "Tipo de Dado"
        Me.TIPODADO.Name = "TIPODADO"
        Me.TIPODADO.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TIPODADO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TIPODADO.Width = 120
        'VLPADRAO
        Me.VLPADRAO.HeaderText = "Valor Padrão"
        Me.VLPADRAO.Name = "VLPADRAO"
        Me.VLPADRAO.Width = 120
        'ordem
        Me.ordem.HeaderText = "ordem"
        Me.ordem.Name = "ordem"
        Me.ordem.Visible = False
        'codigo
        Me.codigo.HeaderText = "codigo"
        Me.codigo.Name = "codigo"
        Me.codigo.Visible = False
        'cmdVoltar
        Me.cmdVoltar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdVoltar.Image = CType(resources.GetObject("cmdVoltar.Image"), System.Drawing.Image)
        Me.cmdVoltar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdVoltar.Location = New System.Drawing.Point(694, 384)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(55, 63)
        Me.cmdVoltar.TabIndex = 13
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdVoltar.UseVisualStyleBackColor = True
        'cmdExcluir
        Me.cmdExcluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExcluir.Image = CType(resources.GetObject("cmdExcluir.Image"), System.Drawing.Image)
        Me.cmdExcluir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdExcluir.Location = New System.Drawing.Point(136, 384)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(55, 63)
        Me.cmdExcluir.TabIndex = 12
        Me.cmdExcluir.Text = "Excluir"
        Me.cmdExcluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdExcluir.UseVisualStyleBackColor = True
        'cmdAlterar
        Me.cmdAlterar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAlterar.Image = CType(resources.GetObject("cmdAlterar.Image"), System.Drawing.Image)
        Me.cmdAlterar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAlterar.Location = New System.Drawing.Point(75, 384)
        Me.cmdAlterar.Name = "cmdAlterar"
        Me.cmdAlterar.Size = New System.Drawing.Size(55, 63)
        Me.cmdAlterar.TabIndex = 11
        Me.cmdAlterar.Text = "Alterar"
        Me.cmdAlterar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAlterar.UseVisualStyleBackColor = True
        'cmdIncluir
        Me.cmdIncluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdIncluir.Image = CType(resources.GetObject("cmdIncluir.Image"), System.Drawing.Image)
        Me.cmdIncluir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdIncluir.Location = New System.Drawing.Point(14, 384)
        Me.cmdIncluir.Name = "cmdIncluir"
        Me.cmdIncluir.Size = New System.Drawing.Size(55, 63)
        Me.cmdIncluir.TabIndex = 10
        Me.cmdIncluir.Text = "Incluir"
        Me.cmdIncluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdIncluir.UseVisualStyleBackColor = True
        'lblRamo
        Me.lblRamo.AutoSize = True
        Me.lblRamo.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRamo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRamo.Location = New System.Drawing.Point(11, 11)
        Me.lblRamo.Name = "lblRamo"
        Me.lblRamo.Size = New System.Drawing.Size(44, 16)
        Me.lblRamo.TabIndex = 15
        Me.lblRamo.Text = "Ramo"
        'cmdAjuda
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(349, 385)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(55, 63)
        Me.cmdAjuda.TabIndex = 28
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        'cmdDetalhar
        Me.cmdDetalhar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDetalhar.Image = CType(resources.GetObject("cmdDetalhar.Image"), System.Drawing.Image)
        Me.cmdDetalhar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdDetalhar.Location = New System.Drawing.Point(197, 384)
        Me.cmdDetalhar.Name = "cmdDetalhar"
        Me.cmdDetalhar.Size = New System.Drawing.Size(55, 63)
        Me.cmdDetalhar.TabIndex = 29
        Me.cmdDetalhar.Text = "Detalhar"
        Me.cmdDetalhar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdDetalhar.UseVisualStyleBackColor = True
        'frmCoberturas
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(764, 459)
        Me.Controls.Add(Me.cmdDetalhar)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.lblRamo)
        Me.Controls.Add(Me.fraOrdem)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.cmdExcluir)
        Me.Controls.Add(Me.cmdAlterar)
        Me.Controls.Add(Me.cmdIncluir)
        Me.Controls.Add(Me.dbg)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpButton = True
        Me.MinimumSize = New System.Drawing.Size(780, 495)
        Me.Name = "frmCoberturas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Coberturas"
        Me.fraOrdem.ResumeLayout(False)
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraOrdem As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCima As System.Windows.Forms.Button
    Friend WithEvents cmdBaixo As System.Windows.Forms.Button
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents cmdExcluir As System.Windows.Forms.Button
    Friend WithEvents cmdAlterar As System.Windows.Forms.Button
    Friend WithEvents cmdIncluir As System.Windows.Forms.Button
    Friend WithEvents dbg As System.Windows.Forms.DataGridView
    Friend WithEvents PADRAO As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NOME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TIPODADO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VLPADRAO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ordem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblRamo As System.Windows.Forms.Label
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents cmdDetalhar As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeguradorasDetalhar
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeguradorasDetalhar))
        Me.dbgSeguradoras = New System.Windows.Forms.DataGridView
        Me.ATIVA = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.NOME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdVoltar = New System.Windows.Forms.Button
        Me.cmdSalvar = New System.Windows.Forms.Button
        Me.cmdDesmarca = New System.Windows.Forms.Button
        Me.cmdTodos = New System.Windows.Forms.Button
        Me.lblTitulo = New System.Windows.Forms.Label
        Me.cmdAjuda = New System.Windows.Forms.Button
        CType(Me.dbgSeguradoras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbgSeguradoras
        '
        Me.dbgSeguradoras.AllowUserToAddRows = False
        Me.dbgSeguradoras.AllowUserToDeleteRows = False
        Me.dbgSeguradoras.AllowUserToResizeColumns = False
        Me.dbgSeguradoras.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Beige
        Me.dbgSeguradoras.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dbgSeguradoras.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbgSeguradoras.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbgSeguradoras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgSeguradoras.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ATIVA, Me.NOME})
        Me.dbgSeguradoras.Location = New System.Drawing.Point(8, 47)
        Me.dbgSeguradoras.Name = "dbgSeguradoras"
        Me.dbgSeguradoras.RowHeadersVisible = False
        Me.dbgSeguradoras.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbgSeguradoras.Size = New System.Drawing.Size(354, 383)
        Me.dbgSeguradoras.TabIndex = 9
        '
        'ATIVA
        '
        Me.ATIVA.HeaderText = "Padrão"
        Me.ATIVA.Name = "ATIVA"
        Me.ATIVA.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ATIVA.Width = 70
        '
        'NOME
        '
        Me.NOME.HeaderText = "Nome da Seguradora"
        Me.NOME.Name = "NOME"
        Me.NOME.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NOME.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NOME.Width = 250
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdVoltar.Image = CType(resources.GetObject("cmdVoltar.Image"), System.Drawing.Image)
        Me.cmdVoltar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdVoltar.Location = New System.Drawing.Point(296, 436)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(66, 70)
        Me.cmdVoltar.TabIndex = 13
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdVoltar.UseVisualStyleBackColor = True
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdSalvar.Image = CType(resources.GetObject("cmdSalvar.Image"), System.Drawing.Image)
        Me.cmdSalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalvar.Location = New System.Drawing.Point(8, 436)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(66, 70)
        Me.cmdSalvar.TabIndex = 14
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'cmdDesmarca
        '
        Me.cmdDesmarca.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDesmarca.Image = CType(resources.GetObject("cmdDesmarca.Image"), System.Drawing.Image)
        Me.cmdDesmarca.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdDesmarca.Location = New System.Drawing.Point(152, 436)
        Me.cmdDesmarca.Name = "cmdDesmarca"
        Me.cmdDesmarca.Size = New System.Drawing.Size(66, 70)
        Me.cmdDesmarca.TabIndex = 15
        Me.cmdDesmarca.Text = "Desmarca Todos"
        Me.cmdDesmarca.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdDesmarca.UseVisualStyleBackColor = True
        '
        'cmdTodos
        '
        Me.cmdTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdTodos.Image = CType(resources.GetObject("cmdTodos.Image"), System.Drawing.Image)
        Me.cmdTodos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdTodos.Location = New System.Drawing.Point(80, 436)
        Me.cmdTodos.Name = "cmdTodos"
        Me.cmdTodos.Size = New System.Drawing.Size(66, 70)
        Me.cmdTodos.TabIndex = 16
        Me.cmdTodos.Text = "Marcar Todos"
        Me.cmdTodos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdTodos.UseVisualStyleBackColor = True
        '
        'lblTitulo
        '
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTitulo.Location = New System.Drawing.Point(8, 9)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(349, 35)
        Me.lblTitulo.TabIndex = 17
        Me.lblTitulo.Text = "Titulo"
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(224, 436)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(66, 70)
        Me.cmdAjuda.TabIndex = 108
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmSeguradorasDetalhar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(371, 514)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.lblTitulo)
        Me.Controls.Add(Me.cmdTodos)
        Me.Controls.Add(Me.cmdDesmarca)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.dbgSeguradoras)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpButton = True
        Me.MinimumSize = New System.Drawing.Size(382, 550)
        Me.Name = "frmSeguradorasDetalhar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Detalhar Seguradoras"
        CType(Me.dbgSeguradoras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents dbgSeguradoras As System.Windows.Forms.DataGridView
    Friend WithEvents ATIVA As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NOME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents cmdDesmarca As System.Windows.Forms.Button
    Friend WithEvents cmdTodos As System.Windows.Forms.Button
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

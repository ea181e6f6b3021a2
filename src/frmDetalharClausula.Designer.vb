<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDetalharClausula
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetalharClausula))
        Me.dbgSeguradoras = New System.Windows.Forms.DataGridView
        Me.NOME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dbg = New System.Windows.Forms.DataGridView
        Me.DESCR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CODIGO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ORDEM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblClausula = New System.Windows.Forms.Label
        Me.fraOrdem = New System.Windows.Forms.GroupBox
        Me.cmdCima = New System.Windows.Forms.Button
        Me.cmdBaixo = New System.Windows.Forms.Button
        Me.cmdExcluir = New System.Windows.Forms.Button
        Me.cmdAlterar = New System.Windows.Forms.Button
        Me.cmdIncluir = New System.Windows.Forms.Button
        Me.cmdVoltar = New System.Windows.Forms.Button
        Me.cmdAjuda = New System.Windows.Forms.Button
        CType(Me.dbgSeguradoras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraOrdem.SuspendLayout()
        Me.SuspendLayout()
        '
        'dbgSeguradoras
        '
        Me.dbgSeguradoras.AllowUserToAddRows = False
        Me.dbgSeguradoras.AllowUserToDeleteRows = False
        Me.dbgSeguradoras.AllowUserToResizeColumns = False
        Me.dbgSeguradoras.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.dbgSeguradoras.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dbgSeguradoras.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbgSeguradoras.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbgSeguradoras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgSeguradoras.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NOME})
        Me.dbgSeguradoras.Location = New System.Drawing.Point(12, 73)
        Me.dbgSeguradoras.Name = "dbgSeguradoras"
        Me.dbgSeguradoras.ReadOnly = True
        Me.dbgSeguradoras.RowHeadersVisible = False
        Me.dbgSeguradoras.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbgSeguradoras.Size = New System.Drawing.Size(278, 421)
        Me.dbgSeguradoras.TabIndex = 10
        '
        'NOME
        '
        Me.NOME.HeaderText = "Nome da Seguradora"
        Me.NOME.Name = "NOME"
        Me.NOME.ReadOnly = True
        Me.NOME.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NOME.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NOME.Width = 250
        '
        'dbg
        '
        Me.dbg.AllowUserToAddRows = False
        Me.dbg.AllowUserToDeleteRows = False
        Me.dbg.AllowUserToResizeColumns = False
        Me.dbg.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Beige
        Me.dbg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dbg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DESCR, Me.CODIGO, Me.ORDEM})
        Me.dbg.Location = New System.Drawing.Point(322, 73)
        Me.dbg.Name = "dbg"
        Me.dbg.ReadOnly = True
        Me.dbg.RowHeadersVisible = False
        Me.dbg.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbg.Size = New System.Drawing.Size(253, 201)
        Me.dbg.TabIndex = 11
        '
        'DESCR
        '
        Me.DESCR.HeaderText = "Descrição"
        Me.DESCR.Name = "DESCR"
        Me.DESCR.ReadOnly = True
        Me.DESCR.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DESCR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DESCR.Width = 210
        '
        'CODIGO
        '
        Me.CODIGO.HeaderText = "CODIGO"
        Me.CODIGO.Name = "CODIGO"
        Me.CODIGO.ReadOnly = True
        Me.CODIGO.Visible = False
        '
        'ORDEM
        '
        Me.ORDEM.HeaderText = "ORDEM"
        Me.ORDEM.Name = "ORDEM"
        Me.ORDEM.ReadOnly = True
        Me.ORDEM.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 14)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Seguradoras"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(319, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 14)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Variações da Cláusula"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(12, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(563, 3)
        Me.Panel1.TabIndex = 14
        '
        'lblClausula
        '
        Me.lblClausula.AutoSize = True
        Me.lblClausula.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClausula.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblClausula.Location = New System.Drawing.Point(9, 13)
        Me.lblClausula.Name = "lblClausula"
        Me.lblClausula.Size = New System.Drawing.Size(69, 15)
        Me.lblClausula.TabIndex = 15
        Me.lblClausula.Text = "lblClausula"
        '
        'fraOrdem
        '
        Me.fraOrdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.fraOrdem.Controls.Add(Me.cmdCima)
        Me.fraOrdem.Controls.Add(Me.cmdBaixo)
        Me.fraOrdem.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOrdem.Location = New System.Drawing.Point(493, 281)
        Me.fraOrdem.Name = "fraOrdem"
        Me.fraOrdem.Size = New System.Drawing.Size(81, 62)
        Me.fraOrdem.TabIndex = 19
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
        'cmdExcluir
        '
        Me.cmdExcluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExcluir.Image = CType(resources.GetObject("cmdExcluir.Image"), System.Drawing.Image)
        Me.cmdExcluir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdExcluir.Location = New System.Drawing.Point(436, 280)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(51, 63)
        Me.cmdExcluir.TabIndex = 18
        Me.cmdExcluir.Text = "Excluir"
        Me.cmdExcluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdExcluir.UseVisualStyleBackColor = True
        '
        'cmdAlterar
        '
        Me.cmdAlterar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAlterar.Image = CType(resources.GetObject("cmdAlterar.Image"), System.Drawing.Image)
        Me.cmdAlterar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAlterar.Location = New System.Drawing.Point(379, 280)
        Me.cmdAlterar.Name = "cmdAlterar"
        Me.cmdAlterar.Size = New System.Drawing.Size(51, 63)
        Me.cmdAlterar.TabIndex = 17
        Me.cmdAlterar.Text = "Alterar"
        Me.cmdAlterar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAlterar.UseVisualStyleBackColor = True
        '
        'cmdIncluir
        '
        Me.cmdIncluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdIncluir.Image = CType(resources.GetObject("cmdIncluir.Image"), System.Drawing.Image)
        Me.cmdIncluir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdIncluir.Location = New System.Drawing.Point(322, 280)
        Me.cmdIncluir.Name = "cmdIncluir"
        Me.cmdIncluir.Size = New System.Drawing.Size(51, 63)
        Me.cmdIncluir.TabIndex = 16
        Me.cmdIncluir.Text = "Incluir"
        Me.cmdIncluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdIncluir.UseVisualStyleBackColor = True
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdVoltar.Image = CType(resources.GetObject("cmdVoltar.Image"), System.Drawing.Image)
        Me.cmdVoltar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdVoltar.Location = New System.Drawing.Point(520, 431)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(55, 63)
        Me.cmdVoltar.TabIndex = 20
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdVoltar.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(322, 431)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(54, 63)
        Me.cmdAjuda.TabIndex = 138
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmDetalharClausula
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(590, 514)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.fraOrdem)
        Me.Controls.Add(Me.cmdExcluir)
        Me.Controls.Add(Me.cmdAlterar)
        Me.Controls.Add(Me.cmdIncluir)
        Me.Controls.Add(Me.lblClausula)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dbg)
        Me.Controls.Add(Me.dbgSeguradoras)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmDetalharClausula"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Detalhamento da Cláusula"
        CType(Me.dbgSeguradoras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraOrdem.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dbgSeguradoras As System.Windows.Forms.DataGridView
    Friend WithEvents NOME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dbg As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblClausula As System.Windows.Forms.Label
    Friend WithEvents fraOrdem As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCima As System.Windows.Forms.Button
    Friend WithEvents cmdBaixo As System.Windows.Forms.Button
    Friend WithEvents cmdExcluir As System.Windows.Forms.Button
    Friend WithEvents cmdAlterar As System.Windows.Forms.Button
    Friend WithEvents cmdIncluir As System.Windows.Forms.Button
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents DESCR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODIGO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ORDEM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

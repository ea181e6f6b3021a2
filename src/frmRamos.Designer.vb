<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRamos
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
        Me.dbgRamos = New System.Windows.Forms.DataGridView()
        Me.NOME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ordem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdIncluir = New System.Windows.Forms.Button()
        Me.cmdAlterar = New System.Windows.Forms.Button()
        Me.cmdExcluir = New System.Windows.Forms.Button()
        Me.fraOrdem = New System.Windows.Forms.GroupBox()
        Me.cmdCima = New System.Windows.Forms.Button()
        Me.cmdBaixo = New System.Windows.Forms.Button()
        Me.cmdAjuda = New System.Windows.Forms.Button()
        Me.cmdVoltar = New System.Windows.Forms.Button()
        Me.fraOrdem.SuspendLayout()
        CType(Me.dbgRamos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbgRamos
        '
        Me.dbgRamos.AllowUserToAddRows = False
        Me.dbgRamos.AllowUserToDeleteRows = False
        Me.dbgRamos.AllowUserToResizeRows = False
        Me.dbgRamos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbgRamos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgRamos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NOME, Me.codigo, Me.ordem})
        Me.dbgRamos.RowHeadersVisible = False
        Me.dbgRamos.Location = New System.Drawing.Point(12, 12)
        Me.dbgRamos.Name = "dbgRamos"
        Me.dbgRamos.Size = New System.Drawing.Size(456, 330)
        '
        'NOME
        '
        Me.NOME.HeaderText = "Ramo"
        Me.NOME.Name = "NOME"
        Me.NOME.Width = 420
        Me.NOME.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'codigo
        '
        Me.codigo.HeaderText = "codigo"
        Me.codigo.Name = "codigo"
        Me.codigo.Visible = False
        Me.codigo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ordem
        '
        Me.ordem.HeaderText = "ordem"
        Me.ordem.Name = "ordem"
        Me.ordem.Visible = False
        Me.ordem.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cmdIncluir
        '
        Me.cmdIncluir.Location = New System.Drawing.Point(12, 356)
        Me.cmdIncluir.Name = "cmdIncluir"
        Me.cmdIncluir.Size = New System.Drawing.Size(61, 40)
        Me.cmdIncluir.Text = "Incluir"
        Me.cmdIncluir.UseVisualStyleBackColor = True
        '
        'cmdAlterar
        '
        Me.cmdAlterar.Location = New System.Drawing.Point(78, 356)
        Me.cmdAlterar.Name = "cmdAlterar"
        Me.cmdAlterar.Size = New System.Drawing.Size(61, 40)
        Me.cmdAlterar.Text = "Alterar"
        Me.cmdAlterar.UseVisualStyleBackColor = True
        '
        'cmdExcluir
        '
        Me.cmdExcluir.Location = New System.Drawing.Point(144, 356)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(61, 40)
        Me.cmdExcluir.Text = "Excluir"
        Me.cmdExcluir.UseVisualStyleBackColor = True
        '
        'fraOrdem
        '
        Me.fraOrdem.Controls.Add(Me.cmdCima)
        Me.fraOrdem.Controls.Add(Me.cmdBaixo)
        Me.fraOrdem.Location = New System.Drawing.Point(210, 348)
        Me.fraOrdem.Name = "fraOrdem"
        Me.fraOrdem.Size = New System.Drawing.Size(85, 52)
        Me.fraOrdem.Text = "ORDENAR"
        Me.fraOrdem.TabStop = False
        '
        'cmdCima
        '
        Me.cmdCima.Location = New System.Drawing.Point(6, 15)
        Me.cmdCima.Name = "cmdCima"
        Me.cmdCima.Size = New System.Drawing.Size(37, 31)
        Me.cmdCima.Text = "/\"
        Me.cmdCima.UseVisualStyleBackColor = True
        '
        'cmdBaixo
        '
        Me.cmdBaixo.Location = New System.Drawing.Point(42, 15)
        Me.cmdBaixo.Name = "cmdBaixo"
        Me.cmdBaixo.Size = New System.Drawing.Size(37, 31)
        Me.cmdBaixo.Text = "\/"
        Me.cmdBaixo.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Location = New System.Drawing.Point(340, 356)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(61, 40)
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Location = New System.Drawing.Point(407, 356)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(61, 40)
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.UseVisualStyleBackColor = True
        '
        'frmRamos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(480, 410)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.fraOrdem)
        Me.Controls.Add(Me.cmdExcluir)
        Me.Controls.Add(Me.cmdAlterar)
        Me.Controls.Add(Me.cmdIncluir)
        Me.Controls.Add(Me.dbgRamos)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRamos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ramos"
        CType(Me.dbgRamos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraOrdem.ResumeLayout(False)
        Me.fraOrdem.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dbgRamos As System.Windows.Forms.DataGridView
    Friend WithEvents NOME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ordem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdIncluir As System.Windows.Forms.Button
    Friend WithEvents cmdAlterar As System.Windows.Forms.Button
    Friend WithEvents cmdExcluir As System.Windows.Forms.Button
    Friend WithEvents fraOrdem As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCima As System.Windows.Forms.Button
    Friend WithEvents cmdBaixo As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabeladePreco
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
        Me.lblPlano = New System.Windows.Forms.Label()
        Me.dbg = New System.Windows.Forms.DataGridView()
        Me.INICIO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FINAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRECO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdSalvar = New System.Windows.Forms.Button()
        Me.cmdVoltar = New System.Windows.Forms.Button()
        Me.cmdAjuda = New System.Windows.Forms.Button()
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPlano
        '
        Me.lblPlano.Location = New System.Drawing.Point(12, 12)
        Me.lblPlano.Name = "lblPlano"
        Me.lblPlano.Size = New System.Drawing.Size(0, 0)
        Me.lblPlano.Text = ""
        Me.lblPlano.AutoSize = True
        '
        'dbg
        '
        Me.dbg.AllowUserToAddRows = False
        Me.dbg.AllowUserToDeleteRows = False
        Me.dbg.AllowUserToResizeRows = False
        Me.dbg.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.INICIO, Me.FINAL, Me.PRECO})
        Me.dbg.RowHeadersVisible = False
        Me.dbg.Location = New System.Drawing.Point(12, 35)
        Me.dbg.Name = "dbg"
        Me.dbg.Size = New System.Drawing.Size(356, 300)
        Me.dbg.AllowUserToAddRows = True
        Me.dbg.AllowUserToDeleteRows = True
        '
        'INICIO
        '
        Me.INICIO.HeaderText = "Idade inicial"
        Me.INICIO.Name = "INICIO"
        Me.INICIO.Width = 100
        Me.INICIO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FINAL
        '
        Me.FINAL.HeaderText = "Idade final"
        Me.FINAL.Name = "FINAL"
        Me.FINAL.Width = 100
        Me.FINAL.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PRECO
        '
        Me.PRECO.HeaderText = "Preço"
        Me.PRECO.Name = "PRECO"
        Me.PRECO.Width = 130
        Me.PRECO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Location = New System.Drawing.Point(12, 348)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(61, 40)
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Location = New System.Drawing.Point(78, 348)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(61, 40)
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Location = New System.Drawing.Point(144, 348)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(61, 40)
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmTabeladePreco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(380, 400)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Controls.Add(Me.dbg)
        Me.Controls.Add(Me.lblPlano)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTabeladePreco"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tabela de Preços"
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPlano As System.Windows.Forms.Label
    Friend WithEvents dbg As System.Windows.Forms.DataGridView
    Friend WithEvents INICIO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FINAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRECO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMetodo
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
        Me.dbgSeguradoras = New System.Windows.Forms.DataGridView()
        Me.NOME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.METODO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fraMetodo = New System.Windows.Forms.GroupBox()
        Me.optMetodo1 = New System.Windows.Forms.RadioButton()
        Me.optMetodo2 = New System.Windows.Forms.RadioButton()
        Me.cmdSalvar = New System.Windows.Forms.Button()
        Me.cmdVoltar = New System.Windows.Forms.Button()
        Me.cmdAjuda = New System.Windows.Forms.Button()
        Me.fraMetodo.SuspendLayout()
        CType(Me.dbgSeguradoras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbgSeguradoras
        '
        Me.dbgSeguradoras.AllowUserToAddRows = False
        Me.dbgSeguradoras.AllowUserToDeleteRows = False
        Me.dbgSeguradoras.AllowUserToResizeRows = False
        Me.dbgSeguradoras.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbgSeguradoras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgSeguradoras.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NOME, Me.METODO})
        Me.dbgSeguradoras.RowHeadersVisible = False
        Me.dbgSeguradoras.Location = New System.Drawing.Point(12, 12)
        Me.dbgSeguradoras.Name = "dbgSeguradoras"
        Me.dbgSeguradoras.Size = New System.Drawing.Size(456, 300)
        '
        'NOME
        '
        Me.NOME.HeaderText = "Seguradora"
        Me.NOME.Name = "NOME"
        Me.NOME.Width = 200
        Me.NOME.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'METODO
        '
        Me.METODO.HeaderText = "Método"
        Me.METODO.Name = "METODO"
        Me.METODO.Width = 230
        Me.METODO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'fraMetodo
        '
        Me.fraMetodo.Controls.Add(Me.optMetodo1)
        Me.fraMetodo.Controls.Add(Me.optMetodo2)
        Me.fraMetodo.Location = New System.Drawing.Point(12, 318)
        Me.fraMetodo.Name = "fraMetodo"
        Me.fraMetodo.Size = New System.Drawing.Size(456, 62)
        Me.fraMetodo.Text = "Método de cálculo dos juros"
        Me.fraMetodo.TabStop = False
        '
        'optMetodo1
        '
        Me.optMetodo1.Location = New System.Drawing.Point(10, 16)
        Me.optMetodo1.Name = "optMetodo1"
        Me.optMetodo1.Size = New System.Drawing.Size(430, 20)
        Me.optMetodo1.Text = "1 - Juros sobre o valor financiado (à vista menos custo de apólice)"
        '
        'optMetodo2
        '
        Me.optMetodo2.Location = New System.Drawing.Point(10, 37)
        Me.optMetodo2.Name = "optMetodo2"
        Me.optMetodo2.Size = New System.Drawing.Size(430, 20)
        Me.optMetodo2.Text = "2 - Juros sobre o valor à vista"
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Location = New System.Drawing.Point(12, 388)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(61, 40)
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Location = New System.Drawing.Point(78, 388)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(61, 40)
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Location = New System.Drawing.Point(144, 388)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(61, 40)
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmMetodo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(480, 440)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Controls.Add(Me.fraMetodo)
        Me.Controls.Add(Me.dbgSeguradoras)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMetodo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Método de Cálculo"
        CType(Me.dbgSeguradoras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMetodo.ResumeLayout(False)
        Me.fraMetodo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dbgSeguradoras As System.Windows.Forms.DataGridView
    Friend WithEvents NOME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents METODO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fraMetodo As System.Windows.Forms.GroupBox
    Friend WithEvents optMetodo1 As System.Windows.Forms.RadioButton
    Friend WithEvents optMetodo2 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

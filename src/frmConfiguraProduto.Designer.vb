<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfiguraProduto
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
        Me.lblProduto = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtObs1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtObs2 = New System.Windows.Forms.TextBox()
        Me.dbg = New System.Windows.Forms.DataGridView()
        Me.COBERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FRANQUIA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdSalvar = New System.Windows.Forms.Button()
        Me.cmdVoltar = New System.Windows.Forms.Button()
        Me.cmdAjuda = New System.Windows.Forms.Button()
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblProduto
        '
        Me.lblProduto.Location = New System.Drawing.Point(12, 12)
        Me.lblProduto.Name = "lblProduto"
        Me.lblProduto.Size = New System.Drawing.Size(0, 0)
        Me.lblProduto.Text = ""
        Me.lblProduto.AutoSize = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 0)
        Me.Label1.Text = "Observação 1"
        Me.Label1.AutoSize = True
        '
        'txtObs1
        '
        Me.txtObs1.Location = New System.Drawing.Point(110, 37)
        Me.txtObs1.Name = "txtObs1"
        Me.txtObs1.Size = New System.Drawing.Size(358, 20)
        Me.txtObs1.MaxLength = 255
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 0)
        Me.Label2.Text = "Observação 2"
        Me.Label2.AutoSize = True
        '
        'txtObs2
        '
        Me.txtObs2.Location = New System.Drawing.Point(110, 65)
        Me.txtObs2.Name = "txtObs2"
        Me.txtObs2.Size = New System.Drawing.Size(358, 20)
        Me.txtObs2.MaxLength = 255
        '
        'dbg
        '
        Me.dbg.AllowUserToAddRows = False
        Me.dbg.AllowUserToDeleteRows = False
        Me.dbg.AllowUserToResizeRows = False
        Me.dbg.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.COBERTURA, Me.FRANQUIA})
        Me.dbg.RowHeadersVisible = False
        Me.dbg.Location = New System.Drawing.Point(12, 95)
        Me.dbg.Name = "dbg"
        Me.dbg.Size = New System.Drawing.Size(456, 285)
        '
        'COBERTURA
        '
        Me.COBERTURA.HeaderText = "Cobertura"
        Me.COBERTURA.Name = "COBERTURA"
        Me.COBERTURA.Width = 220
        Me.COBERTURA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FRANQUIA
        '
        Me.FRANQUIA.HeaderText = "Franquia padrão"
        Me.FRANQUIA.Name = "FRANQUIA"
        Me.FRANQUIA.Width = 210
        Me.FRANQUIA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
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
        'frmConfiguraProduto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(480, 440)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Controls.Add(Me.dbg)
        Me.Controls.Add(Me.txtObs2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtObs1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblProduto)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfiguraProduto"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configurar Produto"
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProduto As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtObs1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtObs2 As System.Windows.Forms.TextBox
    Friend WithEvents dbg As System.Windows.Forms.DataGridView
    Friend WithEvents COBERTURA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FRANQUIA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

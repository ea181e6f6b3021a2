<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEstatisticas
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dteInicio = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dteFinal = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbAgrupar = New System.Windows.Forms.ComboBox()
        Me.dbg = New System.Windows.Forms.DataGridView()
        Me.GRUPO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QUANTIDADE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.cmdAtualizar = New System.Windows.Forms.Button()
        Me.cmdVoltar = New System.Windows.Forms.Button()
        Me.cmdAjuda = New System.Windows.Forms.Button()
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 0)
        Me.Label1.Text = "Período"
        Me.Label1.AutoSize = True
        '
        'dteInicio
        '
        Me.dteInicio.Location = New System.Drawing.Point(70, 12)
        Me.dteInicio.Name = "dteInicio"
        Me.dteInicio.Size = New System.Drawing.Size(100, 20)
        Me.dteInicio.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(176, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 0)
        Me.Label2.Text = "a"
        Me.Label2.AutoSize = True
        '
        'dteFinal
        '
        Me.dteFinal.Location = New System.Drawing.Point(190, 12)
        Me.dteFinal.Name = "dteFinal"
        Me.dteFinal.Size = New System.Drawing.Size(100, 20)
        Me.dteFinal.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 0)
        Me.Label3.Text = "Agrupar por"
        Me.Label3.AutoSize = True
        '
        'cmbAgrupar
        '
        Me.cmbAgrupar.Location = New System.Drawing.Point(90, 42)
        Me.cmbAgrupar.Name = "cmbAgrupar"
        Me.cmbAgrupar.Size = New System.Drawing.Size(200, 21)
        Me.cmbAgrupar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'dbg
        '
        Me.dbg.AllowUserToAddRows = False
        Me.dbg.AllowUserToDeleteRows = False
        Me.dbg.AllowUserToResizeRows = False
        Me.dbg.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GRUPO, Me.QUANTIDADE})
        Me.dbg.RowHeadersVisible = False
        Me.dbg.Location = New System.Drawing.Point(12, 72)
        Me.dbg.Name = "dbg"
        Me.dbg.Size = New System.Drawing.Size(456, 280)
        '
        'GRUPO
        '
        Me.GRUPO.HeaderText = "Grupo"
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Width = 300
        Me.GRUPO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'QUANTIDADE
        '
        Me.QUANTIDADE.HeaderText = "Orçamentos"
        Me.QUANTIDADE.Name = "QUANTIDADE"
        Me.QUANTIDADE.Width = 120
        Me.QUANTIDADE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(12, 358)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(0, 0)
        Me.lblTotal.Text = ""
        Me.lblTotal.AutoSize = True
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.Location = New System.Drawing.Point(12, 388)
        Me.cmdAtualizar.Name = "cmdAtualizar"
        Me.cmdAtualizar.Size = New System.Drawing.Size(61, 40)
        Me.cmdAtualizar.Text = "Atualizar"
        Me.cmdAtualizar.UseVisualStyleBackColor = True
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
        'frmEstatisticas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(480, 440)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.cmdAtualizar)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.dbg)
        Me.Controls.Add(Me.cmbAgrupar)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dteFinal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dteInicio)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEstatisticas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Estatísticas"
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dteInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dteFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbAgrupar As System.Windows.Forms.ComboBox
    Friend WithEvents dbg As System.Windows.Forms.DataGridView
    Friend WithEvents GRUPO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QUANTIDADE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents cmdAtualizar As System.Windows.Forms.Button
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

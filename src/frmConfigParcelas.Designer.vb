<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigParcelas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigParcelas))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cmdCancela = New System.Windows.Forms.Button
        Me.cmdConfirma = New System.Windows.Forms.Button
        Me.dbgSel = New System.Windows.Forms.DataGridView
        Me.SEGURADORASEL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PRODUTOSEL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PRIMEIRA = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LINHA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdAjuda = New System.Windows.Forms.Button
        CType(Me.dbgSel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCancela
        '
        Me.cmdCancela.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.Image = CType(resources.GetObject("cmdCancela.Image"), System.Drawing.Image)
        Me.cmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCancela.Location = New System.Drawing.Point(265, 212)
        Me.cmdCancela.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(61, 63)
        Me.cmdCancela.TabIndex = 33
        Me.cmdCancela.Text = "Cancelar"
        Me.cmdCancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancela.UseVisualStyleBackColor = True
        '
        'cmdConfirma
        '
        Me.cmdConfirma.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfirma.Image = CType(resources.GetObject("cmdConfirma.Image"), System.Drawing.Image)
        Me.cmdConfirma.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdConfirma.Location = New System.Drawing.Point(12, 212)
        Me.cmdConfirma.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdConfirma.Name = "cmdConfirma"
        Me.cmdConfirma.Size = New System.Drawing.Size(61, 63)
        Me.cmdConfirma.TabIndex = 32
        Me.cmdConfirma.Text = "Confirmar"
        Me.cmdConfirma.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdConfirma.UseVisualStyleBackColor = True
        '
        'dbgSel
        '
        Me.dbgSel.AllowUserToAddRows = False
        Me.dbgSel.AllowUserToDeleteRows = False
        Me.dbgSel.AllowUserToResizeColumns = False
        Me.dbgSel.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.dbgSel.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dbgSel.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgSel.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbgSel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgSel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SEGURADORASEL, Me.PRODUTOSEL, Me.PRIMEIRA, Me.LINHA})
        Me.dbgSel.Location = New System.Drawing.Point(12, 12)
        Me.dbgSel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dbgSel.Name = "dbgSel"
        Me.dbgSel.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgSel.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dbgSel.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbgSel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dbgSel.Size = New System.Drawing.Size(314, 194)
        Me.dbgSel.TabIndex = 34
        '
        'SEGURADORASEL
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.SEGURADORASEL.DefaultCellStyle = DataGridViewCellStyle2
        Me.SEGURADORASEL.Frozen = True
        Me.SEGURADORASEL.HeaderText = "Seguradora"
        Me.SEGURADORASEL.Name = "SEGURADORASEL"
        Me.SEGURADORASEL.Width = 150
        '
        'PRODUTOSEL
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.PRODUTOSEL.DefaultCellStyle = DataGridViewCellStyle3
        Me.PRODUTOSEL.Frozen = True
        Me.PRODUTOSEL.HeaderText = "Produto"
        Me.PRODUTOSEL.Name = "PRODUTOSEL"
        Me.PRODUTOSEL.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'PRIMEIRA
        '
        Me.PRIMEIRA.Frozen = True
        Me.PRIMEIRA.HeaderText = "Primeira Diferente"
        Me.PRIMEIRA.Name = "PRIMEIRA"
        Me.PRIMEIRA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PRIMEIRA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.PRIMEIRA.Width = 60
        '
        'LINHA
        '
        Me.LINHA.HeaderText = "LINHA"
        Me.LINHA.Name = "LINHA"
        Me.LINHA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LINHA.Visible = False
        Me.LINHA.Width = 90
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(78, 212)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(61, 63)
        Me.cmdAjuda.TabIndex = 115
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmConfigParcelas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(336, 283)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.dbgSel)
        Me.Controls.Add(Me.cmdCancela)
        Me.Controls.Add(Me.cmdConfirma)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfigParcelas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Primeira parcela diferente"
        CType(Me.dbgSel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancela As System.Windows.Forms.Button
    Friend WithEvents cmdConfirma As System.Windows.Forms.Button
    Friend WithEvents dbgSel As System.Windows.Forms.DataGridView
    Friend WithEvents SEGURADORASEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUTOSEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRIMEIRA As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LINHA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

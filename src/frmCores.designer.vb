<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCores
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCores))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cmdVoltar = New System.Windows.Forms.Button
        Me.cmdExcluir = New System.Windows.Forms.Button
        Me.cmdAlterar = New System.Windows.Forms.Button
        Me.cmdIncluir = New System.Windows.Forms.Button
        Me.dbgCores = New System.Windows.Forms.DataGridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnlColuna2 = New System.Windows.Forms.Panel
        Me.pnlColuna1 = New System.Windows.Forms.Panel
        Me.pnlLinha3 = New System.Windows.Forms.Panel
        Me.pnlLinha2 = New System.Windows.Forms.Panel
        Me.pnlLinha1 = New System.Windows.Forms.Panel
        Me.pnlTit = New System.Windows.Forms.Panel
        Me.lblTit = New System.Windows.Forms.Label
        Me.pnlDes = New System.Windows.Forms.Panel
        Me.lblDes = New System.Windows.Forms.Label
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.COR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PADRAOIMP = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PADRAOEMAIL = New System.Windows.Forms.DataGridViewCheckBoxColumn
        CType(Me.dbgCores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pnlTit.SuspendLayout()
        Me.pnlDes.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdVoltar.Image = CType(resources.GetObject("cmdVoltar.Image"), System.Drawing.Image)
        Me.cmdVoltar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdVoltar.Location = New System.Drawing.Point(258, 379)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(55, 63)
        Me.cmdVoltar.TabIndex = 19
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdVoltar.UseVisualStyleBackColor = True
        '
        'cmdExcluir
        '
        Me.cmdExcluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExcluir.Image = CType(resources.GetObject("cmdExcluir.Image"), System.Drawing.Image)
        Me.cmdExcluir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdExcluir.Location = New System.Drawing.Point(136, 379)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(55, 63)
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
        Me.cmdAlterar.Location = New System.Drawing.Point(75, 379)
        Me.cmdAlterar.Name = "cmdAlterar"
        Me.cmdAlterar.Size = New System.Drawing.Size(55, 63)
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
        Me.cmdIncluir.Location = New System.Drawing.Point(14, 379)
        Me.cmdIncluir.Name = "cmdIncluir"
        Me.cmdIncluir.Size = New System.Drawing.Size(55, 63)
        Me.cmdIncluir.TabIndex = 16
        Me.cmdIncluir.Text = "Incluir"
        Me.cmdIncluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdIncluir.UseVisualStyleBackColor = True
        '
        'dbgCores
        '
        Me.dbgCores.AllowUserToAddRows = False
        Me.dbgCores.AllowUserToDeleteRows = False
        Me.dbgCores.AllowUserToResizeColumns = False
        Me.dbgCores.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.dbgCores.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dbgCores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbgCores.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbgCores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgCores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.COR, Me.PADRAOIMP, Me.PADRAOEMAIL})
        Me.dbgCores.Location = New System.Drawing.Point(14, 12)
        Me.dbgCores.Name = "dbgCores"
        Me.dbgCores.RowHeadersVisible = False
        Me.dbgCores.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbgCores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbgCores.Size = New System.Drawing.Size(442, 361)
        Me.dbgCores.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.pnlColuna2)
        Me.GroupBox1.Controls.Add(Me.pnlColuna1)
        Me.GroupBox1.Controls.Add(Me.pnlLinha3)
        Me.GroupBox1.Controls.Add(Me.pnlLinha2)
        Me.GroupBox1.Controls.Add(Me.pnlLinha1)
        Me.GroupBox1.Controls.Add(Me.pnlTit)
        Me.GroupBox1.Controls.Add(Me.pnlDes)
        Me.GroupBox1.Location = New System.Drawing.Point(321, 379)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(135, 123)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Visualização"
        '
        'pnlColuna2
        '
        Me.pnlColuna2.BackColor = System.Drawing.Color.Black
        Me.pnlColuna2.Location = New System.Drawing.Point(126, 20)
        Me.pnlColuna2.Name = "pnlColuna2"
        Me.pnlColuna2.Size = New System.Drawing.Size(2, 93)
        Me.pnlColuna2.TabIndex = 41
        '
        'pnlColuna1
        '
        Me.pnlColuna1.BackColor = System.Drawing.Color.Black
        Me.pnlColuna1.Location = New System.Drawing.Point(7, 20)
        Me.pnlColuna1.Name = "pnlColuna1"
        Me.pnlColuna1.Size = New System.Drawing.Size(2, 93)
        Me.pnlColuna1.TabIndex = 40
        '
        'pnlLinha3
        '
        Me.pnlLinha3.BackColor = System.Drawing.Color.Black
        Me.pnlLinha3.Location = New System.Drawing.Point(8, 111)
        Me.pnlLinha3.Name = "pnlLinha3"
        Me.pnlLinha3.Size = New System.Drawing.Size(120, 2)
        Me.pnlLinha3.TabIndex = 39
        '
        'pnlLinha2
        '
        Me.pnlLinha2.BackColor = System.Drawing.Color.Black
        Me.pnlLinha2.Location = New System.Drawing.Point(8, 66)
        Me.pnlLinha2.Name = "pnlLinha2"
        Me.pnlLinha2.Size = New System.Drawing.Size(120, 2)
        Me.pnlLinha2.TabIndex = 38
        '
        'pnlLinha1
        '
        Me.pnlLinha1.BackColor = System.Drawing.Color.Black
        Me.pnlLinha1.Location = New System.Drawing.Point(8, 20)
        Me.pnlLinha1.Name = "pnlLinha1"
        Me.pnlLinha1.Size = New System.Drawing.Size(120, 2)
        Me.pnlLinha1.TabIndex = 37
        '
        'pnlTit
        '
        Me.pnlTit.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlTit.Controls.Add(Me.lblTit)
        Me.pnlTit.Location = New System.Drawing.Point(8, 22)
        Me.pnlTit.Name = "pnlTit"
        Me.pnlTit.Size = New System.Drawing.Size(118, 45)
        Me.pnlTit.TabIndex = 36
        '
        'lblTit
        '
        Me.lblTit.AutoSize = True
        Me.lblTit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTit.Location = New System.Drawing.Point(7, 16)
        Me.lblTit.Name = "lblTit"
        Me.lblTit.Size = New System.Drawing.Size(104, 14)
        Me.lblTit.TabIndex = 35
        Me.lblTit.Text = "TÍTULO DO GRUPO"
        '
        'pnlDes
        '
        Me.pnlDes.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlDes.Controls.Add(Me.lblDes)
        Me.pnlDes.Location = New System.Drawing.Point(8, 68)
        Me.pnlDes.Name = "pnlDes"
        Me.pnlDes.Size = New System.Drawing.Size(118, 45)
        Me.pnlDes.TabIndex = 37
        '
        'lblDes
        '
        Me.lblDes.AutoSize = True
        Me.lblDes.Location = New System.Drawing.Point(7, 15)
        Me.lblDes.Name = "lblDes"
        Me.lblDes.Size = New System.Drawing.Size(86, 14)
        Me.lblDes.TabIndex = 35
        Me.lblDes.Text = "ITEM DO GRUPO"
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(197, 380)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(55, 62)
        Me.cmdAjuda.TabIndex = 53
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'COR
        '
        Me.COR.HeaderText = "Cor Padrão"
        Me.COR.Name = "COR"
        Me.COR.Width = 205
        '
        'PADRAOIMP
        '
        Me.PADRAOIMP.HeaderText = "Padrão para Impressão"
        Me.PADRAOIMP.Name = "PADRAOIMP"
        Me.PADRAOIMP.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PADRAOIMP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'PADRAOEMAIL
        '
        Me.PADRAOEMAIL.HeaderText = "Padrão para Email"
        Me.PADRAOEMAIL.Name = "PADRAOEMAIL"
        Me.PADRAOEMAIL.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PADRAOEMAIL.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'frmCores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(468, 505)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.cmdExcluir)
        Me.Controls.Add(Me.cmdAlterar)
        Me.Controls.Add(Me.cmdIncluir)
        Me.Controls.Add(Me.dbgCores)
        Me.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.HelpButton = True
        Me.MinimumSize = New System.Drawing.Size(484, 541)
        Me.Name = "frmCores"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cores"
        CType(Me.dbgCores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlTit.ResumeLayout(False)
        Me.pnlTit.PerformLayout()
        Me.pnlDes.ResumeLayout(False)
        Me.pnlDes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents cmdExcluir As System.Windows.Forms.Button
    Friend WithEvents cmdAlterar As System.Windows.Forms.Button
    Friend WithEvents cmdIncluir As System.Windows.Forms.Button
    Friend WithEvents dbgCores As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlColuna2 As System.Windows.Forms.Panel
    Friend WithEvents pnlColuna1 As System.Windows.Forms.Panel
    Friend WithEvents pnlLinha3 As System.Windows.Forms.Panel
    Friend WithEvents pnlLinha2 As System.Windows.Forms.Panel
    Friend WithEvents pnlLinha1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTit As System.Windows.Forms.Panel
    Friend WithEvents lblTit As System.Windows.Forms.Label
    Friend WithEvents pnlDes As System.Windows.Forms.Panel
    Friend WithEvents lblDes As System.Windows.Forms.Label
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents COR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PADRAOIMP As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PADRAOEMAIL As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssistenteCobertura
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssistenteCobertura))
        Me.fraCoberturas = New System.Windows.Forms.GroupBox
        Me.dbgCoberturas = New System.Windows.Forms.DataGridView
        Me.CHKCOBERTURA = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DESCRCOBERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdCancela = New System.Windows.Forms.Button
        Me.cmdConfirma = New System.Windows.Forms.Button
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.fraCoberturas.SuspendLayout()
        CType(Me.dbgCoberturas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.fraCoberturas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.fraCoberturas.Controls.Add(Me.dbgCoberturas)
        Me.fraCoberturas.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraCoberturas.Location = New System.Drawing.Point(5, 3)
        Me.fraCoberturas.Name = "fraCoberturas"
        Me.fraCoberturas.Size = New System.Drawing.Size(417, 392)
        Me.fraCoberturas.TabIndex = 6
        Me.fraCoberturas.TabStop = False
        Me.dbgCoberturas.AllowUserToAddRows = False
        Me.dbgCoberturas.AllowUserToDeleteRows = False
        Me.dbgCoberturas.AllowUserToResizeColumns = False
        Me.dbgCoberturas.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.dbgCoberturas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dbgCoberturas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbgCoberturas.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbgCoberturas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgCoberturas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dbgCoberturas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgCoberturas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CHKCOBERTURA, Me.DESCRCOBERTURA, Me.COL1})
        Me.dbgCoberturas.Location = New System.Drawing.Point(4, 12)
        Me.dbgCoberturas.Name = "dbgCoberturas"
        Me.dbgCoberturas.RowHeadersVisible = False
        Me.dbgCoberturas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dbgCoberturas.Size = New System.Drawing.Size(408, 374)
        Me.dbgCoberturas.TabIndex = 2
        Me.CHKCOBERTURA.Frozen = True
        Me.CHKCOBERTURA.HeaderText = "OK"
        Me.CHKCOBERTURA.Name = "CHKCOBERTURA"
        Me.CHKCOBERTURA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CHKCOBERTURA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CHKCOBERTURA.Width = 30
        Me.DESCRCOBERTURA.Frozen = True
        Me.DESCRCOBERTURA.HeaderText = "COBERTURA"
        Me.DESCRCOBERTURA.Name = "DESCRCOBERTURA"
        Me.DESCRCOBERTURA.Width = 235
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.COL1.DefaultCellStyle = DataGridViewCellStyle3
        Me.COL1.HeaderText = "VALOR SEGURADO"
        Me.COL1.MaxInputLength = 15
        Me.COL1.Name = "COL1"
        Me.COL1.Width = 110
        Me.cmdCancela.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCancela.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.Image = CType(resources.GetObject("cmdCancela.Image"), System.Drawing.Image)
        Me.cmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCancela.Location = New System.Drawing.Point(361, 401)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(61, 63)
        Me.cmdCancela.TabIndex = 13
        Me.cmdCancela.Text = "Cancelar"
        Me.cmdCancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancela.UseVisualStyleBackColor = True
        Me.cmdConfirma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdConfirma.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfirma.Image = CType(resources.GetObject("cmdConfirma.Image"), System.Drawing.Image)
        Me.cmdConfirma.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdConfirma.Location = New System.Drawing.Point(5, 401)
        Me.cmdConfirma.Name = "cmdConfirma"
        Me.cmdConfirma.Size = New System.Drawing.Size(61, 63)
        Me.cmdConfirma.TabIndex = 12
        Me.cmdConfirma.Text = "Confirmar"
        Me.cmdConfirma.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdConfirma.UseVisualStyleBackColor = True
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(72, 401)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(61, 63)
        Me.cmdAjuda.TabIndex = 113
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(427, 470)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdCancela)
        Me.Controls.Add(Me.cmdConfirma)
        Me.Controls.Add(Me.fraCoberturas)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(443, 506)
        Me.Name = "frmAssistenteCobertura"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Assistente para Coberturas por Item"
        Me.fraCoberturas.ResumeLayout(False)
        CType(Me.dbgCoberturas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraCoberturas As System.Windows.Forms.GroupBox
    Friend WithEvents dbgCoberturas As System.Windows.Forms.DataGridView
    Friend WithEvents cmdCancela As System.Windows.Forms.Button
    Friend WithEvents cmdConfirma As System.Windows.Forms.Button
    Friend WithEvents CHKCOBERTURA As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DESCRCOBERTURA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

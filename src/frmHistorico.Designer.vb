<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistorico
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
        Me.dbgHistorico = New System.Windows.Forms.DataGridView
        Me.cmdVoltar = New System.Windows.Forms.Button
        Me.cmdAjuda = New System.Windows.Forms.Button
        CType(Me.dbgHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbgHistorico
        '
        Me.dbgHistorico.AllowUserToAddRows = False
        Me.dbgHistorico.AllowUserToDeleteRows = False
        Me.dbgHistorico.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbgHistorico.Location = New System.Drawing.Point(14, 14)
        Me.dbgHistorico.Name = "dbgHistorico"
        Me.dbgHistorico.ReadOnly = True
        Me.dbgHistorico.RowHeadersVisible = False
        Me.dbgHistorico.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbgHistorico.Size = New System.Drawing.Size(532, 240)
        Me.dbgHistorico.TabIndex = 0
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVoltar.Location = New System.Drawing.Point(485, 264)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(61, 30)
        Me.cmdVoltar.TabIndex = 1
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Location = New System.Drawing.Point(14, 264)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(61, 30)
        Me.cmdAjuda.TabIndex = 2
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmHistorico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(560, 330)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.dbgHistorico)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHistorico"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Histórico do Orçamento"
        CType(Me.dbgHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dbgHistorico As System.Windows.Forms.DataGridView
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

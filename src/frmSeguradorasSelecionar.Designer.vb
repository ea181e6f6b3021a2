<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeguradorasSelecionar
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
        Me.txtLinha = New System.Windows.Forms.TextBox()
        Me.cmdConfirma = New System.Windows.Forms.Button()
        Me.cmdAjuda = New System.Windows.Forms.Button()
        Me.cmdCancela = New System.Windows.Forms.Button()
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
        Me.dbgSeguradoras.RowHeadersVisible = False
        Me.dbgSeguradoras.Location = New System.Drawing.Point(14, 19)
        Me.dbgSeguradoras.Name = "dbgSeguradoras"
        Me.dbgSeguradoras.Size = New System.Drawing.Size(278, 302)
        Me.dbgSeguradoras.ReadOnly = True
        '
        'txtLinha
        '
        Me.txtLinha.Location = New System.Drawing.Point(233, 301)
        Me.txtLinha.Name = "txtLinha"
        Me.txtLinha.Size = New System.Drawing.Size(59, 20)
        Me.txtLinha.Visible = False
        '
        'cmdConfirma
        '
        Me.cmdConfirma.Location = New System.Drawing.Point(14, 327)
        Me.cmdConfirma.Name = "cmdConfirma"
        Me.cmdConfirma.Size = New System.Drawing.Size(61, 63)
        Me.cmdConfirma.Text = "Selecionar"
        Me.cmdConfirma.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Location = New System.Drawing.Point(81, 327)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(61, 63)
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'cmdCancela
        '
        Me.cmdCancela.Location = New System.Drawing.Point(231, 327)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(61, 63)
        Me.cmdCancela.Text = "Cancela"
        Me.cmdCancela.UseVisualStyleBackColor = True
        '
        'frmSeguradorasSelecionar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(303, 398)
        Me.Controls.Add(Me.cmdCancela)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdConfirma)
        Me.Controls.Add(Me.txtLinha)
        Me.Controls.Add(Me.dbgSeguradoras)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSeguradorasSelecionar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Selecionar Seguradora"
        CType(Me.dbgSeguradoras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dbgSeguradoras As System.Windows.Forms.DataGridView
    Friend WithEvents txtLinha As System.Windows.Forms.TextBox
    Friend WithEvents cmdConfirma As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents cmdCancela As System.Windows.Forms.Button
End Class

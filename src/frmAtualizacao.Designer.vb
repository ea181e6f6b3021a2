<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAtualizacao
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
        Me.lblVersao = New System.Windows.Forms.Label
        Me.cmdAtualizar = New System.Windows.Forms.Button
        Me.cmdCancela = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblVersao
        '
        Me.lblVersao.Location = New System.Drawing.Point(14, 16)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Size = New System.Drawing.Size(330, 60)
        Me.lblVersao.TabIndex = 0
        Me.lblVersao.Text = ""
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAtualizar.Location = New System.Drawing.Point(14, 100)
        Me.cmdAtualizar.Name = "cmdAtualizar"
        Me.cmdAtualizar.Size = New System.Drawing.Size(61, 30)
        Me.cmdAtualizar.TabIndex = 1
        Me.cmdAtualizar.Text = "Atualizar"
        Me.cmdAtualizar.UseVisualStyleBackColor = True
        '
        'cmdCancela
        '
        Me.cmdCancela.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.Location = New System.Drawing.Point(283, 100)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(61, 30)
        Me.cmdCancela.TabIndex = 2
        Me.cmdCancela.Text = "Cancela"
        Me.cmdCancela.UseVisualStyleBackColor = True
        '
        'frmAtualizacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(360, 150)
        Me.Controls.Add(Me.cmdCancela)
        Me.Controls.Add(Me.cmdAtualizar)
        Me.Controls.Add(Me.lblVersao)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAtualizacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Atualização do Banco de Dados"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblVersao As System.Windows.Forms.Label
    Friend WithEvents cmdAtualizar As System.Windows.Forms.Button
    Friend WithEvents cmdCancela As System.Windows.Forms.Button
End Class

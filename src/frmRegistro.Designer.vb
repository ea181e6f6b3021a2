<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistro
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
        Me.lblRegistro = New System.Windows.Forms.Label
        Me.txtRegistro = New System.Windows.Forms.TextBox
        Me.lblAviso = New System.Windows.Forms.Label
        Me.cmdConfirma = New System.Windows.Forms.Button
        Me.cmdCancela = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblRegistro
        '
        Me.lblRegistro.AutoSize = True
        Me.lblRegistro.Location = New System.Drawing.Point(14, 16)
        Me.lblRegistro.Name = "lblRegistro"
        Me.lblRegistro.Size = New System.Drawing.Size(200, 14)
        Me.lblRegistro.TabIndex = 0
        Me.lblRegistro.Text = "Número do Registro"
        '
        'txtRegistro
        '
        Me.txtRegistro.Location = New System.Drawing.Point(14, 34)
        Me.txtRegistro.MaxLength = 20
        Me.txtRegistro.Name = "txtRegistro"
        Me.txtRegistro.Size = New System.Drawing.Size(300, 20)
        Me.txtRegistro.TabIndex = 1
        '
        'lblAviso
        '
        Me.lblAviso.Location = New System.Drawing.Point(14, 66)
        Me.lblAviso.Name = "lblAviso"
        Me.lblAviso.Size = New System.Drawing.Size(300, 50)
        Me.lblAviso.TabIndex = 2
        Me.lblAviso.Text = "Depois do período de utilização, o PrisaTec pedirá também a Senha de Liberação, que o suporte envia por e-mail."
        '
        'cmdConfirma
        '
        Me.cmdConfirma.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfirma.Location = New System.Drawing.Point(14, 140)
        Me.cmdConfirma.Name = "cmdConfirma"
        Me.cmdConfirma.Size = New System.Drawing.Size(61, 30)
        Me.cmdConfirma.TabIndex = 3
        Me.cmdConfirma.Text = "Confirma"
        Me.cmdConfirma.UseVisualStyleBackColor = True
        '
        'cmdCancela
        '
        Me.cmdCancela.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.Location = New System.Drawing.Point(253, 140)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(61, 30)
        Me.cmdCancela.TabIndex = 4
        Me.cmdCancela.Text = "Cancela"
        Me.cmdCancela.UseVisualStyleBackColor = True
        '
        'frmRegistro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(330, 190)
        Me.Controls.Add(Me.cmdCancela)
        Me.Controls.Add(Me.cmdConfirma)
        Me.Controls.Add(Me.lblAviso)
        Me.Controls.Add(Me.txtRegistro)
        Me.Controls.Add(Me.lblRegistro)
        Me.AcceptButton = Me.cmdConfirma
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistro"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Registro do PrisaTec"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblRegistro As System.Windows.Forms.Label
    Friend WithEvents txtRegistro As System.Windows.Forms.TextBox
    Friend WithEvents lblAviso As System.Windows.Forms.Label
    Friend WithEvents cmdConfirma As System.Windows.Forms.Button
    Friend WithEvents cmdCancela As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlteraRE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlteraRE))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtBem = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtItem = New System.Windows.Forms.TextBox
        Me.cmdCancela = New System.Windows.Forms.Button
        Me.cmdConfirma = New System.Windows.Forms.Button
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtBem)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.txtItem)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(7, 1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(626, 61)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'txtBem
        '
        Me.txtBem.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBem.Location = New System.Drawing.Point(61, 32)
        Me.txtBem.MaxLength = 100
        Me.txtBem.Name = "txtBem"
        Me.txtBem.Size = New System.Drawing.Size(558, 20)
        Me.txtBem.TabIndex = 72
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(58, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(95, 14)
        Me.Label22.TabIndex = 62
        Me.Label22.Text = "Descrição do Bem"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 14)
        Me.Label23.TabIndex = 61
        Me.Label23.Text = "Nº Item"
        '
        'txtItem
        '
        Me.txtItem.Location = New System.Drawing.Point(11, 32)
        Me.txtItem.MaxLength = 5
        Me.txtItem.Name = "txtItem"
        Me.txtItem.Size = New System.Drawing.Size(41, 20)
        Me.txtItem.TabIndex = 68
        '
        'cmdCancela
        '
        Me.cmdCancela.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.Image = CType(resources.GetObject("cmdCancela.Image"), System.Drawing.Image)
        Me.cmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCancela.Location = New System.Drawing.Point(581, 68)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(52, 60)
        Me.cmdCancela.TabIndex = 13
        Me.cmdCancela.Text = "Cancela"
        Me.cmdCancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancela.UseVisualStyleBackColor = True
        '
        'cmdConfirma
        '
        Me.cmdConfirma.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfirma.Image = CType(resources.GetObject("cmdConfirma.Image"), System.Drawing.Image)
        Me.cmdConfirma.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdConfirma.Location = New System.Drawing.Point(7, 68)
        Me.cmdConfirma.Name = "cmdConfirma"
        Me.cmdConfirma.Size = New System.Drawing.Size(52, 60)
        Me.cmdConfirma.TabIndex = 12
        Me.cmdConfirma.Text = "Confirma"
        Me.cmdConfirma.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdConfirma.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(65, 68)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(51, 60)
        Me.cmdAjuda.TabIndex = 112
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmAlteraRE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(641, 134)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdCancela)
        Me.Controls.Add(Me.cmdConfirma)
        Me.Controls.Add(Me.GroupBox4)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAlteraRE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Alterar Bem Segurado"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBem As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtItem As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancela As System.Windows.Forms.Button
    Friend WithEvents cmdConfirma As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

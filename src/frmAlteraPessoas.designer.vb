Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlteraPessoas
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlteraPessoas))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtIdade = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dteNascimento = New DevExpress.XtraEditors.DateEdit
        Me.txtBem = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.cmdCancela = New System.Windows.Forms.Button
        Me.cmdConfirma = New System.Windows.Forms.Button
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.GroupBox4.SuspendLayout()
        CType(Me.dteNascimento.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteNascimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtIdade)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.dteNascimento)
        Me.GroupBox4.Controls.Add(Me.txtBem)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(7, 1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(680, 61)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'txtIdade
        '
        Me.txtIdade.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdade.Location = New System.Drawing.Point(624, 30)
        Me.txtIdade.MaxLength = 2
        Me.txtIdade.Name = "txtIdade"
        Me.txtIdade.Size = New System.Drawing.Size(47, 20)
        Me.txtIdade.TabIndex = 86
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(621, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 14)
        Me.Label10.TabIndex = 85
        Me.Label10.Text = "Idade"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(527, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 14)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "Nascimento"
        '
        'dteNascimento
        '
        Me.dteNascimento.EditValue = Nothing
        Me.dteNascimento.Location = New System.Drawing.Point(530, 30)
        Me.dteNascimento.Name = "dteNascimento"
        Me.dteNascimento.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.dteNascimento.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteNascimento.Properties.Appearance.Options.UseBackColor = True
        Me.dteNascimento.Properties.Appearance.Options.UseFont = True
        Me.dteNascimento.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dteNascimento.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.dteNascimento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteNascimento.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteNascimento.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteNascimento.Size = New System.Drawing.Size(90, 20)
        Me.dteNascimento.TabIndex = 83
        '
        'txtBem
        '
        Me.txtBem.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBem.Location = New System.Drawing.Point(10, 30)
        Me.txtBem.MaxLength = 100
        Me.txtBem.Name = "txtBem"
        Me.txtBem.Size = New System.Drawing.Size(514, 20)
        Me.txtBem.TabIndex = 72
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(7, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(34, 14)
        Me.Label22.TabIndex = 62
        Me.Label22.Text = "Nome"
        '
        'cmdCancela
        '
        Me.cmdCancela.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.Image = CType(resources.GetObject("cmdCancela.Image"), System.Drawing.Image)
        Me.cmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCancela.Location = New System.Drawing.Point(635, 68)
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
        'frmAlteraPessoas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(693, 134)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdCancela)
        Me.Controls.Add(Me.cmdConfirma)
        Me.Controls.Add(Me.GroupBox4)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAlteraPessoas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Alterar Segurado"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.dteNascimento.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteNascimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBem As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmdCancela As System.Windows.Forms.Button
    Friend WithEvents cmdConfirma As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents txtIdade As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dteNascimento As DevExpress.XtraEditors.DateEdit
End Class

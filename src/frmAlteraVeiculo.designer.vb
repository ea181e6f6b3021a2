<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlteraVeiculo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlteraVeiculo))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtVeiculo = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.calFIPE = New DevExpress.XtraEditors.CalcEdit
        Me.txtPortas = New System.Windows.Forms.TextBox
        Me.mskPlaca = New System.Windows.Forms.MaskedTextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmbBonus = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmbCombustivel = New System.Windows.Forms.ComboBox
        Me.txtAnoMod = New System.Windows.Forms.TextBox
        Me.txtAnoFab = New System.Windows.Forms.TextBox
        Me.txtItem = New System.Windows.Forms.TextBox
        Me.chkZero = New System.Windows.Forms.CheckBox
        Me.cmdBuscaVeiculo = New System.Windows.Forms.PictureBox
        Me.cmdCancela = New System.Windows.Forms.Button
        Me.cmdConfirma = New System.Windows.Forms.Button
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.GroupBox4.SuspendLayout()
        CType(Me.calFIPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdBuscaVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtVeiculo)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.calFIPE)
        Me.GroupBox4.Controls.Add(Me.txtPortas)
        Me.GroupBox4.Controls.Add(Me.mskPlaca)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.cmbBonus)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Panel6)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.cmbCombustivel)
        Me.GroupBox4.Controls.Add(Me.txtAnoMod)
        Me.GroupBox4.Controls.Add(Me.txtAnoFab)
        Me.GroupBox4.Controls.Add(Me.txtItem)
        Me.GroupBox4.Controls.Add(Me.chkZero)
        Me.GroupBox4.Controls.Add(Me.cmdBuscaVeiculo)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(7, 1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(760, 118)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'txtVeiculo
        '
        Me.txtVeiculo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVeiculo.Location = New System.Drawing.Point(202, 32)
        Me.txtVeiculo.MaxLength = 100
        Me.txtVeiculo.Name = "txtVeiculo"
        Me.txtVeiculo.Size = New System.Drawing.Size(461, 20)
        Me.txtVeiculo.TabIndex = 72
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(199, 68)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 14)
        Me.Label24.TabIndex = 82
        Me.Label24.Text = "Valor FIPE"
        '
        'calFIPE
        '
        Me.calFIPE.Location = New System.Drawing.Point(202, 85)
        Me.calFIPE.Name = "calFIPE"
        Me.calFIPE.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calFIPE.Properties.Appearance.Options.UseFont = True
        Me.calFIPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calFIPE.Properties.Mask.EditMask = "n2"
        Me.calFIPE.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calFIPE.Properties.Precision = 2
        Me.calFIPE.Size = New System.Drawing.Size(90, 20)
        Me.calFIPE.TabIndex = 75
        '
        'txtPortas
        '
        Me.txtPortas.Location = New System.Drawing.Point(709, 32)
        Me.txtPortas.MaxLength = 1
        Me.txtPortas.Name = "txtPortas"
        Me.txtPortas.Size = New System.Drawing.Size(40, 20)
        Me.txtPortas.TabIndex = 73
        '
        'mskPlaca
        '
        Me.mskPlaca.Location = New System.Drawing.Point(311, 85)
        Me.mskPlaca.Mask = "LLL-0000"
        Me.mskPlaca.Name = "mskPlaca"
        Me.mskPlaca.Size = New System.Drawing.Size(71, 20)
        Me.mskPlaca.TabIndex = 76
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(396, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 14)
        Me.Label10.TabIndex = 77
        Me.Label10.Text = "Bônus"
        '
        'cmbBonus
        '
        Me.cmbBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBonus.FormattingEnabled = True
        Me.cmbBonus.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbBonus.Location = New System.Drawing.Point(399, 85)
        Me.cmbBonus.Name = "cmbBonus"
        Me.cmbBonus.Size = New System.Drawing.Size(108, 22)
        Me.cmbBonus.TabIndex = 77
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(308, 68)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 14)
        Me.Label15.TabIndex = 70
        Me.Label15.Text = "Placa"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGray
        Me.Panel6.Location = New System.Drawing.Point(11, 61)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(737, 3)
        Me.Panel6.TabIndex = 67
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 14)
        Me.Label18.TabIndex = 66
        Me.Label18.Text = "Combustível"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(706, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 14)
        Me.Label19.TabIndex = 65
        Me.Label19.Text = "Portas"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(102, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 14)
        Me.Label20.TabIndex = 64
        Me.Label20.Text = "Mod."
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(55, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 14)
        Me.Label21.TabIndex = 63
        Me.Label21.Text = "Fab."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(199, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(110, 14)
        Me.Label22.TabIndex = 62
        Me.Label22.Text = "Descrição do Veículo"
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
        'cmbCombustivel
        '
        Me.cmbCombustivel.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCombustivel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCombustivel.FormattingEnabled = True
        Me.cmbCombustivel.Location = New System.Drawing.Point(11, 85)
        Me.cmbCombustivel.Name = "cmbCombustivel"
        Me.cmbCombustivel.Size = New System.Drawing.Size(135, 22)
        Me.cmbCombustivel.TabIndex = 74
        '
        'txtAnoMod
        '
        Me.txtAnoMod.Location = New System.Drawing.Point(105, 32)
        Me.txtAnoMod.MaxLength = 4
        Me.txtAnoMod.Name = "txtAnoMod"
        Me.txtAnoMod.Size = New System.Drawing.Size(41, 20)
        Me.txtAnoMod.TabIndex = 70
        '
        'txtAnoFab
        '
        Me.txtAnoFab.Location = New System.Drawing.Point(58, 32)
        Me.txtAnoFab.MaxLength = 4
        Me.txtAnoFab.Name = "txtAnoFab"
        Me.txtAnoFab.Size = New System.Drawing.Size(41, 20)
        Me.txtAnoFab.TabIndex = 69
        '
        'txtItem
        '
        Me.txtItem.Location = New System.Drawing.Point(11, 32)
        Me.txtItem.MaxLength = 5
        Me.txtItem.Name = "txtItem"
        Me.txtItem.Size = New System.Drawing.Size(41, 20)
        Me.txtItem.TabIndex = 68
        '
        'chkZero
        '
        Me.chkZero.Location = New System.Drawing.Point(152, 32)
        Me.chkZero.Name = "chkZero"
        Me.chkZero.Size = New System.Drawing.Size(50, 20)
        Me.chkZero.TabIndex = 71
        Me.chkZero.Text = "0km"
        Me.chkZero.UseVisualStyleBackColor = True
        '
        'cmdBuscaVeiculo
        '
        Me.cmdBuscaVeiculo.ErrorImage = CType(resources.GetObject("cmdBuscaVeiculo.ErrorImage"), System.Drawing.Image)
        Me.cmdBuscaVeiculo.Image = CType(resources.GetObject("cmdBuscaVeiculo.Image"), System.Drawing.Image)
        Me.cmdBuscaVeiculo.Location = New System.Drawing.Point(664, 20)
        Me.cmdBuscaVeiculo.Name = "cmdBuscaVeiculo"
        Me.cmdBuscaVeiculo.Size = New System.Drawing.Size(37, 44)
        Me.cmdBuscaVeiculo.TabIndex = 79
        Me.cmdBuscaVeiculo.TabStop = False
        '
        'cmdCancela
        '
        Me.cmdCancela.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.Image = CType(resources.GetObject("cmdCancela.Image"), System.Drawing.Image)
        Me.cmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCancela.Location = New System.Drawing.Point(716, 125)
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
        Me.cmdConfirma.Location = New System.Drawing.Point(7, 125)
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
        Me.cmdAjuda.Location = New System.Drawing.Point(65, 125)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(51, 60)
        Me.cmdAjuda.TabIndex = 112
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmAlteraVeiculo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(775, 191)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdCancela)
        Me.Controls.Add(Me.cmdConfirma)
        Me.Controls.Add(Me.GroupBox4)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAlteraVeiculo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Alterar Veículo"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.calFIPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdBuscaVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtVeiculo As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents calFIPE As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtPortas As System.Windows.Forms.TextBox
    Friend WithEvents mskPlaca As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbBonus As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbCombustivel As System.Windows.Forms.ComboBox
    Friend WithEvents txtAnoMod As System.Windows.Forms.TextBox
    Friend WithEvents txtAnoFab As System.Windows.Forms.TextBox
    Friend WithEvents txtItem As System.Windows.Forms.TextBox
    Friend WithEvents chkZero As System.Windows.Forms.CheckBox
    Friend WithEvents cmdBuscaVeiculo As System.Windows.Forms.PictureBox
    Friend WithEvents cmdCancela As System.Windows.Forms.Button
    Friend WithEvents cmdConfirma As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

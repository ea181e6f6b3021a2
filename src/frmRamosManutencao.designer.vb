<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRamosManutencao
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRamosManutencao))
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtRamo = New System.Windows.Forms.TextBox
        Me.cmdSair = New System.Windows.Forms.Button
        Me.cmdSalvar = New System.Windows.Forms.Button
        Me.fraPessoas = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.optNao = New System.Windows.Forms.RadioButton
        Me.optSim = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCabecalho1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtCabecalho2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.calIOF = New DevExpress.XtraEditors.CalcEdit
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.fraPessoas.SuspendLayout()
        CType(Me.calIOF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 14)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Nome do Ramo"
        '
        'txtRamo
        '
        Me.txtRamo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRamo.Location = New System.Drawing.Point(8, 28)
        Me.txtRamo.MaxLength = 15
        Me.txtRamo.Name = "txtRamo"
        Me.txtRamo.Size = New System.Drawing.Size(261, 20)
        Me.txtRamo.TabIndex = 1
        '
        'cmdSair
        '
        Me.cmdSair.Image = CType(resources.GetObject("cmdSair.Image"), System.Drawing.Image)
        Me.cmdSair.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSair.Location = New System.Drawing.Point(296, 270)
        Me.cmdSair.Name = "cmdSair"
        Me.cmdSair.Size = New System.Drawing.Size(54, 56)
        Me.cmdSair.TabIndex = 6
        Me.cmdSair.Text = "Voltar"
        Me.cmdSair.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSair.UseVisualStyleBackColor = True
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Image = CType(resources.GetObject("cmdSalvar.Image"), System.Drawing.Image)
        Me.cmdSalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalvar.Location = New System.Drawing.Point(8, 270)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(54, 56)
        Me.cmdSalvar.TabIndex = 5
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'fraPessoas
        '
        Me.fraPessoas.Controls.Add(Me.Label2)
        Me.fraPessoas.Controls.Add(Me.optNao)
        Me.fraPessoas.Controls.Add(Me.optSim)
        Me.fraPessoas.Location = New System.Drawing.Point(8, 172)
        Me.fraPessoas.Name = "fraPessoas"
        Me.fraPessoas.Size = New System.Drawing.Size(342, 82)
        Me.fraPessoas.TabIndex = 34
        Me.fraPessoas.TabStop = False
        Me.fraPessoas.Text = "Usar data de nascimento para o objeto do seguro ?"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(10, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(321, 31)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Esta opção é utilizada quando se tratar de seguros de pessoas, exemplo VIDA"
        '
        'optNao
        '
        Me.optNao.AutoSize = True
        Me.optNao.Checked = True
        Me.optNao.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNao.Location = New System.Drawing.Point(13, 20)
        Me.optNao.Name = "optNao"
        Me.optNao.Size = New System.Drawing.Size(48, 19)
        Me.optNao.TabIndex = 7
        Me.optNao.TabStop = True
        Me.optNao.Text = "Não"
        Me.optNao.UseVisualStyleBackColor = True
        '
        'optSim
        '
        Me.optSim.AutoSize = True
        Me.optSim.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSim.Location = New System.Drawing.Point(78, 20)
        Me.optSim.Name = "optSim"
        Me.optSim.Size = New System.Drawing.Size(47, 19)
        Me.optSim.TabIndex = 8
        Me.optSim.Text = "Sim"
        Me.optSim.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(272, 14)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Texto usado no cabeçalho quando se tratar de um item"
        '
        'txtCabecalho1
        '
        Me.txtCabecalho1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCabecalho1.Location = New System.Drawing.Point(8, 78)
        Me.txtCabecalho1.MaxLength = 30
        Me.txtCabecalho1.Name = "txtCabecalho1"
        Me.txtCabecalho1.Size = New System.Drawing.Size(342, 20)
        Me.txtCabecalho1.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(312, 14)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Texto usado no cabeçalho quando se tratar de mais de um item"
        '
        'txtCabecalho2
        '
        Me.txtCabecalho2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCabecalho2.Location = New System.Drawing.Point(8, 130)
        Me.txtCabecalho2.MaxLength = 30
        Me.txtCabecalho2.Name = "txtCabecalho2"
        Me.txtCabecalho2.Size = New System.Drawing.Size(342, 20)
        Me.txtCabecalho2.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(272, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 14)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "% de IOF"
        '
        'calIOF
        '
        Me.calIOF.Location = New System.Drawing.Point(275, 28)
        Me.calIOF.Name = "calIOF"
        Me.calIOF.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calIOF.Properties.Appearance.Options.UseFont = True
        Me.calIOF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calIOF.Properties.Mask.EditMask = "n2"
        Me.calIOF.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calIOF.Properties.Precision = 2
        Me.calIOF.Size = New System.Drawing.Size(75, 20)
        Me.calIOF.TabIndex = 2
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(68, 270)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(54, 56)
        Me.cmdAjuda.TabIndex = 106
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmRamosManutencao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(362, 339)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.calIOF)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtCabecalho2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtCabecalho1)
        Me.Controls.Add(Me.fraPessoas)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtRamo)
        Me.Controls.Add(Me.cmdSair)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRamosManutencao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Manutenção de Ramos"
        Me.fraPessoas.ResumeLayout(False)
        Me.fraPessoas.PerformLayout()
        CType(Me.calIOF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRamo As System.Windows.Forms.TextBox
    Friend WithEvents cmdSair As System.Windows.Forms.Button
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents fraPessoas As System.Windows.Forms.GroupBox
    Friend WithEvents optNao As System.Windows.Forms.RadioButton
    Friend WithEvents optSim As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCabecalho1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCabecalho2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents calIOF As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

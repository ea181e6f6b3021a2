<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeguradorasLogotipo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeguradorasLogotipo))
        Me.fraLogoEmail = New System.Windows.Forms.GroupBox
        Me.webLogoEmail = New System.Windows.Forms.WebBrowser
        Me.txtLogoEmail = New System.Windows.Forms.TextBox
        Me.cmdLogoEmail = New System.Windows.Forms.Button
        Me.fraLogoI = New System.Windows.Forms.GroupBox
        Me.webLogoi = New System.Windows.Forms.WebBrowser
        Me.txtArqI = New System.Windows.Forms.TextBox
        Me.cmdBuscaLogoI = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdSalvar = New System.Windows.Forms.Button
        Me.cmdVoltar = New System.Windows.Forms.Button
        Me.ofdLogoI = New System.Windows.Forms.OpenFileDialog
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.fraLogoEmail.SuspendLayout()
        Me.fraLogoI.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraLogoEmail
        '
        Me.fraLogoEmail.Controls.Add(Me.webLogoEmail)
        Me.fraLogoEmail.Controls.Add(Me.txtLogoEmail)
        Me.fraLogoEmail.Controls.Add(Me.cmdLogoEmail)
        Me.fraLogoEmail.Location = New System.Drawing.Point(396, 29)
        Me.fraLogoEmail.Name = "fraLogoEmail"
        Me.fraLogoEmail.Size = New System.Drawing.Size(391, 316)
        Me.fraLogoEmail.TabIndex = 6
        Me.fraLogoEmail.TabStop = False
        '
        'webLogoEmail
        '
        Me.webLogoEmail.Location = New System.Drawing.Point(6, 11)
        Me.webLogoEmail.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webLogoEmail.Name = "webLogoEmail"
        Me.webLogoEmail.Size = New System.Drawing.Size(380, 248)
        Me.webLogoEmail.TabIndex = 24
        '
        'txtLogoEmail
        '
        Me.txtLogoEmail.Location = New System.Drawing.Point(116, 269)
        Me.txtLogoEmail.Name = "txtLogoEmail"
        Me.txtLogoEmail.Size = New System.Drawing.Size(176, 20)
        Me.txtLogoEmail.TabIndex = 22
        Me.txtLogoEmail.Visible = False
        '
        'cmdLogoEmail
        '
        Me.cmdLogoEmail.Image = CType(resources.GetObject("cmdLogoEmail.Image"), System.Drawing.Image)
        Me.cmdLogoEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdLogoEmail.Location = New System.Drawing.Point(6, 265)
        Me.cmdLogoEmail.Name = "cmdLogoEmail"
        Me.cmdLogoEmail.Size = New System.Drawing.Size(91, 41)
        Me.cmdLogoEmail.TabIndex = 21
        Me.cmdLogoEmail.Text = "Buscar Logo"
        Me.cmdLogoEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdLogoEmail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdLogoEmail.UseVisualStyleBackColor = True
        '
        'fraLogoI
        '
        Me.fraLogoI.Controls.Add(Me.webLogoi)
        Me.fraLogoI.Controls.Add(Me.txtArqI)
        Me.fraLogoI.Controls.Add(Me.cmdBuscaLogoI)
        Me.fraLogoI.Location = New System.Drawing.Point(3, 29)
        Me.fraLogoI.Name = "fraLogoI"
        Me.fraLogoI.Size = New System.Drawing.Size(392, 316)
        Me.fraLogoI.TabIndex = 7
        Me.fraLogoI.TabStop = False
        '
        'webLogoi
        '
        Me.webLogoi.Location = New System.Drawing.Point(6, 11)
        Me.webLogoi.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webLogoi.Name = "webLogoi"
        Me.webLogoi.Size = New System.Drawing.Size(380, 248)
        Me.webLogoi.TabIndex = 24
        '
        'txtArqI
        '
        Me.txtArqI.Location = New System.Drawing.Point(122, 275)
        Me.txtArqI.Name = "txtArqI"
        Me.txtArqI.Size = New System.Drawing.Size(176, 20)
        Me.txtArqI.TabIndex = 22
        Me.txtArqI.Visible = False
        '
        'cmdBuscaLogoI
        '
        Me.cmdBuscaLogoI.Image = CType(resources.GetObject("cmdBuscaLogoI.Image"), System.Drawing.Image)
        Me.cmdBuscaLogoI.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdBuscaLogoI.Location = New System.Drawing.Point(6, 265)
        Me.cmdBuscaLogoI.Name = "cmdBuscaLogoI"
        Me.cmdBuscaLogoI.Size = New System.Drawing.Size(91, 41)
        Me.cmdBuscaLogoI.TabIndex = 21
        Me.cmdBuscaLogoI.Text = "Buscar Logo"
        Me.cmdBuscaLogoI.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdBuscaLogoI.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdBuscaLogoI.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Logotipo para Impressão"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(399, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Logotipo para Email"
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Image = CType(resources.GetObject("cmdSalvar.Image"), System.Drawing.Image)
        Me.cmdSalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalvar.Location = New System.Drawing.Point(3, 351)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(56, 58)
        Me.cmdSalvar.TabIndex = 22
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Image = CType(resources.GetObject("cmdVoltar.Image"), System.Drawing.Image)
        Me.cmdVoltar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdVoltar.Location = New System.Drawing.Point(731, 351)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(56, 58)
        Me.cmdVoltar.TabIndex = 21
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdVoltar.UseVisualStyleBackColor = True
        '
        'ofdLogoI
        '
        Me.ofdLogoI.FileName = "OpenFileDialog1"
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(65, 351)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(56, 58)
        Me.cmdAjuda.TabIndex = 109
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmSeguradorasLogotipo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(790, 414)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fraLogoI)
        Me.Controls.Add(Me.fraLogoEmail)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSeguradorasLogotipo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Logotipo Seguradora"
        Me.fraLogoEmail.ResumeLayout(False)
        Me.fraLogoEmail.PerformLayout()
        Me.fraLogoI.ResumeLayout(False)
        Me.fraLogoI.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraLogoEmail As System.Windows.Forms.GroupBox
    Friend WithEvents webLogoEmail As System.Windows.Forms.WebBrowser
    Friend WithEvents txtLogoEmail As System.Windows.Forms.TextBox
    Friend WithEvents cmdLogoEmail As System.Windows.Forms.Button
    Friend WithEvents fraLogoI As System.Windows.Forms.GroupBox
    Friend WithEvents webLogoi As System.Windows.Forms.WebBrowser
    Friend WithEvents txtArqI As System.Windows.Forms.TextBox
    Friend WithEvents cmdBuscaLogoI As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents ofdLogoI As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProdutoresLogotipo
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
        Me.fraLogoI = New System.Windows.Forms.GroupBox()
        Me.picLogoi = New System.Windows.Forms.PictureBox()
        Me.txtArqI = New System.Windows.Forms.TextBox()
        Me.cmdBuscaLogoI = New System.Windows.Forms.Button()
        Me.fraLogoEmail = New System.Windows.Forms.GroupBox()
        Me.picLogoEmail = New System.Windows.Forms.PictureBox()
        Me.txtLogoEmail = New System.Windows.Forms.TextBox()
        Me.cmdLogoEmail = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNomeAssi = New System.Windows.Forms.TextBox()
        Me.chkAsse = New System.Windows.Forms.CheckBox()
        Me.ofdLogoI = New System.Windows.Forms.OpenFileDialog()
        Me.cmdSalvar = New System.Windows.Forms.Button()
        Me.cmdVoltar = New System.Windows.Forms.Button()
        Me.cmdAjuda = New System.Windows.Forms.Button()
        Me.fraLogoI.SuspendLayout()
        Me.fraLogoEmail.SuspendLayout()
        CType(Me.picLogoi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogoEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraLogoI
        '
        Me.fraLogoI.Controls.Add(Me.picLogoi)
        Me.fraLogoI.Controls.Add(Me.txtArqI)
        Me.fraLogoI.Controls.Add(Me.cmdBuscaLogoI)
        Me.fraLogoI.Location = New System.Drawing.Point(12, 12)
        Me.fraLogoI.Name = "fraLogoI"
        Me.fraLogoI.Size = New System.Drawing.Size(260, 200)
        Me.fraLogoI.Text = "Assinatura para impressão"
        Me.fraLogoI.TabStop = False
        '
        'picLogoi
        '
        Me.picLogoi.Location = New System.Drawing.Point(10, 20)
        Me.picLogoi.Name = "picLogoi"
        Me.picLogoi.Size = New System.Drawing.Size(240, 140)
        Me.picLogoi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'txtArqI
        '
        Me.txtArqI.Location = New System.Drawing.Point(10, 168)
        Me.txtArqI.Name = "txtArqI"
        Me.txtArqI.Size = New System.Drawing.Size(160, 20)
        Me.txtArqI.Visible = False
        '
        'cmdBuscaLogoI
        '
        Me.cmdBuscaLogoI.Location = New System.Drawing.Point(175, 165)
        Me.cmdBuscaLogoI.Name = "cmdBuscaLogoI"
        Me.cmdBuscaLogoI.Size = New System.Drawing.Size(75, 27)
        Me.cmdBuscaLogoI.Text = "Buscar"
        Me.cmdBuscaLogoI.UseVisualStyleBackColor = True
        '
        'fraLogoEmail
        '
        Me.fraLogoEmail.Controls.Add(Me.picLogoEmail)
        Me.fraLogoEmail.Controls.Add(Me.txtLogoEmail)
        Me.fraLogoEmail.Controls.Add(Me.cmdLogoEmail)
        Me.fraLogoEmail.Location = New System.Drawing.Point(288, 12)
        Me.fraLogoEmail.Name = "fraLogoEmail"
        Me.fraLogoEmail.Size = New System.Drawing.Size(260, 200)
        Me.fraLogoEmail.Text = "Assinatura para e-mail"
        Me.fraLogoEmail.TabStop = False
        '
        'picLogoEmail
        '
        Me.picLogoEmail.Location = New System.Drawing.Point(10, 20)
        Me.picLogoEmail.Name = "picLogoEmail"
        Me.picLogoEmail.Size = New System.Drawing.Size(240, 140)
        Me.picLogoEmail.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'txtLogoEmail
        '
        Me.txtLogoEmail.Location = New System.Drawing.Point(10, 168)
        Me.txtLogoEmail.Name = "txtLogoEmail"
        Me.txtLogoEmail.Size = New System.Drawing.Size(160, 20)
        Me.txtLogoEmail.Visible = False
        '
        'cmdLogoEmail
        '
        Me.cmdLogoEmail.Location = New System.Drawing.Point(175, 165)
        Me.cmdLogoEmail.Name = "cmdLogoEmail"
        Me.cmdLogoEmail.Size = New System.Drawing.Size(75, 27)
        Me.cmdLogoEmail.Text = "Buscar"
        Me.cmdLogoEmail.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 225)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 0)
        Me.Label1.Text = "Nome na assinatura"
        Me.Label1.AutoSize = True
        '
        'txtNomeAssi
        '
        Me.txtNomeAssi.Location = New System.Drawing.Point(130, 222)
        Me.txtNomeAssi.Name = "txtNomeAssi"
        Me.txtNomeAssi.Size = New System.Drawing.Size(300, 20)
        Me.txtNomeAssi.MaxLength = 100
        '
        'chkAsse
        '
        Me.chkAsse.Location = New System.Drawing.Point(130, 248)
        Me.chkAsse.Name = "chkAsse"
        Me.chkAsse.Size = New System.Drawing.Size(300, 20)
        Me.chkAsse.Text = "Enviar a assinatura nos e-mails"
        '
        'ofdLogoI
        '
        Me.ofdLogoI.FileName = ""
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Location = New System.Drawing.Point(12, 278)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(61, 40)
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Location = New System.Drawing.Point(78, 278)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(61, 40)
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Location = New System.Drawing.Point(144, 278)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(61, 40)
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmProdutoresLogotipo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(560, 330)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Controls.Add(Me.chkAsse)
        Me.Controls.Add(Me.txtNomeAssi)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fraLogoEmail)
        Me.Controls.Add(Me.fraLogoI)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProdutoresLogotipo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Assinatura do Produtor"
        CType(Me.picLogoi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogoEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraLogoI.ResumeLayout(False)
        Me.fraLogoI.PerformLayout()
        Me.fraLogoEmail.ResumeLayout(False)
        Me.fraLogoEmail.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraLogoI As System.Windows.Forms.GroupBox
    Friend WithEvents picLogoi As System.Windows.Forms.PictureBox
    Friend WithEvents txtArqI As System.Windows.Forms.TextBox
    Friend WithEvents cmdBuscaLogoI As System.Windows.Forms.Button
    Friend WithEvents fraLogoEmail As System.Windows.Forms.GroupBox
    Friend WithEvents picLogoEmail As System.Windows.Forms.PictureBox
    Friend WithEvents txtLogoEmail As System.Windows.Forms.TextBox
    Friend WithEvents cmdLogoEmail As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNomeAssi As System.Windows.Forms.TextBox
    Friend WithEvents chkAsse As System.Windows.Forms.CheckBox
    Friend WithEvents ofdLogoI As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
End Class

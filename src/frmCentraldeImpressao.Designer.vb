<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCentraldeImpressao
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
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblCodOrc = New System.Windows.Forms.Label
        Me.lblRamo = New System.Windows.Forms.Label
        Me.lblCliente = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbCor = New System.Windows.Forms.ComboBox
        Me.chkGrid = New System.Windows.Forms.CheckBox
        Me.chkLogo = New System.Windows.Forms.CheckBox
        Me.chkAssinatura = New System.Windows.Forms.CheckBox
        Me.chkFAX = New System.Windows.Forms.CheckBox
        Me.fraFax = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPara = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDe = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtData = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtRef = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbAvisos = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtComentarios = New System.Windows.Forms.TextBox
        Me.cmdImprimir = New System.Windows.Forms.Button
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.cmdCancela = New System.Windows.Forms.Button
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.fraFax.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblCodOrc)
        Me.Panel2.Controls.Add(Me.lblRamo)
        Me.Panel2.Controls.Add(Me.lblCliente)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(544, 52)
        Me.Panel2.TabIndex = 0
        '
        'lblCodOrc
        '
        Me.lblCodOrc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodOrc.ForeColor = System.Drawing.Color.White
        Me.lblCodOrc.AutoSize = False
        Me.lblCodOrc.Location = New System.Drawing.Point(8, 4)
        Me.lblCodOrc.Name = "lblCodOrc"
        Me.lblCodOrc.Size = New System.Drawing.Size(528, 14)
        Me.lblCodOrc.Text = ""
        Me.lblCodOrc.TabIndex = 1
        '
        'lblRamo
        '
        Me.lblRamo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRamo.ForeColor = System.Drawing.Color.White
        Me.lblRamo.AutoSize = False
        Me.lblRamo.Location = New System.Drawing.Point(8, 19)
        Me.lblRamo.Name = "lblRamo"
        Me.lblRamo.Size = New System.Drawing.Size(528, 14)
        Me.lblRamo.Text = ""
        Me.lblRamo.TabIndex = 2
        '
        'lblCliente
        '
        Me.lblCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.ForeColor = System.Drawing.Color.White
        Me.lblCliente.AutoSize = False
        Me.lblCliente.Location = New System.Drawing.Point(8, 34)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(528, 14)
        Me.lblCliente.Text = ""
        Me.lblCliente.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbCor)
        Me.GroupBox1.Controls.Add(Me.chkGrid)
        Me.GroupBox1.Controls.Add(Me.chkLogo)
        Me.GroupBox1.Controls.Add(Me.chkAssinatura)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(528, 100)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Orçamento "
        Me.GroupBox1.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = False
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 14)
        Me.Label1.Text = "Cores"
        Me.Label1.TabIndex = 5
        '
        'cmbCor
        '
        Me.cmbCor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCor.FormattingEnabled = True
        Me.cmbCor.Location = New System.Drawing.Point(72, 19)
        Me.cmbCor.Name = "cmbCor"
        Me.cmbCor.Size = New System.Drawing.Size(200, 22)
        Me.cmbCor.TabIndex = 6
        '
        'chkGrid
        '
        Me.chkGrid.Location = New System.Drawing.Point(290, 19)
        Me.chkGrid.Name = "chkGrid"
        Me.chkGrid.Size = New System.Drawing.Size(230, 20)
        Me.chkGrid.Text = "Exibir grade no orçamento"
        Me.chkGrid.UseVisualStyleBackColor = True
        Me.chkGrid.TabIndex = 7
        '
        'chkLogo
        '
        Me.chkLogo.Location = New System.Drawing.Point(10, 48)
        Me.chkLogo.Name = "chkLogo"
        Me.chkLogo.Size = New System.Drawing.Size(510, 20)
        Me.chkLogo.Text = "Exibir logotipos das seguradoras no orçamento"
        Me.chkLogo.UseVisualStyleBackColor = True
        Me.chkLogo.TabIndex = 8
        '
        'chkAssinatura
        '
        Me.chkAssinatura.Location = New System.Drawing.Point(10, 72)
        Me.chkAssinatura.Name = "chkAssinatura"
        Me.chkAssinatura.Size = New System.Drawing.Size(510, 20)
        Me.chkAssinatura.Text = "Exibir assinatura do produtor no orçamento"
        Me.chkAssinatura.UseVisualStyleBackColor = True
        Me.chkAssinatura.TabIndex = 9
        '
        'chkFAX
        '
        Me.chkFAX.Location = New System.Drawing.Point(12, 168)
        Me.chkFAX.Name = "chkFAX"
        Me.chkFAX.Size = New System.Drawing.Size(300, 20)
        Me.chkFAX.Text = "Imprimir folha de rosto para FAX"
        Me.chkFAX.UseVisualStyleBackColor = True
        Me.chkFAX.TabIndex = 10
        '
        'fraFax
        '
        Me.fraFax.Controls.Add(Me.Label2)
        Me.fraFax.Controls.Add(Me.txtPara)
        Me.fraFax.Controls.Add(Me.Label3)
        Me.fraFax.Controls.Add(Me.txtDe)
        Me.fraFax.Controls.Add(Me.Label4)
        Me.fraFax.Controls.Add(Me.txtFax)
        Me.fraFax.Controls.Add(Me.Label5)
        Me.fraFax.Controls.Add(Me.txtData)
        Me.fraFax.Controls.Add(Me.Label6)
        Me.fraFax.Controls.Add(Me.txtRef)
        Me.fraFax.Controls.Add(Me.Label7)
        Me.fraFax.Controls.Add(Me.cmbAvisos)
        Me.fraFax.Controls.Add(Me.Label8)
        Me.fraFax.Controls.Add(Me.txtComentarios)
        Me.fraFax.Location = New System.Drawing.Point(8, 192)
        Me.fraFax.Name = "fraFax"
        Me.fraFax.Size = New System.Drawing.Size(528, 250)
        Me.fraFax.TabStop = False
        Me.fraFax.Text = " Folha de rosto para FAX "
        Me.fraFax.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = False
        Me.Label2.Location = New System.Drawing.Point(10, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 14)
        Me.Label2.Text = "Para"
        Me.Label2.TabIndex = 12
        '
        'txtPara
        '
        Me.txtPara.Location = New System.Drawing.Point(92, 20)
        Me.txtPara.MaxLength = 100
        Me.txtPara.Name = "txtPara"
        Me.txtPara.Size = New System.Drawing.Size(426, 20)
        Me.txtPara.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = False
        Me.Label3.Location = New System.Drawing.Point(10, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 14)
        Me.Label3.Text = "De"
        Me.Label3.TabIndex = 14
        '
        'txtDe
        '
        Me.txtDe.Location = New System.Drawing.Point(92, 46)
        Me.txtDe.MaxLength = 100
        Me.txtDe.Name = "txtDe"
        Me.txtDe.Size = New System.Drawing.Size(426, 20)
        Me.txtDe.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = False
        Me.Label4.Location = New System.Drawing.Point(10, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 14)
        Me.Label4.Text = "FAX"
        Me.Label4.TabIndex = 16
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(92, 72)
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(426, 20)
        Me.txtFax.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = False
        Me.Label5.Location = New System.Drawing.Point(10, 101)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 14)
        Me.Label5.Text = "Data"
        Me.Label5.TabIndex = 18
        '
        'txtData
        '
        Me.txtData.Location = New System.Drawing.Point(92, 98)
        Me.txtData.MaxLength = 10
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(426, 20)
        Me.txtData.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = False
        Me.Label6.Location = New System.Drawing.Point(10, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 14)
        Me.Label6.Text = "Ref."
        Me.Label6.TabIndex = 20
        '
        'txtRef
        '
        Me.txtRef.Location = New System.Drawing.Point(92, 124)
        Me.txtRef.MaxLength = 100
        Me.txtRef.Name = "txtRef"
        Me.txtRef.Size = New System.Drawing.Size(426, 20)
        Me.txtRef.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = False
        Me.Label7.Location = New System.Drawing.Point(10, 153)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 14)
        Me.Label7.Text = "Aviso"
        Me.Label7.TabIndex = 22
        '
        'cmbAvisos
        '
        Me.cmbAvisos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cmbAvisos.FormattingEnabled = True
        Me.cmbAvisos.Location = New System.Drawing.Point(92, 150)
        Me.cmbAvisos.MaxLength = 50
        Me.cmbAvisos.Name = "cmbAvisos"
        Me.cmbAvisos.Size = New System.Drawing.Size(426, 22)
        Me.cmbAvisos.TabIndex = 23
        '
        'Label8
        '
        Me.Label8.AutoSize = False
        Me.Label8.Location = New System.Drawing.Point(10, 179)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 14)
        Me.Label8.Text = "Comentários"
        Me.Label8.TabIndex = 24
        '
        'txtComentarios
        '
        Me.txtComentarios.Location = New System.Drawing.Point(92, 176)
        Me.txtComentarios.Multiline = True
        Me.txtComentarios.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComentarios.Name = "txtComentarios"
        Me.txtComentarios.Size = New System.Drawing.Size(426, 66)
        Me.txtComentarios.TabIndex = 25
        '
        'cmdImprimir
        '
        Me.cmdImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdImprimir.Location = New System.Drawing.Point(8, 452)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(75, 30)
        Me.cmdImprimir.Text = "Imprimir"
        Me.cmdImprimir.UseVisualStyleBackColor = True
        Me.cmdImprimir.TabIndex = 26
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Location = New System.Drawing.Point(380, 452)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(75, 30)
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.UseVisualStyleBackColor = True
        Me.cmdAjuda.TabIndex = 27
        '
        'cmdCancela
        '
        Me.cmdCancela.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancela.Location = New System.Drawing.Point(461, 452)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(75, 30)
        Me.cmdCancela.Text = "Voltar"
        Me.cmdCancela.UseVisualStyleBackColor = True
        Me.cmdCancela.TabIndex = 28
        '
        'frmCentraldeImpressao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(544, 490)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkFAX)
        Me.Controls.Add(Me.fraFax)
        Me.Controls.Add(Me.cmdImprimir)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdCancela)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCentraldeImpressao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Central de Impressão"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.fraFax.ResumeLayout(False)
        Me.fraFax.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblCodOrc As System.Windows.Forms.Label
    Friend WithEvents lblRamo As System.Windows.Forms.Label
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbCor As System.Windows.Forms.ComboBox
    Friend WithEvents chkGrid As System.Windows.Forms.CheckBox
    Friend WithEvents chkLogo As System.Windows.Forms.CheckBox
    Friend WithEvents chkAssinatura As System.Windows.Forms.CheckBox
    Friend WithEvents chkFAX As System.Windows.Forms.CheckBox
    Friend WithEvents fraFax As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPara As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDe As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtData As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtRef As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbAvisos As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtComentarios As System.Windows.Forms.TextBox
    Friend WithEvents cmdImprimir As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents cmdCancela As System.Windows.Forms.Button
End Class

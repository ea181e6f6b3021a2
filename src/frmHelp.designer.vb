<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp))
        Me.webHelp = New System.Windows.Forms.WebBrowser
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.strEsquerda = New System.Windows.Forms.ToolStripButton
        Me.strDireita = New System.Windows.Forms.ToolStripButton
        Me.strImprime = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'webHelp
        '
        Me.webHelp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.webHelp.Location = New System.Drawing.Point(0, 37)
        Me.webHelp.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webHelp.Name = "webHelp"
        Me.webHelp.Size = New System.Drawing.Size(784, 526)
        Me.webHelp.TabIndex = 2
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.strEsquerda, Me.strDireita, Me.strImprime})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(784, 39)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'strEsquerda
        '
        Me.strEsquerda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.strEsquerda.Image = CType(resources.GetObject("strEsquerda.Image"), System.Drawing.Image)
        Me.strEsquerda.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.strEsquerda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.strEsquerda.Name = "strEsquerda"
        Me.strEsquerda.Size = New System.Drawing.Size(36, 36)
        Me.strEsquerda.Text = "Usuários do Sistema"
        '
        'strDireita
        '
        Me.strDireita.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.strDireita.Image = CType(resources.GetObject("strDireita.Image"), System.Drawing.Image)
        Me.strDireita.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.strDireita.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.strDireita.Name = "strDireita"
        Me.strDireita.Size = New System.Drawing.Size(36, 36)
        Me.strDireita.Text = "ToolStripButton1"
        Me.strDireita.ToolTipText = "Controle de Acesso ao Sistema"
        '
        'strImprime
        '
        Me.strImprime.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.strImprime.Image = CType(resources.GetObject("strImprime.Image"), System.Drawing.Image)
        Me.strImprime.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.strImprime.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.strImprime.Name = "strImprime"
        Me.strImprime.Size = New System.Drawing.Size(36, 36)
        Me.strImprime.Text = "Trocar de Usuário"
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 564)
        Me.Controls.Add(Me.webHelp)
        Me.Controls.Add(Me.ToolStrip1)
        Me.MinimumSize = New System.Drawing.Size(400, 200)
        Me.Name = "frmHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Help"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents webHelp As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents strEsquerda As System.Windows.Forms.ToolStripButton
    Friend WithEvents strDireita As System.Windows.Forms.ToolStripButton
    Friend WithEvents strImprime As System.Windows.Forms.ToolStripButton
End Class

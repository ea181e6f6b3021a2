<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParcelasDiferentes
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
        Me.lblForma = New System.Windows.Forms.Label
        Me.lblPrimeira = New System.Windows.Forms.Label
        Me.calPrimeira = New DevExpress.XtraEditors.CalcEdit
        Me.lblDemais = New System.Windows.Forms.Label
        Me.calDemais = New DevExpress.XtraEditors.CalcEdit
        Me.cmdConfirma = New System.Windows.Forms.Button
        Me.cmdAjuda = New System.Windows.Forms.Button
        Me.cmdCancela = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblForma
        '
        Me.lblForma.Location = New System.Drawing.Point(14, 14)
        Me.lblForma.Name = "lblForma"
        Me.lblForma.Size = New System.Drawing.Size(200, 14)
        Me.lblForma.TabIndex = 1
        Me.lblForma.Text = ""
        Me.lblForma.AutoSize = True
        '
        'lblPrimeira
        '
        Me.lblPrimeira.Location = New System.Drawing.Point(14, 44)
        Me.lblPrimeira.Name = "lblPrimeira"
        Me.lblPrimeira.Size = New System.Drawing.Size(100, 14)
        Me.lblPrimeira.TabIndex = 2
        Me.lblPrimeira.Text = "Primeira parcela"
        Me.lblPrimeira.AutoSize = True
        '
        'calPrimeira
        '
        Me.calPrimeira.Location = New System.Drawing.Point(130, 40)
        Me.calPrimeira.Name = "calPrimeira"
        Me.calPrimeira.Size = New System.Drawing.Size(150, 20)
        Me.calPrimeira.TabIndex = 3
        '
        'lblDemais
        '
        Me.lblDemais.Location = New System.Drawing.Point(14, 74)
        Me.lblDemais.Name = "lblDemais"
        Me.lblDemais.Size = New System.Drawing.Size(100, 14)
        Me.lblDemais.TabIndex = 4
        Me.lblDemais.Text = "Demais parcelas"
        Me.lblDemais.AutoSize = True
        '
        'calDemais
        '
        Me.calDemais.Location = New System.Drawing.Point(130, 70)
        Me.calDemais.Name = "calDemais"
        Me.calDemais.Size = New System.Drawing.Size(150, 20)
        Me.calDemais.TabIndex = 5
        '
        'cmdConfirma
        '
        Me.cmdConfirma.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfirma.Location = New System.Drawing.Point(14, 125)
        Me.cmdConfirma.Name = "cmdConfirma"
        Me.cmdConfirma.Size = New System.Drawing.Size(61, 63)
        Me.cmdConfirma.TabIndex = 6
        Me.cmdConfirma.Text = "Confirma"
        Me.cmdConfirma.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdConfirma.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Location = New System.Drawing.Point(81, 125)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(61, 63)
        Me.cmdAjuda.TabIndex = 7
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'cmdCancela
        '
        Me.cmdCancela.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.Location = New System.Drawing.Point(228, 125)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(61, 63)
        Me.cmdCancela.TabIndex = 8
        Me.cmdCancela.Text = "Cancela"
        Me.cmdCancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancela.UseVisualStyleBackColor = True
        '
        'frmParcelasDiferentes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(303, 200)
        Me.Controls.Add(Me.cmdCancela)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdConfirma)
        Me.Controls.Add(Me.calDemais)
        Me.Controls.Add(Me.lblDemais)
        Me.Controls.Add(Me.calPrimeira)
        Me.Controls.Add(Me.lblPrimeira)
        Me.Controls.Add(Me.lblForma)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmParcelasDiferentes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Parcelas Diferentes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblForma As System.Windows.Forms.Label
    Friend WithEvents lblPrimeira As System.Windows.Forms.Label
    Friend WithEvents calPrimeira As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblDemais As System.Windows.Forms.Label
    Friend WithEvents calDemais As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents cmdConfirma As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents cmdCancela As System.Windows.Forms.Button
End Class

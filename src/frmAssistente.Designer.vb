<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssistente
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssistente))
        Me.lblProduto = New System.Windows.Forms.Label
        Me.dbg = New System.Windows.Forms.DataGridView
        Me.ATIVA = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DESCRICAO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PRECO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.JUROS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QTD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.JUROS1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.JUROS2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdVoltar = New System.Windows.Forms.Button
        Me.cmdSalvar = New System.Windows.Forms.Button
        Me.lblCA = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.calCA = New DevExpress.XtraEditors.CalcEdit
        Me.calAvista = New DevExpress.XtraEditors.CalcEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdAvancar = New System.Windows.Forms.Button
        Me.cmdAjuda = New System.Windows.Forms.Button
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calCA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calAvista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblProduto
        '
        Me.lblProduto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblProduto.Location = New System.Drawing.Point(6, 5)
        Me.lblProduto.Name = "lblProduto"
        Me.lblProduto.Size = New System.Drawing.Size(561, 22)
        Me.lblProduto.TabIndex = 19
        Me.lblProduto.Text = "SEGURADORA - PRODUTO"
        Me.lblProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dbg
        '
        Me.dbg.AllowUserToAddRows = False
        Me.dbg.AllowUserToDeleteRows = False
        Me.dbg.AllowUserToResizeColumns = False
        Me.dbg.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.dbg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ATIVA, Me.DESCRICAO, Me.PRECO, Me.JUROS, Me.QTD, Me.JUROS1, Me.JUROS2})
        Me.dbg.Location = New System.Drawing.Point(9, 114)
        Me.dbg.Name = "dbg"
        Me.dbg.RowHeadersVisible = False
        Me.dbg.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbg.RowTemplate.Height = 20
        Me.dbg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dbg.Size = New System.Drawing.Size(557, 312)
        Me.dbg.TabIndex = 20
        '
        'ATIVA
        '
        Me.ATIVA.HeaderText = "Forma Existe"
        Me.ATIVA.Name = "ATIVA"
        Me.ATIVA.Width = 80
        '
        'DESCRICAO
        '
        Me.DESCRICAO.HeaderText = "Descrição"
        Me.DESCRICAO.Name = "DESCRICAO"
        Me.DESCRICAO.Width = 150
        '
        'PRECO
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PRECO.DefaultCellStyle = DataGridViewCellStyle2
        Me.PRECO.HeaderText = "Valor do Orçamento"
        Me.PRECO.MaxInputLength = 15
        Me.PRECO.Name = "PRECO"
        Me.PRECO.Width = 150
        '
        'JUROS
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.NullValue = Nothing
        Me.JUROS.DefaultCellStyle = DataGridViewCellStyle3
        Me.JUROS.HeaderText = "% de Juros"
        Me.JUROS.Name = "JUROS"
        Me.JUROS.Width = 150
        '
        'QTD
        '
        Me.QTD.HeaderText = "QTD"
        Me.QTD.Name = "QTD"
        Me.QTD.Visible = False
        '
        'JUROS1
        '
        Me.JUROS1.HeaderText = "JUROS1"
        Me.JUROS1.Name = "JUROS1"
        Me.JUROS1.Visible = False
        '
        'JUROS2
        '
        Me.JUROS2.HeaderText = "JUROS2"
        Me.JUROS2.Name = "JUROS2"
        Me.JUROS2.Visible = False
        '
        'cmdVoltar
        '
        Me.cmdVoltar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdVoltar.Image = CType(resources.GetObject("cmdVoltar.Image"), System.Drawing.Image)
        Me.cmdVoltar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdVoltar.Location = New System.Drawing.Point(515, 429)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(52, 59)
        Me.cmdVoltar.TabIndex = 23
        Me.cmdVoltar.Text = "Voltar"
        Me.cmdVoltar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdVoltar.UseVisualStyleBackColor = True
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdSalvar.Image = CType(resources.GetObject("cmdSalvar.Image"), System.Drawing.Image)
        Me.cmdSalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalvar.Location = New System.Drawing.Point(9, 429)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(52, 59)
        Me.cmdSalvar.TabIndex = 21
        Me.cmdSalvar.Text = "Salvar"
        Me.cmdSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'lblCA
        '
        Me.lblCA.AutoSize = True
        Me.lblCA.Location = New System.Drawing.Point(6, 36)
        Me.lblCA.Name = "lblCA"
        Me.lblCA.Size = New System.Drawing.Size(89, 14)
        Me.lblCA.TabIndex = 1
        Me.lblCA.Text = "Custo de Apólice"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(9, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(557, 3)
        Me.Panel1.TabIndex = 25
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Location = New System.Drawing.Point(9, 74)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(557, 3)
        Me.Panel2.TabIndex = 26
        '
        'calCA
        '
        Me.calCA.Location = New System.Drawing.Point(9, 50)
        Me.calCA.Name = "calCA"
        Me.calCA.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calCA.Properties.Appearance.Options.UseFont = True
        Me.calCA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calCA.Properties.Mask.EditMask = "n2"
        Me.calCA.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calCA.Properties.Precision = 2
        Me.calCA.Size = New System.Drawing.Size(90, 20)
        Me.calCA.TabIndex = 80
        '
        'calAvista
        '
        Me.calAvista.Location = New System.Drawing.Point(114, 50)
        Me.calAvista.Name = "calAvista"
        Me.calAvista.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calAvista.Properties.Appearance.Options.UseFont = True
        Me.calAvista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calAvista.Properties.Mask.EditMask = "n2"
        Me.calAvista.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calAvista.Properties.Precision = 2
        Me.calAvista.Size = New System.Drawing.Size(90, 20)
        Me.calAvista.TabIndex = 82
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(111, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 14)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "Valor a Vista"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(7, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(560, 16)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "Desmarque as formas de pagamento que não são comercializadas por esta seguradora." & _
            ""
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(560, 17)
        Me.Label3.TabIndex = 84
        Me.Label3.Text = "Na coluna Valor do Orçamento, informe o valor de seu orçamento para as respectiva" & _
            "s formas de pagamento."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdAvancar
        '
        Me.cmdAvancar.Image = CType(resources.GetObject("cmdAvancar.Image"), System.Drawing.Image)
        Me.cmdAvancar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAvancar.Location = New System.Drawing.Point(482, 35)
        Me.cmdAvancar.Name = "cmdAvancar"
        Me.cmdAvancar.Size = New System.Drawing.Size(85, 37)
        Me.cmdAvancar.TabIndex = 85
        Me.cmdAvancar.Text = "Avançar"
        Me.cmdAvancar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAvancar.UseVisualStyleBackColor = True
        '
        'cmdAjuda
        '
        Me.cmdAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAjuda.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAjuda.Image = CType(resources.GetObject("cmdAjuda.Image"), System.Drawing.Image)
        Me.cmdAjuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAjuda.Location = New System.Drawing.Point(67, 429)
        Me.cmdAjuda.Name = "cmdAjuda"
        Me.cmdAjuda.Size = New System.Drawing.Size(51, 59)
        Me.cmdAjuda.TabIndex = 121
        Me.cmdAjuda.Text = "Ajuda"
        Me.cmdAjuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAjuda.UseVisualStyleBackColor = True
        '
        'frmAssistente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(574, 494)
        Me.Controls.Add(Me.cmdAjuda)
        Me.Controls.Add(Me.cmdAvancar)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.calAvista)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dbg)
        Me.Controls.Add(Me.calCA)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdVoltar)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Controls.Add(Me.lblCA)
        Me.Controls.Add(Me.lblProduto)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(590, 530)
        Me.Name = "frmAssistente"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuração de Produtos"
        CType(Me.dbg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calCA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calAvista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProduto As System.Windows.Forms.Label
    Friend WithEvents dbg As System.Windows.Forms.DataGridView
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents lblCA As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents calCA As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calAvista As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdAvancar As System.Windows.Forms.Button
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents ATIVA As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DESCRICAO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRECO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JUROS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QTD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JUROS1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JUROS2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

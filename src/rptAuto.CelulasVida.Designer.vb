Partial Public Class rptAuto
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Requerido pelo Visual Basic 7.0 Report Designer (obrigatório para adição de novas instruções)
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'TabVidDes
        '
        Me.TabVidDes.Location = New System.Drawing.Point(0, 0)
        Me.TabVidDes.Name = "TabVidDes"
        Me.TabVidDes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow22})
        Me.TabVidDes.Size = New System.Drawing.Size(747, 12)
        Me.TabVidDes.StylePriority.UseFont = False
        '
        'XrTableRow22
        '
        Me.XrTableRow22.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.CelVidDDes, Me.CelVidDNas, Me.CelVidDIda})
        Me.XrTableRow22.Name = "XrTableRow22"
        Me.XrTableRow22.Size = New System.Drawing.Size(747, 12)
        '
        'CelVidDDes
        '
        Me.CelVidDDes.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.CelVidDDes.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Vida.Descricao", "")})
        Me.CelVidDDes.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CelVidDDes.Location = New System.Drawing.Point(0, 0)
        Me.CelVidDDes.Multiline = True
        Me.CelVidDDes.Name = "CelVidDDes"
        Me.CelVidDDes.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 2, 2, 100.0!)
        Me.CelVidDDes.Size = New System.Drawing.Size(507, 12)
        Me.CelVidDDes.StylePriority.UseBorders = False
        Me.CelVidDDes.StylePriority.UseFont = False
        Me.CelVidDDes.StylePriority.UsePadding = False
        Me.CelVidDDes.StylePriority.UseTextAlignment = False
        Me.CelVidDDes.Text = "CelVidDDes"
        Me.CelVidDDes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'CelVidDNas
        '
        Me.CelVidDNas.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.CelVidDNas.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Vida.Nascimento", "")})
        Me.CelVidDNas.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.CelVidDNas.Location = New System.Drawing.Point(507, 0)
        Me.CelVidDNas.Name = "CelVidDNas"
        Me.CelVidDNas.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.CelVidDNas.Size = New System.Drawing.Size(120, 12)
        Me.CelVidDNas.StylePriority.UseBorders = False
        Me.CelVidDNas.StylePriority.UseFont = False
        Me.CelVidDNas.StylePriority.UsePadding = False
        Me.CelVidDNas.StylePriority.UseTextAlignment = False
        Me.CelVidDNas.Text = "CelVidDNas"
        Me.CelVidDNas.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'CelVidDIda
        '
        Me.CelVidDIda.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.CelVidDIda.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Vida.Idade", "")})
        Me.CelVidDIda.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CelVidDIda.Location = New System.Drawing.Point(627, 0)
        Me.CelVidDIda.Multiline = True
        Me.CelVidDIda.Name = "CelVidDIda"
        Me.CelVidDIda.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.CelVidDIda.Size = New System.Drawing.Size(120, 12)
        Me.CelVidDIda.StylePriority.UseBorders = False
        Me.CelVidDIda.StylePriority.UseFont = False
        Me.CelVidDIda.StylePriority.UsePadding = False
        Me.CelVidDIda.StylePriority.UseTextAlignment = False
        Me.CelVidDIda.Text = "CelVidDIda"
        Me.CelVidDIda.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Vida_cab
        '
        Me.Vida_cab.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TabVidTit})
        Me.Vida_cab.Height = 45
        Me.Vida_cab.Name = "Vida_cab"
        '
        'TabVidTit
        '
        Me.TabVidTit.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.TabVidTit.Location = New System.Drawing.Point(0, 15)
        Me.TabVidTit.Name = "TabVidTit"
        Me.TabVidTit.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow21})
        Me.TabVidTit.Size = New System.Drawing.Size(747, 30)
        Me.TabVidTit.StylePriority.UseFont = False
        '
        'XrTableRow21
        '
        Me.XrTableRow21.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.CelVidTDes, Me.CelVidTNas, Me.CelVidTIda})
        Me.XrTableRow21.Name = "XrTableRow21"
        Me.XrTableRow21.Size = New System.Drawing.Size(747, 30)
        '
        'CelVidTDes
        '
        Me.CelVidTDes.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.CelVidTDes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CelVidTDes.Location = New System.Drawing.Point(0, 0)
        Me.CelVidTDes.Name = "CelVidTDes"
        Me.CelVidTDes.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 0, 0, 100.0!)
        Me.CelVidTDes.Size = New System.Drawing.Size(507, 30)
        Me.CelVidTDes.StylePriority.UseBorders = False
        Me.CelVidTDes.StylePriority.UseFont = False
        Me.CelVidTDes.StylePriority.UsePadding = False
        Me.CelVidTDes.StylePriority.UseTextAlignment = False
        Me.CelVidTDes.Text = "CLIENTE"
        Me.CelVidTDes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'CelVidTNas
        '
        Me.CelVidTNas.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.CelVidTNas.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CelVidTNas.Location = New System.Drawing.Point(507, 0)
        Me.CelVidTNas.Name = "CelVidTNas"
        Me.CelVidTNas.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CelVidTNas.Size = New System.Drawing.Size(120, 30)
        Me.CelVidTNas.StylePriority.UseBorders = False
        Me.CelVidTNas.StylePriority.UseFont = False
        Me.CelVidTNas.StylePriority.UseTextAlignment = False
        Me.CelVidTNas.Text = "NASCIMENTO"
        Me.CelVidTNas.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'CelVidTIda
        '
        Me.CelVidTIda.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.CelVidTIda.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CelVidTIda.Location = New System.Drawing.Point(627, 0)
        Me.CelVidTIda.Name = "CelVidTIda"
        Me.CelVidTIda.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CelVidTIda.Size = New System.Drawing.Size(120, 30)
        Me.CelVidTIda.StylePriority.UseBorders = False
        Me.CelVidTIda.StylePriority.UseFont = False
        Me.CelVidTIda.StylePriority.UseTextAlignment = False
        Me.CelVidTIda.Text = "IDADE"
        Me.CelVidTIda.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'rptAuto
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.Corretora, Me.Cliente, Me.Cobertura, Me.Clausula, Me.Pagamento, Me.Franquia, Me.Obs, Me.Veiculo, Me.Logo, Me.CoberturaItem, Me.Fax, Me.Assinatura, Me.Franquia2, Me.Vida})
        Me.DataMember = "Corretora"
        Me.DataSource = Me.DsDados1
        Me.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "8.1"
        CType(Me.tabVeiculoDes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCliTit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsDados1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCoberturaDes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCoberturaTit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabClausulaDes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabClausulaTit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPagamentoDes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPagamentoTit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFranquiaDes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFranquiaTit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabObsDes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabObsTit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabVeiDes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabVeiTit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabLogoTit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCoberturaItemDes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCoberturaItemTit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFranquia2Des, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFranquia2Tit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabVidDes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabVidTit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class

Partial Class rptAuto
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  Please do not modify
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.Corretora = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.Frase3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Frase2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Frase1 = New DevExpress.XtraReports.UI.XRLabel
        Me.pctLogo = New DevExpress.XtraReports.UI.XRPictureBox
        Me.lbSite = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEmail = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFone = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFalar = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCEP = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCorretora = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEndereco = New DevExpress.XtraReports.UI.XRLabel
        Me.xrLine1 = New DevExpress.XtraReports.UI.XRLine
        Me.Cliente = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Cliente_des = New DevExpress.XtraReports.UI.DetailBand
        Me.tabVeiculoDes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow14 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celCliDes = New DevExpress.XtraReports.UI.XRTableCell
        Me.CelFonDes = New DevExpress.XtraReports.UI.XRTableCell
        Me.celVenDes = New DevExpress.XtraReports.UI.XRTableCell
        Me.celOrcDes = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow15 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celObscDes = New DevExpress.XtraReports.UI.XRTableCell
        Me.Cliente_cab = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.tabCliTit = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow13 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celCliTit = New DevExpress.XtraReports.UI.XRTableCell
        Me.CelFonTit = New DevExpress.XtraReports.UI.XRTableCell
        Me.celVenTit = New DevExpress.XtraReports.UI.XRTableCell
        Me.celOrcTit = New DevExpress.XtraReports.UI.XRTableCell
        Me.DsDados1 = New dsDados
        Me.Cobertura = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Cobertura_des = New DevExpress.XtraReports.UI.DetailBand
        Me.tabCoberturaDes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celCobDes = New DevExpress.XtraReports.UI.XRTableCell
        Me.celCobcol1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celCobcol2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celCobcol3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celCobcol4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celCobcol5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celCobcol6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.Cobertura_cab = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.tabCoberturaTit = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celCobTit = New DevExpress.XtraReports.UI.XRTableCell
        Me.celCobseg1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celCobseg2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celCobseg3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celCobseg4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celCobseg5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celCobseg6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.Clausula = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Clausula_des = New DevExpress.XtraReports.UI.DetailBand
        Me.tabClausulaDes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celClaDes = New DevExpress.XtraReports.UI.XRTableCell
        Me.celClacol1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celClacol2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celClacol3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celClacol4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celClacol5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celClacol6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.Clausula_cab = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.tabClausulaTit = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celClaTit = New DevExpress.XtraReports.UI.XRTableCell
        Me.celClaseg1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celClaseg2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celClaseg3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celClaseg4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celClaseg5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celClaseg6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.Pagamento = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Pagamento_des = New DevExpress.XtraReports.UI.DetailBand
        Me.tabPagamentoDes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow6 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celPagDes = New DevExpress.XtraReports.UI.XRTableCell
        Me.celPagcol1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celPagcol2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celPagcol3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celPagcol4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celPagcol5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celPagcol6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.Pagamento_cab = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.tabPagamentoTit = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celPagTit = New DevExpress.XtraReports.UI.XRTableCell
        Me.celPagseg1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celPagseg2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celPagseg3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celPagseg4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celPagseg5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celPagseg6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.Franquia = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Franquia_des = New DevExpress.XtraReports.UI.DetailBand
        Me.tabFranquiaDes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow8 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celFraDes = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFracol1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFracol2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFracol3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFracol4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFracol5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFracol6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.Franquia_cab = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.tabFranquiaTit = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow7 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celFraTit = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFraseg1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFraseg2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFraseg3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFraseg4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFraseg5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFraseg6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.Obs = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Obs_des = New DevExpress.XtraReports.UI.DetailBand
        Me.tabObsDes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow10 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celObsDes = New DevExpress.XtraReports.UI.XRTableCell
        Me.Obs_cab = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.tabObsTit = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow9 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celObsTit = New DevExpress.XtraReports.UI.XRTableCell
        Me.Veiculo = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Veiculo_des = New DevExpress.XtraReports.UI.DetailBand
        Me.tabVeiDes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow12 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celVeiDes = New DevExpress.XtraReports.UI.XRTableCell
        Me.Veiculo_cab = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.tabVeiTit = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow11 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celVeiTit = New DevExpress.XtraReports.UI.XRTableCell
        Me.Logo = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.Logo_cab = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.TabLogoTit = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow16 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celLogoTit = New DevExpress.XtraReports.UI.XRTableCell
        Me.celLogo1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.pctLogo1 = New DevExpress.XtraReports.UI.XRPictureBox
        Me.celLogo2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.pctLogo2 = New DevExpress.XtraReports.UI.XRPictureBox
        Me.celLogo3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.pctLogo3 = New DevExpress.XtraReports.UI.XRPictureBox
        Me.celLogo4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.pctLogo4 = New DevExpress.XtraReports.UI.XRPictureBox
        Me.celLogo5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.pctLogo5 = New DevExpress.XtraReports.UI.XRPictureBox
        Me.celLogo6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.pctLogo6 = New DevExpress.XtraReports.UI.XRPictureBox
        Me.CoberturaItem = New DevExpress.XtraReports.UI.DetailReportBand
        Me.CoberturaItem_des = New DevExpress.XtraReports.UI.DetailBand
        Me.tabCoberturaItemDes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow18 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celCobItem = New DevExpress.XtraReports.UI.XRTableCell
        Me.celCobCobertura = New DevExpress.XtraReports.UI.XRTableCell
        Me.CoberturaItem_cab = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.tabCoberturaItemTit = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow17 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celCobItemTit = New DevExpress.XtraReports.UI.XRTableCell
        Me.Fax = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Fax_des = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine6 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLine5 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Assinatura = New DevExpress.XtraReports.UI.DetailReportBand
        Me.assinatura_des = New DevExpress.XtraReports.UI.DetailBand
        Me.lblAssinatura = New DevExpress.XtraReports.UI.XRLabel
        Me.pctAssinatura = New DevExpress.XtraReports.UI.XRPictureBox
        Me.XrLine7 = New DevExpress.XtraReports.UI.XRLine
        Me.Franquia2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Franquia2_des = New DevExpress.XtraReports.UI.DetailBand
        Me.tabFranquia2Des = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow20 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celFra2Des = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFra2col1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFra2col2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFra2col3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFra2col4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFra2col5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFra2col6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.Franquia2_cab = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.tabFranquia2Tit = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow19 = New DevExpress.XtraReports.UI.XRTableRow
        Me.celFra2Tit = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFra2seg1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFra2seg2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFra2seg3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFra2seg4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFra2seg5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.celFra2seg6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.Vida = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Vida_des = New DevExpress.XtraReports.UI.DetailBand
        Me.TabVidDes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow22 = New DevExpress.XtraReports.UI.XRTableRow
        Me.CelVidDDes = New DevExpress.XtraReports.UI.XRTableCell
        Me.CelVidDNas = New DevExpress.XtraReports.UI.XRTableCell
        Me.CelVidDIda = New DevExpress.XtraReports.UI.XRTableCell
        Me.Vida_cab = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.TabVidTit = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow21 = New DevExpress.XtraReports.UI.XRTableRow
        Me.CelVidTDes = New DevExpress.XtraReports.UI.XRTableCell
        Me.CelVidTNas = New DevExpress.XtraReports.UI.XRTableCell
        Me.CelVidTIda = New DevExpress.XtraReports.UI.XRTableCell
        CType(Me.tabVeiculoDes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCliTit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsDados1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCoberturaDes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCoberturaTit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabClausulaDes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabClausulaTit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPagamentoDes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPagamentoTit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFranquiaDes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFranquiaTit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabObsDes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabObsTit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabVeiDes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabVeiTit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabLogoTit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCoberturaItemDes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCoberturaItemTit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFranquia2Des, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFranquia2Tit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabVidDes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabVidTit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Corretora
        '
        Me.Corretora.BackColor = System.Drawing.Color.Transparent
        Me.Corretora.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Frase3, Me.Frase2, Me.Frase1, Me.pctLogo, Me.lbSite, Me.lblEmail, Me.lblFone, Me.lblFalar, Me.lblCEP, Me.lblCorretora, Me.lblEndereco, Me.xrLine1})
        Me.Corretora.Height = 102
        Me.Corretora.Name = "Corretora"
        Me.Corretora.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Corretora.StylePriority.UseBackColor = False
        Me.Corretora.StylePriority.UsePadding = False
        '
        'Frase3
        '
        Me.Frase3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Corretora.Cabl3texto", "")})
        Me.Frase3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frase3.Location = New System.Drawing.Point(356, 62)
        Me.Frase3.Name = "Frase3"
        Me.Frase3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Frase3.Size = New System.Drawing.Size(388, 30)
        Me.Frase3.StylePriority.UseFont = False
        Me.Frase3.StylePriority.UseTextAlignment = False
        Me.Frase3.Text = "Frase3"
        Me.Frase3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Frase2
        '
        Me.Frase2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Corretora.Cabl2texto", "")})
        Me.Frase2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frase2.Location = New System.Drawing.Point(356, 31)
        Me.Frase2.Name = "Frase2"
        Me.Frase2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Frase2.Size = New System.Drawing.Size(388, 30)
        Me.Frase2.StylePriority.UseFont = False
        Me.Frase2.StylePriority.UseTextAlignment = False
        Me.Frase2.Text = "Frase2"
        Me.Frase2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Frase1
        '
        Me.Frase1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Corretora.Cabl1texto", "")})
        Me.Frase1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Frase1.Location = New System.Drawing.Point(356, 0)
        Me.Frase1.Name = "Frase1"
        Me.Frase1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Frase1.Size = New System.Drawing.Size(388, 30)
        Me.Frase1.StylePriority.UseFont = False
        Me.Frase1.StylePriority.UseTextAlignment = False
        Me.Frase1.Text = "Frase1"
        Me.Frase1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'pctLogo
        '
        Me.pctLogo.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.pctLogo.BorderWidth = 0
        Me.pctLogo.Location = New System.Drawing.Point(553, 0)
        Me.pctLogo.LockedInUserDesigner = True
        Me.pctLogo.Name = "pctLogo"
        Me.pctLogo.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.pctLogo.Size = New System.Drawing.Size(192, 92)
        Me.pctLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        Me.pctLogo.StylePriority.UseBorders = False
        Me.pctLogo.StylePriority.UseBorderWidth = False
        Me.pctLogo.StylePriority.UsePadding = False
        '
        'lbSite
        '
        Me.lbSite.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Corretora.Site", "")})
        Me.lbSite.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbSite.ForeColor = System.Drawing.Color.Black
        Me.lbSite.Location = New System.Drawing.Point(0, 81)
        Me.lbSite.Multiline = True
        Me.lbSite.Name = "lbSite"
        Me.lbSite.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lbSite.Size = New System.Drawing.Size(292, 17)
        Me.lbSite.StylePriority.UseFont = False
        Me.lbSite.Text = "lbSite"
        Me.lbSite.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEmail
        '
        Me.lblEmail.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Corretora.Email", "")})
        Me.lblEmail.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lblEmail.ForeColor = System.Drawing.Color.Black
        Me.lblEmail.Location = New System.Drawing.Point(0, 69)
        Me.lblEmail.Multiline = True
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblEmail.Size = New System.Drawing.Size(292, 17)
        Me.lblEmail.StylePriority.UseFont = False
        Me.lblEmail.Text = "lblEmail"
        Me.lblEmail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblFone
        '
        Me.lblFone.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Corretora.Fone", "")})
        Me.lblFone.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lblFone.ForeColor = System.Drawing.Color.Black
        Me.lblFone.Location = New System.Drawing.Point(0, 56)
        Me.lblFone.Multiline = True
        Me.lblFone.Name = "lblFone"
        Me.lblFone.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFone.Size = New System.Drawing.Size(292, 17)
        Me.lblFone.StylePriority.UseFont = False
        Me.lblFone.Text = "lblFone"
        Me.lblFone.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblFalar
        '
        Me.lblFalar.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Corretora.Produtor", "")})
        Me.lblFalar.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lblFalar.ForeColor = System.Drawing.Color.Black
        Me.lblFalar.Location = New System.Drawing.Point(0, 44)
        Me.lblFalar.Multiline = True
        Me.lblFalar.Name = "lblFalar"
        Me.lblFalar.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFalar.Size = New System.Drawing.Size(292, 17)
        Me.lblFalar.StylePriority.UseFont = False
        Me.lblFalar.Text = "lblFalar"
        Me.lblFalar.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblCEP
        '
        Me.lblCEP.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Corretora.Cidade", "")})
        Me.lblCEP.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.Color.Black
        Me.lblCEP.Location = New System.Drawing.Point(0, 25)
        Me.lblCEP.Multiline = True
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCEP.Size = New System.Drawing.Size(292, 17)
        Me.lblCEP.StylePriority.UseFont = False
        Me.lblCEP.Text = "lblCEP"
        Me.lblCEP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblCorretora
        '
        Me.lblCorretora.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Corretora.nome", "")})
        Me.lblCorretora.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Bold)
        Me.lblCorretora.ForeColor = System.Drawing.Color.Black
        Me.lblCorretora.Location = New System.Drawing.Point(0, 0)
        Me.lblCorretora.Multiline = True
        Me.lblCorretora.Name = "lblCorretora"
        Me.lblCorretora.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.lblCorretora.Size = New System.Drawing.Size(292, 17)
        Me.lblCorretora.StylePriority.UseFont = False
        Me.lblCorretora.StylePriority.UsePadding = False
        Me.lblCorretora.Text = "lblCorretora"
        Me.lblCorretora.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEndereco
        '
        Me.lblEndereco.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Corretora.Endereco", "")})
        Me.lblEndereco.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.Color.Black
        Me.lblEndereco.Location = New System.Drawing.Point(0, 12)
        Me.lblEndereco.Multiline = True
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblEndereco.Size = New System.Drawing.Size(292, 17)
        Me.lblEndereco.StylePriority.UseFont = False
        Me.lblEndereco.Text = "lblEndereco"
        Me.lblEndereco.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrLine1
        '
        Me.xrLine1.LineWidth = 2
        Me.xrLine1.Location = New System.Drawing.Point(0, 94)
        Me.xrLine1.Name = "xrLine1"
        Me.xrLine1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.xrLine1.Size = New System.Drawing.Size(747, 8)
        '
        'Cliente
        '
        Me.Cliente.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Cliente_des, Me.Cliente_cab})
        Me.Cliente.DataMember = "Cliente"
        Me.Cliente.DataSource = Me.DsDados1
        Me.Cliente.Name = "Cliente"
        Me.Cliente.PrintOnEmptyDataSource = False
        '
        'Cliente_des
        '
        Me.Cliente_des.BackColor = System.Drawing.Color.Transparent
        Me.Cliente_des.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabVeiculoDes})
        Me.Cliente_des.Height = 24
        Me.Cliente_des.Name = "Cliente_des"
        Me.Cliente_des.StylePriority.UseBackColor = False
        '
        'tabVeiculoDes
        '
        Me.tabVeiculoDes.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabVeiculoDes.Location = New System.Drawing.Point(0, 0)
        Me.tabVeiculoDes.Name = "tabVeiculoDes"
        Me.tabVeiculoDes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow14, Me.XrTableRow15})
        Me.tabVeiculoDes.Size = New System.Drawing.Size(747, 24)
        Me.tabVeiculoDes.StylePriority.UseFont = False
        '
        'XrTableRow14
        '
        Me.XrTableRow14.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celCliDes, Me.CelFonDes, Me.celVenDes, Me.celOrcDes})
        Me.XrTableRow14.Name = "XrTableRow14"
        Me.XrTableRow14.Size = New System.Drawing.Size(747, 12)
        '
        'celCliDes
        '
        Me.celCliDes.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCliDes.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Cliente.Nome", "")})
        Me.celCliDes.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celCliDes.Location = New System.Drawing.Point(0, 0)
        Me.celCliDes.Multiline = True
        Me.celCliDes.Name = "celCliDes"
        Me.celCliDes.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 2, 2, 100.0!)
        Me.celCliDes.Size = New System.Drawing.Size(387, 12)
        Me.celCliDes.StylePriority.UseBorders = False
        Me.celCliDes.StylePriority.UseFont = False
        Me.celCliDes.StylePriority.UsePadding = False
        Me.celCliDes.StylePriority.UseTextAlignment = False
        Me.celCliDes.Text = "celCliDes"
        Me.celCliDes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'CelFonDes
        '
        Me.CelFonDes.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.CelFonDes.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Cliente.Fone", "")})
        Me.CelFonDes.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.CelFonDes.Location = New System.Drawing.Point(387, 0)
        Me.CelFonDes.Multiline = True
        Me.CelFonDes.Name = "CelFonDes"
        Me.CelFonDes.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.CelFonDes.Size = New System.Drawing.Size(120, 12)
        Me.CelFonDes.StylePriority.UseBorders = False
        Me.CelFonDes.StylePriority.UseFont = False
        Me.CelFonDes.StylePriority.UsePadding = False
        Me.CelFonDes.StylePriority.UseTextAlignment = False
        Me.CelFonDes.Text = "CelFonDes"
        Me.CelFonDes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celVenDes
        '
        Me.celVenDes.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celVenDes.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Cliente.Vencimento", "")})
        Me.celVenDes.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celVenDes.Location = New System.Drawing.Point(507, 0)
        Me.celVenDes.Name = "celVenDes"
        Me.celVenDes.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celVenDes.Size = New System.Drawing.Size(120, 12)
        Me.celVenDes.StylePriority.UseBorders = False
        Me.celVenDes.StylePriority.UseFont = False
        Me.celVenDes.StylePriority.UsePadding = False
        Me.celVenDes.StylePriority.UseTextAlignment = False
        Me.celVenDes.Text = "celVenDes"
        Me.celVenDes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celOrcDes
        '
        Me.celOrcDes.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celOrcDes.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Cliente.Orcamento", "")})
        Me.celOrcDes.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celOrcDes.Location = New System.Drawing.Point(627, 0)
        Me.celOrcDes.Multiline = True
        Me.celOrcDes.Name = "celOrcDes"
        Me.celOrcDes.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celOrcDes.Size = New System.Drawing.Size(120, 12)
        Me.celOrcDes.StylePriority.UseBorders = False
        Me.celOrcDes.StylePriority.UseFont = False
        Me.celOrcDes.StylePriority.UsePadding = False
        Me.celOrcDes.StylePriority.UseTextAlignment = False
        Me.celOrcDes.Text = "celOrcDes"
        Me.celOrcDes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow15
        '
        Me.XrTableRow15.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celObscDes})
        Me.XrTableRow15.Name = "XrTableRow15"
        Me.XrTableRow15.Size = New System.Drawing.Size(747, 12)
        '
        'celObscDes
        '
        Me.celObscDes.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celObscDes.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Cliente.Obs", "")})
        Me.celObscDes.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celObscDes.Location = New System.Drawing.Point(0, 0)
        Me.celObscDes.Multiline = True
        Me.celObscDes.Name = "celObscDes"
        Me.celObscDes.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celObscDes.Size = New System.Drawing.Size(747, 12)
        Me.celObscDes.StylePriority.UseBorders = False
        Me.celObscDes.StylePriority.UseFont = False
        Me.celObscDes.StylePriority.UsePadding = False
        Me.celObscDes.StylePriority.UseTextAlignment = False
        Me.celObscDes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Cliente_cab
        '
        Me.Cliente_cab.BackColor = System.Drawing.Color.Transparent
        Me.Cliente_cab.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabCliTit})
        Me.Cliente_cab.Height = 45
        Me.Cliente_cab.Name = "Cliente_cab"
        Me.Cliente_cab.RepeatEveryPage = True
        Me.Cliente_cab.StylePriority.UseBackColor = False
        '
        'tabCliTit
        '
        Me.tabCliTit.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabCliTit.Location = New System.Drawing.Point(0, 15)
        Me.tabCliTit.Name = "tabCliTit"
        Me.tabCliTit.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow13})
        Me.tabCliTit.Size = New System.Drawing.Size(747, 30)
        Me.tabCliTit.StylePriority.UseFont = False
        '
        'XrTableRow13
        '
        Me.XrTableRow13.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celCliTit, Me.CelFonTit, Me.celVenTit, Me.celOrcTit})
        Me.XrTableRow13.Name = "XrTableRow13"
        Me.XrTableRow13.Size = New System.Drawing.Size(747, 30)
        '
        'celCliTit
        '
        Me.celCliTit.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCliTit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celCliTit.Location = New System.Drawing.Point(0, 0)
        Me.celCliTit.Name = "celCliTit"
        Me.celCliTit.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 0, 0, 100.0!)
        Me.celCliTit.Size = New System.Drawing.Size(387, 30)
        Me.celCliTit.StylePriority.UseBorders = False
        Me.celCliTit.StylePriority.UseFont = False
        Me.celCliTit.StylePriority.UsePadding = False
        Me.celCliTit.StylePriority.UseTextAlignment = False
        Me.celCliTit.Text = "CLIENTE"
        Me.celCliTit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'CelFonTit
        '
        Me.CelFonTit.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.CelFonTit.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CelFonTit.Location = New System.Drawing.Point(387, 0)
        Me.CelFonTit.Name = "CelFonTit"
        Me.CelFonTit.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CelFonTit.Size = New System.Drawing.Size(120, 30)
        Me.CelFonTit.StylePriority.UseBorders = False
        Me.CelFonTit.StylePriority.UseFont = False
        Me.CelFonTit.StylePriority.UseTextAlignment = False
        Me.CelFonTit.Text = "FONE/FAX"
        Me.CelFonTit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celVenTit
        '
        Me.celVenTit.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celVenTit.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celVenTit.Location = New System.Drawing.Point(507, 0)
        Me.celVenTit.Name = "celVenTit"
        Me.celVenTit.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celVenTit.Size = New System.Drawing.Size(120, 30)
        Me.celVenTit.StylePriority.UseBorders = False
        Me.celVenTit.StylePriority.UseFont = False
        Me.celVenTit.StylePriority.UseTextAlignment = False
        Me.celVenTit.Text = "VENCIMENTO"
        Me.celVenTit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celOrcTit
        '
        Me.celOrcTit.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celOrcTit.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celOrcTit.Location = New System.Drawing.Point(627, 0)
        Me.celOrcTit.Name = "celOrcTit"
        Me.celOrcTit.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celOrcTit.Size = New System.Drawing.Size(120, 30)
        Me.celOrcTit.StylePriority.UseBorders = False
        Me.celOrcTit.StylePriority.UseFont = False
        Me.celOrcTit.StylePriority.UseTextAlignment = False
        Me.celOrcTit.Text = "ORÇAMENTO"
        Me.celOrcTit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DsDados1
        '
        Me.DsDados1.DataSetName = "dsDados"
        Me.DsDados1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Cobertura
        '
        Me.Cobertura.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Cobertura_des, Me.Cobertura_cab})
        Me.Cobertura.DataMember = "Cobertura"
        Me.Cobertura.DataSource = Me.DsDados1
        Me.Cobertura.Level = 5
        Me.Cobertura.Name = "Cobertura"
        Me.Cobertura.PrintOnEmptyDataSource = False
        '
        'Cobertura_des
        '
        Me.Cobertura_des.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabCoberturaDes})
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class

Imports DevExpress.XtraReports.UI
Partial Public Class rptAuto
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region " Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'celClaseg6
        '
        Me.celClaseg6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celClaseg6.Size = New System.Drawing.Size(86, 30)
        Me.celClaseg6.StylePriority.UseBorders = False
        Me.celClaseg6.StylePriority.UseFont = False
        Me.celClaseg6.StylePriority.UseTextAlignment = False
        Me.celClaseg6.Text = "celCobseg6"
        Me.celClaseg6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Pagamento
        '
        Me.Pagamento.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Pagamento_des, Me.Pagamento_cab})
        Me.Pagamento.DataMember = "Pagamento"
        Me.Pagamento.DataSource = Me.DsDados1
        Me.Pagamento.Level = 7
        Me.Pagamento.Name = "Pagamento"
        Me.Pagamento.PrintOnEmptyDataSource = False
        '
        'Pagamento_des
        '
        Me.Pagamento_des.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabPagamentoDes})
        Me.Pagamento_des.Height = 12
        Me.Pagamento_des.Name = "Pagamento_des"
        '
        'tabPagamentoDes
        '
        Me.tabPagamentoDes.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabPagamentoDes.Location = New System.Drawing.Point(0, 0)
        Me.tabPagamentoDes.Name = "tabPagamentoDes"
        Me.tabPagamentoDes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow6})
        Me.tabPagamentoDes.Size = New System.Drawing.Size(747, 12)
        Me.tabPagamentoDes.StylePriority.UseFont = False
        '
        'XrTableRow6
        '
        Me.XrTableRow6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celPagDes, Me.celPagcol1, Me.celPagcol2, Me.celPagcol3, Me.celPagcol4, Me.celPagcol5, Me.celPagcol6})
        Me.XrTableRow6.Name = "XrTableRow6"
        Me.XrTableRow6.Size = New System.Drawing.Size(747, 12)
        '
        'celPagDes
        '
        Me.celPagDes.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celPagDes.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Pagamento.Descricao", "")})
        Me.celPagDes.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celPagDes.Location = New System.Drawing.Point(0, 0)
        Me.celPagDes.Multiline = True
        Me.celPagDes.Name = "celPagDes"
        Me.celPagDes.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 2, 2, 100.0!)
        Me.celPagDes.Size = New System.Drawing.Size(106, 12)
        Me.celPagDes.StylePriority.UseBorders = False
        Me.celPagDes.StylePriority.UseFont = False
        Me.celPagDes.StylePriority.UsePadding = False
        Me.celPagDes.StylePriority.UseTextAlignment = False
        Me.celPagDes.Text = "celPagDes"
        Me.celPagDes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'celPagcol1
        '
        Me.celPagcol1.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celPagcol1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Pagamento.Col1", "")})
        Me.celPagcol1.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celPagcol1.Location = New System.Drawing.Point(106, 0)
        Me.celPagcol1.Multiline = True
        Me.celPagcol1.Name = "celPagcol1"
        Me.celPagcol1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celPagcol1.Size = New System.Drawing.Size(106, 12)
        Me.celPagcol1.StylePriority.UseBorders = False
        Me.celPagcol1.StylePriority.UseFont = False
        Me.celPagcol1.StylePriority.UsePadding = False
        Me.celPagcol1.StylePriority.UseTextAlignment = False
        Me.celPagcol1.Text = "celPagcol1"
        Me.celPagcol1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celPagcol2
        '
        Me.celPagcol2.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celPagcol2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Pagamento.Col2", "")})
        Me.celPagcol2.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celPagcol2.Location = New System.Drawing.Point(212, 0)
        Me.celPagcol2.Multiline = True
        Me.celPagcol2.Name = "celPagcol2"
        Me.celPagcol2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celPagcol2.Size = New System.Drawing.Size(126, 12)
        Me.celPagcol2.StylePriority.UseBorders = False
        Me.celPagcol2.StylePriority.UseFont = False
        Me.celPagcol2.StylePriority.UsePadding = False
        Me.celPagcol2.StylePriority.UseTextAlignment = False
        Me.celPagcol2.Text = "celPagcol2"
        Me.celPagcol2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celPagcol3
        '
        Me.celPagcol3.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celPagcol3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Pagamento.Col3", "")})
        Me.celPagcol3.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celPagcol3.Location = New System.Drawing.Point(338, 0)
        Me.celPagcol3.Multiline = True
        Me.celPagcol3.Name = "celPagcol3"
        Me.celPagcol3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celPagcol3.Size = New System.Drawing.Size(112, 12)
        Me.celPagcol3.StylePriority.UseBorders = False
        Me.celPagcol3.StylePriority.UseFont = False
        Me.celPagcol3.StylePriority.UsePadding = False
        Me.celPagcol3.StylePriority.UseTextAlignment = False
        Me.celPagcol3.Text = "celPagcol3"
        Me.celPagcol3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celPagcol4
        '
        Me.celPagcol4.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celPagcol4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Pagamento.Col4", "")})
        Me.celPagcol4.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celPagcol4.Location = New System.Drawing.Point(450, 0)
        Me.celPagcol4.Multiline = True
        Me.celPagcol4.Name = "celPagcol4"
        Me.celPagcol4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celPagcol4.Size = New System.Drawing.Size(125, 12)
        Me.celPagcol4.StylePriority.UseBorders = False
        Me.celPagcol4.StylePriority.UseFont = False
        Me.celPagcol4.StylePriority.UsePadding = False
        Me.celPagcol4.StylePriority.UseTextAlignment = False
        Me.celPagcol4.Text = "celPagcol4"
        Me.celPagcol4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celPagcol5
        '
        Me.celPagcol5.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celPagcol5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Pagamento.Col5", "")})
        Me.celPagcol5.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celPagcol5.Location = New System.Drawing.Point(575, 0)
        Me.celPagcol5.Multiline = True
        Me.celPagcol5.Name = "celPagcol5"
        Me.celPagcol5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celPagcol5.Size = New System.Drawing.Size(86, 12)
        Me.celPagcol5.StylePriority.UseBorders = False
        Me.celPagcol5.StylePriority.UseFont = False
        Me.celPagcol5.StylePriority.UsePadding = False
        Me.celPagcol5.StylePriority.UseTextAlignment = False
        Me.celPagcol5.Text = "celPagcol5"
        Me.celPagcol5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celPagcol6
        '
        Me.celPagcol6.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celPagcol6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Pagamento.Col6", "")})
        Me.celPagcol6.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celPagcol6.Location = New System.Drawing.Point(661, 0)
        Me.celPagcol6.Multiline = True
        Me.celPagcol6.Name = "celPagcol6"
        Me.celPagcol6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celPagcol6.Size = New System.Drawing.Size(86, 12)
        Me.celPagcol6.StylePriority.UseBorders = False
        Me.celPagcol6.StylePriority.UseFont = False
        Me.celPagcol6.StylePriority.UsePadding = False
        Me.celPagcol6.StylePriority.UseTextAlignment = False
        Me.celPagcol6.Text = "celPagcol6"
        Me.celPagcol6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Pagamento_cab
        '
        Me.Pagamento_cab.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabPagamentoTit})
        Me.Pagamento_cab.Height = 45
        Me.Pagamento_cab.Name = "Pagamento_cab"
        Me.Pagamento_cab.RepeatEveryPage = True
        '
        'tabPagamentoTit
        '
        Me.tabPagamentoTit.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabPagamentoTit.Location = New System.Drawing.Point(0, 15)
        Me.tabPagamentoTit.Name = "tabPagamentoTit"
        Me.tabPagamentoTit.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow5})
        Me.tabPagamentoTit.Size = New System.Drawing.Size(747, 30)
        Me.tabPagamentoTit.StylePriority.UseFont = False
        '
        'XrTableRow5
        '
        Me.XrTableRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celPagTit, Me.celPagseg1, Me.celPagseg2, Me.celPagseg3, Me.celPagseg4, Me.celPagseg5, Me.celPagseg6})
        Me.XrTableRow5.Name = "XrTableRow5"
        Me.XrTableRow5.Size = New System.Drawing.Size(747, 30)
        '
        'celPagTit
        '
        Me.celPagTit.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.celPagTit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celPagTit.Location = New System.Drawing.Point(0, 0)
        Me.celPagTit.Name = "celPagTit"
        Me.celPagTit.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 0, 0, 100.0!)
        Me.celPagTit.Size = New System.Drawing.Size(106, 30)
        Me.celPagTit.StylePriority.UseBorders = False
        Me.celPagTit.StylePriority.UseFont = False
        Me.celPagTit.StylePriority.UsePadding = False
        Me.celPagTit.StylePriority.UseTextAlignment = False
        Me.celPagTit.Text = "FORMAS DE PAGAMENTO"
        Me.celPagTit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'celPagseg1
        '
        Me.celPagseg1.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.celPagseg1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col1", "")})
        Me.celPagseg1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celPagseg1.Location = New System.Drawing.Point(106, 0)
        Me.celPagseg1.Multiline = True
        Me.celPagseg1.Name = "celPagseg1"
        Me.celPagseg1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celPagseg1.Size = New System.Drawing.Size(106, 30)
        Me.celPagseg1.StylePriority.UseBorders = False
        Me.celPagseg1.StylePriority.UseFont = False
        Me.celPagseg1.StylePriority.UseTextAlignment = False
        Me.celPagseg1.Text = "celCobseg1"
        Me.celPagseg1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celPagseg2
        '
        Me.celPagseg2.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.celPagseg2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col2", "")})
        Me.celPagseg2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celPagseg2.Location = New System.Drawing.Point(212, 0)
        Me.celPagseg2.Multiline = True
        Me.celPagseg2.Name = "celPagseg2"
        Me.celPagseg2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celPagseg2.Size = New System.Drawing.Size(126, 30)
        Me.celPagseg2.StylePriority.UseBorders = False
        Me.celPagseg2.StylePriority.UseFont = False
        Me.celPagseg2.StylePriority.UseTextAlignment = False
        Me.celPagseg2.Text = "celCobseg2"
        Me.celPagseg2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celPagseg3
        '
        Me.celPagseg3.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.celPagseg3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col3", "")})
        Me.celPagseg3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celPagseg3.Location = New System.Drawing.Point(338, 0)
        Me.celPagseg3.Multiline = True
        Me.celPagseg3.Name = "celPagseg3"
        Me.celPagseg3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celPagseg3.Size = New System.Drawing.Size(112, 30)
        Me.celPagseg3.StylePriority.UseBorders = False
        Me.celPagseg3.StylePriority.UseFont = False
        Me.celPagseg3.StylePriority.UseTextAlignment = False
        Me.celPagseg3.Text = "celCobseg3"
        Me.celPagseg3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celPagseg4
        '
        Me.celPagseg4.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.celPagseg4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col4", "")})
        Me.celPagseg4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celPagseg4.Location = New System.Drawing.Point(450, 0)
        Me.celPagseg4.Multiline = True
        Me.celPagseg4.Name = "celPagseg4"
        Me.celPagseg4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celPagseg4.Size = New System.Drawing.Size(125, 30)
        Me.celPagseg4.StylePriority.UseBorders = False
        Me.celPagseg4.StylePriority.UseFont = False
        Me.celPagseg4.StylePriority.UseTextAlignment = False
        Me.celPagseg4.Text = "celCobseg4"
        Me.celPagseg4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celPagseg5
        '
        Me.celPagseg5.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.celPagseg5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col5", "")})
        Me.celPagseg5.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celPagseg5.Location = New System.Drawing.Point(575, 0)
        Me.celPagseg5.Multiline = True
        Me.celPagseg5.Name = "celPagseg5"
        Me.celPagseg5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celPagseg5.Size = New System.Drawing.Size(86, 30)
        Me.celPagseg5.StylePriority.UseBorders = False
        Me.celPagseg5.StylePriority.UseFont = False
        Me.celPagseg5.StylePriority.UseTextAlignment = False
        Me.celPagseg5.Text = "celCobseg5"
        Me.celPagseg5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celPagseg6
        '
        Me.celPagseg6.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.celPagseg6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col6", "")})
        Me.celPagseg6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celPagseg6.Location = New System.Drawing.Point(661, 0)
        Me.celPagseg6.Multiline = True
        Me.celPagseg6.Name = "celPagseg6"
        Me.celPagseg6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celPagseg6.Size = New System.Drawing.Size(86, 30)
        Me.celPagseg6.StylePriority.UseBorders = False
        Me.celPagseg6.StylePriority.UseFont = False
        Me.celPagseg6.StylePriority.UseTextAlignment = False
        Me.celPagseg6.Text = "celCobseg6"
        Me.celPagseg6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Franquia
        '
        Me.Franquia.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Franquia_des, Me.Franquia_cab})
        Me.Franquia.DataMember = "Franquia"
        Me.Franquia.DataSource = Me.DsDados1
        Me.Franquia.Level = 8
        Me.Franquia.Name = "Franquia"
        Me.Franquia.PrintOnEmptyDataSource = False
        '
        'Franquia_des
        '
        Me.Franquia_des.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabFranquiaDes})
        Me.Franquia_des.Height = 12
        Me.Franquia_des.Name = "Franquia_des"
        '
        'tabFranquiaDes
        '
        Me.tabFranquiaDes.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabFranquiaDes.Location = New System.Drawing.Point(0, 0)
        Me.tabFranquiaDes.Name = "tabFranquiaDes"
        Me.tabFranquiaDes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow8})
        Me.tabFranquiaDes.Size = New System.Drawing.Size(747, 12)
        Me.tabFranquiaDes.StylePriority.UseFont = False
        '
        'XrTableRow8
        '
        Me.XrTableRow8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celFraDes, Me.celFracol1, Me.celFracol2, Me.celFracol3, Me.celFracol4, Me.celFracol5, Me.celFracol6})
        Me.XrTableRow8.Name = "XrTableRow8"
        Me.XrTableRow8.Size = New System.Drawing.Size(747, 12)
        '
        'celFraDes
        '
        Me.celFraDes.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celFraDes.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia.Descricao", "")})
        Me.celFraDes.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFraDes.Location = New System.Drawing.Point(0, 0)
        Me.celFraDes.Multiline = True
        Me.celFraDes.Name = "celFraDes"
        Me.celFraDes.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 2, 2, 100.0!)
        Me.celFraDes.Size = New System.Drawing.Size(106, 12)
        Me.celFraDes.StylePriority.UseBorders = False
        Me.celFraDes.StylePriority.UseFont = False
        Me.celFraDes.StylePriority.UsePadding = False
        Me.celFraDes.StylePriority.UseTextAlignment = False
        Me.celFraDes.Text = "celFraDes"
        Me.celFraDes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'celFracol1
        '
        Me.celFracol1.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celFracol1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia.Col1", "")})
        Me.celFracol1.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFracol1.Location = New System.Drawing.Point(106, 0)
        Me.celFracol1.Multiline = True
        Me.celFracol1.Name = "celFracol1"
        Me.celFracol1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celFracol1.Size = New System.Drawing.Size(106, 12)
        Me.celFracol1.StylePriority.UseBorders = False
        Me.celFracol1.StylePriority.UseFont = False
        Me.celFracol1.StylePriority.UsePadding = False
        Me.celFracol1.StylePriority.UseTextAlignment = False
        Me.celFracol1.Text = "celFracol1"
        Me.celFracol1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celFracol2
        '
        Me.celFracol2.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celFracol2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia.Col2", "")})
        Me.celFracol2.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFracol2.Location = New System.Drawing.Point(212, 0)
        Me.celFracol2.Multiline = True
        Me.celFracol2.Name = "celFracol2"
        Me.celFracol2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celFracol2.Size = New System.Drawing.Size(126, 12)
        Me.celFracol2.StylePriority.UseBorders = False
        Me.celFracol2.StylePriority.UseFont = False
        Me.celFracol2.StylePriority.UsePadding = False
        Me.celFracol2.StylePriority.UseTextAlignment = False
        Me.celFracol2.Text = "celFracol2"
        Me.celFracol2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celFracol3
        '
        Me.celFracol3.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celFracol3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia.Col3", "")})
        Me.celFracol3.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFracol3.Location = New System.Drawing.Point(338, 0)
        Me.celFracol3.Multiline = True
        Me.celFracol3.Name = "celFracol3"
        Me.celFracol3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celFracol3.Size = New System.Drawing.Size(112, 12)
        Me.celFracol3.StylePriority.UseBorders = False
        Me.celFracol3.StylePriority.UseFont = False
        Me.celFracol3.StylePriority.UsePadding = False
        Me.celFracol3.StylePriority.UseTextAlignment = False
        Me.celFracol3.Text = "celFracol3"
        Me.celFracol3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celFracol4
        '
        Me.celFracol4.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celFracol4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia.Col4", "")})
        Me.celFracol4.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFracol4.Location = New System.Drawing.Point(450, 0)
        Me.celFracol4.Multiline = True
        Me.celFracol4.Name = "celFracol4"
        Me.celFracol4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celFracol4.Size = New System.Drawing.Size(125, 12)
        Me.celFracol4.StylePriority.UseBorders = False
        Me.celFracol4.StylePriority.UseFont = False
        Me.celFracol4.StylePriority.UsePadding = False
        Me.celFracol4.StylePriority.UseTextAlignment = False
        Me.celFracol4.Text = "celFracol4"
        Me.celFracol4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celFracol5
        '
        Me.celFracol5.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celFracol5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia.Col5", "")})
        Me.celFracol5.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFracol5.Location = New System.Drawing.Point(575, 0)
        Me.celFracol5.Multiline = True
        Me.celFracol5.Name = "celFracol5"
        Me.celFracol5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celFracol5.Size = New System.Drawing.Size(86, 12)
        Me.celFracol5.StylePriority.UseBorders = False
        Me.celFracol5.StylePriority.UseFont = False
        Me.celFracol5.StylePriority.UsePadding = False
        Me.celFracol5.StylePriority.UseTextAlignment = False
        Me.celFracol5.Text = "celFracol5"
        Me.celFracol5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celFracol6
        '
        Me.celFracol6.Borders = CType(13, DevExpress.XtraPrinting.BorderSide)
        Me.celFracol6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia.Col6", "")})
        Me.celFracol6.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFracol6.Location = New System.Drawing.Point(661, 0)
        Me.celFracol6.Multiline = True
        Me.celFracol6.Name = "celFracol6"
        Me.celFracol6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celFracol6.Size = New System.Drawing.Size(86, 12)
        Me.celFracol6.StylePriority.UseBorders = False
        Me.celFracol6.StylePriority.UseFont = False
        Me.celFracol6.StylePriority.UsePadding = False
        Me.celFracol6.StylePriority.UseTextAlignment = False
        Me.celFracol6.Text = "celFracol6"
        Me.celFracol6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Franquia_cab
        '
        Me.Franquia_cab.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabFranquiaTit})
        Me.Franquia_cab.Height = 45
        Me.Franquia_cab.Name = "Franquia_cab"
        Me.Franquia_cab.RepeatEveryPage = True
        '
        'tabFranquiaTit
        '
        Me.tabFranquiaTit.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabFranquiaTit.Location = New System.Drawing.Point(0, 15)
        Me.tabFranquiaTit.Name = "tabFranquiaTit"
        Me.tabFranquiaTit.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow7})
        Me.tabFranquiaTit.Size = New System.Drawing.Size(747, 30)
        Me.tabFranquiaTit.StylePriority.UseFont = False
        '
        'XrTableRow7
        '
        Me.XrTableRow7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celFraTit, Me.celFraseg1, Me.celFraseg2, Me.celFraseg3, Me.celFraseg4, Me.celFraseg5, Me.celFraseg6})
        Me.XrTableRow7.Name = "XrTableRow7"
        Me.XrTableRow7.Size = New System.Drawing.Size(747, 30)
        '
        'celFraTit
        '
        Me.celFraTit.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.celFraTit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celFraTit.Location = New System.Drawing.Point(0, 0)
        Me.celFraTit.Multiline = True
        Me.celFraTit.Name = "celFraTit"
        Me.celFraTit.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 0, 0, 100.0!)
        Me.celFraTit.Size = New System.Drawing.Size(106, 30)
        Me.celFraTit.StylePriority.UseBorders = False
        Me.celFraTit.StylePriority.UseFont = False
        Me.celFraTit.StylePriority.UsePadding = False
        Me.celFraTit.StylePriority.UseTextAlignment = False
        Me.celFraTit.Text = "FRANQUIA"
        Me.celFraTit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'celFraseg1
        '
        Me.celFraseg1.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.celFraseg1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col1", "")})
        Me.celFraseg1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celFraseg1.Location = New System.Drawing.Point(106, 0)
        Me.celFraseg1.Multiline = True
        Me.celFraseg1.Name = "celFraseg1"
        Me.celFraseg1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celFraseg1.Size = New System.Drawing.Size(106, 30)
        Me.celFraseg1.StylePriority.UseBorders = False
        Me.celFraseg1.StylePriority.UseFont = False
        Me.celFraseg1.StylePriority.UseTextAlignment = False
        Me.celFraseg1.Text = "celCobseg1"
        Me.celFraseg1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celFraseg2
        '
        Me.celFraseg2.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.celFraseg2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col2", "")})
        Me.celFraseg2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celFraseg2.Location = New System.Drawing.Point(212, 0)
        Me.celFraseg2.Multiline = True
        Me.celFraseg2.Name = "celFraseg2"
        Me.celFraseg2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celFraseg2.Size = New System.Drawing.Size(126, 30)
        Me.celFraseg2.StylePriority.UseBorders = False
        Me.celFraseg2.StylePriority.UseFont = False
        Me.celFraseg2.StylePriority.UseTextAlignment = False
        Me.celFraseg2.Text = "celCobseg2"
        Me.celFraseg2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celFraseg3
        '
        Me.celFraseg3.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.celFraseg3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col3", "")})
        Me.celFraseg3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celFraseg3.Location = New System.Drawing.Point(338, 0)
        Me.celFraseg3.Multiline = True
        Me.celFraseg3.Name = "celFraseg3"
        Me.celFraseg3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celFraseg3.Size = New System.Drawing.Size(112, 30)
        Me.celFraseg3.StylePriority.UseBorders = False
        Me.celFraseg3.StylePriority.UseFont = False
        Me.celFraseg3.StylePriority.UseTextAlignment = False
        Me.celFraseg3.Text = "celCobseg3"
        Me.celFraseg3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celFraseg4
        '
        Me.celFraseg4.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.celFraseg4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col4", "")})
        Me.celFraseg4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celFraseg4.Location = New System.Drawing.Point(450, 0)
        Me.celFraseg4.Multiline = True
        Me.celFraseg4.Name = "celFraseg4"
        Me.celFraseg4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celFraseg4.Size = New System.Drawing.Size(125, 30)
        Me.celFraseg4.StylePriority.UseBorders = False
        Me.celFraseg4.StylePriority.UseFont = False
        Me.celFraseg4.StylePriority.UseTextAlignment = False
        Me.celFraseg4.Text = "celCobseg4"
        Me.celFraseg4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celFraseg5
        '
        Me.celFraseg5.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
    End Sub

#End Region

End Class

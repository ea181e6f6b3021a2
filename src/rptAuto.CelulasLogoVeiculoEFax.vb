Partial Public Class rptAuto
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.celFraseg5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col5", "")})
        Me.celFraseg5.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celFraseg5.Location = New System.Drawing.Point(575, 0)
        Me.celFraseg5.Multiline = True
        Me.celFraseg5.Name = "celFraseg5"
        Me.celFraseg5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celFraseg5.Size = New System.Drawing.Size(86, 30)
        Me.celFraseg5.StylePriority.UseBorders = False
        Me.celFraseg5.StylePriority.UseFont = False
        Me.celFraseg5.StylePriority.UseTextAlignment = False
        Me.celFraseg5.Text = "celCobseg5"
        Me.celFraseg5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celFraseg6
        '
        Me.celFraseg6.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFraseg6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col6", "")})
        Me.celFraseg6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celFraseg6.Location = New System.Drawing.Point(661, 0)
        Me.celFraseg6.Multiline = True
        Me.celFraseg6.Name = "celFraseg6"
        Me.celFraseg6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celFraseg6.Size = New System.Drawing.Size(86, 30)
        Me.celFraseg6.StylePriority.UseBorders = False
        Me.celFraseg6.StylePriority.UseFont = False
        Me.celFraseg6.StylePriority.UseTextAlignment = False
        Me.celFraseg6.Text = "celCobseg6"
        Me.celFraseg6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        '@ Obs
        '
        Me.Obs.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Obs_des, Me.Obs_cab})
        Me.Obs.DataMember = "Obs"
        Me.Obs.DataSource = Me.DsDados1
        Me.Obs.Level = 10
        Me.Obs.Name = "Obs"
        Me.Obs.PrintOnEmptyDataSource = False
        '
        'Obs_des
        '
        Me.Obs_des.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabObsDes})
        Me.Obs_des.Height = 12
        Me.Obs_des.Name = "Obs_des"
        '
        'tabObsDes
        '
        Me.tabObsDes.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabObsDes.Location = New System.Drawing.Point(0, 0)
        Me.tabObsDes.Name = "tabObsDes"
        Me.tabObsDes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow10})
        Me.tabObsDes.Size = New System.Drawing.Size(747, 12)
        Me.tabObsDes.StylePriority.UseFont = False
        '
        'XrTableRow10
        '
        Me.XrTableRow10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celObsDes})
        Me.XrTableRow10.Name = "XrTableRow10"
        Me.XrTableRow10.Size = New System.Drawing.Size(747, 12)
        '
        'celObsDes
        '
        Me.celObsDes.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celObsDes.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Obs.Descricao", "")})
        Me.celObsDes.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celObsDes.Location = New System.Drawing.Point(0, 0)
        Me.celObsDes.Multiline = True
        Me.celObsDes.Name = "celObsDes"
        Me.celObsDes.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 2, 2, 100.0!)
        Me.celObsDes.Size = New System.Drawing.Size(747, 12)
        Me.celObsDes.StylePriority.UseBorders = False
        Me.celObsDes.StylePriority.UseFont = False
        Me.celObsDes.StylePriority.UsePadding = False
        Me.celObsDes.StylePriority.UseTextAlignment = False
        Me.celObsDes.Text = "celObsDes"
        Me.celObsDes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Obs_cab
        '
        Me.Obs_cab.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabObsTit})
        Me.Obs_cab.Height = 45
        Me.Obs_cab.Name = "Obs_cab"
        Me.Obs_cab.RepeatEveryPage = True
        '
        'tabObsTit
        '
        Me.tabObsTit.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabObsTit.Location = New System.Drawing.Point(0, 15)
        Me.tabObsTit.Name = "tabObsTit"
        Me.tabObsTit.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow9})
        Me.tabObsTit.Size = New System.Drawing.Size(747, 30)
        Me.tabObsTit.StylePriority.UseFont = False
        '
        'XrTableRow9
        '
        Me.XrTableRow9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celObsTit})
        Me.XrTableRow9.Name = "XrTableRow9"
        Me.XrTableRow9.Size = New System.Drawing.Size(747, 30)
        '
        'celObsTit
        '
        Me.celObsTit.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celObsTit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celObsTit.Location = New System.Drawing.Point(0, 0)
        Me.celObsTit.Name = "celObsTit"
        Me.celObsTit.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 0, 0, 100.0!)
        Me.celObsTit.Size = New System.Drawing.Size(747, 30)
        Me.celObsTit.StylePriority.UseBorders = False
        Me.celObsTit.StylePriority.UseFont = False
        Me.celObsTit.StylePriority.UsePadding = False
        Me.celObsTit.StylePriority.UseTextAlignment = False
        Me.celObsTit.Text = "OBSERVAÇÕES"
        Me.celObsTit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        '@ Veiculo
        '
        Me.Veiculo.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Veiculo_des, Me.Veiculo_cab})
        Me.Veiculo.DataMember = "Veiculo"
        Me.Veiculo.DataSource = Me.DsDados1
        Me.Veiculo.Level = 2
        Me.Veiculo.Name = "Veiculo"
        Me.Veiculo.PrintOnEmptyDataSource = False
        '
        'Veiculo_des
        '
        Me.Veiculo_des.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabVeiDes})
        Me.Veiculo_des.Height = 12
        Me.Veiculo_des.Name = "Veiculo_des"
        '
        'tabVeiDes
        '
        Me.tabVeiDes.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabVeiDes.Location = New System.Drawing.Point(0, 0)
        Me.tabVeiDes.Name = "tabVeiDes"
        Me.tabVeiDes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow12})
        Me.tabVeiDes.Size = New System.Drawing.Size(747, 12)
        Me.tabVeiDes.StylePriority.UseFont = False
        '
        'XrTableRow12
        '
        Me.XrTableRow12.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celVeiDes})
        Me.XrTableRow12.Name = "XrTableRow12"
        Me.XrTableRow12.Size = New System.Drawing.Size(747, 12)
        '
        'celVeiDes
        '
        Me.celVeiDes.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celVeiDes.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Veiculo.Descricao", "")})
        Me.celVeiDes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celVeiDes.Location = New System.Drawing.Point(0, 0)
        Me.celVeiDes.Multiline = True
        Me.celVeiDes.Name = "celVeiDes"
        Me.celVeiDes.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 2, 2, 100.0!)
        Me.celVeiDes.Size = New System.Drawing.Size(747, 12)
        Me.celVeiDes.StylePriority.UseBorders = False
        Me.celVeiDes.StylePriority.UseFont = False
        Me.celVeiDes.StylePriority.UsePadding = False
        Me.celVeiDes.StylePriority.UseTextAlignment = False
        Me.celVeiDes.Text = "XrTableCell1"
        Me.celVeiDes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Veiculo_cab
        '
        Me.Veiculo_cab.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabVeiTit})
        Me.Veiculo_cab.Height = 45
        Me.Veiculo_cab.Name = "Veiculo_cab"
        Me.Veiculo_cab.RepeatEveryPage = True
        '
        'tabVeiTit
        '
        Me.tabVeiTit.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabVeiTit.Location = New System.Drawing.Point(0, 15)
        Me.tabVeiTit.Name = "tabVeiTit"
        Me.tabVeiTit.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow11})
        Me.tabVeiTit.Size = New System.Drawing.Size(747, 30)
        Me.tabVeiTit.StylePriority.UseFont = False
        '
        'XrTableRow11
        '
        Me.XrTableRow11.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celVeiTit})
        Me.XrTableRow11.Name = "XrTableRow11"
        Me.XrTableRow11.Size = New System.Drawing.Size(747, 30)
        '
        'celVeiTit
        '
        Me.celVeiTit.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celVeiTit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celVeiTit.Location = New System.Drawing.Point(0, 0)
        Me.celVeiTit.Name = "celVeiTit"
        Me.celVeiTit.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 0, 0, 100.0!)
        Me.celVeiTit.Size = New System.Drawing.Size(747, 30)
        Me.celVeiTit.StylePriority.UseBorders = False
        Me.celVeiTit.StylePriority.UseFont = False
        Me.celVeiTit.StylePriority.UsePadding = False
        Me.celVeiTit.StylePriority.UseTextAlignment = False
        Me.celVeiTit.Text = "VEÍCULO"
        Me.celVeiTit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        '@ Logo
        '
        Me.Logo.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1, Me.Logo_cab})
        Me.Logo.DataMember = "Logo"
        Me.Logo.DataSource = Me.DsDados1
        Me.Logo.Level = 4
        Me.Logo.Name = "Logo"
        Me.Logo.PrintOnEmptyDataSource = False
        '
        'Detail1
        '
        Me.Detail1.Height = 0
        Me.Detail1.Name = "Detail1"
        Me.Detail1.PrintOnEmptyDataSource = False
        '
        'Logo_cab
        '
        Me.Logo_cab.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TabLogoTit})
        Me.Logo_cab.Height = 67
        Me.Logo_cab.Name = "Logo_cab"
        '
        'TabLogoTit
        '
        Me.TabLogoTit.BackColor = System.Drawing.Color.Transparent
        Me.TabLogoTit.BorderColor = System.Drawing.Color.Transparent
        Me.TabLogoTit.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TabLogoTit.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.TabLogoTit.Location = New System.Drawing.Point(0, 15)
        Me.TabLogoTit.Name = "TabLogoTit"
        Me.TabLogoTit.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow16})
        Me.TabLogoTit.Size = New System.Drawing.Size(747, 52)
        Me.TabLogoTit.StylePriority.UseBackColor = False
        Me.TabLogoTit.StylePriority.UseBorderColor = False
        Me.TabLogoTit.StylePriority.UseBorders = False
        Me.TabLogoTit.StylePriority.UseFont = False
        '
        'XrTableRow16
        '
        Me.XrTableRow16.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celLogoTit, Me.celLogo1, Me.celLogo2, Me.celLogo3, Me.celLogo4, Me.celLogo5, Me.celLogo6})
        Me.XrTableRow16.Name = "XrTableRow16"
        Me.XrTableRow16.Size = New System.Drawing.Size(747, 52)
        '
        'celLogoTit
        '
        Me.celLogoTit.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celLogoTit.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Logo.recomendar", "")})
        Me.celLogoTit.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celLogoTit.ForeColor = System.Drawing.Color.Red
        Me.celLogoTit.Location = New System.Drawing.Point(0, 0)
        Me.celLogoTit.Name = "celLogoTit"
        Me.celLogoTit.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 0, 0, 100.0!)
        Me.celLogoTit.Size = New System.Drawing.Size(106, 52)
        Me.celLogoTit.StylePriority.UseBorders = False
        Me.celLogoTit.StylePriority.UseFont = False
        Me.celLogoTit.StylePriority.UseForeColor = False
        Me.celLogoTit.StylePriority.UsePadding = False
        Me.celLogoTit.StylePriority.UseTextAlignment = False
        Me.celLogoTit.Text = "celLogoTit"
        Me.celLogoTit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'celLogo1
        '
        Me.celLogo1.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celLogo1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.pctLogo1})
        Me.celLogo1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celLogo1.Location = New System.Drawing.Point(106, 0)
        Me.celLogo1.Name = "celLogo1"
        Me.celLogo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celLogo1.Size = New System.Drawing.Size(106, 52)
        Me.celLogo1.StylePriority.UseBorders = False
        Me.celLogo1.StylePriority.UseFont = False
        Me.celLogo1.StylePriority.UseTextAlignment = False
        Me.celLogo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'pctLogo1
        '
        Me.pctLogo1.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.pctLogo1.BorderWidth = 0
        Me.pctLogo1.Location = New System.Drawing.Point(0, 0)
        Me.pctLogo1.LockedInUserDesigner = True
        Me.pctLogo1.Name = "pctLogo1"
        Me.pctLogo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.pctLogo1.Size = New System.Drawing.Size(50, 50)
        Me.pctLogo1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        Me.pctLogo1.StylePriority.UseBorders = False
        Me.pctLogo1.StylePriority.UseBorderWidth = False
        Me.pctLogo1.StylePriority.UsePadding = False
        '
        'celLogo2
        '
        Me.celLogo2.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celLogo2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.pctLogo2})
        Me.celLogo2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celLogo2.Location = New System.Drawing.Point(212, 0)
        Me.celLogo2.Name = "celLogo2"
        Me.celLogo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celLogo2.Size = New System.Drawing.Size(126, 52)
        Me.celLogo2.StylePriority.UseBorders = False
        Me.celLogo2.StylePriority.UseFont = False
        Me.celLogo2.StylePriority.UseTextAlignment = False
        Me.celLogo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'pctLogo2
        '
        Me.pctLogo2.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.pctLogo2.BorderWidth = 0
        Me.pctLogo2.Location = New System.Drawing.Point(0, 0)
        Me.pctLogo2.LockedInUserDesigner = True
        Me.pctLogo2.Name = "pctLogo2"
        Me.pctLogo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.pctLogo2.Size = New System.Drawing.Size(50, 50)
        Me.pctLogo2.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        Me.pctLogo2.StylePriority.UseBorders = False
        Me.pctLogo2.StylePriority.UseBorderWidth = False
        Me.pctLogo2.StylePriority.UsePadding = False
        '
        'celLogo3
        '
        Me.celLogo3.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celLogo3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.pctLogo3})
        Me.celLogo3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celLogo3.Location = New System.Drawing.Point(338, 0)
        Me.celLogo3.Name = "celLogo3"
        Me.celLogo3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celLogo3.Size = New System.Drawing.Size(112, 52)
        Me.celLogo3.StylePriority.UseBorders = False
        Me.celLogo3.StylePriority.UseFont = False
        Me.celLogo3.StylePriority.UseTextAlignment = False
        Me.celLogo3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'pctLogo3
        '
        Me.pctLogo3.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.pctLogo3.BorderWidth = 0
        Me.pctLogo3.Location = New System.Drawing.Point(0, 0)
        Me.pctLogo3.LockedInUserDesigner = True
        Me.pctLogo3.Name = "pctLogo3"
        Me.pctLogo3.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.pctLogo3.Size = New System.Drawing.Size(50, 50)
        Me.pctLogo3.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        Me.pctLogo3.StylePriority.UseBorders = False
        Me.pctLogo3.StylePriority.UseBorderWidth = False
        Me.pctLogo3.StylePriority.UsePadding = False
        '
        'celLogo4
        '
        Me.celLogo4.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celLogo4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.pctLogo4})
        Me.celLogo4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celLogo4.Location = New System.Drawing.Point(450, 0)
        Me.celLogo4.Name = "celLogo4"
        Me.celLogo4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celLogo4.Size = New System.Drawing.Size(125, 52)
        Me.celLogo4.StylePriority.UseBorders = False
        Me.celLogo4.StylePriority.UseFont = False
        Me.celLogo4.StylePriority.UseTextAlignment = False
        Me.celLogo4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'pctLogo4
        '
        Me.pctLogo4.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.pctLogo4.BorderWidth = 0
        Me.pctLogo4.Location = New System.Drawing.Point(0, 0)
        Me.pctLogo4.LockedInUserDesigner = True
        Me.pctLogo4.Name = "pctLogo4"
        Me.pctLogo4.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.pctLogo4.Size = New System.Drawing.Size(50, 50)
        Me.pctLogo4.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        Me.pctLogo4.StylePriority.UseBorders = False
        Me.pctLogo4.StylePriority.UseBorderWidth = False
        Me.pctLogo4.StylePriority.UsePadding = False
        '
        'celLogo5
        '
        Me.celLogo5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celLogo5.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.pctLogo5})
        Me.celLogo5.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celLogo5.Location = New System.Drawing.Point(575, 0)
        Me.celLogo5.Name = "celLogo5"
        Me.celLogo5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celLogo5.Size = New System.Drawing.Size(86, 52)
        Me.celLogo5.StylePriority.UseBorders = False
        Me.celLogo5.StylePriority.UseFont = False
        Me.celLogo5.StylePriority.UseTextAlignment = False
        Me.celLogo5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'pctLogo5
        '
        Me.pctLogo5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.pctLogo5.BorderWidth = 0
        Me.pctLogo5.Location = New System.Drawing.Point(0, 0)
        Me.pctLogo5.LockedInUserDesigner = True
        Me.pctLogo5.Name = "pctLogo5"
        Me.pctLogo5.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.pctLogo5.Size = New System.Drawing.Size(50, 50)
        Me.pctLogo5.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        Me.pctLogo5.StylePriority.UseBorders = False
        Me.pctLogo5.StylePriority.UseBorderWidth = False
        Me.pctLogo5.StylePriority.UsePadding = False
        '
        'celLogo6
        '
        Me.celLogo6.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celLogo6.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.pctLogo6})
        Me.celLogo6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celLogo6.Location = New System.Drawing.Point(661, 0)
        Me.celLogo6.Name = "celLogo6"
        Me.celLogo6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celLogo6.Size = New System.Drawing.Size(86, 52)
        Me.celLogo6.StylePriority.UseBorders = False
        Me.celLogo6.StylePriority.UseFont = False
        Me.celLogo6.StylePriority.UseTextAlignment = False
        Me.celLogo6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'pctLogo6
        '
        Me.pctLogo6.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.pctLogo6.BorderWidth = 0
        Me.pctLogo6.Location = New System.Drawing.Point(0, 0)
        Me.pctLogo6.LockedInUserDesigner = True
        Me.pctLogo6.Name = "pctLogo6"
        Me.pctLogo6.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.pctLogo6.Size = New System.Drawing.Size(50, 50)
        Me.pctLogo6.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        Me.pctLogo6.StylePriority.UseBorders = False
        Me.pctLogo6.StylePriority.UseBorderWidth = False
        Me.pctLogo6.StylePriority.UsePadding = False
        '
        '@ CoberturaItem
        '
        Me.CoberturaItem.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.CoberturaItem_des, Me.CoberturaItem_cab})
        Me.CoberturaItem.DataMember = "CoberturaItem"
        Me.CoberturaItem.DataSource = Me.DsDados1
        Me.CoberturaItem.Level = 3
        Me.CoberturaItem.Name = "CoberturaItem"
        Me.CoberturaItem.PrintOnEmptyDataSource = False
        '
        'CoberturaItem_des
        '
        Me.CoberturaItem_des.BackColor = System.Drawing.Color.Transparent
        Me.CoberturaItem_des.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabCoberturaItemDes})
        Me.CoberturaItem_des.Height = 12
        Me.CoberturaItem_des.Name = "CoberturaItem_des"
        Me.CoberturaItem_des.StylePriority.UseBackColor = False
        '
        'tabCoberturaItemDes
        '
        Me.tabCoberturaItemDes.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabCoberturaItemDes.Location = New System.Drawing.Point(0, 0)
        Me.tabCoberturaItemDes.Name = "tabCoberturaItemDes"
        Me.tabCoberturaItemDes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow18})
        Me.tabCoberturaItemDes.Size = New System.Drawing.Size(747, 12)
        Me.tabCoberturaItemDes.StylePriority.UseFont = False
        '
        'XrTableRow18
        '
        Me.XrTableRow18.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celCobItem, Me.celCobCobertura})
        Me.XrTableRow18.Name = "XrTableRow18"
        Me.XrTableRow18.Size = New System.Drawing.Size(747, 12)
        '
        'celCobItem
        '
        Me.celCobItem.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobItem.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CoberturaItem.ItemCobertura", "")})
        Me.celCobItem.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celCobItem.Location = New System.Drawing.Point(0, 0)
        Me.celCobItem.Multiline = True
        Me.celCobItem.Name = "celCobItem"
        Me.celCobItem.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 2, 2, 100.0!)
        Me.celCobItem.Size = New System.Drawing.Size(106, 12)
        Me.celCobItem.StylePriority.UseBorders = False
        Me.celCobItem.StylePriority.UseFont = False
        Me.celCobItem.StylePriority.UsePadding = False
        Me.celCobItem.StylePriority.UseTextAlignment = False
        Me.celCobItem.Text = "celCobItem"
        Me.celCobItem.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'celCobCobertura
        '
        Me.celCobCobertura.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobCobertura.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CoberturaItem.Cobertura", "")})
        Me.celCobCobertura.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celCobCobertura.Location = New System.Drawing.Point(106, 0)
        Me.celCobCobertura.Multiline = True
        Me.celCobCobertura.Name = "celCobCobertura"
        Me.celCobCobertura.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 2, 2, 100.0!)
        Me.celCobCobertura.Size = New System.Drawing.Size(641, 12)
        Me.celCobCobertura.StylePriority.UseBorders = False
        Me.celCobCobertura.StylePriority.UseFont = False
        Me.celCobCobertura.StylePriority.UsePadding = False
        Me.celCobCobertura.StylePriority.UseTextAlignment = False
        Me.celCobCobertura.Text = "celCobCobertura"
        Me.celCobCobertura.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'CoberturaItem_cab
        '
        Me.CoberturaItem_cab.BackColor = System.Drawing.Color.Transparent
        Me.CoberturaItem_cab.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabCoberturaItemTit})
        Me.CoberturaItem_cab.Height = 45
        Me.CoberturaItem_cab.Name = "CoberturaItem_cab"
        Me.CoberturaItem_cab.RepeatEveryPage = True
        Me.CoberturaItem_cab.StylePriority.UseBackColor = False
        '
        'tabCoberturaItemTit
        '
        Me.tabCoberturaItemTit.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabCoberturaItemTit.Location = New System.Drawing.Point(0, 15)
        Me.tabCoberturaItemTit.Name = "tabCoberturaItemTit"
        Me.tabCoberturaItemTit.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow17})
        Me.tabCoberturaItemTit.Size = New System.Drawing.Size(747, 30)
        Me.tabCoberturaItemTit.StylePriority.UseFont = False
        '
        'XrTableRow17
        '
        Me.XrTableRow17.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celCobItemTit})
        Me.XrTableRow17.Name = "XrTableRow17"
        Me.XrTableRow17.Size = New System.Drawing.Size(747, 30)
        '
        'celCobItemTit
        '
        Me.celCobItemTit.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobItemTit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celCobItemTit.Location = New System.Drawing.Point(0, 0)
        Me.celCobItemTit.Name = "celCobItemTit"
        Me.celCobItemTit.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 0, 0, 100.0!)
        Me.celCobItemTit.Size = New System.Drawing.Size(747, 30)
        Me.celCobItemTit.StylePriority.UseBorders = False
        Me.celCobItemTit.StylePriority.UseFont = False
        Me.celCobItemTit.StylePriority.UsePadding = False
        Me.celCobItemTit.StylePriority.UseTextAlignment = False
        Me.celCobItemTit.Text = "COBERTURAS"
        Me.celCobItemTit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        '@ Fax
        '
        Me.Fax.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Fax_des})
        Me.Fax.DataMember = "Fax"
        Me.Fax.DataSource = Me.DsDados1
        Me.Fax.Level = 12
        Me.Fax.Name = "Fax"
        '
        'Fax_des
        '
        Me.Fax_des.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.XrLabel16, Me.XrLabel15, Me.XrLabel14, Me.XrLabel13, Me.XrLabel12, Me.XrLabel11, Me.XrLabel10, Me.XrLabel9, Me.XrLabel8, Me.XrLabel7, Me.XrLabel6, Me.XrLabel5, Me.XrLabel4, Me.XrLabel3, Me.XrLine6, Me.XrLine5, Me.XrLine4, Me.XrLabel2, Me.XrLine3, Me.XrLine2, Me.XrLabel1})
        Me.Fax_des.Height = 871
        Me.Fax_des.Name = "Fax_des"
        Me.Fax_des.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.Fax_des.PrintOnEmptyDataSource = False
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrPageInfo1.Location = New System.Drawing.Point(448, 490)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.PageInfo = DevExpress.XtraPrinting.PageInfo.Number
        Me.XrPageInfo1.Size = New System.Drawing.Size(38, 19)
        Me.XrPageInfo1.StylePriority.UseFont = False
        '
        'XrLabel16
        '
        Me.XrLabel16.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fax.Data", "")})
        Me.XrLabel16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel16.ForeColor = System.Drawing.Color.Black
        Me.XrLabel16.Location = New System.Drawing.Point(448, 420)
        Me.XrLabel16.Multiline = True
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.Size = New System.Drawing.Size(281, 19)
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.Text = "XrLabel16"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel15
        '
        Me.XrLabel15.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fax.De", "")})
        Me.XrLabel15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel15.ForeColor = System.Drawing.Color.Black
        Me.XrLabel15.Location = New System.Drawing.Point(448, 350)
        Me.XrLabel15.Multiline = True
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.Size = New System.Drawing.Size(281, 19)
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.Text = "XrLabel15"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel14
        '
        Me.XrLabel14.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fax.Aviso", "")})
        Me.XrLabel14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel14.ForeColor = System.Drawing.Color.Black
        Me.XrLabel14.Location = New System.Drawing.Point(12, 544)
        Me.XrLabel14.Multiline = True
        Me.XrLabel14.Name = "XrLabel14"
    End Sub

End Class

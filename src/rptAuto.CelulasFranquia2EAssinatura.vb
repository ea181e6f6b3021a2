Partial Public Class rptAuto
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.Size = New System.Drawing.Size(731, 25)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.Text = "XrLabel14"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fax.Comentario", "")})
        Me.XrLabel13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.ForeColor = System.Drawing.Color.Black
        Me.XrLabel13.Location = New System.Drawing.Point(12, 645)
        Me.XrLabel13.Multiline = True
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.Size = New System.Drawing.Size(725, 218)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = "XrLabel13"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fax.Ref", "")})
        Me.XrLabel12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel12.ForeColor = System.Drawing.Color.Black
        Me.XrLabel12.Location = New System.Drawing.Point(75, 490)
        Me.XrLabel12.Multiline = True
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.Size = New System.Drawing.Size(281, 19)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.Text = "XrLabel12"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fax.Fax", "")})
        Me.XrLabel11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(75, 420)
        Me.XrLabel11.Multiline = True
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.Size = New System.Drawing.Size(281, 19)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Text = "XrLabel11"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fax.Para", "")})
        Me.XrLabel10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(75, 350)
        Me.XrLabel10.Multiline = True
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.Size = New System.Drawing.Size(281, 19)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.Text = "XrLabel10"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel9.ForeColor = System.Drawing.Color.Black
        Me.XrLabel9.Location = New System.Drawing.Point(530, 490)
        Me.XrLabel9.Multiline = True
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.Size = New System.Drawing.Size(107, 19)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "(incluindo esta)"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(385, 490)
        Me.XrLabel8.Multiline = True
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.Size = New System.Drawing.Size(56, 19)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = "Páginas:"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(385, 420)
        Me.XrLabel7.Multiline = True
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.Size = New System.Drawing.Size(56, 19)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "Data:"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(385, 350)
        Me.XrLabel6.Multiline = True
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.Size = New System.Drawing.Size(56, 19)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "De:"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(12, 610)
        Me.XrLabel5.Multiline = True
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.Size = New System.Drawing.Size(88, 19)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "Comentários"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(12, 490)
        Me.XrLabel4.Multiline = True
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.Size = New System.Drawing.Size(56, 19)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Ref.:"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(12, 420)
        Me.XrLabel3.Multiline = True
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.Size = New System.Drawing.Size(56, 19)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "FAX:"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLine6.Location = New System.Drawing.Point(0, 585)
        Me.XrLine6.Name = "XrLine6"
        Me.XrLine6.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLine6.Size = New System.Drawing.Size(747, 8)
        Me.XrLine5.Location = New System.Drawing.Point(0, 515)
        Me.XrLine5.Name = "XrLine5"
        Me.XrLine5.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLine5.Size = New System.Drawing.Size(747, 8)
        Me.XrLine4.Location = New System.Drawing.Point(0, 445)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLine4.Size = New System.Drawing.Size(747, 8)
        Me.XrLabel2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(12, 350)
        Me.XrLabel2.Multiline = True
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.Size = New System.Drawing.Size(56, 19)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Para:"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLine3.Location = New System.Drawing.Point(0, 375)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLine3.Size = New System.Drawing.Size(747, 8)
        Me.XrLine2.LineWidth = 2
        Me.XrLine2.Location = New System.Drawing.Point(0, 150)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLine2.Size = New System.Drawing.Size(747, 8)
        Me.XrLabel1.Font = New System.Drawing.Font("Tahoma", 60.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.ForeColor = System.Drawing.Color.Silver
        Me.XrLabel1.Location = New System.Drawing.Point(6, 175)
        Me.XrLabel1.Multiline = True
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.Size = New System.Drawing.Size(194, 100)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseForeColor = False
        Me.XrLabel1.Text = "FAX"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.Assinatura.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.assinatura_des})
        Me.Assinatura.DataMember = "Assinatura"
        Me.Assinatura.DataSource = Me.DsDados1
        Me.Assinatura.Level = 11
        Me.Assinatura.Name = "Assinatura"
        Me.Assinatura.PrintOnEmptyDataSource = False
        Me.assinatura_des.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblAssinatura, Me.pctAssinatura, Me.XrLine7})
        Me.assinatura_des.Height = 161
        Me.assinatura_des.Name = "assinatura_des"
        Me.lblAssinatura.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Assinatura.Nome", "")})
        Me.lblAssinatura.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssinatura.ForeColor = System.Drawing.Color.Black
        Me.lblAssinatura.Location = New System.Drawing.Point(0, 144)
        Me.lblAssinatura.Multiline = True
        Me.lblAssinatura.Name = "lblAssinatura"
        Me.lblAssinatura.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAssinatura.Size = New System.Drawing.Size(192, 17)
        Me.lblAssinatura.StylePriority.UseFont = False
        Me.lblAssinatura.StylePriority.UseTextAlignment = False
        Me.lblAssinatura.Text = "lblAssinatura"
        Me.lblAssinatura.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.pctAssinatura.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.pctAssinatura.BorderWidth = 0
        Me.pctAssinatura.Location = New System.Drawing.Point(0, 38)
        Me.pctAssinatura.LockedInUserDesigner = True
        Me.pctAssinatura.Name = "pctAssinatura"
        Me.pctAssinatura.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.pctAssinatura.Size = New System.Drawing.Size(192, 92)
        Me.pctAssinatura.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        Me.pctAssinatura.StylePriority.UseBorders = False
        Me.pctAssinatura.StylePriority.UseBorderWidth = False
        Me.pctAssinatura.StylePriority.UsePadding = False
        Me.XrLine7.Location = New System.Drawing.Point(0, 138)
        Me.XrLine7.Name = "XrLine7"
        Me.XrLine7.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLine7.Size = New System.Drawing.Size(192, 6)
        Me.Franquia2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Franquia2_des, Me.Franquia2_cab})
        Me.Franquia2.DataMember = "Franquia2"
        Me.Franquia2.DataSource = Me.DsDados1
        Me.Franquia2.Level = 9
        Me.Franquia2.Name = "Franquia2"
        Me.Franquia2.PrintOnEmptyDataSource = False
        Me.Franquia2_des.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabFranquia2Des})
        Me.Franquia2_des.Height = 12
        Me.Franquia2_des.Name = "Franquia2_des"
        Me.tabFranquia2Des.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabFranquia2Des.Location = New System.Drawing.Point(0, 0)
        Me.tabFranquia2Des.Name = "tabFranquia2Des"
        Me.tabFranquia2Des.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow20})
        Me.tabFranquia2Des.Size = New System.Drawing.Size(747, 12)
        Me.tabFranquia2Des.StylePriority.UseFont = False
        Me.XrTableRow20.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celFra2Des, Me.celFra2col1, Me.celFra2col2, Me.celFra2col3, Me.celFra2col4, Me.celFra2col5, Me.celFra2col6})
        Me.XrTableRow20.Name = "XrTableRow20"
        Me.XrTableRow20.Size = New System.Drawing.Size(747, 12)
        Me.celFra2Des.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2Des.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia2.Descricao", "")})
        Me.celFra2Des.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFra2Des.Location = New System.Drawing.Point(0, 0)
        Me.celFra2Des.Multiline = True
        Me.celFra2Des.Name = "celFra2Des"
        Me.celFra2Des.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 2, 2, 100.0!)
        Me.celFra2Des.Size = New System.Drawing.Size(106, 12)
        Me.celFra2Des.StylePriority.UseBorders = False
        Me.celFra2Des.StylePriority.UseFont = False
        Me.celFra2Des.StylePriority.UsePadding = False
        Me.celFra2Des.StylePriority.UseTextAlignment = False
        Me.celFra2Des.Text = "celFra2Des"
        Me.celFra2Des.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.celFra2col1.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2col1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia2.Col1", "")})
        Me.celFra2col1.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFra2col1.Location = New System.Drawing.Point(106, 0)
        Me.celFra2col1.Multiline = True
        Me.celFra2col1.Name = "celFra2col1"
        Me.celFra2col1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celFra2col1.Size = New System.Drawing.Size(106, 12)
        Me.celFra2col1.StylePriority.UseBorders = False
        Me.celFra2col1.StylePriority.UseFont = False
        Me.celFra2col1.StylePriority.UsePadding = False
        Me.celFra2col1.StylePriority.UseTextAlignment = False
        Me.celFra2col1.Text = "celFra2col1"
        Me.celFra2col1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.celFra2col2.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2col2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia2.Col2", "")})
        Me.celFra2col2.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFra2col2.Location = New System.Drawing.Point(212, 0)
        Me.celFra2col2.Multiline = True
        Me.celFra2col2.Name = "celFra2col2"
        Me.celFra2col2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celFra2col2.Size = New System.Drawing.Size(126, 12)
        Me.celFra2col2.StylePriority.UseBorders = False
        Me.celFra2col2.StylePriority.UseFont = False
        Me.celFra2col2.StylePriority.UsePadding = False
        Me.celFra2col2.StylePriority.UseTextAlignment = False
        Me.celFra2col2.Text = "celFra2col2"
        Me.celFra2col2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.celFra2col3.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2col3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia2.Col3", "")})
        Me.celFra2col3.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFra2col3.Location = New System.Drawing.Point(338, 0)
        Me.celFra2col3.Multiline = True
        Me.celFra2col3.Name = "celFra2col3"
        Me.celFra2col3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celFra2col3.Size = New System.Drawing.Size(112, 12)
        Me.celFra2col3.StylePriority.UseBorders = False
        Me.celFra2col3.StylePriority.UseFont = False
        Me.celFra2col3.StylePriority.UsePadding = False
        Me.celFra2col3.StylePriority.UseTextAlignment = False
        Me.celFra2col3.Text = "celFra2col3"
        Me.celFra2col3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.celFra2col4.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2col4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia2.Col4", "")})
        Me.celFra2col4.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFra2col4.Location = New System.Drawing.Point(450, 0)
        Me.celFra2col4.Multiline = True
        Me.celFra2col4.Name = "celFra2col4"
        Me.celFra2col4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celFra2col4.Size = New System.Drawing.Size(125, 12)
        Me.celFra2col4.StylePriority.UseBorders = False
        Me.celFra2col4.StylePriority.UseFont = False
        Me.celFra2col4.StylePriority.UsePadding = False
        Me.celFra2col4.StylePriority.UseTextAlignment = False
        Me.celFra2col4.Text = "celFra2col4"
        Me.celFra2col4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.celFra2col5.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2col5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia2.Col5", "")})
        Me.celFra2col5.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFra2col5.Location = New System.Drawing.Point(575, 0)
        Me.celFra2col5.Multiline = True
        Me.celFra2col5.Name = "celFra2col5"
        Me.celFra2col5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celFra2col5.Size = New System.Drawing.Size(86, 12)
        Me.celFra2col5.StylePriority.UseBorders = False
        Me.celFra2col5.StylePriority.UseFont = False
        Me.celFra2col5.StylePriority.UsePadding = False
        Me.celFra2col5.StylePriority.UseTextAlignment = False
        Me.celFra2col5.Text = "celFra2col5"
        Me.celFra2col5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.celFra2col6.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2col6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Franquia2.Col6", "")})
        Me.celFra2col6.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celFra2col6.Location = New System.Drawing.Point(661, 0)
        Me.celFra2col6.Multiline = True
        Me.celFra2col6.Name = "celFra2col6"
        Me.celFra2col6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celFra2col6.Size = New System.Drawing.Size(86, 12)
        Me.celFra2col6.StylePriority.UseBorders = False
        Me.celFra2col6.StylePriority.UseFont = False
        Me.celFra2col6.StylePriority.UsePadding = False
        Me.celFra2col6.StylePriority.UseTextAlignment = False
        Me.celFra2col6.Text = "celFra2col6"
        Me.celFra2col6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Franquia2_cab.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabFranquia2Tit})
        Me.Franquia2_cab.Height = 45
        Me.Franquia2_cab.Name = "Franquia2_cab"
        Me.tabFranquia2Tit.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabFranquia2Tit.Location = New System.Drawing.Point(0, 15)
        Me.tabFranquia2Tit.Name = "tabFranquia2Tit"
        Me.tabFranquia2Tit.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow19})
        Me.tabFranquia2Tit.Size = New System.Drawing.Size(747, 30)
        Me.tabFranquia2Tit.StylePriority.UseFont = False
        Me.XrTableRow19.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celFra2Tit, Me.celFra2seg1, Me.celFra2seg2, Me.celFra2seg3, Me.celFra2seg4, Me.celFra2seg5, Me.celFra2seg6})
        Me.XrTableRow19.Name = "XrTableRow19"
        Me.XrTableRow19.Size = New System.Drawing.Size(747, 30)
        Me.celFra2Tit.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Left) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2Tit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celFra2Tit.Location = New System.Drawing.Point(0, 0)
        Me.celFra2Tit.Multiline = True
        Me.celFra2Tit.Name = "celFra2Tit"
        Me.celFra2Tit.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 0, 0, 100.0!)
        Me.celFra2Tit.Size = New System.Drawing.Size(106, 30)
        Me.celFra2Tit.StylePriority.UseBorders = False
        Me.celFra2Tit.StylePriority.UseFont = False
        Me.celFra2Tit.StylePriority.UsePadding = False
        Me.celFra2Tit.StylePriority.UseTextAlignment = False
        Me.celFra2Tit.Text = "FRANQUIA"
        Me.celFra2Tit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.celFra2seg1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Left) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2seg1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col1", "")})
        Me.celFra2seg1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celFra2seg1.Location = New System.Drawing.Point(106, 0)
        Me.celFra2seg1.Multiline = True
        Me.celFra2seg1.Name = "celFra2seg1"
        Me.celFra2seg1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celFra2seg1.Size = New System.Drawing.Size(106, 30)
        Me.celFra2seg1.StylePriority.UseBorders = False
        Me.celFra2seg1.StylePriority.UseFont = False
        Me.celFra2seg1.StylePriority.UseTextAlignment = False
        Me.celFra2seg1.Text = "celCobseg1"
        Me.celFra2seg1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.celFra2seg2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Left) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2seg2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col2", "")})
        Me.celFra2seg2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celFra2seg2.Location = New System.Drawing.Point(212, 0)
        Me.celFra2seg2.Multiline = True
        Me.celFra2seg2.Name = "celFra2seg2"
        Me.celFra2seg2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celFra2seg2.Size = New System.Drawing.Size(126, 30)
        Me.celFra2seg2.StylePriority.UseBorders = False
        Me.celFra2seg2.StylePriority.UseFont = False
        Me.celFra2seg2.StylePriority.UseTextAlignment = False
        Me.celFra2seg2.Text = "celCobseg2"
        Me.celFra2seg2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.celFra2seg3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Left) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2seg3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col3", "")})
        Me.celFra2seg3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celFra2seg3.Location = New System.Drawing.Point(338, 0)
        Me.celFra2seg3.Multiline = True
        Me.celFra2seg3.Name = "celFra2seg3"
        Me.celFra2seg3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celFra2seg3.Size = New System.Drawing.Size(112, 30)
        Me.celFra2seg3.StylePriority.UseBorders = False
        Me.celFra2seg3.StylePriority.UseFont = False
        Me.celFra2seg3.StylePriority.UseTextAlignment = False
        Me.celFra2seg3.Text = "celCobseg3"
        Me.celFra2seg3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.celFra2seg4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Left) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2seg4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col4", "")})
        Me.celFra2seg4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celFra2seg4.Location = New System.Drawing.Point(450, 0)
        Me.celFra2seg4.Multiline = True
        Me.celFra2seg4.Name = "celFra2seg4"
        Me.celFra2seg4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celFra2seg4.Size = New System.Drawing.Size(125, 30)
        Me.celFra2seg4.StylePriority.UseBorders = False
        Me.celFra2seg4.StylePriority.UseFont = False
        Me.celFra2seg4.StylePriority.UseTextAlignment = False
        Me.celFra2seg4.Text = "celCobseg4"
        Me.celFra2seg4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.celFra2seg5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Left) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2seg5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col5", "")})
        Me.celFra2seg5.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celFra2seg5.Location = New System.Drawing.Point(575, 0)
        Me.celFra2seg5.Multiline = True
        Me.celFra2seg5.Name = "celFra2seg5"
        Me.celFra2seg5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celFra2seg5.Size = New System.Drawing.Size(86, 30)
        Me.celFra2seg5.StylePriority.UseBorders = False
        Me.celFra2seg5.StylePriority.UseFont = False
        Me.celFra2seg5.StylePriority.UseTextAlignment = False
        Me.celFra2seg5.Text = "celCobseg5"
        Me.celFra2seg5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.celFra2seg6.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Left) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celFra2seg6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col6", "")})
        Me.celFra2seg6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celFra2seg6.Location = New System.Drawing.Point(661, 0)
        Me.celFra2seg6.Multiline = True
        Me.celFra2seg6.Name = "celFra2seg6"
        Me.celFra2seg6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celFra2seg6.Size = New System.Drawing.Size(86, 30)
        Me.celFra2seg6.StylePriority.UseBorders = False
        Me.celFra2seg6.StylePriority.UseFont = False
        Me.celFra2seg6.StylePriority.UseTextAlignment = False
        Me.celFra2seg6.Text = "celCobseg6"
        Me.celFra2seg6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Vida.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Vida_des, Me.Vida_cab})
        Me.Vida.DataMember = "Vida"
        Me.Vida.DataSource = Me.DsDados1
        Me.Vida.Level = 1
        Me.Vida.Name = "Vida"
        Me.Vida.PrintOnEmptyDataSource = False
        Me.Vida_des.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TabVidDes})
        Me.Vida_des.Height = 12
        Me.Vida_des.Name = "Vida_des"
        Me.TabVidDes.Font = New System.Drawing.Font("Tahoma", 8.25!)
    End Sub

End Class

Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

Partial Public Class rptAuto
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region " Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Cobertura_des
        '
        Me.Cobertura_des.Height = 12
        Me.Cobertura_des.Name = "Cobertura_des"
        '
        'tabCoberturaDes
        '
        Me.tabCoberturaDes.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabCoberturaDes.Location = New System.Drawing.Point(0, 0)
        Me.tabCoberturaDes.Name = "tabCoberturaDes"
        Me.tabCoberturaDes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.tabCoberturaDes.Size = New System.Drawing.Size(747, 12)
        Me.tabCoberturaDes.StylePriority.UseFont = False
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celCobDes, Me.celCobcol1, Me.celCobcol2, Me.celCobcol3, Me.celCobcol4, Me.celCobcol5, Me.celCobcol6})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Size = New System.Drawing.Size(747, 12)
        '
        'celCobDes
        '
        Me.celCobDes.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobDes.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Cobertura.descricao", "")})
        Me.celCobDes.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celCobDes.Location = New System.Drawing.Point(0, 0)
        Me.celCobDes.Name = "celCobDes"
        Me.celCobDes.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 2, 2, 100.0!)
        Me.celCobDes.Size = New System.Drawing.Size(106, 12)
        Me.celCobDes.StylePriority.UseBorders = False
        Me.celCobDes.StylePriority.UseFont = False
        Me.celCobDes.StylePriority.UsePadding = False
        Me.celCobDes.StylePriority.UseTextAlignment = False
        Me.celCobDes.Text = "celCobDes"
        Me.celCobDes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'celCobcol1
        '
        Me.celCobcol1.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobcol1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Cobertura.col1", "")})
        Me.celCobcol1.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celCobcol1.Location = New System.Drawing.Point(106, 0)
        Me.celCobcol1.Multiline = True
        Me.celCobcol1.Name = "celCobcol1"
        Me.celCobcol1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celCobcol1.Size = New System.Drawing.Size(106, 12)
        Me.celCobcol1.StylePriority.UseBorders = False
        Me.celCobcol1.StylePriority.UseFont = False
        Me.celCobcol1.StylePriority.UsePadding = False
        Me.celCobcol1.StylePriority.UseTextAlignment = False
        Me.celCobcol1.Text = "celCobcol1"
        Me.celCobcol1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celCobcol2
        '
        Me.celCobcol2.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobcol2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Cobertura.col2", "")})
        Me.celCobcol2.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celCobcol2.Location = New System.Drawing.Point(212, 0)
        Me.celCobcol2.Multiline = True
        Me.celCobcol2.Name = "celCobcol2"
        Me.celCobcol2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celCobcol2.Size = New System.Drawing.Size(126, 12)
        Me.celCobcol2.StylePriority.UseBorders = False
        Me.celCobcol2.StylePriority.UseFont = False
        Me.celCobcol2.StylePriority.UsePadding = False
        Me.celCobcol2.StylePriority.UseTextAlignment = False
        Me.celCobcol2.Text = "celCobcol2"
        Me.celCobcol2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celCobcol3
        '
        Me.celCobcol3.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobcol3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Cobertura.col3", "")})
        Me.celCobcol3.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celCobcol3.Location = New System.Drawing.Point(338, 0)
        Me.celCobcol3.Multiline = True
        Me.celCobcol3.Name = "celCobcol3"
        Me.celCobcol3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celCobcol3.Size = New System.Drawing.Size(112, 12)
        Me.celCobcol3.StylePriority.UseBorders = False
        Me.celCobcol3.StylePriority.UseFont = False
        Me.celCobcol3.StylePriority.UsePadding = False
        Me.celCobcol3.StylePriority.UseTextAlignment = False
        Me.celCobcol3.Text = "celCobcol3"
        Me.celCobcol3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celCobcol4
        '
        Me.celCobcol4.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobcol4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Cobertura.col4", "")})
        Me.celCobcol4.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celCobcol4.Location = New System.Drawing.Point(450, 0)
        Me.celCobcol4.Multiline = True
        Me.celCobcol4.Name = "celCobcol4"
        Me.celCobcol4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celCobcol4.Size = New System.Drawing.Size(125, 12)
        Me.celCobcol4.StylePriority.UseBorders = False
        Me.celCobcol4.StylePriority.UseFont = False
        Me.celCobcol4.StylePriority.UsePadding = False
        Me.celCobcol4.StylePriority.UseTextAlignment = False
        Me.celCobcol4.Text = "celCobcol4"
        Me.celCobcol4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celCobcol5
        '
        Me.celCobcol5.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobcol5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Cobertura.col5", "")})
        Me.celCobcol5.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celCobcol5.Location = New System.Drawing.Point(575, 0)
        Me.celCobcol5.Multiline = True
        Me.celCobcol5.Name = "celCobcol5"
        Me.celCobcol5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celCobcol5.Size = New System.Drawing.Size(86, 12)
        Me.celCobcol5.StylePriority.UseBorders = False
        Me.celCobcol5.StylePriority.UseFont = False
        Me.celCobcol5.StylePriority.UsePadding = False
        Me.celCobcol5.StylePriority.UseTextAlignment = False
        Me.celCobcol5.Text = "celCobcol5"
        Me.celCobcol5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celCobcol6
        '
        Me.celCobcol6.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobcol6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Cobertura.col6", "")})
        Me.celCobcol6.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celCobcol6.Location = New System.Drawing.Point(661, 0)
        Me.celCobcol6.Multiline = True
        Me.celCobcol6.Name = "celCobcol6"
        Me.celCobcol6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celCobcol6.Size = New System.Drawing.Size(86, 12)
        Me.celCobcol6.StylePriority.UseBorders = False
        Me.celCobcol6.StylePriority.UseFont = False
        Me.celCobcol6.StylePriority.UsePadding = False
        Me.celCobcol6.StylePriority.UseTextAlignment = False
        Me.celCobcol6.Text = "celCobcol6"
        Me.celCobcol6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Cobertura_cab
        '
        Me.Cobertura_cab.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabCoberturaTit})
        Me.Cobertura_cab.Height = 45
        Me.Cobertura_cab.Name = "Cobertura_cab"
        Me.Cobertura_cab.RepeatEveryPage = True
        '
        'tabCoberturaTit
        '
        Me.tabCoberturaTit.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabCoberturaTit.Location = New System.Drawing.Point(0, 15)
        Me.tabCoberturaTit.Name = "tabCoberturaTit"
        Me.tabCoberturaTit.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.tabCoberturaTit.Size = New System.Drawing.Size(747, 30)
        Me.tabCoberturaTit.StylePriority.UseFont = False
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celCobTit, Me.celCobseg1, Me.celCobseg2, Me.celCobseg3, Me.celCobseg4, Me.celCobseg5, Me.celCobseg6})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Size = New System.Drawing.Size(747, 30)
        '
        'celCobTit
        '
        Me.celCobTit.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobTit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celCobTit.Location = New System.Drawing.Point(0, 0)
        Me.celCobTit.Name = "celCobTit"
        Me.celCobTit.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 0, 0, 100.0!)
        Me.celCobTit.Size = New System.Drawing.Size(106, 30)
        Me.celCobTit.StylePriority.UseBorders = False
        Me.celCobTit.StylePriority.UseFont = False
        Me.celCobTit.StylePriority.UsePadding = False
        Me.celCobTit.StylePriority.UseTextAlignment = False
        Me.celCobTit.Text = "COBERTURAS"
        Me.celCobTit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'celCobseg1
        '
        Me.celCobseg1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobseg1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col1", "")})
        Me.celCobseg1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celCobseg1.Location = New System.Drawing.Point(106, 0)
        Me.celCobseg1.Multiline = True
        Me.celCobseg1.Name = "celCobseg1"
        Me.celCobseg1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celCobseg1.Size = New System.Drawing.Size(106, 30)
        Me.celCobseg1.StylePriority.UseBorders = False
        Me.celCobseg1.StylePriority.UseFont = False
        Me.celCobseg1.StylePriority.UseTextAlignment = False
        Me.celCobseg1.Text = "celCobseg1"
        Me.celCobseg1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celCobseg2
        '
        Me.celCobseg2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobseg2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col2", "")})
        Me.celCobseg2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celCobseg2.Location = New System.Drawing.Point(212, 0)
        Me.celCobseg2.Multiline = True
        Me.celCobseg2.Name = "celCobseg2"
        Me.celCobseg2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celCobseg2.Size = New System.Drawing.Size(126, 30)
        Me.celCobseg2.StylePriority.UseBorders = False
        Me.celCobseg2.StylePriority.UseFont = False
        Me.celCobseg2.StylePriority.UseTextAlignment = False
        Me.celCobseg2.Text = "celCobseg2"
        Me.celCobseg2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celCobseg3
        '
        Me.celCobseg3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobseg3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col3", "")})
        Me.celCobseg3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celCobseg3.Location = New System.Drawing.Point(338, 0)
        Me.celCobseg3.Multiline = True
        Me.celCobseg3.Name = "celCobseg3"
        Me.celCobseg3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celCobseg3.Size = New System.Drawing.Size(112, 30)
        Me.celCobseg3.StylePriority.UseBorders = False
        Me.celCobseg3.StylePriority.UseFont = False
        Me.celCobseg3.StylePriority.UseTextAlignment = False
        Me.celCobseg3.Text = "celCobseg3"
        Me.celCobseg3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celCobseg4
        '
        Me.celCobseg4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobseg4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col4", "")})
        Me.celCobseg4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celCobseg4.Location = New System.Drawing.Point(450, 0)
        Me.celCobseg4.Multiline = True
        Me.celCobseg4.Name = "celCobseg4"
        Me.celCobseg4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celCobseg4.Size = New System.Drawing.Size(125, 30)
        Me.celCobseg4.StylePriority.UseBorders = False
        Me.celCobseg4.StylePriority.UseFont = False
        Me.celCobseg4.StylePriority.UseTextAlignment = False
        Me.celCobseg4.Text = "celCobseg4"
        Me.celCobseg4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celCobseg5
        '
        Me.celCobseg5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobseg5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col5", "")})
        Me.celCobseg5.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celCobseg5.Location = New System.Drawing.Point(575, 0)
        Me.celCobseg5.Multiline = True
        Me.celCobseg5.Name = "celCobseg5"
        Me.celCobseg5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celCobseg5.Size = New System.Drawing.Size(86, 30)
        Me.celCobseg5.StylePriority.UseBorders = False
        Me.celCobseg5.StylePriority.UseFont = False
        Me.celCobseg5.StylePriority.UseTextAlignment = False
        Me.celCobseg5.Text = "celCobseg5"
        Me.celCobseg5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celCobseg6
        '
        Me.celCobseg6.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celCobseg6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col6", "")})
        Me.celCobseg6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celCobseg6.Location = New System.Drawing.Point(661, 0)
        Me.celCobseg6.Multiline = True
        Me.celCobseg6.Name = "celCobseg6"
        Me.celCobseg6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celCobseg6.Size = New System.Drawing.Size(86, 30)
        Me.celCobseg6.StylePriority.UseBorders = False
        Me.celCobseg6.StylePriority.UseFont = False
        Me.celCobseg6.StylePriority.UseTextAlignment = False
        Me.celCobseg6.Text = "celCobseg6"
        Me.celCobseg6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Clausula
        '
        Me.Clausula.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Clausula_des, Me.Clausula_cab})
        Me.Clausula.DataMember = "Clausula"
        Me.Clausula.DataSource = Me.DsDados1
        Me.Clausula.Level = 6
        Me.Clausula.Name = "Clausula"
        Me.Clausula.PrintOnEmptyDataSource = False
        '
        'Clausula_des
        '
        Me.Clausula_des.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabClausulaDes})
        Me.Clausula_des.Height = 12
        Me.Clausula_des.Name = "Clausula_des"
        '
        'tabClausulaDes
        '
        Me.tabClausulaDes.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabClausulaDes.Location = New System.Drawing.Point(0, 0)
        Me.tabClausulaDes.Name = "tabClausulaDes"
        Me.tabClausulaDes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow4})
        Me.tabClausulaDes.Size = New System.Drawing.Size(747, 12)
        Me.tabClausulaDes.StylePriority.UseFont = False
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celClaDes, Me.celClacol1, Me.celClacol2, Me.celClacol3, Me.celClacol4, Me.celClacol5, Me.celClacol6})
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Size = New System.Drawing.Size(747, 12)
        '
        'celClaDes
        '
        Me.celClaDes.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClaDes.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Clausula.Descricao", "")})
        Me.celClaDes.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celClaDes.Location = New System.Drawing.Point(0, 0)
        Me.celClaDes.Name = "celClaDes"
        Me.celClaDes.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 2, 2, 100.0!)
        Me.celClaDes.Size = New System.Drawing.Size(106, 12)
        Me.celClaDes.StylePriority.UseBorders = False
        Me.celClaDes.StylePriority.UseFont = False
        Me.celClaDes.StylePriority.UsePadding = False
        Me.celClaDes.StylePriority.UseTextAlignment = False
        Me.celClaDes.Text = "celClaDes"
        Me.celClaDes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'celClacol1
        '
        Me.celClacol1.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClacol1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Clausula.Col1", "")})
        Me.celClacol1.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celClacol1.Location = New System.Drawing.Point(106, 0)
        Me.celClacol1.Name = "celClacol1"
        Me.celClacol1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celClacol1.Size = New System.Drawing.Size(106, 12)
        Me.celClacol1.StylePriority.UseBorders = False
        Me.celClacol1.StylePriority.UseFont = False
        Me.celClacol1.StylePriority.UsePadding = False
        Me.celClacol1.StylePriority.UseTextAlignment = False
        Me.celClacol1.Text = "celClacol1"
        Me.celClacol1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celClacol2
        '
        Me.celClacol2.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClacol2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Clausula.Col2", "")})
        Me.celClacol2.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celClacol2.Location = New System.Drawing.Point(212, 0)
        Me.celClacol2.Name = "celClacol2"
        Me.celClacol2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celClacol2.Size = New System.Drawing.Size(126, 12)
        Me.celClacol2.StylePriority.UseBorders = False
        Me.celClacol2.StylePriority.UseFont = False
        Me.celClacol2.StylePriority.UsePadding = False
        Me.celClacol2.StylePriority.UseTextAlignment = False
        Me.celClacol2.Text = "celClacol2"
        Me.celClacol2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celClacol3
        '
        Me.celClacol3.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClacol3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Clausula.Col3", "")})
        Me.celClacol3.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celClacol3.Location = New System.Drawing.Point(338, 0)
        Me.celClacol3.Name = "celClacol3"
        Me.celClacol3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celClacol3.Size = New System.Drawing.Size(112, 12)
        Me.celClacol3.StylePriority.UseBorders = False
        Me.celClacol3.StylePriority.UseFont = False
        Me.celClacol3.StylePriority.UsePadding = False
        Me.celClacol3.StylePriority.UseTextAlignment = False
        Me.celClacol3.Text = "celClacol3"
        Me.celClacol3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celClacol4
        '
        Me.celClacol4.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClacol4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Clausula.Col4", "")})
        Me.celClacol4.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celClacol4.Location = New System.Drawing.Point(450, 0)
        Me.celClacol4.Name = "celClacol4"
        Me.celClacol4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celClacol4.Size = New System.Drawing.Size(125, 12)
        Me.celClacol4.StylePriority.UseBorders = False
        Me.celClacol4.StylePriority.UseFont = False
        Me.celClacol4.StylePriority.UsePadding = False
        Me.celClacol4.StylePriority.UseTextAlignment = False
        Me.celClacol4.Text = "celClacol4"
        Me.celClacol4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celClacol5
        '
        Me.celClacol5.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClacol5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Clausula.Col5", "")})
        Me.celClacol5.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celClacol5.Location = New System.Drawing.Point(575, 0)
        Me.celClacol5.Name = "celClacol5"
        Me.celClacol5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celClacol5.Size = New System.Drawing.Size(86, 12)
        Me.celClacol5.StylePriority.UseBorders = False
        Me.celClacol5.StylePriority.UseFont = False
        Me.celClacol5.StylePriority.UsePadding = False
        Me.celClacol5.StylePriority.UseTextAlignment = False
        Me.celClacol5.Text = "celClacol5"
        Me.celClacol5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celClacol6
        '
        Me.celClacol6.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClacol6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Clausula.Col6", "")})
        Me.celClacol6.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.celClacol6.Location = New System.Drawing.Point(661, 0)
        Me.celClacol6.Name = "celClacol6"
        Me.celClacol6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 100.0!)
        Me.celClacol6.Size = New System.Drawing.Size(86, 12)
        Me.celClacol6.StylePriority.UseBorders = False
        Me.celClacol6.StylePriority.UseFont = False
        Me.celClacol6.StylePriority.UsePadding = False
        Me.celClacol6.StylePriority.UseTextAlignment = False
        Me.celClacol6.Text = "celClacol6"
        Me.celClacol6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Clausula_cab
        '
        Me.Clausula_cab.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tabClausulaTit})
        Me.Clausula_cab.Height = 45
        Me.Clausula_cab.Name = "Clausula_cab"
        Me.Clausula_cab.RepeatEveryPage = True
        '
        'tabClausulaTit
        '
        Me.tabClausulaTit.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tabClausulaTit.Location = New System.Drawing.Point(0, 15)
        Me.tabClausulaTit.Name = "tabClausulaTit"
        Me.tabClausulaTit.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3})
        Me.tabClausulaTit.Size = New System.Drawing.Size(747, 30)
        Me.tabClausulaTit.StylePriority.UseFont = False
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.celClaTit, Me.celClaseg1, Me.celClaseg2, Me.celClaseg3, Me.celClaseg4, Me.celClaseg5, Me.celClaseg6})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Size = New System.Drawing.Size(747, 30)
        '
        'celClaTit
        '
        Me.celClaTit.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClaTit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celClaTit.Location = New System.Drawing.Point(0, 0)
        Me.celClaTit.Name = "celClaTit"
        Me.celClaTit.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 2, 0, 0, 100.0!)
        Me.celClaTit.Size = New System.Drawing.Size(106, 30)
        Me.celClaTit.StylePriority.UseBorders = False
        Me.celClaTit.StylePriority.UseFont = False
        Me.celClaTit.StylePriority.UsePadding = False
        Me.celClaTit.StylePriority.UseTextAlignment = False
        Me.celClaTit.Text = "CLÁUSULAS"
        Me.celClaTit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'celClaseg1
        '
        Me.celClaseg1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClaseg1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col1", "")})
        Me.celClaseg1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celClaseg1.Location = New System.Drawing.Point(106, 0)
        Me.celClaseg1.Multiline = True
        Me.celClaseg1.Name = "celClaseg1"
        Me.celClaseg1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celClaseg1.Size = New System.Drawing.Size(106, 30)
        Me.celClaseg1.StylePriority.UseBorders = False
        Me.celClaseg1.StylePriority.UseFont = False
        Me.celClaseg1.StylePriority.UseTextAlignment = False
        Me.celClaseg1.Text = "celCobseg1"
        Me.celClaseg1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celClaseg2
        '
        Me.celClaseg2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClaseg2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col2", "")})
        Me.celClaseg2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celClaseg2.Location = New System.Drawing.Point(212, 0)
        Me.celClaseg2.Multiline = True
        Me.celClaseg2.Name = "celClaseg2"
        Me.celClaseg2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celClaseg2.Size = New System.Drawing.Size(126, 30)
        Me.celClaseg2.StylePriority.UseBorders = False
        Me.celClaseg2.StylePriority.UseFont = False
        Me.celClaseg2.StylePriority.UseTextAlignment = False
        Me.celClaseg2.Text = "celCobseg2"
        Me.celClaseg2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celClaseg3
        '
        Me.celClaseg3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClaseg3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col3", "")})
        Me.celClaseg3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celClaseg3.Location = New System.Drawing.Point(338, 0)
        Me.celClaseg3.Multiline = True
        Me.celClaseg3.Name = "celClaseg3"
        Me.celClaseg3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celClaseg3.Size = New System.Drawing.Size(112, 30)
        Me.celClaseg3.StylePriority.UseBorders = False
        Me.celClaseg3.StylePriority.UseFont = False
        Me.celClaseg3.StylePriority.UseTextAlignment = False
        Me.celClaseg3.Text = "celCobseg3"
        Me.celClaseg3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celClaseg4
        '
        Me.celClaseg4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClaseg4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col4", "")})
        Me.celClaseg4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celClaseg4.Location = New System.Drawing.Point(450, 0)
        Me.celClaseg4.Multiline = True
        Me.celClaseg4.Name = "celClaseg4"
        Me.celClaseg4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celClaseg4.Size = New System.Drawing.Size(125, 30)
        Me.celClaseg4.StylePriority.UseBorders = False
        Me.celClaseg4.StylePriority.UseFont = False
        Me.celClaseg4.StylePriority.UseTextAlignment = False
        Me.celClaseg4.Text = "celCobseg4"
        Me.celClaseg4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celClaseg5
        '
        Me.celClaseg5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClaseg5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col5", "")})
        Me.celClaseg5.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celClaseg5.Location = New System.Drawing.Point(575, 0)
        Me.celClaseg5.Multiline = True
        Me.celClaseg5.Name = "celClaseg5"
        Me.celClaseg5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celClaseg5.Size = New System.Drawing.Size(86, 30)
        Me.celClaseg5.StylePriority.UseBorders = False
        Me.celClaseg5.StylePriority.UseFont = False
        Me.celClaseg5.StylePriority.UseTextAlignment = False
        Me.celClaseg5.Text = "celCobseg5"
        Me.celClaseg5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'celClaseg6
        '
        Me.celClaseg6.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.celClaseg6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Seguradora.col6", "")})
        Me.celClaseg6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.celClaseg6.Location = New System.Drawing.Point(661, 0)
        Me.celClaseg6.Multiline = True
        Me.celClaseg6.Name = "celClaseg6"

    End Sub

#End Region

End Class

Partial Class rptAuto
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private WithEvents xrLine1 As DevExpress.XtraReports.UI.XRLine
    Private WithEvents lbSite As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblEmail As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblFone As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblFalar As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblCEP As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblCorretora As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblEndereco As DevExpress.XtraReports.UI.XRLabel
End Class

Partial Class rptAuto
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Private WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
    Private WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Private WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLine6 As DevExpress.XtraReports.UI.XRLine
    Private WithEvents XrLine5 As DevExpress.XtraReports.UI.XRLine
    Private WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLine7 As DevExpress.XtraReports.UI.XRLine
    Private WithEvents lblAssinatura As DevExpress.XtraReports.UI.XRLabel
End Class

Partial Class rptAuto
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class

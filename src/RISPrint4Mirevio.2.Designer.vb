Imports DevExpress.XtraReports.UI

Partial Class RISPrint4Mirevio
    Inherits DevExpress.XtraReports.UI.XtraReport


End Class

''' <summary>
''' The opening menu hands over the IPD report templates the main window has loaded.
''' </summary>
Public Class PMS_AccommodationAllocation
    Public oRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public oRptDBL As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public oRptDraft As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public oRptIPDBill As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public oRptAdvanceReceipt As CrystalDecisions.CrystalReports.Engine.ReportDocument

End Class

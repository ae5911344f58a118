''' <summary>
''' The crtNSWStartStrongSummary report. Made by its cached report class CachedcrtNSWStartStrongSummary. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtNSWStartStrongSummary
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

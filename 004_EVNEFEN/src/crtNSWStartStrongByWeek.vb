''' <summary>
''' The crtNSWStartStrongByWeek report. Made by its cached report class CachedcrtNSWStartStrongByWeek. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtNSWStartStrongByWeek
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' The crtNSWStartStrongByChild report. Made by its cached report class CachedcrtNSWStartStrongByChild. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtNSWStartStrongByChild
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' The crtQuarterlyRoll_QLD report. Made by CrtlQuaterlyRollSelection. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtQuarterlyRoll_QLD
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

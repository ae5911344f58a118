''' <summary>
''' The crtImmunisationLog report. Made by frmChildren.ControlHandlers. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtImmunisationLog
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' The crtMarkAbsences report. Made by frmGlobalMarkAbsencesCCS. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtMarkAbsences
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' The crtCCBEstimator report. Made by frmCCBEstimator, frmUpdateDataStructure.UpdateTasks. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtCCBEstimator
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

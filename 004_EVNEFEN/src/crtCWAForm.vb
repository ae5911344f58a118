''' <summary>
''' The crtCWAForm report. Made by Reports_NonDesigner, frmCWAForm. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtCWAForm
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

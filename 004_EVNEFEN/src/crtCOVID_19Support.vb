''' <summary>
''' The crtCOVID_19Support report. Made by frmCOVID_19Support. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtCOVID_19Support
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

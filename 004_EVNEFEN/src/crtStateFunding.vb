''' <summary>
''' The crtStateFunding report. Made by frmNSWStartStrong.Printing, frmQKSFAllocation. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtStateFunding
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

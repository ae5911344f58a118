''' <summary>
''' The crtFamilyDetailsReport report. Made by frmFamilyListingAll, frmFamilyListingByClass. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtFamilyDetailsReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' The crtFamilyListOnly2 report. Made by frmChildrenAndGuardian, frmFamilyListingAll. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtFamilyListOnly2
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

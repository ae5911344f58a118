''' <summary>
''' The crtFamilyHealthCareCard report. Made by frmMDIParent.ReportMenus. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtFamilyHealthCareCard
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

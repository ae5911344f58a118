''' <summary>
''' The crtCCSFamilyStatements report. Made by CCSFamilyStatementBase. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtCCSFamilyStatements
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

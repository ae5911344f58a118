''' <summary>
''' The crtExcursionConfirmation report. Made by CrtlExcursionConfirmationsSelection, frmExcursionPrintOptions. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtExcursionConfirmation
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' The crtAbsenceReport report. Made by frmAbsencesReport. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtAbsenceReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Only Absences is printed: frmAbsencesReport hands in its whole absence data set.
    ''' </summary>
    Protected Overrides ReadOnly Property ReportTables() As String()
        Get
            Return New String() {"Absences"}
        End Get
    End Property
End Class

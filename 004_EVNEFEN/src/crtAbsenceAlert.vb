''' <summary>
''' The crtAbsenceAlert report. Made by frmAbsencesReport. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtAbsenceAlert
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Only AbsenceAlert is printed: frmAbsencesReport hands in its whole absence data set.
    ''' </summary>
    Protected Overrides ReadOnly Property ReportTables() As String()
        Get
            Return New String() {"AbsenceAlert"}
        End Get
    End Property
End Class

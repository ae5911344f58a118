''' <summary>
''' The crtBirthdayList report. Made by BirthdayListReport. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtBirthdayList
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Only Children is printed: BirthdayListReport also hands in its Bookings and
    ''' ChildrenWorkingCopy work tables.
    ''' </summary>
    Protected Overrides ReadOnly Property ReportTables() As String()
        Get
            Return New String() {"Children"}
        End Get
    End Property
End Class

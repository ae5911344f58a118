Namespace FamilyStatementSummaryTableAdapters

    Public Class dtCentreDetailsTableAdapter

        Public Sub New()
        End Sub

    End Class

End Namespace

''' <summary>
''' Prints the family email list, passing the radio button's Checked state as ReportStyle and
''' showing the report in a modal viewer.
''' </summary>
Public Class CtrlFamilyListingEmails
    Implements IPrint

    Private Sub CtrlFamilyListingEmails_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub
    Public Sub Print() Implements IPrint.Print
        Dim vRpt As New FamilyListingEmails()

        vRpt.ReportStyle = rbReportStyle.Checked

        ' Each CreateReport call runs the query again and returns a new report.
        If Not vRpt.CreateReport Is Nothing Then
            Dim frmR As New frmReportsViewer(vRpt.CreateReport(), "Family Emails List")
            frmR.ShowDialog()
            frmR.Dispose()
        End If
    End Sub


End Class

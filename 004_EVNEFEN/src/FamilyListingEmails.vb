''' <summary>
''' Builds the family email list report. Callers set ReportStyle first, because CreateReport reads
''' it when it queries the families and binds the resulting DataTable to a new
''' crtFamilyListingEmails.
''' </summary>
Public Class FamilyListingEmails

    Dim vReportStyle As Boolean

    Public Property ReportStyle() As Boolean
        Get
            Return vReportStyle
        End Get
        Set(ByVal value As Boolean)
            vReportStyle = value
        End Set
    End Property


    Public Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' Keeps only visible families whose Email sorts above the empty string, so blank emails
        ' are excluded, and orders them by surname then first name.
        Dim sSQL As String = " Select GuardiansSurname, GuardiansFirstname, Email, Visible " & _
                             "From Families Where Email > '' and Visible = True " & _
                             "Order by GuardiansSurname, GuardiansFirstname  "

        Dim rs As DataTable = gblDBConnector.GetDataTable(sSQL)

        Dim myReport As crtFamilyListingEmails = New crtFamilyListingEmails()

        ' When ReportStyle is False, Section2 and Section5 are suppressed. When it is True, all
        ' sections stay as the report definition has them.
        If Not vReportStyle Then
            myReport.ReportDefinition.Sections("Section2").SectionFormat.EnableSuppress = True
            myReport.ReportDefinition.Sections("Section5").SectionFormat.EnableSuppress = True
        End If

        myReport.SetDataSource(rs)

        Return myReport

    End Function
End Class

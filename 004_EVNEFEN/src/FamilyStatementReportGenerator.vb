' Builds a family statement PDF from a family's visible children and then shows it in a preview
' dialog, saves it to a file, emails it, or posts it to a parent portal. Each entry point follows
' the same steps. It reads the family's child GUIDs, builds options from centre settings, lets the
' caller's delegate adjust them, and passes the GUID list and week range to CCSReportHelpers.
' SaveToLocal renders the document to PDF and writes it through FileManager, and both the email
' path and the upload path build on it. The class keeps no state, since every member is Shared.
Imports System.IO
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports DordaNia.Reports.Entities
Imports DordaNia.Reports.SubsidyReport
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.Rendering
Imports Newtonsoft.Json.Linq

Public MustInherit Class FamilyStatementReportGenerator

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, and turns
    ''' Nothing into an empty string; for example O'Brien becomes O''Brien.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fills the report title, BPay biller code and reference, and the signature switch from centre
    ''' details. Callers then run their delegate on the result, so a delegate can override any of
    ''' these.
    ''' </summary>
    Private Shared Function CreateDefaultOptions() As SubsidyReportOptions
        Dim options = SubsidyReportOptions.Default
        options.ReportTitle = "Family Statement"
        options.BPayBillerCode = clsCentreDetails.BPayBillerCode
        options.BPayReferenceNumber = clsCentreDetails.BPayCustomerPrefix
        options.IncludeSignatureSection = clsCentreDetails.IncludeSignatureOnReports
        Return options
    End Function

    Public Shared Function GeneratePDFDocument(familyGuid As String, yearWeekStart As String, yearWeekEnd As String, reportOptionsCreator As Action(Of SubsidyReportOptions)) As Task(Of Document)
        Dim dtChildren As DataTable = gblDBConnector.GetDataTable($"Select distinct c.childrenGuid 
	                                                            From Children as c 
                                                            Where c.Visible = True
	                                                            And c.FamilyGuid = '{SqlText(familyGuid)}'")
        ' A family with no visible child rows cannot produce a report, so this stops before any
        ' options or helpers are built.
        If dtChildren.Rows.Count = 0 Then
            Throw New InvalidOperationException("No child with enrolments found.")
        End If

        Dim listChildGuid As List(Of String) = (From row In dtChildren Select $"{row("childrenGuid")}").ToList()

        Dim options = CreateDefaultOptions()
        ' The delegate runs after the centre defaults are applied so that its changes win; a
        ' Nothing delegate leaves the defaults as they are.
        reportOptionsCreator?.Invoke(options)

        Dim helpers = New CCSReportHelpers()

            Return helpers.GenerateReportDocumentOffline(listChildGuid, yearWeekStart, yearWeekEnd, options)

    End Function
    ''' <summary>
    ''' Gathers one entitlement per family and combines them into a single document instead of
    ''' concatenating one document per family.
    ''' </summary>
    Public Shared Function PreviewMultipleEntitlements(families As IEnumerable(Of FamilyDetails), yearWeekStart As String, yearWeekEnd As String, reportOptionsCreator As Action(Of SubsidyReportOptions)) As Task
        ' The Task is created here but not started, and is handed to the preview dialog, which
        ' takes it from there. This method returns an already completed task without waiting for
        ' the document.
        frmPdfPreviewDialog.ShowDocumentDialog(New Task(Of Document)(Function()
            ' Create a list to hold all the SubsidyEntitlement objects
            Dim entitlements As New List(Of SubsidyEntitlement)()
            Dim helpers = New CCSReportHelpers()
            Dim options = CreateDefaultOptions()
            reportOptionsCreator?.Invoke(options)

            ' Loop through each family
            For Each family In families
                Dim dtChildren As DataTable = gblDBConnector.GetDataTable($"Select distinct c.childrenGuid 
	                                                            From Children as c
                                                            Where c.Visible = True 
	                                                            And c.FamilyGuid = '{SqlText(family.FamilyGuid)}'")

                ' A family with no visible children throws out of the whole task and ends the
                ' batch. A failure while building one family's entitlement, caught below, only
                ' leaves that family out.
                If dtChildren.Rows.Count = 0 Then
                    Throw New InvalidOperationException("No child with enrolments found.")
                End If

                Dim listChildGuid As List(Of String) = (From row In dtChildren Select $"{row("childrenGuid")}").ToList()

                Try
                    ' Generate entitlement for the current family
                    Dim entitlement = helpers.GenerateSubsidyEntitlementByChildGuid(listChildGuid, yearWeekStart, yearWeekEnd, options)
                    entitlements.Add(entitlement)
                Catch ex As Exception

                End Try
            Next
            'Document must be created in a unified manner so headers are not duplicated for the first two items.
            Dim unifiedDoc = SubsidyEntitlementGenerator.GenerateDocument(entitlements, helpers.GetCentreDetails, options)
            Return unifiedDoc
        End Function))

        Return Task.CompletedTask
    End Function

    Public Shared Async Function PreviewReport(familyGuid As String, yearWeekStart As String, yearWeekEnd As String, reportOptionsCreator As Action(Of SubsidyReportOptions)) As Task
        Dim document = Await GeneratePDFDocument(familyGuid, yearWeekStart, yearWeekEnd, reportOptionsCreator)
        frmPdfPreviewDialog.ShowDocumentDialog(document)
    End Function
    ''' <summary>
    ''' Renders the statement to PDF under a name chosen by Destination and returns the file's full
    ''' path. For "Upload" it also posts the file to the portal.
    ''' </summary>
    Public Shared Async Function SaveToLocal(familyDetails As FamilyDetails, yearWeekStart As String, yearWeekEnd As String, reportOptionsCreator As Action(Of SubsidyReportOptions), Destination As String) As Task(Of String)

        Dim dtChildren As DataTable = gblDBConnector.GetDataTable($"Select distinct c.childrenGuid 
	                                                            From Children as c
                                                            Where c.Visible = True
	                                                            And c.FamilyGuid = '{SqlText(familyDetails.FamilyGuid)}'")
        If dtChildren.Rows.Count = 0 Then
            Throw New InvalidOperationException("No child with enrolments found.")
        End If
        Dim listChildGuid As List(Of String) = (From row In dtChildren Select $"{row("childrenGuid")}").ToList()

        Dim options = CreateDefaultOptions()
        reportOptionsCreator?.Invoke(options)
        Dim helpers = New CCSReportHelpers()
        Dim document = Await helpers.GenerateReportDocumentOffline(listChildGuid, yearWeekStart, yearWeekEnd, options)

        Dim FileName As String = ""


        ' The upload name is the service ID, then the guardian's last name, or when GuardianName
        ' is blank the first ten characters of each child GUID joined by hyphens, then the
        ' upper-cased GuardianName with ", " removed. For ID S1, last name Smith and GuardianName
        ' "Smith, Jo", this gives S1_SmithSMITHJO.pdf. Each GUID must be at least ten characters
        ' long for the fallback to work.
        If Destination = "Upload" Then
            FileName = String.Format("{0}_{1}{2}.pdf", clsCentreDetails.CCSServiceID, If(Not String.IsNullOrWhiteSpace(familyDetails.GuardianName), familyDetails.GuardianLastName, String.Join("-", listChildGuid.Select(Function(c) c.Substring(0, 10)))), UCase(familyDetails.GuardianName).Replace(", ", ""))
        Else
            ' For other destinations the name is today's date as yyyyMMdd, then the guardian name
            ' or the GUID prefixes, then the start and end weeks joined by a hyphen.
            FileName = String.Format("{0:yyyyMMdd}_{1}_{2}-{3}.pdf",
                Date.Today,
                If(Not String.IsNullOrWhiteSpace(familyDetails.GuardianName), familyDetails.GuardianName, String.Join("-", listChildGuid.Select(Function(c) c.Substring(0, 10)))),
                yearWeekStart,
                yearWeekEnd)
        End If
        Dim pdfFile = FileManager.Instance.CreateFamilyStatementFile(FileName, Destination)

        ' Rendering finishes before the output file is opened, so a rendering failure never
        ' reaches the file-creation step.
        Dim renderer = New PdfDocumentRenderer() With {.Document = document}

        renderer.RenderDocument()

        Using stream = pdfFile.Create()
            renderer.PdfDocument.Save(stream)
            stream.Flush()
        End Using
        ' The upload starts only after the Using block has closed the stream, so the whole PDF is
        ' on disk when it is read back.
        If Destination = "Upload" Then
            Await UploadPdfToParentPortal(pdfFile.FullName)
        End If
        Return pdfFile.FullName

    End Function
    ''' <summary>
    ''' A mailSubject of "SendToPortal" acts as a switch. It saves with the "Upload" destination,
    ''' which posts the file to the portal, and sends no email. Any other subject saves with the
    ''' "Email" destination and mails the PDF as an attachment from the centre's address, with the
    ''' secondary address passed in the second array.
    ''' </summary>
    Public Shared Async Function SendByMail(familyDetails As FamilyDetails, yearWeekStart As String, yearWeekEnd As String, reportOptionsCreator As Action(Of SubsidyReportOptions), mainEmailAddress As String, secondaryEmailAddress As String, mailSubject As String, mailMessage As String) As Task
        Dim pdfPath As String
        Dim source As String = "Email"
        If mailSubject = "SendToPortal" Then
            pdfPath = Await FamilyStatementReportGenerator.SaveToLocal(familyDetails, yearWeekStart, yearWeekEnd, reportOptionsCreator, "Upload")
            source = pdfPath
        Else
            pdfPath = Await FamilyStatementReportGenerator.SaveToLocal(familyDetails, yearWeekStart, yearWeekEnd, reportOptionsCreator, "Email")

            Await ModEmail.SendMailAsync(clsCentreDetails.EmailAddress, mainEmailAddress, mailSubject, mailMessage, {pdfPath}, {secondaryEmailAddress})
        End If


    End Function
    ''' <summary>
    ''' Reads the whole file into memory and posts it as the multipart field "pdfFile", using the
    ''' file's own name. Success and failure details go to the console.
    ''' </summary>
    Public Shared Async Function UploadPdfToParentPortal(FullPath As String) As Task
        ' Define the API endpoint and the path to the PDF file

        Dim apiUrl As String = "https://parentportal.example/webapi/admin/fileupload"

        ' Create an HttpClient instance
        Using client As New HttpClient()
            ' Create the multipart form data content
            Dim multipartContent As New MultipartFormDataContent()

            ' Read the PDF file and add it to the form data
            Dim fileBytes As Byte() = System.IO.File.ReadAllBytes(FullPath)
            Dim byteArrayContent As New ByteArrayContent(fileBytes)
            byteArrayContent.Headers.ContentType = New MediaTypeHeaderValue("application/pdf")
            multipartContent.Add(byteArrayContent, "pdfFile", System.IO.Path.GetFileName(FullPath))

            ' Add HTTP headers
            client.DefaultRequestHeaders.Add("User-Agent", "VB.NET HttpClient")
            client.DefaultRequestHeaders.Add("Accept", "application/json")

            ' Send the POST request
            Dim response As HttpResponseMessage = Await client.PostAsync(apiUrl, multipartContent)

            ' Write the request headers
            For Each header In client.DefaultRequestHeaders
                Console.WriteLine(header.Key & ": " & String.Join(", ", header.Value))
            Next

            ' Read the response content
            If response.IsSuccessStatusCode Then
                Console.WriteLine("File uploaded successfully.")
            Else
                ' A non-success status is written to the console and then raised as an exception, so
                ' callers see the upload task fail.
                Console.WriteLine("Error uploading file. Status code: " & response.StatusCode)

                ' Read the response content for more details
                Dim responseBody As String = Await response.Content.ReadAsStringAsync()
                Console.WriteLine("Response content: " & responseBody)
                response.EnsureSuccessStatusCode()


            End If
        End Using
    End Function
End Class

' Builds family fee statements with Crystal Reports, either as one PDF per family that may then be
' emailed, or as a single report shown in a viewer window. PrintReport drives the work: it picks
' the report design, then calls SetLayout, GetCentreDetailsData, SetLogos and the overridable
' GetFamilyDataReport in that order, because each step writes into the shared Rpt and ReportData.
' The base GetFamilyDataReport does nothing, so statement rows come only from an overriding class.
' Failures are passed to the caller's onError callback as EmailSendError values and are also
' written to the LogFile table.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Public Class CCSFamilyStatementBase
    ''' <summary>
    ''' Payload handed to PrintReport's onError callback; it carries the family, the exception and a
    ''' copy of its message.
    ''' </summary>
    Public Class EmailSendError
        Public Property FamilyId As Guid
        Public Property ErrorMessage As String
        Public Property Exception As Exception
    End Class
    Public Property EnvelopLayout As Boolean
    Public Property ShowBPAY As Boolean
    Public Property ShowFamilyReference As Boolean
    Public Property ReportFormat As String
    Public Property EmailFolder As String
    Protected Property Rpt As ReportDocument
    Protected Property ReportData As dsFamilyStatements
    Public Property FromDate As Date
    Public Property ToDate As Date
    Public Property EmailSubject As String
    Public Property FamilyStatementHeader As String
    Public Property EmailMessage As String
    Public Property ShowBond As Boolean
    Public Property ShowClass As Boolean
    Public Property EmailErrors As Boolean
    Public Property NoFeeReliefMessage As String
    ''' <summary>
    ''' Holds each session's guid with its classification code and name; it is reloaded at the start
    ''' of every PrintReport call.
    ''' </summary>
    Protected mSessionClass As DataTable
    ''' <summary>
    ''' With Destination "PDF" or "Email", each family is exported to its own file and, for "Email",
    ''' sent out. Any other value builds one report for all families and opens it in the viewer.
    ''' G_Email and P_Email, when given, replace the addresses looked up for every family.
    ''' </summary>
    Public Overridable Sub PrintReport(FamilyIds As Dictionary(Of Guid, String), startWeek As String, endWeek As String, Destination As String, Optional progressUpdate As Action(Of String, Integer) = Nothing, Optional onError As Action(Of EmailSendError) = Nothing, Optional G_Email As String = "", Optional P_Email As String = "")
        mSessionClass = gblDBConnector.GetDataTable("Select Sessions.SessionsGuid,Classifications.Code,Classifications.Name from Sessions, Classifications where Sessions.ClassGuid = Classifications.ClassificationsGuid")
        ReportData = New dsFamilyStatements
        ' Only the exact text "Summary" selects the summary design; any other ReportFormat uses
        ' the full statement.
        If ReportFormat = "Summary" Then
            Rpt = New crtCCSFamilyStatementsSummary
        Else
            Rpt = New crtCCSFamilyStatements
        End If

        If clsCentreDetails.CentreType = TypeOfCentre.LongDayCare Or clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
            ' Single quotes are doubled so the message stays one Crystal string literal, e.g.
            ' Don't becomes 'Don''t'. Other centre types keep the formula as designed.
            Rpt.DataDefinition.FormulaFields("NoFeeReliefMessage").Text = "'" & Replace(NoFeeReliefMessage, "'", "''") & "'"
        End If

        If Destination = "PDF" Or Destination = "Email" Then
            Dim counter As Integer = 0
            For Each FamilyId In FamilyIds
                counter += 1


                ' A fresh dataset per family keeps the previous family's rows out. Because
                ' ReportData was replaced, layout, centre details and logos are applied again.
                ReportData = New dsFamilyStatements

                SetLayout()
                GetCentreDetailsData()
                SetLogos()

                Dim SingleFamilyStatement As New Dictionary(Of Guid, String)
                SingleFamilyStatement.Add(FamilyId.Key, FamilyId.Value)

                Dim objExportOptions = Rpt.ExportOptions
                Dim objDiskOpts As New DiskFileDestinationOptions
                Dim objPDFOptions As New PdfRtfWordFormatOptions
                If Not Directory.Exists(EmailFolder) Then
                    Directory.CreateDirectory(EmailFolder)
                End If

                ' Two families with the same surname and first name get the same file path.
                Dim fn = GetFileName(FamilyId.Key.ToString)
                ' EmailFolder is joined by plain concatenation, so the file lands inside it only
                ' if the folder text ends with a path separator.
                Dim fileName = EmailFolder & fn
                objDiskOpts.DiskFileName = fileName

                With objExportOptions
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.PortableDocFormat
                    .DestinationOptions = objDiskOpts
                    .FormatOptions = objPDFOptions
                End With
                Try
                    ' The counter is 1-based, so the first family reports 1.
                    progressUpdate?.Invoke($"Generating report for {FamilyId.Value}", counter)
                    GetFamilyDataReport(SingleFamilyStatement, startWeek, endWeek)
                    Rpt.SetDataSource(ReportData)
                    Rpt.Export()
                    If Destination = "Email" Then
                        Dim Email, Email2 As String
                        ' Comparing a string with "" using > is true only for non-empty text. If
                        ' either override is set, both are used as given and the database lookups
                        ' are skipped.
                        If G_Email > "" Or P_Email > "" Then
                            Email = G_Email
                            Email2 = P_Email
                        Else
                            Email = Trim(GetEmail(FamilyId.Key.ToString)).ToLower
                            Email2 = Trim(GetEmail2(FamilyId.Key.ToString)).ToLower
                        End If

                        Try
                            ' Each send has its own Try, so a failed first send still lets the
                            ' second address be tried and the log entry be written.
                            SendMail(clsCentreDetails.EmailAddress, Email, EmailSubject, EmailMessage, {fileName}, {Email2})
                        Catch ex As Exception
                            onError?.Invoke(New EmailSendError() With {.FamilyId = FamilyId.Key, .Exception = ex, .ErrorMessage = ex.Message})
                        End Try
                        Try
                            ' Email2 is used only when it is longer than 6 characters. GetEmail2
                            ' returns "" otherwise, so the second send is skipped.
                            If Email2.Length > 6 Then SendMail(clsCentreDetails.EmailAddress, Email2, EmailSubject, EmailMessage, {fileName}, New String() {})
                        Catch ex As Exception
                            onError?.Invoke(New EmailSendError() With {.FamilyId = FamilyId.Key, .Exception = ex, .ErrorMessage = ex.Message})
                        End Try
                        ' Logged after both attempts whether or not they succeeded, recording the
                        ' file name and the primary address.
                        LogEmail(fn, Email)


                    End If
                Catch ex As Exception
                    ' If building or exporting fails, the exception message is logged in place of
                    ' an address, and the loop moves on to the next family.
                    LogEmail(fn, ex.Message)
                    onError?.Invoke(New EmailSendError() With {.FamilyId = FamilyId.Key, .Exception = ex, .ErrorMessage = ex.Message})
                End Try


            Next
            ' The report is closed only after all families are done, since every iteration reuses
            ' the same Rpt.
            Rpt.Close()
            Rpt.Dispose()
        Else
            ' The report is not closed here because the viewer form is given Rpt and shows it
            ' after this method returns.
            SetLayout()
            GetCentreDetailsData()
            SetLogos()
            GetFamilyDataReport(FamilyIds, startWeek, endWeek, progressUpdate)
            Rpt.SetDataSource(ReportData)
            Dim objOViewer = New frmFamilyStatementsViewer(Rpt)
            objOViewer.Show()
        End If

    End Sub
    ''' <summary>
    ''' Overriding classes fill ReportData for the given families. The base body leaves it holding
    ''' only centre details.
    ''' </summary>
    Public Overridable Sub GetFamilyDataReport(FamilyIds As Dictionary(Of Guid, String), startWeek As String, endWeek As String, Optional progressUpdate As Action(Of String, Integer) = Nothing)

    End Sub

    ''' <summary>
    ''' Needs GetCentreDetailsData to have run first: with no centre row, no images are loaded.
    ''' Signatory text joins position and name, e.g. "Director" and "Sam Lee" give "Director : Sam
    ''' Lee". A name alone gives " : Sam Lee", and neither gives "Authorized Signature".
    ''' </summary>
    Protected Overridable Sub SetLogos()
        Dim IncludeImage As Boolean

        Dim strSignatoryAndPosition As String = ""
        If ReportData.dtCentreDetails.Rows.Count > 0 Then
            LoadImage(ReportData.dtCentreDetails.Rows(0), "DigitalSignature", clsCentreDetails.SigPath)
            LoadImage(ReportData.dtCentreDetails.Rows(0), "DigitalLogo", clsCentreDetails.StatementLogoPath)
            If Trim(clsCentreDetails.SigPath) <> "" Then
                IncludeImage = True
            Else
                IncludeImage = False
            End If

            Dim blnIncludeSig As Boolean = False
            If Trim(clsCentreDetails.SignatoryPosition) <> "" Then
                strSignatoryAndPosition = clsCentreDetails.SignatoryPosition
                blnIncludeSig = True
            End If

            If Trim(clsCentreDetails.SignatoryName) <> "" Then
                strSignatoryAndPosition = strSignatoryAndPosition & " : " & clsCentreDetails.SignatoryName
                blnIncludeSig = True
            End If

            If blnIncludeSig = False Then
                IncludeImage = False
            End If

        End If


        If strSignatoryAndPosition = "" Then
            strSignatoryAndPosition = "Authorized Signature"
        End If


    End Sub
    ''' <summary>
    ''' Each suppress flag is the inverse of its Show property. Group header 4 or 1 is chosen only
    ''' for envelope layout; otherwise those sections keep their design settings.
    ''' </summary>
    Protected Overridable Sub SetLayout()
        Rpt.ReportDefinition.ReportObjects("ChildsBond1").ObjectFormat.EnableSuppress = Not ShowBond
        Rpt.ReportDefinition.ReportObjects("BPayBillerCode1").ObjectFormat.EnableSuppress = Not ShowBPAY
        Rpt.ReportDefinition.ReportObjects("BPayReferenceNumber1").ObjectFormat.EnableSuppress = Not ShowBPAY
        Rpt.ReportDefinition.ReportObjects("txtPaymentReference").ObjectFormat.EnableSuppress = Not ShowBPAY
        Rpt.ReportDefinition.ReportObjects("PictureBpay").ObjectFormat.EnableSuppress = Not ShowBPAY

        If EnvelopLayout Then
            If ReportFormat = "Summary" Then
                Rpt.ReportDefinition.Sections("GroupHeaderSection4").SectionFormat.EnableSuppress = False
                Rpt.ReportDefinition.Sections("GroupHeaderSection1").SectionFormat.EnableSuppress = True
            Else
                Rpt.ReportDefinition.Sections("GroupHeaderSection1").SectionFormat.EnableSuppress = False
                Rpt.ReportDefinition.Sections("GroupHeaderSection4").SectionFormat.EnableSuppress = True
            End If


        End If
        Rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
    End Sub
    Protected Overridable Sub GetCentreDetailsData()
        Dim Statement As String

        ' concat_ws skips NULL arguments, so a missing ABN still yields "ABN:". The left join
        ' keeps the centre row when no suburb matches.
        Statement = "SELECT  CentreDetails.Name, concat_ws(' ','ABN:', CentreDetails.ABN) AS CentreABN, " &
            " concat_ws(' ',CentreDetails.Street, Classifications.Name, Classifications.Text1) AS Address, " &
            " concat_ws(' ','Phone:',      CentreDetails.Phone)     as CentrePhoneFaxDetails, " &
            " concat_ws(' ','Service ID:', CentreDetails.ServiceID) as CentreServiceID, " &
            " SignatoryName, SignatoryPosition,  StatementMessage, BPayBillerCode, BPayCustomerPrefix " &
            " FROM            (CentreDetails LEFT OUTER JOIN Classifications ON CentreDetails.SuburbGuid = Classifications.ClassificationsGuid)"

        ' Cleared first so repeated calls within one run do not stack centre rows.
        ReportData.dtCentreDetails.Clear()
        ' Turning constraints off lets the fill load a row shape that may not match the typed
        ' table's schema.
        ReportData.EnforceConstraints = False
        gblDBConnector.FillDataTable(ReportData.dtCentreDetails, Statement)
    End Sub

    ''' <summary>
    ''' Reads the image file into a byte array and stores it in the named column. A missing file or
    ''' any read error falls back to the embedded nosig.jpg resource. If that also fails, the field
    ''' is left as it was and nothing is reported.
    ''' </summary>
    Protected Sub LoadImage(objDataRow As DataRow, strImageField As String, FilePath As String)

        Try
            If Not IO.File.Exists(FilePath) Then
                Throw New Exception("Image file not found:" & strImageField)
            End If

            Dim fs As New FileStream(FilePath, FileMode.Open, FileAccess.Read)

            Dim b() As Byte = Nothing
            ReDim b(fs.Length)
            fs.Read(b, 0, Convert.ToInt32(fs.Length))
            fs.Close()

            objDataRow(strImageField) = b
        Catch ex As Exception
            Try
                Dim fs As Stream = Me.GetType().Assembly.GetManifestResourceStream("EVNEFEN.nosig.jpg")

                Dim b() As Byte = Nothing
                ReDim b(fs.Length)
                fs.Read(b, 0, Convert.ToInt32(fs.Length))
                fs.Close()

                objDataRow(strImageField) = b
            Catch ex2 As Exception

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Guids are joined as 'g1','g2' inside IN (...), so two ids give IN ('g1','g2'). An empty list
    ''' gives IN ('') and returns no rows.
    ''' </summary>
    Protected Function GetFamilyDetails(FamilyIds As List(Of Guid)) As DataTable
        Dim filter = String.Join("','", FamilyIds.Select(Function(x) x.ToString).ToList)
        Dim strSQLCommand = ""
        strSQLCommand &= " SELECT Families.FamilyGuid, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, "
        strSQLCommand &= " concat_ws(' ', Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname) AS InvoiceTo, Families.BPayReferenceNumber, Families.Email, Families.Email2, IncludeEmail1 ,IncludeEmail2, "
        strSQLCommand &= " concat_ws(' ', Classifications.Name, Classifications.Text1, Classifications.Text2) AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode "

        strSQLCommand &= " FROM Families LEFT OUTER JOIN " & _
                         String.Format(" Classifications ON Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid where Families.FamilyGuid In ('{0}') ", filter)
        Return gblDBConnector.GetDataTable(strSQLCommand)
    End Function
    ''' <summary>
    ''' Escapes a value for a single-quoted MySQL literal, where backslash is an escape character,
    ''' e.g. O'Brien becomes O''Brien. Nothing becomes "".
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function
    Protected Overridable Function GetFileName(FamilyGuid As String) As String
        ' Produces "Surname FirstName.pdf" with apostrophes removed, e.g. O'Brien and Sam give
        ' "OBrien Sam.pdf".
        Return CStr(gblDBConnector.GetSQLValue("Select concat_ws(' ',GuardiansSurname, GuardiansFirstName) as FamilyName From Families Where FamilyGuid = '" & SqlText(FamilyGuid) & "'")).Replace("'", "") & ".pdf"
    End Function
    Public Overridable Function GetEmail(FamilyGuid As String) As String
        Dim retval = ""

        retval = String.Format("{0}", gblDBConnector.GetSQLValue("Select EMail From Families Where FamilyGuid = '" & SqlText(FamilyGuid) & "'"))
        If retval.Length > 6 Then
            Dim i = retval.Contains("@")
            Dim j = retval.Contains(".")

            If Not i OrElse Not j Then
                retval = "Not a Valid Eamil"
            End If
        Else
            retval = ""
        End If

        Return retval
    End Function
    ''' <summary>
    ''' Uses the same length and "@"/"." checks as GetEmail.
    ''' </summary>
    Public Overridable Function GetEmail2(FamilyGuid As String) As String
        Dim retval = ""

        ' No row comes back unless IncludeEmail2 is set. String.Format turns a missing or DBNull
        ' value into "", which then falls to the empty branch.
        retval = String.Format("{0}", gblDBConnector.GetSQLValue("Select EMail2 From Families Where FamilyGuid = '" & SqlText(FamilyGuid) & "' and IncludeEmail2 = True"))
        If retval.Length > 6 Then
            Dim i = retval.Contains("@")
            Dim j = retval.Contains(".")

            If Not i OrElse Not j Then
                retval = "Not a Valid Eamil"
            End If
        Else
            retval = ""
        End If


        Return retval
    End Function

    ''' <summary>
    ''' Writes a type-1 row with parameters, so names and addresses need no escaping. Any error is
    ''' swallowed, and the connection is always closed in Finally.
    ''' </summary>
    Protected Sub LogEmail(FamName As String, email As String)
        Dim dbConnection As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
        Dim dbCommand As New MySql.Data.MySqlClient.MySqlCommand
        Dim sqlString As String

        sqlString = "Insert into LogFile (LOGTYPE,LOGNAME,EMAILADDRESS,LOGDATE)" &
                " values(1,@LogName,@EmailAddress,@LogDate)"

        Try
            dbCommand.Connection = dbConnection
            dbCommand.CommandText = sqlString
            dbCommand.Parameters.AddWithValue("@LogName", FamName)
            dbCommand.Parameters.AddWithValue("@EmailAddress", email)
            ' The escaped "\/" keeps a literal slash, whatever date separator the current culture
            ' uses.
            dbCommand.Parameters.AddWithValue("@LogDate", Now.ToString("yyyy\/MM\/dd HH:mm:ss"))
            dbConnection.Open()
            dbCommand.ExecuteNonQuery()
        Catch ex As Exception
        Finally
            dbConnection.Close()
            dbConnection.Dispose()
        End Try
    End Sub


End Class

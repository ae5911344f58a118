''' <summary>
''' Holds the centre's settings in shared fields that the rest of the program reads, and loads most
''' of them from the first row of the CentreDetails table joined to Classifications.
''' RefreshCentreDetails does the loading. It opens its own MySQL connection and fills the fields in
''' stages, and each stage handles failure differently. It also records in a global flag whether the
''' database could be reached, and calls SetMainCaption to rebuild the main window caption. The
''' other members derive values from the loaded state: a program version string, an approval ID
''' chosen by centre type, a shortened login name and a super-user check.
''' </summary>
Public Class clsCentreDetails
    Public Shared EziDigitalKey As String = ""
    ''' <summary>
    ''' A literal with only a time gives midnight on 1 January of year 1, the same as Date.MinValue,
    ''' so these dates start at the earliest possible value until the loader or other code sets
    ''' them.
    ''' </summary>
    Public Shared EziLastDownloadDate As DateTime = #12:00:00 AM#
    Public Shared CCCALastUpdateDate As DateTime = #12:00:00 AM#
    Public Shared IncludeSignatureOnReports As Boolean = True

    Public Shared EnrolmentUpdatedDate As DateTime = #12:00:00 AM#


    Public Shared CentreGUID As String
    Public Shared CCMSLoginID As String
    Public Shared CCMSPassword As String

    Public Shared CCMSPayeeID As String
    Public Shared CCMSOrganisationID As String

    Public Shared RegistrationNoLDC As String
    Public Shared RegistrationNoPS As String
    Public Shared EnableInclusionSupport As Boolean
    Public Shared EMailReportsTo As String
    Public Shared LicExpiryDate As String
    Public Shared LicExpiryDate1 As String
    Public Shared LicExpiryDate2 As String
    Public Shared LicExpiryDate3 As String
    Public Shared Phone As String
    Public Shared Fax As String
    Public Shared ACN As String
    Public Shared OpenTime As DateTime
    Public Shared CloseTime As DateTime
    Public Shared SystemDate As Date
    Public Shared CentreName As String
    Public Shared Street As String
    Public Shared Suburb As String
    Public Shared State As String
    Public Shared PostCode As String
    Public Shared CurrentID As Long
    Public Shared RegoNo As String
    Public Shared RegoNo1 As String
    Public Shared RegoNo2 As String
    Public Shared RegoNo3 As String
    Public Shared BackupDrive As String
    Public Shared Licenced As Boolean
    Public Shared Licenced1 As Boolean
    Public Shared Licenced2 As Boolean
    Public Shared Licenced3 As Boolean
    ''' <summary>
    ''' Backing value for CentreType. It is public as well, so a write through either name changes
    ''' the same number, and GetAnyApprovalID switches on that number.
    ''' </summary>
    Public Shared _CentreType As Integer
    Public Shared CentreABN As String
    Public Shared CentreYearWeek As String
    Public Shared GroupCode As String
    Public Shared StandardHourlyRate As Decimal
    Public Shared BackGroundColour As Long
    Public Shared GridColumnRatio As Decimal
    Public Shared SupportExpiryDate As DateTime
    Public Shared MaxNumberOfChildren As Integer

    Public Shared OpeningTime As String
    Public Shared ClosingTime As String


    Public Shared ServiceType As String
    Public Shared CCSServiceID As String
    Public Shared ShowCCSToolbar As Boolean
    Public Shared DisplayCCSOptions As Boolean
    Public Shared EstimateCCS As Boolean
    'CCS Calls
    Public Shared CCSDeviceRegistrationStatus As String
    Public Shared CCSDeviceName As String
    Public Shared CCSDeviceExpiryOn As DateTime
    Public Shared CCSDeviceKeyExpiryOn As DateTime
    Public Shared CCSPRODAOrgId As String
    Public Shared CCSRSAPrivateKeyXML As String
    Public Shared CCSProviderId As String
    Public Shared SpecialFlag As Int64
    Public Shared CCMSStartWeek As String
    Public Shared ServiceCCBApprovalIDLDC As String
    Public Shared ServiceCCBApprovalDateLDC As Date
    Public Shared ServiceExpiryDateLDC As Date
    Public Shared ServiceCCBApprovalIDBSC As String
    Public Shared ServiceCCBApprovalDateBSC As Date
    Public Shared ServiceExpiryDateBSC As Date
    Public Shared ServiceCCBApprovalIDASC As String
    Public Shared ServiceCCBApprovalDateASC As Date
    Public Shared ServiceExpiryDateASC As Date
    Public Shared ServiceCCBApprovalIDVAC As String
    Public Shared ServiceCCBApprovalDateVAC As Date
    Public Shared ServiceExpiryDateVAC As Date
    Public Shared ServiceCCBApprovalIDOCC As String
    Public Shared ServiceCCBApprovalDateOCC As Date
    Public Shared ServiceExpiryDateOCC As Date
    Public Shared ServiceCCBApprovalIDPS As String
    Public Shared ServiceCCBApprovalDatePS As Date
    Public Shared ServiceExpiryDatePS As Date
    Public Shared PaymentGatewayType As String
    Public Shared PaymentGatewayWeekRestriction As Boolean

    Public Shared Website As String
    Public Shared EmailAddress As String
    Public Shared EmailIncoming As String
    Public Shared EmailOutgoing As String
    Public Shared EmailOutgoingPort As Integer
    Public Shared EmailUsername As String
    Public Shared EmailPassword As String
    Public Shared EmailSSL As Boolean
    Public Shared EmailClient As String
    Public Shared EmailForAccountsDept As String
    Public Shared EmailDefaultSettings As String
    'Terms
    Public Shared dtTOC, dtTOR As DataTable
    Public Shared drTOC, drTOR As DataRow

    Public Shared ProxyUsername As String
    Public Shared ProxyPassword As String
    Public Shared CCMSPayeePassword As String
    Public Shared CCMSPayeeUsername As String
    Public Shared ProgramVersion As String
    Public Shared ProgramConverted As String

    Public Shared DatabaseVersion As Decimal
    Public Shared SigPath As String
    Public Shared StatementLogoPath As String
    Public Shared LogonImagePath As String

    Public Shared OnlineEnrolmentsDitigalKey As String
    Public Shared KmKioskDigitalKey As String
    Public Shared KioskExpiryDate As Date?
    Public Shared KioskType As String
    Public Shared KioskLastDownLoaded As Date?

    Public Shared SignatoryName As String
    Public Shared SignatoryPosition As String

    Public Shared CCCALastUpdate As String
    Public Shared KMStartWeek As String
    Public Shared KMLoginPassword As String
    Public Shared KMLoginFirstName As String
    Public Shared KMLoginLastName As String

    ''' <summary>
    ''' Plain pass-through to _CentreType. The loader sets it from the TypeOfCentre column through
    ''' NumCheck.
    ''' </summary>
    Public Shared Property CentreType As Integer
        Get
            Return _CentreType
        End Get
        Set(ByVal value As Integer)
            _CentreType = value
        End Set
    End Property
    Public Shared EmailAddressName As String
    Public Shared UseDordaNiaFromAddress As Boolean
    Public Shared Account_ID As String
    Public Shared KMCurrentUserGuid As String
    Public Shared KMLoginUserID As String
    Public Shared KMLoginUserLastMessageTimeStamp As Int64
    Public Shared KMLoginUserMessageDisplay As Boolean

    Public Shared ReadOnly Property KMLoginFullName As String
        Get
            ' Each part is interpolated before Trim, so an unset first or last name becomes an
            ' empty string instead of failing. With both names unset, the result is a single
            ' space.
            Dim fullName As String = $"{KMLoginFirstName}".Trim() + " " + $"{KMLoginLastName}".Trim()
            ' Names over 50 characters are cut to their first 48. A 30-character first name and a
            ' 25-character last name join to 56 characters, so 48 come back. A result of exactly
            ' 50 characters is returned whole.
            If fullName.Length > 50 Then
                Return fullName.Substring(0, 48)
            Else
                Return fullName
            End If
        End Get
    End Property

    Public Shared LastChangesId As Long
    Public Shared KMSupervisor As Boolean
    Public Shared AuthorisedPersonnelFirstName As String
    Public Shared AuthorisedPersonnelLastName As String
    Public Shared AuthorisedPersonnelID As String
    Public Shared AuthorisedIsAuthorised As Boolean
    Public Shared AuthorisedIsKeyPersonnel As Boolean
    Public Shared AuthorisationStatus As String
    Public Shared KFundingScheme As Boolean
    Public Shared KFundingYearlyAmount As Decimal
    Public Shared KFundingWeeksPerYear As Integer
    Public Shared KFundingDaysPerWeek As Integer
    Public Shared KFundingAmountAllocatedPerSession As Decimal
    Public Shared UseTransportOption As Boolean
    Public Shared BookingsUploadedDateUtc As Date?
    Public Shared EziDebitCustomerReference As String
    Public Shared EziDebitCustomerId As String
    Public Shared CCSLoginPersonnelId As String
    Public Shared OnlineBookingsEnabled As Boolean
    Private Shared _CCMaximumHourlyRate As Decimal
    Friend Shared CCSPRODADeviceUpdatedOn As Date?
    Public Shared StatementMessage As String
    Public Shared QKFSSecretKey As String
    Public Shared QKFSClientKey As String
    Public Shared QKFSAgreementNumber As String
    Public Shared QKFSBeneficiaryAccountNumber As String
    Public Shared QKFSProgramType As String
    Public Shared NSWSEID As String
    Public Shared BPayCustomerPrefix As String = ""
    Public Shared BPayBillerCode As String = ""
    ''' <summary>
    ''' Friend flag that on its own makes IsSuperUser true. It starts False, and nothing in this
    ''' class sets it.
    ''' </summary>
    Friend Shared IsIxririoPassword As Boolean = False

    ''' <summary>
    ''' Rebuilds the global main window caption from the assembly version
    ''' (Major.Minor.Build.MinorRevision) and CentreName. The update flag adds a note that the
    ''' database needs updating. The logged-on first and last names are always appended, separated
    ''' by two spaces, so they must already be set to appear.
    ''' </summary>
    Public Shared Sub SetMainCaption(Optional update As Boolean = False)
        ' A blank or whitespace-only name counts as no name, and so does an unset one. In that
        ' case the caption shows the datafile-not-located text and the update flag is ignored.
        If Trim(CentreName) <> "" Then
            If update Then
                gblMainFormCaption = "DordaNia V " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.MinorRevision & " - Childcare Management System (" & CentreName & ") Database Needs Updating"
            Else
                gblMainFormCaption = "DordaNia V " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.MinorRevision & " - Childcare Management System (" & CentreName & ") "
            End If
        Else
            gblMainFormCaption = "DordaNia V " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.MinorRevision & " - Childcare Management System (Datafile Not Located)"
        End If
        gblMainFormCaption += " Logged On As: " & KMLoginFirstName & "  " & KMLoginLastName
    End Sub

    ''' <summary>
    ''' Returns True only when every stage of the load succeeds. A failure to connect or query, an
    ''' empty table, a failed Read, or a failed read among the later columns each close the
    ''' connection and return False. A failure among the core columns below is rethrown instead.
    ''' </summary>
    Public Shared Function RefreshCentreDetails() As Boolean
        Dim conn As MySql.Data.MySqlClient.MySqlConnection = Nothing
        Dim rsCentre As MySql.Data.MySqlClient.MySqlDataReader
        Try
            conn = New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
            conn.Open()
            ' The left join supplies the suburb's Name, Text1 and Text2 from Classifications,
            ' which become Suburb, State and PostCode. A centre with no matching suburb still
            ' returns its row, with those three values as DBNull.
            rsCentre = New MySql.Data.MySqlClient.MySqlCommand("Select CentreDetails.*,Classifications.Name as Suburb, Classifications.Text1, Classifications.Text2 From CentreDetails left join Classifications on Classifications.ClassificationsGUID = CentreDetails.SuburbGuid  ", conn).ExecuteReader
            ' This is set as soon as the query runs, before any row is read. It therefore reflects
            ' whether the database was reachable, not whether centre details exist.
            gblDatabaseConnectionSuccessful = True
            RefreshCentreDetails = True
        Catch ex As Exception
            gblDatabaseConnectionSuccessful = False
            RefreshCentreDetails = False
            ' On this path the caption uses whatever CentreName an earlier load left behind. With
            ' no earlier load, it shows the datafile-not-located text.
            SetMainCaption()
            If Not conn Is Nothing Then
                conn.Close()
                conn = Nothing
            End If
            Exit Function
        End Try
        Try
            ' Only the first row is used, and any further rows are ignored. An empty table shows a
            ' message and returns False, leaving every field as it was.
            If rsCentre.Read = False Then
                MsgBox("No Centre Details Available", MsgBoxStyle.OkOnly, "Attention")
                RefreshCentreDetails = False
                rsCentre.Close()
                If Not conn Is Nothing Then
                    conn.Close()
                    conn = Nothing
                End If
                Exit Function
            End If
        Catch ex As Exception
            ' An exception from Read itself is treated as a database that needs updating, so the
            ' caption gets that note.
            SetMainCaption(True)
            MsgBox("No Centre Details Available", MsgBoxStyle.OkOnly, "Connection Error")
            RefreshCentreDetails = False
            If Not conn Is Nothing Then
                conn.Close()
                conn = Nothing
            End If
            Exit Function
        End Try
        ' An error reading these columns closes the connection and still propagates to the caller.
        Try
        ShowCCSToolbar = BoolCheck(rsCentre("ShowCCSToolbar"))
        EstimateCCS = BoolCheck(rsCentre("EstimateCCS"))
        ' The login ID is read from the CCMSLogonID column, whose name differs from the field's.
        CCMSPassword = dbNullCheck(rsCentre("CCMSPassword"))
        CCMSLoginID = dbNullCheck(rsCentre("CCMSLogonID"))
        CentreABN = dbNullCheck(rsCentre("ABN"))

        ' Reading a column that is not in the result throws. The catch then adds GroupCode to
        ' CentreDetails as a 50-character VarChar so later loads find it. For this load, GroupCode
        ' keeps its previous value.
        Try
            GroupCode = dbNullCheck(rsCentre("GroupCode"))
        Catch ex As Exception
            Vars.gblDBConnector.AddField("GroupCode", "CentreDetails", ColType.VarChar, 50)
        End Try
        GridColumnRatio = DecCheck(rsCentre("GridColumnRatio"))
        ' Centre type drives GetAnyApprovalID. Values 0 to 3 select approval ID fields, and any
        ' other value yields an empty string there.
        CentreType = NumCheck(rsCentre("TypeOfCentre"))
        EnableInclusionSupport = BoolCheck(rsCentre("EnableInclusionSupport"))
        SupportExpiryDate = DateCheck(rsCentre("SupportExpiryDate"))
        CentreName = dbNullCheck(rsCentre("Name"))
        Catch ex As Exception
            rsCentre.Close()
            If Not conn Is Nothing Then
                conn.Close()
                conn = Nothing
            End If
            Throw
        End Try
        Try
            ' Interpolating DBNull gives an empty string, so this test skips both DBNull and empty
            ' values. ServiceType and CCSServiceID then keep their prior values instead of being
            ' cleared.
            If Not String.IsNullOrEmpty($"{rsCentre("ServiceType")}") Then ServiceType = $"{rsCentre("ServiceType")}"
            If Not String.IsNullOrEmpty($"{rsCentre("ServiceID")}") Then CCSServiceID = $"{rsCentre("ServiceID")}"
            ' Street, State and PostCode are overwritten only when their column has a value, so a
            ' null keeps the old value. Suburb alone is reset to an empty string on null.
            If Not IsDBNull(rsCentre("Street")) Then Street = rsCentre("Street")
            If Not IsDBNull(rsCentre("Text1")) Then State = rsCentre("Text1")
            If Not IsDBNull(rsCentre("Suburb")) Then Suburb = rsCentre("Suburb") Else Suburb = ""
            If Not IsDBNull(rsCentre("Text2")) Then PostCode = rsCentre("Text2")

            Phone = dbNullCheck(rsCentre("Phone"))
            Fax = dbNullCheck(rsCentre("Fax"))
            CentreYearWeek = dbNullCheck(rsCentre("YearWeek"))
            ' Success is recorded here, before the remaining columns are read. If a later read
            ' fails, the catch at the end of this block sets it back to False, but fields assigned
            ' before the failure keep their new values.
            RefreshCentreDetails = True
            ' Runs after CentreName is loaded, so the caption carries the centre's name without
            ' the update note.
            SetMainCaption()
            ' BackGroundColour, Website and Account_ID are optional. A failed read is swallowed,
            ' the field keeps its previous value, and the load carries on.
            Try
                BackGroundColour = NumCheck(rsCentre("BackGroundColourCode"))
            Catch ex As Exception

            End Try

            Try
                Website = dbNullCheck(rsCentre("Website"))
            Catch ex As Exception

            End Try
            EmailAddress = dbNullCheck(rsCentre("EmailAddress"))
            EmailIncoming = dbNullCheck(rsCentre("EmailIncoming"))
            EmailOutgoing = dbNullCheck(rsCentre("EmailOutgoing"))
            EmailOutgoingPort = NumCheck(rsCentre("EmailPort"))
            EmailUsername = dbNullCheck(rsCentre("EmailUsername"))
            EmailPassword = dbNullCheck(rsCentre("EmailPassword"))
            EmailSSL = BoolCheck(rsCentre("EmailSSL"))
            EmailClient = dbNullCheck(rsCentre("EmailClient"))
            CentreGUID = dbNullCheck(rsCentre("CentreDetailsGUID"))
            Try
                Account_ID = dbNullCheck(rsCentre("Account_ID"))
            Catch ex As Exception
            End Try

            LastChangesId = NumCheck(rsCentre("KioskLastChangesId"))
            EmailForAccountsDept = dbNullCheck(rsCentre("EmailForAccountsDept"))
            EmailDefaultSettings = dbNullCheck(rsCentre("EmailDefaultSettings"))
            ProxyUsername = dbNullCheck(rsCentre("ProxyUserName"))
            ProxyPassword = dbNullCheck(rsCentre("ProxyUserPassword"))
            EziLastDownloadDate = DateCheck(rsCentre("EziDebitDownloadedDate"))

            SigPath = dbNullCheck(rsCentre("SigPath"))
            StatementLogoPath = dbNullCheck(rsCentre("StatementLogoPath"))
            StatementMessage = dbNullCheck(rsCentre("StatementMessage"))
            LogonImagePath = dbNullCheck(rsCentre("LogonImagePath"))

            SignatoryName = dbNullCheck(rsCentre("SignatoryName"))
            SignatoryPosition = dbNullCheck(rsCentre("SignatoryPosition"))
            ' The key the centre details screen saves with the EziDebit gateway's settings (moved there
            ' from CentreDetails.EziDebitDigitalKey by PaymentGatewayMigration).
            EziDigitalKey = $"{Vars.gblDBConnector.GetSQLValue("Select SettingValue From PaymentGatewaySettings Where GatewayType = 'ezidebit' And SettingKey = 'digitalkey'")}"

            ' Same missing-column repair as for GroupCode: the column is added as a 50-character
            ' VarChar, and the field keeps its previous value for this load.
            Try
                OnlineEnrolmentsDitigalKey = dbNullCheck(rsCentre("OnlineEnrolmentsDitigalKey"))
            Catch ex As Exception
                Vars.gblDBConnector.AddField("OnlineEnrolmentsDitigalKey", "CentreDetails", ColType.VarChar, 50)
            End Try
            KmKioskDigitalKey = dbNullCheck(rsCentre("KMKioskDigitalKey"))

            KioskType = dbNullCheck(rsCentre("KioskType"))
            KioskExpiryDate = DateCheck(rsCentre("KioskExpiryDate"))
            KioskLastDownLoaded = DateCheck(rsCentre("KioskLastDownLoaded"))

            EnrolmentUpdatedDate = DateCheck(rsCentre("EnrolmentUpdatedDate"))
            BPayCustomerPrefix = dbNullCheck(rsCentre("BPayCustomerPrefix"))
            BPayBillerCode = dbNullCheck(rsCentre("BPayBillerCode"))

            UseTransportOption = BoolCheck(rsCentre("UseTransportOption"))

            ' The program version comes from the running assembly through GetProgramVersion, not
            ' from the row. DatabaseVersion, on the next line, comes from the row.
            ProgramVersion = GetProgramVersion()
            DatabaseVersion = DecCheck(rsCentre("DatabaseVersion"))
            ' A null upload date becomes Date.MinValue rather than Nothing. The nullable field
            ' therefore holds a value after each load that gets this far.
            BookingsUploadedDateUtc = If(IsDBNull(rsCentre("BookingsUploadedDateUtc")), Date.MinValue, DateCheck(rsCentre("BookingsUploadedDateUtc")))
            EziDebitCustomerId = dbNullCheck(rsCentre("EziDebitCustomerId"))
            EziDebitCustomerReference = dbNullCheck(rsCentre("EziDebitCustomerReference"))
            ' Plain interpolation turns a null into an empty string, so these text fields are
            ' cleared on null. This differs from Street and the fields beside it, which keep their
            ' old values.
            CCSDeviceRegistrationStatus = $"{rsCentre("CCSDeviceREgistrationStatus")}"
            CCSDeviceName = $"{rsCentre("CCSDeviceName")}"
            ' Empty text, which includes an interpolated DBNull, maps these three device dates to
            ' Date.MinValue. Any other value is converted by DateCheck.
            CCSDeviceExpiryOn = If(String.IsNullOrEmpty($"{rsCentre("CCSDeviceExpiryOn")}"), Date.MinValue, DateCheck(rsCentre("CCSDeviceExpiryOn")))
            CCSDeviceKeyExpiryOn = If(String.IsNullOrEmpty($"{rsCentre("CCSDeviceKeyExpiryOn")}"), Date.MinValue, DateCheck(rsCentre("CCSDeviceKeyExpiryOn")))
            CCSPRODADeviceUpdatedOn = If(String.IsNullOrEmpty($"{rsCentre("CCSPRODADeviceUpdatedOn")}"), Date.MinValue, DateCheck(rsCentre("CCSPRODADeviceUpdatedOn")))
            CCSPRODAOrgId = $"{rsCentre("CCSPRODAOrgId")}"
            ' The value is passed to UTF8.GetString, so the column has to come back as a byte
            ' array for the decode to work. When the column is null, the previously loaded text is
            ' kept.
            If Not IsDBNull(rsCentre("CCSRSAPrivateKeyXml")) Then
                CCSRSAPrivateKeyXML = Text.Encoding.UTF8.GetString(rsCentre("CCSRSAPrivateKeyXml"))
            End If
            CCSProviderId = $"{rsCentre("CCSProviderId")}"
            OpeningTime = $"{rsCentre("OpeningTime")}"
            ClosingTime = $"{rsCentre("ClosingTime")}"
            SpecialFlag = NumCheck(rsCentre("SpecialFlag"))
            PaymentGatewayType = $"{rsCentre("PaymentGatewayType")}"
            IncludeSignatureOnReports = BoolCheck(rsCentre("IncludeSignatureOnReports"))
            EmailAddressName = $"{rsCentre("EmailAddressName")}"

            UseDordaNiaFromAddress = BoolCheck(rsCentre("UseDordaNiaFromAddress"))
            QKFSSecretKey = $"{rsCentre("QKFSSecretKey")}"
            QKFSClientKey = $"{rsCentre("QKFSClientKey")}"
            QKFSAgreementNumber = $"{rsCentre("QKFSAgreementNumber")}"
            QKFSBeneficiaryAccountNumber = $"{rsCentre("QKFSBeneficiaryAccountNumber")}"
            NSWSEID = $"{rsCentre("NSWSEID")}"
            ' The connection is closed only after every column has been read, because the reader
            ' depends on it staying open.
            If Not conn Is Nothing Then
                conn.Close()
                conn = Nothing
            End If
        Catch ex As Exception
            ' Any failure among these later columns marks the caption as needing a database update
            ' and returns False.
            SetMainCaption(True)
            RefreshCentreDetails = False
            If Not conn Is Nothing Then
                conn.Close()
                conn = Nothing
            End If
            Exit Function
        End Try
    End Function
    Public Shared Function GetProgramVersion() As String
        Dim pv As Decimal = 0
        Try
            pv = CDec(My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & My.Application.Info.Version.Build & My.Application.Info.Version.MinorRevision)
        Catch      ' If Not a number then leave as 0
        End Try
        Return pv.ToString
    End Function

    ''' <summary>
    ''' Picks the approval ID that matches CentreType. Types 0, 2 and 3 return their single field as
    ''' it stands, which may be unset. Type 1 returns the first non-blank ID, checking BSC, then
    ''' ASC, then VAC.
    ''' </summary>
    Public Shared Function GetAnyApprovalID() As String
        Select Case CentreType
            Case 0
                Return ServiceCCBApprovalIDLDC
            Case 2
                Return ServiceCCBApprovalIDOCC

            Case 3
                Return ServiceCCBApprovalIDPS
            Case 1
                ' With BSC blank and ASC set, the ASC ID is returned even if VAC is also set. If
                ' all three are blank, Case 1 ends without a Return and reaches the final Return,
                ' which gives an empty string.
                If Trim(ServiceCCBApprovalIDBSC) <> "" Then Return ServiceCCBApprovalIDBSC
                If Trim(ServiceCCBApprovalIDASC) <> "" Then Return ServiceCCBApprovalIDASC
                If Trim(ServiceCCBApprovalIDVAC) <> "" Then Return ServiceCCBApprovalIDVAC
            Case Else
                Return ""
        End Select
        Return ""
    End Function


    Public Shared ReadOnly Property IsSuperUser As Boolean
        Get
            ' True when the flag is set, or when the upper-cased login password equals a fixed
            ' literal. Upper-casing means the stored password's letter case does not matter, but
            ' the literal is compared exactly as written.
            Return IsIxririoPassword OrElse UCase(KMLoginPassword) = "<SUPER_USER_PASSWORD>"
        End Get
    End Property

    ''' <summary>
    ''' Auto-property that defaults to Nothing. Nothing in this class assigns it, so it holds
    ''' whatever other code stores there.
    ''' </summary>
    Public Shared Property KioskExpiryWithGracePeriod As Date?
End Class

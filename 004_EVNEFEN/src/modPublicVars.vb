' Holds program-wide state and constants. Its public fields and properties act as globals that any
' part of the program reads and writes, with one copy per process and no locking. It also defines
' enums and integer codes for centre types, care types, classification lists and ledger entry
' types, and a table of year start dates and week counts. Some properties compute their value
' rather than store it: the service URL and source system code depend on UseSWTSystem, and setting
' the connection string also writes it into application settings.
Imports EVNEFEN.KMLogging.VB
Imports VALLANOR.CCS.Client
Public Module modPublicVars
#Region "Routine Variables, to be used for different purposes in various parts of the program"
    ''' <summary>
    ''' Holds one apostrophe, not a double quote, despite the name.
    ''' </summary>
    Public Const vbQuotes As String = "'"
    Public ReturnValue As Integer
    Public returnMessage As Boolean
    Public MessageText As String
    Public gblSourceSystemCodeType As String
    Public IsPartOfDomain As Boolean
    Public gblXMLFileName As String
    Public gblStartup_User As String
    Public gblStartup_Password As String
    Public _gblFaCSIA_URL As String

    ' this will be used to call the web service, os the system will use the URL for Secure Point or its separate VM
    Public _gblSourceSystemCode As String
    Public gblDatabaseConnectionSuccessful As Boolean
    Public gblMessagesFound As Boolean
    Public gblMessagesFoundToBeDisplayed As Boolean
    ''' <summary>
    ''' A SQL expression that puts the trimmed, upper-cased surname before the trimmed first name;
    ''' for example SurName ' ab ' and FirstName 'Cd' give 'AB Cd'. concat_ws skips NULL parts, so a
    ''' NULL first name leaves just 'AB'.
    ''' </summary>
    Public Const ChildFullName As String = "concat_ws(' ',Ucase(Trim(SurName)),Trim(FirstName))"
    ''' <summary>
    ''' Equal-length digit strings, so comparing them as text orders them the same as comparing them
    ''' as numbers; keep four digits when changing any of them.
    ''' </summary>
    Public Const strMinYearWeek = "0801"
    Public Const strMaxYearWeek = "3152"

    Public Const CCS_START_YEAR_WEEK = "1827"
    Public Const CCS_ENABLE_PHASE_2 = True

    Public gblCentreDetailsLoaded As Boolean 'When form frmCentreDetails has been opened, loaded and is visible to the employees - set the var below to true, so that the online help is only loaded when the form is visible to the users
    Public gblEnrolmentReturnMessage As String

    ' Invalid characters that are to be removed before sending to age
    Public Const strInvalidCCMSCharacters As String = "'()*,[]^~<>="

#Region "KIOSK messages"
    Public Const KIOSK_TYPE_OASIS_V1 = "oasis_v1"
#End Region

#End Region

#Region "Type of Centres"
    ''' <summary>
    ''' Values are set explicitly, so stored numbers keep their meaning if members are reordered.
    ''' </summary>
    Enum TypeOfCentre
        LongDayCare = 0
        OSHC = 1
        Occasional = 2
        PreSchool = 3
        FamilyDayCare = 4
        Nanny = 5
    End Enum
#End Region

    ''' <summary>
    ''' Values differ from TypeOfCentre for the same names (FamilyDayCare is 8 here and 4 there,
    ''' Nanny 9 against 5), so never cast one enum to the other. NoTypeSelected (6) is no type of
    ''' care.
    ''' </summary>
    Enum TypeOfCare
        LongDayCare = 0
        ''' <summary>
        ''' An alias that shares value 0 with LongDayCare. Enum.ToString may return either name for
        ''' 0, so compare by value, not by name.
        ''' </summary>
        CenterBaseCare = LongDayCare
        BeforeSchoolCare = 1
        AfterSchoolCare = 2
        VacationalCare = 3
        Combinedcare = 4
        OccasionalCare = 5
        NoTypeSelected = 6
        PreSchoolCare = 7
        FamilyDayCare = 8
        Nanny = 9
    End Enum

#Region "Utility Constant Classes"
    ''' <summary>
    ''' MustInherit, so it cannot be instantiated and only serves as a holder for constants read
    ''' through the class name.
    ''' </summary>
    MustInherit Class CentreDetailsSpecialFlags
        Public Const NEW_CENTRE_FLAG As Long = 10001
    End Class
#End Region

    ''' <summary>
    ''' Numbering starts at 1 and each later member is one more, so AgeGroupType is 16 and
    ''' EmployeeQualifications is 25. Inserting a member mid-list shifts every later value.
    ''' </summary>
    Enum TypeOfClassification
        ClassType = 1
        ReligionType
        PaymentType
        SurchargeType
        BookingCategoryType
        SubsidyType
        BankNameType
        AbsencesType
        SchoolsType
        WaitingListPriorityType
        ExcursionType
        SurchargeCreditType
        PaymentRefundType
        SuburbNamesType
        ImmunisationType
        AgeGroupType
        BondType
        BondRefundType
        BusRunType
        ReasonsForSessionChanges
        AdditionalFee
        EmployeeDepartments
        ChildGroups
        StateFunding
        EmployeeQualifications
    End Enum


    ''' <summary>
    ''' Implicit values from 0 (None) to 17 (StateFunding). Payment through CCR (1 to 9) line up in
    ''' order with ReceiptType through CCRType below, for example CCBJet 8 and JETCCBType 8.
    ''' </summary>
    Enum EntryTypes
        None
        Payment
        Fees
        PaymentRefund
        CCB
        CCBSpecial
        Surcharge
        SurchargeRefund
        CCBJet
        CCR
        QKFS 'Queensland Kindy Funding Scheme
        BondInvoice
        BondRefund
        BondPayment
        BondCredit
        Transport
        ThirdPartyPayment
        StateFunding
    End Enum

    Public Const ReceiptType As Integer = 1
    Public Const BookingsType As Integer = 2
    Public Const RefundType As Integer = 3
    Public Const CCBType As Integer = 4
    Public Const SpecialCCBType As Integer = 5
    Public Const SurchargeFeeType As Integer = 6
    Public Const CreditType As Integer = 7
    Public Const JETCCBType As Integer = 8
    Public Const CCRType As Integer = 9

    ''' <summary>
    ''' A separate 1 to 4 numbering: CCBJet here is 3, while EntryTypes.CCBJet is 8.
    ''' </summary>
    Public Const CCBStandard As Integer = 1
    Public Const CCBSpecial As Integer = 2
    Public Const CCBJet As Integer = 3
    Public Const CCBGrandParent As Integer = 4

    ''' <summary>
    ''' Each date is the first Monday on or after 1 January of its year.
    ''' </summary>
    Public Const dYear2007StartDate As Date = #1/1/2007# ' Monday
    Public Const dYear2008StartDate As Date = #1/7/2008# ' Monday'
    Public Const dYear2009StartDate As Date = #1/5/2009# ' Monday'
    Public Const dYear2010StartDate As Date = #1/4/2010# ' Monday'
    Public Const dYear2011StartDate As Date = #1/3/2011# ' Monday'
    Public Const dYear2012StartDate As Date = #1/2/2012# ' Monday'
    Public Const dYear2013StartDate As Date = #1/7/2013# ' Monday''
    Public Const dYear2014StartDate As Date = #1/6/2014# ' Monday''
    Public Const dYear2015StartDate As Date = #1/5/2015# ' Monday''
    Public Const dYear2016StartDate As Date = #1/4/2016# ' Monday''
    Public Const dYear2017StartDate As Date = #1/2/2017# ' Monday''
    Public Const dYear2018StartDate As Date = #1/1/2018# ' Monday''

    Public Const dYear2019StartDate As Date = #1/7/2019# ' Monday''
    Public Const dYear2020StartDate As Date = #1/6/2020# ' Monday''
    Public Const dYear2021StartDate As Date = #1/4/2021# ' Monday''
    Public Const dYear2022StartDate As Date = #1/3/2022# ' Monday''
    Public Const dYear2023StartDate As Date = #1/2/2023# ' Monday''
    Public Const dYear2024StartDate As Date = #1/1/2024# ' Monday''
    Public Const dYear2025StartDate As Date = #1/6/2025# ' Monday''
    Public Const dYear2026StartDate As Date = #1/5/2026# ' Monday''
    Public Const dYear2027StartDate As Date = #1/4/2027# ' Monday''
    Public Const dYear2028StartDate As Date = #1/3/2028# ' Monday''
    Public Const dYear2029StartDate As Date = #1/1/2029# ' Monday''
    Public Const dYear2030StartDate As Date = #1/7/2030# ' Monday''
    Public Const dYear2031StartDate As Date = #1/6/2031# ' Monday''

    ''' <summary>
    ''' Each count is the days from this year's start date to the next year's, divided by seven; for
    ''' example 2007-01-01 to 2008-01-07 is 371 days, which gives 53. Change a count and its start
    ''' date together.
    ''' </summary>
    Public Const iNumOfWeeksIn2007 As Integer = 53
    Public Const iNumOfWeeksIn2008 As Integer = 52
    Public Const iNumOfWeeksIn2009 As Integer = 52

    Public Const iNumOfWeeksIn2010 As Integer = 52
    Public Const iNumOfWeeksIn2011 As Integer = 52
    Public Const iNumOfWeeksIn2012 As Integer = 53
    Public Const iNumOfWeeksIn2013 As Integer = 52
    Public Const iNumOfWeeksIn2014 As Integer = 52
    Public Const iNumOfWeeksIn2015 As Integer = 52
    Public Const iNumOfWeeksIn2016 As Integer = 52
    Public Const iNumOfWeeksIn2017 As Integer = 52
    Public Const iNumOfWeeksIn2018 As Integer = 53

    Public Const iNumOfWeeksIn2019 As Integer = 52
    Public Const iNumOfWeeksIn2020 As Integer = 52
    Public Const iNumOfWeeksIn2021 As Integer = 52
    Public Const iNumOfWeeksIn2022 As Integer = 52
    Public Const iNumOfWeeksIn2023 As Integer = 52
    Public Const iNumOfWeeksIn2024 As Integer = 53
    Public Const iNumOfWeeksIn2025 As Integer = 52
    Public Const iNumOfWeeksIn2026 As Integer = 52
    Public Const iNumOfWeeksIn2027 As Integer = 52
    Public Const iNumOfWeeksIn2028 As Integer = 52
    Public Const iNumOfWeeksIn2029 As Integer = 53
    Public Const iNumOfWeeksIn2030 As Integer = 52
    Public Const iNumOfWeeksIn2031 As Integer = 52

    Public strSQL As String

    ' Connection to the Parent's Portal

    Public Const gblParentPortalConnectionString As String = _
        "Server=db1.parentportal.example;Database=administration;Uid=<DB_USER>;Pwd=<DB_PASSWORD>; convert zero datetime=True "
    Public gblChildID As Long
    Public gblFamilyGuid As Guid
    ''' <summary>
    ''' Starts as Guid.Empty until a child is assigned.
    ''' </summary>
    Private _gblChildGuid As Guid = Guid.Empty

    Public RunInDebugMode As Boolean
    ''' <summary>
    ''' Plain pass-through to _gblChildGuid, with no validation.
    ''' </summary>
    Public Property gblChildGuid As System.Guid
        Get
            Return _gblChildGuid
        End Get
        Set(value As Guid)
            _gblChildGuid = value
        End Set
    End Property

    ''' <summary>
    ''' Declared without a type, so these fields are Object values that hold strings.
    ''' </summary>
    Public ExcursionAttachmentLocation = "No Attachment"
    Public strStartYWForBookingTemplate = ""
    Public strEndYWForBookingTemplate = ""

    Public EZIAPPROVALID As String = "<EZIDEBIT_APPROVAL_ID>"
    Public UseEziDebitV3_5 As Boolean = False
    Public UseSWTSystem As Boolean = False
    ''' <summary>
    ''' Setting the value also writes it into the KMConnection setting, so code that reads that
    ''' setting sees the new string. Nothing here saves settings to disk.
    ''' </summary>
    Public Property gblConnectionString As String
        Get
            Return _gblConnectionString
        End Get
        Set(value As String)
            _gblConnectionString = value
            My.Settings.Item("KMConnection") = gblConnectionString
        End Set
    End Property
    ''' <summary>
    ''' Assign through gblConnectionString; writing this field directly leaves KMConnection
    ''' unchanged.
    ''' </summary>
    Public _gblConnectionString As String

    Public Property gblMainFormCaption As String
        Get
            Return _gblMainFormCaption
        End Get
        Set(value As String)
            _gblMainFormCaption = value
        End Set
    End Property

    Public _gblMainFormCaption As String

    ''' <summary>
    ''' The returned URL depends only on UseSWTSystem. An assigned value is stored on
    ''' Vars.gblXMLDB.FaCSIA_URL instead.
    ''' </summary>
    Public Property gblFaCSIA_URL As String
        Get
            Dim tempURL As String = ""
            If UseSWTSystem Then
                tempURL = "https://nst35-ccms.dss.gov.au/spinterface/provider.interface"
            Else
                tempURL = "https://ccms.dss.gov.au/SPInterface/provider.interface"
            End If

            Return tempURL
        End Get
        Set(value As String)
            Vars.gblXMLDB.FaCSIA_URL = value
        End Set
    End Property

    ''' <summary>
    ''' The returned code depends only on UseSWTSystem. An assigned value goes to
    ''' _gblSourceSystemCode.
    ''' </summary>
    Public Property gblSourceSystemCode As String
        Get
            Dim tempSSCode = ""
            If UseSWTSystem Then
                tempSSCode = "<SOURCE_SYSTEM_CODE>"
            Else
                tempSSCode = "<LIVE_SOURCE_SYSTEM_CODE>"
                tempSSCode = "<SOURCE_SYSTEM_CODE>"
            End If

            Return tempSSCode
        End Get
        Set(value As String)
            _gblSourceSystemCode = value
        End Set
    End Property

#Region "Public Constant Definitions - Database Version Numbering"

    ''' <summary>
    ''' A field rather than a Const, so any code can change it at run time for every later reader.
    ''' </summary>
    Public DefaultDatabaseVersion As Decimal = 8

    Public Const KIOSK_TYPE_OASIS_V2 As String = "oasis_v2"
    Public Const KIOSK_TYPE_DORDANIA As String = "dordania"

    Public Const EZI_DEBIT_KM_PCI_SERVICE_ENDPOINT As String = "https://api.ezidebit.com.au/v3-5/pci"
    Public Const EZI_DEBIT_KM_DIGITAL_KEY As String = "<EZIDEBIT_DIGITAL_KEY>"
    Public Const EZI_DEBIT_KM_NONPCI_SERVICE_ENDPOINT As String = "https://api.ezidebit.com.au/v3-5/nonpci"
#End Region

#Region "Deprecated Functions"

#End Region

End Module

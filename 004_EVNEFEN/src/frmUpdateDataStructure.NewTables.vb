' Builds the application's MySQL schema one table at a time when the create button is clicked.
' Each step calls CreateTable on the shared Vars.gblDBConnector with a table name and the name of
' its key column, then sends one ALTER TABLE statement that adds the remaining columns. Every step
' has its own Try block, so a failing table only appends a Failed line to txtUpdateMessage and the
' run moves on to the next table. Application.DoEvents between steps lets the growing log repaint.
' Two tables near the end are copied with CREATE TABLE ... LIKE and must come after their source
' tables.
Imports CCMS_DAL

Partial Public Class frmUpdateDataStructure
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click handler that does all its work on the UI thread, in the order written. It reads
    ''' nothing from sender or e and returns nothing, so its only results are the database changes
    ''' and the lines appended to txtUpdateMessage. Apart from the two Temp copies near the end, no
    ''' step depends on another, so a table can be added, moved or removed without touching its
    ''' neighbours. A new table should keep both its CreateTable call and its ALTER inside one Try,
    ''' so that a failure stays contained to that table.
    ''' </summary>
    Private Sub butCreateNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCreateNew.Click

        ' Pumps pending window messages before the first database call so the form can finish
        ' painting after the click; without it the window can look frozen until the first
        ' statement returns. The same call recurs between steps, and each time it also handles any
        ' input the user has made in the meantime.
        Application.DoEvents()
        Try

            ' CreateTable receives the table name and the key column name, and the ALTER on the
            ' next line needs that table to exist, which is why the two calls come in this order
            ' inside one Try. If CreateTable throws, the ALTER is skipped and the Catch reports
            ' the whole table as failed.
            Vars.gblDBConnector.CreateTable("AccountSummary", "AccountSummaryGuid")
            ' All remaining columns are added in a single ALTER statement, so MySQL treats the
            ' list as one unit: if any column name in it already exists, the statement is rejected
            ' and none of its columns are added. Running this step against a table that already
            ' has these columns therefore ends in the Catch. Decimal(10,4) allows six digits
            ' before the point and four after, so the largest amount is 999999.9999, and a value
            ' such as 12.34567 is stored rounded to 12.3457.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE AccountSummary 
                ADD COLUMN ID                       Integer       ,
                ADD COLUMN ChildGuid                VarChar(50)   ,  
                ADD COLUMN FamilyGuid               VarChar(50)   ,
                ADD COLUMN CentreGuid               VarChar(50)   ,
                ADD COLUMN YearWeek                 VarChar(4)    ,
                ADD COLUMN WeeklySessionHoursCBC    Decimal(10,4) ,
                ADD COLUMN WeeklySessionHoursBSC    Decimal(10,4) ,
                ADD COLUMN WeeklySessionHoursASC    Decimal(10,4) ,
                ADD COLUMN WeeklySessionHoursVAC    Decimal(10,4) ,
                ADD COLUMN WeeklyFee                Decimal(10,4) ,
                ADD COLUMN WeeklyISHours            Decimal(10,4) ,
                ADD COLUMN CCSAmount                Decimal(10,4) ,
                ADD COLUMN SurchargesCCSYes         Decimal(10,4) ,
                ADD COLUMN SurchargesCCSNo          Decimal(10,4) ,
                ADD COLUMN CreditsCCSYes            Decimal(10,4) ,
                ADD COLUMN CreditsCCSNo             Decimal(10,4) ,
                ADD COLUMN AmountDue                Decimal(10,4) ,
                ADD COLUMN ExcursionsCCSYes         Decimal(10,4) ,
                ADD COLUMN ExcursionsCCSNo          Decimal(10,4) ,
                ADD COLUMN AmountPaid               Decimal(10,4) ,
                ADD COLUMN RefundGiven              Decimal(10,4) ,
                ADD COLUMN ReceiptNo                Integer       ,
                ADD COLUMN ISSRecordPresent         TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN KFundingSchemeAmount     Decimal(10,4) ,
                ADD COLUMN StateFundingAmount       Decimal(10,4) ,
                ADD COLUMN KFundingSchemeHours      Decimal(10,4) ,
                ADD COLUMN ThirdPartyAmount         Decimal(10,4) ,
                ADD COLUMN FamilyPercentage         Decimal(10,4) ,
                ADD COLUMN FamilyMaximumHours       Decimal(10,4) ,
                ADD COLUMN FamilyWithholdingPercentage  Decimal(10,4) ,
                ADD COLUMN CCSAttendancesStatus     VarChar(50) ")

            ' This line is appended only when both calls return without an exception, so its
            ' presence in the log means the table and all of its columns were added. The log grows
            ' by concatenation, one line per step, separated by vbCrLf and in step order.
            txtUpdateMessage.Text &= vbCrLf & "Account Summary Table"

        Catch ex As Exception
            ' The exception is caught without reading its message, so the log shows which table
            ' failed but not why; ex is not used. Execution continues with the next step instead
            ' of stopping the run.
            txtUpdateMessage.Text &= vbCrLf & "Account Summary Table - Failed"
        End Try

        Application.DoEvents()
        Try
            ' The flag columns in this table, such as EligibleForFeeRelief, Absent and KioskLock,
            ' are declared TinyInt(1) NULL DEFAULT '0'. Every other column has no default. For
            ' example, an INSERT that names only ChildGuid and Amount produces a row with Absent =
            ' 0 and AbsenceReason = NULL.
            Vars.gblDBConnector.CreateTable("AccountTransactions", "AccountTransactionsGuid")
            ' The signature columns are Mediumtext, which holds up to 16,777,215 bytes, far more
            ' than any VarChar here. Comments is capped at 200 characters and Description at 75. A
            ' value longer than its column allows is either rejected or cut short, depending on
            ' the server's SQL mode.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE AccountTransactions 
                ADD COLUMN ID                           Integer       ,
                ADD COLUMN UserName                     VarChar(50)   ,
                ADD COLUMN ChildGuid                    VarChar(50)   ,
                ADD COLUMN FamilyGuid                   VarChar(50)   ,
                ADD COLUMN ThirdPartyGuid               VarChar(50)   ,
                ADD COLUMN ThirdPartyAmount             Decimal(10,4) ,
                ADD COLUMN CentreGuid                   VarChar(50)   ,
                ADD COLUMN YearWeek                     VarChar(4)    ,
                ADD COLUMN TransDate                    DateTime      ,
                ADD COLUMN EntryType                    Integer       ,
                ADD COLUMN Amount                       Decimal(10,4) ,
                ADD COLUMN SignedTimeIn                 DateTime      ,
                ADD COLUMN SignedTimeOut                DateTime      ,
                ADD COLUMN SignatureIn                  Mediumtext    , 
                ADD COLUMN SignatureOut                 Mediumtext    , 
                ADD COLUMN SessionHours                 Decimal(10,4) ,
                ADD COLUMN SessionTimeIN                DateTime      ,
                ADD COLUMN SessionTimeOut               DateTime      ,
                ADD COLUMN SessionType                  VarChar(30)   ,
                ADD COLUMN SessionName                  VarChar(50)   ,
                ADD COLUMN EligibleForFeeRelief         TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN KFundingScheme               TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN KFundingSchemeAmount         Decimal(10,4) ,
                ADD COLUMN Absent                       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN AbsenceReason                VarChar(10)   ,
                ADD COLUMN AbsenceDocumentHeld          TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN ExcursionGuid                VarChar(50)   ,
                ADD COLUMN ExcursionCost                Decimal(10,4) ,
                ADD COLUMN ExcursionFormReceivedOn      DateTime      ,
                ADD COLUMN ExcursionAllocation          Integer       , 
                ADD COLUMN ExcursionAllocationMax       Integer       ,
                ADD COLUMN ExcursionAppliedDate         DateTime      ,
                ADD COLUMN BookingFormReceivedOn        DateTime      ,
                ADD COLUMN BookingAllocation            Integer       ,
                ADD COLUMN BookingAllocationMax         Integer       ,
                ADD COLUMN Comments                     VarChar(200)  ,
                ADD COLUMN Description                  VarChar(75)   ,
                ADD COLUMN AutoGenerated                TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN CCSAmount                    Decimal(10,4) ,
                ADD COLUMN EZIPaymentReference          VarChar(100)  ,
                ADD COLUMN PreSchool                    VarChar(30)   ,
                ADD COLUMN PreSchoolHours               Decimal(10,4) ,
                ADD COLUMN PreSchoolIndicator           VarChar(30)   ,
                ADD COLUMN FeeGenerated                 TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN CreditNoteNo                 Integer       ,
                ADD COLUMN BusRunGuid                   VarChar(50)   ,
                ADD COLUMN EntryGuid                    VarChar(50)   ,
                ADD COLUMN SignInIdentifyName           VarChar(200)  ,
                ADD COLUMN SignInIdentifyPhone          VarChar(50)   ,
                ADD COLUMN SignOutIdentifyName          VarChar(200)  ,
                ADD COLUMN SignOutIdentifyPhone         VarChar(50)   ,
                ADD COLUMN SignAbsentSignature          Mediumtext    ,
                ADD COLUMN SignAbsentIdentifyName       VarChar(200)  ,
                ADD COLUMN SignAbsentIdentifyPhone      VarChar(50)   ,
                ADD COLUMN KioskAttendanceStatus        VarChar(50)   ,  
                ADD COLUMN KioskBookingStatus           VarChar(50)   ,
                ADD COLUMN KioskLock                    TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN TypeOfCare                   Integer       ,
                ADD COLUMN EnrolmentGuid                VarChar(50)   ,
                ADD COLUMN LatestAttendanceUploadToGovDate DateTime,
                ADD COLUMN LatestPaymentReceivedFromGovDate DateTime,
                ADD COLUMN IsEstimatedFeeRelief         TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN GeneralReference             VarChar(200)  ,
                ADD COLUMN ISCaseID                     VarChar(30)   ,
                ADD COLUMN ISCaseClaimId                VarChar(30)   ,
                ADD COLUMN ISHours                      Decimal(10,4) ,
                ADD COLUMN ISEducatorId                 VarChar(50)   ,
                ADD COLUMN ISEducatorName               VarChar(100)  ,
                ADD COLUMN ISHoursUploadedDate          DateTime      ,
                ADD COLUMN CCSAmountEstimated           Decimal(10,4) ,
                ADD COLUMN AdditionalFeeGuid            VarChar(50)   ,
	            ADD COLUMN AdditionalFeeAmount          Decimal(10,4) ")
            txtUpdateMessage.Text &= vbCrLf & "Account Transactions Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Account Transactions Table - Failed"
        End Try

        Application.DoEvents()
        Try
            ' After its key column this table gets only YearWeek and Amount. The step appends
            ' nothing when it succeeds, so a clean run leaves no line for it and only a failure
            ' shows up in the log.
            Vars.gblDBConnector.CreateTable("JobKeeperAllowance", "JobKeeperAllowanceGuid")

            ' YearWeek is VarChar(4) here, as in most tables in this handler, so a value longer
            ' than four characters does not fit. KMOasisAttendances and KMOasisKioskBooking are
            ' the only tables here that give YearWeek 50 characters, so a value copied from them
            ' must be four characters or fewer to fit anywhere else.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE JobKeeperAllowance 
                ADD COLUMN  YearWeek    VarChar(4)  ,
                ADD COLUMN  Amount      Decimal(10,4) ")

        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Job Keeper Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' Each row holds the Bond and Payments amounts side by side, along with four separate
            ' Integer document numbers. MySQL's Integer is a signed 32-bit type, so each of those
            ' numbers can go no higher than 2147483647.
            Vars.gblDBConnector.CreateTable("Bonds", "BondsGuid")
            ' Visible has DEFAULT '0', so a row inserted without naming it starts with Visible =
            ' 0, and any query that filters on Visible = 1 skips that row until it is updated.
            ' Comments is limited to 50 characters here, narrower than the 200 allowed in
            ' AccountTransactions.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Bonds 
            ADD COLUMN ID               Integer      ,
            ADD COLUMN ChildGuid        VarChar(50)  ,
            ADD COLUMN FamilyGuid       VarChar(50)  ,
            ADD COLUMN EntryType        Integer      ,
            ADD COLUMN BondsDate        DateTime     ,
            ADD COLUMN Bond             Decimal(10,4),
            ADD COLUMN Payments         Decimal(10,4),
            ADD COLUMN BondInvoiceNo    Integer      ,
            ADD COLUMN BondPaymentNo    Integer      ,
            ADD COLUMN BondCreditNo     Integer      ,
            ADD COLUMN BondRefundNo     Integer      ,
            ADD COLUMN Comments         VarChar(50)  ,
            ADD COLUMN UserName         VarChar(50)  ,
            ADD COLUMN Visible          TinyInt(1) NULL DEFAULT '0' ,
            ADD COLUMN CentreGuid       VarChar(50)   ")

            ' The label says Tables, in the plural, although only one table is created. The log
            ' text is free-form and nothing in this handler reads it back.
            txtUpdateMessage.Text &= vbCrLf & "Bonds Tables"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Bonds Tables - Failed"
        End Try
        Application.DoEvents()
        Try
            ' DayOfWeekNo and DayDisplayOrder are separate Integer columns, so the order in which
            ' rows are shown does not have to follow the day number. Nothing in the schema limits
            ' either column to a range.
            Vars.gblDBConnector.CreateTable("BookingsTemplate", "BookingsTemplateGuid")
            ' SessionTimeIN and SessionTimeOut are DateTime columns, so each time of day is stored
            ' together with a date part. Comparing two template rows by time alone means ignoring
            ' the date part, for example by comparing TIME(SessionTimeIN) values.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE BookingsTemplate 
            ADD COLUMN  ID                  Integer         , 
            ADD COLUMN  ChildGuid           VarChar(50)     , 
            ADD COLUMN  EnrolmentGuid       VarChar(50)     ,
            ADD COLUMN  TypeOfCare          Integer         , 
            ADD COLUMN  DayOfWeekNo         Integer         ,
            ADD COLUMN  DayDisplayOrder     Integer         , 
            ADD COLUMN  SessionTimeIN       DateTime        , 
            ADD COLUMN  SessionTimeOut      DateTime        , 
            ADD COLUMN  SessionType         VarChar(30)     ,
            ADD COLUMN  KFundingScheme      TinyInt(1) NULL DEFAULT '0' ,
            ADD COLUMN  TypeID              Integer         , 
            ADD COLUMN  SessionGuid         VarChar(50)     ,
            ADD COLUMN  PreSchoolHours      Decimal(10,4)   ,
            ADD COLUMN  PreSchoolIndicator  VarChar(30)     ,
            ADD COLUMN  BusRunGuid          VarChar(50)     ,
            ADD COLUMN  ThirdPartyGuid      VarChar(50)     ,
            ADD COLUMN  ThirdPartyAmount    Decimal(10,4)   ,
            ADD COLUMN  ISHours             Decimal(10,4)   ,
            ADD COLUMN  AdditionalFeeGuid   VarChar(50)     ,
            ADD COLUMN  AdditionalFeeAmount Decimal(10,4)   ")

            txtUpdateMessage.Text &= vbCrLf & "Bookings Template Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Bookings Template Table - Failed"
        End Try
        Application.DoEvents()
        Try

            ' FinancialYear is stored as text of up to 20 characters, so ordering by it is
            ' alphabetical rather than numeric. The two cap amounts use the same Decimal(10,4)
            ' range as the fee columns. No success line is appended for this table.
            Vars.gblDBConnector.CreateTable("CCSHourlyRateCaps", "CCSHourlyRateCapsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCSHourlyRateCaps
                ADD COLUMN      ID              Integer       ,
                ADD COLUMN      FinancialYear   VarChar(20)   ,
                ADD COLUMN      NonSchoolAgeCap Decimal(10,4) ,
                ADD COLUMN      SchoolAgeCap    Decimal(10,4)  ")
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCSHourlyRateCaps Table - Failed"
        End Try

        Application.DoEvents()
        Try

            ' Most column names in this table start with a lower-case letter, unlike most other
            ' tables. MySQL compares column names without regard to case, so a query may write
            ' either form, but a new column whose name differs from an existing one only by case
            ' would clash with it.
            Vars.gblDBConnector.CreateTable("CCSEnrolments", "CCSEnrolmentsGuid")
            ' The name and address columns have fixed widths, for example 40 characters for last
            ' names, 160 for the organisation name and 3 for the state. A value that does not fit
            ' is rejected or truncated, depending on SQL mode. isChildInStateCare,
            ' isRecordOverwritten and IsInactiveInKm default to 0.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCSEnrolments
                ADD COLUMN      ID                                  Integer         ,
                ADD COLUMN      centreGuid                          VarChar(50)     ,
                ADD COLUMN      childGuid                           VarChar(50)     ,
                ADD COLUMN      enrolmentID                         VarChar(20)     ,
                ADD COLUMN      createdDateTime                     DateTime        ,
                ADD COLUMN      lastUpdatedDateTime                 DateTime        ,
                ADD COLUMN      noticeType                          VarChar(4)      ,
                ADD COLUMN      lateSubmissionReason                Mediumtext      , 
                ADD COLUMN      arrangementType                     VarChar(6)      ,
                ADD COLUMN      arrangementStartDate                DateTime        ,
                ADD COLUMN      arrangementEndDate                  DateTime        ,
                ADD COLUMN      reasonForPEA                        VarChar(6)      ,
                ADD COLUMN      signingPartyIndividualLastName      VarChar(40)     ,
                ADD COLUMN      signingPartyIndividualFirstName     VarChar(40)     ,
                ADD COLUMN      signingPartyOrganisationName        VarChar(160)    ,
                ADD COLUMN      individualLastName                  VarChar(40)     ,
                ADD COLUMN      individualFirstName                 VarChar(40)     ,
                ADD COLUMN      individualDateOfBirth               DateTime        ,
                ADD COLUMN      individualCRN                       VarChar(10)     ,
                ADD COLUMN      childLastName                       VarChar(40)     ,
                ADD COLUMN      childFirstName                      VarChar(40)     ,
                ADD COLUMN      childDateOfBirth                    DateTime        ,
                ADD COLUMN      childCRN                            VarChar(10)     ,
                ADD COLUMN      isChildInStateCare                  TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      usualEducatorPersonID               VarChar(20)     ,
                ADD COLUMN      usualEducatorAddressLine1           VarChar(60)     ,
                ADD COLUMN      usualEducatorAddressLine2           VarChar(40)     ,
                ADD COLUMN      usualEducatorAddressSuburb          VarChar(40)     ,
                ADD COLUMN      usualEducatorAddressState           VarChar(3)      ,
                ADD COLUMN      usualEducatorAddressPostCode        VarChar(4)      ,
                ADD COLUMN      sessionIndicator                    VarChar(1)      ,
                ADD COLUMN      numberOfWeeksCycle                  VarChar(1)      ,
                ADD COLUMN      isRecordOverwritten                 TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      latestStatus                        VarChar(50)     ,
                ADD COLUMN      latestStatusReason                  VarChar(50)     ,
                ADD COLUMN      latestStatusDateTime                DateTime        ,
                ADD COLUMN      lastEnrolmentSubmittedTime          DateTime        ,
                ADD COLUMN      IsInactiveInKm                      TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      EntitlementPercentage               Decimal(10,4)   ,
                ADD COLUMN      EntitlementMaximumHours             Decimal(10,4)   ,
                ADD COLUMN      AbsenceCount                        Decimal(10,4)   ,
                ADD COLUMN      EntitlementWithholding              Decimal(10,4)   ,
                ADD COLUMN      OccurrenceNumber                    Integer         ,
                ADD COLUMN      EnrolmentEndDate                    DateTime     ")
            txtUpdateMessage.Text &= vbCrLf & "CCSEnrolments Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCSEnrolments Table - Failed"
        End Try

        Application.DoEvents()
        Try

            ' Rows point back to an enrolment through enrolmentGuid and enrolmentID, but the ALTER
            ' declares no foreign key. Deleting the parent row, or never creating it, therefore
            ' leaves these rows in place. The same holds for every link column in this handler,
            ' since none of the statements here declares a foreign key.
            Vars.gblDBConnector.CreateTable("CCSEnrolmentSessions", "CCSEnrolmentSessionsGuid")
            ' cycleWeekNumber is VarChar(1), so it holds a single character. standardAmount and
            ' hoursInCasualSession are Decimal(10,4), so 7.5 hours is held as 7.5000.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCSEnrolmentSessions
                ADD COLUMN      ID                          Integer         ,
                ADD COLUMN      enrolmentGuid               VarChar(50)     ,
                ADD COLUMN      childGuid                   VarChar(50)     ,
                ADD COLUMN      enrolmentID                 VarChar(20)     ,
                ADD COLUMN      cycleWeekNumber             VarChar(1)      ,
                ADD COLUMN      sessionType                 VarChar(6)      ,
                ADD COLUMN      sessionDay                  VarChar(6)      ,
                ADD COLUMN      startTime                   DateTime        ,
                ADD COLUMN      endTime                     DateTime        ,
                ADD COLUMN      standardAmount              Decimal(10,4)   ,
                ADD COLUMN      sessionUnitOfMeasure        VarChar(6)      ,
                ADD COLUMN      casualSessionDescription    Mediumtext      , 
                ADD COLUMN      hoursInCasualSession        Decimal(10,4)   ,
                ADD COLUMN      SessionsGuid                VarChar(50) ")
            txtUpdateMessage.Text &= vbCrLf & "CCS Enrolments Sessions"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCS Enrolments Sessions - Failed"

        End Try

        Application.DoEvents()
        Try
            ' FiscalYear and LineItemNumber are text, so sorting payments by either column orders
            ' them as strings: '10' comes before '9' because '1' is less than '9'.
            Vars.gblDBConnector.CreateTable("CCSPayments", "CCSPaymentsGuid")
            ' IgnorePayment defaults to 0, so every newly inserted payment has the flag clear
            ' until a later update sets it. Amount is Decimal(10,4), like the other money columns.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCSPayments
                ADD COLUMN      ClearingDocumentNumber      VarChar(50)   ,
                ADD COLUMN      ClearingDocumentDate        DateTime      ,
                ADD COLUMN      FiscalYear                  VarChar(4)    ,
                ADD COLUMN      AccountBSB                  VarChar(20)   ,
                ADD COLUMN      AccountNumber               VarChar(20)   ,
                ADD COLUMN      AccountName                 VarChar(255)  ,
                ADD COLUMN      EnrolmentId                 VarChar(50)   ,
                ADD COLUMN      SessionStartDate            DateTime      ,
                ADD COLUMN      DocumentNumber              VarChar(50)   ,
                ADD COLUMN      LineItemNumber              VarChar(20)   ,
                ADD COLUMN      ReferenceNumber             VarChar(70)   ,
                ADD COLUMN      DatePaid                    DateTime      ,
                ADD COLUMN      MainTransactionCode         VarChar(100)  ,
                ADD COLUMN      SubTransactionCode          VarChar(100)  ,
                ADD COLUMN      GSTCode                     VarChar(100)  ,
                ADD COLUMN      Amount                      Decimal(10,4) ,
                ADD COLUMN      ChildGuid                   VarChar(50)   ,
                ADD COLUMN      IgnorePayment               TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      ClearingReason              VarChar(100)  ,
                ADD COLUMN      PaymentStatus               VarChar(100) ")
            txtUpdateMessage.Text &= vbCrLf & "CCS Payments"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCS Payments - Failed"
        End Try
        Application.DoEvents()
        Try

            ' WeeksAtRisk is the only numeric column. NoticeID and the status and type fields are
            ' text of up to 50 characters, and Comments allows 100. The only link to a child is
            ' ChildCRN, which is ten characters of text.
            Vars.gblDBConnector.CreateTable("CCSReminders", "CCSRemindersGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCSReminders 
                ADD COLUMN      NoticeID            VarChar(50) ,
                ADD COLUMN      ChildCRN            VarChar(10) ,
                ADD COLUMN      StartDate           DateTime    ,
                ADD COLUMN      WeeksAtRisk         Integer     ,
                ADD COLUMN      NoticeStatus        VarChar(50) , 
                ADD COLUMN      NoticeType          VarChar(50) ,
                ADD COLUMN      Comments            VarChar(100) ")
            txtUpdateMessage.Text &= vbCrLf & "CCSReminders "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCSReminders - Failed"
        End Try
        Application.DoEvents()
        Try
            ' ChildId and EnrolmentId are 50-character text columns. A join to CCSEnrolments goes
            ' through that table's enrolmentID column, which is only 20 characters wide, so a
            ' value longer than 20 characters here can never match a row there.
            Vars.gblDBConnector.CreateTable("CCSSessionSubsidies", "CCSSessionSubsidiesGuid")
            ' UpdatedOn is the only timestamp in this table and has no default, so a row inserted
            ' without it has UpdatedOn = NULL.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCSSessionSubsidies 
                ADD COLUMN      ChildId             VarChar(50)         ,
                ADD COLUMN      EnrolmentId         VarChar(50)         ,
                ADD COLUMN      YearWeek            VarChar(4)          ,
                ADD COLUMN      ReportStartDate     DateTime            ,
                ADD COLUMN      SubsidisedHours     Decimal(10,4)       ,
                ADD COLUMN      FeeChargedByService Decimal(10,4)       ,
                ADD COLUMN      HoursInCare         Decimal(10,4)       ,
                ADD COLUMN      TotalCCSAmount      Decimal(10,4)       ,
                ADD COLUMN      TotalACCSAmount     Decimal(10,4)       ,
                ADD COLUMN      UpdatedOn           DateTime      ")
            txtUpdateMessage.Text &= vbCrLf & "CCSSessionSubsidies "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCSSessionSubsidies - Failed"
        End Try
        Application.DoEvents()
        Try

            ' Each subsidy amount is kept in three forms, plain, Service and Individual, each as
            ' Decimal(10, 4). MySQL accepts the space inside '10, 4', and it means the same as
            ' Decimal(10,4).
            Vars.gblDBConnector.CreateTable("CCSSessionCareSummary", "CCSSessionCareSummaryGuid")
            ' SessionStart, SessionEnd, TimeIn and TimeOut are VarChar(10), so they compare as
            ' text: '9:30' sorts after '10:00' because '9' is greater than '1'. Anything that
            ' orders these values or subtracts one from another has to convert them to times
            ' first.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCSSessionCareSummary 
                ADD COLUMN      ChildId                 VarChar(50)     ,
                ADD COLUMN      EnrolmentId             VarChar(50)     ,
                ADD COLUMN      YearWeek                VarChar(4)      ,
                ADD COLUMN      CareDate                DateTime        ,
                ADD COLUMN      SessionId               VarChar(50)     ,
                ADD COLUMN      SessionDescription      VarChar(250)    ,
                ADD COLUMN      SessionHours            Decimal(10, 4)  ,
                ADD COLUMN      UsualFee                Decimal(10, 4)  ,
                ADD COLUMN      ActualFeeCharged        Decimal(10, 4)  ,
                ADD COLUMN      CCSAmount               Decimal(10, 4)  ,
                ADD COLUMN      ACCSAmount              Decimal(10, 4)  ,
                ADD COLUMN      CCSAmountService        Decimal(10, 4)  ,
                ADD COLUMN      ACCSAmountService       Decimal(10, 4)  ,
                ADD COLUMN      CCSAmountIndividual     Decimal(10, 4)  ,
                ADD COLUMN      ACCSAmountIndividual    Decimal(10, 4)  ,
                ADD COLUMN      IsAbsent    TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      SessionStart            VarChar(10)     ,
                ADD COLUMN      SessionEnd              VarChar(10)     ,
                ADD COLUMN      TimeIn                  VarChar(10)     ,
                ADD COLUMN      TimeOut                 VarChar(10)     ,
                ADD COLUMN      UpdatedOn               DateTime          ")
            txtUpdateMessage.Text &= vbCrLf & "CCSSession Care Summary "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCSSession Care Summary - Failed"
        End Try
        Application.DoEvents()
        Try

            ' This is a key-value table, with one row per setting and both SettingsKey and
            ' SettingsValue limited to 250 characters. The ALTER adds no unique index on
            ' CentreGuid plus SettingsKey, so the same key can be stored twice for one centre, and
            ' a reader has to decide which row wins.
            Vars.gblDBConnector.CreateTable("CentreSettings", "CentreSettingsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CentreSettings 
                ADD COLUMN      CentreGuid      VarChar(50)     ,
                ADD COLUMN      ID              Integer         ,
                ADD COLUMN      SettingsKey     VarChar(250)    ,
                ADD COLUMN      SettingsValue   VarChar(250)   ")
            txtUpdateMessage.Text &= vbCrLf & "Centre Settings"
        Catch ex As Exception
            ' This step logs 'Failing' rather than 'Failed', as the CentreEmployees step does, so
            ' a search of the log for failed steps has to match both words.
            txtUpdateMessage.Text &= vbCrLf & "Centre Settings - Failing"
        End Try

        Application.DoEvents()
        Try

            ' A CentreGuid column is added alongside the key column CentreDetailsGuid, so each row
            ' carries two Guid fields that the schema does not tie together. Feature switches such
            ' as UseJETOption and UsePhotos default to 0, so a newly inserted centre row has each
            ' of them off until it is updated.
            Vars.gblDBConnector.CreateTable("CentreDetails", "CentreDetailsGuid")
            ' SupportExpiryDate is the only column in this handler typed Date rather than
            ' DateTime, so it has no time part. When MySQL compares it with a DateTime, it treats
            ' the Date as midnight, so 2 p.m. on the expiry day already counts as later than the
            ' expiry.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CentreDetails 
                ADD COLUMN      ID                          Integer         ,
                ADD COLUMN      Name                        VarChar(50)     ,
                ADD COLUMN      ServiceType                 VarChar(50)     ,
                ADD COLUMN      ServiceID                   VarChar(20)     ,
                ADD COLUMN      Street                      VarChar(50)     ,
                ADD COLUMN      SuburbGuid                  VarChar(50)     ,
                ADD COLUMN      Phone                       VarChar(20)     ,
                ADD COLUMN      Mobile                      VarChar(20)     ,
                ADD COLUMN      Fax                         VarChar(20)     ,
                ADD COLUMN      ACN                         VarChar(20)     ,
                ADD COLUMN      ABN                         VarChar(20)     ,
                ADD COLUMN      Notes                       Mediumtext      ,
                ADD COLUMN      YearWeek                    VarChar(4)      ,
                ADD COLUMN      TypeOfCentre                Integer         ,
                ADD COLUMN      GroupCode                   VarChar(50)     ,
                ADD COLUMN      UseJETOption                TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      UseImmunisationReminders    TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      UseFamilyReminders          TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      UsePhotos                   TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      UseMultiCentres             TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      GridColumnRatio             Decimal(10, 4)  ,
                ADD COLUMN      UseBirthdayReminders        TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      UseTransportOption          TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      UseExcursionsOption         TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      AuthorisedSignatory         VarChar(50)     ,
                ADD COLUMN      ReceiptMessage              VarChar(50)     ,
                ADD COLUMN      BackGroundColour            Integer         ,
                ADD COLUMN      BackGroundColourCode        Integer         ,
                ADD COLUMN      EnrolmentUpdatedDate        DateTime        ,
                ADD COLUMN      SupportExpiryDate           Date            ,
                ADD COLUMN      KioskExpiryDate             DateTime        ,
                ADD COLUMN      OpeningTime                 VarChar(20)     ,
                ADD COLUMN      ClosingTime                 VarChar(20)     ,
                ADD COLUMN      MaxNumberOfChildren         Integer         ,
                ADD COLUMN      ShowCCSToolBar              TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      EstimateCCS                 TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      ShowCCMSToolBar             TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      CCMSLogonID                 VarChar(15)     ,
                ADD COLUMN      CCMSPassword                VarChar(15)     ,
                ADD COLUMN      SpecialFlag                 Integer         ,
                ADD COLUMN      EziClientCode               VarChar(10)     ,
                ADD COLUMN      EziBranchCode               VarChar(10)     ,
                ADD COLUMN      EziDebitEmail               VarChar(50)     ,
                ADD COLUMN      EziDebitManualEntry         TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      EziDebitDigitalKey          VarChar(50)     ,
                ADD COLUMN      EziDebitDownloadedDate      DateTime        ,
                ADD COLUMN      EziDebitCustomerId          VarChar(100)    ,
                ADD COLUMN      EziDebitCustomerReference   VarChar(100)    ,
                ADD COLUMN      EMailReportsTo              VarChar(50)     ,
                ADD COLUMN      StatementMessage            Mediumtext      ,
                ADD COLUMN      Disclaimer                  Mediumtext      ,
                ADD COLUMN      BPayBillerCode              VarChar(30)     ,
                ADD COLUMN      BPayCustomerPrefix          VarChar(10)     ,
                ADD COLUMN      DisplaySystemReminder       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      EmailAddress                VarChar(50)     ,
                ADD COLUMN      EmailIncoming               VarChar(50)     ,
                ADD COLUMN      EmailOutgoing               VarChar(50)     ,
                ADD COLUMN      EmailUserName               VarChar(50)     ,
                ADD COLUMN      EmailPassword               VarChar(50)     ,
                ADD COLUMN      EmailPort                   Integer         ,
                ADD COLUMN      EmailSSL                    TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      EmailClient                 VarChar(50)     ,
                ADD COLUMN      EmailDefaultSettings        VarChar(50)     ,
                ADD COLUMN      EmailForAccountsDept        VarChar(50)     ,
                ADD COLUMN      Website                     VarChar(100)    ,
                ADD COLUMN      ProxyUserName               VarChar(50)     ,
                ADD COLUMN      ProxyUserPassword           VarChar(50)     ,
                ADD COLUMN      SigPath                     VarChar(75)     ,
                ADD COLUMN      StatementLogoPath           VarChar(75)     ,
                ADD COLUMN      LogonImagePath              VarChar(75)     ,
                ADD COLUMN      SignatoryName               VarChar(75)     ,
                ADD COLUMN      SignatoryPosition           VarChar(75)     ,
                ADD COLUMN      DatabaseVersion             Decimal(10, 4)  ,
                ADD COLUMN      KioskType                   VarChar(50)     ,
                ADD COLUMN      KioskLastDownLoaded         DateTime        ,
                ADD COLUMN      OnlineEnrolmentsDitigalKey  VarChar(50)     ,
                ADD COLUMN      KMKioskDigitalKey           VarChar(50)     ,
                ADD COLUMN      KioskLastChangesId          Integer         ,
                ADD COLUMN      CCSDeviceRegistrationStatus VarChar(50)     ,
                ADD COLUMN      CCSDeviceName               VarChar(50)     ,
                ADD COLUMN      CCSDeviceExpiryOn           DateTime        ,
                ADD COLUMN      CCSDeviceKeyExpiryOn        DateTime        ,
                ADD COLUMN      CCSPRODAOrgId               VarChar(50)     ,
                ADD COLUMN      CCSRSAPrivateKeyXML         MEDIUMBLOB      ,
                ADD COLUMN      CCSProviderId               VarChar(50)     ,
                ADD COLUMN      BookingsUploadedDateUtc     DateTime        ,
                ADD COLUMN      EnableInclusionSupport      TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      CCSPRODADeviceUpdatedOn     DateTime        ,
                ADD COLUMN      PaymentGatewayType          VarChar(50)     ,
                ADD COLUMN      IncludeSignatureOnReports   TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      EmailAddressName            VarChar(100)    ,
                ADD COLUMN      UseDordaNiaFromAddress  TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      QKFSSecretKey               VarChar(50)    ,
                ADD COLUMN      QKFSClientKey               VarChar(50)    ,
                ADD COLUMN      QKFSAgreementNumber         VarChar(50)    ,
                ADD COLUMN      QKFSBeneficiaryAccountNumber   VarChar(50) ,
                ADD COLUMN      QKFSProgramType             VarChar(50)    ,
                ADD COLUMN      Account_ID                  VarChar(50)    ,
                ADD COLUMN      CentreGuid                  VarChar(50)      ")
            txtUpdateMessage.Text &= vbCrLf & "Centre Details"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Centre Details - Failed"
        End Try

        Application.DoEvents()
        Try

            ' EducatorAppUser, ISSEducator and Visible default to 0, so a new employee row has
            ' none of these flags set. DepartmentGuid is a plain text link with no constraint.
            ' Nothing is logged when this step succeeds.
            Vars.gblDBConnector.CreateTable("CentreEmployees", "CentreEmployeesGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CentreEmployees
                ADD COLUMN      CentreGuid              VarChar(50) ,
                ADD COLUMN      Surname                 VarChar(50) ,
                ADD COLUMN      Firstname               VarChar(50) ,
                ADD COLUMN      DateOfBirth             DateTime    ,
                ADD COLUMN      EmployeePinNumber       VarChar(20) ,
                ADD COLUMN      EducatorAppUser         TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      ISSEducator             TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      Visible                 TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      KindergartenTeacher     VarChar(50)  ,
                ADD COLUMN      QualificationStatus     VarChar(50)  ,
                ADD COLUMN      DepartmentGuid          VarChar(50)  ")
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Centre Employees - Failing"
        End Try

        Application.DoEvents()
        Try

            ' The key column is ChildrenGuid, while most other tables refer to a child through a
            ' column called ChildGuid. Because the names differ, a join between those tables and
            ' this one has to name both columns explicitly.
            Vars.gblDBConnector.CreateTable("Children", "ChildrenGuid")
            ' ChildEstimatedPercentage, ChildEstimatedHours, QKFSChildOutOfPocketFee and
            ' QKFSDailyAmount are Decimal(10, 2), so 12.345 is stored rounded to 12.35.
            ' ChildEntitlementWithholdingPercentage keeps four decimals. Copying a four-decimal
            ' value from another table into one of the two-decimal columns loses the last two
            ' digits.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Children
                ADD COLUMN      ID                  Integer         ,
                ADD COLUMN      FamilyGuid          VarChar(50)     ,
                ADD COLUMN      CentreGuid          VarChar(50)     ,
                ADD COLUMN      CRN                 VarChar(20)     ,
                ADD COLUMN      FirstName           VarChar(50)     ,
                ADD COLUMN      Surname             VarChar(50)     ,
                ADD COLUMN      DOB                 DateTime        ,
                ADD COLUMN      Gender              VarChar(1)      ,
                ADD COLUMN      IsSchoolAge         TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      IncludeOnStatement  TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      PrintLabel          TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      ReligionGuid        VarChar(50)     ,
                ADD COLUMN      IndigenousStatus    VarChar(30)     ,
                ADD COLUMN      Disabilities        VarChar(30)     ,
                ADD COLUMN      NonEnglishBackground    VarChar(30) ,
                ADD COLUMN      ChildServiceClientID    VarChar(20) ,
                ADD COLUMN      EnrolmentLastUpdated    DateTime    ,
                ADD COLUMN      SchoolGuid              VarChar(50) ,
                ADD COLUMN      Visible                 TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      FirstDay                DateTime    ,
                ADD COLUMN      LastDay                 DateTime    ,
                ADD COLUMN      Notes                   Mediumtext  ,
                ADD COLUMN      YTDAbsences             Integer     ,
                ADD COLUMN      FamilyID                Integer     ,
                ADD COLUMN      ChildEstimatedPercentage    Decimal(10, 2),
                ADD COLUMN      ChildEstimatedHours         Decimal(10, 2),
                ADD COLUMN      IsEligibleForPreSchoolHours TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      AdditionalUserCode      VarChar(50) ,
                ADD COLUMN      WaitListDateApplied     DateTime    ,
                ADD COLUMN      WaitListDateRequired    DateTime    ,
                ADD COLUMN      WaitListPriorityGuid    VarChar(50) ,
                ADD COLUMN      WaitListComments        Mediumtext  ,
                ADD COLUMN      Medication              Mediumtext  ,
                ADD COLUMN      Allergies               Mediumtext  , 
                ADD COLUMN      ImmNotes                Mediumtext  , 
                ADD COLUMN      DEComments              Mediumtext  , 
                ADD COLUMN      DoNotEstimateFeeRelief  TinyInt(1) NULL DEFAULT '0'     ,
                ADD COLUMN      ChildEntitlementWithholdingPercentage   Decimal(10,4)    ,
                ADD COLUMN      AccountingFlagGuid      VarChar(50) ,
                ADD COLUMN      KindyHubFlag            TinyInt(1) NULL DEFAULT '0',
                ADD COLUMN      ChildGroupGuid          VarChar(50) ,
                ADD COLUMN      TransportRollComment    VarChar(50) ,
                ADD COLUMN      QKFSChildDiscretionary  TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      QKFSChildRepeating      TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      QKFSChildAccs           TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      QKFSInclude             TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      QKFSChildKinshipCare    TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      QKFSChildMultiBirth     TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      childDiscretionaryStartDate             DateTime    ,
                ADD COLUMN      childHealthCareCardStartDate            DateTime    ,
                ADD COLUMN      childDeptVeteranAffairsCardStartDate    DateTime    ,
                ADD COLUMN      childMultiBirthStartDate                DateTime    ,
                ADD COLUMN      childFormalProtectionCareStartDate      DateTime    ,
                ADD COLUMN      QKFSChildIsRefugeeOrHumanitarianVisaHolder          TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      QKFSChildFormalProtectionCare                       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      QKFSVisaTypeCode        VarChar(10)  ,
                ADD COLUMN      QKFSVisaTypeDescription VarChar(100) ,
                ADD COLUMN      QKFSChildOutOfPocketFee Decimal(10, 2) ,
                ADD COLUMN      QKFSDailyAmount         Decimal(10, 2)  ")
            txtUpdateMessage.Text &= vbCrLf & "Childrens Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Childrens Table - Failed"
        End Try

        Application.DoEvents()
        Try

            ' The statement is written as 'Alter Table' in mixed case. MySQL keywords are
            ' case-insensitive, so it behaves exactly like the upper-case statements around it.
            ' CCSEligible and Visible default to 0.
            Vars.gblDBConnector.CreateTable("Classifications", "ClassificationsGuid")
            ' Maximum and Weighted are Integer, while SubsidyValue is Decimal(10, 4). A value such
            ' as 2.5 fits SubsidyValue exactly but would be rounded to 3 if written into Maximum
            ' or Weighted.
            Vars.gblDBConnector.ExecuteNonQuery("Alter Table Classifications
                ADD COLUMN      ID              Integer         ,
                ADD COLUMN      CentreGuid      VarChar(50)     ,
                ADD COLUMN      TypeID          Integer         ,
                ADD COLUMN      Code            VarChar(12)     ,
                ADD COLUMN      Name            VarChar(50)     ,
                ADD COLUMN      SubsidyValue    Decimal(10, 4)  ,
                ADD COLUMN      IncludesGST     TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      Text1           VarChar(50)     ,
                ADD COLUMN      Text2           VarChar(50)     ,
                ADD COLUMN      Text3           VarChar(50)     ,
                ADD COLUMN      Maximum         Integer         ,
                ADD COLUMN      Weighted        Integer         ,
                ADD COLUMN      Comments        Mediumtext      ,
                ADD COLUMN      CCSEligible     TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      Visible         TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      TypeOfCare      Integer         ")

            txtUpdateMessage.Text &= vbCrLf & "Classifications Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Classifications Table - Failed"
        End Try
        Application.DoEvents()
        Try

            ' The eight Width columns and RowHeight carry DEFAULT '0' on a Decimal type, so a new
            ' report row reads 0.0000 for every width it does not set, not NULL. Layout code that
            ' divides by a width would therefore see zero rather than NULL.
            Vars.gblDBConnector.CreateTable("CustomReports", "CustomReportsGuid")
            ' There are eight Heading and eight Width columns, numbered 1 to 8 in matching order.
            ' Adding a ninth report column takes both a Heading9 and a Width9 to keep the
            ' numbering paired.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CustomReports 
                ADD COLUMN      TypeID              Integer         ,
                ADD COLUMN      Code                VarChar(12)     ,
                ADD COLUMN      Name                VarChar(50)     ,
                ADD COLUMN      ReportHeader1       VarChar(50)     ,
                ADD COLUMN      ReportHeader2       VarChar(50)     ,
                ADD COLUMN      ReportFooter1       VarChar(50)     ,
                ADD COLUMN      ReportFooter2       VarChar(50)     ,
                ADD COLUMN      FirstColumn         VarChar(50)     ,
                ADD COLUMN      FirstColumnWidth    Decimal(10, 4)  ,
                ADD COLUMN      Heading1            VarChar(50)     ,
                ADD COLUMN      Heading2            VarChar(50)     ,
                ADD COLUMN      Heading3            VarChar(50)     ,
                ADD COLUMN      Heading4            VarChar(50)     ,
                ADD COLUMN      Heading5            VarChar(50)     ,
                ADD COLUMN      Heading6            VarChar(50)     ,
                ADD COLUMN      Heading7            VarChar(50)     ,
                ADD COLUMN      Heading8            VarChar(50)     ,
                ADD COLUMN      Width1              Decimal(10, 4)   NULL DEFAULT '0'  ,
                ADD COLUMN      Width2              Decimal(10, 4)   NULL DEFAULT '0',
                ADD COLUMN      Width3              Decimal(10, 4)   NULL DEFAULT '0',
                ADD COLUMN      Width4              Decimal(10, 4)   NULL DEFAULT '0' ,
                ADD COLUMN      Width5              Decimal(10, 4)   NULL DEFAULT '0' ,
                ADD COLUMN      Width6              Decimal(10, 4)   NULL DEFAULT '0',
                ADD COLUMN      Width7              Decimal(10, 4)   NULL DEFAULT '0',
                ADD COLUMN      Width8              Decimal(10, 4)   NULL DEFAULT '0',
                ADD COLUMN      RowHeight           Decimal(10, 4)   NULL DEFAULT '0' ")

            ' The next step, Child_Immunisations, has no DoEvents of its own before it, so these
            ' two calls inside the Try are the last repaint before that step runs.
            Application.DoEvents()
            txtUpdateMessage.Text &= vbCrLf & "Custom Reports Table"


            Application.DoEvents()

        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Custom Reports Table Failed"
        End Try
        ' This table links a child to a classification through two text Guid columns and records
        ' ImmunisationStatus as text of up to 50 characters. The ALTER adds no unique index, so
        ' the same child and classification pair can appear on several rows. No success line is
        ' logged.
        Try

            Vars.gblDBConnector.CreateTable("Child_Immunisations", "Child_ImmunisationsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Child_Immunisations
                ADD COLUMN      ChildGuid           VarChar(50)     ,
                ADD COLUMN      ClassificationGuid  VarChar(50)     ,
                ADD COLUMN      ImmunisationStatus  VarChar(50)     ")


        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Immunisations Table Failed"
        End Try
        Application.DoEvents()
        Try

            ' Names and amounts are stored as plain values alongside FamilyGuid, so the text in a
            ' row does not change when the family record does. No success line is logged for this
            ' step.
            Vars.gblDBConnector.CreateTable("DeletedReceipts", "DeletedReceiptsGuid")
            ' Reason, Reference and Notes are only 50 characters each, much shorter than the
            ' 200-character Comments in AccountTransactions. Longer text is rejected or truncated,
            ' depending on SQL mode.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE DeletedReceipts 
                    ADD COLUMN      ID              Integer         ,
                    ADD COLUMN      ReceiptNo       Integer         ,
                    ADD COLUMN      ReceiptDate     DateTime        ,
                    ADD COLUMN      FamilyName      VarChar(50)     ,
                    ADD COLUMN      ReceiptAmount   Decimal(10,4)   ,
                    ADD COLUMN      ChildName       VarChar(50)     ,
                    ADD COLUMN      ChildAmount     Decimal(10,4)   ,
                    ADD COLUMN      PaymentTypeGuid VarChar(50)     ,
                    ADD COLUMN      UsersName       VarChar(50)     ,
                    ADD COLUMN      Reason          VarChar(50)     ,
                    ADD COLUMN      Reference       VarChar(50)     ,
                    ADD COLUMN      Notes           VarChar(50)     , 
                    ADD COLUMN      FamilyGuid      VarChar(50)     ,
                    ADD COLUMN      PaymentType     VarChar(50)     ,
                    ADD COLUMN      CentreGuid      VarChar(50)     ")


        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Deleted Receipts Table Failed"
        End Try
        Application.DoEvents()
        Try

            ' The columns match DeletedReceipts one for one, with Refund in place of Receipt in
            ' the names. A change to one of the two ALTERs is not carried over to the other, so
            ' both have to be edited to keep them aligned.
            Vars.gblDBConnector.CreateTable("DeletedRefunds", "DeletedRefundsGuid")
            ' RefundType is text here, whereas the Refunds table below declares it as Integer. A
            ' value copied from Refunds therefore arrives as its digits in text form: 2 becomes
            ' '2'.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE DeletedRefunds
                ADD COLUMN      ID              Integer         ,
                ADD COLUMN      RefundNo        Integer         ,
                ADD COLUMN      RefundDate      DateTime        ,
                ADD COLUMN      FamilyName      VarChar(50)     ,
                ADD COLUMN      RefundAmount    Decimal(10, 4)  ,
                ADD COLUMN      ChildName       VarChar(50)     ,
                ADD COLUMN      ChildAmount     Decimal(10, 4)  ,
                ADD COLUMN      RefundTypeGuid  VarChar(50)     ,
                ADD COLUMN      UsersName       VarChar(50)     ,
                ADD COLUMN      Reason          VarChar(50)     ,
                ADD COLUMN      Reference       VarChar(50)     ,
                ADD COLUMN      Notes           VarChar(50)     ,
                ADD COLUMN      FamilyGuid      VarChar(50)     ,
                ADD COLUMN      RefundType      VarChar(50)     ,
                ADD COLUMN      CentreGuid      VarChar(50)     ")


        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Deleted Refunds Table Failed"
        End Try
        Application.DoEvents()


        Try

            ' EziDebitDate and EziSettlementDate are VarChar(20) here but DateTime in
            ' EziDebitTransactions, so moving a value between the two tables needs a conversion.
            ' Text that MySQL cannot read as a date is rejected or stored as a zero date in the
            ' DateTime column, depending on SQL mode.
            Vars.gblDBConnector.CreateTable("EziPayment", "EziPaymentGuid")
            ' EziPaymentStatus is two characters and EziPaymentMethod five, while the status
            ' description holds 100. EziBankReturnCode is Integer here but VarChar(50) in
            ' EziDebitTransactions, so a code written as '05' keeps its leading zero only in the
            ' latter; here it becomes 5. No success line is logged.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE EziPayment 
                ADD COLUMN      ID                          Integer         ,
                ADD COLUMN      EziPaymentReference         VarChar(50)     ,
                ADD COLUMN      EziYourSystemReference      VarChar(50)     ,
                ADD COLUMN      EziYourGeneralReference     VarChar(50)     ,
                ADD COLUMN      UserName                    VarChar(50)     ,
                ADD COLUMN      EziUploadDate               DateTime        ,
                ADD COLUMN      EziPaymentAmount            Decimal(10, 4)  ,
                ADD COLUMN      EziStatus                   VarChar(10)     ,
                ADD COLUMN      EziStatusDescription        VarChar(50)     ,
                ADD COLUMN      EziKMStatus                 VarChar(20)     ,
                ADD COLUMN      FamilyReference             VarChar(100)    ,
                ADD COLUMN      FamilyGuid                  VarChar(50)     ,
                ADD COLUMN      ChildGuid                   VarChar(50)     ,
                ADD COLUMN      EziDebitDate                VarChar(20)     ,
                ADD COLUMN      EziPaymentID                VarChar(100)    ,
                ADD COLUMN      EziPaymentMethod            VarChar(5)      ,
                ADD COLUMN      EziPaymentSource            VarChar(50)     ,
                ADD COLUMN      EziCustomerAmount           Decimal(10, 4)  ,
                ADD COLUMN      EziScheduledAmount          Decimal(10, 4)  ,
                ADD COLUMN      EziSetupFee                 Decimal(10, 4)  ,
                ADD COLUMN      EziTranFeeClient            Decimal(10, 4)  ,
                ADD COLUMN      EziTranFeeCust              Decimal(10, 4)  ,
                ADD COLUMN      EziSettlementDate           VarChar(20)     ,
                ADD COLUMN      EziInvoiceID                VarChar(50)     ,
                ADD COLUMN      EziPaymentStatus            VarChar(2)      ,
                ADD COLUMN      EziBankReturnCode           Integer         ,
                ADD COLUMN      EziBankFailedReason         VarChar(100)    ,
                ADD COLUMN      TransactionGuid             VarChar(50)     ,
                ADD COLUMN      EziCustomerName             VarChar(50)     ,
                ADD COLUMN      BankReceiptID               VarChar(50)     ,
                ADD COLUMN      PaymentStatusDescription    VarChar(100)    ,
                ADD COLUMN      EzidebitCustomerID          VarChar(50)     ,
                ADD COLUMN      EziCustName                 VarChar(100) ")


        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Ezi Payment Table Failed"
        End Try
        Application.DoEvents()

        Try

            ' GatewayType is stored on every row, as it is in FamilyPaymentGateway and
            ' PaymentGatewaySettings. Rows for different gateway types therefore share one table
            ' and have to be filtered by that column.
            Vars.gblDBConnector.CreateTable("EziDebitTransactions", "EziDebitTransactionsGuid")
            ' The uploaded, scheduled, paid and refunded amounts sit in separate Decimal(10,4)
            ' columns, so differences between them can be computed from a single row. For example,
            ' 150.0000 uploaded and 145.5000 paid leaves 4.5000.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE EziDebitTransactions
                    ADD COLUMN      ChildGuid               VarChar(50)     ,
                    ADD COLUMN      FamilyGuid              VarChar(50)     ,
                    ADD COLUMN      GatewayType             VarChar(50)     ,
                    ADD COLUMN      FamilyEziReference      VarChar(50)     ,
                    ADD COLUMN      KMStatus                VarChar(50)     ,
                    ADD COLUMN      UploadedAmount          Decimal(10,4)   ,
                    ADD COLUMN      UploadedDate            DateTime        ,
                    ADD COLUMN      EziKmReference          VarChar(50)     ,
                    ADD COLUMN      EziDebitDate            DateTime        ,
                    ADD COLUMN      EziSettlementDate       DateTime        ,
                    ADD COLUMN      EziPaymentStatus        VarChar(50)     ,
                    ADD COLUMN      EziPaymentMethod        VarChar(50)     ,
                    ADD COLUMN      EziPaymentMethodType    VarChar(50)     ,
                    ADD COLUMN      EziPaymentId            VarChar(50)     ,
                    ADD COLUMN      EziInvoiceId            VarChar(50)     ,
                    ADD COLUMN      EziBankFailedReason     VarChar(255)    ,
                    ADD COLUMN      EziBankReceiptId        VarChar(50)     ,
                    ADD COLUMN      EziBankReturnCode       VarChar(50)     ,
                    ADD COLUMN      EziScheduledAmount      Decimal(10,4)   ,
                    ADD COLUMN      EziPaymentAmount        Decimal(10,4)   ,
                    ADD COLUMN      KMReceiptId             VarChar(50)     ,
                    ADD COLUMN      RefundAmount            Decimal(10,4)   ,
                    ADD COLUMN      RefundId                VarChar(50)     ,
                    ADD COLUMN      RefundDescription       VarChar(250)    ,
                    ADD COLUMN      GatewayTransactionFee   Decimal(10,4)   ,
                    ADD COLUMN      TransactionId           VarChar(100)    ,
                    ADD COLUMN      GatewayAdditionalReference    VarChar(250) ")
            txtUpdateMessage.Text &= vbCrLf & "EziDebit Transactions Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "EziDebit Transactions Table - Failed "
        End Try
        Application.DoEvents()
        Try

            ' The key column is FamilyGuid rather than the table-plus-Guid name used by most other
            ' steps, so the FamilyGuid columns in other tables carry exactly the key's name. Up to
            ' three emergency contacts are held as numbered groups of columns, so a fourth contact
            ' would need new columns.
            Vars.gblDBConnector.CreateTable("Families", "FamilyGuid")
            ' Comments and GovNotes are Mediumtext, while most text fields are 20 to 50
            ' characters. DoctorsSuburbID is an Integer, whereas the guardian and partner suburbs
            ' are 50-character Guid text. Flags such as EziDebit, PrintStatement, Visible and the
            ' four kiosk-visibility columns start at 0 on a row that does not name them.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Families
                ADD COLUMN      ID                              Integer         ,
                ADD COLUMN      CentreGuid                      VarChar(50)     ,
                ADD COLUMN      GuardiansTitle                  VarChar(10)     ,
                ADD COLUMN      GuardiansFirstName              VarChar(30)     ,
                ADD COLUMN      GuardiansSurname                VarChar(30)     ,
                ADD COLUMN      GuardiansStreet                 VarChar(40)     ,
                ADD COLUMN      GuardiansSuburbGuid             VarChar(50)     ,
                ADD COLUMN      GuardiansDOB                    DateTime        ,
                ADD COLUMN      GuardiansHomePhone              VarChar(20)     ,
                ADD COLUMN      GuardiansMobilePhone            VarChar(20)     ,
                ADD COLUMN      GuardiansEmployerName           VarChar(40)     ,
                ADD COLUMN      GuardiansEmployerPhone          VarChar(20)     ,
                ADD COLUMN      ParentGuardianServiceClientID   VarChar(20)     ,
                ADD COLUMN      EMail                           VarChar(50)     ,
                ADD COLUMN      Email2                          VarChar(50)     ,
                ADD COLUMN      IncludeEmail1                   TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      IncludeEmail2                   TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      GovNotes                        Mediumtext      ,
                ADD COLUMN      EmergenceyContact1              VarChar(50)     ,
                ADD COLUMN      EmergenceyPhone1                VarChar(20)     ,
                ADD COLUMN      EmergenceyMobile1               VarChar(20)     ,
                ADD COLUMN      EmergenceyContact2              VarChar(50)     ,
                ADD COLUMN      EmergenceyPhone2                VarChar(20)     ,
                ADD COLUMN      EmergenceyMobile2               VarChar(20)     ,
                ADD COLUMN      EmergenceyContact3              VarChar(50)     ,
                ADD COLUMN      EmergenceyPhone3                VarChar(20)     ,
                ADD COLUMN      EmergenceyMobile3               VarChar(20)     ,
                ADD COLUMN      PartnersTitle                   VarChar(10)     ,
                ADD COLUMN      PartnersFirstName               VarChar(30)     ,
                ADD COLUMN      PartnersSurname                 VarChar(30)     ,
                ADD COLUMN      PartnersStreet                  VarChar(50)     ,
                ADD COLUMN      PartnersSuburbGuid              VarChar(50)     ,
                ADD COLUMN      PartnersHomePhone               VarChar(20)     ,
                ADD COLUMN      PartnersMobilePhone             VarChar(20)     ,
                ADD COLUMN      AmbulanceSubscriber             TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      AmbulanceSubscriptionNo         VarChar(15)     ,
                ADD COLUMN      AcceptArrangements              TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      PartnersEmployerName            VarChar(40)     ,
                ADD COLUMN      PartnersEmployerPhone           VarChar(20)     ,
                ADD COLUMN      DoctorsName                     VarChar(50)     ,
                ADD COLUMN      DoctorsStreet                   VarChar(35)     ,
                ADD COLUMN      DoctorsSuburbID                 Integer         ,
                ADD COLUMN      DoctorsPhone                    VarChar(20)     ,
                ADD COLUMN      DentistName                     VarChar(50)     ,
                ADD COLUMN      DentistPhone                    VarChar(20)     ,
                ADD COLUMN      Comments                        Mediumtext      , 
                ADD COLUMN      Drawer                          VarChar(50)     ,
                ADD COLUMN      BankID                          Integer         ,
                ADD COLUMN      Branch                          VarChar(30)     ,
                ADD COLUMN      PrintStatement                  TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      EziReference                    VarChar(50)     ,
                ADD COLUMN      EziYourSystemReference          VarChar(50)     ,
                ADD COLUMN      EziYourGeneralReference         VarChar(50)     ,
                ADD COLUMN      EziStatusCode                   VarChar(50)     ,
                ADD COLUMN      EziStatusDescription            VarChar(50)     ,
                ADD COLUMN      EziDebit                        TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      EziDebitMaxAmount               Decimal(10, 4)  ,
                ADD COLUMN      EziContractStartDate            DateTime        ,
                ADD COLUMN      EziSmsPaymentReminder           TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      EziSmsFailedNotification        TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      EziSmsExpiredCard               TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      EziPaymentMethod                VarChar(1)      ,
                ADD COLUMN      CCExpiry                        VarChar(50)     ,
                ADD COLUMN      MedicareNo                      VarChar(15)     ,
                ADD COLUMN      HealthCareNo                    VarChar(50)     ,
                ADD COLUMN      LicenceNo                       VarChar(50)     ,
                ADD COLUMN      EziPhone                        VarChar(20)     ,
                ADD COLUMN      CRN                             VarChar(14)     ,
                ADD COLUMN      BPayReferenceNumber             VarChar(20)     ,
                ADD COLUMN      Visible                         TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      IsPartnerContactKioskVisible    TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      IsEmergencyContact1KioskVisible TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      IsEmergencyContact2KioskVisible TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      IsEmergencyContact3KioskVisible TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      QKFSFamilyTaxBenefitA           TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      QKFSFamilyTaxBenefitB           TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      QKFSDeptVeteranAffairsCard      TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      QKFSHealthCareCard              TinyInt(1) NULL DEFAULT '0' ")
            txtUpdateMessage.Text &= vbCrLf & "Families Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Families Table - Failed"

        End Try
        Application.DoEvents()

        Try
            ' Each row links to a family through FamilyGuid and holds a CustomerId of up to 100
            ' characters. There is no unique index on FamilyGuid plus GatewayType, so a family can
            ' have several rows for the same gateway type, and a reader has to choose among them,
            ' for example by CreatedOn.
            Vars.gblDBConnector.CreateTable("FamilyPaymentGateway", "FamilyPaymentGatewayGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE FamilyPaymentGateway
            ADD COLUMN      FamilyGuid              VarChar(50)      ,
            ADD COLUMN      FamilyName              VarChar(100)     ,
            ADD COLUMN      CustomerId              VarChar(100)     ,
            ADD COLUMN      GatewayType             VarChar(50)      ,
            ADD COLUMN      KMStatus                VarChar(50)      ,
            ADD COLUMN      GatewayStatus           VarChar(50)      ,
            ADD COLUMN      GatewayStatusReason     VarChar(100)     ,
            ADD COLUMN      CustomerReference       VarChar(100)     ,
            ADD COLUMN      PaymentMethod           VarChar(100)     ,
            ADD COLUMN      PaymentMethodType       VarChar(50)      ,
            ADD COLUMN      ContractStartDate       DateTime         ,
            ADD COLUMN      CreatedOn               DateTime         ,
            ADD COLUMN      CreatedBy               VarChar(50)  ")
            txtUpdateMessage.Text &= vbCrLf & "Family Payment Gateway Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Family Payment Gateway Table - Failed "
        End Try

        Application.DoEvents()
        Try
            ' Each row holds two recipient addresses of up to 100 characters each and a Mediumtext
            ' message body. ChildrenGuid matches the Children key column by name. DateTimeSent has
            ' no default, so it is NULL unless the writer sets it.
            Vars.gblDBConnector.CreateTable("ImmunisationLog", "ImmunisationLogGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE ImmunisationLog
                ADD COLUMN      ChildrenGuid    VarChar(50)     ,
                ADD COLUMN      DateTimeSent    DateTime        ,
                ADD COLUMN      EmailAddress1   VarChar(100)    ,
                ADD COLUMN      EmailAddress2   VarChar(100)    ,
                ADD COLUMN      Subject         VarChar(100)    ,
                ADD COLUMN      Message         Mediumtext      ,
                ADD COLUMN      UserName        VarChar(100)    ")
            txtUpdateMessage.Text &= vbCrLf & "Immunisation Log Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Immunisation Log Table - Failed"
        End Try
        Application.DoEvents()

        Try
            ' These key-value settings are grouped by GatewayType, with SettingKey up to 100
            ' characters and SettingValue up to 250. Nothing prevents two rows with the same
            ' GatewayType and SettingKey, so a lookup that expects one row has to cope with
            ' duplicates.
            Vars.gblDBConnector.CreateTable("PaymentGatewaySettings", "PaymentGatewaySettingsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE PaymentGatewaySettings
                ADD COLUMN   GatewayType    VarChar(50)     ,
                ADD COLUMN   SettingKey    VarChar(100)     ,
                ADD COLUMN   SettingValue    VarChar(250)  ")
            txtUpdateMessage.Text &= vbCrLf & "PaymentGatewaySettings Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "PaymentGatewaySettings Table - Failed"
        End Try
        Application.DoEvents()

        Try
            ' One primary and three backup carers are held as numbered groups of columns, each
            ' with a 30-character ID, 50-character names and a four-character postcode.
            Vars.gblDBConnector.CreateTable("ISCase", "ISCaseGuid")
            ' AllowedNonFTFHours and NonFTFHoursBalance are VarChar(10), so arithmetic on them
            ' relies on MySQL converting text to numbers: '12.5' becomes 12.5, and text that does
            ' not start with a digit becomes 0.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE ISCase
                ADD COLUMN      ServiceID               VarChar(20)     ,
                ADD COLUMN      ISCaseID                VarChar(15)     ,
                ADD COLUMN      EnrolmentID             VarChar(50)     ,
                ADD COLUMN      ISCaseStartDate         DateTime        ,
                ADD COLUMN      ISCaseEndDate           DateTime        ,
                ADD COLUMN      Status                  VarChar(30)     ,
                ADD COLUMN      ISCaseType              VarChar(30)     ,
                ADD COLUMN      ISReviewDate            DateTime        ,
                ADD COLUMN      ISFFirstname            VarChar(50)     ,
                ADD COLUMN      ISFLastname             VarChar(50)     ,
                ADD COLUMN      ISCaseSetting           VarChar(100)    ,
                ADD COLUMN      ISARegion               VarChar(50)     ,
                ADD COLUMN      ISAOrganisationName     VarChar(100)    ,
                ADD COLUMN      AllowedNonFTFHours      VarChar(10)     ,
                ADD COLUMN      NonFTFHoursBalance      VarChar(10)     ,
                ADD COLUMN      PrimaryCarerID          VarChar(30)     ,
                ADD COLUMN      PrimaryCarerFirstname   VarChar(50)     ,
                ADD COLUMN      PrimaryCarerLastname    VarChar(50)     ,
                ADD COLUMN      PrimaryCarerPostcode    VarChar(4)      ,
                ADD COLUMN      Backup1CarerID          VarChar(30)     ,
                ADD COLUMN      Backup1CarerFirstname   VarChar(50)     ,
                ADD COLUMN      Backup1CarerLastname    VarChar(50)     ,
                ADD COLUMN      Backup1CarerPostcode    VarChar(4)      ,
                ADD COLUMN      Backup2CarerID          VarChar(30)     ,
                ADD COLUMN      Backup2CarerFirstname   VarChar(50)     ,
                ADD COLUMN      Backup2CarerLastname    VarChar(50)     ,
                ADD COLUMN      Backup2CarerPostcode    VarChar(4)      , 
                ADD COLUMN      Backup3CarerID          VarChar(30)     ,
                ADD COLUMN      Backup3CarerFirstname   VarChar(50)     ,
                ADD COLUMN      Backup3CarerLastname    VarChar(50)     ,
                ADD COLUMN      Backup3CarerPostcode    VarChar(4)      ,
                ADD COLUMN      CareProvision           VarChar(30)     ,
                ADD COLUMN      CareEnviromentName      VarChar(100)    ,
                ADD COLUMN      IARegion                VarChar(30)     ,
                ADD COLUMN      IPFirstName             VarChar(50)     ,
                ADD COLUMN      IPLastName              VarChar(50)     ,
                ADD COLUMN      IAOrgName               VarChar(100) ")
            txtUpdateMessage.Text &= vbCrLf & "ISCase Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "ISCase Table - Failed"
        End Try

        Application.DoEvents()

        Try
            ' HoursClaimed and HoursPaid are six-character text, while GSTExclusiveAmount is
            ' Decimal(10, 4). A value such as '12.50' fits the hours columns, but a
            ' seven-character value such as '100.125' does not.
            Vars.gblDBConnector.CreateTable("ISCaseClaim", "ISCaseClaimGuid")
            ' WeekEnding and YearWeek are independent columns, so an insert has to fill both for
            ' them to agree. ISCaseID, CCBApprovalID and ISCaseClaimID are each limited to 15
            ' characters.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE ISCaseClaim
                ADD COLUMN      ISCaseID            VarChar(15)     ,
                ADD COLUMN      CCBApprovalID       VarChar(15)     ,
                ADD COLUMN      ISCaseClaimID       VarChar(15)     ,
                ADD COLUMN      ServiceProviderISCaseClaimReference    VarChar(50)  ,
                ADD COLUMN      WeekEnding          DateTime        ,
                ADD COLUMN      YearWeek            VarChar(4)      ,
                ADD COLUMN      ISPaymentType       VarChar(30)     ,
                ADD COLUMN      ServiceProvision    VarChar(30)     ,
                ADD COLUMN      HoursClaimed        VarChar(6)      ,
                ADD COLUMN      HoursPaid           VarChar(6)      ,
                ADD COLUMN      GSTExclusiveAmount  Decimal(10, 4)  ,
                ADD COLUMN      ISCaseClaimStatus   VarChar(30)     ,
                ADD COLUMN      CreateDate          DateTime        ,
                ADD COLUMN      CancelDate          DateTime        ,
                ADD COLUMN      UpdatedSince        DateTime        ,
                ADD COLUMN      ServiceId           VarChar(50)     ")
            txtUpdateMessage.Text &= vbCrLf & " ISCaseClaim Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " ISCaseClaim Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' DayOfCare is text of up to 30 characters, so it cannot be compared directly with the
            ' Integer DayOfWeekNo in BookingsTemplate. The hour fields, MaximumHrsForSetting and
            ' DayHours, are also text.
            Vars.gblDBConnector.CreateTable("ISCaseHours", "ISCaseHoursGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE ISCaseHours 
                ADD COLUMN      ISCaseID                VarChar(15)     ,
                ADD COLUMN      FACSIAEnrolmentID       VarChar(50)     ,
                ADD COLUMN      DayOfCare               VarChar(30)     ,
                ADD COLUMN      PaymentType             VarChar(30)     ,
                ADD COLUMN      VariableWeek            VarChar(30)     ,
                ADD COLUMN      MaximumHrsForSetting    VarChar(6)      ,
                ADD COLUMN      DayHours                VarChar(10)     ,
                ADD COLUMN      ServiceId               VarChar(50)    ")
            txtUpdateMessage.Text &= vbCrLf & " ISCaseHours Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " ISCaseHours Table - Failed"
        End Try

        Application.DoEvents()
        Try
            ' Payment is the only Integer column. Hours, Tolerance and Balance are ten-character
            ' text, so sorting rows by Balance orders them as strings, with '100' before '20'.
            Vars.gblDBConnector.CreateTable("ISCasePaymentType", "ISCasePaymentTypeGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE ISCasePaymentType 
                ADD COLUMN      ISCaseID            VarChar(15)     ,
                ADD COLUMN      FACSIAEnrolmentID   VarChar(50)     ,
                ADD COLUMN      Payment             Integer         ,
                ADD COLUMN      PaymentType         VarChar(30)     ,
                ADD COLUMN      Period              VarChar(30)     ,
                ADD COLUMN      Hours               VarChar(10)     ,
                ADD COLUMN      Tolerance           VarChar(10)     ,
                ADD COLUMN      Balance             VarChar(10)     ,
                ADD COLUMN      ServiceId           VarChar(50) ")
            txtUpdateMessage.Text &= vbCrLf & " ISCasePaymentType Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " ISCasePaymentType Table - Failed"
        End Try

        Application.DoEvents()
        Try
            ' PrimaryCarer defaults to 0, so an inserted carer is not marked primary unless the
            ' flag is set. The schema does not limit how many rows can have PrimaryCarer = 1.
            Vars.gblDBConnector.CreateTable("ISCarers", "ISCarersGuid")
            ' PostCode is four characters, the same width as the carer postcodes in ISCase.
            ' SPPersonnelID allows 30 characters.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE ISCarers
                ADD COLUMN      PrimaryCarer    TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      SPPersonnelID   VarChar(30) ,
                ADD COLUMN      FirstName       VarChar(50) ,
                ADD COLUMN      LastName        VarChar(50) ,
                ADD COLUMN      PostCode        VarChar(4)  ")
            txtUpdateMessage.Text &= vbCrLf & " ISCarers Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " ISCarers Table - Failed"
        End Try

        Application.DoEvents()
        Try
            ' Each row holds a name with an Integer ID and Type. ListFamily below refers to these
            ' rows through both ListGuid and ListID, so both identifiers have to be filled in when
            ' a list row is written.
            Vars.gblDBConnector.CreateTable("List", "ListGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE List
                ADD COLUMN      ID      Integer     ,
                ADD COLUMN      Name    VarChar(50) ,
                ADD COLUMN      Type    Integer ")
            txtUpdateMessage.Text &= vbCrLf & " List Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " List Table - Failed"
        End Try

        Application.DoEvents()
        Try
            ' This link table holds both an Integer ID and a Guid for the list and for the family,
            ' plus ChildGuid. Nothing keeps ListID and ListGuid consistent with each other, so a
            ' writer that sets one has to set the other for the same list.
            Vars.gblDBConnector.CreateTable("ListFamily", "ListFamilyGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE ListFamily 
                ADD COLUMN      ID          Integer     ,
                ADD COLUMN      ListGuid    VarChar(50) ,
                ADD COLUMN      ListID      Integer     ,
                ADD COLUMN      FamilyID    Integer     ,
                ADD COLUMN      FamilyGuid  VarChar(50) ,
                ADD COLUMN      ChildGuid   VarChar(50)  ")
            txtUpdateMessage.Text &= vbCrLf & " ListFamily Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " ListFamily Table - Failed"
        End Try
        Application.DoEvents()

        Try
            ' There is one text column for each day from Monday to Sunday. YearWeek is VarChar(50)
            ' here, wider than the four characters used elsewhere.
            Vars.gblDBConnector.CreateTable("KMOasisAttendances", "KMOasisAttendancesGuid")
            ' The contact fields repeat those of Families, but every phone here is VarChar(50) and
            ' there are no flag columns, so all values arrive as text. GuardiansEmail is the
            ' widest field at 100 characters.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE KMOasisAttendances 
                ADD COLUMN      ChildID                     VarChar(50)    ,
                ADD COLUMN      FirstName                   VarChar(50)    ,
                ADD COLUMN      Surname                     VarChar(50)    ,
                ADD COLUMN      ClassID                     VarChar(50)    ,
                ADD COLUMN      ChildsName                  VarChar(50)    ,
                ADD COLUMN      ClassName                   VarChar(50)    ,
                ADD COLUMN      YearWeek                    VarChar(50)    ,
                ADD COLUMN      MondayBooked                VarChar(50)    ,
                ADD COLUMN      TuesdayBooked               VarChar(50)    ,
                ADD COLUMN      WednesdayBooked             VarChar(50)    ,
                ADD COLUMN      ThursdayBooked              VarChar(50)    ,
                ADD COLUMN      FridayBooked                VarChar(50)    ,
                ADD COLUMN      SaturdayBooked              VarChar(50)    ,
                ADD COLUMN      SundayBooked                VarChar(50)    ,
                ADD COLUMN      GuardiansEmail              VarChar(100)   ,
                ADD COLUMN      GuardiansFirstName          VarChar(50)    ,
                ADD COLUMN      GuardiansSurname            VarChar(50)    ,
                ADD COLUMN      GuardiansHomePhone          VarChar(50)    ,
                ADD COLUMN      GuardiansMobilePhone        VarChar(50)    ,
                ADD COLUMN      PartnersFirstName           VarChar(50)    ,
                ADD COLUMN      PartnersSurname             VarChar(50)    ,
                ADD COLUMN      PartnersPhone1              VarChar(50)    ,
                ADD COLUMN      EmergenceyContact1Name      VarChar(50)    ,
                ADD COLUMN      EmergenceyContact1Phone1    VarChar(50)    ,
                ADD COLUMN      EmergenceyContact1Phone2    VarChar(50)    ,
                ADD COLUMN      EmergenceyContact2Name      VarChar(50)    ,
                ADD COLUMN      EmergenceyContact2Phone1    VarChar(50)    ,
                ADD COLUMN      EmergenceyContact2Phone2    VarChar(50)    ,
                ADD COLUMN      EmergenceyContact3Name      VarChar(50)    ,
                ADD COLUMN      EmergenceyContact3Phone1    VarChar(50)    ,
                ADD COLUMN      EmergenceyContact3Phone2    VarChar(50)    ,
                ADD COLUMN      SoftwareReference           VarChar(100)  ")
            txtUpdateMessage.Text &= vbCrLf & " Oasis Attendances Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "  Oasis Attendances Table - Failed"
        End Try
        Application.DoEvents()

        Try
            ' Each day's Booked column is paired with a Reference column, seven of each. ChildGuid
            ' and ClassGuid sit beside the text ChildID. The day and reference columns are all
            ' VarChar(50).
            Vars.gblDBConnector.CreateTable("KMOasisKioskBooking", "KMOasisKioskBookingGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE KMOasisKioskBooking 
                ADD COLUMN      ChildGuid                   VarChar(50) ,
                ADD COLUMN      ChildID                     VarChar(50) ,
                ADD COLUMN      FirstName                   VarChar(50) ,
                ADD COLUMN      Surname                     VarChar(50) ,
                ADD COLUMN      ChildsName                  VarChar(50) ,
                ADD COLUMN      ClassGuid                   VarChar(50) ,
                ADD COLUMN      ClassName                   VarChar(50) ,
                ADD COLUMN      YearWeek                    VarChar(50) ,
                ADD COLUMN      MondayBooked                VarChar(50) ,
                ADD COLUMN      TuesdayBooked               VarChar(50) ,
                ADD COLUMN      WednesdayBooked             VarChar(50) ,
                ADD COLUMN      ThursdayBooked              VarChar(50) ,
                ADD COLUMN      FridayBooked                VarChar(50) ,
                ADD COLUMN      SaturdayBooked              VarChar(50) ,
                ADD COLUMN      SundayBooked                VarChar(50) ,
                ADD COLUMN      MondayReference             VarChar(50) ,
                ADD COLUMN      TuesdayReference            VarChar(50) ,
                ADD COLUMN      WednesdayReference          VarChar(50) ,
                ADD COLUMN      ThursdayReference           VarChar(50) ,
                ADD COLUMN      FridayReference             VarChar(50) ,
                ADD COLUMN      SaturdayReference           VarChar(50) ,
                ADD COLUMN      SundayReference             VarChar(50) ,
                ADD COLUMN      GuardiansFirstName          VarChar(50) ,   
                ADD COLUMN      GuardiansSurname            VarChar(50) ,
                ADD COLUMN      GuardiansEmail              VarChar(100),
                ADD COLUMN      GuardiansHomePhone          VarChar(50) ,
                ADD COLUMN      GuardiansMobilePhone        VarChar(50) ,
                ADD COLUMN      PartnersFirstName           VarChar(50) ,
                ADD COLUMN      PartnersSurname             VarChar(50) ,
                ADD COLUMN      PartnersPhone1              VarChar(50) ,
                ADD COLUMN      EmergenceyContact1Name      VarChar(50) ,
                ADD COLUMN      EmergenceyContact1Phone1    VarChar(50) ,
                ADD COLUMN      EmergenceyContact1Phone2    VarChar(50) ,
                ADD COLUMN      EmergenceyContact2Name      VarChar(50) ,
                ADD COLUMN      EmergenceyContact2Phone1    VarChar(50) ,
                ADD COLUMN      EmergenceyContact2Phone2    VarChar(50) ,
                ADD COLUMN      EmergenceyContact3Name      VarChar(50) ,
                ADD COLUMN      EmergenceyContact3Phone1    VarChar(50) ,
                ADD COLUMN      EmergenceyContact3Phone2    VarChar(50) ")
            txtUpdateMessage.Text &= vbCrLf & " KMOasis Kiosk Booking Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " KMOasis Kiosk Booking Table - Failed"
        End Try
        Application.DoEvents()

        Try
            ' DateOfBirth is VarChar(20) text rather than DateTime, so any age or date-range query
            ' has to convert it first. STR_TO_DATE returns NULL for text it cannot read in the
            ' given format.
            Vars.gblDBConnector.CreateTable("KMOasisChildrensDetails", "KMOasisChildrensDetailsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE KMOasisChildrensDetails
                ADD COLUMN      ChildID                     VarChar(50)     ,
                ADD COLUMN      FirstName                   VarChar(50)     ,
                ADD COLUMN      Surname                     VarChar(50)     ,
                ADD COLUMN      DateOfBirth                 VarChar(20)     ,
                ADD COLUMN      GuardiansFirstName          VarChar(50)     ,
                ADD COLUMN      GuardiansSurname            VarChar(50)     ,
                ADD COLUMN      GuardiansEmail              VarChar(100)    ,
                ADD COLUMN      GuardiansHomePhone          VarChar(50)     ,
                ADD COLUMN      GuardiansMobilePhone        VarChar(50)     ,
                ADD COLUMN      PartnersFirstName           VarChar(50)     ,
                ADD COLUMN      PartnersSurname             VarChar(50)     ,
                ADD COLUMN      PartnersPhone1              VarChar(50)     ,
                ADD COLUMN      EmergenceyContact1Name      VarChar(50)     ,
                ADD COLUMN      EmergenceyContact1Phone1    VarChar(50)     ,
                ADD COLUMN      EmergenceyContact1Phone2    VarChar(50)     ,
                ADD COLUMN      EmergenceyContact2Name      VarChar(50)     ,
                ADD COLUMN      EmergenceyContact2Phone1    VarChar(50)     ,
                ADD COLUMN      EmergenceyContact2Phone2    VarChar(50)     ,
                ADD COLUMN      EmergenceyContact3Name      VarChar(50)     ,
                ADD COLUMN      EmergenceyContact3Phone1    VarChar(50)     ,
                ADD COLUMN      EmergenceyContact3Phone2    VarChar(50)     ")
            txtUpdateMessage.Text &= vbCrLf & " KMOasis Childrens Details Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " KMOasis Childrens Details Table - Failed"
        End Try
        Application.DoEvents()

        Try
            ' ChildID, ClassID and SessionID are Integer here, while KMOasisAttendances stores
            ' ChildID and ClassID as 50-character text. Matching rows across the two tables relies
            ' on MySQL converting the text side to a number, so '0042' equals 42.
            Vars.gblDBConnector.CreateTable("KMOasisImported", "KMOasisImportedGuid")
            ' Cost is Decimal(10, 4). Jet defaults to 0, so an imported row does not have Jet set
            ' unless the insert names it. AttendanceDate keeps both a date and a time.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE KMOasisImported 
                ADD COLUMN      AttendanceDate      DateTime        ,
                ADD COLUMN      ChildID             Integer         ,
                ADD COLUMN      ChildsName          VarChar(50)     ,
                ADD COLUMN      DayOfAttendance     VarChar(50)     ,
                ADD COLUMN      ClassRoom           VarChar(50)     ,
                ADD COLUMN      ClassID             Integer         ,
                ADD COLUMN      SessionID           Integer         ,
                ADD COLUMN      SessionName         VarChar(50)     ,
                ADD COLUMN      Cost                Decimal(10, 4)  ,
                ADD COLUMN      Jet                 TinyInt(1) NULL DEFAULT '0' ")
            txtUpdateMessage.Text &= vbCrLf & " KMOasis Imported Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " KMOasis Imported Table - Failed"
        End Try
        Application.DoEvents()

        Try
            ' HasBeenViewed starts at 0, so every inserted message has the flag clear until it is
            ' updated. PCFrom and PCTo are four-character text and compare as strings, which
            ' follows numeric order only when both values have the same length.
            Vars.gblDBConnector.CreateTable("KMMessages", "KMMessagesGuid")
            ' MessageID, GroupID and CentreID are text of 50, 50 and 15 characters. ExpiryDate has
            ' no default, so a message inserted without it has ExpiryDate = NULL.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE KMMessages 
                ADD COLUMN      MessageID       VarChar(50)     , 
                ADD COLUMN      DatePosted      DateTime        ,
                ADD COLUMN      Category        VarChar(50)     ,
                ADD COLUMN      Subject         VarChar(100)    ,
                ADD COLUMN      Message         Mediumtext      ,
                ADD COLUMN      GroupID         VarChar(50)     ,
                ADD COLUMN      CentreID        VarChar(15)     ,
                ADD COLUMN      ExpiryDate      DateTime        ,
                ADD COLUMN      PCFrom          VarChar(4)      ,
                ADD COLUMN      PCTo            VarChar(4)      ,
                ADD COLUMN      HasBeenViewed   TinyInt(1) NULL DEFAULT '0' ")
            txtUpdateMessage.Text &= vbCrLf & " KMMessages Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " KMMessages Table - Failed"
        End Try

        Application.DoEvents()
        Try
            ' LogName, EMailAddress and Comments are each capped at 60 characters, so a longer
            ' comment is rejected or cut short, depending on SQL mode. LogType is an Integer whose
            ' values are not defined in this handler.
            Vars.gblDBConnector.CreateTable("LogFile", "LogFileGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE LogFile 
            ADD COLUMN  ID              Integer         ,
            ADD COLUMN  LogType         Integer         ,
            ADD COLUMN  LogName         VarChar(60)     ,
            ADD COLUMN  EMailAddress    VarChar(60)     ,
            ADD COLUMN  Comments        VarChar(60)     ,
            ADD COLUMN  LogDate         DateTime        ")
            txtUpdateMessage.Text &= vbCrLf & " LogFile Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " LogFile Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' There are two path columns of 128 characters each and a Locked flag that defaults to
            ' 0. A file path longer than 128 characters does not fit.
            Vars.gblDBConnector.CreateTable("Logos", "LogosGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Logos 
                ADD COLUMN  ID                  Integer                     ,
                ADD COLUMN  Locked              TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN  LocationReports     VarChar(128)                ,
                ADD COLUMN  LocationLogin       VarChar(128) ")
            txtUpdateMessage.Text &= vbCrLf & "Logos Tables"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Logos Tables - Failed"
        End Try
        Application.DoEvents()

        Try
            ' Type and Period are single characters. StartYearWeek and EndYearWeek use the
            ' four-character YearWeek width, so a BETWEEN test on them compares text, which
            ' matches numeric order only while both sides are exactly four characters.
            Vars.gblDBConnector.CreateTable("QKFSForecasts", "QKFSForecastsGuid")
            ' Simulate defaults to 0. Status allows 20 characters, and AgreementNumber and
            ' BeneficiaryAccountNumber allow 50 each. The 'Varchar' spelling is the same type as
            ' VarChar, because MySQL type names are case-insensitive.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE QKFSForecasts 
                ADD COLUMN  CentreGuid                  Varchar(50)         ,
                ADD COLUMN  SoftwareType                Varchar(50)         ,
                ADD COLUMN  Type                        Varchar(1)          ,
                ADD COLUMN  Period                      Varchar(1)          ,
                ADD COLUMN  StartYearWeek               Varchar(4)          ,
                ADD COLUMN  EndYearWeek                 Varchar(4)          ,
                ADD COLUMN  Year                        Varchar(4)          ,
                ADD COLUMN  AgreementNumber             Varchar(50)         ,
                ADD COLUMN  ForecastName                Varchar(50)         ,
                ADD COLUMN  YourDescription             Varchar(100)        ,
                ADD COLUMN  BeneficiaryAccountNumber    Varchar(50)         ,
                ADD COLUMN  Simulate                    TinyInt(1) NULL DEFAULT '0'   ,
                ADD COLUMN  Status                      Varchar(20)         ")
            txtUpdateMessage.Text &= vbCrLf & "QKFSForecasts Tables"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "QKFSForecasts Tables - Failed"
        End Try
        Application.DoEvents()

        Try
            ' The enrolment counts and programOutOfPocketFee are Integer, so a fee of 12.75
            ' written to programOutOfPocketFee is stored rounded to 13. programHours keeps two
            ' decimals.
            Vars.gblDBConnector.CreateTable("QKFSPrograms", "QKFSProgramsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE QKFSPrograms 
                ADD COLUMN  CentreGuid                      Varchar(50)       ,
                ADD COLUMN  ProgramId                       Varchar(50)       ,
                ADD COLUMN  programKnownEnrolments          Integer           ,
                ADD COLUMN  programUnknownEnrolments        Integer           ,
                ADD COLUMN  programUnknownKfsPlus           Integer           ,
                ADD COLUMN  programUnknownFtb               Integer           ,
                ADD COLUMN  programOutOfPocketFee           Integer           ,
                ADD COLUMN  programHours                    Decimal(10,2)      ")
            txtUpdateMessage.Text &= vbCrLf & "QKFSPrograms Tables"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "QKFSPrograms Tables - Failed"
        End Try
        Application.DoEvents()

        Try
            ' A forecast and a program are linked through two Guid columns, and Monday to Friday
            ' are marked with one character each. There are no Saturday or Sunday columns, unlike
            ' the seven-day KMOasis tables.
            Vars.gblDBConnector.CreateTable("QKFSProgramDays", "QKFSProgramDaysGuid")
            ' WeekNumber and PeriodNumber are Integer, while Year and YearWeek are four-character
            ' text, so sorting by Year compares strings. DisplayDates is free text of 50
            ' characters.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE QKFSProgramDays 
                ADD COLUMN  CentreGuid              Varchar(50)         ,
                ADD COLUMN  QKFSForecastGuid        Varchar(50)         ,
                ADD COLUMN  QKFSProgramGuid         Varchar(50)         ,
                ADD COLUMN  PeriodNumber            Integer             ,
                ADD COLUMN  Year                    Varchar(4)          ,
                ADD COLUMN  YearWeek                Varchar(4)          ,
                ADD COLUMN  WeekNumber              Integer             ,
                ADD COLUMN  DisplayDates            Varchar(50)         ,
                ADD COLUMN  Monday                  Varchar(1)          ,
                ADD COLUMN  Tuesday                 Varchar(1)          ,
                ADD COLUMN  Wednesday               Varchar(1)          ,
                ADD COLUMN  Thursday                Varchar(1)          ,
                ADD COLUMN  Friday                  Varchar(1)          ")
            txtUpdateMessage.Text &= vbCrLf & "QKFSProgramDays Tables"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "QKFSProgramDays Tables - Failed"
        End Try
        Application.DoEvents()

        Try
            ' The child link is called ChildrenGuid, the same name as the Children key column.
            ' ChildsFullName and ChildsDOB are stored copies, so they stay as written even if the
            ' child record changes later.
            Vars.gblDBConnector.CreateTable("QKFSProgramEnrolments", "QKFSProgramEnrolmentsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE QKFSProgramEnrolments 
                ADD COLUMN  CentreGuid              Varchar(50)       ,
                ADD COLUMN  ChildrenGuid            Varchar(50)       ,
                ADD COLUMN  QKFSProgramGuid         Varchar(50)       ,
                ADD COLUMN  ChildsFullName          Varchar(50)       ,
                ADD COLUMN  ChildsDOB               DateTime          ")
            txtUpdateMessage.Text &= vbCrLf & "QKFSProgramEnrolments Tables"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "QKFSProgramEnrolments Tables - Failed"
        End Try
        Application.DoEvents()

        Try
            ' This join table between forecasts and programs also stores both names as
            ' 50-character text. Renaming a forecast or a program leaves these copies unchanged
            ' unless they are updated as well.
            Vars.gblDBConnector.CreateTable("QKFSForecastPrograms", "QKFSForecastProgramsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE QKFSForecastPrograms 
                ADD COLUMN  CentreGuid              Varchar(50)       ,
                ADD COLUMN  QKFSForecastGuid        Varchar(50)       ,
                ADD COLUMN  QKFSProgramGuid         Varchar(50)       ,
                ADD COLUMN  QKFSForecastName        Varchar(50)       ,
                ADD COLUMN  QKFSProgramName         Varchar(50)        ")
            txtUpdateMessage.Text &= vbCrLf & "QKFSForecastPrograms Tables"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "QKFSForecastPrograms Tables - Failed"
        End Try
        Application.DoEvents()

        Try
            ' An employee is tied to a program through CentreEmployeesGuid, the key column name of
            ' CentreEmployees. The teacher's names and qualification fields are copied here, each
            ' limited to 50 characters, including teacherFullName.
            Vars.gblDBConnector.CreateTable("QKFSProgramTeachers", "QKFSProgramTeachersGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE QKFSProgramTeachers 
                ADD COLUMN  CentreGuid                          Varchar(50)       ,
                ADD COLUMN  CentreEmployeesGuid                 Varchar(50)       ,
                ADD COLUMN  QKFSProgramGuid                     Varchar(50)       ,
                ADD COLUMN  teacherNameFirst                    Varchar(50)       ,
                ADD COLUMN  teacherNameLast                     Varchar(50)       ,
                ADD COLUMN  teacherFullName                     Varchar(50)       ,
                ADD COLUMN  teacherQualificationStatus          Varchar(50)       ,
                ADD COLUMN  teacherQualificationDescription     Varchar(50)       ")
            txtUpdateMessage.Text &= vbCrLf & "QKFSProgramTeachers Tables"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "QKFSProgramTeachers Tables - Failed"
        End Try
        Application.DoEvents()


        Try
            ' ReceiptNo is a signed 32-bit Integer, up to 2147483647, and this ALTER gives it no
            ' unique index, so the schema allows two receipts to share a number. Reference holds
            ' only 20 characters, while EziPaymentReference allows 50.
            Vars.gblDBConnector.CreateTable("Receipt", "ReceiptGuid")
            ' Printed defaults to 0. The table holds the payer both as FamilyGuid text and as an
            ' Integer FamilyID, and PaymentType as an Integer beside PaymentTypeGuid text. Nothing
            ' keeps these pairs consistent with each other.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Receipt
                ADD COLUMN      ID                  Integer         ,
                ADD COLUMN      ReceiptNo           Integer         ,
                ADD COLUMN      ReceiptDate         DateTime        ,
                ADD COLUMN      FamilyGuid          VarChar(50)     ,
                ADD COLUMN      PaymentTypeGuid     VarChar(50)     ,
                ADD COLUMN      Description         VarChar(50)     ,
                ADD COLUMN      TotalAmount         Decimal(10,4)   ,
                ADD COLUMN      Reference           VarChar(20)     ,
                ADD COLUMN      Printed             TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      YearWeek            VarChar(4)      ,
                ADD COLUMN      UserName            VarChar(50)     ,
                ADD COLUMN      EziPaymentReference VarChar(50)     ,
                ADD COLUMN      FamilyID            Integer         ,
                ADD COLUMN      PaymentType         Integer         ,
                ADD COLUMN      CentreGuid          VarChar(50)   ")
            txtUpdateMessage.Text &= vbCrLf & " Receipt Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " Receipt Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' Description allows 250 characters and GeneralReference 100. TotalAmount is
            ' Decimal(10,4), so the largest refund it can hold is 999999.9999.
            Vars.gblDBConnector.CreateTable("Refunds", "RefundsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Refunds
                ADD COLUMN      ID              Integer         ,
                ADD COLUMN      RefundNo        Integer         ,
                ADD COLUMN      RefundDate      DateTime        ,
                ADD COLUMN      FamilyGuid      VarChar(50)     ,
                ADD COLUMN      RefundTypeGuid  VarChar(50)     ,
                ADD COLUMN      RefundType      Integer         ,
                ADD COLUMN      Description     VarChar(250)    ,
                ADD COLUMN      TotalAmount     Decimal(10,4)   ,
                ADD COLUMN      YearWeek        VarChar(4)      ,
                ADD COLUMN      UsersName       VarChar(50)     ,
                ADD COLUMN      FamilyID        Integer         ,
                ADD COLUMN      CentreGuid      VarChar(50)     ,
                ADD COLUMN      GeneralReference   VarChar(100) ")
            txtUpdateMessage.Text &= vbCrLf & " Refunds Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " Refunds Table - Failed"
        End Try
        Application.DoEvents()


        Try
            ' Done defaults to 0, so a new reminder has the flag clear until it is set. RemindMeOn
            ' is a DateTime, so a query selecting rows for the current day has to compare the date
            ' part, for example DATE(RemindMeOn) = CURDATE(); otherwise it misses rows set for
            ' later in the day.
            Vars.gblDBConnector.CreateTable("Reminders", "RemindersGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Reminders
                ADD COLUMN      ID          Integer         ,
                ADD COLUMN      FamilyGuid  VarChar(50)     ,
                ADD COLUMN      ChildGuid   VarChar(50)     ,
                ADD COLUMN      TypeID      Integer         ,
                ADD COLUMN      RemindMeOn  DateTime        ,
                ADD COLUMN      Message     VarChar(250)    ,
                ADD COLUMN      Done        TinyInt(1) NULL DEFAULT '0' ")
            txtUpdateMessage.Text &= vbCrLf & " Reminders Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " Reminders Table - Failed"
        End Try

        Application.DoEvents()
        Try

            ' Besides its key, this table has only one column, SelectedGuid, so each row carries a
            ' single Guid value of up to 50 characters.
            Vars.gblDBConnector.CreateTable("ReportSelection", "ReportSelectionGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE ReportSelection
                ADD COLUMN      SelectedGuid    VarChar(50) ")
            txtUpdateMessage.Text &= vbCrLf & " Report Selection Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " Report Selection Table - Failed"
        End Try
        Application.DoEvents()

        Try
            ' Five morning and five afternoon flags cover Monday to Friday, each defaulting to 0,
            ' so a new row has no day set. Integer SchoolID and ChildID columns sit beside the
            ' SchoolGuid and ChildGuid text links.
            Vars.gblDBConnector.CreateTable("SchoolTransport", "SchoolTransportGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE SchoolTransport 
                ADD COLUMN      ID          Integer                     ,
                ADD COLUMN      AMMon       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      AMTue       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      AMWed       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      AMThu       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      AMFri       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      AMComment   VarChar(100)                ,
                ADD COLUMN      PMMon       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      PMTue       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      PMWed       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      PMThu       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      PMFri       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      PMComment   VarChar(100)                ,
                ADD COLUMN      ChildsName  VarChar(50)                 ,
                ADD COLUMN      CentreGuid  VarChar(50)                 ,
                ADD COLUMN      SchoolGuid  VarChar(50)                 ,
                ADD COLUMN      ChildGuid   VarChar(50)                 ,
                ADD COLUMN      SchoolID    Integer                     ,
                ADD COLUMN      ChildID     Integer ")
            txtUpdateMessage.Text &= vbCrLf & "SchoolTransport Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "SchoolTransport Table - Failed"
        End Try
        Application.DoEvents()

        Try
            ' IsCostPerHour, PupilFreeDay, Visible and ExcludeFromKiosk all default to 0. Start
            ' and Finish are DateTime and Hours is Decimal(10,4), and nothing ties Hours to the
            ' gap between Start and Finish, so a row can hold 3.5 hours with a four-hour span.
            Vars.gblDBConnector.CreateTable("Sessions", "SessionsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Sessions
                ADD COLUMN      CentreGuid          VarChar(50)     ,
                ADD COLUMN      ClassGuid           VarChar(50)     ,
                ADD COLUMN      Name                VarChar(50)     ,
                ADD COLUMN      Hours               Decimal(10,4)   ,
                ADD COLUMN      Cost                Decimal(10,4)   ,
                ADD COLUMN      IsCostPerHour       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      SubsidyID           Integer         ,
                ADD COLUMN      ClassID             Integer         ,
                ADD COLUMN      Start               DateTime        ,
                ADD COLUMN      Finish              DateTime        ,
                ADD COLUMN      PreSchool           VarChar(30)     ,
                ADD COLUMN      PupilFreeDay        TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      Visible             TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      ExcludeFromKiosk    TinyInt(1) NULL DEFAULT '0' ")
            txtUpdateMessage.Text &= vbCrLf & " Sessions Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " Sessions Table - Failed"
        End Try
        Application.DoEvents()

        Try
            ' VoucherActive defaults to 0, so an inserted voucher has the flag clear unless the
            ' insert sets it. StateApprovalNumber and CRN are each limited to 20 characters.
            Vars.gblDBConnector.CreateTable("StateVouchers", "StateVouchersGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE StateVouchers
                ADD COLUMN      CentreGuid          VarChar(50)     ,
                ADD COLUMN      ChildrenGuid        VarChar(50)     ,
                ADD COLUMN      VoucherDate         DateTime        ,
                ADD COLUMN      StateApprovalNumber VarChar(20)     ,
                ADD COLUMN      CRN                 VarChar(20)     ,
                ADD COLUMN      VoucherValue        Decimal(10,4)   ,
                ADD COLUMN      VoucherActive       TinyInt(1) NULL DEFAULT '0' ")
            txtUpdateMessage.Text &= vbCrLf & " State Vouchers Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " State Vouchers Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' This table refers to other rows by their key column names, AccountTransactionsGuid,
            ' StateVouchersGuid and ChildrenGuid, and to a receipt by both ReceiptGuid and the
            ' Integer ReceiptNumber. No success line is logged.
            Vars.gblDBConnector.CreateTable("StateVouchersSessions", "StateVouchersSessionsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE StateVouchersSessions
                ADD COLUMN      AccountTransactionsGuid VarChar(50)     ,
                ADD COLUMN      StateVouchersGuid       VarChar(50)     ,
                ADD COLUMN      ChildrenGuid            VarChar(50)     ,
                ADD COLUMN      SessionDate             DateTime        ,
                ADD COLUMN      ServiceType             VarChar(50)     ,
                ADD COLUMN      SessionGap              Decimal(10,4)   ,
                ADD COLUMN      VoucherAmount           Decimal(10,4)   ,
                ADD COLUMN      ReceiptGuid             VarChar(50)     ,
                ADD COLUMN      ReceiptNumber           Integer        ")
        Catch ex As Exception
            ' The failure line reads 'Vouchers Sessions' rather than the table name
            ' StateVouchersSessions, so a search of the log has to use that wording.
            txtUpdateMessage.Text &= vbCrLf & " Vouchers Sessions Table - Failed"
        End Try
        Application.DoEvents()

        Try
            ' There are three service flags and three matching approved-place counts. The counts
            ' are Integer with no default, so a row with a flag set but no count stored reads NULL
            ' places, not 0.
            Vars.gblDBConnector.CreateTable("Sustainability", "SustainabilityGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Sustainability
                ADD COLUMN      ID                  Integer         ,
                ADD COLUMN      Director            VarChar(50)     ,
                ADD COLUMN      Sponsor             VarChar(50)     ,
                ADD COLUMN      ProvideASC          TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      ProvideBSC          TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      ProvideVAC          TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      ASCApprovedPlaces   Integer         ,
                ADD COLUMN      BSCApprovedPlaces   Integer         ,
                ADD COLUMN      VACApprovedPlaces   Integer         ,
                ADD COLUMN      NotForProfit        TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      OtherServices       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      WhatOtherServices   VarChar(50) ")
            txtUpdateMessage.Text &= vbCrLf & " Sustainability Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " Sustainability Table - Failed"

        End Try
        Application.DoEvents()
        Try
            ' The key column is spelt thirdPartiesGuid with a lower-case t. MySQL matches column
            ' names without regard to case, so ThirdPartiesGuid in a query finds it. Columns named
            ' ThirdPartyGuid in other tables do not share its name, so joins have to name both
            ' columns.
            Vars.gblDBConnector.CreateTable("ThirdParties", "thirdPartiesGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE ThirdParties
                ADD COLUMN      ID   Integer                ,
                ADD COLUMN      Title   VarChar(10)         ,
                ADD COLUMN      FirstName   VarChar(30)     ,
                ADD COLUMN      Surname   VarChar(30)       ,
                ADD COLUMN      Street   VarChar(40)        ,
                ADD COLUMN      SuburbGuid   VarChar(50)    ,
                ADD COLUMN      LandPhone   VarChar(20)     ,
                ADD COLUMN      MobilePhone   VarChar(20)   ,
                ADD COLUMN      Organisation   VarChar(40)  ,
                ADD COLUMN      Email   VarChar(50)         ,
                ADD COLUMN      Visible   TinyInt(1) NULL DEFAULT '0' ")
            txtUpdateMessage.Text &= vbCrLf & " Third Parties Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " Third Parties Table - Failed"

        End Try
        Application.DoEvents()
        Try
            ' Login is 15 characters and Password1 is 20, so longer values do not fit. Supervisor
            ' and Visible default to 0, so a newly inserted user has neither flag set until it is
            ' updated.
            Vars.gblDBConnector.CreateTable("UserDetails", "UserDetailsGuid")
            ' The CCS name fields allow 100 characters each, far wider than Firstname and Surname
            ' at 25. CCSRoles and the three contact columns allow 255. LastMessageTimeStamp is
            ' text, not DateTime, so it sorts as a string.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE UserDetails
                ADD COLUMN      UserGuid                    VarChar(50)  ,
                ADD COLUMN      Login                       VarChar(15)  ,
                ADD COLUMN      Password1                   VarChar(20)  ,
                ADD COLUMN      Firstname                   VarChar(25)  ,
                ADD COLUMN      Surname                     VarChar(25)  ,
                ADD COLUMN      Supervisor                  TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      CCSPersonnelId              VarChar(20)  ,
                ADD COLUMN      CCSFirstname                VarChar(100) ,
                ADD COLUMN      CCSMiddlename               VarChar(100) ,
                ADD COLUMN      CCSLastname                 VarChar(100) ,
                ADD COLUMN      CCSDateOfBirth              DateTime     ,
                ADD COLUMN      CCSRoles                    VarChar(255) ,
                ADD COLUMN      ContactPhone                VarChar(255) ,
                ADD COLUMN      ContactMobile               VarChar(255) , 
                ADD COLUMN      ContactEmail                VarChar(255) ,
                ADD COLUMN      LastMessageTimeStamp        VarChar(50)  ,
                ADD COLUMN      Visible                     TinyInt(1) NULL DEFAULT '0' ")
            txtUpdateMessage.Text &= vbCrLf & " User Details Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " User Details Table - Failed"

        End Try
        Application.DoEvents()
        Try
            ' There are eight generic option columns, UserOption1 to UserOption8. UserOption7 is
            ' Mediumtext, UserOption6 and UserOption8 allow 100 characters, and the rest allow 50.
            ' The schema gives the columns no meaning, so what each holds is set only by the code
            ' that reads them.
            Vars.gblDBConnector.CreateTable("UserDefaults", "UserDefaultsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE UserDefaults 
                ADD COLUMN      UserCurrentLocation     VarChar(50)     ,
                ADD COLUMN      UserOption1             VarChar(50)     ,
                ADD COLUMN      UserOption2             VarChar(50)     ,
                ADD COLUMN      UserOption3             VarChar(50)     ,
                ADD COLUMN      UserOption4             VarChar(50)     ,
                ADD COLUMN      UserOption5             VarChar(50)     ,
                ADD COLUMN      UserOption6             VarChar(100)    ,
                ADD COLUMN      UserOption7             Mediumtext      ,
                ADD COLUMN      UserOption8             VarChar(100)  ")
            txtUpdateMessage.Text &= vbCrLf & " User Defaults Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " User Defaults Table - Failed"
        End Try

        Application.DoEvents()

        Try
            ' DayNumber is an Integer, and the session is identified by both SessionGuid and the
            ' Integer SessionID. ExistingChild defaults to 0. Comments is limited to 100
            ' characters.
            Vars.gblDBConnector.CreateTable("WaitingListDays", "WaitingListDaysGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE WaitingListDays 
                ADD COLUMN      ID              Integer         ,
                ADD COLUMN      ChildGuid       VarChar(50)     ,
                ADD COLUMN      PriorityGuid    VarChar(50)     ,
                ADD COLUMN      SessionGuid     VarChar(50)     ,
                ADD COLUMN      ChildID         Integer         ,
                ADD COLUMN      DayNumber       Integer         ,
                ADD COLUMN      SessionID       Integer         ,
                ADD COLUMN      ExistingChild   TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      Comments        VarChar(100)    ,
                ADD COLUMN      CentreGuid      VarChar(50)     ")
            txtUpdateMessage.Text &= vbCrLf & " Waiting ListDays Table "

        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " Waiting ListDays Table - Failed"

        End Try

        Application.DoEvents()
        Try
            ' Child names are capped at 20 characters, narrower than the 50 allowed in Children. A
            ' name always fits when moved from here to Children, but a name longer than 20
            ' characters in Children would not fit here.
            Vars.gblDBConnector.CreateTable("WaitingListPendingChildren", "WaitingListPendingChildrenGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE WaitingListPendingChildren
                ADD COLUMN      ID                  Integer         ,
                ADD COLUMN      PendingFamilyGuid   VarChar(50)     ,
                ADD COLUMN      ChildFirstName      VarChar(20)     ,
                ADD COLUMN      ChildLastName       VarChar(20)     ,
                ADD COLUMN      ChildDOB            DateTime        ,
                ADD COLUMN      ChildCRN            VarChar(20)     ,
                ADD COLUMN      DateRequired        DateTime        ,
                ADD COLUMN      ChildGender         VarChar(1)      ,
                ADD COLUMN      PriorityGuid        VarChar(50)     ,
                ADD COLUMN      DateApplied         DateTime        ,
                ADD COLUMN      WaitingListComments   Mediumtext  ")
            txtUpdateMessage.Text &= vbCrLf & " Pending Children Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " Pending Children Table - Failed"
        End Try

        Application.DoEvents()
        Try
            ' A pending child points to a row here through PendingFamilyGuid, which holds this
            ' table's key value. Parent names are 20 characters and ParentEmail is 50.
            Vars.gblDBConnector.CreateTable("WaitingListPendingFamilies", "WaitingListPendingFamiliesGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE WaitingListPendingFamilies
                ADD COLUMN      ID                  Integer         ,
                ADD COLUMN      ParentFirstName     VarChar(20)     ,
                ADD COLUMN      ParentLastName      VarChar(20)     ,
                ADD COLUMN      ParentDOB           DateTime        ,
                ADD COLUMN      ParentCRN           VarChar(20)     ,
                ADD COLUMN      ParentStreet        VarChar(40)     ,
                ADD COLUMN      ParentSuburbGuid    VarChar(50)     ,
                ADD COLUMN      ParentHomePhone     VarChar(20)     ,
                ADD COLUMN      ParentMobilePhone   VarChar(20)     ,
                ADD COLUMN      ParentEmail         VarChar(50)     ")
            txtUpdateMessage.Text &= vbCrLf & " Pending Families Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " Pending Families - Failed"
        End Try

        Application.DoEvents()

        Try
            ' DayOfWeek is an Integer, while VacancyAvailable is text of up to ten characters
            ' rather than a TinyInt flag, so any test on it compares strings rather than 0 and 1.
            Vars.gblDBConnector.CreateTable("MyChildVacancies", "MyChildVacanciesGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE MyChildVacancies
                    ADD COLUMN      DayOfWeek           Integer         ,
                    ADD COLUMN      VacancyAvailable    VarChar(10)     ,
                    ADD COLUMN      SessionType         VarChar(250)    ,
                    ADD COLUMN      VacancyType         VarChar(250)    ,
                    ADD COLUMN      AgeGroups           VarChar(250)    ,
                    ADD COLUMN      ListName            VarChar(100)  ")
            txtUpdateMessage.Text &= vbCrLf & " My Child Vacancies Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " My Child Vacancies Table - Failed"
        End Try
        Application.DoEvents()

        Try
            ' FeeUrlChecked defaults to 0. ContactWebsite allows 200 characters, while FeeUrl
            ' allows 100.
            Vars.gblDBConnector.CreateTable("MyChildDetails", "MyChildDetailsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE MyChildDetails
                ADD COLUMN      ContactPhone        VarChar(50)     ,
                ADD COLUMN      ContactMobile       VarChar(50)     ,
                ADD COLUMN      ContactEmail        VarChar(100)    ,
                ADD COLUMN      ContactWebsite      VarChar(200)    ,
                ADD COLUMN      FeeUrlChecked       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      FeeUrl              VarChar(100)  ")
            ' This step's log lines read ' ? Table' instead of the table name, so the
            ' MyChildDetails result appears under that label.
            txtUpdateMessage.Text &= vbCrLf & " ? Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " ? Table - Failed"
        End Try
        ' No DoEvents runs between the MyChildDetails step and this one, so the two steps run back
        ' to back without the log being repainted in between.
        Try
            ' OperationDay is an Integer, and OpenTime and CloseTime are ten-character text, so
            ' opening hours compare as strings. IsCentreOpen defaults to 0, so a new row starts
            ' with the flag clear.
            Vars.gblDBConnector.CreateTable("MyChildOperationalDetails", "MyChildOperationalDetailsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE MyChildOperationalDetails
                ADD COLUMN      OperationDay    Integer         ,
                ADD COLUMN      ServiceKey      VarChar(50)     ,
                ADD COLUMN      IsCentreOpen    TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      OpenTime        VarChar(10)     ,
                ADD COLUMN      CloseTime       VarChar(10)  ")
            txtUpdateMessage.Text &= vbCrLf & " MyChildOperational Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " MyChildOperational Table - Failed"
        End Try

        Application.DoEvents()
        Try
            ' FeeKey allows 100 characters, FeeAmount is Decimal(10,4), and InclusionKey is text
            ' of 50.
            Vars.gblDBConnector.CreateTable("MyChildFeeDetails", "MyChildFeeDetailsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE MyChildFeeDetails 
                ADD COLUMN      FeeKey          VarChar(100)    ,
                ADD COLUMN      SessionType     VarChar(50)     ,
                ADD COLUMN      AgeGroup        VarChar(50)     ,
                ADD COLUMN      FeeAmount       Decimal(10,4)   ,
                ADD COLUMN      InclusionKey    VarChar(50)  ")
            txtUpdateMessage.Text &= vbCrLf & " MyChildFeeDetails Table "
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & " MyChildFeeDetails Table - Failed"
        End Try
        Application.DoEvents()
        ' Tables that the program uses and no other step creates, with the columns of their
        ' DevelopmentDataSet tables (KMOasis and SystemSettings: the columns the code reads).
        Try
            ' This is the largest ALTER in the handler, about a hundred columns in one statement,
            ' so if any one of them already exists, none are added. The columns repeat in sets
            ' with BSC, ASC and Vac suffixes beside an unsuffixed set, so a new per-type column
            ' needs one entry in each set.
            Vars.gblDBConnector.CreateTable("CCBSummary", "CCBSummaryGuid")
            ' ChgDate and ChgUser come first here and in most of the tables that follow. ChgUser
            ' is an Integer, unlike the UserName text columns in the earlier tables. Modified
            ' defaults to 0, and WarningCodes is 20 characters.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCBSummary 
                ADD COLUMN ID                        Integer ,
                ADD COLUMN ChgDate                   DateTime ,
                ADD COLUMN ChgUser                   Integer ,
                ADD COLUMN ChildGuid                 VarChar(50) ,
                ADD COLUMN FamilyGuid                VarChar(50) ,
                ADD COLUMN ChildID                   Integer ,
                ADD COLUMN YearWeek                  VarChar(4) ,
                ADD COLUMN FamilyID                  Integer ,
                ADD COLUMN NominatedCCBHours         Decimal(10,4) ,
                ADD COLUMN EstimateGCCB              TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN HigherJetRate             TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN CCBPercentage             Decimal(10,4) ,
                ADD COLUMN ExtendedHoursReason       Integer ,
                ADD COLUMN CCBSpecialReason          Integer ,
                ADD COLUMN WeeklyHours               Decimal(10,4) ,
                ADD COLUMN WeeklyFee                 Decimal(10,4) ,
                ADD COLUMN CCBAmount                 Decimal(10,4) ,
                ADD COLUMN JetHours                  Decimal(10,4) ,
                ADD COLUMN JetFees                   Decimal(10,4) ,
                ADD COLUMN JetAmount                 Decimal(10,4) ,
                ADD COLUMN CCRAmount                 Decimal(10,4) ,
                ADD COLUMN CCBSpecial                Decimal(10,4) ,
                ADD COLUMN SurchargesCCBYes          Decimal(10,4) ,
                ADD COLUMN SurchargesCCBNo           Decimal(10,4) ,
                ADD COLUMN CreditsCCBYes             Decimal(10,4) ,
                ADD COLUMN CreditsCCBNo              Decimal(10,4) ,
                ADD COLUMN AmountDue                 Decimal(10,4) ,
                ADD COLUMN AttendanceID              VarChar(15) ,
                ADD COLUMN ExcursionsCCBYes          Decimal(10,4) ,
                ADD COLUMN ExcursionsCCBNo           Decimal(10,4) ,
                ADD COLUMN WeeklyHoursBSC            Decimal(10,4) ,
                ADD COLUMN WeeklyFeeBSC              Decimal(10,4) ,
                ADD COLUMN JetHoursBSC               Decimal(10,4) ,
                ADD COLUMN JetFeesBSC                Decimal(10,4) ,
                ADD COLUMN JetAmountBSC              Decimal(10,4) ,
                ADD COLUMN CCBAmountBSC              Decimal(10,4) ,
                ADD COLUMN CCRAmountBSC              Decimal(10,4) ,
                ADD COLUMN CCBSpecialBSC             Decimal(10,4) ,
                ADD COLUMN SurchargesCCBYesBSC       Decimal(10,4) ,
                ADD COLUMN SurchargesCCBNoBSC        Decimal(10,4) ,
                ADD COLUMN CreditsCCBYesBSC          Decimal(10,4) ,
                ADD COLUMN CreditsCCBNoBSC           Decimal(10,4) ,
                ADD COLUMN AmountDueBSC              Decimal(10,4) ,
                ADD COLUMN AttendanceIDBSC           VarChar(15) ,
                ADD COLUMN ExcursionsCCBYesBSC       Decimal(10,4) ,
                ADD COLUMN ExcursionsCCBNoBSC        Decimal(10,4) ,
                ADD COLUMN ExtendedHoursReasonBSC    Integer ,
                ADD COLUMN WeeklyHoursASC            Decimal(10,4) ,
                ADD COLUMN WeeklyFeeASC              Decimal(10,4) ,
                ADD COLUMN JetHoursASC               Decimal(10,4) ,
                ADD COLUMN JetFeesASC                Decimal(10,4) ,
                ADD COLUMN JetAmountASC              Decimal(10,4) ,
                ADD COLUMN CCBAmountASC              Decimal(10,4) ,
                ADD COLUMN CCRAmountASC              Decimal(10,4) ,
                ADD COLUMN CCBSpecialASC             Decimal(10,4) ,
                ADD COLUMN SurchargesCCBYesASC       Decimal(10,4) ,
                ADD COLUMN SurchargesCCBNoASC        Decimal(10,4) ,
                ADD COLUMN CreditsCCBYesASC          Decimal(10,4) ,
                ADD COLUMN CreditsCCBNoASC           Decimal(10,4) ,
                ADD COLUMN AmountDueASC              Decimal(10,4) ,
                ADD COLUMN AttendanceIDASC           VarChar(15) ,
                ADD COLUMN ExcursionsCCBYesASC       Decimal(10,4) ,
                ADD COLUMN ExcursionsCCBNoASC        Decimal(10,4) ,
                ADD COLUMN ExtendedHoursReasonASC    Integer ,
                ADD COLUMN WeeklyHoursVac            Decimal(10,4) ,
                ADD COLUMN WeeklyFeeVac              Decimal(10,4) ,
                ADD COLUMN JetHoursVac               Decimal(10,4) ,
                ADD COLUMN JetFeesVac                Decimal(10,4) ,
                ADD COLUMN JetAmountVac              Decimal(10,4) ,
                ADD COLUMN CCBAmountVac              Decimal(10,4) ,
                ADD COLUMN CCRAmountVac              Decimal(10,4) ,
                ADD COLUMN CCBSpecialVac             Decimal(10,4) ,
                ADD COLUMN SurchargesCCBYesVAC       Decimal(10,4) ,
                ADD COLUMN SurchargesCCBNoVAC        Decimal(10,4) ,
                ADD COLUMN CreditsCCBYesVAC          Decimal(10,4) ,
                ADD COLUMN CreditsCCBNoVAC           Decimal(10,4) ,
                ADD COLUMN AmountDueVac              Decimal(10,4) ,
                ADD COLUMN AttendanceIDVac           VarChar(15) ,
                ADD COLUMN ExcursionsCCBYesVAC       Decimal(10,4) ,
                ADD COLUMN ExcursionsCCBNoVAC        Decimal(10,4) ,
                ADD COLUMN ExtendedHoursReasonVAC    Integer ,
                ADD COLUMN SiblingsInOtherCare       Integer ,
                ADD COLUMN SchoolAge                 TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN AmountPaid                Decimal(10,4) ,
                ADD COLUMN RefundGiven               Decimal(10,4) ,
                ADD COLUMN Modified                  TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN ReceiptNo                 Integer ,
                ADD COLUMN CentreID                  Integer ,
                ADD COLUMN PartTimeLoading           Decimal(10,4) ,
                ADD COLUMN SchoolAgePercent          Decimal(10,4) ,
                ADD COLUMN BSCApproved               TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN ASCApproved               TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN VACApproved               TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN EstimateCCR               TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN EstimateCCR50             TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN CCMSPaymentReceived       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN CCMSPaymentReceivedBefore TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN CCMSPaymentReceivedAfter  TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN CCMSPaymentReceivedVac    TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN ISSRecordPresent          TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN KFundingSchemeAmount      Decimal(10,4) ,
                ADD COLUMN KFundingSchemeHours       Decimal(10,4) ,
                ADD COLUMN WarningCodes              VarChar(20) ")
            txtUpdateMessage.Text &= vbCrLf & "CCBSummary Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCBSummary Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' Each row carries ReceiptNo and ReceiptAmount, its own AllocatedAmount, and Integer
            ' TransID and SummaryID links. Nothing in the schema requires the AllocatedAmount
            ' values for one ReceiptNo to add up to its ReceiptAmount.
            Vars.gblDBConnector.CreateTable("ReceiptAllocations", "ReceiptAllocationsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE ReceiptAllocations 
                ADD COLUMN ID              Integer ,
                ADD COLUMN ChgDate         DateTime ,
                ADD COLUMN ChgUser         Integer ,
                ADD COLUMN ReceiptNo       Integer ,
                ADD COLUMN ReceiptDate     DateTime ,
                ADD COLUMN ReceiptAmount   Decimal(10,4) ,
                ADD COLUMN FamilyID        Integer ,
                ADD COLUMN ChildID         Integer ,
                ADD COLUMN YearWeek        VarChar(4) ,
                ADD COLUMN Hours           Decimal(10,4) ,
                ADD COLUMN CCBAmount       Decimal(10,4) ,
                ADD COLUMN AllocatedAmount Decimal(10,4) ,
                ADD COLUMN TransID         Integer ,
                ADD COLUMN SummaryID       Integer ")
            txtUpdateMessage.Text &= vbCrLf & "ReceiptAllocations Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "ReceiptAllocations Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' Apart from its key, this table has a single DatabaseVersion column. CentreDetails
            ' also has a DatabaseVersion column, and nothing here keeps the two in step.
            ' Decimal(10,4) stores a value such as 1.5 as 1.5000.
            Vars.gblDBConnector.CreateTable("SystemSettings", "SystemSettingsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE SystemSettings 
                ADD COLUMN DatabaseVersion Decimal(10,4) ")
            txtUpdateMessage.Text &= vbCrLf & "SystemSettings Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "SystemSettings Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' Sixteen text columns are added. Email is 50 characters, narrower than the
            ' 100-character GuardiansEmail in the other KMOasis tables.
            Vars.gblDBConnector.CreateTable("KMOasis", "KMOasisGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE KMOasis 
                ADD COLUMN Surname              VarChar(50) ,
                ADD COLUMN FirstName            VarChar(50) ,
                ADD COLUMN ChildsName           VarChar(50) ,
                ADD COLUMN ClassName            VarChar(50) ,
                ADD COLUMN MondayBooked         VarChar(50) ,
                ADD COLUMN TuesdayBooked        VarChar(50) ,
                ADD COLUMN WednesdayBooked      VarChar(50) ,
                ADD COLUMN ThursdayBooked       VarChar(50) ,
                ADD COLUMN FridayBooked         VarChar(50) ,
                ADD COLUMN SaturdayBooked       VarChar(50) ,
                ADD COLUMN SundayBooked         VarChar(50) ,
                ADD COLUMN GuardiansFirstName   VarChar(50) ,
                ADD COLUMN GuardiansSurname     VarChar(50) ,
                ADD COLUMN GuardiansHomePhone   VarChar(50) ,
                ADD COLUMN GuardiansMobilePhone VarChar(50) ,
                ADD COLUMN Email                VarChar(50) ")
            txtUpdateMessage.Text &= vbCrLf & "KMOasis Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "KMOasis Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' ReturnCode is VarChar(3) here but Integer in CCMSPayments, so the same code is text
            ' in one table and a number in the other: '001' keeps its zeros here and becomes 1
            ' there.
            Vars.gblDBConnector.CreateTable("CCMSEnrolments", "CCMSEnrolmentsGuid")
            ' DisabledByUser defaults to 0. Name fields allow 50 characters, and both CRN columns
            ' allow 10. CCBPercentage keeps four decimals, so 85.5 is held as 85.5000.
            ' NannyHouseholdIncome and NannyApprovedHours are Integer, so fractional values
            ' written to them are rounded.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCMSEnrolments 
                ADD COLUMN ID                                Integer ,
                ADD COLUMN ChgDate                           DateTime ,
                ADD COLUMN ChgUser                           Integer ,
                ADD COLUMN TransactionId                     VarChar(36) ,
                ADD COLUMN ReturnCode                        VarChar(3) ,
                ADD COLUMN ReturnError                       VarChar(75) ,
                ADD COLUMN ReturnMessage                     VarChar(250) ,
                ADD COLUMN CCBApprovalID                     VarChar(15) ,
                ADD COLUMN FaCSIAEnrolmentID                 VarChar(15) ,
                ADD COLUMN ServiceProviderEnrolmentReference VarChar(50) ,
                ADD COLUMN Type                              VarChar(15) ,
                ADD COLUMN StartDate                         DateTime ,
                ADD COLUMN EndDate                           DateTime ,
                ADD COLUMN FormalisedDate                    DateTime ,
                ADD COLUMN DeemedExitDate                    DateTime ,
                ADD COLUMN Status                            VarChar(30) ,
                ADD COLUMN ChildCRN                          VarChar(10) ,
                ADD COLUMN ChildFirstName                    VarChar(50) ,
                ADD COLUMN ChildMiddleName                   VarChar(50) ,
                ADD COLUMN ChildLastName                     VarChar(50) ,
                ADD COLUMN ChildDateOfBirth                  DateTime ,
                ADD COLUMN ChildGender                       VarChar(1) ,
                ADD COLUMN ParentGuardianCRN                 VarChar(10) ,
                ADD COLUMN ParentGuardianFirstName           VarChar(50) ,
                ADD COLUMN ParentGuardianMiddleName          VarChar(50) ,
                ADD COLUMN ParentGuardianLastName            VarChar(50) ,
                ADD COLUMN ParentGuardianDateOfBirth         DateTime ,
                ADD COLUMN ParentGuardianGender              VarChar(1) ,
                ADD COLUMN CCBEligibleHours                  VarChar(6) ,
                ADD COLUMN CCBMethod                         VarChar(30) ,
                ADD COLUMN CCRMethod                         VarChar(30) ,
                ADD COLUMN CCBType                           VarChar(30) ,
                ADD COLUMN CCBPercentage                     Decimal(10,4) ,
                ADD COLUMN CCBParentChildStatus              VarChar(15) ,
                ADD COLUMN CCBParentChildStartDate           DateTime ,
                ADD COLUMN CCBDetailsUpdated                 DateTime ,
                ADD COLUMN YTDAbsences                       Integer ,
                ADD COLUMN RequestEnrolmentAdvance           VarChar(1) ,
                ADD COLUMN ServiceType                       VarChar(30) ,
                ADD COLUMN EnrolmentAdvanceAmount            Decimal(10,4) ,
                ADD COLUMN EnrolmentAdvanceStatus            VarChar(30) ,
                ADD COLUMN IndigenousStatus                  VarChar(30) ,
                ADD COLUMN ChildServiceClientID              VarChar(20) ,
                ADD COLUMN ParentGuardianServiceClientID     VarChar(20) ,
                ADD COLUMN AuthorisedPersonFirstName         VarChar(50) ,
                ADD COLUMN AuthorisedPersonLastName          VarChar(50) ,
                ADD COLUMN AuthorisedPersonId                VarChar(20) ,
                ADD COLUMN ChildID                           Integer ,
                ADD COLUMN FamilyID                          Integer ,
                ADD COLUMN DisabledByUser                    TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN Disability                        VarChar(1) ,
                ADD COLUMN DisablityEffectiveDate            DateTime ,
                ADD COLUMN SpecialNeeds                      VarChar(1) ,
                ADD COLUMN SpecialNeedsEffectiveDate         DateTime ,
                ADD COLUMN JetDetailsExist                   VarChar(1) ,
                ADD COLUMN JFAEligibilityDetailsRequest      VarChar(1) ,
                ADD COLUMN NannyEligibilityId                VarChar(15) ,
                ADD COLUMN NannyApplicationReferenceNumber   VarChar(15) ,
                ADD COLUMN NannyEligibilityStatus            VarChar(30) ,
                ADD COLUMN NannyEligibilityEffectiveDate     DateTime ,
                ADD COLUMN NannyHouseholdIncome              Integer ,
                ADD COLUMN NannyApprovedHours                Integer ,
                ADD COLUMN NannyCurrentSubsidyPercentage     Decimal(10,4) ,
                ADD COLUMN NannyEligibilityUpdated           VarChar(19) ")
            txtUpdateMessage.Text &= vbCrLf & "CCMSEnrolments Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCMSEnrolments Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' This step must run before the CCMSAttendanceTemp step below, which copies this
            ' table's structure. If this step's CreateTable fails, the copy fails too. If only the
            ' ALTER fails, the copy gets just the columns that exist at that point.
            Vars.gblDBConnector.CreateTable("CCMSAttendance", "CCMSAttendanceGuid")
            ' Hour counts such as ChargedStandardHours and CCBTotalHours are VarChar(6) text,
            ' while fee and reduction amounts are Decimal(10,4). Summing the hour columns relies
            ' on MySQL's text-to-number conversion, so '12.5' counts as 12.5 and an empty string
            ' as 0.
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCMSAttendance 
                ADD COLUMN ID                                   Integer ,
                ADD COLUMN ChgDate                              DateTime ,
                ADD COLUMN ChgUser                              Integer ,
                ADD COLUMN CCBApprovalId                        VarChar(15) ,
                ADD COLUMN FaCSIAEnrolmentID                    VarChar(15) ,
                ADD COLUMN FaCSIAAttendanceID                   VarChar(15) ,
                ADD COLUMN ServiceProviderAttendanceReference   VarChar(50) ,
                ADD COLUMN ServiceProviderAttendanceBatchNumber VarChar(30) ,
                ADD COLUMN WeekEnding                           DateTime ,
                ADD COLUMN ServiceExempt                        VarChar(30) ,
                ADD COLUMN FeeForChargedStandardHours           Decimal(10,4) ,
                ADD COLUMN FeeForChargedNonStandardHours        Decimal(10,4) ,
                ADD COLUMN CertifiedStandardHourlyRate          Decimal(10,4) ,
                ADD COLUMN CertifiedNonStandardHourlyRate       Decimal(10,4) ,
                ADD COLUMN FeeForChargedAllStandardHours        Decimal(10,4) ,
                ADD COLUMN TotalFee                             Decimal(10,4) ,
                ADD COLUMN ChargedStandardHours                 VarChar(6) ,
                ADD COLUMN ChargedNonStandardHours              VarChar(6) ,
                ADD COLUMN IncreaseEntitlementReason            VarChar(30) ,
                ADD COLUMN IncreaseHoursReason                  VarChar(30) ,
                ADD COLUMN NumberofAbsences                     Integer ,
                ADD COLUMN ClaimedPeriodsOf24HourCare           Integer ,
                ADD COLUMN ChargedJFAStandardHours              VarChar(6) ,
                ADD COLUMN ChargedJFANonStandardHours           VarChar(6) ,
                ADD COLUMN FeeForChargedJFAStandardHours        Decimal(10,4) ,
                ADD COLUMN FeeForChargedJFANonStandardHours     Decimal(10,4) ,
                ADD COLUMN FeeForAllChargedJFAHours             Decimal(10,4) ,
                ADD COLUMN TotalJFAFee                          Decimal(10,4) ,
                ADD COLUMN CCBSchoolChild                       VarChar(1) ,
                ADD COLUMN ClaimedMultipleChildCount            Integer ,
                ADD COLUMN NominatedHours                       VarChar(6) ,
                ADD COLUMN AttendanceStatus                     VarChar(30) ,
                ADD COLUMN CCBPaymentStatus                     VarChar(30) ,
                ADD COLUMN JFAPaymentStatus                     VarChar(30) ,
                ADD COLUMN CentrelinkInterfaceStatus            VarChar(30) ,
                ADD COLUMN CCBTotalFeeReduction                 Decimal(10,4) ,
                ADD COLUMN CCRTotalFeeReduction                 Decimal(10,4) ,
                ADD COLUMN CCBAdjustments                       Decimal(10,4) ,
                ADD COLUMN CCBPayToService                      Decimal(10,4) ,
                ADD COLUMN CCRPayToService                      Decimal(10,4) ,
                ADD COLUMN JFATotalEntitlement                  Decimal(10,4) ,
                ADD COLUMN JFAAdjustments                       Decimal(10,4) ,
                ADD COLUMN JFAPayToService                      Decimal(10,4) ,
                ADD COLUMN CCBTotalHours                        VarChar(6) ,
                ADD COLUMN JFATotalHours                        VarChar(6) ,
                ADD COLUMN CCBType                              VarChar(30) ,
                ADD COLUMN CCBMethod                            VarChar(30) ,
                ADD COLUMN CCBPercentage                        Decimal(10,4) ,
                ADD COLUMN CCBStandardHoursFeeReduction         Decimal(10,4) ,
                ADD COLUMN CCBNonStandardHoursFeeReduction      Decimal(10,4) ,
                ADD COLUMN CCBStandardHours                     VarChar(6) ,
                ADD COLUMN CCBNonStandardHours                  VarChar(6) ,
                ADD COLUMN CCBCalculationDetails                VarChar(200) ,
                ADD COLUMN CCBIneligible                        VarChar(1) ,
                ADD COLUMN CCBIneligibleReason                  VarChar(200) ,
                ADD COLUMN CCBLDCPartTimeRate                   Decimal(10,4) ,
                ADD COLUMN CCBNumberofAbsencesPaid              Integer ,
                ADD COLUMN CCBPeriodof24HourCarePaid            Integer ,
                ADD COLUMN CCBMultipleChildCount                Integer ,
                ADD COLUMN JFAStandardHoursEntitlement          Decimal(10,4) ,
                ADD COLUMN JFANonStandardHoursEntitlement       Decimal(10,4) ,
                ADD COLUMN JFAStandardHours                     VarChar(6) ,
                ADD COLUMN JFANonStandardHours                  VarChar(6) ,
                ADD COLUMN JFACalculationDetails                VarChar(200) ,
                ADD COLUMN JFAIneligible                        VarChar(1) ,
                ADD COLUMN JFAIneligibleReason                  VarChar(200) ,
                ADD COLUMN YTDAbsences                          Integer ,
                ADD COLUMN CentrelinkProcessedDate              DateTime ,
                ADD COLUMN CCBRecovery                          VarChar(30) ,
                ADD COLUMN DateUploaded                         DateTime ,
                ADD COLUMN RecoveryPlanDate                     DateTime ")
            txtUpdateMessage.Text &= vbCrLf & "CCMSAttendance Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCMSAttendance Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' CREATE TABLE ... LIKE copies the column and index definitions of CCMSAttendance but
            ' none of its rows. IF NOT EXISTS leaves an existing CCMSAttendanceTemp untouched,
            ' even if CCMSAttendance has gained columns since, so on a rerun the two tables can
            ' differ.
            Vars.gblDBConnector.ExecuteNonQuery("CREATE TABLE IF NOT EXISTS CCMSAttendanceTemp LIKE CCMSAttendance")
            ' CreateTrigger is given the source table's key column name, CCMSAttendanceGuid,
            ' because the LIKE copy keeps the source's column names; the copied table has no
            ' column called CCMSAttendanceTempGuid. This step calls CreateTrigger instead of
            ' CreateTable because the table itself comes from the copy.
            Vars.gblDBConnector.CreateTrigger("CCMSAttendanceTemp", "CCMSAttendanceGuid")
            txtUpdateMessage.Text &= vbCrLf & "CCMSAttendanceTemp Table"
        Catch ex As Exception
            ' A failure here can come from either the copy or the trigger call, and the log line
            ' does not say which. If the trigger call fails, the copied table stays in place.
            txtUpdateMessage.Text &= vbCrLf & "CCMSAttendanceTemp Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' Like CCMSAttendance, this step has to come before its Temp copy. Up to four TimeIn
            ' and TimeOut pairs are held as columns, with MoreThanFour as a one-character marker.
            ' A fifth pair would need new columns both here and, for an existing database, in the
            ' Temp copy.
            Vars.gblDBConnector.CreateTable("CCMSSessions", "CCMSSessionsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCMSSessions 
                ADD COLUMN ID                              Integer ,
                ADD COLUMN ChgDate                         DateTime ,
                ADD COLUMN ChgUser                         Integer ,
                ADD COLUMN AttendanceID                    VarChar(15) ,
                ADD COLUMN ServiceProviderSessionReference VarChar(50) ,
                ADD COLUMN SessionDate                     DateTime ,
                ADD COLUMN SessionType                     VarChar(30) ,
                ADD COLUMN SessionHours                    VarChar(6) ,
                ADD COLUMN SessionStartTime                DateTime ,
                ADD COLUMN SessionEndTime                  DateTime ,
                ADD COLUMN AttendedHours                   VarChar(6) ,
                ADD COLUMN FeeCharged                      Decimal(10,4) ,
                ADD COLUMN AdditionalAbsenceReason         VarChar(30) ,
                ADD COLUMN JFASession                      VarChar(1) ,
                ADD COLUMN CarerID                         VarChar(30) ,
                ADD COLUMN TimeIn1                         DateTime ,
                ADD COLUMN TimeOut1                        DateTime ,
                ADD COLUMN TimeIn2                         DateTime ,
                ADD COLUMN TimeOut2                        DateTime ,
                ADD COLUMN TimeIn3                         DateTime ,
                ADD COLUMN TimeOut3                        DateTime ,
                ADD COLUMN TimeIn4                         DateTime ,
                ADD COLUMN TimeOut4                        DateTime ,
                ADD COLUMN MoreThanFour                    VarChar(1) ,
                ADD COLUMN Start24HrCarePeriod             VarChar(1) ,
                ADD COLUMN PreSchoolIndicator              VarChar(30) ,
                ADD COLUMN PreSchoolHours                  VarChar(6) ,
                ADD COLUMN ISCaseID                        VarChar(15) ")
            txtUpdateMessage.Text &= vbCrLf & "CCMSSessions Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCMSSessions Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' This follows the same pattern as CCMSAttendanceTemp: the copy takes the CCMSSessions
            ' columns, so the trigger call names CCMSSessionsGuid, and an existing
            ' CCMSSessionsTemp is kept rather than rebuilt.
            Vars.gblDBConnector.ExecuteNonQuery("CREATE TABLE IF NOT EXISTS CCMSSessionsTemp LIKE CCMSSessions")
            Vars.gblDBConnector.CreateTrigger("CCMSSessionsTemp", "CCMSSessionsGuid")
            txtUpdateMessage.Text &= vbCrLf & "CCMSSessionsTemp Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCMSSessionsTemp Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' CCMSPaymentsLastTransfered is a DateTime stored on every payment row.
            ' PaymentOrRefund is 15-character text and OffsetIndicator is a single character, so
            ' both are compared as strings. FinancialYear is ten characters of text.
            Vars.gblDBConnector.CreateTable("CCMSPayments", "CCMSPaymentsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCMSPayments 
                ADD COLUMN ID                         Integer ,
                ADD COLUMN ChgDate                    DateTime ,
                ADD COLUMN ChgUser                    Integer ,
                ADD COLUMN TypeOfError                VarChar(30) ,
                ADD COLUMN TransactionID              VarChar(36) ,
                ADD COLUMN ReturnCode                 Integer ,
                ADD COLUMN ReturnError                VarChar(75) ,
                ADD COLUMN ReturnMessage              VarChar(250) ,
                ADD COLUMN LastPage                   VarChar(30) ,
                ADD COLUMN PaymentLineItemID          VarChar(15) ,
                ADD COLUMN ClearingNumber             VarChar(30) ,
                ADD COLUMN PayeeID                    VarChar(15) ,
                ADD COLUMN CCBApprovalId              VarChar(15) ,
                ADD COLUMN DatePaid                   DateTime ,
                ADD COLUMN FinancialYear              VarChar(10) ,
                ADD COLUMN InvoiceNumber              VarChar(50) ,
                ADD COLUMN OrganisationInvoiceNumber  VarChar(50) ,
                ADD COLUMN PaymentType                VarChar(30) ,
                ADD COLUMN RemittanceDescription      VarChar(250) ,
                ADD COLUMN ProcessingDate             DateTime ,
                ADD COLUMN GSTExclusiveAmount         Decimal(10,4) ,
                ADD COLUMN PaymentOrRefund            VarChar(15) ,
                ADD COLUMN OffsetIndicator            VarChar(1) ,
                ADD COLUMN EnrolmentID                VarChar(15) ,
                ADD COLUMN AttendanceID               VarChar(15) ,
                ADD COLUMN CCMSPaymentsLastTransfered DateTime ")
            txtUpdateMessage.Text &= vbCrLf & "CCMSPayments Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCMSPayments Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' Days is a single character and Comments allows 100. StartDate and EndDate are
            ' DateTime columns, and nothing requires EndDate to be later than StartDate.
            Vars.gblDBConnector.CreateTable("CCMSJFA", "CCMSJFAGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCMSJFA 
                ADD COLUMN ID                Integer ,
                ADD COLUMN ChgDate           DateTime ,
                ADD COLUMN ChgUser           Integer ,
                ADD COLUMN EnrolmentID       VarChar(15) ,
                ADD COLUMN EndDate           DateTime ,
                ADD COLUMN StartDate         DateTime ,
                ADD COLUMN Days              VarChar(1) ,
                ADD COLUMN Comments          VarChar(100) ,
                ADD COLUMN JFADetailsUpdated DateTime ")
            txtUpdateMessage.Text &= vbCrLf & "CCMSJFA Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCMSJFA Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' MessageID, SourceID and CCBApprovalID are 15 characters each. Generated,
            ' DateOfEffect and DateReceived are three separate DateTime columns with no defaults,
            ' so each is NULL unless it is written.
            Vars.gblDBConnector.CreateTable("CCMSMessages", "CCMSMessagesGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE CCMSMessages 
                ADD COLUMN ID            Integer ,
                ADD COLUMN ChgDate       DateTime ,
                ADD COLUMN ChgUser       Integer ,
                ADD COLUMN TransactionId VarChar(36) ,
                ADD COLUMN CCBApprovalID VarChar(15) ,
                ADD COLUMN MessageID     VarChar(15) ,
                ADD COLUMN Generated     DateTime ,
                ADD COLUMN Source        VarChar(30) ,
                ADD COLUMN SourceID      VarChar(15) ,
                ADD COLUMN Type          VarChar(30) ,
                ADD COLUMN DateOfEffect  DateTime ,
                ADD COLUMN Comments      VarChar(200) ,
                ADD COLUMN DateReceived  DateTime ")
            txtUpdateMessage.Text &= vbCrLf & "CCMSMessages Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "CCMSMessages Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' There are three address groups, service, operator and postal, each with lines of 60
            ' and 100 characters, a 50-character suburb, a 10-character state and a 30-character
            ' postcode. CCBPendingClosureDate is ten-character text rather than DateTime, so it
            ' sorts as text.
            Vars.gblDBConnector.CreateTable("Approvals_Centre", "Approvals_CentreGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Approvals_Centre 
                ADD COLUMN ID                       Integer ,
                ADD COLUMN ChgDate                  DateTime ,
                ADD COLUMN ChgUser                  Integer ,
                ADD COLUMN KmUserId                 Integer ,
                ADD COLUMN CCBApprovalID            VarChar(15) ,
                ADD COLUMN ServiceType              VarChar(30) ,
                ADD COLUMN ApprovalSourceSystemCode VarChar(30) ,
                ADD COLUMN CCBStartDate             DateTime ,
                ADD COLUMN CCBEndDate               DateTime ,
                ADD COLUMN CCBApprovalStatus        VarChar(30) ,
                ADD COLUMN CCBPendingClosureDate    VarChar(10) ,
                ADD COLUMN ServiceName              VarChar(255) ,
                ADD COLUMN ServiceAddress1          VarChar(60) ,
                ADD COLUMN ServiceAddress2          VarChar(100) ,
                ADD COLUMN ServiceSuburb            VarChar(50) ,
                ADD COLUMN ServiceState             VarChar(10) ,
                ADD COLUMN ServicePostcode          VarChar(30) ,
                ADD COLUMN ServiceABN               VarChar(11) ,
                ADD COLUMN ServicePhoneNumber       VarChar(30) ,
                ADD COLUMN ServiceFaxNumber         VarChar(40) ,
                ADD COLUMN ServiceEmail             VarChar(50) ,
                ADD COLUMN ServiceWebAddress        VarChar(255) ,
                ADD COLUMN OperatorName             VarChar(255) ,
                ADD COLUMN OperatorAddress1         VarChar(60) ,
                ADD COLUMN OperatorAddress2         VarChar(100) ,
                ADD COLUMN OperatorSuburb           VarChar(50) ,
                ADD COLUMN OperatorState            VarChar(10) ,
                ADD COLUMN OperatorPostcode         VarChar(30) ,
                ADD COLUMN PostalAddress1           VarChar(60) ,
                ADD COLUMN PostalAddress2           VarChar(100) ,
                ADD COLUMN PostalSuburb             VarChar(50) ,
                ADD COLUMN PostalState              VarChar(10) ,
                ADD COLUMN PostalPostcode           VarChar(30) ")
            txtUpdateMessage.Text &= vbCrLf & "Approvals_Centre Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Approvals_Centre Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' IsCurrent and AdditionalLevy default to 0, so a new header has neither flag set
            ' until it is updated. FeeHeaderRowID is 15 characters here but 30 in
            ' Approvals_FeesDetails, so every header value fits there, but not every value there
            ' fits here.
            Vars.gblDBConnector.CreateTable("Approvals_FeesHeader", "Approvals_FeesHeaderGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Approvals_FeesHeader 
                ADD COLUMN ID                              Integer ,
                ADD COLUMN ChgDate                         DateTime ,
                ADD COLUMN ChgUser                         Integer ,
                ADD COLUMN CCBApprovalID                   VarChar(15) ,
                ADD COLUMN UpdateAuthorisedPersonFirstName VarChar(50) ,
                ADD COLUMN UpdateAuthorisedPersonLastName  VarChar(50) ,
                ADD COLUMN UpdateAuthorisedPersonId        VarChar(20) ,
                ADD COLUMN FeeHeaderRowID                  VarChar(15) ,
                ADD COLUMN LastUpdatedOn                   DateTime ,
                ADD COLUMN DOE                             DateTime ,
                ADD COLUMN IsCurrent                       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN ExpiryDate                      DateTime ,
                ADD COLUMN TransportService                VarChar(30) ,
                ADD COLUMN EducationalPrograms             VarChar(30) ,
                ADD COLUMN ExcursionIncursion              VarChar(30) ,
                ADD COLUMN AdditionalComments              Integer ,
                ADD COLUMN AdditionalLevy                  TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN LevyAmount                      Decimal(10,4) ,
                ADD COLUMN Email                           VarChar(50) ,
                ADD COLUMN Phone                           VarChar(30) ,
                ADD COLUMN WebSite                         VarChar(100) ,
                ADD COLUMN MyChildContactPeronnelID        VarChar(15) ,
                ADD COLUMN AdditionalCommentsPublication   Mediumtext ,
                ADD COLUMN MyChildContactPersonnelId       VarChar(15) ,
                ADD COLUMN MyChildContactFirstname         VarChar(15) ,
                ADD COLUMN MyChildContactLastname          VarChar(50) ,
                ADD COLUMN MyChildContactPhone             VarChar(30) ,
                ADD COLUMN MyChildContactEmail             VarChar(50) ,
                ADD COLUMN FeeStatus                       VarChar(30) ")
            txtUpdateMessage.Text &= vbCrLf & "Approvals_FeesHeader Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Approvals_FeesHeader Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' Each row links to its header through FeeHeaderRowID and CCBApprovalID, both
            ' VarChar(30). The six meal and nappy flags default to 0. RateMin and RateMax are
            ' Decimal(10,4), and nothing requires RateMin to be the smaller of the two.
            Vars.gblDBConnector.CreateTable("Approvals_FeesDetails", "Approvals_FeesDetailsGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Approvals_FeesDetails 
                ADD COLUMN ID                   Integer ,
                ADD COLUMN ChgDate              DateTime ,
                ADD COLUMN ChgUser              Integer ,
                ADD COLUMN FeeDetailRowID       VarChar(15) ,
                ADD COLUMN AgeGroup             VarChar(30) ,
                ADD COLUMN Period               VarChar(30) ,
                ADD COLUMN RateMin              Decimal(10,4) ,
                ADD COLUMN RateMax              Decimal(10,4) ,
                ADD COLUMN NappiesIncluded      TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN BreakfastIncluded    TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN MorningTeaIncluded   TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN LunchIncluded        TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN AfternoonTeaIncluded TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN OtherMealsIncluded   TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN FeeHeaderRowID       VarChar(30) ,
                ADD COLUMN CCBApprovalID        VarChar(30) ")
            txtUpdateMessage.Text &= vbCrLf & "Approvals_FeesDetails Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Approvals_FeesDetails Table - Failed"
        End Try
        Application.DoEvents()
        Try
            ' IsContact, IsKeyPersonnel, IsAuthorisedPerson and IsCurrent all default to 0.
            ' KmUserId is an Integer and KMUserGuid is 50-character text, two separate ways of
            ' pointing to a user that the schema does not keep in step.
            Vars.gblDBConnector.CreateTable("Approvals_Users", "Approvals_UsersGuid")
            Vars.gblDBConnector.ExecuteNonQuery("ALTER TABLE Approvals_Users 
                ADD COLUMN ID                        Integer ,
                ADD COLUMN ChgDate                   DateTime ,
                ADD COLUMN ChgUser                   Integer ,
                ADD COLUMN KmUserId                  Integer ,
                ADD COLUMN CCBApprovalID             VarChar(15) ,
                ADD COLUMN DateOfEffect              DateTime ,
                ADD COLUMN IsCurrent                 TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN Status                    VarChar(30) ,
                ADD COLUMN SPPersonnelId             VarChar(20) ,
                ADD COLUMN CCMSPersonnelId           VarChar(20) ,
                ADD COLUMN NQAId                     VarChar(20) ,
                ADD COLUMN CarerCRN                  VarChar(10) ,
                ADD COLUMN Relationship              VarChar(30) ,
                ADD COLUMN CarerStatus               VarChar(30) ,
                ADD COLUMN StartDate                 DateTime ,
                ADD COLUMN EndDate                   DateTime ,
                ADD COLUMN Lastname                  VarChar(50) ,
                ADD COLUMN Firstname                 VarChar(50) ,
                ADD COLUMN Title                     VarChar(30) ,
                ADD COLUMN PositionType              VarChar(30) ,
                ADD COLUMN PositionTitle             VarChar(100) ,
                ADD COLUMN RoleOfContact             VarChar(30) ,
                ADD COLUMN DateOfBirth               DateTime ,
                ADD COLUMN EmailAddress              VarChar(50) ,
                ADD COLUMN Qualification1            VarChar(30) ,
                ADD COLUMN Qualification2            VarChar(30) ,
                ADD COLUMN Qualification3            VarChar(30) ,
                ADD COLUMN QualificationOther        VarChar(255) ,
                ADD COLUMN IsContact                 TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN IsKeyPersonnel            TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN IsAuthorisedPerson        TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN AuthorisationStatus       VarChar(255) ,
                ADD COLUMN AuthorisedPersonFirstname VarChar(50) ,
                ADD COLUMN AuthorisedPersonLastname  VarChar(50) ,
                ADD COLUMN AuthorisedPersonId        VarChar(20) ,
                ADD COLUMN PhoneNumber               VarChar(30) ,
                ADD COLUMN AddressLine1              VarChar(60) ,
                ADD COLUMN AddressLine2              VarChar(60) ,
                ADD COLUMN Suburb                    VarChar(50) ,
                ADD COLUMN State                     VarChar(10) ,
                ADD COLUMN Postcode                  VarChar(30) ,
                ADD COLUMN KMUserGuid                VarChar(50) ")
            txtUpdateMessage.Text &= vbCrLf & "Approvals_Users Table"
        Catch ex As Exception
            txtUpdateMessage.Text &= vbCrLf & "Approvals_Users Table - Failed"
        End Try
        ' This message is shown once every step has been tried, whether or not any of them failed,
        ' because each step catches its own exceptions. The outcome for each table has to be read
        ' from txtUpdateMessage, not from this box. MsgBox blocks the handler until the user
        ' dismisses it.
        MsgBox("Tables Completed")


    End Sub


End Class

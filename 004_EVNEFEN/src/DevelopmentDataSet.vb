' Keeps a set of typed table fields in step with the tables held in the base DataSet's Tables
' collection. InitVars goes through a fixed list of table names. It looks up each name, casts the
' result to that table's typed class and stores it in the matching field. When asked, it also has
' each table it found run its own InitVars. The fields are state held alongside the collection and
' go stale whenever tables are added, removed or replaced, until InitVars runs again. The method
' only reads the collection and never changes it.
Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Rebinds every cached table field to the table currently held in MyBase.Tables, looked up by
    ''' name. When initTable is True, it also has each bound table run its own InitVars to set up
    ''' its columns. Call it again after tables are added to, removed from or replaced in the
    ''' collection, or the fields keep pointing at the old table objects. A missing table is not an
    ''' error and leaves its field Nothing. A table stored under a listed name that is not of the
    ''' typed class makes CType throw InvalidCastException. That exception stops the method there,
    ''' so earlier blocks are already rebound and every later field keeps its previous value.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Tables("AbsencePeriods") returns Nothing when no table has that name, and CType of
        ' Nothing gives Nothing, so this line alone never fails for a missing table. The string
        ' must match the name the table was added under. If the table is renamed, the lookup
        ' misses and the field quietly becomes Nothing.
        Me.tableAbsencePeriods = CType(MyBase.Tables("AbsencePeriods"),AbsencePeriodsDataTable)
        ' With initTable False, only the table references are refreshed. Each table's own column
        ' setup is left as it was, so a table whose columns changed since its last InitVars still
        ' needs a call with True.
        If (initTable = true) Then
            ' This guard keeps a dataset that lacks this table from throwing
            ' NullReferenceException. Without it, one absent table would stop every later block
            ' from running.
            If (Not (Me.tableAbsencePeriods) Is Nothing) Then
                ' The field is assigned just above and this call goes through it, so the
                ' assignment must come first. Swapping the two lines would initialise the previous
                ' table object, or fail on Nothing.
                Me.tableAbsencePeriods.InitVars
            End If
        End If
        ' Every block follows the same three steps: look up by name, cast to the typed class, then
        ' run the table's InitVars only when initTable is True and the table exists. The blocks do
        ' not depend on each other's results, so their order only matters for how far the method
        ' gets if a cast throws.
        Me.tableAccountSummary = CType(MyBase.Tables("AccountSummary"),AccountSummaryDataTable)
        ' The two nested If statements work like a single AndAlso. The field is tested for Nothing
        ' only after initTable is known to be True, so with False the block ends right after the
        ' assignment.
        If (initTable = true) Then
            ' In VB, Is binds tighter than Not, so this line reads as Not (field Is Nothing). It
            ' is True exactly when a table was found under the name and cast successfully.
            If (Not (Me.tableAccountSummary) Is Nothing) Then
                Me.tableAccountSummary.InitVars
            End If
        End If
        ' Example: a collection that holds AccountSummary but not AccountTransactions leaves
        ' tableAccountSummary set and this field Nothing. With initTable True, only AccountSummary
        ' gets its InitVars call.
        Me.tableAccountTransactions = CType(MyBase.Tables("AccountTransactions"),AccountTransactionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccountTransactions) Is Nothing) Then
                Me.tableAccountTransactions.InitVars
            End If
        End If
        ' Each field is named table plus the lookup string, and each cast targets the lookup
        ' string plus DataTable, as with AllTransactions here. A typo in the quoted string alone
        ' still compiles and shows up only as a Nothing field.
        Me.tableAllTransactions = CType(MyBase.Tables("AllTransactions"),AllTransactionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAllTransactions) Is Nothing) Then
                Me.tableAllTransactions.InitVars
            End If
        End If
        ' The name lookup also accepts a table whose name differs only in letter case, provided it
        ' is the only such table. So a lone table named approvals_centre would be bound here. Two
        ' tables whose names differ only in case make the indexer throw ArgumentException instead
        ' of returning Nothing.
        Me.tableApprovals_Centre = CType(MyBase.Tables("Approvals_Centre"),Approvals_CentreDataTable)
        If (initTable = true) Then
            If (Not (Me.tableApprovals_Centre) Is Nothing) Then
                Me.tableApprovals_Centre.InitVars
            End If
        End If
        ' A name can repeat across table namespaces. If two tables called Approvals_FeesDetails
        ' sit in different namespaces, the name-only lookup cannot choose between them and throws
        ' instead of binding either one.
        Me.tableApprovals_FeesDetails = CType(MyBase.Tables("Approvals_FeesDetails"),Approvals_FeesDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableApprovals_FeesDetails) Is Nothing) Then
                Me.tableApprovals_FeesDetails.InitVars
            End If
        End If
        ' The collection rejects a second table with the same name and namespace. So each lookup
        ' yields at most one table, and a field can never have two candidates.
        Me.tableApprovals_FeesHeader = CType(MyBase.Tables("Approvals_FeesHeader"),Approvals_FeesHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableApprovals_FeesHeader) Is Nothing) Then
                Me.tableApprovals_FeesHeader.InitVars
            End If
        End If
        Me.tableApprovals_Users = CType(MyBase.Tables("Approvals_Users"),Approvals_UsersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableApprovals_Users) Is Nothing) Then
                Me.tableApprovals_Users.InitVars
            End If
        End If
        ' CType succeeds for a table whose runtime class is BondsDataTable or derives from it. A
        ' subclass stored under the name Bonds is therefore bound here with no change to this
        ' block.
        Me.tableBonds = CType(MyBase.Tables("Bonds"),BondsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBonds) Is Nothing) Then
                Me.tableBonds.InitVars
            End If
        End If
        ' BondsDeleted is a separate table with its own field. Binding one of the two says nothing
        ' about the other, so either can be Nothing while the other is set.
        Me.tableBondsDeleted = CType(MyBase.Tables("BondsDeleted"),BondsDeletedDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBondsDeleted) Is Nothing) Then
                Me.tableBondsDeleted.InitVars
            End If
        End If
        ' Trace with initTable False and a collection holding Bookings: the field gets the table
        ' and the outer If fails. No table's InitVars runs anywhere, so the whole call costs one
        ' lookup and one cast per block.
        Me.tableBookings = CType(MyBase.Tables("Bookings"),BookingsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBookings) Is Nothing) Then
                Me.tableBookings.InitVars
            End If
        End If
        Me.tableBookingsTemplate = CType(MyBase.Tables("BookingsTemplate"),BookingsTemplateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBookingsTemplate) Is Nothing) Then
                Me.tableBookingsTemplate.InitVars
            End If
        End If
        ' Nothing here writes to the collection. Calling the method several times in a row
        ' therefore binds each field to the same table every time.
        Me.tableCCBSummary = CType(MyBase.Tables("CCBSummary"),CCBSummaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCBSummary) Is Nothing) Then
                Me.tableCCBSummary.InitVars
            End If
        End If
        ' The CCMS blocks from here to CCMSSessions share no step. A missing CCMSAttendance does
        ' not affect CCMSEnrolments or any of the later blocks.
        Me.tableCCMSAttendance = CType(MyBase.Tables("CCMSAttendance"),CCMSAttendanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCMSAttendance) Is Nothing) Then
                Me.tableCCMSAttendance.InitVars
            End If
        End If
        Me.tableCCMSEnrolments = CType(MyBase.Tables("CCMSEnrolments"),CCMSEnrolmentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCMSEnrolments) Is Nothing) Then
                Me.tableCCMSEnrolments.InitVars
            End If
        End If
        Me.tableCCMSErrors = CType(MyBase.Tables("CCMSErrors"),CCMSErrorsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCMSErrors) Is Nothing) Then
                Me.tableCCMSErrors.InitVars
            End If
        End If
        Me.tableCCMSJFA = CType(MyBase.Tables("CCMSJFA"),CCMSJFADataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCMSJFA) Is Nothing) Then
                Me.tableCCMSJFA.InitVars
            End If
        End If
        Me.tableCCMSMessages = CType(MyBase.Tables("CCMSMessages"),CCMSMessagesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCMSMessages) Is Nothing) Then
                Me.tableCCMSMessages.InitVars
            End If
        End If
        ' With initTable True, this table's InitVars runs only after every block above has
        ' finished, including their InitVars calls, because the blocks run strictly one after
        ' another.
        Me.tableCCMSPayments = CType(MyBase.Tables("CCMSPayments"),CCMSPaymentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCMSPayments) Is Nothing) Then
                Me.tableCCMSPayments.InitVars
            End If
        End If
        Me.tableCCMSSessions = CType(MyBase.Tables("CCMSSessions"),CCMSSessionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCMSSessions) Is Nothing) Then
                Me.tableCCMSSessions.InitVars
            End If
        End If
        Me.tableCCSEnrolmentAdvances = CType(MyBase.Tables("CCSEnrolmentAdvances"),CCSEnrolmentAdvancesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSEnrolmentAdvances) Is Nothing) Then
                Me.tableCCSEnrolmentAdvances.InitVars
            End If
        End If
        ' Trace with initTable True, where CCSEnrolments is present and CCSEnrolmentAdvances is
        ' absent. The Advances field becomes Nothing and the inner If skips its InitVars. This
        ' block then binds and initialises CCSEnrolments as normal.
        Me.tableCCSEnrolments = CType(MyBase.Tables("CCSEnrolments"),CCSEnrolmentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSEnrolments) Is Nothing) Then
                Me.tableCCSEnrolments.InitVars
            End If
        End If
        Me.tableCCSEnrolmentSessions = CType(MyBase.Tables("CCSEnrolmentSessions"),CCSEnrolmentSessionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSEnrolmentSessions) Is Nothing) Then
                Me.tableCCSEnrolmentSessions.InitVars
            End If
        End If
        Me.tableCCSEnrolmentStatus = CType(MyBase.Tables("CCSEnrolmentStatus"),CCSEnrolmentStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSEnrolmentStatus) Is Nothing) Then
                Me.tableCCSEnrolmentStatus.InitVars
            End If
        End If
        Me.tableCCSPersonal = CType(MyBase.Tables("CCSPersonal"),CCSPersonalDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSPersonal) Is Nothing) Then
                Me.tableCCSPersonal.InitVars
            End If
        End If
        Me.tableCCSPersonalRole = CType(MyBase.Tables("CCSPersonalRole"),CCSPersonalRoleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSPersonalRole) Is Nothing) Then
                Me.tableCCSPersonalRole.InitVars
            End If
        End If
        Me.tableCCSPersonalWWCC = CType(MyBase.Tables("CCSPersonalWWCC"),CCSPersonalWWCCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSPersonalWWCC) Is Nothing) Then
                Me.tableCCSPersonalWWCC.InitVars
            End If
        End If
        Me.tableCCSSessionOfCareAttendance = CType(MyBase.Tables("CCSSessionOfCareAttendance"),CCSSessionOfCareAttendanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSSessionOfCareAttendance) Is Nothing) Then
                Me.tableCCSSessionOfCareAttendance.InitVars
            End If
        End If
        Me.tableCCSSessionOfCareOtherSubsidy = CType(MyBase.Tables("CCSSessionOfCareOtherSubsidy"),CCSSessionOfCareOtherSubsidyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSSessionOfCareOtherSubsidy) Is Nothing) Then
                Me.tableCCSSessionOfCareOtherSubsidy.InitVars
            End If
        End If
        Me.tableCCSSessionReportChangeReason = CType(MyBase.Tables("CCSSessionReportChangeReason"),CCSSessionReportChangeReasonDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSSessionReportChangeReason) Is Nothing) Then
                Me.tableCCSSessionReportChangeReason.InitVars
            End If
        End If
        ' Header and detail tables such as CCSSessionReportHeader and
        ' CCSSessionReportSessionOfCare are bound in separate blocks. This method creates no
        ' relation or constraint between them.
        Me.tableCCSSessionReportHeader = CType(MyBase.Tables("CCSSessionReportHeader"),CCSSessionReportHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSSessionReportHeader) Is Nothing) Then
                Me.tableCCSSessionReportHeader.InitVars
            End If
        End If
        Me.tableCCSSessionReportSessionOfCare = CType(MyBase.Tables("CCSSessionReportSessionOfCare"),CCSSessionReportSessionOfCareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSSessionReportSessionOfCare) Is Nothing) Then
                Me.tableCCSSessionReportSessionOfCare.InitVars
            End If
        End If
        Me.tableCCSSessionReportStatus = CType(MyBase.Tables("CCSSessionReportStatus"),CCSSessionReportStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSSessionReportStatus) Is Nothing) Then
                Me.tableCCSSessionReportStatus.InitVars
            End If
        End If
        ' CCSSessions is matched as a whole name. It is kept apart from the CCSSessionReport and
        ' CCSSessionOfCare tables above and from the plain Sessions table bound further down.
        Me.tableCCSSessions = CType(MyBase.Tables("CCSSessions"),CCSSessionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCSSessions) Is Nothing) Then
                Me.tableCCSSessions.InitVars
            End If
        End If
        Me.tableCentreDetails = CType(MyBase.Tables("CentreDetails"),CentreDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCentreDetails) Is Nothing) Then
                Me.tableCentreDetails.InitVars
            End If
        End If
        Me.tableChild_Immunisations = CType(MyBase.Tables("Child_Immunisations"),Child_ImmunisationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableChild_Immunisations) Is Nothing) Then
                Me.tableChild_Immunisations.InitVars
            End If
        End If
        Me.tableChildren = CType(MyBase.Tables("Children"),ChildrenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableChildren) Is Nothing) Then
                Me.tableChildren.InitVars
            End If
        End If
        Me.tableClassifications = CType(MyBase.Tables("Classifications"),ClassificationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClassifications) Is Nothing) Then
                Me.tableClassifications.InitVars
            End If
        End If
        ' Example with an empty Tables collection: every lookup returns Nothing and every field,
        ' including tableCustomReports, becomes Nothing. No table's InitVars runs, whatever
        ' initTable is.
        Me.tableCustomReports = CType(MyBase.Tables("CustomReports"),CustomReportsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCustomReports) Is Nothing) Then
                Me.tableCustomReports.InitVars
            End If
        End If
        Me.tableDeletedReceipts = CType(MyBase.Tables("DeletedReceipts"),DeletedReceiptsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDeletedReceipts) Is Nothing) Then
                Me.tableDeletedReceipts.InitVars
            End If
        End If
        Me.tableDeletedRefunds = CType(MyBase.Tables("DeletedRefunds"),DeletedRefundsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDeletedRefunds) Is Nothing) Then
                Me.tableDeletedRefunds.InitVars
            End If
        End If
        Me.tableDeposits = CType(MyBase.Tables("Deposits"),DepositsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDeposits) Is Nothing) Then
                Me.tableDeposits.InitVars
            End If
        End If
        Me.tableEntitlementAdjustments = CType(MyBase.Tables("EntitlementAdjustments"),EntitlementAdjustmentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEntitlementAdjustments) Is Nothing) Then
                Me.tableEntitlementAdjustments.InitVars
            End If
        End If
        ' When a table has been removed since the last call, its field is set to Nothing here
        ' rather than keeping the removed object. After the call, a removed EziPayment table can
        ' no longer be reached through this field.
        Me.tableEziPayment = CType(MyBase.Tables("EziPayment"),EziPaymentDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEziPayment) Is Nothing) Then
                Me.tableEziPayment.InitVars
            End If
        End If
        ' When Families has been replaced by a new FamiliesDataTable under the same name, this
        ' line points the field at the new object and drops the field's reference to the old one.
        Me.tableFamilies = CType(MyBase.Tables("Families"),FamiliesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFamilies) Is Nothing) Then
                Me.tableFamilies.InitVars
            End If
        End If
        Me.tableISCarers = CType(MyBase.Tables("ISCarers"),ISCarersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableISCarers) Is Nothing) Then
                Me.tableISCarers.InitVars
            End If
        End If
        ' The ISCase, ISCaseClaim, ISCaseHours and ISCasePaymentType blocks are four separate
        ' lookups. Any one of them can be absent while the others are still bound, because no
        ' block checks another block's result.
        Me.tableISCase = CType(MyBase.Tables("ISCase"),ISCaseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableISCase) Is Nothing) Then
                Me.tableISCase.InitVars
            End If
        End If
        Me.tableISCaseClaim = CType(MyBase.Tables("ISCaseClaim"),ISCaseClaimDataTable)
        If (initTable = true) Then
            If (Not (Me.tableISCaseClaim) Is Nothing) Then
                Me.tableISCaseClaim.InitVars
            End If
        End If
        Me.tableISCaseHours = CType(MyBase.Tables("ISCaseHours"),ISCaseHoursDataTable)
        If (initTable = true) Then
            If (Not (Me.tableISCaseHours) Is Nothing) Then
                Me.tableISCaseHours.InitVars
            End If
        End If
        Me.tableISCasePaymentType = CType(MyBase.Tables("ISCasePaymentType"),ISCasePaymentTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableISCasePaymentType) Is Nothing) Then
                Me.tableISCasePaymentType.InitVars
            End If
        End If
        Me.tableKMMessages = CType(MyBase.Tables("KMMessages"),KMMessagesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableKMMessages) Is Nothing) Then
                Me.tableKMMessages.InitVars
            End If
        End If
        Me.tableKMOasisAttendances = CType(MyBase.Tables("KMOasisAttendances"),KMOasisAttendancesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableKMOasisAttendances) Is Nothing) Then
                Me.tableKMOasisAttendances.InitVars
            End If
        End If
        Me.tableKMOasisChildrensDetails = CType(MyBase.Tables("KMOasisChildrensDetails"),KMOasisChildrensDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableKMOasisChildrensDetails) Is Nothing) Then
                Me.tableKMOasisChildrensDetails.InitVars
            End If
        End If
        Me.tableKMOasisImported = CType(MyBase.Tables("KMOasisImported"),KMOasisImportedDataTable)
        If (initTable = true) Then
            If (Not (Me.tableKMOasisImported) Is Nothing) Then
                Me.tableKMOasisImported.InitVars
            End If
        End If
        Me.tableKMOasisKioskBooking = CType(MyBase.Tables("KMOasisKioskBooking"),KMOasisKioskBookingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableKMOasisKioskBooking) Is Nothing) Then
                Me.tableKMOasisKioskBooking.InitVars
            End If
        End If
        ' The lookup key here is the plain name "List". A table must exist under exactly that name
        ' for this field to be set; a name that only contains it does not match.
        Me.tableList = CType(MyBase.Tables("List"),ListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableList) Is Nothing) Then
                Me.tableList.InitVars
            End If
        End If
        Me.tableListFamily = CType(MyBase.Tables("ListFamily"),ListFamilyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListFamily) Is Nothing) Then
                Me.tableListFamily.InitVars
            End If
        End If
        Me.tableLogFile = CType(MyBase.Tables("LogFile"),LogFileDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLogFile) Is Nothing) Then
                Me.tableLogFile.InitVars
            End If
        End If
        Me.tableLogos = CType(MyBase.Tables("Logos"),LogosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLogos) Is Nothing) Then
                Me.tableLogos.InitVars
            End If
        End If
        ' Example: if a plain DataTable were stored under Receipt, CType would throw here.
        ' tableReceipt and every field from tableReceiptAllocations to
        ' tableWaitingListPendingFamilies would keep their old values. The fields from
        ' tableAbsencePeriods through tableLogos would already hold the new ones.
        Me.tableReceipt = CType(MyBase.Tables("Receipt"),ReceiptDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReceipt) Is Nothing) Then
                Me.tableReceipt.InitVars
            End If
        End If
        Me.tableReceiptAllocations = CType(MyBase.Tables("ReceiptAllocations"),ReceiptAllocationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReceiptAllocations) Is Nothing) Then
                Me.tableReceiptAllocations.InitVars
            End If
        End If
        Me.tableRefunds = CType(MyBase.Tables("Refunds"),RefundsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRefunds) Is Nothing) Then
                Me.tableRefunds.InitVars
            End If
        End If
        Me.tableReminders = CType(MyBase.Tables("Reminders"),RemindersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReminders) Is Nothing) Then
                Me.tableReminders.InitVars
            End If
        End If
        ' initTable = true compares the Boolean with the literal True, which gives the same result
        ' as testing initTable directly. Every block reads the same parameter, so a single call
        ' initialises either every table it found or none of them.
        Me.tableReportSelection = CType(MyBase.Tables("ReportSelection"),ReportSelectionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportSelection) Is Nothing) Then
                Me.tableReportSelection.InitVars
            End If
        End If
        Me.tableSchoolTransport = CType(MyBase.Tables("SchoolTransport"),SchoolTransportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSchoolTransport) Is Nothing) Then
                Me.tableSchoolTransport.InitVars
            End If
        End If
        ' Sessions is a different table from CCMSSessions and CCSSessions. Each name is looked up
        ' separately, so all three fields can be bound at the same time.
        Me.tableSessions = CType(MyBase.Tables("Sessions"),SessionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSessions) Is Nothing) Then
                Me.tableSessions.InitVars
            End If
        End If
        Me.tableSignOnHeadings = CType(MyBase.Tables("SignOnHeadings"),SignOnHeadingsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSignOnHeadings) Is Nothing) Then
                Me.tableSignOnHeadings.InitVars
            End If
        End If
        Me.tableSustainability = CType(MyBase.Tables("Sustainability"),SustainabilityDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSustainability) Is Nothing) Then
                Me.tableSustainability.InitVars
            End If
        End If
        Me.tableTerms = CType(MyBase.Tables("Terms"),TermsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTerms) Is Nothing) Then
                Me.tableTerms.InitVars
            End If
        End If
        Me.tableThirdParties = CType(MyBase.Tables("ThirdParties"),ThirdPartiesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableThirdParties) Is Nothing) Then
                Me.tableThirdParties.InitVars
            End If
        End If
        ' Transactions is distinct from AccountTransactions and AllTransactions near the top. The
        ' three share no field and no lookup.
        Me.tableTransactions = CType(MyBase.Tables("Transactions"),TransactionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransactions) Is Nothing) Then
                Me.tableTransactions.InitVars
            End If
        End If
        Me.tableTransportBookings = CType(MyBase.Tables("TransportBookings"),TransportBookingsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransportBookings) Is Nothing) Then
                Me.tableTransportBookings.InitVars
            End If
        End If
        ' A table that sits in the collection under a name no block lists is ignored by this
        ' method, and no field refers to it.
        Me.tableUserDefaults = CType(MyBase.Tables("UserDefaults"),UserDefaultsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUserDefaults) Is Nothing) Then
                Me.tableUserDefaults.InitVars
            End If
        End If
        Me.tableUserDetails = CType(MyBase.Tables("UserDetails"),UserDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUserDetails) Is Nothing) Then
                Me.tableUserDetails.InitVars
            End If
        End If
        ' Vacancy and VacancyHeader are bound independently. If only one of the two tables is
        ' present, one field is set and the other is Nothing.
        Me.tableVacancy = CType(MyBase.Tables("Vacancy"),VacancyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVacancy) Is Nothing) Then
                Me.tableVacancy.InitVars
            End If
        End If
        Me.tableVacancyHeader = CType(MyBase.Tables("VacancyHeader"),VacancyHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVacancyHeader) Is Nothing) Then
                Me.tableVacancyHeader.InitVars
            End If
        End If
        Me.tableWaitingListDays = CType(MyBase.Tables("WaitingListDays"),WaitingListDaysDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWaitingListDays) Is Nothing) Then
                Me.tableWaitingListDays.InitVars
            End If
        End If
        Me.tableWaitingListPendingChildren = CType(MyBase.Tables("WaitingListPendingChildren"),WaitingListPendingChildrenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWaitingListPendingChildren) Is Nothing) Then
                Me.tableWaitingListPendingChildren.InitVars
            End If
        End If
        ' This is the last table bound. A new table needs its own field and its own block
        ' following these same steps, or its field stays Nothing even when the table is in the
        ' collection.
        Me.tableWaitingListPendingFamilies = CType(MyBase.Tables("WaitingListPendingFamilies"),WaitingListPendingFamiliesDataTable)
        ' Because initTable is tested inside each block rather than once at the top, this last
        ' table is still bound when initTable is False. Only its InitVars call is skipped.
        If (initTable = true) Then
            If (Not (Me.tableWaitingListPendingFamilies) Is Nothing) Then
                ' The method returns no value or status. A caller can find out which tables were
                ' found only by checking each field for Nothing after the call.
                Me.tableWaitingListPendingFamilies.InitVars
            End If
        End If
    End Sub
    
End Class

' Brings a MySQL database's table layout into line with the columns this program works with. It
' asks gblDBConnector to create each table from its name and a Guid column name, then calls
' AddField once per column. Everything runs inside one form method on the UI thread, which appends
' progress lines to txtUpdateMessage and calls Application.DoEvents so the text box repaints
' between steps. gblConnectionString is the shared input: it is handed to gblXMLDB and also opens
' a direct MySqlConnection that counts AccountSummary rows. Bonds is handled twice, through
' AddField and then through a raw ALTER TABLE statement inside its own Try.
Imports MySql.Data.MySqlClient

Partial Public Class frmUpdateDataStructure
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Runs as one straight sequence with no branching outside the two Try blocks, so each
  ''' CreateTable and AddField call below is made in the order written. An exception from any call
  ''' outside those Try blocks is not caught here and ends the method at that point, leaving later
  ''' tables untouched. The Function declares no return type and has no Return statement, so callers
  ''' get Nothing back. They see its effect only in the database and in txtUpdateMessage.
  ''' </summary>
  Private Function UpdateKMTables(Optional ByVal UpdateLevel As Integer = 0)
    '#####################################################################################################################
    'Transactions
    '#####################################################################################################################
    txtUpdateMessage.Text = "Opening Database"
    ' The global connection string is copied into gblXMLDB before any table work starts. The
    ' direct MySqlConnection opened further down reads the same gblConnectionString, so both point
    ' at one target.
    gblXMLDB.MainConnectionString = gblConnectionString
    ' The first message above is set with = rather than &=, so each run replaces whatever the text
    ' box held; every later message is appended with vbNewLine. DoEvents pumps the Windows message
    ' queue so the box actually repaints; without it the UI thread stays inside this method and
    ' nothing appears until it returns. Any other input queued for the form is also processed at
    ' each DoEvents call.
    System.Windows.Forms.Application.DoEvents()
    '#####################################################################################################################
    txtUpdateMessage.Text &= vbNewLine & "Account Summary Table"
    ' The AccountSummary schema calls come before the row count further down. That count therefore
    ' runs after CreateTable and all AddField calls for this table have returned.
    System.Windows.Forms.Application.DoEvents()
    ' CreateTable receives the table name and a Guid column name. In this routine that second name
    ' is the table name followed by Guid, except for Families, which uses FamilyGuid, and
    ' ThirdParties, which differs only in the case of its first letter.
    gblDBConnector.CreateTable("AccountSummary", "AccountSummaryGuid")                        'CHECKED - LIVE - 
    ' AddField's arguments are column name, table name, ColType and a size. VarChar columns pass
    ' their character width as the size; Integer, Boolean, Date and Memo columns mostly pass 0.
    ' Many tables here, this one included, carry an integer ID column alongside their Guid column.
    gblDBConnector.AddField("ID", "AccountSummary", ColType.Integer, 0)
    gblDBConnector.AddField("ChildGuid", "AccountSummary", ColType.VarChar, 50)
    ' ChildGuid, FamilyGuid and CentreGuid are 50-character text columns with the same names and
    ' widths used in AccountTransactions, Bonds and many later tables. FamilyGuid is also the
    ' exact Guid column name given to CreateTable for Families, so rows here line up with a family
    ' by an identically named column.
    gblDBConnector.AddField("FamilyGuid", "AccountSummary", ColType.VarChar, 50)
    gblDBConnector.AddField("CentreGuid", "AccountSummary", ColType.VarChar, 50)
    ' YearWeek is four characters wide here. It has the same width in AccountTransactions,
    ' JobKeeperAllowance, CentreDetails, ISCaseClaim, Receipt, Refunds, Transactions and the two
    ' CCS session tables. The KMOasisAttendances and KMOasisKioskBooking tables give it 50, so a
    ' value copied from those into this column must still fit in four characters.
    gblDBConnector.AddField("YearWeek", "AccountSummary", ColType.VarChar, 4)
    ' One weekly hours column per suffix: CBC, BSC, ASC and VAC. The BSC, ASC and VAC suffixes
    ' reappear in Sustainability's Provide and ApprovedPlaces columns. Hours use ColType.Currency,
    ' the same type as the money columns, rather than Integer.
    gblDBConnector.AddField("WeeklySessionHoursCBC", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("WeeklySessionHoursBSC", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("WeeklySessionHoursASC", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("WeeklySessionHoursVAC", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("WeeklyFee", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("WeeklyISHours", "AccountSummary", ColType.Currency, 8)
    ' CCSAmount has the same name in AccountTransactions and CCSSessionCareSummary. A change to
    ' its type or size here therefore has two like-named counterparts to keep in step.
    gblDBConnector.AddField("CCSAmount", "AccountSummary", ColType.Currency, 8)
    ' Surcharges, credits and excursions are each held as a CCSYes and CCSNo pair of Currency
    ' columns, splitting one kind of charge into two stored amounts rather than one.
    gblDBConnector.AddField("SurchargesCCSYes", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("SurchargesCCSNo", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("CreditsCCSYes", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("CreditsCCSNo", "AccountSummary", ColType.Currency, 8)
    ' AmountDue and AmountPaid sit beside RefundGiven as separate Currency columns. Nothing in
    ' this routine ties their values together; any balance between them is left to the code that
    ' writes the rows.
    gblDBConnector.AddField("AmountDue", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("ExcursionsCCSYes", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("ExcursionsCCSNo", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("AmountPaid", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("RefundGiven", "AccountSummary", ColType.Currency, 8)
    ' ReceiptNo is an Integer column, matching the Integer ReceiptNo columns in Receipt and
    ' DeletedReceipts and the Integer ReceiptNumber in StateVouchersSessions.
    gblDBConnector.AddField("ReceiptNo", "AccountSummary", ColType.Integer, 0)
    gblDBConnector.AddField("ISSRecordPresent", "AccountSummary", ColType.Boolean, 0)
    ' KFundingSchemeAmount and KFundingSchemeHours pair a money figure with an hours figure, both
    ' as Currency. AccountTransactions holds a KFundingScheme Boolean and a KFundingSchemeAmount
    ' per transaction.
    gblDBConnector.AddField("KFundingSchemeAmount", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("KFundingSchemeHours", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("ThirdPartyAmount", "AccountSummary", ColType.Currency, 8)
    ' FamilyPercentage, FamilyMaximumHours and FamilyWithholdingPercentage form the same
    ' three-part shape found in CCSEnrolments and in Children, under different names.
    ' CCSEnrolments uses EntitlementPercentage, EntitlementMaximumHours and
    ' EntitlementWithholding. Children uses ChildEstimatedPercentage, ChildEstimatedHours and
    ' ChildEntitlementWithholdingPercentage.
    gblDBConnector.AddField("FamilyPercentage", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("FamilyMaximumHours", "AccountSummary", ColType.Currency, 8)
    gblDBConnector.AddField("FamilyWithholdingPercentage", "AccountSummary", ColType.Currency, 8)
    ' CCSAttendancesStatus is free text up to 50 characters, the same width as
    ' KioskAttendanceStatus and KioskBookingStatus in AccountTransactions.
    gblDBConnector.AddField("CCSAttendancesStatus", "AccountSummary", ColType.VarChar, 50)
    '#####################################################################################################################
    Dim lngExistingRecords As Integer
    ' This connection is separate from gblDBConnector and is built from gblConnectionString
    ' directly. It is declared before the Try so the Finally clause can reach it whether Open
    ' succeeds or throws.
    Dim con As New MySqlConnection(gblConnectionString)
    Try
      ' Opening inside the Try means a refused connection or a bad connection string lands in the
      ' empty Catch instead of ending the method.
      con.Open()
      ' SELECT * returns every column of every row; only the number of rows is kept afterwards.
      Dim query As String = " SELECT * FROM AccountSummary "
      Dim cmd As New MySqlCommand(query, con)
      ' ExecuteReader hands back a forward-only reader on the open connection. That reader must be
      ' drained or closed before the connection can run another command.
      Dim reader As MySqlDataReader = cmd.ExecuteReader
      Dim table As New DataTable
      ' DataTable.Load reads the whole result set into memory, so the count below is known only
      ' once every row has been pulled. With 1,200 rows in AccountSummary, all 1,200 are loaded
      ' and lngExistingRecords becomes 1200.
      table.Load(reader)
      lngExistingRecords = table.Rows.Count
      ' The reader is closed only on the success path. If Load throws first, the reader stays open
      ' until the Finally clause disposes the connection, which closes it along with any open
      ' reader.
      reader.Close()
    Catch ex As Exception
    Finally
      ' Finally runs on both paths, so the connection is released whether the count worked or not.
      ' The Catch above is empty, so a failure here writes nothing to txtUpdateMessage and the
      ' routine moves straight on to AccountTransactions.
      con.Dispose()
    End Try

    '#####################################################################################################################
    txtUpdateMessage.Text &= vbNewLine & "Account Transactions Table"
    ' AccountTransactions gets the longest column list in the routine. Several of its names, such
    ' as SessionTimeIN, SessionType, ThirdPartyGuid, TypeOfCare, EnrolmentGuid, ISHours and
    ' AdditionalFeeGuid, also appear in BookingsTemplate, so type or width changes here may need
    ' matching changes there.
    System.Windows.Forms.Application.DoEvents()
    ' AccountTransactionsGuid is the same name StateVouchersSessions uses for its link column.
    ' That lets each voucher-session row line up with one transaction row by an identically named
    ' column.
    gblDBConnector.CreateTable("AccountTransactions", "AccountTransactionsGuid")              'CHECKED - LIVE
    gblDBConnector.AddField("ID", "AccountTransactions", ColType.Integer, 0)
    gblDBConnector.AddField("UserName", "AccountTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("ChildGuid", "AccountTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("FamilyGuid", "AccountTransactions", ColType.VarChar, 50)
    ' ThirdPartyGuid and ThirdPartyAmount appear as the same pair in BookingsTemplate.
    ' AccountSummary holds a ThirdPartyAmount of its own.
    gblDBConnector.AddField("ThirdPartyGuid", "AccountTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("ThirdPartyAmount", "AccountTransactions", ColType.Currency, 8)
    gblDBConnector.AddField("CentreGuid", "AccountTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("YearWeek", "AccountTransactions", ColType.VarChar, 4)
    ' TransDate, SignedTimeIn and SignedTimeOut are Date columns, while the matching signatures
    ' are Memo columns that hold free-length text rather than a fixed width.
    gblDBConnector.AddField("TransDate", "AccountTransactions", ColType.Date, 0)
    gblDBConnector.AddField("EntryType", "AccountTransactions", ColType.Integer, 0)
    gblDBConnector.AddField("Amount", "AccountTransactions", ColType.Currency, 8)
    gblDBConnector.AddField("SignedTimeIn", "AccountTransactions", ColType.Date, 0)
    gblDBConnector.AddField("SignedTimeOut", "AccountTransactions", ColType.Date, 0)
    gblDBConnector.AddField("SignatureIn", "AccountTransactions", ColType.Memo, 0)
    gblDBConnector.AddField("SignatureOut", "AccountTransactions", ColType.Memo, 0)
    ' SessionHours is Currency, like the weekly hours in AccountSummary. SessionTimeIN and
    ' SessionTimeOut are Date columns; MySQL column names are case-insensitive, so SessionTimeIN
    ' and SessionTimeIn name the same column in any query.
    gblDBConnector.AddField("SessionHours", "AccountTransactions", ColType.Currency, 8)
    gblDBConnector.AddField("SessionTimeIN", "AccountTransactions", ColType.Date, 0)
    gblDBConnector.AddField("SessionTimeOut", "AccountTransactions", ColType.Date, 0)
    gblDBConnector.AddField("SessionType", "AccountTransactions", ColType.VarChar, 30)
    gblDBConnector.AddField("SessionName", "AccountTransactions", ColType.VarChar, 50)
    ' EligibleForFeeRelief, KFundingScheme and Absent are Booleans. AbsenceReason allows only 10
    ' characters, so a longer reason would be rejected under MySQL strict mode or cut to 10
    ' characters otherwise.
    gblDBConnector.AddField("EligibleForFeeRelief", "AccountTransactions", ColType.Boolean, 0)
    gblDBConnector.AddField("KFundingScheme", "AccountTransactions", ColType.Boolean, 0)
    gblDBConnector.AddField("KFundingSchemeAmount", "AccountTransactions", ColType.Currency, 8)
    gblDBConnector.AddField("Absent", "AccountTransactions", ColType.Boolean, 0)
    gblDBConnector.AddField("AbsenceReason", "AccountTransactions", ColType.VarChar, 10)
    gblDBConnector.AddField("AbsenceDocumentHeld", "AccountTransactions", ColType.Boolean, 0)
    gblDBConnector.AddField("ExcursionGuid", "AccountTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("ExcursionCost", "AccountTransactions", ColType.Currency, 8)
    gblDBConnector.AddField("ExcursionFormReceivedOn", "AccountTransactions", ColType.Date, 8)
    ' Excursions and bookings each get a received-on Date plus an Allocation and AllocationMax
    ' pair of Integers, giving the two features the same shape.
    gblDBConnector.AddField("ExcursionAllocation", "AccountTransactions", ColType.Integer, 0)
    gblDBConnector.AddField("ExcursionAllocationMax", "AccountTransactions", ColType.Integer, 0)
    gblDBConnector.AddField("ExcursionAppliedDate", "AccountTransactions", ColType.Date, 0)
    gblDBConnector.AddField("BookingFormReceivedOn", "AccountTransactions", ColType.Date, 8)
    gblDBConnector.AddField("BookingAllocation", "AccountTransactions", ColType.Integer, 0)
    gblDBConnector.AddField("BookingAllocationMax", "AccountTransactions", ColType.Integer, 0)
    ' Comments allows 200 characters and Description 75. These are wider than the 50-character
    ' Comments used in Bonds and the 50-character Description in Receipt.
    gblDBConnector.AddField("Comments", "AccountTransactions", ColType.VarChar, 200)
    gblDBConnector.AddField("Description", "AccountTransactions", ColType.VarChar, 75)
    gblDBConnector.AddField("AutoGenerated", "AccountTransactions", ColType.Boolean, 0)
    gblDBConnector.AddField("CCSAmount", "AccountTransactions", ColType.Currency, 8)
    ' EziPaymentReference is 100 wide here but 50 in EziPayment and Receipt. A 60-character
    ' reference fits this column but not those two.
    gblDBConnector.AddField("EZIPaymentReference", "AccountTransactions", ColType.VarChar, 100)
    gblDBConnector.AddField("PreSchool", "AccountTransactions", ColType.VarChar, 30)
    gblDBConnector.AddField("PreSchoolHours", "AccountTransactions", ColType.Currency, 8)
    gblDBConnector.AddField("PreSchoolIndicator", "AccountTransactions", ColType.VarChar, 30)
    gblDBConnector.AddField("FeeGenerated", "AccountTransactions", ColType.Boolean, 0)
    gblDBConnector.AddField("CreditNoteNo", "AccountTransactions", ColType.Integer, 0)
    gblDBConnector.AddField("BusRunGuid", "AccountTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("EntryGuid", "AccountTransactions", ColType.VarChar, 50)
    ' Sign-in, sign-out and absence each get an identify-name column of 200 and a phone column of
    ' 50. The absence set also carries its own Memo signature, matching the SignatureIn and
    ' SignatureOut columns above.
    gblDBConnector.AddField("SignInIdentifyName", "AccountTransactions", ColType.VarChar, 200)
    gblDBConnector.AddField("SignInIdentifyPhone", "AccountTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("SignOutIdentifyName", "AccountTransactions", ColType.VarChar, 200)
    gblDBConnector.AddField("SignOutIdentifyPhone", "AccountTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("SignAbsentSignature", "AccountTransactions", ColType.Memo, 0)
    gblDBConnector.AddField("SignAbsentIdentifyName", "AccountTransactions", ColType.VarChar, 200)
    gblDBConnector.AddField("SignAbsentIdentifyPhone", "AccountTransactions", ColType.VarChar, 50)
    ' KioskAttendanceStatus and KioskBookingStatus are 50-character text; KioskLock is a Boolean
    ' alongside them.
    gblDBConnector.AddField("KioskAttendanceStatus", "AccountTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("KioskBookingStatus", "AccountTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("KioskLock", "AccountTransactions", ColType.Boolean, 0)
    ' TypeOfCare is an Integer here and in BookingsTemplate and Classifications. EnrolmentGuid is
    ' the same 50-character link name BookingsTemplate uses.
    gblDBConnector.AddField("TypeOfCare", "AccountTransactions", ColType.Integer, 0)
    gblDBConnector.AddField("EnrolmentGuid", "AccountTransactions", ColType.VarChar, 50)
    ' LatestAttendanceUploadToGovDate and LatestPaymentReceivedFromGovDate are Date columns, one
    ' per transaction row.
    gblDBConnector.AddField("LatestAttendanceUploadToGovDate", "AccountTransactions", ColType.Date, 0)
    gblDBConnector.AddField("LatestPaymentReceivedFromGovDate", "AccountTransactions", ColType.Date, 0)
    gblDBConnector.AddField("IsEstimatedFeeRelief", "AccountTransactions", ColType.Boolean, 0)
    gblDBConnector.AddField("GeneralReference", "AccountTransactions", ColType.VarChar, 200)
    ' ISCaseID and ISCaseClaimId are 30 wide here, but ISCase and ISCaseClaim give their ISCaseID
    ' and ISCaseClaimID only 15. A 20-character case ID fits this table and not those.
    gblDBConnector.AddField("ISCaseID", "AccountTransactions", ColType.VarChar, 30)
    gblDBConnector.AddField("ISCaseClaimId", "AccountTransactions", ColType.VarChar, 30)
    gblDBConnector.AddField("ISHours", "AccountTransactions", ColType.Currency, 8)
    gblDBConnector.AddField("ISEducatorId", "AccountTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("ISEducatorName", "AccountTransactions", ColType.VarChar, 100)
    gblDBConnector.AddField("ISHoursUploadedDate", "AccountTransactions", ColType.Date, 0)
    ' CCSAmountEstimated is a separate Currency column from CCSAmount, and IsEstimatedFeeRelief is
    ' its own Boolean. Estimated and non-estimated figures are therefore held side by side rather
    ' than in one column.
    gblDBConnector.AddField("CCSAmountEstimated", "AccountTransactions", ColType.Currency, 8)
    ' AdditionalFeeGuid and AdditionalFeeAmount match the last two columns given to
    ' BookingsTemplate, with the same types and sizes.
    gblDBConnector.AddField("AdditionalFeeGuid", "AccountTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("AdditionalFeeAmount", "AccountTransactions", ColType.Currency, 8)
    '#####################################################################################################################
    System.Windows.Forms.Application.DoEvents()
    ' JobKeeperAllowance gets no progress line of its own. Its two columns are added while the
    ' text box still shows the Account Transactions line.
    gblDBConnector.CreateTable("JobKeeperAllowance", "JobKeeperAllowanceGuid")          'Checked
    gblDBConnector.AddField("YearWeek", "JobKeeperAllowance", ColType.VarChar, 4)
    ' Amount passes 0 as its size, where most Currency columns in this routine pass 8.
    gblDBConnector.AddField("Amount", "JobKeeperAllowance", ColType.Currency, 0)
    '#####################################################################################################################
    txtUpdateMessage.Text &= vbNewLine & "Bonds Tables"
    ' Bonds is first handled here through AddField; a second pass further down sends a raw ALTER
    ' TABLE for the same fifteen column names.
    System.Windows.Forms.Application.DoEvents()
    gblDBConnector.CreateTable("Bonds", "BondsGuid")
    gblDBConnector.AddField("ID", "Bonds", ColType.Integer, 0)
    gblDBConnector.AddField("ChildGuid", "Bonds", ColType.VarChar, 50)
    gblDBConnector.AddField("FamilyGuid", "Bonds", ColType.VarChar, 50)
    ' EntryType is an Integer as in AccountTransactions, and BondsDate is the Date column for each
    ' bond entry.
    gblDBConnector.AddField("EntryType", "Bonds", ColType.Integer, 0)
    gblDBConnector.AddField("BondsDate", "Bonds", ColType.Date, 0)
    ' Bond and Payments are the two money columns. The later ALTER TABLE spells them out directly
    ' as DECIMAL(10,4).
    gblDBConnector.AddField("Bond", "Bonds", ColType.Currency, 8)
    gblDBConnector.AddField("Payments", "Bonds", ColType.Currency, 8)
    ' BondInvoiceNo, BondPaymentNo, BondCreditNo and BondRefundNo are four separate Integer number
    ' columns in one row.
    gblDBConnector.AddField("BondInvoiceNo", "Bonds", ColType.Integer, 0)
    gblDBConnector.AddField("BondPaymentNo", "Bonds", ColType.Integer, 0)
    gblDBConnector.AddField("BondCreditNo", "Bonds", ColType.Integer, 0)
    gblDBConnector.AddField("BondRefundNo", "Bonds", ColType.Integer, 0)
    gblDBConnector.AddField("Comments", "Bonds", ColType.VarChar, 50)
    gblDBConnector.AddField("UserName", "Bonds", ColType.VarChar, 50)
    ' Visible is a Boolean here. The later ALTER TABLE declares it as TINYINT(1) NULL with a
    ' default of 0.
    gblDBConnector.AddField("Visible", "Bonds", ColType.Boolean, 0)
    gblDBConnector.AddField("CentreGuid", "Bonds", ColType.VarChar, 50)
    '#####################################################################################################################
    System.Windows.Forms.Application.DoEvents()
    ' Two DoEvents calls surround this message, one before and one after, so the text box repaints
    ' both before and after the new line is added.
    txtUpdateMessage.Text &= vbNewLine & "Bookings Template Table"
    System.Windows.Forms.Application.DoEvents()
    ' BookingsTemplate holds session times and types per day of week, with several columns named
    ' exactly as in AccountTransactions.
    gblDBConnector.CreateTable("BookingsTemplate", "BookingsTemplateGuid")                    'CHECKED - LIVE
    gblDBConnector.AddField("ID", "BookingsTemplate", ColType.Integer, 0)
    gblDBConnector.AddField("ChildGuid", "BookingsTemplate", ColType.VarChar, 50)
    gblDBConnector.AddField("EnrolmentGuid", "BookingsTemplate", ColType.VarChar, 50)
    gblDBConnector.AddField("TypeOfCare", "BookingsTemplate", ColType.Integer, 0)
    ' DayOfWeekNo and DayDisplayOrder are separate Integers, so the order rows are shown in is
    ' stored apart from the day number.
    gblDBConnector.AddField("DayOfWeekNo", "BookingsTemplate", ColType.Integer, 0)
    gblDBConnector.AddField("DayDisplayOrder", "BookingsTemplate", ColType.Integer, 0)
    ' SessionTimeIN and SessionTimeOut are Date columns with the same names and types as in
    ' AccountTransactions.
    gblDBConnector.AddField("SessionTimeIN", "BookingsTemplate", ColType.Date, 0)
    gblDBConnector.AddField("SessionTimeOut", "BookingsTemplate", ColType.Date, 0)
    gblDBConnector.AddField("SessionType", "BookingsTemplate", ColType.VarChar, 30)
    gblDBConnector.AddField("KFundingScheme", "BookingsTemplate", ColType.Boolean, 0)
    ' TypeID is an Integer and SessionGuid a 50-character link. The singular SessionGuid name
    ' differs from the Sessions table's SessionsGuid column name.
    gblDBConnector.AddField("TypeID", "BookingsTemplate", ColType.Integer, 0)
    gblDBConnector.AddField("SessionGuid", "BookingsTemplate", ColType.VarChar, 50)
    ' PreSchoolHours and PreSchoolIndicator use the same types and widths as in
    ' AccountTransactions.
    gblDBConnector.AddField("PreSchoolHours", "BookingsTemplate", ColType.Currency, 8)
    gblDBConnector.AddField("PreSchoolIndicator", "BookingsTemplate", ColType.VarChar, 30)
    gblDBConnector.AddField("BusRunGuid", "BookingsTemplate", ColType.VarChar, 50)
    gblDBConnector.AddField("ThirdPartyGuid", "BookingsTemplate", ColType.VarChar, 50)
    ' ThirdPartyAmount and ISHours are Currency, the same types as in AccountTransactions.
    gblDBConnector.AddField("ThirdPartyAmount", "BookingsTemplate", ColType.Currency, 8)
    gblDBConnector.AddField("ISHours", "BookingsTemplate", ColType.Currency, 8)
    gblDBConnector.AddField("AdditionalFeeGuid", "BookingsTemplate", ColType.VarChar, 50)
    gblDBConnector.AddField("AdditionalFeeAmount", "BookingsTemplate", ColType.Currency, 8)
    '#####################################################################################################################
    gblDBConnector.CreateTable("CCSHourlyRateCaps", "CCSHourlyRateCapsGuid")                   'CHECKED - LIVE
    gblDBConnector.AddField("ID", "CCSHourlyRateCaps", ColType.Integer, 0)
    ' Each row pairs a FinancialYear of up to 20 characters with two Currency caps. The
    ' NonSchoolAgeCap and SchoolAgeCap split mirrors the IsSchoolAge Boolean held on Children.
    gblDBConnector.AddField("FinancialYear", "CCSHourlyRateCaps", ColType.VarChar, 20)
    gblDBConnector.AddField("NonSchoolAgeCap", "CCSHourlyRateCaps", ColType.Currency, 8)
    gblDBConnector.AddField("SchoolAgeCap", "CCSHourlyRateCaps", ColType.Currency, 8)
    '#####################################################################################################################
    gblDBConnector.CreateTable("CCSEnrolments", "CCSEnrolmentsGuid")
    gblDBConnector.AddField("ID", "CCSEnrolments", ColType.Integer, 0)
    ' These CCSEnrolments columns start with a lower-case letter, unlike most names elsewhere.
    ' MySQL column names are case-insensitive, so childGuid here and ChildGuid elsewhere are
    ' matched the same way in queries.
    gblDBConnector.AddField("centreGuid", "CCSEnrolments", ColType.VarChar, 50)
    gblDBConnector.AddField("childGuid", "CCSEnrolments", ColType.VarChar, 50)
    ' enrolmentID is 20 wide here but 50 as EnrolmentId in CCSPayments, CCSSessionSubsidies,
    ' CCSSessionCareSummary and ISCase. A value longer than 20 from those tables does not fit this
    ' column.
    gblDBConnector.AddField("enrolmentID", "CCSEnrolments", ColType.VarChar, 20)
    gblDBConnector.AddField("createdDateTime", "CCSEnrolments", ColType.Date, 0)
    gblDBConnector.AddField("lastUpdatedDateTime", "CCSEnrolments", ColType.Date, 0)
    ' noticeType allows 4 characters, while arrangementType and reasonForPEA allow 6. Longer codes
    ' are rejected under MySQL strict mode and truncated otherwise.
    gblDBConnector.AddField("noticeType", "CCSEnrolments", ColType.VarChar, 4)
    gblDBConnector.AddField("lateSubmissionReason", "CCSEnrolments", ColType.Memo, 0)
    gblDBConnector.AddField("arrangementType", "CCSEnrolments", ColType.VarChar, 6)
    gblDBConnector.AddField("arrangementStartDate", "CCSEnrolments", ColType.Date, 0)
    gblDBConnector.AddField("arrangementEndDate", "CCSEnrolments", ColType.Date, 0)
    gblDBConnector.AddField("reasonForPEA", "CCSEnrolments", ColType.VarChar, 6)
    ' The signing party has 40-character last and first names plus a 160-character organisation
    ' name, so either a person or an organisation can be recorded.
    gblDBConnector.AddField("signingPartyIndividualLastName", "CCSEnrolments", ColType.VarChar, 40)
    gblDBConnector.AddField("signingPartyIndividualFirstName", "CCSEnrolments", ColType.VarChar, 40)
    gblDBConnector.AddField("signingPartyOrganisationName", "CCSEnrolments", ColType.VarChar, 160)
    gblDBConnector.AddField("individualLastName", "CCSEnrolments", ColType.VarChar, 40)
    gblDBConnector.AddField("individualFirstName", "CCSEnrolments", ColType.VarChar, 40)
    gblDBConnector.AddField("individualDateOfBirth", "CCSEnrolments", ColType.Date, 0)
    ' individualCRN and childCRN are 10 wide, while CRN is 20 in Children, 14 in Families and 20
    ' in StateVouchers and the waiting-list tables. An 11-character CRN fits those tables but not
    ' this one.
    gblDBConnector.AddField("individualCRN", "CCSEnrolments", ColType.VarChar, 10)
    gblDBConnector.AddField("childLastName", "CCSEnrolments", ColType.VarChar, 40)
    gblDBConnector.AddField("childFirstName", "CCSEnrolments", ColType.VarChar, 40)
    gblDBConnector.AddField("childDateOfBirth", "CCSEnrolments", ColType.Date, 0)
    gblDBConnector.AddField("childCRN", "CCSEnrolments", ColType.VarChar, 10)
    gblDBConnector.AddField("isChildInStateCare", "CCSEnrolments", ColType.Boolean, 0)
    gblDBConnector.AddField("usualEducatorPersonID", "CCSEnrolments", ColType.VarChar, 20)
    gblDBConnector.AddField("usualEducatorAddressLine1", "CCSEnrolments", ColType.VarChar, 60)
    gblDBConnector.AddField("usualEducatorAddressLine2", "CCSEnrolments", ColType.VarChar, 40)
    gblDBConnector.AddField("usualEducatorAddressSuburb", "CCSEnrolments", ColType.VarChar, 40)
    ' State allows 3 characters and post code 4, the same post code width used for the carers in
    ' ISCase and ISCarers.
    gblDBConnector.AddField("usualEducatorAddressState", "CCSEnrolments", ColType.VarChar, 3)
    gblDBConnector.AddField("usualEducatorAddressPostCode", "CCSEnrolments", ColType.VarChar, 4)
    ' sessionIndicator and numberOfWeeksCycle are single characters, so a cycle value of "2" fits
    ' but "10" does not. CCSEnrolmentSessions holds cycleWeekNumber in one character as well.
    gblDBConnector.AddField("sessionIndicator", "CCSEnrolments", ColType.VarChar, 1)
    gblDBConnector.AddField("numberOfWeeksCycle", "CCSEnrolments", ColType.VarChar, 1)
    gblDBConnector.AddField("isRecordOverwritten", "CCSEnrolments", ColType.Boolean, 0)
    ' latestStatus, latestStatusReason and latestStatusDateTime hold only the most recent status.
    ' A new status written to the same row replaces the previous one.
    gblDBConnector.AddField("latestStatus", "CCSEnrolments", ColType.VarChar, 50)
    gblDBConnector.AddField("latestStatusReason", "CCSEnrolments", ColType.VarChar, 50)
    gblDBConnector.AddField("latestStatusDateTime", "CCSEnrolments", ColType.Date, 0)
    gblDBConnector.AddField("lastEnrolmentSubmittedTime", "CCSEnrolments", ColType.Date, 0)
    ' IsInactiveInKm is a Boolean flag stored on the enrolment row itself, alongside the status
    ' columns.
    gblDBConnector.AddField("IsInactiveInKm", "CCSEnrolments", ColType.Boolean, 0)
    ' EntitlementPercentage, EntitlementMaximumHours and EntitlementWithholding are Currency with
    ' sizes 8, 8 and 5. AbsenceCount is also Currency, with size 3.
    gblDBConnector.AddField("EntitlementPercentage", "CCSEnrolments", ColType.Currency, 8)
    gblDBConnector.AddField("EntitlementMaximumHours", "CCSEnrolments", ColType.Currency, 8)
    gblDBConnector.AddField("AbsenceCount", "CCSEnrolments", ColType.Currency, 3)
    gblDBConnector.AddField("EntitlementWithholding", "CCSEnrolments", ColType.Currency, 5)
    ' OccurrenceNumber is an Integer and EnrolmentEndDate a Date. arrangementEndDate above is a
    ' separate Date column.
    gblDBConnector.AddField("OccurrenceNumber", "CCSEnrolments", ColType.Integer, 5)
    gblDBConnector.AddField("EnrolmentEndDate", "CCSEnrolments", ColType.Date, 0)
    '#####################################################################################################################
    txtUpdateMessage.Text &= vbNewLine & "CCS Enrolments Sessions"
    ' The progress line for enrolment sessions is appended before the table is handled, so a
    ' failure inside CreateTable leaves this as the last line shown.
    System.Windows.Forms.Application.DoEvents()
    ' Each session row carries enrolmentGuid, childGuid and enrolmentID, so it can be tied to an
    ' enrolment either by its 50-character Guid or by its 20-character enrolmentID.
    gblDBConnector.CreateTable("CCSEnrolmentSessions", "CCSEnrolmentSessionsGuid")
    gblDBConnector.AddField("ID", "CCSEnrolmentSessions", ColType.Integer, 0)
    gblDBConnector.AddField("enrolmentGuid", "CCSEnrolmentSessions", ColType.VarChar, 50)
    gblDBConnector.AddField("childGuid", "CCSEnrolmentSessions", ColType.VarChar, 50)
    gblDBConnector.AddField("enrolmentID", "CCSEnrolmentSessions", ColType.VarChar, 20)
    ' cycleWeekNumber is one character, matching numberOfWeeksCycle on CCSEnrolments. sessionType,
    ' sessionDay and sessionUnitOfMeasure are 6 characters each.
    gblDBConnector.AddField("cycleWeekNumber", "CCSEnrolmentSessions", ColType.VarChar, 1)
    gblDBConnector.AddField("sessionType", "CCSEnrolmentSessions", ColType.VarChar, 6)
    gblDBConnector.AddField("sessionDay", "CCSEnrolmentSessions", ColType.VarChar, 6)
    ' startTime and endTime are Date columns, as in BookingsTemplate and AccountTransactions.
    gblDBConnector.AddField("startTime", "CCSEnrolmentSessions", ColType.Date, 0)
    gblDBConnector.AddField("endTime", "CCSEnrolmentSessions", ColType.Date, 0)
    ' standardAmount and hoursInCasualSession are Currency with size 0. casualSessionDescription
    ' is a Memo with no fixed width.
    gblDBConnector.AddField("standardAmount", "CCSEnrolmentSessions", ColType.Currency, 0)
    gblDBConnector.AddField("sessionUnitOfMeasure", "CCSEnrolmentSessions", ColType.VarChar, 6)
    gblDBConnector.AddField("casualSessionDescription", "CCSEnrolmentSessions", ColType.Memo, 0)
    gblDBConnector.AddField("hoursInCasualSession", "CCSEnrolmentSessions", ColType.Currency, 0)
    ' SessionsGuid uses the exact Guid column name given to CreateTable for the Sessions table
    ' further down.
    gblDBConnector.AddField("SessionsGuid", "CCSEnrolmentSessions", ColType.VarChar, 50)
    '#####################################################################################################################
    System.Windows.Forms.Application.DoEvents()
    txtUpdateMessage.Text &= vbNewLine & "CCS Payments"
    System.Windows.Forms.Application.DoEvents()
    ' CCSPayments gets no integer ID column, only the Guid column given to CreateTable.
    gblDBConnector.CreateTable("CCSPayments", "CCSPaymentsGuid")
    ' ClearingDocumentNumber and ClearingDocumentDate pair a 50-character reference with a Date.
    ' FiscalYear allows 4 characters.
    gblDBConnector.AddField("ClearingDocumentNumber", "CCSPayments", ColType.VarChar, 50)
    gblDBConnector.AddField("ClearingDocumentDate", "CCSPayments", ColType.Date, 0)
    gblDBConnector.AddField("FiscalYear", "CCSPayments", ColType.VarChar, 4)
    ' AccountBSB and AccountNumber are 20 characters each and AccountName 255, so the three bank
    ' fields are held as text rather than numbers.
    gblDBConnector.AddField("AccountBSB", "CCSPayments", ColType.VarChar, 20)
    gblDBConnector.AddField("AccountNumber", "CCSPayments", ColType.VarChar, 20)
    gblDBConnector.AddField("AccountName", "CCSPayments", ColType.VarChar, 255)
    ' EnrolmentId is 50 wide, wider than the 20-character enrolmentID on CCSEnrolments.
    gblDBConnector.AddField("EnrolmentId", "CCSPayments", ColType.VarChar, 50)
    gblDBConnector.AddField("SessionStartDate", "CCSPayments", ColType.Date, 0)
    gblDBConnector.AddField("DocumentNumber", "CCSPayments", ColType.VarChar, 50)
    ' LineItemNumber is 20-character text and ReferenceNumber 70. Both are kept as strings rather
    ' than Integers.
    gblDBConnector.AddField("LineItemNumber", "CCSPayments", ColType.VarChar, 20)
    gblDBConnector.AddField("ReferenceNumber", "CCSPayments", ColType.VarChar, 70)
    gblDBConnector.AddField("DatePaid", "CCSPayments", ColType.Date, 0)
    gblDBConnector.AddField("MainTransactionCode", "CCSPayments", ColType.VarChar, 100)
    gblDBConnector.AddField("SubTransactionCode", "CCSPayments", ColType.VarChar, 100)
    gblDBConnector.AddField("GSTCode", "CCSPayments", ColType.VarChar, 100)
    gblDBConnector.AddField("Amount", "CCSPayments", ColType.Currency, 8)
    ' ChildGuid links a payment to a child by the same 50-character name used throughout the
    ' routine.
    gblDBConnector.AddField("ChildGuid", "CCSPayments", ColType.VarChar, 50)
    ' IgnorePayment is a Boolean on the payment row itself, beside ClearingReason and
    ' PaymentStatus, each 100 characters wide.
    gblDBConnector.AddField("IgnorePayment", "CCSPayments", ColType.Boolean, 0)
    gblDBConnector.AddField("ClearingReason", "CCSPayments", ColType.VarChar, 100)
    gblDBConnector.AddField("PaymentStatus", "CCSPayments", ColType.VarChar, 100)
    '#####################################################################################################################
    System.Windows.Forms.Application.DoEvents()
    gblDBConnector.CreateTable("CCSReminders", "CCSRemindersGuid")
    ' The Guid column name given to CreateTable is passed to AddField here as a 50-character
    ' VarChar column.
    gblDBConnector.AddField("CCSRemindersGuid", "CCSReminders", ColType.VarChar, 50)
    gblDBConnector.AddField("NoticeID", "CCSReminders", ColType.VarChar, 50)
    ' ChildCRN is 10 characters, the same width as childCRN on CCSEnrolments.
    gblDBConnector.AddField("ChildCRN", "CCSReminders", ColType.VarChar, 10)
    gblDBConnector.AddField("StartDate", "CCSReminders", ColType.Date, 0)
    ' WeeksAtRisk is an Integer with size 5. NoticeStatus and NoticeType are 50-character text,
    ' wider than the 4-character noticeType on CCSEnrolments.
    gblDBConnector.AddField("WeeksAtRisk", "CCSReminders", ColType.Integer, 5)
    gblDBConnector.AddField("NoticeStatus", "CCSReminders", ColType.VarChar, 50)
    gblDBConnector.AddField("NoticeType", "CCSReminders", ColType.VarChar, 50)
    gblDBConnector.AddField("Comments", "CCSReminders", ColType.VarChar, 100)
    '#####################################################################################################################
    gblDBConnector.CreateTable("CCSSessionSubsidies", "CCSSessionSubsidiesGuid")
    ' ChildId and EnrolmentId here are 50-character text, with no ChildGuid column. Rows are tied
    ' to children by this text identifier rather than by a Guid.
    gblDBConnector.AddField("ChildId", "CCSSessionSubsidies", ColType.VarChar, 50)
    gblDBConnector.AddField("EnrolmentId", "CCSSessionSubsidies", ColType.VarChar, 50)
    ' YearWeek (4 characters) and ReportStartDate (Date) both place a row in time, so a week can
    ' be looked up either way.
    gblDBConnector.AddField("YearWeek", "CCSSessionSubsidies", ColType.VarChar, 4)
    gblDBConnector.AddField("ReportStartDate", "CCSSessionSubsidies", ColType.Date, 0)
    ' SubsidisedHours, FeeChargedByService, HoursInCare, TotalCCSAmount and TotalACCSAmount are
    ' all Currency with size 8.
    gblDBConnector.AddField("SubsidisedHours", "CCSSessionSubsidies", ColType.Currency, 8)
    gblDBConnector.AddField("FeeChargedByService", "CCSSessionSubsidies", ColType.Currency, 8)
    gblDBConnector.AddField("HoursInCare", "CCSSessionSubsidies", ColType.Currency, 8)
    gblDBConnector.AddField("TotalCCSAmount", "CCSSessionSubsidies", ColType.Currency, 8)
    gblDBConnector.AddField("TotalACCSAmount", "CCSSessionSubsidies", ColType.Currency, 8)
    ' UpdatedOn is a Date column, the same name and type used in CCSSessionCareSummary.
    gblDBConnector.AddField("UpdatedOn", "CCSSessionSubsidies", ColType.Date, 0)
    '#####################################################################################################################
    gblDBConnector.CreateTable("CCSSessionCareSummary", "CCSSessionCareSummaryGuid")
    ' ChildId, EnrolmentId and YearWeek use the same names and widths as in CCSSessionSubsidies,
    ' so rows in the two tables line up on those three columns.
    gblDBConnector.AddField("ChildId", "CCSSessionCareSummary", ColType.VarChar, 50)
    gblDBConnector.AddField("EnrolmentId", "CCSSessionCareSummary", ColType.VarChar, 50)
    gblDBConnector.AddField("YearWeek", "CCSSessionCareSummary", ColType.VarChar, 4)
    gblDBConnector.AddField("CareDate", "CCSSessionCareSummary", ColType.Date, 0)
    gblDBConnector.AddField("SessionId", "CCSSessionCareSummary", ColType.VarChar, 50)
    gblDBConnector.AddField("SessionDescription", "CCSSessionCareSummary", ColType.VarChar, 250)
    ' SessionHours, UsualFee and ActualFeeCharged are Currency. UsualFee and ActualFeeCharged are
    ' kept apart, so a charged amount can differ from the usual fee for the same session.
    gblDBConnector.AddField("SessionHours", "CCSSessionCareSummary", ColType.Currency, 8)
    gblDBConnector.AddField("UsualFee", "CCSSessionCareSummary", ColType.Currency, 8)
    gblDBConnector.AddField("ActualFeeCharged", "CCSSessionCareSummary", ColType.Currency, 8)
    ' CCS and ACCS amounts appear three times each: as a plain amount, as a Service amount and as
    ' an Individual amount. That gives six Currency columns per care row.
    gblDBConnector.AddField("CCSAmount", "CCSSessionCareSummary", ColType.Currency, 8)
    gblDBConnector.AddField("ACCSAmount", "CCSSessionCareSummary", ColType.Currency, 8)
    gblDBConnector.AddField("CCSAmountService", "CCSSessionCareSummary", ColType.Currency, 8)
    gblDBConnector.AddField("ACCSAmountService", "CCSSessionCareSummary", ColType.Currency, 8)
    gblDBConnector.AddField("CCSAmountIndividual", "CCSSessionCareSummary", ColType.Currency, 8)
    gblDBConnector.AddField("ACCSAmountIndividual", "CCSSessionCareSummary", ColType.Currency, 8)
    ' IsAbsent is a Boolean on each care row, as Absent is on AccountTransactions.
    gblDBConnector.AddField("IsAbsent", "CCSSessionCareSummary", ColType.Boolean, 0)
    ' SessionStart, SessionEnd, TimeIn and TimeOut are 10-character text, not Date columns.
    ' Sorting or comparing them goes by text, so "9:00" sorts after "10:00" unless values are
    ' zero-padded.
    gblDBConnector.AddField("SessionStart", "CCSSessionCareSummary", ColType.VarChar, 10)
    gblDBConnector.AddField("SessionEnd", "CCSSessionCareSummary", ColType.VarChar, 10)
    gblDBConnector.AddField("TimeIn", "CCSSessionCareSummary", ColType.VarChar, 10)
    gblDBConnector.AddField("TimeOut", "CCSSessionCareSummary", ColType.VarChar, 10)
    gblDBConnector.AddField("UpdatedOn", "CCSSessionCareSummary", ColType.Date, 0)
    '#####################################################################################################################
    '############################################################################################################################################################################################
    txtUpdateMessage.Text &= vbNewLine & "Centre Settings"
    ' This line is appended before CentreSettings is handled, and no further progress line follows
    ' until the Bonds pass below.
    System.Windows.Forms.Application.DoEvents()
    ' CentreSettings stores settings as key/value rows tied to a CentreGuid, so adding a new
    ' setting means adding a row rather than a column.
    gblDBConnector.CreateTable("CentreSettings", "CentreSettingsGuid")              'No Changes Needed
    gblDBConnector.AddField("CentreGuid", "CentreSettings", ColType.VarChar, 50)
    gblDBConnector.AddField("ID", "CentreSettings", ColType.Integer, 0)
    ' Both SettingsKey and SettingsValue allow 250 characters. A value longer than that is
    ' rejected under MySQL strict mode or truncated otherwise.
    gblDBConnector.AddField("SettingsKey", "CentreSettings", ColType.VarChar, 250)
    gblDBConnector.AddField("SettingsValue", "CentreSettings", ColType.VarChar, 250)
    '#####################################################################################################################
    Try
      ' This second Bonds pass sits inside its own Try, so any exception from CreateTable or the
      ' ALTER statement is caught here and the method carries on to CentreDetails.
      gblDBConnector.CreateTable("Bonds", "BondsGuid")
      ' The ALTER lists the same fifteen names, in the same order, as the AddField calls for Bonds
      ' above, with MySQL types written out. DECIMAL(10,4) holds up to 999999.9999. MySQL rejects
      ' the whole ALTER if any one listed column already exists. The multi-line string literal
      ' carries its line breaks and indentation into the SQL, which MySQL treats as whitespace.
      gblDBConnector.ExecuteNonQuery("ALTER TABLE Bonds 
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
      ' On success a second Bonds Tables line is appended, so the box then shows that text twice.
      txtUpdateMessage.Text &= vbNewLine & "Bonds Tables"
    Catch ex As Exception
      ' On failure the exception itself is not shown; only this fixed line is appended.
      txtUpdateMessage.Text &= vbNewLine & "Bonds Tables - Failed"
    End Try
    '############################################################################################################################################################################################

    System.Windows.Forms.Application.DoEvents()
    ' No CreateTable call for CentreDetails comes first, unlike the other blocks. These AddField
    ' calls therefore run against whatever CentreDetails table the database already has, and no
    ' progress line is written for this block.
    gblDBConnector.AddField("ID", "CentreDetails", ColType.Integer, 0)
    gblDBConnector.AddField("Name", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("ServiceType", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("ServiceID", "CentreDetails", ColType.VarChar, 20)
    gblDBConnector.AddField("Street", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("SuburbGuid", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("Phone", "CentreDetails", ColType.VarChar, 20)
    gblDBConnector.AddField("Mobile", "CentreDetails", ColType.VarChar, 20)
    gblDBConnector.AddField("Fax", "CentreDetails", ColType.VarChar, 20)
    gblDBConnector.AddField("ACN", "CentreDetails", ColType.VarChar, 20)
    gblDBConnector.AddField("ABN", "CentreDetails", ColType.VarChar, 20)
    gblDBConnector.AddField("Notes", "CentreDetails", ColType.Memo, 0)
    ' YearWeek on CentreDetails is four characters, the same width as the YearWeek columns in the
    ' transaction tables.
    gblDBConnector.AddField("YearWeek", "CentreDetails", ColType.VarChar, 4)
    gblDBConnector.AddField("TypeOfCentre", "CentreDetails", ColType.Integer, 0)
    gblDBConnector.AddField("GroupCode", "CentreDetails", ColType.VarChar, 50)
    ' The Use... Booleans each switch one feature, held as separate columns on the centre row.
    gblDBConnector.AddField("UseJETOption", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("UseBirthdayReminders", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("UseImmunisationReminders", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("UseFamilyReminders", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("UsePhotos", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("UseMultiCentres", "CentreDetails", ColType.Boolean, 0)
    ' GridColumnRatio is Currency with size 0. BackGroundColour and BackGroundColourCode below are
    ' both Integers.
    gblDBConnector.AddField("GridColumnRatio", "CentreDetails", ColType.Currency, 0)
    gblDBConnector.AddField("UseBirthdayReminders", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("UseTransportOption", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("UseExcursionsOption", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("AuthorisedSignatory", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("ReceiptMessage", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("BackGroundColour", "CentreDetails", ColType.Integer, 0)
    gblDBConnector.AddField("BackGroundColourCode", "CentreDetails", ColType.Integer, 0)
    ' EnrolmentUpdatedDate, SupportExpiryDate and KioskExpiryDate are Date columns on the centre
    ' row.
    gblDBConnector.AddField("EnrolmentUpdatedDate", "CentreDetails", ColType.Date, 0)
    gblDBConnector.AddField("SupportExpiryDate", "CentreDetails", ColType.Date, 0)
    gblDBConnector.AddField("KioskExpiryDate", "CentreDetails", ColType.Date, 0)
    ' OpeningTime and ClosingTime are 20-character text, not Dates, so comparisons on them follow
    ' string order.
    gblDBConnector.AddField("OpeningTime", "CentreDetails", ColType.VarChar, 20)
    gblDBConnector.AddField("ClosingTime", "CentreDetails", ColType.VarChar, 20)
    ' MaxNumberOfChildren is an Integer and stands beside the toolbar and CCS-estimate Booleans on
    ' the same row.
    gblDBConnector.AddField("MaxNumberOfChildren", "CentreDetails", ColType.Integer, 0)
    gblDBConnector.AddField("ShowCCSToolBar", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("EstimateCCS", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("ShowCCMSToolBar", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("TypeOfCentre", "CentreDetails", ColType.Integer, 0)
    gblDBConnector.AddField("CCMSLogonID", "CentreDetails", ColType.VarChar, 15)
    gblDBConnector.AddField("CCMSPassword", "CentreDetails", ColType.VarChar, 15)
    gblDBConnector.AddField("SpecialFlag", "CentreDetails", ColType.Integer, 0)
    ' The Ezi fields range from 10 characters for the client and branch codes to 100 for the
    ' customer id and reference. EziDebitDownloadedDate is a Date.
    gblDBConnector.AddField("EziClientCode", "CentreDetails", ColType.VarChar, 10)
    gblDBConnector.AddField("EziBranchCode", "CentreDetails", ColType.VarChar, 10)
    gblDBConnector.AddField("EziDebitEmail", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EziDebitManualEntry", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("EziDebitDigitalKey", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EziDebitDownloadedDate", "CentreDetails", ColType.Date, 0)
    gblDBConnector.AddField("EziDebitCustomerId", "CentreDetails", ColType.VarChar, 100)
    gblDBConnector.AddField("EziDebitCustomerReference", "CentreDetails", ColType.VarChar, 100)
    gblDBConnector.AddField("EMailReportsTo", "CentreDetails", ColType.VarChar, 50)
    ' StatementMessage and Disclaimer are Memo columns, so their length is not bounded by a fixed
    ' width here.
    gblDBConnector.AddField("StatementMessage", "CentreDetails", ColType.Memo, 0)
    gblDBConnector.AddField("Disclaimer", "CentreDetails", ColType.Memo, 0)
    ' BPayBillerCode is 30 characters and BPayCustomerPrefix 10. Families carries a 20-character
    ' BPayReferenceNumber per family.
    gblDBConnector.AddField("BPayBillerCode", "CentreDetails", ColType.VarChar, 30)
    gblDBConnector.AddField("BPayCustomerPrefix", "CentreDetails", ColType.VarChar, 10)
    gblDBConnector.AddField("DisplaySystemReminder", "CentreDetails", ColType.Boolean, 0)
    ' The e-mail settings are split into address, incoming, outgoing, user name, port (Integer),
    ' SSL (Boolean), client and defaults, all on one centre row.
    gblDBConnector.AddField("EmailAddress", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmailIncoming", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmailOutgoing", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmailUserName", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmailPassword", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmailPort", "CentreDetails", ColType.Integer, 0)
    gblDBConnector.AddField("EmailSSL", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("EmailClient", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmailDefaultSettings", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmailForAccountsDept", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("ProxyUserName", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("ProxyUserPassword", "CentreDetails", ColType.VarChar, 50)
    ' SigPath, StatementLogoPath and LogonImagePath allow 75 characters, while the Logos table
    ' allows 128 for its location columns. A path of 100 characters fits Logos but not these.
    gblDBConnector.AddField("SigPath", "CentreDetails", ColType.VarChar, 75)
    gblDBConnector.AddField("StatementLogoPath", "CentreDetails", ColType.VarChar, 75)
    gblDBConnector.AddField("LogonImagePath", "CentreDetails", ColType.VarChar, 75)
    gblDBConnector.AddField("SignatoryName", "CentreDetails", ColType.VarChar, 75)
    gblDBConnector.AddField("SignatoryPosition", "CentreDetails", ColType.VarChar, 75)
    ' DatabaseVersion is held as Currency with size 8, so it is a decimal value rather than text.
    gblDBConnector.AddField("DatabaseVersion", "CentreDetails", ColType.Currency, 8)
    ' KioskLastDownLoaded is a Date and KioskLastChangesId an Integer, stored together with the
    ' kiosk type and key.
    gblDBConnector.AddField("KioskType", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("KioskLastDownLoaded", "CentreDetails", ColType.Date, 0)
    gblDBConnector.AddField("KMKioskDigitalKey", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("KioskLastChangesId", "CentreDetails", ColType.Integer, 0)
    gblDBConnector.AddField("OnlineEnrolmentsDitigalKey", "CentreDetails", ColType.VarChar, 50)
    ' The CCS device fields are text status and name, Date expiry values, and text organisation
    ' and provider ids. CCSPRODADeviceUpdatedOn further down is a Date as well.
    gblDBConnector.AddField("CCSDeviceRegistrationStatus", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("CCSDeviceName", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("CCSDeviceExpiryOn", "CentreDetails", ColType.Date, 0)
    gblDBConnector.AddField("CCSDeviceKeyExpiryOn", "CentreDetails", ColType.Date, 0)
    gblDBConnector.AddField("CCSPRODAOrgId", "CentreDetails", ColType.VarChar, 50)
    ' MEDIUMBLOB is a MySQL binary type holding up to 16,777,215 bytes, far more than the VarChar
    ' columns used elsewhere.
    gblDBConnector.AddField("CCSRSAPrivateKeyXML", "CentreDetails", ColType.MEDIUMBLOB, 0)
    gblDBConnector.AddField("CCSProviderId", "CentreDetails", ColType.VarChar, 50)
    ' BookingsUploadedDateUtc is a Date column; the Utc in its name is the only marker of its time
    ' zone here.
    gblDBConnector.AddField("BookingsUploadedDateUtc", "CentreDetails", ColType.Date, 0)
    gblDBConnector.AddField("EnableInclusionSupport", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("CCSPRODADeviceUpdatedOn", "CentreDetails", ColType.Date, 0)
    ' PaymentGatewayType is 50 characters, the same width as GatewayType in
    ' PaymentGatewaySettings, FamilyPaymentGateway and EziDebitTransactions.
    gblDBConnector.AddField("PaymentGatewayType", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("IncludeSignatureOnReports", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("EmailAddressName", "CentreDetails", ColType.VarChar, 100)
    gblDBConnector.AddField("UseDordaNiaFromAddress", "CentreDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("Account_ID", "CentreDetails", ColType.VarChar, 50)
    ' The QKFS fields are five 50-character text columns on the centre row.
    gblDBConnector.AddField("QKFSSecretKey", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("QKFSClientKey", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("QKFSAgreementNumber", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("QKFSBeneficiaryAccountNumber", "CentreDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("QKFSProgramType", "CentreDetails", ColType.VarChar, 50)

    gblDBConnector.AddField("Account_ID", "CentreDetails", ColType.VarChar, 50)
    ' CentreGuid is added as a plain 50-character column. It carries the same name and width as
    ' the CentreGuid columns in most other tables here.
    gblDBConnector.AddField("CentreGuid", "CentreDetails", ColType.VarChar, 50)
    '#####################################################################################################################
    gblDBConnector.CreateTable("CentreEmployees", "CentreEmployeesGuid")         'CHANGE 18/7/2020
    ' CentreEmployees is tied to a centre by CentreGuid and to a department by DepartmentGuid,
    ' both 50 characters.
    gblDBConnector.AddField("CentreGuid", "CentreEmployees", ColType.VarChar, 50)
    gblDBConnector.AddField("Surname", "CentreEmployees", ColType.VarChar, 50)
    gblDBConnector.AddField("Firstname", "CentreEmployees", ColType.VarChar, 50)
    gblDBConnector.AddField("DateOfBirth", "CentreEmployees", ColType.Date, 0)
    ' EmployeePinNumber is 20-character text, so a pin keeps any leading zeros that a number
    ' column would drop.
    gblDBConnector.AddField("EmployeePinNumber", "CentreEmployees", ColType.VarChar, 20)            'Changing
    ' EducatorAppUser, ISSEducator, Visible and KindergartenTeacher are separate Booleans on each
    ' employee row.
    gblDBConnector.AddField("EducatorAppUser", "CentreEmployees", ColType.Boolean, 0)
    gblDBConnector.AddField("ISSEducator", "CentreEmployees", ColType.Boolean, 0)
    gblDBConnector.AddField("Visible", "CentreEmployees", ColType.Boolean, 0)
    gblDBConnector.AddField("DepartmentGuid", "CentreEmployees", ColType.VarChar, 50)
    gblDBConnector.AddField("KindergartenTeacher", "CentreEmployees", ColType.Boolean, 0)
    ' QualificationStatus is one character, with the wider QualificationDescription stored beside
    ' it.
    gblDBConnector.AddField("QualificationStatus", "CentreEmployees", ColType.VarChar, 1)
    gblDBConnector.AddField("QualificationDescription", "CentreEmployees", ColType.VarChar, 50)
    '#####################################################################################################################
    txtUpdateMessage.Text &= vbNewLine & "Childrens Table"
    ' This message comes after the CentreEmployees block, so the box still shows Centre Settings
    ' or the Bonds line while CentreDetails and CentreEmployees are handled.
    System.Windows.Forms.Application.DoEvents()
    ' ChildrenGuid is the exact name used as a link column in ImmunisationLog, StateVouchers and
    ' StateVouchersSessions. Most other tables use ChildGuid for their child link instead.
    gblDBConnector.CreateTable("Children", "ChildrenGuid")            'CHANGE 18/7/2020 , 5/10/2020
    gblDBConnector.AddField("ID", "Children", ColType.Integer, 0)
    gblDBConnector.AddField("FamilyGuid", "Children", ColType.VarChar, 50)
    gblDBConnector.AddField("CentreGuid", "Children", ColType.VarChar, 50)
    ' CRN is 20 wide here. CCSEnrolments and CCSReminders give CRNs only 10, so a value copied
    ' from here into those must be 10 characters or fewer.
    gblDBConnector.AddField("CRN", "Children", ColType.VarChar, 20)
    gblDBConnector.AddField("FirstName", "Children", ColType.VarChar, 50)
    gblDBConnector.AddField("Surname", "Children", ColType.VarChar, 50)
    gblDBConnector.AddField("DOB", "Children", ColType.Date, 0)
    ' Gender is one character, the same width as ChildGender on WaitingListPendingChildren.
    gblDBConnector.AddField("Gender", "Children", ColType.VarChar, 1)
    ' IsSchoolAge is a Boolean, matching the two-way split of caps in CCSHourlyRateCaps.
    gblDBConnector.AddField("IsSchoolAge", "Children", ColType.Boolean, 0)
    gblDBConnector.AddField("IncludeOnStatement", "Children", ColType.Boolean, 0)
    gblDBConnector.AddField("PrintLabel", "Children", ColType.Boolean, 0)
    gblDBConnector.AddField("ReligionGuid", "Children", ColType.VarChar, 50)
    gblDBConnector.AddField("IndigenousStatus", "Children", ColType.VarChar, 30)
    gblDBConnector.AddField("Disabilities", "Children", ColType.VarChar, 30)
    gblDBConnector.AddField("NonEnglishBackground", "Children", ColType.VarChar, 30)
    ' ChildServiceClientID is 20 characters, the same width as ParentGuardianServiceClientID on
    ' Families.
    gblDBConnector.AddField("ChildServiceClientID", "Children", ColType.VarChar, 20)
    gblDBConnector.AddField("EnrolmentLastUpdated", "Children", ColType.Date, 0)
    gblDBConnector.AddField("SchoolGuid", "Children", ColType.VarChar, 50)
    gblDBConnector.AddField("Visible", "Children", ColType.Boolean, 0)
    ' FirstDay and LastDay are Dates bounding a child's attendance. Visible is a separate Boolean.
    gblDBConnector.AddField("FirstDay", "Children", ColType.Date, 0)
    gblDBConnector.AddField("LastDay", "Children", ColType.Date, 0)
    gblDBConnector.AddField("Notes", "Children", ColType.Memo, 0)
    ' YTDAbsences is an Integer, and FamilyID is an Integer kept alongside the 50-character
    ' FamilyGuid.
    gblDBConnector.AddField("YTDAbsences", "Children", ColType.Integer, 0)
    gblDBConnector.AddField("FamilyID", "Children", ColType.Integer, 0)
    ' ChildEstimatedPercentage and ChildEstimatedHours are Currency with size 8.
    ' ChildEntitlementWithholdingPercentage below uses size 4.
    gblDBConnector.AddField("ChildEstimatedPercentage", "Children", ColType.Currency, 8)
    gblDBConnector.AddField("ChildEstimatedHours", "Children", ColType.Currency, 8)
    gblDBConnector.AddField("IsEligibleForPreSchoolHours", "Children", ColType.Boolean, 0)
    gblDBConnector.AddField("AdditionalUserCode", "Children", ColType.VarChar, 50)
    gblDBConnector.AddField("TransportRollComment", "Children", ColType.VarChar, 50)
    ' The waiting-list fields on Children are two Dates, a 50-character priority link and a Memo.
    ' WaitingListDays and WaitingListPendingChildren also carry a PriorityGuid.
    gblDBConnector.AddField("WaitListDateApplied", "Children", ColType.Date, 0)
    gblDBConnector.AddField("WaitListDateRequired", "Children", ColType.Date, 0)
    gblDBConnector.AddField("WaitListPriorityGuid", "Children", ColType.VarChar, 50)
    gblDBConnector.AddField("WaitListComments", "Children", ColType.Memo, 0)
    ' Medication, Allergies, ImmNotes and DEComments are Memo columns with no fixed width.
    gblDBConnector.AddField("Medication", "Children", ColType.Memo, 0)
    gblDBConnector.AddField("Allergies", "Children", ColType.Memo, 0)
    gblDBConnector.AddField("ImmNotes", "Children", ColType.Memo, 0)
    gblDBConnector.AddField("DEComments", "Children", ColType.Memo, 0)
    ' DoNotEstimateFeeRelief is a per-child Boolean stored beside the estimated percentage and
    ' hours columns.
    gblDBConnector.AddField("DoNotEstimateFeeRelief", "Children", ColType.Boolean, 0)
    gblDBConnector.AddField("ChildEntitlementWithholdingPercentage", "Children", ColType.Currency, 4)
    ' AccountingFlagGuid and ChildGroupGuid are 50-character links, and KindyHubFlag is a Boolean.
    gblDBConnector.AddField("AccountingFlagGuid", "Children", ColType.VarChar, 50)
    gblDBConnector.AddField("KindyHubFlag", "Children", ColType.Boolean, 0)
    gblDBConnector.AddField("ChildGroupGuid", "Children", ColType.VarChar, 50)
    '############################################################################################################################################################################################
    System.Windows.Forms.Application.DoEvents()  'Tested
    ' This message sits between two DoEvents calls, so the box repaints before and after the new
    ' line.
    txtUpdateMessage.Text &= vbNewLine & "Classifications Table"
    System.Windows.Forms.Application.DoEvents()
    ' Classifications stores typed rows per centre, with TypeID distinguishing the kinds of entry.
    gblDBConnector.CreateTable("Classifications", "ClassificationsGuid")      'Checked
    gblDBConnector.AddField("ID", "Classifications", ColType.Integer, 0)
    gblDBConnector.AddField("CentreGuid", "Classifications", ColType.VarChar, 50)
    gblDBConnector.AddField("TypeID", "Classifications", ColType.Integer, 0)
    ' Code is 12 characters and Name 50, the same widths used for Code and Name in CustomReports.
    gblDBConnector.AddField("Code", "Classifications", ColType.VarChar, 12)
    gblDBConnector.AddField("Name", "Classifications", ColType.VarChar, 50)
    ' SubsidyValue is Currency and IncludesGST a Boolean, so a stored value is paired with a flag
    ' rather than held at two amounts.
    gblDBConnector.AddField("SubsidyValue", "Classifications", ColType.Currency, 8)
    gblDBConnector.AddField("IncludesGST", "Classifications", ColType.Boolean, 0)
    ' Text1 to Text3 are three general 50-character text slots, and Maximum and Weighted are
    ' Integers.
    gblDBConnector.AddField("Text1", "Classifications", ColType.VarChar, 50)
    gblDBConnector.AddField("Text2", "Classifications", ColType.VarChar, 50)
    gblDBConnector.AddField("Text3", "Classifications", ColType.VarChar, 50)
    gblDBConnector.AddField("Maximum", "Classifications", ColType.Integer, 0)
    gblDBConnector.AddField("Weighted", "Classifications", ColType.Integer, 0)
    gblDBConnector.AddField("Comments", "Classifications", ColType.Memo, 0)
    ' CCSEligible, Visible and TypeOfCare follow. TypeOfCare is an Integer, as in
    ' AccountTransactions and BookingsTemplate.
    gblDBConnector.AddField("CCSEligible", "Classifications", ColType.Boolean, 0)
    gblDBConnector.AddField("Visible", "Classifications", ColType.Boolean, 0)
    gblDBConnector.AddField("TypeOfCare", "Classifications", ColType.Integer, 0)
    '############################################################################################################################################################################################
    gblDBConnector.CreateTable("CustomReports", "CustomReportsGuid")      'Checked
    ' CustomReports has FirstColumn plus Heading1 to Heading8 with matching Width1 to Width8. A
    ' report row can therefore describe up to nine columns: the first one plus eight more.
    gblDBConnector.AddField("TypeID", "CustomReports", ColType.Integer, 0)
    gblDBConnector.AddField("Code", "CustomReports", ColType.VarChar, 12)
    gblDBConnector.AddField("Name", "CustomReports", ColType.VarChar, 50)
    gblDBConnector.AddField("ReportHeader1", "CustomReports", ColType.VarChar, 50)
    gblDBConnector.AddField("ReportHeader2", "CustomReports", ColType.VarChar, 50)
    gblDBConnector.AddField("FirstColumn", "CustomReports", ColType.VarChar, 50)
    ' FirstColumnWidth, each Width and RowHeight are Currency with size 8, so widths and heights
    ' can carry fractional values.
    gblDBConnector.AddField("FirstColumnWidth", "CustomReports", ColType.Currency, 8)
    gblDBConnector.AddField("Heading1", "CustomReports", ColType.VarChar, 50)
    gblDBConnector.AddField("Heading2", "CustomReports", ColType.VarChar, 50)
    gblDBConnector.AddField("Heading3", "CustomReports", ColType.VarChar, 50)
    gblDBConnector.AddField("Heading4", "CustomReports", ColType.VarChar, 50)
    gblDBConnector.AddField("Heading5", "CustomReports", ColType.VarChar, 50)
    gblDBConnector.AddField("Heading6", "CustomReports", ColType.VarChar, 50)
    gblDBConnector.AddField("Heading7", "CustomReports", ColType.VarChar, 50)
    gblDBConnector.AddField("Heading8", "CustomReports", ColType.VarChar, 50)
    gblDBConnector.AddField("Width1", "CustomReports", ColType.Currency, 8)
    gblDBConnector.AddField("Width2", "CustomReports", ColType.Currency, 8)
    gblDBConnector.AddField("Width3", "CustomReports", ColType.Currency, 8)
    gblDBConnector.AddField("Width4", "CustomReports", ColType.Currency, 8)
    gblDBConnector.AddField("Width5", "CustomReports", ColType.Currency, 8)
    gblDBConnector.AddField("Width6", "CustomReports", ColType.Currency, 8)
    gblDBConnector.AddField("Width7", "CustomReports", ColType.Currency, 8)
    gblDBConnector.AddField("Width8", "CustomReports", ColType.Currency, 8)
    gblDBConnector.AddField("RowHeight", "CustomReports", ColType.Currency, 8)
    '############################################################################################################################################################################################
    System.Windows.Forms.Application.DoEvents()  'Tested
    ' The Immunisations message comes after CustomReports is handled, so CustomReports has no
    ' progress line of its own.
    txtUpdateMessage.Text &= vbNewLine & "Immunisations Table"
    System.Windows.Forms.Application.DoEvents()
    ' Child_Immunisations has no ID column, only ChildGuid, ClassificationGuid and a 50-character
    ' status. Each row ties one child to one classification entry.
    gblDBConnector.CreateTable("Child_Immunisations", "Child_ImmunisationsGuid")        'No changes needed
    gblDBConnector.AddField("ChildGuid", "Child_Immunisations", ColType.VarChar, 50)
    gblDBConnector.AddField("ClassificationGuid", "Child_Immunisations", ColType.VarChar, 50)
    gblDBConnector.AddField("ImmunisationStatus", "Child_Immunisations", ColType.VarChar, 50)
    '#####################################################################################################################
    gblDBConnector.CreateTable("DeletedReceipts", "DeletedReceiptsGuid")
    ' DeletedReceipts repeats the receipt number, date and amount and adds child name and amount,
    ' user, reason, reference and notes, so a deleted receipt keeps its details in its own row.
    gblDBConnector.AddField("ID", "DeletedReceipts", ColType.Integer, 0)
    gblDBConnector.AddField("ReceiptNo", "DeletedReceipts", ColType.Integer, 0)
    gblDBConnector.AddField("ReceiptDate", "DeletedReceipts", ColType.Date, 0)
    gblDBConnector.AddField("FamilyName", "DeletedReceipts", ColType.VarChar, 50)
    gblDBConnector.AddField("ReceiptAmount", "DeletedReceipts", ColType.Currency, 8)
    gblDBConnector.AddField("ChildName", "DeletedReceipts", ColType.VarChar, 50)
    gblDBConnector.AddField("ChildAmount", "DeletedReceipts", ColType.Currency, 8)
    gblDBConnector.AddField("PaymentTypeGuid", "DeletedReceipts", ColType.VarChar, 50)
    gblDBConnector.AddField("UsersName", "DeletedReceipts", ColType.VarChar, 50)
    gblDBConnector.AddField("Reason", "DeletedReceipts", ColType.VarChar, 50)
    ' Reference is 50 here but 20 on Receipt, so any Receipt reference fits here.
    gblDBConnector.AddField("Reference", "DeletedReceipts", ColType.VarChar, 50)
    gblDBConnector.AddField("Notes", "DeletedReceipts", ColType.VarChar, 50)
    gblDBConnector.AddField("FamilyGuid", "DeletedReceipts", ColType.VarChar, 50)
    ' PaymentType is 50-character text here but an Integer on Receipt. A value moved between the
    ' two must be converted.
    gblDBConnector.AddField("PaymentType", "DeletedReceipts", ColType.VarChar, 50)
    gblDBConnector.AddField("CentreGuid", "DeletedReceipts", ColType.VarChar, 50)
    '#####################################################################################################################
    gblDBConnector.CreateTable("DeletedRefunds", "DeletedRefundsGuid")
    ' DeletedRefunds mirrors DeletedReceipts column for column, using refund names in place of
    ' receipt names.
    gblDBConnector.AddField("ID", "DeletedRefunds", ColType.Integer, 0)
    gblDBConnector.AddField("RefundNo", "DeletedRefunds", ColType.Integer, 0)
    gblDBConnector.AddField("RefundDate", "DeletedRefunds", ColType.Date, 0)
    gblDBConnector.AddField("FamilyName", "DeletedRefunds", ColType.VarChar, 50)
    gblDBConnector.AddField("RefundAmount", "DeletedRefunds", ColType.Currency, 8)
    gblDBConnector.AddField("ChildName", "DeletedRefunds", ColType.VarChar, 50)
    gblDBConnector.AddField("ChildAmount", "DeletedRefunds", ColType.Currency, 8)
    gblDBConnector.AddField("RefundTypeGuid", "DeletedRefunds", ColType.VarChar, 50)
    gblDBConnector.AddField("UsersName", "DeletedRefunds", ColType.VarChar, 50)
    gblDBConnector.AddField("Reason", "DeletedRefunds", ColType.VarChar, 50)
    gblDBConnector.AddField("Reference", "DeletedRefunds", ColType.VarChar, 50)
    gblDBConnector.AddField("Notes", "DeletedRefunds", ColType.VarChar, 50)
    gblDBConnector.AddField("FamilyGuid", "DeletedRefunds", ColType.VarChar, 50)
    ' RefundType is 50-character text here but an Integer on Refunds, the same difference as
    ' PaymentType between Receipt and DeletedReceipts.
    gblDBConnector.AddField("RefundType", "DeletedRefunds", ColType.VarChar, 50)
    gblDBConnector.AddField("CentreGuid", "DeletedRefunds", ColType.VarChar, 50)

    '#####################################################################################################################
    System.Windows.Forms.Application.DoEvents()
    ' The Ezi Debit message covers both EziPayment and EziDebitTransactions, since no separate
    ' line is written for the second table.
    txtUpdateMessage.Text &= vbNewLine & "Ezi Debit Table"
    System.Windows.Forms.Application.DoEvents()
    ' EziPayment holds one row per Ezi payment record, linked to a family and a child by the usual
    ' 50-character Guid columns.
    gblDBConnector.CreateTable("EziPayment", "EziPaymentGuid")
    gblDBConnector.AddField("ID", "EziPayment", ColType.Integer, 0)
    gblDBConnector.AddField("EziPaymentReference", "EziPayment", ColType.VarChar, 50)
    gblDBConnector.AddField("EziYourSystemReference", "EziPayment", ColType.VarChar, 50)
    gblDBConnector.AddField("EziYourGeneralReference", "EziPayment", ColType.VarChar, 50)
    gblDBConnector.AddField("UserName", "EziPayment", ColType.VarChar, 50)
    gblDBConnector.AddField("EziUploadDate", "EziPayment", ColType.Date, 0)
    gblDBConnector.AddField("EziPaymentAmount", "EziPayment", ColType.Currency, 8)
    ' EziStatus allows 10 characters and EziKMStatus 20. EziStatusDescription is 50.
    gblDBConnector.AddField("EziStatus", "EziPayment", ColType.VarChar, 10)
    gblDBConnector.AddField("EziStatusDescription", "EziPayment", ColType.VarChar, 50)
    gblDBConnector.AddField("EziKMStatus", "EziPayment", ColType.VarChar, 20)
    gblDBConnector.AddField("FamilyReference", "EziPayment", ColType.VarChar, 100)
    gblDBConnector.AddField("FamilyGuid", "EziPayment", ColType.VarChar, 50)
    gblDBConnector.AddField("ChildGuid", "EziPayment", ColType.VarChar, 50)
    ' EziDebitDate and EziSettlementDate are 20-character text here but Date columns in
    ' EziDebitTransactions. Values copied between the two tables must be converted between text
    ' and dates.
    gblDBConnector.AddField("EziDebitDate", "EziPayment", ColType.VarChar, 20)
    gblDBConnector.AddField("EziPaymentID", "EziPayment", ColType.VarChar, 100)
    ' EziPaymentMethod is 5 characters here, 1 on Families and 50 on EziDebitTransactions. A
    ' method code longer than 1 fits here but not on Families.
    gblDBConnector.AddField("EziPaymentMethod", "EziPayment", ColType.VarChar, 5)
    gblDBConnector.AddField("EziPaymentSource", "EziPayment", ColType.VarChar, 50)
    gblDBConnector.AddField("EziCustomerAmount", "EziPayment", ColType.Currency, 8)
    gblDBConnector.AddField("EziScheduledAmount", "EziPayment", ColType.Currency, 8)
    gblDBConnector.AddField("EziSetupFee", "EziPayment", ColType.Currency, 8)
    gblDBConnector.AddField("EziTranFeeClient", "EziPayment", ColType.Currency, 8)
    gblDBConnector.AddField("EziTranFeeCust", "EziPayment", ColType.Currency, 8)
    gblDBConnector.AddField("EziSettlementDate", "EziPayment", ColType.VarChar, 20)
    gblDBConnector.AddField("EziInvoiceID", "EziPayment", ColType.VarChar, 50)
    ' EziPaymentStatus is 2 characters here but 50 on EziDebitTransactions.
    gblDBConnector.AddField("EziPaymentStatus", "EziPayment", ColType.VarChar, 2)
    ' EziBankReturnCode is an Integer here but 50-character text on EziDebitTransactions, so a
    ' non-numeric code fits only there.
    gblDBConnector.AddField("EziBankReturnCode", "EziPayment", ColType.Integer, 0)
    gblDBConnector.AddField("EziBankFailedReason", "EziPayment", ColType.VarChar, 100)
    ' TransactionGuid links a payment to a transaction row by Guid. EziDebitTransactions uses a
    ' 100-character TransactionId instead.
    gblDBConnector.AddField("TransactionGuid", "EziPayment", ColType.VarChar, 50)
    gblDBConnector.AddField("EziCustomerName", "EziPayment", ColType.VarChar, 50)
    gblDBConnector.AddField("BankReceiptID", "EziPayment", ColType.VarChar, 50)
    gblDBConnector.AddField("PaymentStatusDescription", "EziPayment", ColType.VarChar, 100)
    gblDBConnector.AddField("EzidebitCustomerID", "EziPayment", ColType.VarChar, 50)
    gblDBConnector.AddField("EziCustName", "EziPayment", ColType.VarChar, 100)
    '#####################################################################################################################
    gblDBConnector.CreateTable("EziDebitTransactions", "EziDebitTransactionsGuid")
    ' EziDebitTransactions carries a GatewayType column, so rows from different payment gateways
    ' share this one table.
    gblDBConnector.AddField("ChildGuid", "EziDebitTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("FamilyGuid", "EziDebitTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("GatewayType", "EziDebitTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("FamilyEziReference", "EziDebitTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("KMStatus", "EziDebitTransactions", ColType.VarChar, 50)
    ' UploadedAmount is Currency with size 50, while the other amounts in this table use 8.
    gblDBConnector.AddField("UploadedAmount", "EziDebitTransactions", ColType.Currency, 50)
    gblDBConnector.AddField("UploadedDate", "EziDebitTransactions", ColType.Date, 0)
    gblDBConnector.AddField("EziKmReference", "EziDebitTransactions", ColType.VarChar, 50)
    ' EziDebitDate and EziSettlementDate are Date columns here.
    gblDBConnector.AddField("EziDebitDate", "EziDebitTransactions", ColType.Date, 0)
    gblDBConnector.AddField("EziSettlementDate", "EziDebitTransactions", ColType.Date, 0)
    gblDBConnector.AddField("EziPaymentStatus", "EziDebitTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("EziPaymentMethod", "EziDebitTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("EziPaymentMethodType", "EziDebitTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("EziPaymentId", "EziDebitTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("EziInvoiceId", "EziDebitTransactions", ColType.VarChar, 50)
    ' EziBankFailedReason is 255 characters here but 100 on EziPayment.
    gblDBConnector.AddField("EziBankFailedReason", "EziDebitTransactions", ColType.VarChar, 255)
    gblDBConnector.AddField("EziBankReceiptId", "EziDebitTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("EziBankReturnCode", "EziDebitTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("EziScheduledAmount", "EziDebitTransactions", ColType.Currency, 8)
    gblDBConnector.AddField("EziPaymentAmount", "EziDebitTransactions", ColType.Currency, 8)
    ' KMReceiptId is 50-character text, while Receipt numbers its rows with an Integer ReceiptNo.
    gblDBConnector.AddField("KMReceiptId", "EziDebitTransactions", ColType.VarChar, 50)
    ' RefundAmount, RefundId and RefundDescription let a refund sit on the same row as the
    ' original debit.
    gblDBConnector.AddField("RefundAmount", "EziDebitTransactions", ColType.Currency, 8)
    gblDBConnector.AddField("RefundId", "EziDebitTransactions", ColType.VarChar, 50)
    gblDBConnector.AddField("RefundDescription", "EziDebitTransactions", ColType.VarChar, 250)
    ' GatewayTransactionFee is Currency, and TransactionId and GatewayAdditionalReference are 100
    ' and 250 characters.
    gblDBConnector.AddField("GatewayTransactionFee", "EziDebitTransactions", ColType.Currency, 8)
    gblDBConnector.AddField("TransactionId", "EziDebitTransactions", ColType.VarChar, 100)
    gblDBConnector.AddField("GatewayAdditionalReference", "EziDebitTransactions", ColType.VarChar, 250)
    '############################################################################################################################################################################################
    System.Windows.Forms.Application.DoEvents()  'Tested
    ' The Families message is set between two DoEvents calls, like the other major blocks.
    txtUpdateMessage.Text &= vbNewLine & "Families Table"
    System.Windows.Forms.Application.DoEvents()
    ' FamilyGuid is given to CreateTable as the Guid column name, which breaks the table-plus-Guid
    ' pattern. It is the same name every FamilyGuid link column in this routine uses.
    gblDBConnector.CreateTable("Families", "FamilyGuid")                  ''CHECKED- LIVE
    gblDBConnector.AddField("ID", "Families", ColType.Integer, 0)
    gblDBConnector.AddField("CentreGuid", "Families", ColType.VarChar, 50)
    ' Guardian first name and surname are 30 characters here, against 20 on
    ' WaitingListPendingFamilies. A 25-character name fits Families but not the pending table.
    gblDBConnector.AddField("GuardiansTitle", "Families", ColType.VarChar, 10)
    gblDBConnector.AddField("GuardiansFirstName", "Families", ColType.VarChar, 30)
    gblDBConnector.AddField("GuardiansSurname", "Families", ColType.VarChar, 30)
    gblDBConnector.AddField("GuardiansStreet", "Families", ColType.VarChar, 40)
    ' GuardiansSuburbGuid and PartnersSuburbGuid are 50-character links, while DoctorsSuburbID
    ' further down is an Integer.
    gblDBConnector.AddField("GuardiansSuburbGuid", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("GuardiansDOB", "Families", ColType.Date, 0)
    gblDBConnector.AddField("GuardiansHomePhone", "Families", ColType.VarChar, 20)
    gblDBConnector.AddField("GuardiansMobilePhone", "Families", ColType.VarChar, 20)
    gblDBConnector.AddField("GuardiansEmployerName", "Families", ColType.VarChar, 40)
    gblDBConnector.AddField("GuardiansEmployerPhone", "Families", ColType.VarChar, 20)
    ' ParentGuardianServiceClientID is 20 characters, the same as ChildServiceClientID on
    ' Children.
    gblDBConnector.AddField("ParentGuardianServiceClientID", "Families", ColType.VarChar, 20)
    ' EMail and Email2 each have an IncludeEmail Boolean, so the two addresses can be switched on
    ' or off separately.
    gblDBConnector.AddField("EMail", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("Email2", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("IncludeEmail1", "Families", ColType.Boolean, 0)
    gblDBConnector.AddField("IncludeEmail2", "Families", ColType.Boolean, 0)
    gblDBConnector.AddField("GovNotes", "Families", ColType.Memo, 0)
    ' Three emergency contacts each get a 50-character name and 20-character phone and mobile. The
    ' IsEmergencyContact1 to 3 KioskVisible flags at the end of this block match them one for one.
    gblDBConnector.AddField("EmergenceyContact1", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyPhone1", "Families", ColType.VarChar, 20)
    gblDBConnector.AddField("EmergenceyMobile1", "Families", ColType.VarChar, 20)
    gblDBConnector.AddField("EmergenceyContact2", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyPhone2", "Families", ColType.VarChar, 20)
    gblDBConnector.AddField("EmergenceyMobile2", "Families", ColType.VarChar, 20)
    gblDBConnector.AddField("EmergenceyContact3", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyPhone3", "Families", ColType.VarChar, 20)
    gblDBConnector.AddField("EmergenceyMobile3", "Families", ColType.VarChar, 20)
    ' The partner block repeats the guardian pattern with title, names, street, suburb link and
    ' phones.
    gblDBConnector.AddField("PartnersTitle", "Families", ColType.VarChar, 10)
    gblDBConnector.AddField("PartnersFirstName", "Families", ColType.VarChar, 30)
    gblDBConnector.AddField("PartnersSurname", "Families", ColType.VarChar, 30)
    gblDBConnector.AddField("PartnersStreet", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("PartnersSuburbGuid", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("PartnersHomePhone", "Families", ColType.VarChar, 20)
    gblDBConnector.AddField("PartnersMobilePhone", "Families", ColType.VarChar, 20)
    ' AmbulanceSubscriber is a Boolean passed a size of 20, and AmbulanceSubscriptionNo is 15
    ' characters.
    gblDBConnector.AddField("AmbulanceSubscriber", "Families", ColType.Boolean, 20)
    gblDBConnector.AddField("AmbulanceSubscriptionNo", "Families", ColType.VarChar, 15)
    gblDBConnector.AddField("AcceptArrangements", "Families", ColType.Boolean, 0)
    gblDBConnector.AddField("PartnersMobilePhone", "Families", ColType.VarChar, 20)
    gblDBConnector.AddField("PartnersEmployerName", "Families", ColType.VarChar, 40)
    gblDBConnector.AddField("PartnersEmployerPhone", "Families", ColType.VarChar, 20)
    ' Doctor and dentist details are held as plain text and phone columns on the family row rather
    ' than in separate tables.
    gblDBConnector.AddField("DoctorsName", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("DoctorsStreet", "Families", ColType.VarChar, 35)
    gblDBConnector.AddField("DoctorsSuburbID", "Families", ColType.Integer, 0)
    gblDBConnector.AddField("DoctorsPhone", "Families", ColType.VarChar, 20)
    gblDBConnector.AddField("DentistName", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("DentistPhone", "Families", ColType.VarChar, 20)
    gblDBConnector.AddField("Comments", "Families", ColType.Memo, 0)
    ' Drawer, BankID and Branch hold bank details: Drawer and Branch as text, BankID as an
    ' Integer.
    gblDBConnector.AddField("Drawer", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("BankID", "Families", ColType.Integer, 0)
    gblDBConnector.AddField("Branch", "Families", ColType.VarChar, 30)
    gblDBConnector.AddField("PrintStatement", "Families", ColType.Boolean, 0)
    ' The Ezi columns on Families hold the family's Ezi references, status, a Boolean EziDebit
    ' switch and a Currency maximum amount.
    gblDBConnector.AddField("EziReference", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("EziYourSystemReference", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("EziYourGeneralReference", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("EziStatusCode", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("EziStatusDescription", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("EziDebit", "Families", ColType.Boolean, 0)
    gblDBConnector.AddField("EziDebitMaxAmount", "Families", ColType.Currency, 8)
    ' EziContractStartDate is a Date, and the three EziSms Booleans each switch one kind of SMS
    ' notice.
    gblDBConnector.AddField("EziContractStartDate", "Families", ColType.Date, 0)
    gblDBConnector.AddField("EziSmsPaymentReminder", "Families", ColType.Boolean, 0)
    gblDBConnector.AddField("EziSmsFailedNotification", "Families", ColType.Boolean, 0)
    gblDBConnector.AddField("EziSmsExpiredCard", "Families", ColType.Boolean, 0)
    ' EziPaymentMethod is a single character here, narrower than the 5 on EziPayment and 50 on
    ' EziDebitTransactions.
    gblDBConnector.AddField("EziPaymentMethod", "Families", ColType.VarChar, 1)
    ' CCExpiry is 50-character text, so its format is whatever string the writer stores.
    gblDBConnector.AddField("CCExpiry", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("MedicareNo", "Families", ColType.VarChar, 15)
    gblDBConnector.AddField("HealthCareNo", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("LicenceNo", "Families", ColType.VarChar, 50)
    gblDBConnector.AddField("EziPhone", "Families", ColType.VarChar, 20)
    ' CRN is 14 characters on Families, compared with 20 on Children and 10 on CCSEnrolments.
    gblDBConnector.AddField("CRN", "Families", ColType.VarChar, 14)
    ' BPayReferenceNumber is 20 characters per family. CentreDetails holds a 10-character
    ' BPayCustomerPrefix.
    gblDBConnector.AddField("BPayReferenceNumber", "Families", ColType.VarChar, 20)
    gblDBConnector.AddField("Visible", "Families", ColType.Boolean, 0)
    ' The four KioskVisible Booleans pair with the partner and the three emergency contacts above,
    ' one flag each.
    gblDBConnector.AddField("IsPartnerContactKioskVisible", "Families", ColType.Boolean, 0)
    gblDBConnector.AddField("IsEmergencyContact1KioskVisible", "Families", ColType.Boolean, 0)
    gblDBConnector.AddField("IsEmergencyContact2KioskVisible", "Families", ColType.Boolean, 0)
    gblDBConnector.AddField("IsEmergencyContact3KioskVisible", "Families", ColType.Boolean, 0)
    '#####################################################################################################################
    System.Windows.Forms.Application.DoEvents()
    ' No tables follow this message before the next one is appended. The Inclusion Support tables
    ' start further down with ISCase.
    txtUpdateMessage.Text &= vbNewLine & "Inclusion Support Subsidy Tables"
    System.Windows.Forms.Application.DoEvents()
    '####################################################################################################################
    txtUpdateMessage.Text &= vbNewLine & "Family Payment Gateway Table"
    ' This message is followed at once by FamilyPaymentGateway, the table it names.
    System.Windows.Forms.Application.DoEvents()
    '#####################################################################################################################
    gblDBConnector.CreateTable("FamilyPaymentGateway", "FamilyPaymentGatewayGuid")
    ' FamilyPaymentGateway is tied to Families by FamilyGuid and stores one gateway customer per
    ' row with status, reason and payment method fields.
    gblDBConnector.AddField("FamilyGuid", "FamilyPaymentGateway", ColType.VarChar, 50)
    gblDBConnector.AddField("FamilyName", "FamilyPaymentGateway", ColType.VarChar, 100)
    gblDBConnector.AddField("CustomerId", "FamilyPaymentGateway", ColType.VarChar, 100)
    ' GatewayType, KMStatus and GatewayStatus are 50 characters, matching the same names on
    ' EziDebitTransactions.
    gblDBConnector.AddField("GatewayType", "FamilyPaymentGateway", ColType.VarChar, 50)
    gblDBConnector.AddField("KMStatus", "FamilyPaymentGateway", ColType.VarChar, 50)
    gblDBConnector.AddField("GatewayStatus", "FamilyPaymentGateway", ColType.VarChar, 50)
    gblDBConnector.AddField("GatewayStatusReason", "FamilyPaymentGateway", ColType.VarChar, 100)
    gblDBConnector.AddField("CustomerReference", "FamilyPaymentGateway", ColType.VarChar, 100)
    gblDBConnector.AddField("PaymentMethod", "FamilyPaymentGateway", ColType.VarChar, 100)
    gblDBConnector.AddField("PaymentMethodType", "FamilyPaymentGateway", ColType.VarChar, 50)
    ' ContractStartDate and CreatedOn are Dates and CreatedBy is 50-character text, recording when
    ' and by whom the row was set up.
    gblDBConnector.AddField("ContractStartDate", "FamilyPaymentGateway", ColType.Date, 0)
    gblDBConnector.AddField("CreatedOn", "FamilyPaymentGateway", ColType.Date, 0)
    gblDBConnector.AddField("CreatedBy", "FamilyPaymentGateway", ColType.VarChar, 50)
    '############################################################################################################################################################################################
    txtUpdateMessage.Text &= vbNewLine & "Immunisation Log Table"
    ' The ImmunisationLog message comes after FamilyPaymentGateway is handled.
    System.Windows.Forms.Application.DoEvents()
    gblDBConnector.CreateTable("ImmunisationLog", "ImmunisationLogGuid")   'Checked
    ' ChildrenGuid uses the Children table's own Guid column name, where most other tables use
    ' ChildGuid.
    gblDBConnector.AddField("ChildrenGuid", "ImmunisationLog", ColType.VarChar, 50)
    gblDBConnector.AddField("DateTimeSent", "ImmunisationLog", ColType.Date, 0)
    ' Two 100-character addresses, a subject, a Memo body and a user name make up each
    ' sent-message record.
    gblDBConnector.AddField("EmailAddress1", "ImmunisationLog", ColType.VarChar, 100)
    gblDBConnector.AddField("EmailAddress2", "ImmunisationLog", ColType.VarChar, 100)
    gblDBConnector.AddField("Subject", "ImmunisationLog", ColType.VarChar, 100)
    gblDBConnector.AddField("Message", "ImmunisationLog", ColType.Memo, 0)
    gblDBConnector.AddField("UserName", "ImmunisationLog", ColType.VarChar, 100)
    '############################################################################################################################################################################################
    System.Windows.Forms.Application.DoEvents()  'Tested
    ' PaymentGatewaySettings holds settings as key/value rows per GatewayType, so a new setting is
    ' a new row rather than a new column.
    gblDBConnector.CreateTable("PaymentGatewaySettings", "PaymentGatewaySettingsGuid")
    gblDBConnector.AddField("GatewayType", "PaymentGatewaySettings", ColType.VarChar, 50)
    gblDBConnector.AddField("SettingKey", "PaymentGatewaySettings", ColType.VarChar, 100)
    gblDBConnector.AddField("SettingValue", "PaymentGatewaySettings", ColType.VarChar, 250)
    '#####################################################################################################################
    gblDBConnector.CreateTable("ISCase", "ISCaseGuid")
    ' ISCase begins the Inclusion Support tables. No progress line precedes it, so the box still
    ' reads Immunisation Log Table while these tables are handled.
    gblDBConnector.AddField("ServiceID", "ISCase", ColType.VarChar, 20)
    ' ISCaseID is 15 characters here and on ISCaseClaim, ISCaseHours and ISCasePaymentType, but 30
    ' on AccountTransactions.
    gblDBConnector.AddField("ISCaseID", "ISCase", ColType.VarChar, 15)
    gblDBConnector.AddField("EnrolmentID", "ISCase", ColType.VarChar, 50)
    ' ISCaseStartDate, ISCaseEndDate and ISReviewDate are Dates. Status and ISCaseType are
    ' 30-character text.
    gblDBConnector.AddField("ISCaseStartDate", "ISCase", ColType.Date, 0)
    gblDBConnector.AddField("ISCaseEndDate", "ISCase", ColType.Date, 0)
    gblDBConnector.AddField("Status", "ISCase", ColType.VarChar, 30)
    gblDBConnector.AddField("ISCaseType", "ISCase", ColType.VarChar, 30)
    gblDBConnector.AddField("ISReviewDate", "ISCase", ColType.Date, 0)
    gblDBConnector.AddField("ISFFirstname", "ISCase", ColType.VarChar, 50)
    gblDBConnector.AddField("ISFLastname", "ISCase", ColType.VarChar, 50)
    gblDBConnector.AddField("ISCaseSetting", "ISCase", ColType.VarChar, 100)
    gblDBConnector.AddField("ISARegion", "ISCase", ColType.VarChar, 50)
    gblDBConnector.AddField("ISAOrganisationName", "ISCase", ColType.VarChar, 100)
    ' AllowedNonFTFHours and NonFTFHoursBalance are 10-character text, not numbers, so arithmetic
    ' on them needs a conversion first.
    gblDBConnector.AddField("AllowedNonFTFHours", "ISCase", ColType.VarChar, 10)
    gblDBConnector.AddField("NonFTFHoursBalance", "ISCase", ColType.VarChar, 10)
    ' The case row has fixed slots for one primary carer and three backups, each with a
    ' 30-character ID, 50-character names and a 4-character post code. ISCarers holds carers one
    ' per row instead.
    gblDBConnector.AddField("PrimaryCarerID", "ISCase", ColType.VarChar, 30)
    gblDBConnector.AddField("PrimaryCarerFirstname", "ISCase", ColType.VarChar, 50)
    gblDBConnector.AddField("PrimaryCarerLastname", "ISCase", ColType.VarChar, 50)
    gblDBConnector.AddField("PrimaryCarerPostcode", "ISCase", ColType.VarChar, 4)
    gblDBConnector.AddField("Backup1CarerID", "ISCase", ColType.VarChar, 30)
    gblDBConnector.AddField("Backup1CarerFirstname", "ISCase", ColType.VarChar, 50)
    gblDBConnector.AddField("Backup1CarerLastname", "ISCase", ColType.VarChar, 50)
    gblDBConnector.AddField("Backup1CarerPostcode", "ISCase", ColType.VarChar, 4)
    gblDBConnector.AddField("Backup2CarerID", "ISCase", ColType.VarChar, 30)
    gblDBConnector.AddField("Backup2CarerFirstname", "ISCase", ColType.VarChar, 50)
    gblDBConnector.AddField("Backup2CarerLastname", "ISCase", ColType.VarChar, 50)
    gblDBConnector.AddField("Backup2CarerPostcode", "ISCase", ColType.VarChar, 4)
    gblDBConnector.AddField("Backup3CarerID", "ISCase", ColType.VarChar, 30)
    gblDBConnector.AddField("Backup3CarerFirstname", "ISCase", ColType.VarChar, 50)
    gblDBConnector.AddField("Backup3CarerLastname", "ISCase", ColType.VarChar, 50)
    gblDBConnector.AddField("Backup3CarerPostcode", "ISCase", ColType.VarChar, 4)
    ' CareProvision, CareEnviromentName and IARegion describe the care setting. The IP and IAOrg
    ' fields name the individual and organisation involved.
    gblDBConnector.AddField("CareProvision", "ISCase", ColType.VarChar, 30)
    gblDBConnector.AddField("CareEnviromentName", "ISCase", ColType.VarChar, 100)
    gblDBConnector.AddField("IARegion", "ISCase", ColType.VarChar, 30)
    gblDBConnector.AddField("IPFirstName", "ISCase", ColType.VarChar, 50)
    gblDBConnector.AddField("IPLastName", "ISCase", ColType.VarChar, 50)
    gblDBConnector.AddField("IAOrgName", "ISCase", ColType.VarChar, 100)
    '#####################################################################################################################
    gblDBConnector.CreateTable("ISCaseClaim", "ISCaseClaimGuid")
    ' ISCaseClaim ties a claim to a case through ISCaseID and carries its own 15-character
    ' ISCaseClaimID plus a 50-character provider reference.
    gblDBConnector.AddField("ISCaseID", "ISCaseClaim", ColType.VarChar, 15)
    gblDBConnector.AddField("CCBApprovalID", "ISCaseClaim", ColType.VarChar, 15)
    gblDBConnector.AddField("ISCaseClaimID", "ISCaseClaim", ColType.VarChar, 15)
    gblDBConnector.AddField("ServiceProviderISCaseClaimReference", "ISCaseClaim", ColType.VarChar, 50)
    ' WeekEnding (Date) and YearWeek (4 characters) both locate a claim in time.
    gblDBConnector.AddField("WeekEnding", "ISCaseClaim", ColType.Date, 0)
    gblDBConnector.AddField("YearWeek", "ISCaseClaim", ColType.VarChar, 4)
    gblDBConnector.AddField("ISPaymentType", "ISCaseClaim", ColType.VarChar, 30)
    gblDBConnector.AddField("ServiceProvision", "ISCaseClaim", ColType.VarChar, 30)
    ' HoursClaimed and HoursPaid are 6-character text. "123.45" fits exactly, while "1234.56" has
    ' 7 characters and does not.
    gblDBConnector.AddField("HoursClaimed", "ISCaseClaim", ColType.VarChar, 6)
    gblDBConnector.AddField("HoursPaid", "ISCaseClaim", ColType.VarChar, 6)
    ' GSTExclusiveAmount is Currency, unlike the text hours beside it.
    gblDBConnector.AddField("GSTExclusiveAmount", "ISCaseClaim", ColType.Currency, 8)
    gblDBConnector.AddField("ISCaseClaimStatus", "ISCaseClaim", ColType.VarChar, 30)
    ' CreateDate, CancelDate and UpdatedSince are Dates, and ServiceId is 50 characters.
    gblDBConnector.AddField("CreateDate", "ISCaseClaim", ColType.Date, 0)
    gblDBConnector.AddField("CancelDate", "ISCaseClaim", ColType.Date, 0)
    gblDBConnector.AddField("UpdatedSince", "ISCaseClaim", ColType.Date, 0)
    gblDBConnector.AddField("ServiceId", "ISCaseClaim", ColType.VarChar, 50)
    '#####################################################################################################################
    gblDBConnector.CreateTable("ISCaseHours", "ISCaseHoursGuid")
    ' ISCaseHours links to a case by ISCaseID and to an enrolment by a 50-character
    ' FACSIAEnrolmentID.
    gblDBConnector.AddField("ISCaseID", "ISCaseHours", ColType.VarChar, 15)
    gblDBConnector.AddField("FACSIAEnrolmentID", "ISCaseHours", ColType.VarChar, 50)
    gblDBConnector.AddField("DayOfCare", "ISCaseHours", ColType.VarChar, 30)
    gblDBConnector.AddField("PaymentType", "ISCaseHours", ColType.VarChar, 30)
    gblDBConnector.AddField("VariableWeek", "ISCaseHours", ColType.VarChar, 30)
    ' MaximumHrsForSetting is 6-character text and DayHours 10, so hours here are strings as in
    ' ISCaseClaim.
    gblDBConnector.AddField("MaximumHrsForSetting", "ISCaseHours", ColType.VarChar, 6)
    gblDBConnector.AddField("DayHours", "ISCaseHours", ColType.VarChar, 10)
    gblDBConnector.AddField("ServiceId", "ISCaseHours", ColType.VarChar, 50)
    '#####################################################################################################################
    gblDBConnector.CreateTable("ISCasePaymentType", "ISCasePaymentTypeGuid")
    ' ISCasePaymentType uses the same ISCaseID and FACSIAEnrolmentID pair as ISCaseHours.
    gblDBConnector.AddField("ISCaseID", "ISCasePaymentType", ColType.VarChar, 15)
    gblDBConnector.AddField("FACSIAEnrolmentID", "ISCasePaymentType", ColType.VarChar, 50)
    ' Payment is an Integer; its size argument of 30 differs from the 0 most Integer columns pass.
    gblDBConnector.AddField("Payment", "ISCasePaymentType", ColType.Integer, 30)
    gblDBConnector.AddField("PaymentType", "ISCasePaymentType", ColType.VarChar, 30)
    gblDBConnector.AddField("Period", "ISCasePaymentType", ColType.VarChar, 30)
    ' Hours, Tolerance and Balance are 10-character text columns.
    gblDBConnector.AddField("Hours", "ISCasePaymentType", ColType.VarChar, 10)
    gblDBConnector.AddField("Tolerance", "ISCasePaymentType", ColType.VarChar, 10)
    gblDBConnector.AddField("Balance", "ISCasePaymentType", ColType.VarChar, 10)
    gblDBConnector.AddField("ServiceId", "ISCasePaymentType", ColType.VarChar, 50)
    '#####################################################################################################################
    gblDBConnector.CreateTable("ISCarers", "ISCarersGuid")
    ' ISCarers stores carers one per row, with PrimaryCarer marking the primary one. ISCase also
    ' holds fixed primary and backup carer slots.
    gblDBConnector.AddField("PrimaryCarer", "ISCarers", ColType.Boolean, 0)          'NEW
    gblDBConnector.AddField("SPPersonnelID", "ISCarers", ColType.VarChar, 30)
    gblDBConnector.AddField("FirstName", "ISCarers", ColType.VarChar, 50)
    gblDBConnector.AddField("FirstName", "ISCarers", ColType.VarChar, 50)
    gblDBConnector.AddField("LastName", "ISCarers", ColType.VarChar, 50)
    ' PostCode is 4 characters, matching the carer post codes in ISCase.
    gblDBConnector.AddField("PostCode", "ISCarers", ColType.VarChar, 4)                'Position changed
    '####################################################################################################################################################################
    gblDBConnector.CreateTable("List", "ListGuid")                                                    'Checked
    ' List is a named list with an Integer Type. ListFamily below holds its members.
    gblDBConnector.AddField("ID", "List", ColType.Integer, 0)
    gblDBConnector.AddField("Name", "List", ColType.VarChar, 50)
    gblDBConnector.AddField("Type", "List", ColType.Integer, 0)
    ' ListFamily rows refer to a list by both ListGuid and ListID, and to a family by both
    ' FamilyGuid and FamilyID, keeping Guid and integer links side by side.
    gblDBConnector.CreateTable("ListFamily", "ListFamilyGuid")                                        'Checked
    gblDBConnector.AddField("ID", "ListFamily", ColType.Integer, 0)
    gblDBConnector.AddField("ListGuid", "ListFamily", ColType.VarChar, 50)
    gblDBConnector.AddField("ListID", "ListFamily", ColType.Integer, 0)
    gblDBConnector.AddField("FamilyID", "ListFamily", ColType.Integer, 0)
    gblDBConnector.AddField("FamilyGuid", "ListFamily", ColType.VarChar, 50)
    ' ChildGuid lets a list entry point at one child as well as at the family.
    gblDBConnector.AddField("ChildGuid", "ListFamily", ColType.VarChar, 50)
    '#####################################################################################################################
    gblDBConnector.CreateTable("KMOasisAttendances", "KMOasisAttendancesGuid")
    ' KMOasisAttendances stores ChildID and ClassID as 50-character text. KMOasisImported stores
    ' them as Integers.
    gblDBConnector.AddField("ChildID", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("FirstName", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("Surname", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("ClassID", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("ChildsName", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("ClassName", "KMOasisAttendances", ColType.VarChar, 50)
    ' YearWeek is 50 characters in this table and in KMOasisKioskBooking, against 4 elsewhere. A
    ' value copied from here to the other tables must be at most four characters.
    gblDBConnector.AddField("YearWeek", "KMOasisAttendances", ColType.VarChar, 50)
    ' One Booked column per weekday, Monday to Sunday, each 50-character text.
    gblDBConnector.AddField("MondayBooked", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("TuesdayBooked", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("WednesdayBooked", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("ThursdayBooked", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("FridayBooked", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("SaturdayBooked", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("SundayBooked", "KMOasisAttendances", ColType.VarChar, 50)
    ' GuardiansEmail is 100 characters, and the phone columns are 50, wider than the 20 used for
    ' phones on Families.
    gblDBConnector.AddField("GuardiansEmail", "KMOasisAttendances", ColType.VarChar, 100)
    gblDBConnector.AddField("GuardiansFirstName", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("GuardiansSurname", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("GuardiansHomePhone", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("GuardiansMobilePhone", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("PartnersFirstName", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("PartnersSurname", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("PartnersPhone1", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("PartnersPhone1", "KMOasisAttendances", ColType.VarChar, 50)
    ' Three emergency contacts use Name, Phone1 and Phone2 columns here, where Families uses
    ' Contact, Phone and Mobile.
    gblDBConnector.AddField("EmergenceyContact1Name", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact1Phone1", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact1Phone2", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact2Name", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact2Phone1", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact2Phone2", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact3Name", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact3Phone1", "KMOasisAttendances", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact3Phone2", "KMOasisAttendances", ColType.VarChar, 50)
    ' SoftwareReference is 100 characters and appears only in this KMOasis table.
    gblDBConnector.AddField("SoftwareReference", "KMOasisAttendances", ColType.VarChar, 100)
    '#####################################################################################################################
    gblDBConnector.CreateTable("KMOasisKioskBooking", "KMOasisKioskBookingGuid")
    ' KMOasisKioskBooking carries both ChildGuid and ChildID. Unlike the other KMOasis tables, it
    ' can therefore link to Children by Guid.
    gblDBConnector.AddField("ChildGuid", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("ChildID", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("FirstName", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("Surname", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("ChildsName", "KMOasisKioskBooking", ColType.VarChar, 50)
    ' ClassGuid here replaces the ClassID column used in KMOasisAttendances.
    gblDBConnector.AddField("ClassGuid", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("ClassName", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("YearWeek", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("MondayBooked", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("TuesdayBooked", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("WednesdayBooked", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("ThursdayBooked", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("FridayBooked", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("SaturdayBooked", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("SundayBooked", "KMOasisKioskBooking", ColType.VarChar, 50)
    ' Each weekday has a Reference column alongside its Booked column, giving fourteen day columns
    ' in all.
    gblDBConnector.AddField("MondayReference", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("TuesdayReference", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("WednesdayReference", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("ThursdayReference", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("FridayReference", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("SaturdayReference", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("SundayReference", "KMOasisKioskBooking", ColType.VarChar, 50)
    ' The guardian, partner and emergency contact columns repeat the layout of KMOasisAttendances.
    gblDBConnector.AddField("GuardiansFirstName", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("GuardiansSurname", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("GuardiansEmail", "KMOasisKioskBooking", ColType.VarChar, 100)
    gblDBConnector.AddField("GuardiansHomePhone", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("GuardiansMobilePhone", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("PartnersFirstName", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("PartnersSurname", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("PartnersPhone1", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact1Name", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact1Phone1", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact1Phone2", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact2Name", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact2Phone1", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact2Phone2", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact3Name", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact3Phone1", "KMOasisKioskBooking", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact3Phone2", "KMOasisKioskBooking", ColType.VarChar, 50)
    '#####################################################################################################################
    gblDBConnector.CreateTable("KMOasisChildrensDetails", "KMOasisChildrensDetailsGuid")
    ' KMOasisChildrensDetails holds a child's name, birth date and contacts, with the same contact
    ' layout as the other KMOasis tables.
    gblDBConnector.AddField("ChildID", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("FirstName", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("Surname", "KMOasisChildrensDetails", ColType.VarChar, 50)
    ' DateOfBirth is 20-character text here but a Date in Children. Copying between them needs a
    ' conversion, and the text sorts as a string rather than by date.
    gblDBConnector.AddField("DateOfBirth", "KMOasisChildrensDetails", ColType.VarChar, 20)
    gblDBConnector.AddField("GuardiansFirstName", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("GuardiansSurname", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("GuardiansEmail", "KMOasisChildrensDetails", ColType.VarChar, 100)
    gblDBConnector.AddField("GuardiansHomePhone", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("GuardiansMobilePhone", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("PartnersFirstName", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("PartnersSurname", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("PartnersPhone1", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("PartnersPhone1", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact1Name", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact1Phone1", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact1Phone2", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact2Name", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact2Phone1", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact2Phone2", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact3Name", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact3Phone1", "KMOasisChildrensDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("EmergenceyContact3Phone2", "KMOasisChildrensDetails", ColType.VarChar, 50)
    '#####################################################################################################################
    gblDBConnector.CreateTable("KMOasisImported", "KMOasisImportedGuid")
    ' AttendanceDate is a Date, and ChildID, ClassID and SessionID are Integers. Comparing this
    ' ChildID with the text ChildID of other KMOasis tables makes MySQL convert the text to a
    ' number, so "0012" equals 12.
    gblDBConnector.AddField("AttendanceDate", "KMOasisImported", ColType.Date, 0)
    gblDBConnector.AddField("ChildID", "KMOasisImported", ColType.Integer, 0)
    gblDBConnector.AddField("ChildsName", "KMOasisImported", ColType.VarChar, 50)
    gblDBConnector.AddField("DayOfAttendance", "KMOasisImported", ColType.VarChar, 50)
    gblDBConnector.AddField("ClassRoom", "KMOasisImported", ColType.VarChar, 50)
    gblDBConnector.AddField("ClassID", "KMOasisImported", ColType.Integer, 0)
    gblDBConnector.AddField("SessionID", "KMOasisImported", ColType.Integer, 0)
    gblDBConnector.AddField("SessionName", "KMOasisImported", ColType.VarChar, 50)
    ' Cost is Currency and Jet a Boolean on each imported attendance row.
    gblDBConnector.AddField("Cost", "KMOasisImported", ColType.Currency, 8)
    gblDBConnector.AddField("Jet", "KMOasisImported", ColType.Boolean, 0)
    '#####################################################################################################################
    gblDBConnector.CreateTable("KMMessages", "KMMessagesGuid")
    ' KMMessages stores messages with a 50-character MessageID, a posted Date and an ExpiryDate.
    ' Expiry is held as data here and is not applied by this routine.
    gblDBConnector.AddField("MessageID", "KMMessages", ColType.VarChar, 50)
    gblDBConnector.AddField("DatePosted", "KMMessages", ColType.Date, 0)
    gblDBConnector.AddField("Category", "KMMessages", ColType.VarChar, 50)
    gblDBConnector.AddField("Subject", "KMMessages", ColType.VarChar, 100)
    gblDBConnector.AddField("Message", "KMMessages", ColType.Memo, 0)
    gblDBConnector.AddField("GroupID", "KMMessages", ColType.VarChar, 50)
    gblDBConnector.AddField("CentreID", "KMMessages", ColType.VarChar, 15)
    gblDBConnector.AddField("ExpiryDate", "KMMessages", ColType.Date, 0)
    ' PCFrom and PCTo are 4-character text.
    gblDBConnector.AddField("PCFrom", "KMMessages", ColType.VarChar, 4)
    gblDBConnector.AddField("PCTo", "KMMessages", ColType.VarChar, 4)
    ' HasBeenViewed is a Boolean on the message row, so the viewed state is one flag per message.
    gblDBConnector.AddField("HasBeenViewed", "KMMessages", ColType.Boolean, 0)
    '#####################################################################################################################
    gblDBConnector.CreateTable("LogFile", "LogFileGuid")
    ' LogFile pairs an Integer LogType with a 60-character name, e-mail and comment and a Date.
    gblDBConnector.AddField("ID", "LogFile", ColType.Integer, 0)
    gblDBConnector.AddField("LogType", "LogFile", ColType.Integer, 0)
    gblDBConnector.AddField("LogName", "LogFile", ColType.VarChar, 60)
    gblDBConnector.AddField("EMailAddress", "LogFile", ColType.VarChar, 60)              'No Change
    gblDBConnector.AddField("Comments", "LogFile", ColType.VarChar, 60)
    gblDBConnector.AddField("LogDate", "LogFile", ColType.Date, 0)
    '#####################################################################################################################
    gblDBConnector.CreateTable("Logos", "LogosGuid")
    ' Logos stores a Locked flag and two 128-character locations.
    gblDBConnector.AddField("ID", "Logos", ColType.Integer, 0)
    gblDBConnector.AddField("Locked", "Logos", ColType.Boolean, 0)
    gblDBConnector.AddField("LocationReports", "Logos", ColType.VarChar, 128)
    gblDBConnector.AddField("LocationLogin", "Logos", ColType.VarChar, 128)
    '#####################################################################################################################
    System.Windows.Forms.Application.DoEvents()
    ' The Receipts message is followed by Receipt, Refunds, Reminders, ReportSelection and
    ' SchoolTransport before the next progress line.
    txtUpdateMessage.Text &= vbNewLine & "Receipts Tables"
    System.Windows.Forms.Application.DoEvents()
    ' Receipt carries both an Integer ReceiptNo and its Guid column, ReceiptGuid.
    ' StateVouchersSessions links to it by ReceiptGuid and also stores ReceiptNumber.
    gblDBConnector.CreateTable("Receipt", "ReceiptGuid")
    gblDBConnector.AddField("ID", "Receipt", ColType.Integer, 0)
    gblDBConnector.AddField("ReceiptNo", "Receipt", ColType.Integer, 0)
    gblDBConnector.AddField("ReceiptDate", "Receipt", ColType.Date, 0)
    gblDBConnector.AddField("FamilyGuid", "Receipt", ColType.VarChar, 50)
    gblDBConnector.AddField("PaymentTypeGuid", "Receipt", ColType.VarChar, 50)
    gblDBConnector.AddField("Description", "Receipt", ColType.VarChar, 50)
    gblDBConnector.AddField("TotalAmount", "Receipt", ColType.Currency, 8)
    ' Reference is only 20 characters here, narrower than the 50 on DeletedReceipts.
    gblDBConnector.AddField("Reference", "Receipt", ColType.VarChar, 20)
    ' Printed is a Boolean flag on each receipt.
    gblDBConnector.AddField("Printed", "Receipt", ColType.Boolean, 0)
    gblDBConnector.AddField("YearWeek", "Receipt", ColType.VarChar, 4)
    gblDBConnector.AddField("UserName", "Receipt", ColType.VarChar, 50)
    ' EziPaymentReference is 50 wide here, against 100 on AccountTransactions.
    gblDBConnector.AddField("EziPaymentReference", "Receipt", ColType.VarChar, 50)
    gblDBConnector.AddField("FamilyID", "Receipt", ColType.Integer, 0)
    ' PaymentType is an Integer here and a 50-character text column on DeletedReceipts.
    ' PaymentTypeGuid above is a separate 50-character link.
    gblDBConnector.AddField("PaymentType", "Receipt", ColType.Integer, 0)
    gblDBConnector.AddField("CentreGuid", "Receipt", ColType.VarChar, 50)
    '############################################################################################################################################################################################
    gblDBConnector.CreateTable("Refunds", "RefundsGuid")
    ' Refunds mirrors Receipt with RefundNo, RefundDate, RefundTypeGuid and an Integer RefundType.
    gblDBConnector.AddField("ID", "Refunds", ColType.Integer, 0)
    gblDBConnector.AddField("RefundNo", "Refunds", ColType.Integer, 0)
    gblDBConnector.AddField("RefundDate", "Refunds", ColType.Date, 0)
    gblDBConnector.AddField("FamilyGuid", "Refunds", ColType.VarChar, 50)
    gblDBConnector.AddField("RefundTypeGuid", "Refunds", ColType.VarChar, 50)
    gblDBConnector.AddField("RefundType", "Refunds", ColType.Integer, 0)
    ' Description is 250 characters here, wider than Receipt's 50.
    gblDBConnector.AddField("Description", "Refunds", ColType.VarChar, 250)
    gblDBConnector.AddField("TotalAmount", "Refunds", ColType.Currency, 8)
    gblDBConnector.AddField("YearWeek", "Refunds", ColType.VarChar, 4)
    ' UsersName here matches the column name on DeletedRefunds, while Receipt uses UserName.
    gblDBConnector.AddField("UsersName", "Refunds", ColType.VarChar, 50)
    gblDBConnector.AddField("FamilyID", "Refunds", ColType.Integer, 0)
    gblDBConnector.AddField("CentreGuid", "Refunds", ColType.VarChar, 50)
    ' GeneralReference is 100 characters here and 200 on AccountTransactions.
    gblDBConnector.AddField("GeneralReference", "Refunds", ColType.VarChar, 100)
    '############################################################################################################################################################################################
    gblDBConnector.CreateTable("Reminders", "RemindersGuid")
    ' Reminders ties a reminder to a family and a child, with an Integer TypeID, a RemindMeOn
    ' Date, a 250-character message and a Done flag.
    gblDBConnector.AddField("ID", "Reminders", ColType.Integer, 0)
    gblDBConnector.AddField("FamilyGuid", "Reminders", ColType.VarChar, 50)
    gblDBConnector.AddField("ChildGuid", "Reminders", ColType.VarChar, 50)
    gblDBConnector.AddField("TypeID", "Reminders", ColType.Integer, 0)
    gblDBConnector.AddField("RemindMeOn", "Reminders", ColType.Date, 0)
    gblDBConnector.AddField("Message", "Reminders", ColType.VarChar, 250)
    gblDBConnector.AddField("Done", "Reminders", ColType.Boolean, 0)
    '############################################################################################################################################################################################
    gblDBConnector.CreateTable("ReportSelection", "ReportSelectionGuid")
    ' ReportSelection has a single column besides its Guid column: a 50-character SelectedGuid per
    ' row.
    gblDBConnector.AddField("SelectedGuid", "ReportSelection", ColType.VarChar, 50)
    '#####################################################################################################################
    gblDBConnector.CreateTable("SchoolTransport", "SchoolTransportGuid")
    ' SchoolTransport keeps both Guid and Integer links for school and child: SchoolGuid and
    ' SchoolID, ChildGuid and ChildID.
    gblDBConnector.AddField("ID", "SchoolTransport", ColType.Integer, 0)
    ' AM and PM each get five weekday Booleans, Monday to Friday, plus a 100-character comment.
    ' Weekends have no columns here.
    gblDBConnector.AddField("AMMon", "SchoolTransport", ColType.Boolean, 0)
    gblDBConnector.AddField("AMTue", "SchoolTransport", ColType.Boolean, 0)
    gblDBConnector.AddField("AMWed", "SchoolTransport", ColType.Boolean, 0)
    gblDBConnector.AddField("AMThu", "SchoolTransport", ColType.Boolean, 0)
    gblDBConnector.AddField("AMFri", "SchoolTransport", ColType.Boolean, 0)
    gblDBConnector.AddField("AMComment", "SchoolTransport", ColType.VarChar, 100)
    gblDBConnector.AddField("PMMon", "SchoolTransport", ColType.Boolean, 0)
    gblDBConnector.AddField("PMTue", "SchoolTransport", ColType.Boolean, 0)
    gblDBConnector.AddField("PMWed", "SchoolTransport", ColType.Boolean, 0)
    gblDBConnector.AddField("PMThu", "SchoolTransport", ColType.Boolean, 0)
    gblDBConnector.AddField("PMFri", "SchoolTransport", ColType.Boolean, 0)
    gblDBConnector.AddField("PMComment", "SchoolTransport", ColType.VarChar, 100)
    gblDBConnector.AddField("ChildsName", "SchoolTransport", ColType.VarChar, 50)
    gblDBConnector.AddField("CentreGuid", "SchoolTransport", ColType.VarChar, 50)
    gblDBConnector.AddField("SchoolGuid", "SchoolTransport", ColType.VarChar, 50)
    gblDBConnector.AddField("ChildGuid", "SchoolTransport", ColType.VarChar, 50)
    ' ModifiedOn and ModifiedBy record the last change as a Date and a 50-character name.
    gblDBConnector.AddField("ModifiedOn", "SchoolTransport", ColType.Date, 0)
    gblDBConnector.AddField("ModifiedBy", "SchoolTransport", ColType.VarChar, 50)
    gblDBConnector.AddField("SchoolID", "SchoolTransport", ColType.Integer, 0)
    gblDBConnector.AddField("ChildID", "SchoolTransport", ColType.Integer, 0)
    '#####################################################################################################################
    System.Windows.Forms.Application.DoEvents()  'Tested
    ' This message reads Sessions Table, but the next tables handled are StateVouchers and
    ' StateVouchersSessions. Sessions itself follows them.
    txtUpdateMessage.Text &= vbNewLine & "Sessions Table"
    System.Windows.Forms.Application.DoEvents()
    ' StateVouchers ties a voucher to a centre and a child through CentreGuid and ChildrenGuid,
    ' with a Date, CRN, approval number, Currency value and an Active flag.
    gblDBConnector.CreateTable("StateVouchers", "StateVouchersGuid")
    gblDBConnector.AddField("CentreGuid", "StateVouchers", ColType.VarChar, 50)
    gblDBConnector.AddField("ChildrenGuid", "StateVouchers", ColType.VarChar, 50)
    gblDBConnector.AddField("VoucherDate", "StateVouchers", ColType.Date, 0)
    gblDBConnector.AddField("CRN", "StateVouchers", ColType.VarChar, 20)
    gblDBConnector.AddField("StateApprovalNumber", "StateVouchers", ColType.VarChar, 20)
    gblDBConnector.AddField("VoucherValue", "StateVouchers", ColType.Currency, 8)
    gblDBConnector.AddField("VoucherActive", "StateVouchers", ColType.Boolean, 0)
    ' StateVouchersSessions comes after StateVouchers. Its StateVouchersGuid column uses the exact
    ' Guid column name given for that table.
    gblDBConnector.CreateTable("StateVouchersSessions", "StateVouchersSessionsGuid")
    ' AccountTransactionsGuid and ReceiptGuid use the Guid column names of AccountTransactions and
    ' Receipt, so a voucher session links to a transaction and a receipt by name.
    gblDBConnector.AddField("AccountTransactionsGuid", "StateVouchersSessions", ColType.VarChar, 50)
    gblDBConnector.AddField("StateVouchersGuid", "StateVouchersSessions", ColType.VarChar, 50)
    gblDBConnector.AddField("ChildrenGuid", "StateVouchersSessions", ColType.VarChar, 50)
    gblDBConnector.AddField("SessionDate", "StateVouchersSessions", ColType.Date, 0)
    gblDBConnector.AddField("ServiceType", "StateVouchersSessions", ColType.VarChar, 50)
    ' SessionGap and VoucherAmount are Currency with size 8. ReceiptNumber is an Integer like
    ' Receipt's ReceiptNo.
    gblDBConnector.AddField("SessionGap", "StateVouchersSessions", ColType.Currency, 8)
    gblDBConnector.AddField("ReceiptGuid", "StateVouchersSessions", ColType.VarChar, 50)
    gblDBConnector.AddField("ReceiptNumber", "StateVouchersSessions", ColType.Integer, 0)
    gblDBConnector.AddField("VoucherAmount", "StateVouchersSessions", ColType.Currency, 8)
    '#####################################################################################################################
    gblDBConnector.CreateTable("Sessions", "SessionsGuid")
    ' SessionsGuid is the Guid column name that CCSEnrolmentSessions and Transactions carry as
    ' 50-character link columns.
    gblDBConnector.AddField("SessionsGuid", "Sessions", ColType.Integer, 0)
    gblDBConnector.AddField("CentreGuid", "Sessions", ColType.VarChar, 50)
    gblDBConnector.AddField("ClassGuid", "Sessions", ColType.VarChar, 50)
    gblDBConnector.AddField("Name", "Sessions", ColType.VarChar, 50)
    ' Hours and Cost are Currency, stored beside the IsCostPerHour Boolean.
    gblDBConnector.AddField("Hours", "Sessions", ColType.Currency, 8)
    gblDBConnector.AddField("Cost", "Sessions", ColType.Currency, 8)
    gblDBConnector.AddField("IsCostPerHour", "Sessions", ColType.Boolean, 0)
    gblDBConnector.AddField("SubsidyID", "Sessions", ColType.Integer, 0)
    gblDBConnector.AddField("ClassID", "Sessions", ColType.Integer, 0)
    ' Start and Finish are Date columns, like the session time columns in BookingsTemplate.
    gblDBConnector.AddField("Start", "Sessions", ColType.Date, 0)
    gblDBConnector.AddField("Finish", "Sessions", ColType.Date, 0)
    gblDBConnector.AddField("PreSchool", "Sessions", ColType.VarChar, 30)
    ' PupilFreeDay, Visible and ExcludeFromKiosk are independent Booleans on each session.
    gblDBConnector.AddField("PupilFreeDay", "Sessions", ColType.Boolean, 0)
    gblDBConnector.AddField("Visible", "Sessions", ColType.Boolean, 0)
    gblDBConnector.AddField("ExcludeFromKiosk", "Sessions", ColType.Boolean, 0)

    '############################################################################################################################################################################################
    gblDBConnector.CreateTable("Sustainability", "SustainabilityGuid")
    ' Sustainability holds one Provide flag and one ApprovedPlaces Integer for each of ASC, BSC
    ' and VAC.
    gblDBConnector.AddField("ID", "Sustainability", ColType.Integer, 0)
    gblDBConnector.AddField("Director", "Sustainability", ColType.VarChar, 50)
    gblDBConnector.AddField("Sponsor", "Sustainability", ColType.VarChar, 50)
    gblDBConnector.AddField("ProvideASC", "Sustainability", ColType.Boolean, 0)
    gblDBConnector.AddField("ProvideBSC", "Sustainability", ColType.Boolean, 0)
    gblDBConnector.AddField("ProvideVAC", "Sustainability", ColType.Boolean, 0)
    gblDBConnector.AddField("ASCApprovedPlaces", "Sustainability", ColType.Integer, 0)
    gblDBConnector.AddField("BSCApprovedPlaces", "Sustainability", ColType.Integer, 0)
    gblDBConnector.AddField("VACApprovedPlaces", "Sustainability", ColType.Integer, 0)
    ' NotForProfit and OtherServices are Booleans, with WhatOtherServices as 50-character text.
    gblDBConnector.AddField("NotForProfit", "Sustainability", ColType.Boolean, 0)
    gblDBConnector.AddField("OtherServices", "Sustainability", ColType.Boolean, 0)
    gblDBConnector.AddField("WhatOtherServices", "Sustainability", ColType.VarChar, 50)
    '############################################################################################################################################################################################
    gblDBConnector.CreateTable("Transactions", "TransactionsGuid")
    ' Transactions pairs Integer ids with Guid links: EntryID with EntryGuid and ExcursionID with
    ' ExcursionGuid.
    gblDBConnector.AddField("ID", "Transactions", ColType.Integer, 0)
    gblDBConnector.AddField("ChildGuid", "Transactions", ColType.VarChar, 50)
    gblDBConnector.AddField("FamilyGuid", "Transactions", ColType.VarChar, 50)
    ' ModifiedOnUtc is a Date column.
    gblDBConnector.AddField("ModifiedOnUtc", "Transactions", ColType.Date, 0)
    gblDBConnector.AddField("EntryID", "Transactions", ColType.Integer, 0)
    gblDBConnector.AddField("ExcursionID", "Transactions", ColType.Integer, 0)
    ' yearweek is lower-case here; MySQL column names are case-insensitive, so it behaves like the
    ' YearWeek columns elsewhere and is also four characters wide.
    gblDBConnector.AddField("yearweek", "Transactions", ColType.VarChar, 4)
    gblDBConnector.AddField("EntryGuid", "Transactions", ColType.VarChar, 50)
    gblDBConnector.AddField("ExcursionGuid", "Transactions", ColType.VarChar, 50)
    gblDBConnector.AddField("CentreGuid", "Transactions", ColType.VarChar, 50)
    gblDBConnector.AddField("SessionsGuid", "Transactions", ColType.VarChar, 50)
    '############################################################################################################################################################################################
    gblDBConnector.CreateTable("ThirdParties", "thirdPartiesGuid")
    ' The Guid column name for ThirdParties starts with a lower-case t; otherwise it follows the
    ' table-plus-Guid pattern.
    gblDBConnector.AddField("ID", "ThirdParties", ColType.Integer, 0)
    ' Title, names, street and phones use the same widths as the guardian columns on Families.
    gblDBConnector.AddField("Title", "ThirdParties", ColType.VarChar, 10)
    gblDBConnector.AddField("FirstName", "ThirdParties", ColType.VarChar, 30)
    gblDBConnector.AddField("Surname", "ThirdParties", ColType.VarChar, 30)
    gblDBConnector.AddField("Street", "ThirdParties", ColType.VarChar, 40)
    gblDBConnector.AddField("SuburbGuid", "ThirdParties", ColType.VarChar, 50)
    gblDBConnector.AddField("LandPhone", "ThirdParties", ColType.VarChar, 20)
    gblDBConnector.AddField("MobilePhone", "ThirdParties", ColType.VarChar, 20)
    gblDBConnector.AddField("Organisation", "ThirdParties", ColType.VarChar, 40)
    gblDBConnector.AddField("Email", "ThirdParties", ColType.VarChar, 50)
    gblDBConnector.AddField("Visible", "ThirdParties", ColType.Boolean, 0)

    '############################################################################################################################################################################################
    System.Windows.Forms.Application.DoEvents()
    ' The User Tables message covers UserDetails only; the next message follows straight after it.
    txtUpdateMessage.Text &= vbNewLine & "User Tables"
    System.Windows.Forms.Application.DoEvents()
    ' UserDetails holds a 15-character Login and a 20-character Password1, plus a Supervisor flag.
    gblDBConnector.CreateTable("UserDetails", "UserDetailsGuid")
    gblDBConnector.AddField("Login", "UserDetails", ColType.VarChar, 15)             'Changed
    gblDBConnector.AddField("Password1", "UserDetails", ColType.VarChar, 20)
    gblDBConnector.AddField("Firstname", "UserDetails", ColType.VarChar, 25)
    gblDBConnector.AddField("Surname", "UserDetails", ColType.VarChar, 25)
    gblDBConnector.AddField("Supervisor", "UserDetails", ColType.Boolean, 0)
    ' The CCS personnel fields hold a 20-character id, 100-character names, a Date of birth and
    ' 255-character roles.
    gblDBConnector.AddField("CCSPersonnelId", "UserDetails", ColType.VarChar, 20)
    gblDBConnector.AddField("CCSFirstname", "UserDetails", ColType.VarChar, 100)
    gblDBConnector.AddField("CCSMiddlename", "UserDetails", ColType.VarChar, 100)
    gblDBConnector.AddField("CCSLastname", "UserDetails", ColType.VarChar, 100)
    gblDBConnector.AddField("CCSDateOfBirth", "UserDetails", ColType.Date, 0)
    gblDBConnector.AddField("CCSRoles", "UserDetails", ColType.VarChar, 255)
    ' ContactPhone, ContactMobile and ContactEmail are each 255 characters.
    gblDBConnector.AddField("ContactPhone", "UserDetails", ColType.VarChar, 255)
    gblDBConnector.AddField("ContactMobile", "UserDetails", ColType.VarChar, 255)
    gblDBConnector.AddField("ContactEmail", "UserDetails", ColType.VarChar, 255)
    ' LastMessageTimeStamp is 50-character text, not a Date column, so it is compared and sorted
    ' as a string.
    gblDBConnector.AddField("LastMessageTimeStamp", "UserDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("Visible", "UserDetails", ColType.Boolean, 0)
    '############################################################################################################################################################################################
    System.Windows.Forms.Application.DoEvents()
    ' The Vacancy Tables message is followed by UserDefaults. The vacancy table, MyChildVacancies,
    ' comes later.
    txtUpdateMessage.Text &= vbNewLine & "Vacancy Tables"
    System.Windows.Forms.Application.DoEvents()
    '#####################################################################################################################
    'FIRST DEFINE USER DEFAULT LOCATION
    System.Windows.Forms.Application.DoEvents()
    ' UserDefaults holds a current location and eight option slots, each a general-purpose column.
    gblDBConnector.CreateTable("UserDefaults", "UserDefaultsGuid")
    gblDBConnector.AddField("UserCurrentLocation", "UserDefaults", ColType.VarChar, 50)
    gblDBConnector.AddField("UserOption1", "UserDefaults", ColType.VarChar, 50)
    gblDBConnector.AddField("UserOption2", "UserDefaults", ColType.VarChar, 50)
    gblDBConnector.AddField("UserOption3", "UserDefaults", ColType.VarChar, 50)
    gblDBConnector.AddField("UserOption4", "UserDefaults", ColType.VarChar, 50)
    gblDBConnector.AddField("UserOption5", "UserDefaults", ColType.VarChar, 50)
    ' UserOption6 and UserOption8 are 100 characters and UserOption7 is a Memo; the other options
    ' are 50.
    gblDBConnector.AddField("UserOption6", "UserDefaults", ColType.VarChar, 100)
    gblDBConnector.AddField("UserOption7", "UserDefaults", ColType.Memo, 0)
    gblDBConnector.AddField("UserOption8", "UserDefaults", ColType.VarChar, 100)   'Changed
    '#####################################################################################################################
    System.Windows.Forms.Application.DoEvents()
    ' The Waiting List message covers WaitingListDays and both pending tables before the next
    ' message.
    txtUpdateMessage.Text &= vbNewLine & "Waiting List Table"
    System.Windows.Forms.Application.DoEvents()
    ' WaitingListDays links a child, a priority and a session by Guid, with an Integer DayNumber
    ' and a CentreGuid.
    gblDBConnector.CreateTable("WaitingListDays", "WaitingListDaysGuid")    'Checked
    gblDBConnector.AddField("ID", "WaitingListDays", ColType.Integer, 0)
    gblDBConnector.AddField("ChildGuid", "WaitingListDays", ColType.VarChar, 50)
    gblDBConnector.AddField("PriorityGuid", "WaitingListDays", ColType.VarChar, 50)
    gblDBConnector.AddField("SessionGuid", "WaitingListDays", ColType.VarChar, 50)
    gblDBConnector.AddField("DayNumber", "WaitingListDays", ColType.Integer, 0)
    ' ExistingChild is a Boolean on each waiting-list day row.
    gblDBConnector.AddField("ExistingChild", "WaitingListDays", ColType.Boolean, 0)
    gblDBConnector.AddField("CentreGuid", "WaitingListDays", ColType.VarChar, 50)
    '############################################################################################################################################################################################
    gblDBConnector.CreateTable("WaitingListPendingChildren", "WaitingListPendingChildrenGuid")    'Checked
    ' WaitingListPendingChildren refers to its family through PendingFamilyGuid, a 50-character
    ' column.
    gblDBConnector.AddField("ID", "WaitingListPendingChildren", ColType.Integer, 0)
    gblDBConnector.AddField("PendingFamilyGuid", "WaitingListPendingChildren", ColType.VarChar, 50)
    ' Child names are 20 characters here, against 50 on Children. A 30-character name fits
    ' Children but not this table.
    gblDBConnector.AddField("ChildFirstName", "WaitingListPendingChildren", ColType.VarChar, 20)
    gblDBConnector.AddField("ChildLastName", "WaitingListPendingChildren", ColType.VarChar, 20)
    ' ChildDOB, DateRequired and DateApplied are Date columns. ChildCRN is 20 characters, as on
    ' Children.
    gblDBConnector.AddField("ChildDOB", "WaitingListPendingChildren", ColType.Date, 0)
    gblDBConnector.AddField("ChildCRN", "WaitingListPendingChildren", ColType.VarChar, 20)
    gblDBConnector.AddField("DateRequired", "WaitingListPendingChildren", ColType.Date, 0)
    gblDBConnector.AddField("ChildGender", "WaitingListPendingChildren", ColType.VarChar, 1)
    gblDBConnector.AddField("PriorityGuid", "WaitingListPendingChildren", ColType.VarChar, 50)
    gblDBConnector.AddField("DateApplied", "WaitingListPendingChildren", ColType.Date, 0)
    gblDBConnector.AddField("WaitingListComments", "WaitingListPendingChildren", ColType.Memo, 0)
    '#####################################################################################################################
    gblDBConnector.CreateTable("WaitingListPendingFamilies", "WaitingListPendingFamiliesGuid")    'Checked
    ' WaitingListPendingFamilies holds a pending parent's 20-character names, Date of birth,
    ' 20-character CRN, address, phones and a 50-character e-mail.
    gblDBConnector.AddField("ID", "WaitingListPendingFamilies", ColType.Integer, 0)
    gblDBConnector.AddField("ParentFirstName", "WaitingListPendingFamilies", ColType.VarChar, 20)
    gblDBConnector.AddField("ParentLastName", "WaitingListPendingFamilies", ColType.VarChar, 20)
    gblDBConnector.AddField("ParentDOB", "WaitingListPendingFamilies", ColType.Date, 0)
    gblDBConnector.AddField("ParentCRN", "WaitingListPendingFamilies", ColType.VarChar, 20)
    gblDBConnector.AddField("ParentStreet", "WaitingListPendingFamilies", ColType.VarChar, 40)
    gblDBConnector.AddField("ParentSuburbGuid", "WaitingListPendingFamilies", ColType.VarChar, 50)
    gblDBConnector.AddField("ParentHomePhone", "WaitingListPendingFamilies", ColType.VarChar, 20)
    gblDBConnector.AddField("ParentMobilePhone", "WaitingListPendingFamilies", ColType.VarChar, 20)
    gblDBConnector.AddField("ParentEmail", "WaitingListPendingFamilies", ColType.VarChar, 50)
    '############################################################################################################################################################################################
    System.Windows.Forms.Application.DoEvents()
    ' The MyChild Vacancies message comes directly before the only vacancy table this routine
    ' handles.
    txtUpdateMessage.Text &= vbNewLine & "MyChild Vacancies"
    System.Windows.Forms.Application.DoEvents()
    ' MyChildVacancies holds an Integer DayOfWeek, a 10-character availability value and three
    ' 250-character descriptive columns.
    gblDBConnector.CreateTable("MyChildVacancies", "MyChildVacanciesGuid")    'Checked
    gblDBConnector.AddField("DayOfWeek", "MyChildVacancies", ColType.Integer, 0)
    gblDBConnector.AddField("VacancyAvailable", "MyChildVacancies", ColType.VarChar, 10)
    gblDBConnector.AddField("SessionType", "MyChildVacancies", ColType.VarChar, 250)
    gblDBConnector.AddField("VacancyType", "MyChildVacancies", ColType.VarChar, 250)
    gblDBConnector.AddField("AgeGroups", "MyChildVacancies", ColType.VarChar, 250)
    ' ListName is 100 characters.
    gblDBConnector.AddField("ListName", "MyChildVacancies", ColType.VarChar, 100)
    '############################################################################################################################################################################################
    System.Windows.Forms.Application.DoEvents()
    ' The MyChild Details message covers both MyChildDetails and MyChildOperationalDetails.
    txtUpdateMessage.Text &= vbNewLine & "MyChild Details"
    System.Windows.Forms.Application.DoEvents()
    ' MyChildDetails holds contact phone, mobile, e-mail and website plus a fee URL and a Boolean
    ' marking whether it was checked.
    gblDBConnector.CreateTable("MyChildDetails", "MyChildDetailsGuid")    'Checked
    gblDBConnector.AddField("ContactPhone", "MyChildDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("ContactMobile", "MyChildDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("ContactEmail", "MyChildDetails", ColType.VarChar, 100)
    gblDBConnector.AddField("ContactWebsite", "MyChildDetails", ColType.VarChar, 200)
    gblDBConnector.AddField("FeeUrlChecked", "MyChildDetails", ColType.Boolean, 0)
    gblDBConnector.AddField("FeeUrl", "MyChildDetails", ColType.VarChar, 100)
    '#####################################################################################################################
    gblDBConnector.CreateTable("MyChildOperationalDetails", "MyChildOperationalDetailsGuid")    'Checked
    ' MyChildOperationalDetails has one row per OperationDay Integer, with a ServiceKey and an
    ' open flag.
    gblDBConnector.AddField("OperationDay", "MyChildOperationalDetails", ColType.Integer, 0)
    gblDBConnector.AddField("ServiceKey", "MyChildOperationalDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("IsCentreOpen", "MyChildOperationalDetails", ColType.Boolean, 0)
    ' OpenTime and CloseTime are 10-character text, not Dates, as are OpeningTime and ClosingTime
    ' on CentreDetails.
    gblDBConnector.AddField("OpenTime", "MyChildOperationalDetails", ColType.VarChar, 10)
    gblDBConnector.AddField("CloseTime", "MyChildOperationalDetails", ColType.VarChar, 10)
    '############################################################################################################################################################################################
    System.Windows.Forms.Application.DoEvents()
    ' The MyChild Fee Details message is the last progress line appended by this routine.
    txtUpdateMessage.Text &= vbNewLine & "MyChild Fee Details"
    System.Windows.Forms.Application.DoEvents()
    ' MyChildFeeDetails is the last table handled. After its calls return, one more DoEvents lets
    ' the text box repaint before the method ends.
    gblDBConnector.CreateTable("MyChildFeeDetails", "MyChildFeeDetailsGuid")    'Checked
    ' FeeKey is 100 characters and InclusionKey 50. SessionType and AgeGroup are 50-character
    ' text.
    gblDBConnector.AddField("FeeKey", "MyChildFeeDetails", ColType.VarChar, 100)
    gblDBConnector.AddField("SessionType", "MyChildFeeDetails", ColType.VarChar, 50)
    gblDBConnector.AddField("AgeGroup", "MyChildFeeDetails", ColType.VarChar, 50)
    ' FeeAmount is Currency with size 8, like the other money columns in this routine.
    gblDBConnector.AddField("FeeAmount", "MyChildFeeDetails", ColType.Currency, 8)
    gblDBConnector.AddField("InclusionKey", "MyChildFeeDetails", ColType.VarChar, 50)
    '############################################################################################################################################################################################
    System.Windows.Forms.Application.DoEvents()

  End Function


End Class

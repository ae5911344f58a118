Imports EVNEFEN.clsDB
Imports MySql.Data.MySqlClient
Imports System.Data.Common
Imports System.Data.SqlClient

''' <summary>
''' Builds a child's booking rows in AccountTransactions from the BookingsTemplate. It also removes
''' bookings the template no longer covers, and saves both in one adapter Update.
''' </summary>
Public Class BookingManager

    Private mDataGenerator As clsAccountGenerator

    Public Sub New()
        mDataGenerator = New clsAccountGenerator()
    End Sub   

    ''' <summary>
    ''' Generate booking entries from Booking's template between the given year week arguments
    ''' </summary>
    ''' <param name="childGuid">Guid of the child to generate bookings for</param>
    ''' <param name="yearWeekList">List of year weeks to generate bookings between</param>
    ''' <returns>DataTable that contains all newly generated bookings and all pre-existing bookings which there were no new ones</returns>
    Public Overloads Function GenerateBookingsFromTemplate(ByVal childGuid As String, ByVal ParamArray yearWeekList() As String) As DataTable
        ' The family is looked up first, so an unknown child gets an empty FamilyGuid instead of
        ' an error.
        Return GenerateBookingsFromTemplate(childGuid, GetChildFamilyGuid(childGuid), yearWeekList)
    End Function

    ''' <summary>
    ''' Generate booking entries from Booking's template between the given year week arguments
    ''' </summary>
    ''' <param name="childGuid">Guid of the child to generate bookings for</param>
    ''' <param name="yearWeekList">List of year weeks to generate bookings between</param>
    ''' <returns>DataTable that contains all newly generated bookings and all pre-existing bookings which there were no new ones</returns>
    Public Overloads Function GenerateBookingsFromTemplate(ByVal childGuid As Guid, ByVal ParamArray yearWeekList() As String) As DataTable
        Return GenerateBookingsFromTemplate(childGuid.ToString(), GetChildFamilyGuid(childGuid.ToString()), yearWeekList)
    End Function

    ''' <summary>
    ''' Generate booking entries from Booking's template between the given year week arguments
    ''' </summary>
    ''' <param name="childGuid">Guid of the child to generate bookings for</param>
    ''' <param name="familyGuid">Guid of the child's family</param>
    ''' <param name="yearWeekList">List of year weeks to generate bookings between</param>
    ''' <returns>DataTable that contains all newly generated bookings and all pre-existing bookings which there were no new ones</returns>
    Public Overloads Function GenerateBookingsFromTemplate(ByVal childGuid As Guid, ByVal familyGuid As Guid, ByVal ParamArray yearWeekList() As String) As DataTable
        Return GenerateBookingsFromTemplate(childGuid.ToString(), familyGuid.ToString(), yearWeekList)
    End Function

    ''' <summary>
    ''' Generate booking entries from Booking's template between the given year week arguments
    ''' </summary>
    ''' <param name="childGuid">Guid of the child to generate bookings for</param>
    ''' <param name="familyGuid">Guid of the child's family</param>
    ''' <param name="yearWeekList">List of year weeks to generate bookings between</param>
    ''' <returns>DataTable that contains all newly generated bookings and all pre-existing bookings which there were no new ones</returns>
    Public Overloads Function GenerateBookingsFromTemplate(ByVal childGuid As String, ByVal familyGuid As String, ByVal ParamArray yearWeekList() As String) As DataTable
        ' An empty list or any blank entry is rejected before the database is touched.
        If yearWeekList.Count() = 0 Or yearWeekList.Any(Function(s) String.IsNullOrWhiteSpace(s)) Then
            Throw New InvalidOperationException("Invalid year week.")
        End If

        Return InternalGenerateBookingsFromTemplate(childGuid, familyGuid, yearWeekList)
    End Function

    Private Function InternalGenerateBookingsFromTemplate(ByVal childGuid As String, ByVal familyGuid As String, ByVal ParamArray yearWeekList() As String) As DataTable
        Dim templateData As DataTable = GetTemplateData(childGuid)
        ' UniqueId is ChildGuid@EntryGuid@day-month-year. It must stay equal, character for
        ' character, to the keys built from the template below. MySQL '%d-%m-%Y' and .NET
        ' dd-MM-yyyy both pad to two digits, so day 5 of month 3 gives 05-03 in both.
        Dim dbBookingData As DataTable = gblDBConnector.GetDataTable($"Select ID, ModifiedOn, 
                    ModifiedBy, AccountTransactionsGuid, ChildGuid, 
                    FamilyGuid, CentreGuid, YearWeek, TransDate,
                    EntryType, Amount, SessionHours, 
                    SessionTimeIn, SessionTimeOut, SessionType,
                    SessionName, KFundingScheme, FeeGenerated,
                    BusRunGuid, EntryGuid, TypeOfCare, PreSchoolHours, PreSchoolIndicator, EnrolmentGuid,
                    ThirdPartyGuid, ThirdPartyAmount, ISHours, AdditionalFeeGuid, AdditionalFeeAmount,
                    concat(ChildGuid, '@', EntryGuid, '@', Date_Format(TransDate, '%d-%m-%Y')) as UniqueId
                From  AccountTransactions 
                Where EntryType = 2 
                    And ChildGuid = '{MySqlHelper.EscapeString(If(childGuid, ""))}' 
                    And YearWeek In ('{String.Join("','", yearWeekList.Select(Function(w) MySqlHelper.EscapeString(w)))}')")

        Dim yearWeekSessions As EnumerableRowCollection(Of String)
        Dim daySessions() As DataRow
        For Each yw As String In yearWeekList

            Dim yearWeekMonday As Date = clsYearWeekDates.GetMondayDateFromYW(yw)

            '' get all templates sessions for a YW to use for possibly deleting bookings
            yearWeekSessions = (From t In templateData Select $"{t("ChildGuid")}@{t("SessionGuid")}@{yearWeekMonday.AddDays(t("DayOfWeekNo") - 1):dd-MM-yyyy}")

            '' check if any existing bookings to remove for the week
            daySessions = dbBookingData.Select($"YearWeek = '{yw}'")
            ' Rows marked deleted here leave the database only at the Update at the end. A booking
            ' whose fee has been generated stays even when its template session is gone.
            For Each session In daySessions
                '' check the day's sessions to see if there's no longer a template session
                Dim checkIsSessionExist As String = session("UniqueId")
                If Not yearWeekSessions.Contains(checkIsSessionExist) AndAlso CanBookingBeDeleted(session) = BookingCanNotBeDeletedReason.None Then
                    session.Delete()
                End If
            Next

            '' year week for looped year week in the WeekYear table
            For Each templateSession As DataRow In templateData.Rows
                '' add each new session in a year week
                Dim accTransRow As DataRow = dbBookingData.NewRow()

                '' calculate the booking date
                Dim dayOfWeek = templateSession("DayOfWeekNo")
                ' DayOfWeekNo 1 is the Monday itself. For example, 5 gives Monday plus 4 days.
                Dim bookingDate As Date = yearWeekMonday.AddDays(dayOfWeek - 1)

                '' check for pre-existing entry
                Dim sessionGuid = $"{templateSession("ChildGuid")}@{templateSession("SessionGuid")}@{bookingDate:dd-MM-yyyy}"
                ' DataTable.Select skips rows already marked deleted. Only rows loaded from the
                ' database carry a UniqueId. Rows added in this call leave it empty, so they are
                ' never matched here.
                Dim existingRow As DataRow = dbBookingData.Select($"UniqueId = '{sessionGuid}'").FirstOrDefault()

                If existingRow IsNot Nothing Then
                    ' use it
                    accTransRow = existingRow

                Else
                    ' new booking row, need a guid to identify the booking

                    accTransRow("AccountTransactionsGuid") = Guid.NewGuid()
                End If

                ' Interpolation turns DBNull and new rows into "", so only a stored True locks the
                ' row. Locked bookings are left wholly unchanged, including ModifiedOn.
                Dim isBookingGeneratedForFeeCalc As String = $"{accTransRow("FeeGenerated")}"
                '' only update if fee is not generated
                If Not isBookingGeneratedForFeeCalc = "True" Then

                    ' A missing or unparsable BusRunGuid leaves Guid.Empty, which is written below
                    ' as no bus run.
                    Dim busRunGuid As Guid
                    Guid.TryParse($"{templateSession("BusRunGuid")}", busRunGuid)

                    '' update the booking fields
                    accTransRow("KFundingScheme") = templateSession("KFundingScheme")
                    accTransRow("SessionTimeIN") = templateSession("SessionTimeIN")
                    accTransRow("SessionTimeOut") = templateSession("SessionTimeOut")
                    accTransRow("SessionHours") = templateSession("Hours")
                    accTransRow("Amount") = templateSession("Amount")
                    accTransRow("SessionName") = templateSession("SessionName")
                    accTransRow("PreSchoolHours") = templateSession("PreSchoolHours")
                    accTransRow("PreSchoolIndicator") = templateSession("PreSchoolIndicator")
                    accTransRow("EnrolmentGuid") = templateSession("EnrolmentGuid")
                    accTransRow("TypeOfCare") = templateSession("TypeOfCare")
                    accTransRow("BusRunGuid") = If(busRunGuid = Guid.Empty, CType(Nothing, String), busRunGuid.ToString())
                    accTransRow("EntryGuid") = templateSession("SessionGuid")
                    accTransRow("ChildGuid") = templateSession("ChildGuid")
                    accTransRow("ModifiedOn") = Now
                    accTransRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
                    accTransRow("TransDate") = bookingDate
                    accTransRow("FamilyGuid") = familyGuid
                    accTransRow("CentreGuid") = clsCentreDetails.CentreGUID
                    ' The load query filters on EntryType = 2. This value has to name the same
                    ' entry type, or the row is not found on the next run.
                    accTransRow("EntryType") = CInt(EntryTypes.Fees).ToString()
                    accTransRow("YearWeek") = yw
                    accTransRow("ThirdPartyGuid") = templateSession("ThirdPartyGuid")
                    accTransRow("ThirdPartyAmount") = templateSession("ThirdPartyAmount")
                    accTransRow("ISHours") = templateSession("ISHours")
                    accTransRow("AdditionalFeeGuid") = templateSession("AdditionalFeeGuid")
                    accTransRow("AdditionalFeeAmount") = templateSession("AdditionalFeeAmount")
                    ' Rows matched from the database are already in the table. Only the fresh
                    ' NewRow is Detached and needs adding; an unused NewRow is simply dropped.
                    If accTransRow.RowState = DataRowState.Detached Then
                        dbBookingData.Rows.Add(accTransRow)
                    End If
                End If

            Next
        Next

        Dim ds As DataSet = New DataSet()
        ' UniqueId is computed in the query and has no column in AccountTransactions, so it must
        ' be removed before the Update. The returned table therefore lacks it too.
        dbBookingData.Columns.Remove("UniqueId")
        ' This name matches the one passed to BuildDataAdapter below.
        dbBookingData.TableName = "bookings"

        ds.Tables.Add(dbBookingData)

        gblDBConnector.GetDataAdapter()
        Dim connection As IDbConnection = gblDBConnector.GetDBConnection
        ' One Update sends inserts, updates and deletes for every Added, Modified and Deleted row
        ' in the table.
        CType(gblDBConnector.BuildDataAdapter(connection, "select ID, ModifiedOn, 
                                                                ModifiedBy, AccountTransactionsGuid, ChildGuid, 
                                                                FamilyGuid, CentreGuid, YearWeek, TransDate,
                                                                EntryType, Amount, SessionHours, 
                                                                SessionTimeIn, SessionTimeOut, SessionType,
                                                                SessionName, KFundingScheme, FeeGenerated,
                                                                BusRunGuid, EntryGuid, TypeOfCare,
                                                                PreSchoolHours, PreSchoolIndicator, EnrolmentGuid, ISHours, AdditionalFeeGuid, AdditionalFeeAmount,
                                                                ThirdPartyGuid, ThirdPartyAmount from AccountTransactions", "bookings"), DbDataAdapter).Update(ds)

        ' Once Update has accepted the changes, deleted rows are gone, so the copy holds only the
        ' remaining bookings. The copy does not belong to ds.
        Return dbBookingData.Copy
    End Function

    ''' <summary>
    ''' Returns true if the child has bookings template in it
    ''' </summary>
    ''' <param name="childGuid">Child's Guid</param>
    ''' <returns>true if the child has bookings template</returns>
    Public Overloads Function ChildHasBookingsTemplate(ByVal childGuid As Guid) As Boolean
        Return ChildHasBookingsTemplate(childGuid.ToString())
    End Function

    ''' <summary>
    ''' Returns true if the child has bookings template in it
    ''' </summary>
    ''' <param name="childGuid">Child's Guid as string</param>
    ''' <returns>true if the child has bookings template</returns>
    Public Overloads Function ChildHasBookingsTemplate(ByVal childGuid As String) As Boolean
        ' Because of the join to Sessions, template rows whose session no longer exists are not
        ' counted.
        Return gblDBConnector.GetSQLValue($"Select Count(*) From BookingsTemplate Inner Join Sessions On BookingsTemplate.SessionGuid = Sessions.SessionsGuid Where ChildGuid = '{MySqlHelper.EscapeString(If(childGuid, ""))}'") > 0
    End Function

    ''' <summary>
    ''' Returns true if the child has bookings for year week and false otherwise
    ''' </summary>
    ''' <param name="childGuid">Child's Guid as to check for. It can be Guid or string</param>
    ''' <param name="yearWeek">Year week to check if bookings exist for</param>
    ''' <returns>true if child has booking for given year week and false otherwise</returns>
    Public Overloads Function ChildHasBookingsForYearWeek(ByVal childGuid As Guid, ByVal yearWeek As String) As Boolean
        Return ChildHasBookingsForYearWeek(childGuid.ToString(), yearWeek)
    End Function

    ''' <summary>
    ''' Returns true if the child has bookings for year week and false otherwise
    ''' </summary>
    ''' <param name="childGuid">Child's Guid as to check for. It can be Guid or string</param>
    ''' <param name="yearWeek">Year week to check if bookings exist for</param>
    ''' <returns>true if child has booking for given year week and false otherwise</returns>
    Public Overloads Function ChildHasBookingsForYearWeek(ByVal childGuid As String, ByVal yearWeek As String) As Boolean
        ' Because of the join to Sessions, bookings pointing at a removed session are not counted.
        Return gblDBConnector.GetSQLValue($"Select Count(*) From AccountTransactions Inner Join Sessions On AccountTransactions.EntryGuid = Sessions.SessionsGuid Where EntryType = 2 And YearWeek = '{MySqlHelper.EscapeString(If(yearWeek, ""))}' And ChildGuid = '{MySqlHelper.EscapeString(If(childGuid, ""))}'") > 0
    End Function

    Public Function GetTemplateData(ByVal childGuid As String) As DataTable
        ' Guid.Parse throws on Nothing or on a non-Guid string, so generation fails before
        ' anything is written.
        Return mDataGenerator.GetTemplateData(Guid.Parse(childGuid))
    End Function

    Public Function CanBookingBeDeleted(ByVal row As DataRow) As BookingCanNotBeDeletedReason
        ' A row added in memory has no stored state, so it may always be removed. Nothing also
        ' returns None.
        If row Is Nothing OrElse row.RowState = DataRowState.Added Then
            Return BookingCanNotBeDeletedReason.None
        End If

        ' The Original version is read so that an in-memory edit of FeeGenerated cannot unlock a
        ' booking. A table without that column never blocks deletion.
        Dim feeGeneratedIndex? As Integer = row.Table?.Columns?.IndexOf("FeeGenerated")
        If If(feeGeneratedIndex, -1) > -1 AndAlso $"{row("FeeGenerated", DataRowVersion.Original)}".Equals("True") Then
            Return BookingCanNotBeDeletedReason.FeeGenerated
        End If

        Return BookingCanNotBeDeletedReason.None
    End Function

    Public Function GetChildFamilyGuid(ByVal childGuid As String) As String
        ' Interpolation turns a missing child or a NULL family into an empty string.
        Return $"{gblDBConnector.GetSQLValue($"Select FamilyGuid From Children Where ChildrenGuid = '{MySqlHelper.EscapeString(If(childGuid, ""))}'")}"
    End Function

    Public Shared Function IsISSSession(ByVal sessionName As String) As Boolean
        ' Matches "ISS" followed or preceded by a space. "ISS Morning" and "Late ISS" match; "ISS"
        ' alone and "MISSED" do not.
        Return Not String.IsNullOrWhiteSpace(sessionName) AndAlso (sessionName.Contains("ISS ") OrElse sessionName.Contains(" ISS"))
    End Function
End Class

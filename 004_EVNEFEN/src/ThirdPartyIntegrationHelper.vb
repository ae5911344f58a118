''' <summary>
''' Reads children, guardians and session bookings from the MySQL database through gblDBConnector,
''' with each shared method returning a DataTable. Column aliases such as GuardiansId and ChildId
''' let callers link rows across the results. Children and guardians are limited to visible children
''' with KindyHubFlag set, and dates come back as yyyy-MM-dd text.
''' </summary>
Public Class ThirdPartyIntegrationHelper
    Shared Function GetChildren() As DataTable

        Dim strSQL As String
        strSQL = "Select ChildrenGuid as Id
	,FirstName
	,Surname
	,DATE_FORMAT(DOB, '%Y-%m-%d') as ChildDOB
	,Gender
	,CRN
	,IndigenousStatus
	,FamilyGuid as GuardiansId
    From Children Where Visible = True and KindyHubFlag = True "
        Return gblDBConnector.GetDataTable(strSQL)


    End Function

    Shared Function GetGuardians() As DataTable

        Dim strSQL As String
        ' Joining through Children gives one row per qualifying child, so a family with two such
        ' children appears twice. The inner join on Classifications drops families whose suburb
        ' Guid has no match.
        strSQL = "Select f.FamilyGuid as Id
	,f.GuardiansFirstName
	,f.GuardiansSurname
	,DATE_FORMAT(f.GuardiansDOB, '%Y-%m-%d') as GuardiansDOB
	,f.CRN
	,f.Email
	,f.Email2
    ,f.GuardiansMobilePhone
	,f.GuardiansStreet
	,f.PartnersFirstName
	,f.PartnersSurname
	,f.PartnersMobilePhone
	,Cl.Name As Suburb
	,Cl.Text1 As State 
	,Cl.Text2 As PostCode
	From (Families as f Inner Join Children as c On f.FamilyGuid = c.FamilyGuid) Inner Join Classifications as Cl on f.GuardiansSuburbGuid = Cl.ClassificationsGUID
	Where c.Visible = True and c.KindyHubFlag = True "
        Return gblDBConnector.GetDataTable(strSQL)

    End Function

    Shared Function GetBookings(fromYearWeek As String, toYearWeek As String) As DataTable

        Dim strSQL As String
        ' Nothing bounds become empty strings before escaping. Between compares the quoted
        ' YearWeek values inclusively at both ends, and only EntryType 2 rows whose EntryGuid
        ' matches a session are kept.
        strSQL = String.Format("Select t.AccountTransactionsGuid as Id
	,t.YearWeek
	,DATE_FORMAT(t.TransDate, '%Y-%m-%d') as BookingDate
	,Cl.Name as ClassName
	,Cl.ClassificationsGuid as ClassId
    ,t.ChildGuid as ChildId
	From (AccountTransactions as t Inner Join Sessions On t.EntryGuid = Sessions.SessionsGuid)  Inner Join Classifications as Cl On Sessions.ClassGuid = Cl.ClassificationsGuid
	Where t.EntryType = 2 And t.YearWeek Between  '{0}' and '{1}'", MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(fromYearWeek, "")), MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(toYearWeek, "")))
        Return gblDBConnector.GetDataTable(strSQL)

    End Function

End Class

' Builds an emergency contacts, medication and allergies report for children booked into chosen
' classes over a range of year-weeks. The form binds class classifications to a list box, turns
' the From/To week boxes into Monday dates for the range label, and on print queries bookings
' joined to children, sessions, classes and families. It keeps one row per child within each class
' group, copies formatted values into a typed report dataset, and opens the report in a modal
' viewer. The cached wrapper class hands a fresh report instance to Crystal's caching.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports DordaNia.Reports

''' <summary>
''' Crystal cached-report wrapper whose property setters discard their values, so the getters' fixed
''' answers always apply.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcrtContactsMedAllergies
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Always reports the report as cacheable.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always false, so cached copies do not share database logon details.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always uses Crystal's default cache timeout constant.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Builds a new report instance on each call and passes on this component's Site.
        Dim _RD = New crtContactsMedAllergies With {.Site = Me.Site}
        Return _RD
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returns Nothing, so no request-specific cache key is supplied.
        Return Nothing
    End Function

End Class
Public Class frmContactsMedAllergies
    Dim SelectedWeek As String
    ''' <summary>
    ''' Holds the class list table loaded in OnLoad under the name "Class".
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Both dates keep the last valid week entered, so the range label can pair a fresh From date
    ''' with an older To date.
    ''' </summary>
    Dim FromSelectedDate As DateTime
    Dim ToSelectedDate As DateTime
    ''' <summary>
    ''' Setting the week boxes at the end raises their TextChanged handlers, which fill both dates
    ''' and the range label before the user acts.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        ' Lists only classifications of the class type, sorted by name, which is the order the
        ' list box shows.
        Dim sql As String = "select * from Classifications where TypeID = " & TypeOfClassification.ClassType & " order by Name"
        Dim dt As DataTable = gblDBConnector.GetDataTable(sql)
        dt.TableName = "Class"
        ds.Tables.Add(dt)
        lbClasses.DataSource = dt
        lbClasses.DisplayMember = "Name"
        txtFromWeekNo.Text = clsCentreDetails.CentreYearWeek
        ' The default range runs from the centre's current year-week to four weeks after it.
        txtToWeekNo.Text = clsYearWeekDates.AddToYearWeek(clsCentreDetails.CentreYearWeek, 4)
    End Sub
    Private Sub txtFromWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtFromWeekNo.TextChanged
        SelectedWeek = ""
        ' Validation waits until at least four characters are typed, so partial typing does not
        ' raise the invalid-week message.
        If txtFromWeekNo.Text.Length > 3 Then
            If clsYearWeekDates.ValidateYearWeek(txtFromWeekNo.Text) = False Then
                MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
                lblDisplayDateRange.Text = ""
                Exit Sub
            End If
            ' The label shows the Monday of the entered year-week, not the raw week text.
            Dim tmpDate As DateTime = DateCheck(GetMondayDateFromYW(txtFromWeekNo.Text))
            FromSelectedDate = tmpDate
            lblDisplayDateRange.Text = FromSelectedDate & " - " & ToSelectedDate
        End If
    End Sub
    Private Sub txtToWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtToWeekNo.TextChanged
        SelectedWeek = ""
        ' Same rules as the From box, but it updates the To date.
        If txtToWeekNo.Text.Length > 3 Then
            If clsYearWeekDates.ValidateYearWeek(txtToWeekNo.Text) = False Then
                MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
                lblDisplayDateRange.Text = ""
                Exit Sub
            End If
            Dim tmpDate As DateTime = DateCheck(GetMondayDateFromYW(txtToWeekNo.Text))
            ToSelectedDate = tmpDate
            lblDisplayDateRange.Text = FromSelectedDate & " - " & ToSelectedDate
        End If
    End Sub

    Private Sub btnPrintSelected_Click(sender As Object, e As EventArgs) Handles btnPrintSelected.Click
        PrintReportNew()
    End Sub

    Private Sub PrintReportNew()
        Dim cryRpt As New crtContactsMedAllergies
        ' Typed report dataset whose dtEmergencyDetails table is filled below and bound to the
        ' report.
        Dim Rpt As New dsEmergencyReport
        Dim dt As New DataTable
        Dim strSQL As String = ""
        Dim strClasses As String = ""
        Dim strChildGuid As String = ""
        Dim ClassCriteria As String = ""
        Dim WeekStartDate As DateTime
        Dim tmpDate As DateTime
        Dim DoPrintRecord As Boolean
        ' Ages are worked out as at the Monday of the From week.
        WeekStartDate = GetMondayDateFromYW(txtFromWeekNo.Text)
        ' Builds a quoted, comma-separated GUID list; two selected classes give 'g1','g2' once the
        ' trailing comma is trimmed.
        For Each selectedClass As DataRowView In lbClasses.SelectedItems
            strClasses = strClasses & "'" & selectedClass("ClassificationsGuid") & "',"
        Next
        strClasses = strClasses.TrimEnd(","c)
        ' With nothing selected the method stops here, before any query runs.
        If Trim(strClasses) = "" Then
            MsgBox("No Classes Selected", MsgBoxStyle.Exclamation, "Missing Something ?")
            Exit Sub
        End If
        ClassCriteria &= " and ClassNames.ClassificationsGuid in (" & strClasses & ")"

        ' Only bookings with TypeID 1 classes and EntryType 2 transactions count, and only visible
        ' children. The week bounds are compared as strings after escaping. Because YearWeek is
        ' selected, DISTINCT still returns one row per week a child is booked.
        strSQL = " SELECT DISTINCT  ClassNames.Name, ClassNames.TypeID, ClassNames.ClassificationsGuid,  AccountTransactions.YearWeek,   Children.ChildrenGuid,   Children.Firstname, Children.Surname, Children.DOB, Children.Medication, Children.Allergies, concat(Children.Surname, ' ', Children.Firstname)  as ChildsFullName,  Families.GuardiansTitle, Families.GuardiansSurname,  Families.GuardiansFirstName, Families.GuardiansHomePhone, Families.GuardiansMobilePhone,  Families.PartnersTitle,  Families.PartnersSurname,   Families.PartnersFirstName, Families.PartnersHomePhone,  Families.PartnersMobilePhone,  Families.GuardiansEmployerName, Families.GuardiansEmployerPhone,  Families.PartnersEmployerName,  Families.PartnersEmployerPhone,  Families.EmergenceyContact1 AS EContact1, Families.EmergenceyPhone1 AS EPhone1, Families.EmergenceyMobile1 AS EMobile1,  Families.EmergenceyContact2 AS EContact2, Families.EmergenceyPhone2 AS EPhone2, Families.EmergenceyMobile2 AS EMobile2,  Families.EmergenceyContact3 AS EContact3, Families.EmergenceyPhone3 AS EPhone3, Families.EmergenceyMobile3 AS EMobile3  From (((AccountTransactions INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN Classifications AS ClassNames ON Sessions.ClassGuid = ClassNames.ClassificationsGuid) INNER JOIN Families ON Children.FamilyGuid = Families.FamilyGuid  WHERE ClassNames.TypeID = 1 And AccountTransactions.EntryType = 2 And 
                      AccountTransactions.YearWeek between '" & MySqlHelper.EscapeString(txtFromWeekNo.Text) & "' and '" & MySqlHelper.EscapeString(txtToWeekNo.Text) & "'  and
                      Children.Visible = 1 " & ClassCriteria & "
               ORDER BY ClassNames.Name, Children.Surname, Children.Firstname "

        gblDBConnector.FillDataTable(dt, strSQL)

        ' Skipping a row whose child GUID matches the previous row's drops extra weeks. It relies
        ' on the ORDER BY keeping each child's rows together within a class. A child in two
        ' classes is printed once under each class.
        DoPrintRecord = True
        For Each myRow As DataRow In dt.Rows
            Dim r = Rpt.Tables("dtEmergencyDetails").NewRow
            If strChildGuid = myRow("ChildrenGuid").ToString Then
                DoPrintRecord = False
            Else
                DoPrintRecord = True
                strChildGuid = myRow("ChildrenGuid").ToString
            End If
            If DoPrintRecord Then
                tmpDate = DateCheck(myRow("DOB"))
                r("ClassName") = myRow("Name").ToString
                r("ChildSurname") = myRow("Surname").ToString
                r("ChildFirstname") = myRow("Firstname").ToString
                r("ChildsFullname") = myRow("ChildsFullname").ToString
                ' A child with DOB 10/03/2019 and a From week starting 04/03/2024 is aged as at
                ' 04/03/2024.
                r("ChildAge") = CalcAge(tmpDate, WeekStartDate)
                r("ChildDOB") = Format(DateCheck(myRow("DOB")), "dd/MM/yyyy")
                ' Names are joined with two spaces. Phone fields get an (H), (M) or (W) prefix
                ' even when the number is blank.
                r("Guardian") = myRow("GuardiansFirstname").ToString.Trim & "  " & myRow("GuardiansSurname").ToString.Trim
                r("Partner") = myRow("PartnersFirstName").ToString.Trim & "  " & myRow("PartnersSurname").ToString.Trim
                r("GuardiansHomePhone") = "(H) " & myRow("GuardiansHomePhone").ToString.Trim
                r("GuardiansMobilePhone") = "(M) " & myRow("GuardiansMobilePhone").ToString.Trim
                r("GuardiansEmployerPhone") = "(W) " & myRow("GuardiansEmployerPhone").ToString.Trim
                r("PartnersHomePhone") = "(H) " & myRow("PartnersHomePhone").ToString.Trim
                r("PartnersMobilePhone") = "(M) " & myRow("PartnersMobilePhone").ToString.Trim
                r("PartnersEmployerPhone") = "(W) " & myRow("PartnersEmployerPhone").ToString.Trim
                r("EmergenceyContact1") = myRow("EContact1").ToString.Trim
                r("EmergenceyContact2") = myRow("EContact2").ToString.Trim
                r("EmergenceyContact3") = myRow("EContact3").ToString.Trim
                ' Adds the mobile after " / " only when one exists, so "9555 1234" with mobile
                ' "021 555" gives "9555 1234 / 021 555", and a blank mobile leaves only the phone.
                r("EmergenceyPhone1") = myRow("EPhone1").ToString.Trim & If(Len(myRow("EMobile1").ToString.Trim) > 0, " / " & myRow("EMobile1").ToString.Trim, "")
                r("EmergenceyPhone2") = myRow("EPhone2").ToString.Trim & If(Len(myRow("EMobile2").ToString.Trim) > 0, " / " & myRow("EMobile2").ToString.Trim, "")
                r("EmergenceyPhone3") = myRow("EPhone3").ToString.Trim & If(Len(myRow("EMobile3").ToString.Trim) > 0, " / " & myRow("EMobile3").ToString.Trim, "")
                ' Blank medication gives an empty field instead of a bare "Med: " label.
                r("Medication") = If(Len(myRow("Medication").ToString.Trim) > 0, "Med: " & myRow("Medication").ToString.Trim, "")
                r("Allergies") = If(Len(myRow("Allergies").ToString.Trim).ToString > 0, "Allergies: " & myRow("Allergies").ToString.Trim, "")
                Rpt.Tables("dtEmergencyDetails").Rows.Add(r)

            End If
        Next

        ' The data source is set only after every row is added.
        cryRpt.SetDataSource(Rpt)
        ' Formula text must be a quoted Crystal string, so single quotes in the centre name are
        ' doubled to keep the literal intact.
        cryRpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        ' Takes its range from the label, so it shows the last valid weeks entered rather than the
        ' text now in the boxes.
        cryRpt.DataDefinition.FormulaFields("DateRange").Text = "'Includes Children Booked Between  " & lblDisplayDateRange.Text & "'"

        Dim RptViewerNew As New frmReportsViewer(cryRpt, "Emergency Contacts / Medications / Allergies")
        ' The viewer is modal, so this method returns only after it closes.
        RptViewerNew.ShowDialog()

    End Sub
    Private Sub butSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelectAll.Click
        ' The button caption holds the toggle state: "All" selects every class and becomes
        ' "Clear", and "Clear" deselects every class and becomes "All".
        If butSelectAll.Text = "All" Then
            For i As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, True)
            Next
            butSelectAll.Text = "Clear"
        Else
            For i As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, False)
            Next
            butSelectAll.Text = "All"
        End If
    End Sub
End Class

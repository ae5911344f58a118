' Builds an emergency contact report for the children booked into chosen classes during one
' year-week. OnLoad fills the class list box from Classifications, and the week box's TextChanged
' handler checks the typed week, shows its date range and stores it in SelectedWeek. The print
' button checks the week again and calls PrintReportNew. PrintReportNew queries bookings joined to
' children and families for SelectedWeek and the selected classes, then filters the rows by the
' option boxes. It fills the typed dataset, shows or hides report sections and opens the viewer.
' Auto mode runs the same path, with OnLoad selecting the classes and entering the week itself.
Imports System.Data.SqlClient
Imports DordaNia.Services
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class frmEmergencyReport
    ''' <summary>
    ''' Set only by txtWeekNo_TextChanged once the text validates, and reset to empty on every edit;
    ''' PrintReportNew puts this value, not the text box, into its WHERE clause.
    ''' </summary>
    Private SelectedWeek As String
    ''' <summary>
    ''' Holds the "Class" table bound to lbClasses; PrintReportNew declares its own local ds of the
    ''' typed report dataset, so it never touches this one.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' Auto mode flag and week, both taken from the constructor and acted on only in OnLoad.
    ''' </summary>
    Private AutoRun As Boolean = False
    Private AutoYearWeek As String

    ''' <summary>
    ''' With no arguments the form runs interactively; both settings are only stored here because
    ''' the controls are filled in OnLoad.
    ''' </summary>
    Public Sub New(Optional ByVal RunInAutoMode As Boolean = False, Optional ByVal RunForYearWeek As String = "")
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        AutoRun = RunInAutoMode
        AutoYearWeek = RunForYearWeek
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Loads the classifications of the class type, sorted by name, and binds them so each list
    ''' item is a DataRowView whose ClassificationsGuid PrintReportNew can read.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        Dim dt As DataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.ClassType & " order by Name")
        dt.TableName = "Class"

        ds.Tables.Add(dt)

        lbClasses.DataSource = dt
        lbClasses.DisplayMember = "Name"
        ' Classes are selected first, and then setting txtWeekNo.Text raises TextChanged, which
        ' validates the week and fills SelectedWeek. The select-all handler only selects when its
        ' button reads "All". IncludeAll keeps every child, while the medication and allergy
        ' sections are hidden.
        If AutoRun Then
            Call butSelectAll_Click(butSelectAll, System.EventArgs.Empty)
            txtWeekNo.Text = AutoYearWeek
            chkIncludeAll.Checked = True
            chkPrintMedication.Checked = False
            chkPrintAllergies.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' Clears SelectedWeek on every keystroke, so a half-typed or invalid week can never be
    ''' printed. Text of three characters or fewer is left unchecked, so no message appears while
    ''' typing.
    ''' </summary>
    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        SelectedWeek = ""

        If txtWeekNo.Text.Length > 3 Then

            ' On an invalid week the label is cleared and SelectedWeek stays empty.
            If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub

            End If

            ' The label shows the Monday of the week and the date six days after it, which is the
            ' seven-day span the report covers.
            Dim WeekStartDate As Date = GetMondayDateFromYW(txtWeekNo.Text)
            WeekStartDate = DateCheck(WeekStartDate)

            lblWeekEndingDate.Text = WeekStartDate & " - " & DateAdd(DateInterval.Day, 6, WeekStartDate)
            SelectedWeek = txtWeekNo.Text
        End If


    End Sub

    ''' <summary>
    ''' Checks the text box directly; a valid text here has already passed TextChanged, which copied
    ''' it into SelectedWeek for PrintReportNew.
    ''' </summary>
    Private Sub btnPrintSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSelected.Click
        If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
            MsgBox("Hey - Dont forget to enter a valid week number.", MsgBoxStyle.OkOnly, "Week Number 1st")
            Exit Sub
        Else
            PrintReportNew()
        End If

    End Sub

    ''' <summary>
    ''' Builds the filtered row set, configures the report sections and shows the report modally.
    ''' </summary>
    Private Sub PrintReportNew()
        Dim crpt As New crtEmergencyReport
        Dim ds As New dsEmergencyReport
        Dim dt As New DataTable
        Dim strSQL As String = ""
        Dim sClassList As String = ""
        Dim SQLClassExtra As String = ""
        Dim Wanted As Boolean
        Dim sClassIDList As String = ""
        Dim StartDate As Date = GetMondayDateFromYW(txtWeekNo.Text)
        Dim DOB As Date

        ' Builds a quoted, comma-separated GUID list; with two classes selected it becomes
        ' 'g1','g2', and then 'g1','g2' after TrimEnd. With nothing selected the list is empty and
        ' the method stops with a message.
        For Each row As DataRowView In Me.lbClasses.SelectedItems
            sClassIDList = sClassIDList & "'" & row("ClassificationsGuid") & "',"

        Next
        sClassIDList = sClassIDList.TrimEnd(",")

        If Trim(sClassIDList) = "" Then
            MsgBox("No Classes Selected", MsgBoxStyle.Exclamation, "Missing Something ?")
            Exit Sub

        End If

        SQLClassExtra = SQLClassExtra & " and ClassNames.ClassificationsGuid in (" & sClassIDList & ")"


        ' DISTINCT over class, week, child and family columns gives one row per child per class
        ' even when the child has several transactions that week. The ORDER BY sets the order in
        ' which rows are copied into the report table below.
        strSQL = " SELECT DISTINCT  ClassNames.Name, ClassNames.TypeID, ClassNames.ClassificationsGuid,  " &
         "AccountTransactions.YearWeek,   " &
         "Children.Firstname, Children.Surname, Children.DOB, Children.Medication, Children.Allergies, " &
         "concat(Children.Surname, ' ', Children.Firstname)  as ChildsFullName,  " &
         "Families.GuardiansTitle, " &
         "Families.GuardiansSurname,  " &
         "Families.GuardiansFirstName, " &
         "Families.GuardiansHomePhone, " &
         "Families.GuardiansMobilePhone,  " &
         "Families.PartnersTitle,  " &
         "Families.PartnersSurname,   " &
         "Families.PartnersFirstName, " &
         "Families.PartnersHomePhone,  " &
         "Families.PartnersMobilePhone,  " &
         "Families.GuardiansEmployerName, " &
         "Families.GuardiansEmployerPhone,  " &
         "Families.PartnersEmployerName,  " &
         "Families.PartnersEmployerPhone,  " &
         "Families.EmergenceyContact1 AS EContact1, " &
         "Families.EmergenceyPhone1 AS EPhone1, " &
         "Families.EmergenceyMobile1 AS EMobile1,  " &
          "Families.EmergenceyContact2 AS EContact2, " &
         "Families.EmergenceyPhone2 AS EPhone2, " &
         "Families.EmergenceyMobile2 AS EMobile2,  " &
          "Families.EmergenceyContact3 AS EContact3, " &
         "Families.EmergenceyPhone3 AS EPhone3, " &
         "Families.EmergenceyMobile3 AS EMobile3,  " &
         "Families.DoctorsName, " &
         "Families.DoctorsPhone, " &
         "Families.DentistName, " &
         "Families.DentistPhone,  " &
         "Families.Email, " &
         "Families.Email2,  " &
         "Families.Comments  " &
           "From (((AccountTransactions INNER JOIN " &
         "Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) INNER JOIN " &
         "Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN " &
         "Classifications AS ClassNames ON Sessions.ClassGuid = ClassNames.ClassificationsGuid) INNER JOIN " &
         "Families ON Children.FamilyGuid = Families.FamilyGuid  " &
         "WHERE ClassNames.TypeID = 1 And AccountTransactions.EntryType = 2 " &
         "And AccountTransactions.YearWeek  = '" & SelectedWeek & "'" & SQLClassExtra & " ORDER BY ClassNames.Name, Children.Surname, Children.Firstname "

        gblDBConnector.FillDataTable(dt, strSQL)

        ' With IncludeAll ticked every row is kept. Otherwise a child is kept when Medication is
        ' ticked and has non-blank medication text, or Allergies is ticked and has non-blank
        ' allergy text. With neither ticked and IncludeAll off, the report is empty.
        Wanted = True
        For Each row As DataRow In dt.Rows
            ' A new row is made every pass but only added when Wanted, so rejected children leave
            ' the report table unchanged.
            Dim attRow As DataRow = ds.Tables("dtEmergencyDetails").NewRow()

            Wanted = True
            If Not chkIncludeAll.Checked Then
                Wanted = False
                If chkPrintMedication.Checked And
                        Len(row("Medication").ToString.Trim) > 0 Then
                    Wanted = True
                End If
                If chkPrintAllergies.Checked And
                        Len(row("Allergies").ToString.Trim) > 0 Then
                    Wanted = True
                End If
            End If
            If Wanted Then
                ' The age is worked out at the Monday of the chosen week rather than today, so the
                ' same week always reports the same ages.
                DOB = DateCheck(row("DOB"))

                attRow("ClassName") = row("Name").ToString
                attRow("ChildSurname") = row("Surname").ToString
                attRow("ChildFirstname") = row("Firstname").ToString
                attRow("ChildsFullname") = row("ChildsFullname").ToString
                attRow("ChildAge") = CalcAge(DOB,
                                             StartDate)
                attRow("ChildDOB") = Format(row("DOB"), "dd/MM/yyyy")
                ' Blank name parts still leave the two-space separator, and blank phone fields
                ' still print their (H), (M) or (W) prefix.
                attRow("Guardian") = row("GuardiansFirstname").ToString.Trim & "  " & row("GuardiansSurname").ToString.Trim
                attRow("Partner") = row("PartnersFirstName").ToString.Trim & "  " & row("PartnersSurname").ToString.Trim
                attRow("GuardiansHomePhone") = "(H) " & row("GuardiansHomePhone").ToString.Trim
                attRow("GuardiansMobilePhone") = "(M) " & row("GuardiansMobilePhone").ToString.Trim
                attRow("GuardiansEmployerPhone") = "(W) " & row("GuardiansEmployerPhone").ToString.Trim
                attRow("Email") = row("Email").ToString.Trim
                attRow("Email2") = row("Email2").ToString.Trim

                attRow("PartnersHomePhone") = "(H) " & row("PartnersHomePhone").ToString.Trim
                attRow("PartnersMobilePhone") = "(M) " & row("PartnersMobilePhone").ToString.Trim
                attRow("PartnersEmployerPhone") = "(W) " & row("PartnersEmployerPhone").ToString.Trim
                attRow("EmergenceyContact1") = row("EContact1").ToString.Trim
                attRow("EmergenceyContact2") = row("EContact2").ToString.Trim
                attRow("EmergenceyContact3") = row("EContact3").ToString.Trim

                ' Joins each emergency contact's phone and mobile with " / ", so with both blank
                ' the field is just " / ".
                attRow("EmergenceyPhone1") = row("EPhone1").ToString.Trim & " / " & row("EMobile1").ToString.Trim
                attRow("EmergenceyPhone2") = row("EPhone2").ToString.Trim & " / " & row("EMobile2").ToString.Trim
                attRow("EmergenceyPhone3") = row("EPhone3").ToString.Trim & " / " & row("EMobile3").ToString.Trim
                attRow("DoctorsName") = row("DoctorsName").ToString.Trim
                attRow("DoctorsPhone") = row("DoctorsPhone").ToString.Trim
                attRow("DentistName") = row("DentistName").ToString.Trim
                attRow("DentistPhone") = row("DentistPhone").ToString.Trim
                attRow("Medication") = row("Medication").ToString.Trim
                attRow("Allergies") = row("Allergies").ToString.Trim

                ds.Tables("dtEmergencyDetails").Rows.Add(attRow)
            End If
        Next
        ' The radio buttons pick between the child-and-guardian layout and the child-only layout.
        ' The three check boxes then show or hide their own sections, apart from the row filtering
        ' above.
        crpt.ReportDefinition.Sections("GroupHeaderFull").SectionFormat.EnableSuppress = Not rdoHeadingChildandGuardian.Checked
        crpt.ReportDefinition.Sections("DetailSectionEmails").SectionFormat.EnableSuppress = Not rdoHeadingChildandGuardian.Checked

        crpt.ReportDefinition.Sections("GroupHeaderChildOnly").SectionFormat.EnableSuppress = Not rdoHeadingChildOnly.Checked
        crpt.ReportDefinition.Sections("DetailSectionChildOnly").SectionFormat.EnableSuppress = Not rdoHeadingChildOnly.Checked

        crpt.ReportDefinition.Sections("DetailSection3").SectionFormat.EnableSuppress = Not rdoHeadingChildandGuardian.Checked
        crpt.ReportDefinition.Sections("DetailSection4").SectionFormat.EnableSuppress = Not rdoHeadingChildandGuardian.Checked
        crpt.ReportDefinition.Sections("DetailSection5").SectionFormat.EnableSuppress = Not rdoHeadingChildandGuardian.Checked
        crpt.ReportDefinition.Sections("DetailSection6").SectionFormat.EnableSuppress = Not rdoHeadingChildandGuardian.Checked
        crpt.ReportDefinition.Sections("DetailSectionEmails").SectionFormat.EnableSuppress = Not rdoHeadingChildandGuardian.Checked

        crpt.ReportDefinition.Sections("DetailSectionMedications").SectionFormat.EnableSuppress = Not chkPrintMedication.Checked
        crpt.ReportDefinition.Sections("DetailSectionAllergies").SectionFormat.EnableSuppress = Not chkPrintAllergies.Checked
        crpt.ReportDefinition.Sections("DetailSectionDoctorDentist").SectionFormat.EnableSuppress = Not chkPrintDoctorDentist.Checked
        ' Bound only after all wanted rows are added and the sections are set.
        crpt.SetDataSource(ds)
        ' The formula text must be a quoted literal, so single quotes are doubled; a centre name
        ' of Kids' Corner becomes 'Kids'' Corner'.
        crpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"

        Dim rViewer As New frmReportsViewer(crpt, "Emergency Details Report")

        ' ShowDialog blocks until the viewer is closed.
        rViewer.ShowDialog()

    End Sub


    ''' <summary>
    ''' Toggles on the caption: "All" selects every item and relabels the button "Clear", and any
    ''' other caption deselects every item and restores "All".
    ''' </summary>
    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        Dim X As Integer
        If butSelectAll.Text = "All" Then
            For X = 0 To lbClasses.Items.Count - 1 Step 1
                lbClasses.SetSelected(X, True)
            Next
            butSelectAll.Text = "Clear"
        Else
            For X = 0 To lbClasses.Items.Count - 1 Step 1
                lbClasses.SetSelected(X, False)
            Next
            butSelectAll.Text = "All"

        End If

    End Sub
End Class

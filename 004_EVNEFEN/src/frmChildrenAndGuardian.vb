' Lets the user choose classes and a year-week, then prints the children booked into those classes
' for that week, with guardian details. OnLoad fills the class list and the week box. The week
' box's TextChanged handler checks the entry and stores it in SelectedWeek, which the print
' handler then reads. The print handler builds one MySQL query with the week and the selected
' class GUIDs. Depending on the checkbox, it produces either a family contact listing or the
' standard child-and-guardian report. In both cases it keeps one row per child, by comparing each
' row only with the row before it.
Imports VALLANOR.CCS.Services.Classification
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.models
Imports ConversionHelper
Imports System.Data.OleDb
Imports DordaNia.Reports
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmChildrenAndGuardian
    Dim ds As New DataSet
    Private SelectedWeek As String

    ''' <summary>
    ''' Set by the optional constructor so the form can pick all classes and a given week without
    ''' user input.
    ''' </summary>
    Private AutoRun As Boolean = False
    Private AutoYearWeek As String

    Public Sub New(Optional ByVal RunInAutoMode As Boolean = False, Optional RunForYearWeek As String = "")
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        AutoRun = RunInAutoMode
        AutoYearWeek = RunForYearWeek
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Setting txtWeekNo.Text fires txtWeekNo_TextChanged, which validates the week and fills
    ''' SelectedWeek. In auto mode the text is set a second time, so the passed week replaces the
    ''' centre's current week.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Dim ClassesTable = gblDBConnector.GetDataTable("Select * From Classifications" &
                                                       " Where TypeID = " & TypeOfClassification.ClassType &
                                                       " Order By Name ")
        ClassesTable.TableName = "Classes"
        ' Only the class list is kept in the form's ds field; the reports later build their own
        ' datasets.
        ds.Tables.Add(ClassesTable)
        lstClasses.DataSource = ClassesTable
        lstClasses.DisplayMember = "Name"
        txtWeekNo.Text = clsCentreDetails.CentreYearWeek
        If AutoRun Then
            ' The select-all handler is reused here, so every class is selected only if the button
            ' caption still reads "All".
            butSelectAll_Click(butSelectAll, EventArgs.Empty)
            txtWeekNo.Text = AutoYearWeek
        End If
    End Sub

    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        ' SelectedWeek is cleared first and set again only after a successful check, so short or
        ' invalid entries leave it empty.
        SelectedWeek = ""
        If txtWeekNo.Text.Length > 3 Then
            If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If
            ' The label shows the Monday of the week through to six days later, the Sunday.
            Dim FirstDayInWeek As Date = DateCheck(modDateRoutines.GetMondayDateFromYW(txtWeekNo.Text))
            lblWeekEndingDate.Text = FirstDayInWeek & " - " & DateAdd(DateInterval.Day, 6, FirstDayInWeek)
            SelectedWeek = txtWeekNo.Text
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        'Check box to determine type of report
        'Standard - Used to send out paper infor to parents - day trips or during holidays
        'Simple List Format - Email type list of just names and email addresses

        'Standard
        Dim WeekStartDate As Date = GetMondayDateFromYW(txtWeekNo.Text)
        If lstClasses.SelectedItems.Count = 0 Then
            MsgBox("No Classes Selected", MsgBoxStyle.Exclamation, "Missing Something ?")
            Exit Sub
        End If

        'Build a list of items for the SQL WHERE Clause from user selections
        Dim SQLWhere As String = String.Format(" and ClassNames.ClassificationsGuid in ('{0}')", String.Join("','", lstClasses.SelectedItems.Cast(Of System.Data.DataRowView).[Select](Function(drv) MySqlHelper.EscapeString(drv("ClassificationsGuid").ToString()))))
        ' SelectedWeek is used rather than the raw text, so a week that failed validation is sent
        ' as an empty string.
        Dim SafeWeek As String = MySqlHelper.EscapeString(If(SelectedWeek, ""))

        'simple list 
        If chkList1.Checked Then
            Dim SQLString As String = " SELECT  AccountTransactions.YearWeek, AccountTransactions.EntryType, AccountTransactions.EntryGuid, " &
                                      " concat_ws(' ',Children.Surname, Children.Firstname) AS ChildsFullname, " &
                                      " concat_ws('  ',GuardiansSurname, GuardiansFirstName) AS GuardiansFullname, " &
                                      " concat_ws('  ',PartnersSurname,  PartnersFirstName)  AS PartnersFullname, " &
                                      " GuardiansMobilePhone, PartnersMobilePhone, EMail, Email2, " &
                                      " ClassNames.Name as ClassName " &
                                      " FROM ((AccountTransactions INNER JOIN ((Children INNER JOIN Families ON Children.FamilyGuid = Families.FamilyGuid) LEFT JOIN Classifications ON Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid) ON AccountTransactions.ChildGuid = Children.ChildrenGuid) INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN Classifications AS ClassNames ON Sessions.ClassGuid = ClassNames.ClassificationsGuid " &
                                      " WHERE ClassNames.TypeID = 1 And AccountTransactions.EntryType = 2 And AccountTransactions.YearWeek  = '" & SafeWeek & "'" & SQLWhere &
                                      " ORDER BY ClassNames.Name, Children.Surname, Children.Firstname "

            Dim dt = gblDBConnector.GetDataTable(SQLString)
            ' This local dataset hides the form's ds field.
            Dim ds As New dsReportsListingsMySql
            Dim CurrentChildName As String = ""

            For Each drRow In dt.Rows
                ' Only rows next to each other are compared. A repeated name is dropped only when
                ' the ORDER BY (class, surname, first name) places the rows together, and two
                ' different children with the same full name would merge into one row.
                If CurrentChildName <> drRow.Item("ChildsFullname").ToString Then
                    Dim dr = ds.FamiliesAndChildren.NewRow()
                    dr.Item("YearWeek") = drRow.Item("YearWeek")
                    dr.Item("ChildsFullname") = drRow.Item("ChildsFullname")
                    dr.Item("GuardiansFullname") = drRow.Item("GuardiansFullname")
                    dr.Item("PartnersFullname") = drRow.Item("PartnersFullname")
                    dr.Item("GuardiansMobilePhone") = drRow.Item("GuardiansMobilePhone")
                    dr.Item("PartnersMobilePhone") = drRow.Item("PartnersMobilePhone")
                    dr.Item("EMail") = drRow.Item("EMail")
                    dr.Item("EMail2") = drRow.Item("EMail2")

                    ds.FamiliesAndChildren.Rows.Add(dr)

                End If
                ' Updated on every row, not only on the rows that were added, so the next
                ' comparison always uses the row just before it.
                CurrentChildName = drRow.Item("ChildsFullname").ToString
            Next


            Dim rpt As New crtFamilyListOnly2
            rpt.SetDataSource(ds)

            Dim ReportForm As frmReportsViewer = New frmReportsViewer(rpt, "Family Listing")
            ReportForm.ShowDialog()
            Exit Sub

        End If


        'Standard Version
        Dim rptStandard As ReportDocument = New crtChildGuardianList
        Dim dsStandard As New dsChildAndGuardianList
        ' The query fills this standalone table. Only the rows copied into dsStandard reach the
        ' report.
        Dim dtStandard As New dsChildAndGuardianList.dtChildAndGuardianDetailsDataTable
        Dim SQLselectStandard As String = " SELECT AccountTransactions.YearWeek, AccountTransactions.EntryType, AccountTransactions.EntryGuid, " &
                                          " Children.ChildrenGuid as ChildID,  " &
                                          " concat_ws(' ',Children.Surname, Children.Firstname) AS ChildsName, Children.DOB, ' ' AS Age, " &
                                          " concat_ws('  ',GuardiansSurname, GuardiansFirstName) AS GuardiansName," &
                                          " IF(length(Trim(Families.GuardiansHomePhone)) > 0 , Families.GuardiansHomePhone,Families.GuardiansMobilePhone) as GuardiansPhone, " &
                                          " Families.GuardiansMobilePhone, concat_ws('  ',Families.GuardiansStreet, Classifications.Text1, Classifications.Text2) AS GuardiansAddress, " &
                                          " concat_ws('  ',PartnersSurname,  PartnersFirstName)  AS PartnersName, " &
                                          " ClassNames.Name as ClassName " &
                                          " FROM ((AccountTransactions INNER JOIN ((Children INNER JOIN Families ON Children.FamilyGuid = Families.FamilyGuid) LEFT JOIN Classifications ON Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid) ON AccountTransactions.ChildGuid = Children.ChildrenGuid) INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN Classifications AS ClassNames ON Sessions.ClassGuid = ClassNames.ClassificationsGuid " &
                                          " WHERE ClassNames.TypeID = 1 And AccountTransactions.EntryType = 2 And AccountTransactions.YearWeek  = '" & SafeWeek & "'" & SQLWhere &
                                        " ORDER BY ClassNames.Name, Children.Surname, Children.Firstname "

        Dim conection As New MySqlConnection(gblConnectionString)
        Dim da As New MySqlDataAdapter(SQLselectStandard, conection)

        da.Fill(dtStandard)

        Dim CurrentChildID As String = ""
        For Each drow As DataRow In dtStandard.Rows
            ' The age is measured to the Monday of the chosen week, not to today. A missing DOB
            ' shows as "-".
            drow.Item("ChildsAge") = If(drow.Item("DOB") Is DBNull.Value, "-", CalcAge(DateCheck(drow.Item("DOB")), WeekStartDate))
            ' The age is written before ImportRow, so the copied row carries it. Deduplication
            ' uses ChildID, so a child with several sessions in a class is listed once per run of
            ' adjacent rows.
            If drow.Item("ChildID") <> CurrentChildID Then
                dsStandard.Tables("dtChildAndGuardianDetails").ImportRow(drow)
            End If
            CurrentChildID = drow.Item("ChildID")
        Next

        rptStandard.SetDataSource(dsStandard)
        ' Crystal formula strings are single-quoted, so any quotes inside the centre name are
        ' doubled to keep the literal valid.
        rptStandard.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        rptStandard.DataDefinition.FormulaFields("ReportSelection").Text = "'Children Booked for Week (" & SelectedWeek & ") " & lblWeekEndingDate.Text & "'"
        Dim RF As frmReportsViewer
        RF = New frmReportsViewer(rptStandard, "Child and Guardian List")
        Try
            ' The viewer is modal, and it is disposed even if showing it throws.
            RF.ShowDialog()
        Finally
            RF.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Counts completed months: the calendar month boundaries DateDiff counts, less one while the
    ''' report date's day is before the birth day, e.g. 62 months gives "5 Y 2 M".
    ''' </summary>
    Private Function CalcAge(inDOBofChild As Date, inReportDate As Date) As String

        If IsDate(inDOBofChild) = True And IsDate(inReportDate) = True Then
            Dim Months As Integer = DateDiff(DateInterval.Month, inDOBofChild, inReportDate)
            ' For example, DOB 15 March and report date 10 May: DateDiff gives 2, and because 10 <
            ' 15 the count becomes 1 completed month.
            If inReportDate.Day < inDOBofChild.Day Then Months = Months - 1

            ' With 62 months, Floor(62 / 12) gives 5 years, and 62 Mod 12 leaves 2 months.
            Dim years As Integer = Math.Floor(Months / 12)
            Months = Months Mod 12
            Return "" & years & " Y " & Months & " M"
        End If
        Return ""


    End Function


    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        ' The button caption also serves as the toggle state: "All" selects every item, and any
        ' other caption clears every item.
        If butSelectAll.Text = "All" Then
            'Set all of the items in the listbox to selected
            For I As Integer = 0 To (lstClasses.Items.Count - 1)
                lstClasses.SetSelected(I, True)
            Next
            butSelectAll.Text = "Clear"
        Else
            'Clear all of the selections
            For I As Integer = 0 To (lstClasses.Items.Count - 1)
                lstClasses.SetSelected(I, False)
            Next
            butSelectAll.Text = "All"
        End If
    End Sub

End Class

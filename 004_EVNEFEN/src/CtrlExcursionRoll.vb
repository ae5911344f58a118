' Lets the user pick a year-week, lists the excursions held in or after that week, and prints a
' roll of the children booked on the excursions selected. The constructor puts the centre's
' current week in the week box. The form Load, and every valid change to that box, call LoadGrid,
' which binds the list box to one row per excursion and date. Print checks the week, then calls
' CreateReportAccount. For each selected list row it queries the children and families, and
' FillFields copies the results into one roll table. That table is bound to the Crystal report and
' shown in a modal viewer. The report builders read ExcursionGuid and TransDate from the list
' rows, so LoadGrid must keep selecting those columns.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports DordaNia.Reports

Public Class CtrlExcursionRoll
    Implements IPrint

    ''' <summary>
    ''' Holds the week text used by the last list query. TextChanged blanks it and LoadGrid sets it
    ''' again.
    ''' </summary>
    Private SelectedWeek As String
    Private isNewTransactionsTable As Boolean

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Assigning the text here can raise TextChanged, which validates the week and may load the
        ' list before Load does.
        txtWeekNo.Text = clsCentreDetails.CentreYearWeek.ToString
        Application.DoEvents()

    End Sub

    Private Sub CtrlExcursionRoll_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call LoadGrid()

    End Sub
    Private Sub LoadGrid()

        Dim strSql As String

        SelectedWeek = txtWeekNo.Text

        strSql = ""
        ' DISTINCT collapses the many transactions of one excursion into a single row per
        ' excursion, date and week. YearWeek is compared as text, so the filter only orders
        ' correctly for values of the same length. ExcursionName joins the weekday name, the
        ' dd/mm/yyyy date and the excursion name for display. Backslashes and quotes are escaped
        ' so the typed week stays inside the string literal.
        strSql = " Select DISTINCT Classifications.TypeID, Classifications.Name, AccountTransactions.YearWeek, AccountTransactions.TransDate, DATE_FORMAT(TransDate,'%d/%m/%Y') As strDay, Classifications.ClassificationsGuid as ExcursionGuid,  concat_ws(' ',DATE_FORMAT(AccountTransactions.TransDate,'%W'), DATE_FORMAT(TransDate,'%d/%m/%Y'), Classifications.Name) as ExcursionName  From AccountTransactions INNER Join Classifications On AccountTransactions.ExcursionGuid = Classifications.ClassificationsGuid  Where Classifications.TypeID = " & CInt(TypeOfClassification.ExcursionType) & " and AccountTransactions.YearWeek >= '" & SelectedWeek.Replace("\", "\\").Replace("'", "''") & "'   and Visible = True  Order By AccountTransactions.TransDate "

        Dim dtbResults As DataTable = gblDBConnector.GetDataTable(strSql)

        ' set datasource and display member
        lbExcursion.DataSource = dtbResults
        ' Each list item stays a DataRowView, so the report builders can read ExcursionGuid and
        ' TransDate from the selected rows.
        lbExcursion.DisplayMember = "ExcursionName"

    End Sub

    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        Dim dtDate As Date
        SelectedWeek = ""

        ' Nothing is validated or reloaded until at least four characters are typed. An invalid
        ' week shows a message and clears the date label, but keeps the previous list.
        If txtWeekNo.Text.Length > 3 Then
            If Not (clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text)) Then
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If
            ' The label shows the Monday of the entered week, passed through DateCheck.
            dtDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))

            lblWeekEndingDate.Text = CStr(dtDate)
            isNewTransactionsTable = False
            Me.BackColor = SystemColors.Control

            Call LoadGrid()
        End If
    End Sub

    Private Sub butSelectAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSelectAll.Click
        Dim i As Integer
        ' The button caption doubles as the toggle state: "All" means the next click selects every
        ' item, and "Clear" means it deselects them.
        If butSelectAll.Text = "All" Then
            ' Select all items
            For i = 0 To lbExcursion.Items.Count - 1
                lbExcursion.SetSelected(i, True)
            Next i
            butSelectAll.Text = "Clear"
        Else
            ' Unselect the items
            For i = 0 To lbExcursion.Items.Count - 1
                lbExcursion.SetSelected(i, False)
            Next i
            butSelectAll.Text = "All"
        End If

    End Sub

#Region "Create Excursion Roll Report"
    ''' <summary>
    ''' Runs one query per selected list row, keyed by a numeric ExcursionID and the row's date, and
    ''' appends every result into a single roll table.
    ''' </summary>
    Public Function CreateReport() As dsExcursions.dtRollDataTable
        Dim intExcursionID As String = ""
        Dim objExcursionRollTable As New dsExcursions.dtRollDataTable
        Dim dtExcursionDate As Date
        Dim strSQL As String = ""

        For Each drv As DataRowView In lbExcursion.SelectedItems

            ' CLng then CStr turns the id into numeric text, which is placed in the SQL without
            ' quotes.
            intExcursionID = CStr(CLng(drv("ExcursionID")))
            dtExcursionDate = CDate(drv("TransDate"))

            strSQL = " Select Transactions.TransDate, Transactions.ExcursionID, Transactions.ExcursionAllocation, Transactions.ExcursionAllocationMax, " &
                    " Classifications.Name as ExcursionName, " &
                    " Children.Surname, Children.FirstName, Children.Medication, Children.Allergies, " &
                    " Families.GuardiansSurname, Families.GuardiansFirstName, Families.GuardiansHomePhone, Families.GuardiansMobilePhone, Families.GuardiansEmployerPhone, " &
                    " Families.PartnersSurname, " &
                    " Families.PartnersFirstName, " &
                    " Families.PartnersHomePhone, " &
                    " Families.PartnersMobilePhone, " &
                    " Families.PartnersEmployerPhone, " &
                    " Families.EmergenceyContact1, Families.EmergenceyPhone1, Families.EmergenceyMobile1, " &
                    " Families.EmergenceyContact2, Families.EmergenceyPhone2, Families.EmergenceyMobile2, " &
                    " Families.EmergenceyContact3, Families.EmergenceyPhone3, Families.EmergenceyMobile3 " &
                    " FROM((Transactions INNER JOIN Classifications ON Transactions.ExcursionID = Classifications.ID) INNER JOIN Children On Transactions.ChildID = Children.ID) INNER JOIN Families On Children.FamilyID = Families.ID " &
                    " WHERE Transactions.ExcursionID = " & intExcursionID & " and Transactions.TransDate = " & SqlDate(dtExcursionDate) &
                    " ORDER BY Transactions.TransDate, Classifications.Name, Children.Surname, Children.FirstName "

            Dim dtbExcursionData As DataTable = gblDBConnector.GetDataTable(strSQL)

            FillFields(dtbExcursionData, objExcursionRollTable)

        Next drv

        Return objExcursionRollTable

    End Function

    ''' <summary>
    ''' The GUID-keyed builder that Print uses. It has one query per selected excursion and date,
    ''' and all rows go into one table.
    ''' </summary>
    Public Function CreateReportAccount() As dsExcursions.dtRollDataTable
        Dim strExcursionGuid As String = ""
        Dim objExcursionRollTable As New dsExcursions.dtRollDataTable
        Dim dtExcursionDate As Date
        Dim strSql As String = ""

        For Each drv As DataRowView In lbExcursion.SelectedItems

            strExcursionGuid = CStr(drv("ExcursionGuid"))
            dtExcursionDate = CDate(drv("TransDate"))

            ' Filtering on both the GUID and the exact date means an excursion held on several
            ' days yields only the children for the selected day. Children are sorted by surname,
            ' then first name.
            strSql = " Select AccountTransactions.TransDate, AccountTransactions.ExcursionGuid, AccountTransactions.ExcursionAllocation, AccountTransactions.ExcursionAllocationMax, " &
                    " Classifications.Name as ExcursionName, " &
                    " Children.Surname, Children.FirstName, Children.Medication, Children.Allergies, " &
                    " Families.GuardiansSurname, Families.GuardiansFirstName, Families.GuardiansHomePhone, Families.GuardiansMobilePhone, Families.GuardiansEmployerPhone, " &
                    " Families.PartnersSurname, " &
                    " Families.PartnersFirstName, " &
                    " Families.PartnersHomePhone, " &
                    " Families.PartnersMobilePhone, " &
                    " Families.PartnersEmployerPhone, " &
                    " Families.EmergenceyContact1, Families.EmergenceyPhone1, Families.EmergenceyMobile1, " &
                    " Families.EmergenceyContact2, Families.EmergenceyPhone2, Families.EmergenceyMobile2, " &
                    " Families.EmergenceyContact3, Families.EmergenceyPhone3, Families.EmergenceyMobile3 " &
                    " FROM((AccountTransactions INNER JOIN Classifications ON AccountTransactions.ExcursionGuid = Classifications.ClassificationsGuid) INNER JOIN Children On AccountTransactions.ChildGuid = Children.ChildrenGuid) INNER JOIN Families On Children.FamilyGuid = Families.FamilyGuid " &
                    " WHERE AccountTransactions.ExcursionGuid = '" & strExcursionGuid.Replace("\", "\\").Replace("'", "''") & "' and AccountTransactions.TransDate = " & SqlDate(dtExcursionDate) &
                    " ORDER BY AccountTransactions.TransDate, Classifications.Name, Children.Surname, Children.FirstName "

            Dim dtbExcursionData As DataTable = gblDBConnector.GetDataTable(strSql)

            FillFields(dtbExcursionData, objExcursionRollTable)

        Next drv

        Return objExcursionRollTable

    End Function

    ''' <summary>
    ''' Adds one report row per query row to the caller's table. The table itself is never replaced,
    ''' only filled.
    ''' </summary>
    Private Sub FillFields(ByVal dtQueryData As DataTable, ByRef dtReportDataTable As DataTable)

        For Each drFamily As DataRow In dtQueryData.Rows
            Dim drReportData As DataRow = dtReportDataTable.NewRow
            drReportData.BeginEdit()

            drReportData("Transdate") = drFamily("TransDate")
            ' The heading is the date as day number, weekday name, month name and year, then three
            ' spaces and the excursion name.
            drReportData("ExcursionName") = Format(drFamily("TransDate"), "dd dddd MMMM yyyy") + "   " & drFamily("ExcursionName")
            drReportData("ChildsName") = drFamily("Surname") & " " & drFamily("Firstname")
            drReportData("GuardiansName") = drFamily("GuardiansSurname") & " " & drFamily("GuardiansFirstName")
            drReportData("GuardiansPhone") = drFamily("GuardiansHomePhone")
            drReportData("GuardiansMobile") = drFamily("GuardiansMobilePhone")
            drReportData("GuardiansWorkPhone") = drFamily("GuardiansEmployerPhone")
            drReportData("PartnersName") = drFamily("PartnersSurname") & " " & drFamily("PartnersFirstName")
            drReportData("PartnersPhone") = drFamily("PartnersHomePhone")
            drReportData("PartnersMobile") = drFamily("PartnersMobilePhone")
            drReportData("PartnersWorkPhone") = drFamily("PartnersEmployerPhone")
            drReportData("EmergencyContact1Name") = drFamily("EmergenceyContact1")
            drReportData("EmergencyContact1Phone") = drFamily("EmergenceyPhone1")
            drReportData("EmergencyContact1Mobile") = drFamily("EmergenceyMobile1")
            drReportData("EmergencyContact2Name") = drFamily("EmergenceyContact2")
            drReportData("EmergencyContact2Phone") = drFamily("EmergenceyPhone2")
            drReportData("EmergencyContact2Mobile") = drFamily("EmergenceyMobile2")
            ' Medication and allergies share one field, separated by a line break.
            drReportData("Med_All") = drFamily("Medication") & vbNewLine & drFamily("Allergies")

            ' A child is marked "Stand By" only when the allocation exceeds the maximum. For
            ' example, an allocation of 12 against a maximum of 10 gives "Stand By", while 10
            ' against 10 leaves the status blank.
            If NumCheck(drFamily("ExcursionAllocation")) > NumCheck(drFamily("ExcursionAllocationMax")) Then
                drReportData("Status") = "Stand By"
            Else
                drReportData("Status") = ""
            End If

            drReportData.EndEdit()
            dtReportDataTable.Rows.Add(drReportData)
        Next drFamily

    End Sub
#End Region

    Public Sub Print() Implements IPrint.Print

        ' Requires exactly four characters, which is stricter than the more-than-three check in
        ' TextChanged.
        If Len(txtWeekNo.Text) <> 4 Then
            MsgBox("Hey - Dont forget to enter a valid week number.", , "Week Number 1st")
            Exit Sub
        End If

        Dim objDataRows As dsExcursions.dtRollDataTable = Nothing

        objDataRows = CreateReportAccount()
        Dim objDataSet As New dsExcursions
        Dim objTable As New dsExcursions.dtRollDataTable
        Dim objcrtExcursion As ReportDocument

        ' Clearing the typed dataset's own tables makes the filled roll table its only table
        ' before the report is bound.
        objDataSet.Tables.Clear()

        objDataSet.Tables.Add(objDataRows)

        objcrtExcursion = New crtExcursionRoll

        objcrtExcursion.SetDataSource(objDataSet)

        ' Crystal formula text must be a quoted string literal. Doubling single quotes keeps a
        ' centre name containing an apostrophe from ending the literal early.
        objcrtExcursion.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"

        Try

            ' Only the viewer's creation and display are inside the Try, so errors raised while
            ' building the report data are not caught here.
            Dim frmReports As New frmReportsViewer(objcrtExcursion, "Excursion List")
            frmReports.ShowDialog()
            frmReports.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class

''' <summary>
''' Lets the user pick classes, a sort order and whether to include existing and/or pending
''' waiting-list children, then prints a waiting-list report. OnLoad fills the class list box, and
''' the print button runs CreateReportDataByDateApplied. That method queries waiting-list days for
''' the selected classes, merges each child's day rows into one output row with Mon–Fri flags, and
''' passes the table to a report shown in a modal viewer. CalcAge fills the age column. It measures
''' age to the as-at date picker when that option is checked, otherwise to today.
''' </summary>
Public Class frmWaitingListReport
    ''' <summary>
    ''' Receives the Class and Priorities tables loaded in OnLoad; the printed report is fed from a
    ''' separate DataSet built at print time.
    ''' </summary>
    Private ReportData As DataSet = New DataSet

    Dim ReportTable As DataTable

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        ' Only visible classifications of the class type, sorted by name. List box items are
        ' DataRowViews, so the print code can read ClassificationsGUID from the selected items.
        Dim dtClasses As DataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.ClassType & " and Visible = True order by Name")
        dtClasses.TableName = "Class"
        ReportData.Tables.Add(dtClasses)
        lbClasses.DataSource = dtClasses
        lbClasses.DisplayMember = "Name"


        Dim dtPriorities As DataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.WaitingListPriorityType & " and Visible = True order by Name")
        dtPriorities.TableName = "Priorities"
        ReportData.Tables.Add(dtPriorities)

    End Sub


    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        CreateReportDataByDateApplied()
    End Sub

    Private Sub CreateReportDataByDateApplied()
        'Builds one data table with a row per waiting list child and the days requested.
        Dim strFilter As String = "Order By Date Applied"
        Dim strSQL As String = ""
        Dim classguids As String = ""
        ' Builds a quoted, comma-separated GUID list for an SQL IN clause, doubling any embedded
        ' single quote. Two selections give 'a','b', after TrimEnd drops the trailing comma.
        For Each row As DataRowView In lbClasses.SelectedItems
            classguids &= "'" & row("ClassificationsGUID").ToString().Replace("'", "''") & "',"
        Next
        classguids = classguids.TrimEnd(",")
        ' With nothing selected, the method stops before running any query.
        If classguids = "" Then
            MsgBox("Please select at least one class.")
            Exit Sub
        End If

        ' This WHERE fragment is shared by the existing-children query and the pending-children
        ' query.
        strSQL &= " ClassGuid in (" & classguids & ")"


        Dim strOrderBy As String = ""
        ' strFilter becomes the report's heading text. If no option is checked, there is no ORDER
        ' BY and the heading stays "Order By Date Applied". Priority sorts on Classifications.Name
        ' because the unaliased Classifications join is the priority lookup.
        If rdoDateApplied.Checked Then
            strOrderBy = " ORDER BY WaitListDateApplied,  Children.Surname, Children.FirstName "
            strFilter = "Order By Date Applied"
        ElseIf rdoPriority.Checked Then
            strOrderBy = " ORDER BY Classifications.Name,  Children.Surname, Children.FirstName "
            strFilter = "Order By Priority"
        ElseIf rdoDateRequired.Checked Then
            strOrderBy = " ORDER BY WaitListDateRequired,  Children.Surname, Children.FirstName "
            strFilter = "Order By Date Required"
        ElseIf rdoByAge.Checked Then
            strOrderBy = " ORDER BY Children.DOB,  Children.Surname, Children.FirstName "
            strFilter = "Order By Date of Birth"
        End If
        Dim DS As DataSet = New DataSet
        Dim strSQLExisting As String = ""
        Dim dtWaitListExisting As DataTable = Nothing
        Dim OutPutDT As New dsWaitingList.dtWaitingListDataTable
        Dim ChildGuid As String = ""
        Dim firstlooop As Boolean = True
        Dim CurrentRow As DataRow = Nothing

        If chkExisting.Checked Then
            'Build the SQL statement that will create the data table with all the waiting list days and classes.
            strSQLExisting = "Select Children.Surname, Children.FirstName, Children.WaitListDateApplied, Children.WaitListDateRequired, Children.WaitListPriorityGuid, Children.WaitListComments, Children.ChildrenGUID, Children.DOB, concat(Surname,' ',Firstname,' (',Families.GuardiansSurname,' ',Families.GuardiansFirstName,')') AS ChildsName, Families.GuardiansSurname, Families.GuardiansFirstName, Classifications.Name as Priority, WaitingListDays.DayNumber, Classifications_1.Name AS ClassName, Classifications_1.ClassificationsGUID AS ClassGuid, concat(Classifications_1.Code, ' - ', Sessions.Name) as SessionName
                     FROM((WaitingListDays INNER JOIN ((Families INNER JOIN Children ON Families.FamilyGUID = Children.FamilyGuid) LEFT JOIN Classifications On Children.WaitListPriorityGuid = Classifications.ClassificationsGUID) On WaitingListDays.ChildGuid = Children.ChildrenGUID) INNER JOIN Sessions On WaitingListDays.SessionGuid = Sessions.SessionsGUID) INNER JOIN Classifications As Classifications_1 On Sessions.ClassGUID = Classifications_1.ClassificationsGUID 
                     Where  " & strSQL & strOrderBy
            dtWaitListExisting = gblDBConnector.GetDataTable(strSQLExisting)
            ' The query returns one row per child per requested day. Merging relies on one child's
            ' rows arriving consecutively, and a change of ChildrenGuid closes the previous output
            ' row. Rows (A,Mon), (A,Wed), (B,Tue) give two output rows: A with Mon and Wed, B with
            ' Tue.
            For Each row As DataRow In dtWaitListExisting.Rows
                If ChildGuid <> row("ChildrenGuid") Then
                    ' On the first change there is no earlier row to add yet.
                    If firstlooop Then
                        firstlooop = False
                    Else
                        OutPutDT.Rows.Add(CurrentRow)
                    End If
                    ChildGuid = row("ChildrenGuid")
                    CurrentRow = OutPutDT.NewRow
                    ' Format with an empty format string turns the value DateCheck returns into
                    ' its general text form.
                    CurrentRow("DateApplied") = Format(DateCheck(row("WaitListDateApplied")), "")
                    CurrentRow("DateRequired") = Format(DateCheck(row("WaitListDateRequired")), "")
                    ' "(E)" marks existing children and "(P)" marks pending ones in the same name
                    ' column.
                    CurrentRow("ChildsName") = "(E) " & row("ChildsName")
                    CurrentRow("SessionName") = row("SessionName")
                    CurrentRow("Comments") = row("WaitListComments")
                    ' With no birth date, CurrentAge keeps the column's default.
                    If IsDBNull(row("DOB")) = False Then CurrentRow("CurrentAge") = CalcAge(row("DOB"))

                End If
                'Add the class to the correct column using the DayNumber
                Dim dayno As Long = NumCheck(row("DayNumber"))
                ' DayNumber 1 to 5 maps to Mon to Fri; any other value sets no day column.
                Select Case dayno
                    Case 1
                        CurrentRow("Mon") = True
                    Case 2
                        CurrentRow("Tue") = True
                    Case 3
                        CurrentRow("Wed") = True
                    Case 4
                        CurrentRow("Thu") = True
                    Case 5
                        CurrentRow("Fri") = True
                End Select
                ' Assigned for every day row of the child, so the last row's value is the one
                ' kept.
                CurrentRow("Priority") = row("Priority")
            Next
            ' Adds the final child's row, which the loop never closes; skipped when the query
            ' returned no rows.
            If firstlooop = False Then
                OutPutDT.Rows.Add(CurrentRow)
            End If
        End If


        If chkPending.Checked Then
            'Pending Children
            If rdoDateApplied.Checked Then
                ' For pending children, any choice other than Date Applied (Date Required
                ' included) sorts by priority name, and the age option below overrides both.
                ' strFilter is overwritten, so the heading follows this ordering whenever pending
                ' is checked.
                strOrderBy = " ORDER BY WaitingListPendingChildren.DateApplied, WaitingListPendingChildren.WaitingListPendingChildrenGuid "
                strFilter = "Order By Date Applied"
            Else
                strOrderBy = " ORDER BY Classifications.Name, WaitingListPendingChildren.WaitingListPendingChildrenGuid "
                strFilter = "Order By Priority"
            End If

            If rdoByAge.Checked Then
                strOrderBy = " ORDER BY WaitingListPendingChildren.ChildDOB, WaitingListPendingChildren.WaitingListPendingChildrenGuid "
                strFilter = "Order By Date of Birth"
            End If

            strSQLExisting = " Select concat(ChildLastName,' ', ChildFirstName,' (',WaitingListPendingFamilies.ParentLastName, ' ', WaitingListPendingFamilies.ParentFirstName,')') AS ChildsName, Classifications.Name AS Priority, WaitingListDays.DayNumber, Classifications_1.Name AS ClassName, Classifications_1.ClassificationsGUID AS ClassGuid, concat(Classifications_1.Code,' - ',Sessions.Name) AS SessionName, WaitingListPendingChildrenGuid, WaitingListPendingChildren.DateApplied , WaitingListPendingChildren.DateRequired, WaitingListPendingChildren.WaitingListComments, WaitingListPendingChildren.ChildDOB
                          FROM (WaitingListPendingFamilies INNER JOIN (((WaitingListDays INNER JOIN Sessions On WaitingListDays.SessionGuid = Sessions.SessionsGUID) INNER JOIN Classifications As Classifications_1 On Sessions.ClassGUID = Classifications_1.ClassificationsGUID) INNER JOIN WaitingListPendingChildren On WaitingListDays.ChildGuid = WaitingListPendingChildren.WaitingListPendingChildrenGuid) On WaitingListPendingFamilies.WaitingListPendingFamiliesGuid = WaitingListPendingChildren.PendingFamilyGuid) LEFT JOIN Classifications On WaitingListPendingChildren.PriorityGuid = Classifications.ClassificationsGUID
                          Where  " & strSQL & strOrderBy

            Dim dtPendingChildren As DataTable = gblDBConnector.GetDataTable(strSQLExisting)
            ' Resets the grouping state so the pending loop neither merges into nor re-adds the
            ' last existing-child row.
            ChildGuid = ""
            firstlooop = True
            CurrentRow = Nothing
            For Each row As DataRow In dtPendingChildren.Rows
                If ChildGuid <> row("WaitingListPendingChildrenGuid") Then
                    If firstlooop Then
                        firstlooop = False
                    Else
                        OutPutDT.Rows.Add(CurrentRow)
                    End If
                    ChildGuid = row("WaitingListPendingChildrenGuid")
                    CurrentRow = OutPutDT.NewRow
                    ' Unlike existing children, the dates are stored without the Format
                    ' conversion.
                    CurrentRow("DateApplied") = DateCheck(row("DateApplied"))
                    CurrentRow("DateRequired") = DateCheck(row("DateRequired"))
                    CurrentRow("ChildsName") = "(P) " & row("ChildsName")
                    CurrentRow("SessionName") = row("SessionName")
                    CurrentRow("Comments") = row("WaitingListComments")
                    If IsDBNull(row("ChildDOB")) = False Then CurrentRow("CurrentAge") = CalcAge(row("ChildDOB"))

                End If
                'Add the class to the correct column using the DayNumber
                Dim dayno As Long = NumCheck(row("DayNumber"))
                Select Case dayno
                    Case 1
                        CurrentRow("Mon") = True
                    Case 2
                        CurrentRow("Tue") = True
                    Case 3
                        CurrentRow("Wed") = True
                    Case 4
                        CurrentRow("Thu") = True
                    Case 5
                        CurrentRow("Fri") = True
                End Select
                CurrentRow("Priority") = row("Priority")
            Next
            If firstlooop = False Then
                OutPutDT.Rows.Add(CurrentRow)
            End If
        End If
        ' Copies the rows into a plain DataTable and names it dtWaitingList, the name under which
        ' the DataSet passed to the report holds it.
        Dim dt As DataTable = OutPutDT.DefaultView.ToTable
        dt.TableName = "dtWaitingList"
        DS.Tables.Add(dt)

        Dim rtpt As New crtWaitingListByDateApplied
        rtpt.SetDataSource(DS)
        ' Formula text is a report string literal in single quotes, so quotes in the centre name
        ' are doubled to keep the literal intact.
        rtpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        rtpt.DataDefinition.FormulaFields("txtReportSelection").Text = "' - " & strFilter & "'"
        ' The viewer runs modally and is disposed once closed; any exception from creating or
        ' showing it appears as a message box.
        Try
            Dim frm As New frmReportsViewer(rtpt, "Waiting List Report")
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Function CalcAge(ByVal ChildDOB As Date) As String
        Dim Age As Integer
        Dim dteFinishDate As Date
        ' The end date is the picker's value only when the as-at option is checked.
        If chkPrintAgeAsAt.Checked Then
            dteFinishDate = dtpAsAt.Value
        Else
            dteFinishDate = Today()
        End If
        ' Whole months: the month boundaries DateDiff counts, less one while the finish date's day
        ' is before the birth day, so born 31 Jan, measured 1 Feb gives 0. 40 months prints "3Y 4M".
        Age = DateDiff(DateInterval.Month, ChildDOB, dteFinishDate)
        If dteFinishDate.Day < ChildDOB.Day Then Age = Age - 1
        ' For a birth date after the end date, Age is negative. Floor rounds down while Mod keeps
        ' the sign, so -1 gives "-1Y -1M".
        Dim y As Integer = Math.Floor(Age / 12)
        Dim mm As Integer = Age Mod 12
        Return y & "Y " & mm & "M"

    End Function

    ''' <summary>
    ''' Shows the as-at date picker only while the option is checked, matching when CalcAge reads
    ''' it.
    ''' </summary>
    Private Sub chkPrintAgeAsAt_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintAgeAsAt.CheckedChanged
        dtpAsAt.Visible = chkPrintAgeAsAt.Checked

    End Sub
End Class

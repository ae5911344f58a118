' Builds a funding-report table for children who are not flagged StartStrong in
' dgvChildren4YearOlds, over the year-week range typed into the form, and shows it in GridCSVFile.
' The handler runs several independent queries first: transaction detail with child, family and
' suburb data; Z401 and Z402 CCSPayments totals; EntryType 17 transactions and totals; and
' EntryType 2 session aggregates. It then loops over the distinct children found in range and
' fills one CSV row per child by looking each child up in those tables by ChildGuid. Only when the
' sender is named butCreateCSV is the table also written to a folder the user picks.
Partial Public Class frmNSWStartStrong
    Inherits System.Windows.Forms.Form

#Region "Generate / Print CSV file"

    Private Sub butRefreshCSV_NonSS_Click(sender As System.Object, e As System.EventArgs) Handles butRefreshCSV_NonSS.Click
        Dim CSV As DataTable
        CSV = CreateTempCSVTable()

        ' Single quotes are doubled so the typed week values can sit inside the quoted SQL
        ' literals built below without ending them early.
        Dim FromYWString As String = txtFromWeekNo.Text.Replace("'", "''")
        Dim ToYWString As String = txtToWeekNo.Text.Replace("'", "''")
        Dim ChildList As String = ""


        For Each r In dgvChildren4YearOlds.Rows
            ' Each included child adds ", 'guid'", so the list always carries one leading ", "
            ' that is cut off below; children whose StartStrong cell passes BoolCheck are left
            ' out.
            If Not BoolCheck(r.cells("StartStrong").value) Then ChildList += String.Format(", '{0}'", Convert.ToString(r.cells("ChildrenGuid").value).Replace("'", "''"))
        Next

        ' With nothing selected the list becomes "''", so the IN clauses stay valid SQL rather
        ' than reading "in ()".
        If ChildList.Length = 0 Then ChildList = ", ''"
        ' Mid starting at position 3 drops the leading ", "; the length Len-1 runs past the end,
        ' and Mid stops at the end of the string, e.g. ", 'a', 'b'" gives "'a', 'b'".
        ChildList = Mid(ChildList, 3, Len(ChildList) - 1)

        Dim SQLStatement As String
        SQLStatement = "SELECT Children.Surname, Children.FirstName, YearWeek, Transdate,  Amount, Absent, PreSchoolHours," & vbCrLf &
                      "                             EnrolmentID , Children.Gender, Children.DOB, AccountTransactions.ChildGuid," & vbCrLf &
                      "                             Families.GuardiansStreet, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.text2 as Postcode," & vbCrLf &
                      "                             Children.IndigenousStatus, Children.NonEnglishBackground" & vbCrLf &
                      "                     From (((AccountTransactions inner Join Children on AccountTransactions.ChildGuid = Children.ChildrenGuid) " & vbCrLf &
                      "                             Left Join CCSEnrolments   on AccountTransactions.ChildGuid  = CCSEnrolments.ChildGuid )" & vbCrLf &
                      "                             Inner Join Families        on AccountTransactions.FamilyGuid = Families.FamilyGuid)" & vbCrLf &
                      "                             Left Join Classifications on Families.GuardiansSuburbGuid            = Classifications.ClassificationsGuid " & vbCrLf &
                      "                     Where   ChildrenGuid in (" & ChildList & ") And YearWeek Between '" & FromYWString & "' and '" & ToYWString & "' " & vbCrLf &
                      "                    Order by Children.Surname, Children.Firstname, Transdate"

        Dim ChildTable As DataTable
        ' One row per matching transaction, so a child appears many times; only the personal and
        ' address columns of the child's first row are used later.
        ChildTable = gblDBConnector.GetDataTable(SQLStatement)

        'Last number of weeks or school holidays payments
        Dim SQLStatementReturnPayment As String
        Dim LastPaymentDate As Date
        Dim FirstPaymentDate As Date
        Dim ReturnPaymentsT As DataTable
        Dim StartStrongPaymentsT As DataTable

        ' Change dates to funding dates
        FirstPaymentDate = clsYearWeekDates.GetMondayDateFromYW(FromYWString)
        ' CCSPayments is filtered by SessionStartDate, not YearWeek, so both bounds are Mondays: a
        ' session starting later than the Monday of the To week falls outside this Between.
        LastPaymentDate = clsYearWeekDates.GetMondayDateFromYW(ToYWString)

        ' Z401 totals feed TotalCCS. Grouping by EnrolmentID gives one row per enrolment; a
        ' child's rows are summed below.
        SQLStatementReturnPayment = " SELECT   ChildGuid, EnrolmentID, Sum(Amount) as Payment " & vbCrLf &
                                    "                                    FROM     CCSPayments     " & vbCrLf &
                                    "                                    Where    SessionStartDate Between " & SQLDate(FirstPaymentDate) & " and " & SQLDate(LastPaymentDate) & " and MainTransactionCode = 'Z401' " & vbCrLf &
                                    "                                    Group by ChildGuid, EnrolmentID, MainTransactionCode"

        ' Summed per child in the loop into TotalCCS; unlike ChildTable, these payment queries are
        ' not limited to the child list, but rows are only read by ChildGuid.
        ReturnPaymentsT = gblDBConnector.GetDataTable(SQLStatementReturnPayment)

        SQLStatementReturnPayment = " SELECT   ChildGuid, EnrolmentID, Sum(Amount) as Payment " & vbCrLf &
                                    "                                    FROM     CCSPayments     " & vbCrLf &
                                    "                                    Where    SessionStartDate Between " & SQLDate(FirstPaymentDate) & " and " & SQLDate(LastPaymentDate) & " and MainTransactionCode = 'Z402' " & vbCrLf &
                                    "                                    Group by ChildGuid, EnrolmentID, MainTransactionCode"

        ' Z402 totals, summed per child in the same way, feed TotalACCS.
        StartStrongPaymentsT = gblDBConnector.GetDataTable(SQLStatementReturnPayment)

        SQLStatementReturnPayment = " SELECT     ChildGuid,   Amount, TransDate" & vbCrLf &
                                    "                                 From       AccountTransactions  " & vbCrLf &
                                    "                                 Where      EntryType = 17 and  YearWeek Between '" & FromYWString & "' and '" & ToYWString & "'" & vbCrLf &
                                    "                                 Order By   ChildGuid, TransDate "
        Dim StartStrongStart As DataTable
        ' Ordered by ChildGuid then TransDate, so a child's first and last matching rows give the
        ' earliest and latest EntryType 17 dates.
        StartStrongStart = gblDBConnector.GetDataTable(SQLStatementReturnPayment)

        ' Get Sessions Attended, Sessions Absent, PreSchoolHours, Fee and Returns
        SQLStatementReturnPayment = " SELECT    sum(Amount) as Fees, Count(*) as SessionsAttended, Sum(PreSchoolHours) as PreSchoolHours, Sum(Absent) as SessionsAbsent, ChildGuid" & vbCrLf &
                                    "                             FROM      AccountTransactions " & vbCrLf &
                                    "                             Where     YearWeek BETWEEN  '" & FromYWString & "' and '" & ToYWString & "' and EntryType = 2 and PreSchoolHours > 0" & vbCrLf &
                                    "                             Group By  ChildGuid,  AccountTransactions.EntryType "

        Dim SessionT As DataTable
        ' Only EntryType 2 rows with PreSchoolHours above zero are counted, so Count(*) is the
        ' attended-session count; grouping by ChildGuid with one fixed EntryType gives at most one
        ' row per child.
        SessionT = gblDBConnector.GetDataTable(SQLStatementReturnPayment)

        SQLStatementReturnPayment = "   SELECT    sum(Amount) as TotalStartStrong,  ChildGuid" & vbCrLf &
                                    "                             FROM      AccountTransactions " & vbCrLf &
                                    "                             Where     YearWeek BETWEEN  '" & FromYWString & "' and '" & ToYWString & "' and EntryType = 17" & vbCrLf &
                                    "                             Group By  ChildGuid,  AccountTransactions.EntryType "

        Dim SessionSSt As DataTable
        ' The per-child EntryType 17 sum becomes TotalFeeReliefReduction.
        SessionSSt = gblDBConnector.GetDataTable(SQLStatementReturnPayment)

        Dim GetChildT As DataTable
        ' Drives the loop: one CSV row per distinct child with a transaction in range, ordered by
        ' surname then first name so ListCounter numbers rows alphabetically. It uses the same
        ' child list and week range as ChildTable.
        GetChildT = gblDBConnector.GetDataTable("SELECT DISTINCT Children.ChildrenGuid, Children.Surname, Children.FirstName " &
                                                " From AccountTransactions inner Join Children on AccountTransactions.ChildGuid = Children.ChildrenGuid" &
                                                " where ChildrenGuid in (" & ChildList & ") and  YearWeek Between '" & FromYWString & "' and '" & ToYWString & "' " &
                                                " Order By Children.Surname, Children.Firstname")

        Dim ChildsGuid As String = ""
        Dim Sessions As Integer = 0
        Dim Absent As Integer = 0
        Dim TransDate As Date = Nothing
        Dim Hours As Integer = 0
        Dim Fee As Decimal = 0
        Dim CCSPayment As Decimal = 0
        Dim ACCSPayment As Decimal = 0
        Dim TotalStartStrong As Decimal = 0
        Dim ListCounter As Integer = 0
        Dim FirstDate As String = ""
        Dim LastDate As String = ""
        ' For each child in the list:
        ' - get Fee's
        ' - get return payment
        ' - get Start Strong payment
        ' - got first and last date in week for session
        For Each GetChildL In GetChildT.Rows
            ' 1-based row number, e.g. the third child alphabetically gets 3.
            ListCounter += 1
            ChildsGuid = GetChildL.item("ChildrenGuid")

            Dim ChildR As DataRow
            ChildR = ChildTable.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).FirstOrDefault

            Dim RowCreate As DataRow
            RowCreate = CSV.NewRow
            RowCreate("ListCounter") = ListCounter
            RowCreate("SEID") = txtSeviceSEID.Text
            RowCreate("ServiceName") = clsCentreDetails.CentreName
            RowCreate("ServiceAddress1") = clsCentreDetails.Street
            RowCreate("ServiceAddress2") = ""
            RowCreate("ServiceSuburb") = clsCentreDetails.Suburb
            RowCreate("ServicePostCode") = clsCentreDetails.PostCode
            RowCreate("ChildsFirstname") = ChildR("FirstName")
            RowCreate("ChildsSurname") = ChildR("Surname")
            RowCreate("ChildsEnrolmentID") = ChildR("EnrolmentID")
            ' A blank EnrolmentID means the left join to CCSEnrolments found nothing; the
            ' EnrolmentID of the child's first Z401 payment row is used instead, and the column
            ' stays blank if there is none.
            If ChildR("EnrolmentID").ToString.Trim.Length = 0 Then
                If ReturnPaymentsT.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).Count > 0 Then RowCreate("ChildsEnrolmentID") = ReturnPaymentsT.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).FirstOrDefault.Item("EnrolmentID").ToString
            End If

            RowCreate("ChildsGender") = ChildR("Gender")
            RowCreate("ChildsDateOfBirth") = Format(ChildR("DOB"), "dd/MM/yyyy")
            RowCreate("ChildsAddress1") = ChildR("GuardiansStreet")
            ' An empty suburb, from a missing Classifications match, is written as the literal
            ' "ERROR" so the gap shows in the output.
            If ChildR("Suburb").ToString.Length = 0 Then
                RowCreate("ChildsSuburb") = "ERROR"
            Else
                RowCreate("ChildsSuburb") = ChildR("Suburb")
            End If

            RowCreate("ChildsPostCode") = ChildR("Postcode")
            ' Only an empty value or the exact text "Not Aboriginal nor TS Islander" gives "N";
            ' any other text, including a differently spelled negative, gives "Y".
            Select Case ChildR("IndigenousStatus").ToString
                Case Is = ""
                    RowCreate("AboriginalOrTS") = "N"
                Case "Not Aboriginal nor TS Islander"
                    RowCreate("AboriginalOrTS") = "N"
                Case Else
                    RowCreate("AboriginalOrTS") = "Y"
            End Select


            ' Likewise only empty or exactly "No" gives "N"; every other value gives "Y".
            Select Case ChildR("NonEnglishBackground").ToString
                Case Is = ""
                    RowCreate("LanguageBackground") = "N"
                Case "No"
                    RowCreate("LanguageBackground") = "N"
                Case Else
                    RowCreate("LanguageBackground") = "Y"
            End Select


            ' These totals are declared outside the loop, so they must be reset for each child or
            ' a child with no matching rows would inherit the previous child's figures.
            Sessions = 0
            Hours = 0
            Absent = 0
            Fee = 0
            CCSPayment = 0
            ACCSPayment = 0
            ' These values stay as they are for a child with no session rows, who then reports 0
            ' hours and 0 absences.
            Hours = 0
            Absent = 0
            CCSPayment = 0
            ACCSPayment = 0
            TotalStartStrong = 0
            FirstDate = ""
            LastDate = ""
            If SessionT.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).Length > 0 Then
                ' Reads the single aggregate row for this child; the Select is repeated for each
                ' column.
                Fee = SessionT.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).FirstOrDefault.Item("Fees")
                Sessions = SessionT.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).FirstOrDefault.Item("SessionsAttended")
                Hours = SessionT.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).FirstOrDefault.Item("PreSchoolHours")
                Absent = SessionT.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).FirstOrDefault.Item("SessionsAbsent")
            End If

            If SessionSSt.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).Length > 0 Then
                TotalStartStrong = SessionSSt.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).FirstOrDefault.Item("TotalStartStrong")
            End If

            If ReturnPaymentsT.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).Length > 0 Then
                ' Compute adds every enrolment row for the child, e.g. Z401 rows of 100 and 50
                ' under two EnrolmentIDs give a TotalCCS of 150.
                CCSPayment = DecCheck(ReturnPaymentsT.Compute("Sum(Payment)", String.Format("ChildGuid = '{0}'", ChildsGuid)))
            End If

            If StartStrongPaymentsT.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).Length > 0 Then
                ACCSPayment = DecCheck(StartStrongPaymentsT.Compute("Sum(Payment)", String.Format("ChildGuid = '{0}'", ChildsGuid)))
            End If

            If StartStrongStart.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).Length > 0 Then
                ' FirstOrDefault and LastOrDefault follow the TransDate order of the query, so
                ' these hold the earliest and latest EntryType 17 dates as strings, and stay ""
                ' when the child has none.
                FirstDate = StartStrongStart.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).FirstOrDefault.Item("TransDate")
                LastDate = StartStrongStart.Select(String.Format("ChildGuid = '{0}'", ChildsGuid)).LastOrDefault.Item("TransDate")
            End If

            ' Fee Source
            RowCreate("TotalFeesCharged") = Fee
            RowCreate("TotalFeeReliefReduction") = TotalStartStrong
            RowCreate("SessionsAttended") = Sessions
            RowCreate("HoursAttended") = Hours
            RowCreate("SessionsAbsent") = Absent
            RowCreate("TotalCCS") = CCSPayment
            RowCreate("TotalACCS") = ACCSPayment
            ' Written as "Y" for every child; no data is checked for it.
            RowCreate("DeclarationFormSigned") = "Y"
            RowCreate("DateOfFirstFeeReliefPayment") = Format(DateCheck(FirstDate), "dd/MM/yyyy")
            RowCreate("DateOfLastFeeReliefPayment") = Format(DateCheck(LastDate), "dd/MM/yyyy")
            CSV.Rows.Add(RowCreate)
        Next

        ' The grid always shows the freshly built table, whether or not a file is written.
        GridCSVFile.DataSource = CSV

        ' The handler is shared by name: any other sender only refreshes the grid, and cancelling
        ' the folder dialog writes no file.
        If sender.name = "butCreateCSV" Then
            Dim FileLocation As String = ""
            Using FolderBrowserPath = New FolderBrowserDialog
                With FolderBrowserPath
                    .Description = "Select Folder Location to Create CSV File"
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        FileLocation = .SelectedPath.ToString
                        CreateCSVFile(CSV, FileLocation)
                    End If
                End With
            End Using
        End If
    End Sub

#End Region

End Class

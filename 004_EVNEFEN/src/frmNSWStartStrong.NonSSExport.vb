' Builds a per-child CSV export for children in the 4-year-olds grid whose StartStrong cell is not
' ticked, over the year-week range typed into the form. The click handler runs several independent
' queries (transactions with child and address details, Z401 and Z402 payment sums, entry type 17
' and entry type 2 transaction totals, and a distinct child list), then walks the child list and
' looks each child up in the other tables with DataTable.Select. Each child becomes one row of the
' temp table, which is shown in GridCSVFile. The user then picks a folder and the file is written
' there.
Partial Public Class frmNSWStartStrong
    Inherits System.Windows.Forms.Form

    Private Sub butCreateCSV_NonSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCreateCSV_NonSS.Click

        Dim TempTable As DataTable = CreateTempCSVTable()
        Dim FromWeek As String = txtFromWeekNo.Text
        Dim ToWeek As String = txtToWeekNo.Text
        ' Single quotes are doubled because both week values are pasted straight into SQL string
        ' literals in the later queries.
        Dim SqlFromWeek As String = FromWeek.Replace("'", "''")
        Dim SqlToWeek As String = ToWeek.Replace("'", "''")

        Dim ChildrenGuidList As String = ""

        ' Collects the GUID of each child not flagged StartStrong as a quoted SQL list, building a
        ' string like ", 'a', 'b'" with a leading separator on every item.
        For Each objRow In Me.dgvChildren4YearOlds.Rows
            If Not BoolCheck(objRow.cells("StartStrong").value) Then

                ChildrenGuidList = ChildrenGuidList & String.Format(", '{0}'", Convert.ToString(objRow.cells("ChildrenGuid").value).Replace("'", "''"))


            End If
        Next

        ' An empty selection becomes "IN (NULL)", which matches no rows, so the queries still
        ' parse and simply return nothing.
        If ChildrenGuidList.Length = 0 Then ChildrenGuidList = ", NULL"
        ' Drops the leading ", ". For ", 'a', 'b'" (length 10) Mid from position 3 returns "'a',
        ' 'b'"; the oversized length argument just reads to the end.
        ChildrenGuidList = Mid(ChildrenGuidList, 3, Len(ChildrenGuidList) - 1)


        ' The left joins keep a child's transactions even when it has no CCS enrolment or no
        ' matching suburb classification; those columns come back null instead. The inner join to
        ' Families drops rows without a family.
        Dim sql As String = "SELECT Children.Surname, Children.FirstName, YearWeek, Transdate,  Amount, Absent, PreSchoolHours,
                             EnrolmentID , Children.Gender, Children.DOB, AccountTransactions.ChildGuid,
                             Families.GuardiansStreet, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.text2 as Postcode,
                             Children.IndigenousStatus, Children.NonEnglishBackground
                     From (((AccountTransactions inner Join Children on AccountTransactions.ChildGuid = Children.ChildrenGuid) 
                             Left Join CCSEnrolments   on AccountTransactions.ChildGuid  = CCSEnrolments.ChildGuid )
                             Inner Join Families        on AccountTransactions.FamilyGuid = Families.FamilyGuid)
                             Left Join Classifications on Families.GuardiansSuburbGuid            = Classifications.ClassificationsGuid 
                     Where   ChildrenGuid in (" & ChildrenGuidList & ") and  YearWeek Between '" & SqlFromWeek & "' and '" & SqlToWeek & "' 
                    Order by Children.Surname, Children.Firstname, Transdate"
        Dim Trans As DataTable = Vars.gblDBConnector.GetDataTable(sql)
        ' CCSPayments is filtered by SessionStartDate rather than year-week, so the week range is
        ' turned into the Monday dates of the first and last weeks.
        Dim FromMondayDate As Date = clsYearWeekDates.GetMondayDateFromYW(FromWeek)
        Dim ToMondayDate As Date = clsYearWeekDates.GetMondayDateFromYW(ToWeek)

        ' Grouped by EnrolmentID as well, so a child with more than one enrolment ID gets more
        ' than one row. Only the first returned row is read for the enrolment ID; payments are summed.
        Dim Z401Sql As String = " SELECT   ChildGuid, EnrolmentID, Sum(Amount) as Payment 
                                    FROM     CCSPayments     
                                    Where    SessionStartDate Between " & SqlDate(FromMondayDate) & " and " & SqlDate(ToMondayDate) & " and MainTransactionCode = 'Z401' 
                                    Group by ChildGuid, EnrolmentID, MainTransactionCode"
        Dim z401Trans As DataTable = Vars.gblDBConnector.GetDataTable(Z401Sql)

        Dim Z402Sql As String = " SELECT   ChildGuid, EnrolmentID, Sum(Amount) as Payment 
                                    FROM     CCSPayments     
                                    Where    SessionStartDate Between " & SqlDate(FromMondayDate) & " and " & SqlDate(ToMondayDate) & " and MainTransactionCode = 'Z402' 
                                    Group by ChildGuid, EnrolmentID, MainTransactionCode"
        Dim z402Trans As DataTable = Vars.gblDBConnector.GetDataTable(Z402Sql)

        ' Ordered by ChildGuid then TransDate, so for each child the earliest and latest dates can
        ' be read from the first and last matching rows later.
        Dim NSWQuery As String = " SELECT     ChildGuid,   Amount, TransDate
                                 From       AccountTransactions  
                                 Where      EntryType = 17 and  YearWeek Between '" & SqlFromWeek & "' and '" & SqlToWeek & "'
                                 Order By   ChildGuid, TransDate "
        Dim NSW As DataTable = Vars.gblDBConnector.GetDataTable(NSWQuery)

        'Fee totals per child
        Dim feeSql As String = " SELECT    sum(Amount) as Fees, Count(*) as SessionsAttended, Sum(PreSchoolHours) as PreSchoolHours, Sum(Absent) as SessionsAbsent, ChildGuid
                             FROM      AccountTransactions 
                             Where     YearWeek BETWEEN  '" & SqlFromWeek & "' and '" & SqlToWeek & "' and EntryType = 2 and PreSchoolHours > 0
                             Group By  ChildGuid,  AccountTransactions.EntryType "
        Dim Fees As DataTable = Vars.gblDBConnector.GetDataTable(feeSql)

        Dim StartStrongSql As String = "   SELECT    sum(Amount) as TotalStartStrong,  ChildGuid
                             FROM      AccountTransactions 
                             Where     YearWeek BETWEEN  '" & SqlFromWeek & "' and '" & SqlToWeek & "' and EntryType = 17
                             Group By  ChildGuid,  AccountTransactions.EntryType "
        Dim StartStrongTrans As DataTable = Vars.gblDBConnector.GetDataTable(StartStrongSql)

        ' DISTINCT gives one row per child, so the export has exactly one line per child, ordered
        ' by surname then first name.
        Dim ChildrenList As DataTable = Vars.gblDBConnector.GetDataTable("SELECT DISTINCT Children.ChildrenGuid, Children.Surname, Children.FirstName  From AccountTransactions inner Join Children on AccountTransactions.ChildGuid = Children.ChildrenGuid where ChildrenGuid in (" & ChildrenGuidList & ") and  YearWeek Between '" & SqlFromWeek & "' and '" & SqlToWeek & "'  Order By Children.Surname, Children.Firstname")


        Dim CurrentChild As String = ""
        Dim CCSTotal As Integer = 0
        Dim AbsentTotal As Integer = 0
        Dim PreSchoHoursTotal As Integer = 0
        Dim ClaimTot As Decimal = 0
        Dim PayTot As Decimal = 0
        Dim ACCSTotal As Decimal = 0
        Dim StartStrongTotal As Decimal = 0
        Dim DateFirstPayment As String = ""
        Dim DateLastPayment As String = ""

        'Get a row for each child in the list 
        Dim BlankTable As Integer = 0

        ' BlankTable serves only as a 1-based running counter written to ListCounter.
        For Each rxrow In ChildrenList.Rows

            BlankTable = BlankTable + 1
            CurrentChild = rxrow.item("ChildrenGuid")

            ' Personal and address details come from the first transaction row for the child.
            ' Because Trans is ordered by name and TransDate, that is the child's earliest
            ' transaction in the range.
            Dim childRow As DataRow = Trans.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).FirstOrDefault
            Dim DatarowSW As DataRow = TempTable.NewRow
            DatarowSW("ListCounter") = BlankTable
            DatarowSW("SEID") = Me.txtSeviceSEID.Text
            DatarowSW("ServiceName") = clsCentreDetails.CentreName
            DatarowSW("ServiceAddress1") = clsCentreDetails.Street 'Postal Address
            DatarowSW("ServiceAddress2") = ""
            DatarowSW("ServiceSuburb") = clsCentreDetails.Suburb
            DatarowSW("ServicePostCode") = clsCentreDetails.PostCode
            DatarowSW("ChildsFirstname") = childRow("FirstName")
            DatarowSW("ChildsSurname") = childRow("Surname")
            DatarowSW("ChildsEnrolmentID") = childRow("EnrolmentID")

            ' When the transaction row has no enrolment ID, the first Z401 payment row for the
            ' child supplies one. A child with several enrolment IDs there gets whichever row
            ' Select returns first.
            If childRow("EnrolmentID").ToString.Trim.Length = 0 Then   'If the enrolment ID is blank in accounttransactions then try to get it from CCSPayments table, but it may not be there ... but it may.  
                If z401Trans.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).Length > 0 Then
                    DatarowSW("ChildsEnrolmentID") = z401Trans.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).FirstOrDefault.Item("EnrolmentID").ToString
                End If
            End If


            DatarowSW("ChildsGender") = childRow("Gender")
            DatarowSW("ChildsDateOfBirth") = Format(childRow("DOB"), "dd/MM/yyyy")
            DatarowSW("ChildsAddress1") = childRow("GuardiansStreet") 'Postal Address

            'The Suburb and postcode must match or the whole file will be rejected.
            If childRow("Suburb").ToString.Length = 0 Then   'NSW has the state in the text1 and the postcode in the text2
                '    Don't allow this file to be submitted until the problem is sorted out. 
                DatarowSW("ChildsSuburb") = "ERROR"
            Else
                DatarowSW("ChildsSuburb") = childRow("Suburb")
            End If
            DatarowSW("ChildsPostCode") = childRow("Postcode")


            ' An empty status or the exact text "Not Aboriginal nor TS Islander" gives "N"; any
            ' other value gives "Y". The comparison is exact, so a different spelling counts as
            ' "Y".
            If childRow("IndigenousStatus").ToString = "" Then
                DatarowSW("AboriginalOrTS") = "N"
            ElseIf childRow("IndigenousStatus") = "Not Aboriginal nor TS Islander" Then
                DatarowSW("AboriginalOrTS") = "N"
            Else
                DatarowSW("AboriginalOrTS") = "Y"
            End If

            ' The same pattern applies here: empty or exactly "No" gives "N", and anything else
            ' gives "Y".
            If childRow("NonEnglishBackground").ToString = "" Then
                DatarowSW("LanguageBackground") = "N"
            ElseIf childRow("NonEnglishBackground") = "No" Then
                DatarowSW("LanguageBackground") = "N"
            Else
                DatarowSW("LanguageBackground") = "Y"
            End If


            ' The running totals are reset for every child so values from the previous child never
            ' carry into this row.
            CCSTotal = 0
            PreSchoHoursTotal = 0
            AbsentTotal = 0
            ClaimTot = 0
            PayTot = 0
            ACCSTotal = 0
            PreSchoHoursTotal = 0
            AbsentTotal = 0
            PayTot = 0
            ACCSTotal = 0
            StartStrongTotal = 0
            DateFirstPayment = ""
            DateLastPayment = ""

            ' Each field re-runs the same Select. When the child has no qualifying entry type 2
            ' rows, the fee fields stay at zero.
            If Fees.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).Length > 0 Then
                ClaimTot = Fees.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).FirstOrDefault.Item("Fees")
                CCSTotal = Fees.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).FirstOrDefault.Item("SessionsAttended")
                PreSchoHoursTotal = Fees.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).FirstOrDefault.Item("PreSchoolHours")
                AbsentTotal = Fees.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).FirstOrDefault.Item("SessionsAbsent")
            End If

            If StartStrongTrans.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).Length > 0 Then
                StartStrongTotal = StartStrongTrans.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).FirstOrDefault.Item("TotalStartStrong")
            End If

            ' Compute sums over every Z401 row for the child, combining amounts split across
            ' enrolment IDs. For example, two rows of 100 and 50 give TotalCCS = 150.
            If z401Trans.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).Length > 0 Then
                PayTot = DecCheck(z401Trans.Compute("Sum(Payment)", String.Format("ChildGuid = '{0}'", CurrentChild)))
            End If

            ' Z402 payment sums are handled the same way and go to TotalACCS.
            If z402Trans.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).Length > 0 Then
                ACCSTotal = DecCheck(z402Trans.Compute("Sum(Payment)", String.Format("ChildGuid = '{0}'", CurrentChild)))
            End If


            ' The first and last matched rows give the earliest and latest entry type 17
            ' TransDate, relying on the query's TransDate ordering. With no such rows, both dates
            ' stay as empty strings.
            If NSW.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).Length > 0 Then
                DateFirstPayment = NSW.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).FirstOrDefault.Item("TransDate")
                DateLastPayment = NSW.Select(String.Format("ChildGuid = '{0}'", CurrentChild)).LastOrDefault.Item("TransDate")
            End If

            DatarowSW("TotalFeesCharged") = ClaimTot
            DatarowSW("TotalFeeReliefReduction") = StartStrongTotal
            DatarowSW("SessionsAttended") = CCSTotal
            DatarowSW("HoursAttended") = PreSchoHoursTotal
            DatarowSW("SessionsAbsent") = AbsentTotal
            DatarowSW("TotalCCS") = PayTot
            DatarowSW("TotalACCS") = ACCSTotal
            DatarowSW("DeclarationFormSigned") = "Y"
            ' Both payment dates go through DateCheck before being formatted day/month/year, the
            ' same layout used for date of birth.
            DatarowSW("DateOfFirstFeeReliefPayment") = Format(DateCheck(DateFirstPayment), "dd/MM/yyyy")
            DatarowSW("DateOfLastFeeReliefPayment") = Format(DateCheck(DateLastPayment), "dd/MM/yyyy")

            TempTable.Rows.Add(DatarowSW)
        Next

        GridCSVFile.DataSource = TempTable
        ' The late-bound sender.name check means the folder prompt and file write run only when
        ' this specific button raised the event. Any other caller just fills the grid.
        If sender.name = "butCreateCSV_NonSS" Then

            Dim FolderName As String = ""

            ' The Using block disposes the dialog. If the user cancels, no CSV is written, but the
            ' grid still shows the table.
            Using objFolderBrowserForm As New System.Windows.Forms.FolderBrowserDialog With {.Description = "Select Folder Location to Create CSV File"}
                If objFolderBrowserForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                    FolderName = objFolderBrowserForm.SelectedPath.ToString

                    CreateCSVFile(TempTable, FolderName)

                End If
            End Using

        End If

    End Sub


End Class

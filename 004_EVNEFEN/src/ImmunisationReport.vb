' Builds an immunisation grid for one child, or for every child booked into chosen classes in a
' week, then previews it or exports it to PDF and emails it. PrintImmReport reads the visible
' immunisation classifications to get the disease rows and age-group columns, loads the children
' and every immunisation record for visible children, and fills an in-memory table with one row
' per child per disease. A second pass copies that table into the typed report table, mapping the
' age columns by position into twelve slots, and in reminder mode keeps only rows with a dose due.
' The email settings are kept in fields that callers set through the write-only properties before
' calling PrintImmReport with a destination other than Preview. GiveProgress tells the caller
' which stage has been reached.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports EVNEFEN.Vars
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' The email fields keep their values between calls, so a later call on the same instance reuses
''' the earlier addresses, subject and message unless the properties are set again.
''' </summary>
Public Class ImmunisationReport

    ''' <param name="UpToStage">Amount of Stage Processing which has been completed</param>
    ''' <param name="pbMessage">The next process or piece of work done when the event was raised</param>
    Public Event GiveProgress(ByVal UpToStage As Single, _
                       ByVal pbMessage As String)

    ''' <summary>
    ''' Backing field for SW; PrintImmReport takes its week from its SelectedWeekNumber parameter
    ''' rather than from this field.
    ''' </summary>
    Dim SelectedWeek As String
    Dim ListOfClasses As ListBox
    ''' <summary>
    ''' Read only on the export path of PrintImmReport, as the recipient of the first email and as a
    ''' value in the log row.
    ''' </summary>
    Dim EmailAddess1 As String = ""
    Dim EmailAddess2 As String = ""
    Dim EmailSubject As String = ""
    Dim EmailMessage As String = ""
    ''' <summary>
    ''' Starts False, so the second address is mailed only after the caller sets this True and
    ''' EmailAddess2 holds non-blank text.
    ''' </summary>
    Dim Include2ndEmailAddress As Boolean

    Public Property SW As String
        Get
            Return (SelectedWeek)
        End Get
        Set(ByVal StrInc As String)
            SelectedWeek = StrInc
        End Set
    End Property

    Public WriteOnly Property Email1() As String
        Set(ByVal Value As String)
            EmailAddess1 = Value
        End Set
    End Property
    Public WriteOnly Property Email2() As String
        Set(ByVal Value As String)
            EmailAddess2 = Value
        End Set
    End Property

    Public WriteOnly Property EmailSub() As String
        Set(value As String)
            EmailSubject = value
        End Set
    End Property
    Public WriteOnly Property EmailMess() As String
        Set(value As String)
            EmailMessage = value
        End Set
    End Property

    Public WriteOnly Property ChkInclude2ndEmailAddress() As Boolean
        Set(value As Boolean)
            Include2ndEmailAddress = value
        End Set
    End Property

    ''' <summary>
    ''' PrintRange "All" reports every visible child booked in the listed classes for the week, and
    ''' any other value reports the one child in ChildGuidtoPrint. sqlClasses is placed as-is inside
    ''' an IN (...) list, so it must already be a comma-separated list in the form the chosen
    ''' query's class column needs. "Preview" opens a viewer; any other destination exports a PDF
    ''' and emails it.
    ''' </summary>
    Public Sub PrintImmReport(ByVal sqlClasses As String,
                              ByVal PrintRange As String,
                              ByVal ChildGuidtoPrint As String,
                              ByVal SelectedWeekNumber As String,
                              ByVal UseReminderFormat As Boolean,
                              Optional ByVal ReportDestination As String = "Preview")

        Dim PDFFullFileName As String = ""

        Dim dtAges As New DataTable
        Dim listOfDiseases As New ArrayList
        Dim listOfAges As New ArrayList
        Dim dtReport As New DataTable
        Dim dtChildren As New DataTable
        Dim dtImmunised As New DataTable

        Dim drowsR() As DataRow

        ' DoEvents lets the event handler's screen update show before the blocking database work
        ' starts.
        RaiseEvent GiveProgress(1, "Gathering Data")
        My.Application.DoEvents()

        '==  do fill for each disease age pick data
        gblDBConnector.FillDataTable(dtAges, "SELECT Name as Disease, Text1 as AgeGroup FROM Classifications WHERE TypeID = " & TypeOfClassification.ImmunisationType & " and Visible = 1 ORDER BY Code")
        ' Builds distinct disease and age lists in Code order; rows (Polio, 2 Months), (Polio, 4
        ' Months), (Tetanus, 2 Months) give diseases [Polio, Tetanus] and ages [2 Months, 4
        ' Months]. dtAges itself is kept to test which disease and age pairs exist.
        For Each dtRow As DataRow In dtAges.Rows
            If Not listOfDiseases.Contains(dtRow("Disease")) Then listOfDiseases.Add(dtRow("Disease"))
            If Not listOfAges.Contains(dtRow("AgeGroup")) Then listOfAges.Add(dtRow("AgeGroup"))
        Next
        '  
        dtReport.Columns.Add("ClassName", GetType(String))
        dtReport.Columns.Add("ChildName", GetType(String))
        dtReport.Columns.Add("FamilyName", GetType(String))
        dtReport.Columns.Add("ChildGuid", GetType(String))
        dtReport.Columns.Add("Disease", GetType(String))
        dtReport.Columns.Add("DisplayNoOfMonths", GetType(String))
        dtReport.Columns.Add("CalculatedNoOfMonths", GetType(Integer))
        dtReport.Columns.Add("NeedsToBeReminded", GetType(String))
        dtReport.Columns.Add("ImmNotes", GetType(String))

        Dim intColNumber As Integer
        For Each strAgeGroup As String In listOfAges
            ' Each age heading text becomes a column name, so later code reads and writes a
            ' child's status for a heading with row(heading).
            dtReport.Columns.Add(listOfAges.Item(intColNumber), GetType(String))
            intColNumber += 1
        Next
        '================================================================================================
        '   Handle what to do if no classes are selected
        '================================================================================================
        If Trim(sqlClasses) = "" And UCase(PrintRange) = "ALL" Then
            MsgBox("No Classes Selected", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Missing Something ?")
            Exit Sub
        End If
        Dim strCommand As String
        If PrintRange = "All" Then
            ' The week numbers are compared as strings, so "1901" picks the AccountTransactions
            ' query and "1825" picks the BookingDetails query; both give the same column names, so
            ' the code after them works with either.
            If SelectedWeekNumber > "1826" Then
                '=== total revamp from ver 3.5.0 CREATE BOOKING DETAILS SO THIS WILL HANDLE KM3 and earlier
                strCommand = " SELECT DISTINCT concat_ws(' ',Surname, Firstname) AS ChildName, " &
                                                      "Children.ChildrenGuid, " &
                                                      "Children.DOB,  " &
                                                      "Children.Visible, " &
                                                      "Children.ImmNotes,  " &
                                                      "AccountTransactions.YearWeek,  " &
                                                      "Classifications.Name AS ClassName, " &
                                                      "Classifications.TypeID  " &
                                                      " FROM ((AccountTransactions " &
                                                      "INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) " &
                                                      "INNER JOIN Classifications ON Sessions.ClassGuid = Classifications.ClassificationsGuid) " &
                                                      "INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid " &
                                                      " WHERE AccountTransactions.YearWeek = '" & Replace(SelectedWeekNumber, "'", "''") & _
                                                          "' And Classifications.TypeID = " & TypeOfClassification.ClassType & _
                                                          "  And Children.Visible = 1 and Classifications.ClassificationsGuid in (" & sqlClasses & ")" &
                                                          " ORDER BY ChildName "
            Else
                '=== KM3 or earlier

                strCommand = " SELECT DISTINCT concat_ws(' ',Surname, Firstname) AS ChildName, " &
                                              "Children.ChildrenGuid, " &
                                              "Children.DOB,  " &
                                              "Children.Visible, " &
                                              "Children.ImmNotes,  " &
                                              "BookingDetails.YearWeek,  " &
                                              "Classifications.Name AS ClassName, " &
                                              "Classifications.TypeID  " &
                                              " FROM ((BookingDetails " &
                                              "INNER JOIN Sessions ON BookingDetails.SessionID = Sessions.ID) " &
                                              "INNER JOIN Classifications ON Sessions.ClassID = Classifications.ID) " &
                                              "INNER JOIN Children ON BookingDetails.ChildID = Children.ID " &
                                              " WHERE BookingDetails.YearWeek = '" & Replace(SelectedWeekNumber, "'", "''") &
                                                       "' And Classifications.TypeID = " & TypeOfClassification.ClassType &
                                                       "  And Children.Visible = 1 and Classifications.ID in (" & sqlClasses & ")" &
                                              " ORDER BY ChildName "
            End If
        Else 'only do sql to select a single child
            ' This query returns no ClassName column; the row builder below avoids reading it only
            ' when PrintRange is "Single".
            strCommand = " SELECT DISTINCT concat_ws(' ',Surname, Firstname) AS ChildName, " _
                            & "Children.ChildrenGuid, " _
                            & "Children.DOB,  " _
                            & "Children.Visible, " _
                            & "Children.ImmNotes " _
                            & " FROM Children  " _
                            & " WHERE Children.ChildrenGuid = '" & Replace(ChildGuidtoPrint, "'", "''") & _
                            "' ORDER BY ChildName "

        End If

        gblDBConnector.FillDataTable(dtChildren, strCommand)

        ' Loaded once for every visible child and then filtered in memory for each child and
        ' disease, rather than queried per row.
        strCommand = " SELECT DISTINCT  concat_ws(' ',Surname, Firstname) AS  ChildName, Children.Visible, Children.ChildrenGuid ,  " _
                   & " Child_Immunisations.ImmunisationStatus, " _
                   & " Classifications.Name AS Disease, Classifications.Text1 AS ImmAge  " _
                   & " FROM (Child_Immunisations " _
                   & " INNER JOIN Children ON Child_Immunisations.ChildGuid = Children.ChildrenGuid)" _
                   & " INNER JOIN Classifications ON Child_Immunisations.ClassificationGuid = Classifications.ClassificationsGuid " _
                   & " WHERE Children.Visible = 1 " _
                   & " ORDER BY ChildName, Classifications.Name, Classifications.Text1 "

        gblDBConnector.FillDataTable(dtImmunised, strCommand)

        Dim Str1 As String = ""
        Dim Str2 As String = ""

        For Each drowChild As DataRow In dtChildren.Rows
            '=============================================================================
            '   Acquire Guardians Details
            '=============================================================================
            Dim dtFamilies As DataTable = gblDBConnector.GetDataTable(" Select Children.Surname, Children.FirstName, Children.ChildrenGuid, " _
                                        & "Families.GuardiansSurname, Families.GuardiansFirstName, Families.Email, Families.Email2, " _
                                        & "Families.GuardiansHomePhone, Families.GuardiansMobilePhone  " _
                                        & " From Children INNER JOIN Families On Children.FamilyGuid = Families.FamilyGUID  Where Children.ChildrenGuid = '" & String.Format("{0}", drowChild("ChildrenGuid")) & "' ")

            ' Mobile phone is preferred; when it is blank the home phone is used, giving text such
            ' as "Ph:(home number)".
            Str1 = String.Format("Ph:({0})", dtFamilies.Select().FirstOrDefault()("GuardiansMobilePhone").ToString)
            If dtFamilies.Select().FirstOrDefault()("GuardiansMobilePhone").ToString.Trim.Length = 0 Then
                Str1 = String.Format("Ph:({0})", dtFamilies.Select().FirstOrDefault()("GuardiansHomePhone").ToString)
            End If
            ' Str2 becomes the FamilyName column, e.g. "GuardianSurname  GuardianFirst
            ' Ph:(number)", with single quotes removed from the names.
            Str2 = String.Format("{0}  ", dtFamilies.Select().FirstOrDefault()("GuardiansSurname").ToString.Replace("'", "")) _
                 + String.Format("{0}    ", dtFamilies.Select().FirstOrDefault()("GuardiansFirstname").ToString.Replace("'", "")) + Str1


            '==    Create sensible filename for Email reports
            If ReportDestination = "Email" Then
                ' The file name is rebuilt for each child, so the export at the end uses the name
                ' from the last child processed: child surname, child first name, guardian
                ' surname, guardian first name and today's date as yyyyMMdd, joined by
                ' underscores.
                PDFFullFileName = String.Format("{0}_", dtFamilies.Select().FirstOrDefault()("Surname").ToString.Replace("'", ""))
                PDFFullFileName = PDFFullFileName + String.Format("{0}_", dtFamilies.Select().FirstOrDefault()("FirstName").ToString.Replace("'", ""))
                PDFFullFileName = PDFFullFileName + String.Format("{0}_", dtFamilies.Select().FirstOrDefault()("GuardiansSurname").ToString.Replace("'", ""))
                PDFFullFileName = PDFFullFileName + String.Format("{0}_", dtFamilies.Select().FirstOrDefault()("GuardiansFirstname").ToString.Replace("'", ""))
                PDFFullFileName = PDFFullFileName + String.Format("{0:yyyyMMdd}.PDF", Today)

                Dim EmailTo As String = String.Format("{0}", EmailAddess1)
                If String.Format("{0}", EmailAddess2) > "" Then EmailTo = EmailTo + String.Format(", {0}", EmailAddess2)
            End If
            ' Worked out once per child and reused for every disease row, both as the stored
            ' column and in the overdue test below.
            Dim intChildAgeInMonths As Integer = CalculatedNoOfMonths(drowChild("DOB"))

            For Each drowDisease As String In listOfDiseases

                ' A new row starts with every age column DBNull, which the reminder pass treats as
                ' no record.
                Dim dtrowR As DataRow = dtReport.NewRow
                If PrintRange = "Single" Then
                    dtrowR("ClassName") = " "
                Else
                    dtrowR("ClassName") = drowChild("ClassName").ToString.Replace("'", "")
                End If

                dtrowR("ChildName") = drowChild("ChildName").ToString.Replace("'", "")

                dtrowR("FamilyName") = Str2

                dtrowR("ChildGuid") = drowChild("ChildrenGuid").ToString.Replace("'", "")

                dtrowR("Disease") = drowDisease
                dtrowR("DisplayNoOfMonths") = DisplayNoOfMonths(drowChild("DOB"))
                dtrowR("CalculatedNoOfMonths") = intChildAgeInMonths
                dtrowR("ImmNotes") = drowChild("ImmNotes").ToString.Replace("'", "")


                ' Matches the child's records for this disease only; several records can come
                ' back, one per age at which the dose was recorded.
                drowsR = dtImmunised.Select("ChildrenGuid = '" & drowChild("ChildrenGuid").ToString.Replace("'", "") & "' and Disease = '" & drowDisease & "'")

                If drowsR.Length > 0 Then
                    For Each drowR As DataRow In drowsR
                        For Each AgeHeading As String In listOfAges
                            Dim AgeColumn As String = AgeHeading
                            ' Only headings that the classification table lists for this disease
                            ' can hold a status; the rest are marked X below.
                            If dtAges.Select("Disease = '" & drowDisease & "' and AgeGroup = '" & AgeHeading & "'").Length > 0 Then
                                ' Each record writes only the column for its own ImmAge, so
                                ' several records for one disease fill different columns of the
                                ' same row.
                                If AgeColumn = drowR("ImmAge").ToString Then
                                    If String.Format("{0}", drowR("ImmunisationStatus")) = "Yes" _
                                        Or String.Format("{0}", drowR("ImmunisationStatus")) = "N/A" Then
                                        ' "Yes" and "N/A" are copied as they are; any other status
                                        ' is shown as "No" only once the child is past the heading
                                        ' age.
                                        dtrowR(AgeColumn) = drowR("ImmunisationStatus")
                                    Else
                                        Try
                                            ' CalcHeadingAgeInMonths reads the heading as months.
                                            ' The test is strictly greater, so a
                                            ' child exactly at the heading age is not overdue
                                            ' here, while the reminder check below uses <=.
                                            If intChildAgeInMonths > CalcHeadingAgeInMonths(AgeHeading) Then
                                                dtrowR(AgeColumn) = "No"
                                            End If
                                        Catch ex As Exception

                                        End Try
                                    End If
                                End If
                            Else
                                ' " X " marks an age at which this disease is not scheduled; in
                                ' the reminder pass it trims to "X", which is neither blank nor
                                ' "No", so it never raises a reminder.
                                dtrowR(AgeColumn) = " X "
                            End If

                        Next
                    Next
                Else
                    'add x for each heading as child has no history for this disease
                    For Each AgeHeading As String In listOfAges
                        ' With no records, scheduled headings are left DBNull on purpose, so the
                        ' reminder pass can flag them once the child reaches that age.
                        Dim AgeColumn As String = AgeHeading
                        If dtAges.Select("Disease = '" & drowDisease & "' and AgeGroup = '" & AgeHeading & "'").Length > 0 Then
                        Else
                            dtrowR(AgeColumn) = " X "
                        End If
                    Next
                End If

                Try
                    ' If adding the row fails, a message shows the child name and family text,
                    ' items 1 and 2, and that row is left out of the report.
                    dtReport.Rows.Add(dtrowR)
                Catch ex As Exception
                    MsgBox(dtrowR.ItemArray(1).ToString & vbCrLf & dtrowR.ItemArray(2).ToString)

                End Try
            Next
        Next

        Dim ds As New DataSet
        ' Typed table from the report dataset with fixed Age1 to Age12 columns that the Crystal
        ' report binds to.
        Dim dsRpt As New dsReportListings.ImmunisationReportDataTable
        Dim dRow As DataRow
        Dim i1 As Integer = 1

        RaiseEvent GiveProgress(2, "Processing")
        My.Application.DoEvents()

        For Each drowR As DataRow In dtReport.Rows
            '==         build Immunisation Report Dataset
            dRow = dsRpt.NewRow
            dRow("ClassName") = drowR("ClassName")
            ' The report's child caption joins name, age and family, e.g. "Surname First  (18
            ' Months)        Guardian details".
            dRow("ChildName") = drowR("ChildName").ToString.Replace("'", "") & "  (" & drowR("CalculatedNoOfMonths") & " Months)        " &
                                drowR("FamilyName").ToString.Replace("'", "")

            dRow("Disease") = drowR("Disease")
            dRow("DisplayNoOfMonths") = drowR("DisplayNoOfMonths")
            dRow("CalculatedNoOfMonths") = drowR("CalculatedNoOfMonths")

            '========   moved from above
            If drowR("Immnotes").ToString.Length > 0 Then dRow("Immnotes") = "NOTES: " & drowR("Immnotes").ToString.Replace("'", "")

            ' i1 counts headings from 1 for each row, so the nth age heading fills AgeN; there is
            ' no Case Else, so headings past the twelfth are not copied.
            i1 = 1
            For Each strHD As String In listOfAges
                ' Each case copies the status and, in reminder mode, flags the row when the cell
                ' is DBNull, blank or "No" and the heading age is at most the child's age. A child
                ' of 18 months with a pending dose at heading "18 Months" is left blank by the
                ' first pass, because 18 > 18 is false, and is flagged here because 18 <= 18.
                Select Case i1
                    Case 1
                        dRow("Age1") = drowR(strHD)
                        If Not UseReminderFormat Then GoTo nextbit
                        If Not IsDBNull(drowR(strHD)) And Not IsNothing(drowR(strHD)) Then
                            If drowR(strHD).ToString.Trim <> "" And drowR(strHD).ToString.Trim <> "No" Then
                                GoTo nextbit
                            End If
                        End If
                        '==== must be calculated
                        If CalcHeadingAgeInMonths(strHD) <= drowR("CalculatedNoOfMonths") Then
                            dRow("NeedsToBeReminded") = "Y"
                        End If
' The label closes the Case 1 block, so each GoTo ends that case without running the reminder
' test; Cases 2 to 11 repeat this pattern with their own labels.
nextbit:
                    Case 2
                        dRow("Age2") = drowR(strHD)
                        If Not UseReminderFormat Then GoTo nextbit2
                        If Not IsDBNull(drowR(strHD)) And Not IsNothing(drowR(strHD)) Then
                            If drowR(strHD).ToString.Trim <> "" And drowR(strHD).ToString.Trim <> "No" Then
                                GoTo nextbit2
                            End If
                        End If
                        If CalcHeadingAgeInMonths(strHD) <= drowR("CalculatedNoOfMonths") Then
                            dRow("NeedsToBeReminded") = "Y"
                        End If
nextbit2:
                    Case 3
                        dRow("Age3") = drowR(strHD)
                        If Not UseReminderFormat Then GoTo nextbit3
                        If Not IsDBNull(drowR(strHD)) And Not IsNothing(drowR(strHD)) Then
                            If drowR(strHD).ToString.Trim <> "" And drowR(strHD).ToString.Trim <> "No" Then
                                GoTo nextbit3
                            End If
                        End If
                        If CalcHeadingAgeInMonths(strHD) <= drowR("CalculatedNoOfMonths") Then
                            dRow("NeedsToBeReminded") = "Y"
                        End If
nextbit3:
                    Case 4
                        dRow("Age4") = drowR(strHD)
                        If Not UseReminderFormat Then GoTo nextbit4
                        If Not IsDBNull(drowR(strHD)) And Not IsNothing(drowR(strHD)) Then
                            If drowR(strHD).ToString.Trim <> "" And drowR(strHD).ToString.Trim <> "No" Then
                                GoTo nextbit4
                            End If
                        End If
                        If CalcHeadingAgeInMonths(strHD) <= drowR("CalculatedNoOfMonths") Then
                            dRow("NeedsToBeReminded") = "Y"
                        End If
nextbit4:
                    Case 5
                        dRow("Age5") = drowR(strHD)
                        If Not UseReminderFormat Then GoTo nextbit5
                        If Not IsDBNull(drowR(strHD)) And Not IsNothing(drowR(strHD)) Then
                            If drowR(strHD).ToString.Trim <> "" And drowR(strHD).ToString.Trim <> "No" Then
                                GoTo nextbit5
                            End If
                        End If
                        If CalcHeadingAgeInMonths(strHD) <= drowR("CalculatedNoOfMonths") Then
                            dRow("NeedsToBeReminded") = "Y"
                        End If
nextbit5:
                    Case 6
                        dRow("Age6") = drowR(strHD)
                        If Not UseReminderFormat Then GoTo nextbit6
                        If Not IsDBNull(drowR(strHD)) And Not IsNothing(drowR(strHD)) Then
                            If drowR(strHD).ToString.Trim <> "" And drowR(strHD).ToString.Trim <> "No" Then
                                GoTo nextbit6
                            End If
                        End If
                        If CalcHeadingAgeInMonths(strHD) <= drowR("CalculatedNoOfMonths") Then
                            dRow("NeedsToBeReminded") = "Y"
                        End If
nextbit6:
                    Case 7
                        dRow("Age7") = drowR(strHD)
                        If Not UseReminderFormat Then GoTo nextbit7
                        If Not IsDBNull(drowR(strHD)) And Not IsNothing(drowR(strHD)) Then
                            If drowR(strHD).ToString.Trim <> "" And drowR(strHD).ToString.Trim <> "No" Then
                                GoTo nextbit7
                            End If
                        End If
                        If CalcHeadingAgeInMonths(strHD) <= drowR("CalculatedNoOfMonths") Then
                            dRow("NeedsToBeReminded") = "Y"
                        End If
nextbit7:
                    Case 8
                        dRow("Age8") = drowR(strHD)
                        If Not UseReminderFormat Then GoTo nextbit8
                        If Not IsDBNull(drowR(strHD)) And Not IsNothing(drowR(strHD)) Then
                            If drowR(strHD).ToString.Trim <> "" And drowR(strHD).ToString.Trim <> "No" Then
                                GoTo nextbit8
                            End If
                        End If
                        If CalcHeadingAgeInMonths(strHD) <= drowR("CalculatedNoOfMonths") Then
                            dRow("NeedsToBeReminded") = "Y"
                        End If
nextbit8:
                    Case 9
                        dRow("Age9") = drowR(strHD)
                        If Not UseReminderFormat Then GoTo nextbit9
                        If Not IsDBNull(drowR(strHD)) And Not IsNothing(drowR(strHD)) Then
                            If drowR(strHD).ToString.Trim <> "" And drowR(strHD).ToString.Trim <> "No" Then
                                GoTo nextbit9
                            End If
                        End If
                        If CalcHeadingAgeInMonths(strHD) <= drowR("CalculatedNoOfMonths") Then
                            dRow("NeedsToBeReminded") = "Y"
                        End If
nextbit9:
                    Case 10
                        dRow("Age10") = drowR(strHD)
                        If Not UseReminderFormat Then GoTo nextbit10
                        If Not IsDBNull(drowR(strHD)) And Not IsNothing(drowR(strHD)) Then
                            If drowR(strHD).ToString.Trim <> "" And drowR(strHD).ToString.Trim <> "No" Then
                                GoTo nextbit10
                            End If
                        End If
                        If CalcHeadingAgeInMonths(strHD) <= drowR("CalculatedNoOfMonths") Then
                            dRow("NeedsToBeReminded") = "Y"
                        End If
nextbit10:
                    Case 11
                        dRow("Age11") = drowR(strHD)
                        If Not UseReminderFormat Then GoTo nextbit11
                        If Not IsDBNull(drowR(strHD)) And Not IsNothing(drowR(strHD)) Then
                            If drowR(strHD).ToString.Trim <> "" And drowR(strHD).ToString.Trim <> "No" Then
                                GoTo nextbit11
                            End If
                        End If
                        If CalcHeadingAgeInMonths(strHD) <= drowR("CalculatedNoOfMonths") Then
                            dRow("NeedsToBeReminded") = "Y"
                        End If
nextbit11:
                    Case 12
                        dRow("Age12") = drowR(strHD)
                        ' The twelfth slot applies the same reminder rule written as one OrElse
                        ' test instead of GoTo labels.
                        If UseReminderFormat Then
                            If IsDBNull(drowR(strHD)) OrElse IsNothing(drowR(strHD)) _
                                OrElse drowR(strHD).ToString.Trim = "" _
                                OrElse drowR(strHD).ToString.Trim = "No" Then
                                If CalcHeadingAgeInMonths(strHD) <= drowR("CalculatedNoOfMonths") Then
                                    dRow("NeedsToBeReminded") = "Y"
                                End If
                            End If
                        End If
                End Select
                i1 += 1

            Next

            '==  New Listing logic
            If UseReminderFormat Then
                ' NeedsToBeReminded stays DBNull unless some age slot set it to "Y", so in
                ' reminder mode only flagged rows reach the report, while the normal format keeps
                ' every row.
                If Not IsDBNull(dRow("NeedsToBeReminded")) Then
                    If dRow("NeedsToBeReminded") = "Y" Then
                        dsRpt.Rows.Add(dRow)
                    End If
                End If
            Else
                dsRpt.Rows.Add(dRow)
            End If
        Next

        '====   set up the Agee Headings
        Dim rptReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = New crtImmunisationReportbyClass
        i1 = 1
        For Each strAgeGroup As String In listOfAges
            Select Case i1
                Case 1
                    rptReport.DataDefinition.FormulaFields("HD1").Text = "'" & strAgeGroup & "'"
                Case 2
                    rptReport.DataDefinition.FormulaFields("HD2").Text = "'" & strAgeGroup & "'"
                Case 3
                    rptReport.DataDefinition.FormulaFields("HD3").Text = "'" & strAgeGroup & "'"
                Case 4
                    rptReport.DataDefinition.FormulaFields("HD4").Text = "'" & strAgeGroup & "'"
                Case 5
                    rptReport.DataDefinition.FormulaFields("HD5").Text = "'" & strAgeGroup & "'"
                Case 6
                    rptReport.DataDefinition.FormulaFields("HD6").Text = "'" & strAgeGroup & "'"
                Case 7
                    rptReport.DataDefinition.FormulaFields("HD7").Text = "'" & strAgeGroup & "'"
                Case 8
                    rptReport.DataDefinition.FormulaFields("HD8").Text = "'" & strAgeGroup & "'"
                Case 9
                    rptReport.DataDefinition.FormulaFields("HD9").Text = "'" & strAgeGroup & "'"
                Case 10
                    rptReport.DataDefinition.FormulaFields("HD10").Text = "'" & strAgeGroup & "'"
                Case 11
                    rptReport.DataDefinition.FormulaFields("HD11").Text = "'" & strAgeGroup & "'"
                Case 12
                    rptReport.DataDefinition.FormulaFields("HD12").Text = "'" & strAgeGroup & "'"
            End Select
            i1 += 1
        Next

        ' The typed table is wrapped in a DataSet before binding, and the formula fields are set
        ' on the same document before it is shown or exported.
        ds.Tables.Add(dsRpt)
        rptReport.SetDataSource(ds)

        ' Single quotes in the centre name are doubled so that the Crystal string literal stays
        ' intact.
        rptReport.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        If UseReminderFormat Then
            rptReport.DataDefinition.FormulaFields("ReportTitle").Text = "'Immunisation Reminders for Week No: " & SelectedWeekNumber.ToString & "'"
        Else
            rptReport.DataDefinition.FormulaFields("ReportTitle").Text = "'Immunisation Report for Week No: " & SelectedWeekNumber.ToString & "'"
        End If

        ' Only the exact text "Preview" opens the viewer; every other destination takes the export
        ' and email path.
        If ReportDestination = "Preview" Then

            RaiseEvent GiveProgress(4, "Preview Report")
            My.Application.DoEvents()

            ' ShowDialog blocks until the viewer closes, so the Close and Dispose at the end run
            ' only after the user is done with it.
            Dim frmReportDialog As New frmReportsViewer(rptReport, "Immunisation Report")
            frmReportDialog.ShowDialog()
        Else 'this part is for Email
            RaiseEvent GiveProgress(3, "Emailing Report")
            My.Application.DoEvents()

            Dim crDiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions()
            Dim crFormatTypeOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()
            rptReport.ExportOptions.ExportDestinationType = ExportDestinationType.DiskFile

            ' PDFFullFileName is filled only when the destination is "Email"; FileManager decides
            ' the folder, and the export writes to the full path it returns.
            Dim pdfFileInfo As FileInfo = FileManager.Instance.CreateImmunisationReportFile(PDFFullFileName)
            crDiskFileDestinationOptions.DiskFileName = pdfFileInfo.FullName
            With rptReport.ExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = crDiskFileDestinationOptions
                .FormatOptions = crFormatTypeOptions
            End With

            rptReport.Export()
            ' Newer more Reliable way from KM 5.6.7
            Try
                ' The first mail goes only to EmailAddess1, with single quotes stripped from the
                ' subject and message; a failure is shown and the code carries on to the second
                ' mail and the log.
                ModEmail.SendMail(clsCentreDetails.EmailAddress, EmailAddess1, EmailSubject.Replace("'", ""), EmailMessage.Replace("'", ""),
                                  New String() {pdfFileInfo.FullName},
                                  New String() {})
                RaiseEvent GiveProgress(4, "Email Sent")
                My.Application.DoEvents()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Gaurdian Email Failed")
            End Try

            ' The partner copy is sent only when the second address is non-blank and the include
            ' flag is True.
            If Not EmailAddess2.Trim.Length = 0 And Include2ndEmailAddress = True Then
                Try
                    ModEmail.SendMail(clsCentreDetails.EmailAddress, EmailAddess2, EmailSubject.Replace("'", ""), EmailMessage.Replace("'", ""),
                                      New String() {pdfFileInfo.FullName},
                                      New String() {})
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Partner Email Failed")
                End Try

            End If

            Try
                ' Logs one row per run using the ChildGuidtoPrint parameter, not each child in the
                ' loop; single quotes in the text values are doubled for the SQL literal.
                gblDBConnector.ExecuteNonQuery(String.Format("Insert Into ImmunisationLog (DateTimeSent, ChildrenGuid, EmailAddress1, EmailAddress2, Subject, Message, UserName)  " _
                                            & " Values ({0}, '{1}', '{2}', '{3}', '{4}', '{5}', '{6}' ) ", _
                                            SqlDate(Date.Now), Replace(ChildGuidtoPrint, "'", "''"), Replace(EmailAddess1, "'", "''"), Replace(EmailAddess2, "'", "''"),
                                            Replace(EmailSubject, "'", "''"), Replace(EmailMessage, "'", "''"), clsCentreDetails.KMLoginFullName.Replace("'", "")))
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Failed to Update Log Table")
            End Try


        End If

        ' Runs after both paths, releasing the report document once it has been previewed or
        ' exported.
        rptReport.Close()
        rptReport.Dispose()

    End Sub

    ''' <summary>
    ''' Builds the display text from the whole months between the two dates, split into years and
    ''' months, ignoring days. Str adds a leading space to each number, so born in March and shown in June
    ''' two years later gives "( 2Yrs  3M)".
    ''' </summary>
    Private Function DisplayNoOfMonths(ByVal inDate As Date) As String
        Dim d1 As New Date(inDate.Year, inDate.Month, inDate.Day)
        Dim d2 As New Date(Today.Year, Today.Month, Today.Day)
        ' Counts calendar months from year and month only, ignoring days, which is the same figure
        ' DateDiff gives in CalculatedNoOfMonths.
        Dim TotalMos As Integer = (d2.Year - d1.Year) * 12 + d2.Month - d1.Month
        Dim Yrs As Integer = TotalMos \ 12
        DisplayNoOfMonths = "(" & Str(Yrs) & "Yrs " & Str(TotalMos Mod 12) & "M)"

    End Function

    ''' <summary>
    ''' Gives the child's age in whole months as used for every overdue and reminder comparison.
    ''' </summary>
    Private Function CalculatedNoOfMonths(ByVal inDate As Date) As Integer
        Dim d1 As New Date(inDate.Year, inDate.Month, inDate.Day)
        Dim d2 As New Date(Today.Year, Today.Month, Today.Day)
        ' DateDiff by month counts month boundaries crossed, so a birth on 31 January gives 1 on 1
        ' February, and the time of day is dropped by rebuilding both dates.
        CalculatedNoOfMonths = DateDiff(DateInterval.Month, d1, d2)

    End Function

    ''' <summary>
    ''' Reads a leading one- or two-digit number from a heading and treats it as years when the next
    ''' non-space character is "Y", else as months: "18 Months" gives 18, "4 Years" gives 48, "2Yrs"
    ''' gives 24. Text with no leading digit gives 0.
    ''' </summary>
    Private Function CalcHeadingAgeInMonths(ByVal inHeading As String) As Integer
        Dim s As String = Trim(inHeading)

        Dim nPos As Integer
        Dim s1 As String = Mid(s, 1, 2)
        ' The first two characters are tried first; "4 " still parses because Integer.TryParse
        ' accepts trailing spaces, and a third digit is never read, so "100 Months" gives 10.
        If Integer.TryParse(s1, nPos) Then
            ' the value was successfully parsed into nPos
            If Mid(Trim(Mid(s, 3)), 1, 1) = "Y" Then
                nPos = nPos * 12
            End If

        ElseIf Int32.TryParse(Mid(s, 1, 1), nPos) Then
            If Mid(Trim(Mid(s, 2)), 1, 1) = "Y" Then
                nPos = nPos * 12
            End If

        Else
            ' A heading with no number counts as age 0, so in reminder mode any blank or "No" cell
            ' under it is flagged for every child.
            nPos = 0
        End If


        Return nPos
    End Function


End Class

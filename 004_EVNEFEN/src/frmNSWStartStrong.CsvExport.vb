Imports System.IO
Imports System.Text


Partial Public Class frmNSWStartStrong
    Inherits System.Windows.Forms.Form

    Private Sub butRefreshCSV_Click(sender As Object, e As EventArgs) Handles butCreateCSV.Click, butRefreshCSV.Click

        Dim dtResults As DataTable = CreateTempCSVTable()


        Dim WeekNoFrom As String = txtFromWeekNo.Text.Replace("\", "\\").Replace("'", "''")
        Dim WeekNoTo As String = txtToWeekNo.Text.Replace("\", "\\").Replace("'", "''")

        Dim strsql As String = "SELECT Children.Surname, Children.FirstName, YearWeek, Transdate,  Amount, Absent, PreSchoolHours,
                             EnrolmentID , Children.Gender, Children.DOB, AccountTransactions.ChildGuid,
                             Families.GuardiansStreet, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.text2 as Postcode,
                             Children.IndigenousStatus, Children.NonEnglishBackground
                     From (((AccountTransactions inner Join Children on AccountTransactions.ChildGuid = Children.ChildrenGuid) 
                             Left  Join CCSEnrolments   on AccountTransactions.ChildGuid  = CCSEnrolments.ChildGuid )
                             Inner Join Families        on AccountTransactions.FamilyGuid = Families.FamilyGuid)
                             Left  Join Classifications on Families.GuardiansSuburbGuid            = Classifications.ClassificationsGuid 
                     Where   EntryType = 17 and  YearWeek Between '" & WeekNoFrom & "' and '" & WeekNoTo & "' 
                    Order by Children.Surname, Children.Firstname, Transdate"
        Dim dtStartStrong As DataTable = gblDBConnector.GetDataTable(strsql)

        Dim dtFrom As Date = clsYearWeekDates.GetMondayDateFromYW(WeekNoFrom)
        Dim dtTo As Date = clsYearWeekDates.GetMondayDateFromYW(WeekNoTo)

        ' Gather CCS Payments - main
        Dim strCCSMainsql As String = " SELECT   ChildGuid, EnrolmentID, Sum(Amount) as Payment 
                                    FROM     CCSPayments     
                                    Where    SessionStartDate Between " & SqlDate(dtFrom) & " and " & SqlDate(dtTo) & " and MainTransactionCode = 'Z401' 
                                    Group by ChildGuid, EnrolmentID, MainTransactionCode"
        Dim dtCCSMainPayments As DataTable = gblDBConnector.GetDataTable(strCCSMainsql)

        ' Gather CCS Payments - Additional
        Dim strCCSAddsql As String = " SELECT   ChildGuid, EnrolmentID, Sum(Amount) as Payment 
                                    FROM     CCSPayments     
                                    Where    SessionStartDate Between " & SqlDate(dtFrom) & " and " & SqlDate(dtTo) & " and MainTransactionCode = 'Z402' 
                                    Group by ChildGuid, EnrolmentID, MainTransactionCode"
        Dim dtCCSAddPayments As DataTable = gblDBConnector.GetDataTable(strCCSAddsql)

        ' Gather transaction dates
        Dim strTransDatesSql As String = " SELECT     ChildGuid,   Amount, TransDate
                                 From       AccountTransactions  
                                 Where      EntryType = 17 and  YearWeek Between '" & WeekNoFrom & "' and '" & WeekNoTo & "'
                                 Order By   ChildGuid, TransDate "
        Dim dtTransDates As DataTable = gblDBConnector.GetDataTable(strTransDatesSql)

        ' Gather fees
        Dim strFeesApplied As String = " SELECT    sum(Amount) as Fees, Count(*) as SessionsAttended, Sum(PreSchoolHours) as PreSchoolHours, Sum(Absent) as SessionsAbsent, ChildGuid
                             FROM      AccountTransactions 
                             Where     YearWeek BETWEEN  '" & WeekNoFrom & "' and '" & WeekNoTo & "' and EntryType = 2 and PreSchoolHours > 0
                             Group By  ChildGuid,  AccountTransactions.EntryType "
        Dim dtFeesApplied As DataTable = gblDBConnector.GetDataTable(strFeesApplied)

        ' Gather total feerelief
        Dim strTotalFR As String = "   SELECT    sum(Amount) as TotalStartStrong,  ChildGuid
                             FROM      AccountTransactions 
                             Where     YearWeek BETWEEN  '" & WeekNoFrom & "' and '" & WeekNoTo & "' and EntryType = 17
                             Group By  ChildGuid,  AccountTransactions.EntryType "
        Dim dtTotalFeeReliefApplied As DataTable = gblDBConnector.GetDataTable(strTotalFR)

        ' Gather distinct list of children with fee relief applied
        Dim strDistinctChildList As String = "SELECT DISTINCT Children.ChildrenGuid, Children.Surname, Children.FirstName " & _
                            " From AccountTransactions inner Join Children on AccountTransactions.ChildGuid = Children.ChildrenGuid" & _
                            " where EntryType = 17 and  YearWeek Between '" & WeekNoFrom & "' and '" & WeekNoTo & "'" & _
                            "  Order By Children.Surname, Children.Firstname"
        Dim dtDistinctChildren As DataTable = gblDBConnector.GetDataTable(strDistinctChildList)

        ' Declare variables
        Dim strChildGuid As String = ""   ' Used for storing child guid so we can get stuff
        Dim tmpRow As DataRow
        Dim NoSessionsAttended As Integer = 0
        Dim NoSessionsAbsent As Integer = 0
        Dim TransDate As Date
        Dim HoursAttended As Decimal = 0
        Dim TotalFees As Decimal = 0
        Dim TotalCCSMain As Decimal = 0
        Dim TotalCSSAdd As Decimal = 0
        Dim TotalFeeReliefApplied As Decimal = 0
        Dim ListCounter As Integer = 0
        Dim FirstFeeReliefPymtDate As String = ""
        Dim LastFeeReliefPymtDate As String = ""
        For Each tmpDR In dtDistinctChildren.Rows
            ListCounter = ListCounter + 1
            strChildGuid = tmpDR.item("ChildrenGuid")


            Dim rowChild As DataRow = (From item As DataRow In dtStartStrong.Select(String.Format("ChildGuid = '{0}'", strChildGuid))).FirstOrDefault

            tmpRow = dtResults.NewRow()
            tmpRow.Item("ListCounter") = ListCounter
            tmpRow.Item("SEID") = txtSeviceSEID.Text
            tmpRow.Item("ServiceName") = clsCentreDetails.CentreName
            tmpRow.Item("ServiceAddress1") = clsCentreDetails.Street
            tmpRow.Item("ServiceAddress2") = ""
            tmpRow.Item("ServiceSuburb") = clsCentreDetails.Suburb
            tmpRow.Item("ServicePostCode") = clsCentreDetails.PostCode

            tmpRow.Item("ChildsFirstname") = rowChild.Item("FirstName")
            tmpRow.Item("ChildsSurname") = rowChild.Item("Surname")
            tmpRow.Item("ChildsEnrolmentID") = rowChild.Item("EnrolmentID")
            If rowChild.Item("EnrolmentID").ToString.Trim.Length = 0 Then
                If dtCCSMainPayments.Select(String.Format("ChildGuid = '{0}'", strChildGuid)).Length > 0 Then
                    tmpRow.Item("ChildsEnrolmentID") = (From item As DataRow In dtCCSMainPayments.Select(String.Format("ChildGuid = '{0}'", strChildGuid))).FirstOrDefault.Item("EnrolmentID").ToString
                End If
            End If
            tmpRow.Item("ChildsGender") = rowChild.Item("Gender")
            tmpRow.Item("ChildsDateOfBirth") = Format(rowChild.Item("DOB"), "dd/MM/yyyy")
            tmpRow.Item("ChildsAddress1") = rowChild.Item("GuardiansStreet")
            If rowChild.Item("Suburb").ToString.Length = 0 Then
                tmpRow.Item("ChildsSuburb") = "ERROR"
            Else
                tmpRow.Item("ChildsSuburb") = rowChild.Item("Suburb")
            End If

            tmpRow.Item("ChildsPostCode") = rowChild.Item("Postcode")

            If rowChild.Item("IndigenousStatus").ToString = "" Then
                tmpRow.Item("AboriginalOrTS") = "N"
            Else
                If rowChild.Item("IndigenousStatus") = "Not Aboriginal nor TS Islander" Then
                    tmpRow.Item("AboriginalOrTS") = "N"
                Else
                    tmpRow.Item("AboriginalOrTS") = "Y"
                End If
            End If

            If rowChild.Item("NonEnglishBackground").ToString = "" Then
                tmpRow.Item("LanguageBackground") = "N"
            Else
                If rowChild.Item("NonEnglishBackground") = "No" Then
                    tmpRow.Item("LanguageBackground") = "N"
                Else
                    tmpRow.Item("LanguageBackground") = "Y"
                End If

            End If

            NoSessionsAttended = 0
            HoursAttended = 0
            NoSessionsAbsent = 0
            TotalFees = 0
            TotalCCSMain = 0
            TotalCSSAdd = 0
            HoursAttended = 0.0D
            NoSessionsAbsent = 0
            TotalCCSMain = 0.0D
            TotalCSSAdd = 0.0D
            FirstFeeReliefPymtDate = ""
            LastFeeReliefPymtDate = ""

            If dtFeesApplied.Select(String.Format("ChildGuid = '{0}'", strChildGuid)).Length > 0 Then
                ' Gets row for child in current iteration of for loop
                Dim rowFees As DataRow = (From item As DataRow In dtFeesApplied.Select(String.Format("ChildGuid = '{0}'", strChildGuid))).FirstOrDefault
                TotalFees = rowFees.Item("Fees")
                NoSessionsAttended = rowFees.Item("SessionsAttended")
                HoursAttended = rowFees.Item("PreSchoolHours")
                NoSessionsAbsent = rowFees.Item("SessionsAbsent")
            End If

            If dtTotalFeeReliefApplied.Select(String.Format("ChildGuid = '{0}'", strChildGuid)).Length > 0 Then
                Dim rowFeeRelief As DataRow = (From item As DataRow In dtTotalFeeReliefApplied.Select(String.Format("ChildGuid = '{0}'", strChildGuid))).FirstOrDefault
                TotalFeeReliefApplied = rowFeeRelief.Item("TotalStartStrong")

            End If

            If dtCCSMainPayments.Select(String.Format("ChildGuid = '{0}'", strChildGuid)).Length > 0 Then
                TotalCCSMain = DecCheck(dtCCSMainPayments.Compute("Sum(Payment)", String.Format("ChildGuid = '{0}'", strChildGuid)))

            End If


            If dtCCSAddPayments.Select(String.Format("ChildGuid = '{0}'", strChildGuid)).Length > 0 Then
                TotalCSSAdd = DecCheck(dtCCSAddPayments.Compute("Sum(Payment)", String.Format("ChildGuid = '{0}'", strChildGuid)))

            End If

            If dtTransDates.Select(String.Format("ChildGuid = '{0}'", strChildGuid)).Length > 0 Then
                Dim rowTransDates As DataRow = (From item As DataRow In dtTransDates.Select(String.Format("ChildGuid = '{0}'", strChildGuid))).FirstOrDefault
                FirstFeeReliefPymtDate = rowTransDates.Item("TransDate")
                Dim rowTransDates2 As DataRow = (From item As DataRow In dtTransDates.Select(String.Format("ChildGuid = '{0}'", strChildGuid))).LastOrDefault
                LastFeeReliefPymtDate = rowTransDates2.Item("TransDate")

            End If

            tmpRow.Item("TotalFeesCharged") = TotalFees
            tmpRow.Item("TotalFeeReliefReduction") = TotalFeeReliefApplied
            tmpRow.Item("SessionsAttended") = NoSessionsAttended
            tmpRow.Item("HoursAttended") = HoursAttended
            tmpRow.Item("SessionsAbsent") = NoSessionsAbsent
            tmpRow.Item("TotalCCS") = TotalCCSMain
            tmpRow.Item("TotalACCS") = TotalCSSAdd
            tmpRow.Item("DeclarationFormSigned") = "Y"
            tmpRow.Item("DateOfFirstFeeReliefPayment") = Format(DateCheck(FirstFeeReliefPymtDate), "dd/MM/yyyy")
            tmpRow.Item("DateOfLastFeeReliefPayment") = Format(DateCheck(LastFeeReliefPymtDate), "dd/MM/yyyy")

            dtResults.Rows.Add(tmpRow)
        Next
        GridCSVFile.DataSource = dtResults

        If sender.name = "butCreateCSV" Then

            Dim csvfilepath As String = ""
            Dim fbd As New FolderBrowserDialog
            With fbd
                .Description = "Select Folder Location to Create CSV File"
            End With
            Using fbd
                If fbd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    csvfilepath = fbd.SelectedPath.ToString
                    CreateCSVFile(dtResults, csvfilepath)
                End If
            End Using

        End If

    End Sub
    Private Function CreateTempCSVTable() As DataTable

        Dim dt As New DataTable
        With dt
            .Columns.Add("ListCounter", GetType(Integer))
            .Columns.Add("SEID", GetType(String))
            .Columns.Add("ServiceName", GetType(String))
            .Columns.Add("ServiceAddress1", GetType(String))
            .Columns.Add("ServiceAddress2", GetType(String))
            .Columns.Add("ServiceSuburb", GetType(String))
            .Columns.Add("ServicePostCode", GetType(String))
            .Columns.Add("ChildsFirstname", GetType(String))
            .Columns.Add("ChildsSurname", GetType(String))
            .Columns.Add("ChildsEnrolmentID", GetType(String))
            .Columns.Add("ChildsGender", GetType(String))
            .Columns.Add("ChildsDateOfBirth", GetType(String))
            .Columns.Add("ChildsAddress1", GetType(String))
            .Columns.Add("ChildsAddress2", GetType(String))
            .Columns.Add("ChildsSuburb", GetType(String))
            .Columns.Add("ChildsPostCode", GetType(String))
            .Columns.Add("AboriginalOrTS", GetType(String))
            .Columns.Add("LanguageBackground", GetType(String))
            .Columns.Add("SessionsAttended", GetType(Integer))
            .Columns.Add("HoursAttended", GetType(Decimal))
            .Columns.Add("SessionsAbsent", GetType(Integer))
            .Columns.Add("TotalFeesCharged", GetType(Decimal))
            .Columns.Add("TotalCCS", GetType(Decimal))
            .Columns.Add("TotalACCS", GetType(Decimal))
            .Columns.Add("DeclarationFormSigned", GetType(String))
            .Columns.Add("TotalFeeReliefReduction", GetType(Decimal))
            .Columns.Add("DateOfFirstFeeReliefPayment", GetType(String))
            .Columns.Add("DateOfLastFeeReliefPayment", GetType(String))
        End With
        Return dt
    End Function
    Private Sub cmbSelectTerm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSelectTerm.SelectedIndexChanged

        Dim strTerm = Mid(cmbSelectTerm.SelectedItem, 3, 2)
        Select Case Mid(cmbSelectTerm.SelectedItem, 11, 1)

            Case "1"

                BetweenRange = $" YearWeek Between {strTerm}01 and {strTerm}13"
                GridEX1.RootTable.Columns(2).Caption = $"{strTerm}01"
                GridEX1.RootTable.Columns(3).Caption = $"{strTerm}02"
                GridEX1.RootTable.Columns(4).Caption = $"{strTerm}03"
                GridEX1.RootTable.Columns(5).Caption = $"{strTerm}04"
                GridEX1.RootTable.Columns(6).Caption = $"{strTerm}05"
                GridEX1.RootTable.Columns(7).Caption = $"{strTerm}06"
                GridEX1.RootTable.Columns(8).Caption = $"{strTerm}07"
                GridEX1.RootTable.Columns(9).Caption = $"{strTerm}08"
                GridEX1.RootTable.Columns(10).Caption = $"{strTerm}09"
                GridEX1.RootTable.Columns(11).Caption = $"{strTerm}10"
                GridEX1.RootTable.Columns(12).Caption = $"{strTerm}11"
                GridEX1.RootTable.Columns(13).Caption = $"{strTerm}12"
                GridEX1.RootTable.Columns(14).Caption = $"{strTerm}13"
            Case "2"

                BetweenRange = $" YearWeek Between {strTerm}14 and {strTerm}26"
                GridEX1.RootTable.Columns(2).Caption = $"{strTerm}14"
                GridEX1.RootTable.Columns(3).Caption = $"{strTerm}15"
                GridEX1.RootTable.Columns(4).Caption = $"{strTerm}16"
                GridEX1.RootTable.Columns(5).Caption = $"{strTerm}17"
                GridEX1.RootTable.Columns(6).Caption = $"{strTerm}18"
                GridEX1.RootTable.Columns(7).Caption = $"{strTerm}19"
                GridEX1.RootTable.Columns(8).Caption = $"{strTerm}20"
                GridEX1.RootTable.Columns(9).Caption = $"{strTerm}21"
                GridEX1.RootTable.Columns(10).Caption = $"{strTerm}22"
                GridEX1.RootTable.Columns(11).Caption = $"{strTerm}23"
                GridEX1.RootTable.Columns(12).Caption = $"{strTerm}24"
                GridEX1.RootTable.Columns(13).Caption = $"{strTerm}25"
                GridEX1.RootTable.Columns(14).Caption = $"{strTerm}26"

            Case "3"

                BetweenRange = $" YearWeek Between {strTerm}27 and {strTerm}39"
                GridEX1.RootTable.Columns(2).Caption = $"{strTerm}27"
                GridEX1.RootTable.Columns(3).Caption = $"{strTerm}28"
                GridEX1.RootTable.Columns(4).Caption = $"{strTerm}29"
                GridEX1.RootTable.Columns(5).Caption = $"{strTerm}30"
                GridEX1.RootTable.Columns(6).Caption = $"{strTerm}31"
                GridEX1.RootTable.Columns(7).Caption = $"{strTerm}32"
                GridEX1.RootTable.Columns(8).Caption = $"{strTerm}33"
                GridEX1.RootTable.Columns(9).Caption = $"{strTerm}34"
                GridEX1.RootTable.Columns(10).Caption = $"{strTerm}35"
                GridEX1.RootTable.Columns(11).Caption = $"{strTerm}36"
                GridEX1.RootTable.Columns(12).Caption = $"{strTerm}37"
                GridEX1.RootTable.Columns(13).Caption = $"{strTerm}38"
                GridEX1.RootTable.Columns(14).Caption = $"{strTerm}39"


            Case "4"

                BetweenRange = $" YearWeek Between {strTerm}40 and {strTerm}52"
                GridEX1.RootTable.Columns(2).Caption = $"{strTerm}40"
                GridEX1.RootTable.Columns(3).Caption = $"{strTerm}41"
                GridEX1.RootTable.Columns(4).Caption = $"{strTerm}42"
                GridEX1.RootTable.Columns(5).Caption = $"{strTerm}43"
                GridEX1.RootTable.Columns(6).Caption = $"{strTerm}44"
                GridEX1.RootTable.Columns(7).Caption = $"{strTerm}45"
                GridEX1.RootTable.Columns(8).Caption = $"{strTerm}46"
                GridEX1.RootTable.Columns(9).Caption = $"{strTerm}47"
                GridEX1.RootTable.Columns(10).Caption = $"{strTerm}48"
                GridEX1.RootTable.Columns(11).Caption = $"{strTerm}49"
                GridEX1.RootTable.Columns(12).Caption = $"{strTerm}50"
                GridEX1.RootTable.Columns(13).Caption = $"{strTerm}51"
                GridEX1.RootTable.Columns(14).Caption = $"{strTerm}52"


        End Select


        RefreshDataGrid()

    End Sub

    Shared Function WriteCSV(input As String) As String
        Try
            If input Is Nothing Then
                Return String.Empty
            End If

            Dim foundQuote As Boolean = False
            Dim foundComma As Boolean = False
            For c As Integer = 0 To input.Length - 1
                Dim ch As Char = input(c)
                If ch = ControlChars.Quote Then
                    foundQuote = True
                ElseIf ch = ","c Then
                    foundComma = True
                End If

                If foundQuote AndAlso foundComma Then
                    Exit For
                End If
            Next

            If foundQuote AndAlso foundComma Then
                input = input.Replace("'", "")
            Else
                Return input
            End If


        Catch ex As Exception
            Throw
        End Try

    End Function
    ' File.writeAllText writes all characters of the text string including comma, double quotes and (\n) newline into a csv/text file. 
    Private Sub CreateCSVFile(dt As DataTable, csvfilepath As String)
        Dim sb As StringBuilder = New StringBuilder()
        'Creating Columns
        For Each column As DataColumn In dt.Columns
            If column.ColumnName = "ListCounter" Then
            Else
                sb.Append(WriteCSV(column.ColumnName.ToString.Replace(",", "")) + ",")
            End If
        Next
        sb.Remove(sb.Length - 1, 1)
        sb.AppendLine()

        For Each row As DataRow In dt.Rows
            For Each column As DataColumn In dt.Columns
                If column.ColumnName = "ListCounter" Then
                Else
                    sb.Append(WriteCSV(row(column.ColumnName).ToString.Replace(",", "")) + ",")
                End If

            Next
            sb.Remove(sb.Length - 1, 1)
            sb.AppendLine()
        Next

        Dim strFileName = "\StartStrong" & txtFromWeekNo.Text & "-" & txtToWeekNo.Text & ".csv"
        Try
            File.WriteAllText(csvfilepath & strFileName, sb.ToString())
            MsgBox("File can be viewed in Excel", MsgBoxStyle.OkOnly, "CSV File Created")
        Catch ex As Exception
            MsgBox("Error Creating File.  Check that your computer has permission to write to selected location", MsgBoxStyle.OkOnly, "CSV File not Created")
        End Try

    End Sub

    Private Sub butAllocatePSHours_Click(sender As Object, e As EventArgs) Handles butAllocatePSHours.Click
        Dim ChildGuid As String = ""

        Dim PsHours = InputBox("For next time " & vbCrLf & "Pre-School hours should be setup in the " & vbCrLf & _
                    "bookings template - then update the bookings" & vbCrLf & vbCrLf & _
                    "Enter PreSchool Hours " & vbCrLf & _
                    "Delivered Per Day." & vbCrLf & _
                    "eg: 7.5" & vbCrLf & vbCrLf, "Wise Choice.")

        If DecCheck(PsHours) > 0 Then
            If MessageBox.Show("Please Confirm you wish to allocate Pre School hours automatically", "The Boss Need Never Know", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Dim listCount As Integer = 0
                For Each row In GridEX1.GetRows
                    listCount = listCount + 1
                    lblProgressForSSHoursUpdate.Text = "Updating: " & listCount
                    Application.DoEvents()
                    ChildGuid = row.Cells("ChildGuid").Value.ToString

                    Dim dtHours As DataTable = gblDBConnector.GetDataTable(String.Format("Select Amount, YearWeek From AccountTransactions Where ChildGuid = '{0}' and EntryType = 17 and {1} ", ChildGuid, BetweenRange))

                    For Each hrow In dtHours.Rows
                        gblDBConnector.ExecuteNonQuery(String.Format("Update AccountTransactions Set PreSchoolHours = {0}, PreSchoolIndicator = 'Inhouse' Where ChildGuid = '{1}' and EntryType = 2 and YearWeek = '{2}'", DecCheck(PsHours).ToString(System.Globalization.CultureInfo.InvariantCulture), ChildGuid, hrow.item("YearWeek")))
                    Next
                Next
                lblProgressForSSHoursUpdate.Text = ""
                RefreshDataGrid()


            End If

        End If

    End Sub

End Class

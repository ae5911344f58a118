' Builds a weekly kiosk attendance report for the week typed in txtYearWeek, optionally narrowed
' to classes picked in lsbClasses. On load the class list is filled from the same transaction
' table the report later queries; that table and its key column depend on the typed week. Clicking
' the report button queries one row per child, session and date. These rows are pivoted into one
' dataset row per child, session and class, with In/Out name, time and signature image columns per
' weekday. Weekdays left without an InTime then get a shared placeholder image, and the dataset is
' shown in a modal report viewer.
Imports System.Text
Imports DordaNia.Services.Kiosks

Public Class frmKioskAttendanceReport

    Private Const NotBookedBase64Image As String = "/9j/4AAQSkZJRgABAQEAXgBeAAD/4QBoRXhpZgAATU0AKgAAAAgABAEaAAUAAAABAAAAPgEbAAUAAAABAAAARgEoAAMAAAABAAMAAAExAAIAAAARAAAATgAAAAAAAJCHAAAD6AAAkIcAAAPocGFpbnQubmV0IDQuMC4yMQAA/9sAQwACAQECAQECAgICAgICAgMFAwMDAwMGBAQDBQcGBwcHBgcHCAkLCQgICggHBwoNCgoLDAwMDAcJDg8NDA4LDAwM/9sAQwECAgIDAwMGAwMGDAgHCAwMDAwMDAwMDAwMDAwMDAwMDAwMDAwMDAwMDAwMDAwMDAwMDAwMDAwMDAwMDAwMDAwM/8AAEQgAJQBvAwEiAAIRAQMRAf/EAB8AAAEFAQEBAQEBAAAAAAAAAAABAgMEBQYHCAkKC//EALUQAAIBAwMCBAMFBQQEAAABfQECAwAEEQUSITFBBhNRYQcicRQygZGhCCNCscEVUtHwJDNicoIJChYXGBkaJSYnKCkqNDU2Nzg5OkNERUZHSElKU1RVVldYWVpjZGVmZ2hpanN0dXZ3eHl6g4SFhoeIiYqSk5SVlpeYmZqio6Slpqeoqaqys7S1tre4ubrCw8TFxsfIycrS09TV1tfY2drh4uPk5ebn6Onq8fLz9PX29/j5+v/EAB8BAAMBAQEBAQEBAQEAAAAAAAABAgMEBQYHCAkKC//EALURAAIBAgQEAwQHBQQEAAECdwABAgMRBAUhMQYSQVEHYXETIjKBCBRCkaGxwQkjM1LwFWJy0QoWJDThJfEXGBkaJicoKSo1Njc4OTpDREVGR0hJSlNUVVZXWFlaY2RlZmdoaWpzdHV2d3h5eoKDhIWGh4iJipKTlJWWl5iZmqKjpKWmp6ipqrKztLW2t7i5usLDxMXGx8jJytLT1NXW19jZ2uLj5OXm5+jp6vLz9PX29/j5+v/aAAwDAQACEQMRAD8A/fyiiigAooooAK8k/aX/AG6fhX+x74t8A6J8SPFcHhjUPidqv9ieHRPaTyRXt3lBsaSNGSEZkjG6UouWHPXHrdfE/wDwVZ/4J4XX/BQn42/BXRdS0WS/+H1jZ+KrPxJqCTwpJorXelrFY3CI7B2kS6VHQorbXjUnA5oA9i+JX/BSv4MfCHwn421rxB4v+w2fgDxPH4L1VF027muX1mS3guY7K2gjiaW6laK4iIECuDluflbHCyf8Frv2frf4Z+IvFEuueMorfwXdLaeJdPbwLrf9reGS0Elwsl9ZC0M9tAYopGE8iCI7SA+eK+E/gb/wT1/a0+G3w90bx34z8E6f44+JXw++P6eNrrRYtdsY28baVH4etdHOo28ryeVHcMYmmVLhomDbiQvyg+5av+yd8Y/2mrf9tD4nar8Nbj4f6x8ZvhZ/wgPg3wffarYzatfyQWF6q3F3JBM9rC0s1ysaAzHaiZYqBkgH25+yl+134L/bS+Gn/CYeA38RXHh95hFDc6t4dv8ARTdhoo5VlhS8hiaWFklQiVAyHJAYkGvTq8t/Yc+HmsfCL9ir4P8AhPxFZ/2f4g8L+CdG0nU7XzUl+zXVvYwxSx70LI210YZVipxkEjmvUqACiiigAooooAKKKKACgnAooPSgD5h+D/8AwV6+Cvxt+O9v8O9J1LxRa67qGt6n4b0251Dw1fWmmatqOnb/ALZbW948YgkkjEbHbvBIHGcisvQP+C03wJ8SfEvS9At9T8XLpeva8fC+leLJfC1/H4X1TVPNaH7LDqRi8h2MqlA27YzcBjXwz+zL/wAEoPj54Z/bH0XWZ/BfiDwjb6F8WfFPii68Uap43tNU0KfQdTkuVMen6Os0xt76aOSPNwI4HUZ3Fug6b4d/sIftIa1+xH8Lv2PfEHwn0vQ/C3gPxVp91qvxOh8S2UmnahpVjqpv1ktbJGN2t1MFRNsiKFJdiwBFAH2D8Wv+C0fwK+DHxA8TaLrGpeLpNO8E6mmi+J/E1h4Vv7zw74cvmMY+zXd/HEYY5AZYwwyQhYBiDxXQ+Pv+Cq3wZ+HPjHxf4dvtd1C48QeDdf0XwxcabZ6bLcXOoahq8QmsYLNFBNwXj3OSmQqxuTgCvirxj+xZ+0v4Q/Zt/aI/Zk0H4U6T4k0D44eM9b1XTPiXP4msotP0zTtXuBNM97aMftbXMCllAjjYO20ggLzif8OiPjR8Av8Agpb4o/aO8D+HU8VXHgjWvDNh4e0S+1KyWPxjoa6Gml6pLEZJQLW+hwHieYx5CyKNwfBAPu7wN/wVQ+GPxI+Lfi7wfotj8RL6XwLqeo6PrusReEL9tD067sIjLcwyXwjMIZUAwC2WLoBncM0/2Xv+CvXwV/a08a+GfD/h3UvFGk6r44sZNT8MJ4j8NX2jReJreNQ8j2M1xGsVxtQ7isbFtoLYwCa+Uf2Uv2JPjF8Hf2o/2hpNY+FPxI/s34oeMPFmsaN4gtviZbR+F1s7+02WzXGiLeYkuGdAvmtBvXfHkgR5FX9i39hz9oTx3ov7HXg74kfC6w+FPhf9ldl1TUNYuvEljquoeJbyOyktYoLWKzeQQwFpC0hlcFgqgLkDIB+q1FFFABRRRQAUUUUAFFFFABRRRQAUUUUAFFFFABRRRQAUUUUAf//Z"

    Private Shared NotBookedBytesImage As Byte() = Nothing

    ''' <summary>
    ''' Spaces are stripped and an empty or missing text box falls back to the centre's current
    ''' week. The week is then compared to "1827" as a string, not a number, so the result follows
    ''' string ordering. LoadClasses and the report query both rely on this, so the class list and
    ''' report read the same table for a given week.
    ''' </summary>
    Public ReadOnly Property TransactionTable As String
        Get
            Dim week As String = If(txtYearWeek?.Text, "").Replace(" ", "")
            week = If(String.IsNullOrEmpty(week), clsCentreDetails.CentreYearWeek, week)
            If week < "1827" Then Return "Transactions"
            Return "AccountTransactions"
        End Get
    End Property

    ''' <summary>
    ''' Pairs with TransactionTable and uses the same week rule, so the key column always matches
    ''' the chosen table.
    ''' </summary>
    Public ReadOnly Property TransactionGuidColumn As String
        Get
            Dim week As String = If(txtYearWeek?.Text, "").Replace(" ", "")
            week = If(String.IsNullOrEmpty(week), clsCentreDetails.CentreYearWeek, week)
            If week < "1827" Then Return "TransactionsGuid"
            Return "AccountTransactionsGuid"
        End Get
    End Property

    Private Sub frmKioskAttendanceReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Must run before LoadClasses, because TransactionTable reads this text to pick the table
        ' the class list comes from.
        txtYearWeek.Text = clsCentreDetails.CentreYearWeek

        LoadClasses()
    End Sub

    ''' <summary>
    ''' Lists each distinct class that has a kiosk entry (EntryType 2) in a session not excluded
    ''' from the kiosk, sorted by name.
    ''' </summary>
    Private Sub LoadClasses()
        lsbClasses.Items.Clear()

        Dim sqlStr As String = $"Select distinct cl.ClassificationsGuid as Id, cl.Name as Name
                                From ({TransactionTable} t
                                Inner Join Sessions s On t.EntryGuid = s.SessionsGuid)
                                Inner Join Classifications cl On s.ClassGuid = cl.ClassificationsGuid
                                Where t.EntryType = 2 And s.ExcludeFromKiosk <> true
                                Order By cl.Name"

        Dim dt As New DataTable()
        gblDBConnector.FillDataTable(dt, sqlStr)

        ' Display and value members are set before DataSource, so binding uses the Name and Id
        ' columns straight away.
        lsbClasses.DisplayMember = "Name"
        lsbClasses.ValueMember = "Id"
        lsbClasses.DataSource = dt

        ' Binding selects the first item by default. Clearing it matters because an empty
        ' selection means the report adds no class filter at all.
        lsbClasses.ClearSelected()
    End Sub

    Private Sub btnWeeklyAttendance_Click(sender As Object, e As EventArgs) Handles btnWeeklyAttendance.Click
        ' The wait cursor and disabled controls stop a second run or a week change while the query
        ' runs. DoEvents lets the form repaint before the blocking work starts; the Finally block
        ' undoes all three, including on Exit Try or an error.
        Me.UseWaitCursor = True
        TabControl1.Enabled = False
        txtYearWeek.Enabled = False
        Application.DoEvents()

        Dim yearWeek As String = txtYearWeek.Text.Replace(" ", "")

        Dim sb As New StringBuilder()
        ' UniqueId joins child, session and class GUIDs with '@'. It is the grouping key that
        ' turns per-day rows into one report row per child, session and class.
        sb.Append($"Select  Concat(t.ChildGuid, '@', s.SessionsGuid, '@', cl.ClassificationsGuid) as UniqueId
	                                   ,concat(c.Surname,', ', c.Firstname) as ChildName
                                       ,s.Name as SessionName
                                       ,cl.Name as ClassName
	                                   ,t.TransDate as AttendanceDate
                                       ,Time_Format(t.SignedTimeIn, '%H:%i') as SignedTimeIn
                                       ,Time_Format(t.SignedTimeOut, '%H:%i') as SignedTimeOut
                                       ,Time_Format(t.SessionTimeIn, '%H:%i') as SessionTimeIn
                                       ,Time_Format(t.SessionTimeOut, '%H:%i') as SessionTimeOut
                                       ,t.SignatureIn
                                       ,t.SignatureOut
                                       ,t.SignInIdentifyName
                                       ,t.SignOutIdentifyName
                                       ,t.SignAbsentSignature
                                       ,t.SignAbsentIdentifyName
                                       ,t.KioskAttendanceStatus
                                       ,t.YearWeek
                                       ,t.{TransactionGuidColumn} as GuidId
                                       ,t.ChildGuid
                                       ,t.Absent
                                       ,t.KioskLock
                                From (({TransactionTable} t
                                Inner Join Children c On t.ChildGuid = c.ChildrenGuid)
                                Inner Join Sessions s On t.EntryGuid = s.SessionsGuid)
                                Inner Join Classifications cl On s.ClassGuid = cl.ClassificationsGuid ")

        ' Only rows with an entry, in the typed week, for non-excluded kiosk sessions and with a
        ' kiosk status are read.
        sb.AppendFormat(" Where EntryGuid is not null And t.YearWeek = '{0}' ", yearWeek)
        sb.Append(" And t.EntryType = 2 And s.ExcludeFromKiosk <> true And t.KioskAttendanceStatus is not null ")

        If chkFeeGeneratedOnly.Checked Then
            sb.Append(" And t.FeeGenerated = True ")
        End If
        Dim selectedItems As ListBox.SelectedObjectCollection = lsbClasses.SelectedItems

        If (selectedItems.Count > 0) Then
            ' Items are DataRowView because lsbClasses is bound to a DataTable. Two selected Ids a
            ' and b give In ('a','b').
            sb.AppendFormat(" And cl.ClassificationsGuid In ('{0}')", String.Join("','", selectedItems.Cast(Of DataRowView)().Select(Function(row) row("Id"))))
        End If

        ' Rows come sorted by child, class and date, not session. Rows for one UniqueId need not
        ' be adjacent, which is why the dictionary below is kept.
        sb.Append(" Order By c.Surname, c.Firstname, cl.Name, t.TransDate")

        Try
            Dim dt As New DataTable()
            gblDBConnector.FillDataTable(dt, sb.ToString)

            If dt.Rows.Count = 0 Then
                MessageBox.Show("Sorry, there is not a report to be generated. There are no transactions for the selected period.")
                Exit Try
            End If

            ' Gives the Monday that FillNotBookedColumns and the report date range count from.
            Dim mondayDateForWeek As DateTime = GetMondayDateFromYW(yearWeek)
            Dim ds As New dsKioskAttendances()
            ds.WeeklyAttendances.Clear()

            'Lists on monday to sunday and then move to new column ("Monday In" as example)
            Dim groupUniqueKey As String = Nothing
            Dim row As DataRow = Nothing
            Dim allRows As New Dictionary(Of String, DataRow)
            Dim failedDays As New List(Of String)

            For Each r In dt.Rows
                Dim currentUniqueId As String = r("UniqueId")

                If currentUniqueId <> groupUniqueKey Then
                    groupUniqueKey = currentUniqueId
                    If allRows.ContainsKey(currentUniqueId) Then
                        row = allRows(currentUniqueId)
                    Else
                        row = ds.WeeklyAttendances.NewRow()
                        ds.WeeklyAttendances.Rows.Add(row)
                        allRows.Add(currentUniqueId, row)
                    End If
                End If

                ' These shared fields are overwritten by every source row of the group, so the
                ' last row read wins. A group with only weekend rows still exists and later shows
                ' all five days as not booked.
                row("ChildName") = r("ChildName")
                row("YearWeek") = r("YearWeek")
                row("ClassName") = r("ClassName")
                row("SessionName") = r("SessionName")
                row("KioskAttendanceStatus") = $"{r("KioskAttendanceStatus")}"
                row("ChildGuid") = r("ChildGuid")

                Dim currentDayDateTime As DateTime = DirectCast(r("AttendanceDate"), DateTime)
                ' Column names such as "<day>InTime" come from the English short day name,
                ' whatever the culture.
                Dim currentDate As String = WeekdayAbbreviation(currentDayDateTime)

                Dim isAbsent As Boolean = BoolCheck(r("Absent"))
                ' Read back from the target row just written, so it matches this source row's
                ' status as text.
                Dim kioskAtendanceStatus As String = $"{row("KioskAttendanceStatus")}"
                Dim isKioskLocked As Boolean = BoolCheck(r("KioskLock"))

                'Weekends are skipped (nothing is saved in the In and Out columns)
                If currentDayDateTime.DayOfWeek = DayOfWeek.Sunday Or currentDayDateTime.DayOfWeek = DayOfWeek.Saturday Then

                    Continue For

                Else

                    ' A failure on one day is recorded and shown as a warning, and the report still
                    ' opens. If it happens before InTime is set, that day is later drawn as not booked.
                    Try
                        ' Signature files for this transaction, keyed by file name. The present
                        ' branch looks for "signin.png" and "signout.png"; the absent branch takes
                        ' whichever entry comes first.
                        Dim signatures As Dictionary(Of String, IO.FileInfo) = KioskSignatureManagement.Instance.GetSignaturesPath(r("YearWeek"), r("GuidId"))

                        ' Either the kiosk status or the Absent flag marks the day absent. Names
                        ' and times go in both the In and Out columns, with " **" added when the
                        ' entry is kiosk-locked.
                        If kioskAtendanceStatus = "absent" OrElse isAbsent Then
                            row($"{currentDate}InName") = $"{r("SignAbsentIdentifyName")}"
                            row($"{currentDate}InTime") = "ABSENT" & If(isKioskLocked, " **", "")
                            row($"{currentDate}OutName") = $"{r("SignAbsentIdentifyName")}"
                            row($"{currentDate}OutTime") = "ABSENT" & If(isKioskLocked, " **", "")
                            If (signatures.Count > 0) Then
                                Dim keyValue = signatures.First()
                                ' The image is resized once to 208 by 65 and the same byte array
                                ' is stored in both In and Out columns.
                                Dim resizedImage As Byte() = ImageUtils.ResizeBase64ImageAndFixTransparentBackground(keyValue.Value, 208, 65)
                                row($"{currentDate}InImage") = resizedImage
                                row($"{currentDate}OutImage") = resizedImage
                            End If

                        ElseIf row("KioskAttendanceStatus") = "present" Then
                            row($"{currentDate}InName") = $"{r("SignInIdentifyName")}"

                            ' Time order: the signed time plus " **" if locked. Otherwise, if the
                            ' day is locked and a sign-in image exists, the session's scheduled
                            ' time plus " **". Otherwise "PENDING". The Out side below follows the
                            ' same rule with sign-out data.
                            If Not String.IsNullOrEmpty($"{r("SignedTimeIn")}") Then
                                row($"{currentDate}InTime") = r("SignedTimeIn") + If(isKioskLocked, " **", "")
                            Else
                                If isKioskLocked AndAlso signatures.ContainsKey("signin.png") Then
                                    row($"{currentDate}InTime") = r("SessionTimeIn") + " **"
                                Else
                                    row($"{currentDate}InTime") = "PENDING"
                                End If
                            End If

                            If signatures.ContainsKey("signin.png") Then
                                row($"{currentDate}InImage") = ImageUtils.ResizeBase64ImageAndFixTransparentBackground(signatures("signin.png"), 208, 65)
                            End If

                            row($"{currentDate}OutName") = $"{r("SignOutIdentifyName")}"
                            If Not String.IsNullOrEmpty($"{r("SignedTimeOut")}") Then
                                row($"{currentDate}OutTime") = r("SignedTimeOut") + If(isKioskLocked, " **", "")
                            Else
                                If isKioskLocked AndAlso signatures.ContainsKey("signout.png") Then
                                    row($"{currentDate}OutTime") = r("SessionTimeOut") + " **"
                                Else
                                    row($"{currentDate}OutTime") = "PENDING"
                                End If
                            End If

                            If signatures.ContainsKey("signout.png") Then
                                row($"{currentDate}OutImage") = ImageUtils.ResizeBase64ImageAndFixTransparentBackground(signatures("signout.png"), 208, 65)
                            End If
                        Else
                            ' Any other status sets only the two time columns to "PENDING", with
                            ' no names or images.
                            row($"{currentDate}InTime") = "PENDING"
                            row($"{currentDate}OutTime") = "PENDING"
                        End If
                    Catch ex As Exception
                        ' Logs child, session, weekday and error message; the loop goes on with
                        ' the next source row.
                        failedDays.Add($"{r("ChildName")} ({r("SessionName")}) {currentDate}: {ex.Message}")
                    End Try
                End If
            Next

            ' Runs after every source row is placed, so a weekday counts as not booked only if no
            ' row in the group set its InTime.
            For Each r As DataRow In allRows.Values
                FillNotBookedColumns(r, mondayDateForWeek)
            Next

            If failedDays.Count > 0 Then
                MessageBox.Show("Some days could not be fully loaded and may be shown incorrectly:" & Environment.NewLine & String.Join(Environment.NewLine, failedDays))
            End If

            Dim rpt As New rdKisokAttendanceWeekly()
            rpt.SetDataSource(ds)
            ' Crystal formula text must be a quoted string literal. The range runs from Monday to
            ' Monday plus four days, which is Friday.
            rpt.DataDefinition.FormulaFields("StartEndDates").Text = $"'{mondayDateForWeek:dd/MM/yyyy} - {mondayDateForWeek.AddDays(4):dd/MM/yyyy}'"
            ' Apostrophes in the centre name are doubled so they stay inside the single-quoted
            ' formula literal.
            rpt.DataDefinition.FormulaFields("CentreName").Text = $"'{clsCentreDetails.CentreName.Replace("'", "''")}'"
            rpt.DataDefinition.FormulaFields("YearWeek").Text = $"'{yearWeek}'"
            Dim viewer As New frmReportsViewer(rpt, "Attendance")

            ' Modal, so the Finally block re-enables the controls only after the viewer closes.
            viewer.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            TabControl1.Enabled = True
            txtYearWeek.Enabled = True
            Me.UseWaitCursor = False
        End Try

    End Sub

    ''' <summary>
    ''' Checks offsets 0 to 4 from Monday, Monday to Friday only. Each day whose InTime is empty
    ''' gets the placeholder in both image columns; days with "PENDING" or "ABSENT" keep their own
    ''' images.
    ''' </summary>
    Private Sub FillNotBookedColumns(row As DataRow, mondayDateForWeek As DateTime)
        For i As Integer = 0 To 4
            Dim currentDay As String = WeekdayAbbreviation(mondayDateForWeek.AddDays(i))

            If String.IsNullOrEmpty($"{row($"{currentDay}InTime")}") Then
                row($"{currentDay}InImage") = GetNotBookedImage()
                row($"{currentDay}OutImage") = GetNotBookedImage()
            End If
        Next
    End Sub

    Private Function GetNotBookedImage() As Byte()
        ' Decodes once into the Shared field. Every later call, on any instance of the form,
        ' returns that same array, so all placeholder cells share one byte array.
        If (NotBookedBytesImage Is Nothing) Then
            NotBookedBytesImage = Convert.FromBase64String(NotBookedBase64Image)
        End If

        Return NotBookedBytesImage
    End Function

    ''' <summary>
    ''' With nothing selected, the next report covers all classes.
    ''' </summary>
    Private Sub btnUnselectAllClasses_Click(sender As Object, e As EventArgs) Handles btnUnselectAllClasses.Click
        lsbClasses.ClearSelected()
    End Sub
End Class

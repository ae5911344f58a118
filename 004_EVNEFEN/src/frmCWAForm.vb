' Builds Complying Written Arrangement letters for the families ticked in the grid and shows them
' in a report viewer. LoadDataForGrid fills the family list, and the Load handler restores the
' saved print options, filling in default heading and footnote text when none is stored. On print,
' the ticked family keys are written to the shared ReportSelection table, which the report query
' joins on. Each child row is then filled with up to ten booking lines from that child's enrolment
' sessions, the report formulas are set, and the options are saved once the viewer closes.
Imports System.Data
Imports System.IO

Public Class frmCWAForm
    ''' <summary>
    ''' Options are saved under the "CWAForms" key: 1 print date, 2 include session cost, 3 pricing
    ''' text, 6 footnote, 7 heading.
    ''' </summary>
    Dim MyUserSettings As clsUserDefaults

    Private Sub frmCWAForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadDataForGrid()
        MyUserSettings = New clsUserDefaults("CWAForms")

        If MyUserSettings.propUserOption7.Length < 1 Then
            MyUserSettings.propUserOption7 = "The following Complying Written Arrangement is a contract between " + clsCentreDetails.CentreName + " and you.  For your child to be enrolled at this service the Australian Government requires you to complete this written agreement and then confirm the Enrolment Notice online via your myGov account. "
        End If

        If MyUserSettings.propUserOption6.Length < 1 Then
            MyUserSettings.propUserOption6 = "As required by subsection 200B(3) of the Family Assistance Administration Act."
        End If

        ' A box is ticked only when the stored text is exactly "True"; an empty or any other value
        ' leaves it unticked.
        chkPrintDate.Checked = CBool(If(MyUserSettings.propUserOption1 <> "True", 0, 1))
        chkIncludeSessionCost.Checked = CBool(If(MyUserSettings.propUserOption2 <> "True", 0, 1))

        txtPricingOptions.Text = dbNullCheck(MyUserSettings.propUserOption3)

        txtReportHeading.Text = MyUserSettings.propUserOption7
        txtReportFootNote.Text = MyUserSettings.propUserOption6

    End Sub

    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click
        Dim ds As New EVNEFEN.dsReportsVerification
        ds.Tables("dtCWAForm").Clear()
        gblDBConnector.GetDataTable("Select * From ReportSelection")

        ' ReportSelection is emptied first, so the report holds only the families ticked in this
        ' run and none from an earlier one.
        gblDBConnector.ExecuteNonQuery("Delete From ReportSelection")
        For Each row As DataGridViewRow In dgvFamilies.Rows
            If row.Cells("Selected").Value = True Then
                Dim strNewGuid As String
                Dim newGuid As Guid = Guid.NewGuid
                strNewGuid = newGuid.ToString
                ' Each ticked family gets one ReportSelection row under a fresh key; the family
                ' key has any apostrophe doubled so it stays inside its quoted literal.
                gblDBConnector.ExecuteNonQuery(String.Format("Insert into ReportSelection (ReportSelectionGuid, SelectedGuid) Values ('{0}','{1}')", strNewGuid, Convert.ToString(row.Cells("FamilyGuid").Value).Replace("'", "''")))
            End If
        Next

        Dim r As New crtCWAForm
        Dim rv As New frmReportsViewer(r, "Verifcation Report")
        Dim strChildrenGuid As String = ""
        Dim dtCWADate As String = Format(dtpCWADate.Value, "dd MMMM yyyy").ToString
        ' With no date printed, blank spacing is put in so the date can be written on the page by
        ' hand.
        If chkPrintDate.Checked = False Then dtCWADate = "   Day                 of                           20 _ _ "
        Dim strPricingOptions As String = ""
        strPricingOptions = txtPricingOptions.Text


        ' The inner joins give one row per visible child of each selected family, so a family with
        ' three children yields three letters. Families with no visible child give no row.
        Dim strSQL As String = " SELECT Families.ID, Families.FamilyGuid, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, " _
         + " Families.GuardiansStreet, Classifications.Name As GuardiansSuburb, Families.GuardiansDOB, Families.GuardiansHomePhone, Families.GuardiansMobilePhone, Families.EMail, Families.Comments, Families.CRN As GuardianCRN, Families.Visible, " _
         + " concat_ws(' ',Families.GuardiansTitle, Families.GuardiansSurname, Families.GuardiansFirstName) AS GuardiansFullName,  " _
         + " Children.FirstName, Children.Surname, Children.DOB, Children.CRN As ChildCRN, Children.Visible As ChildVisible, Children.Notes, " _
         + " concat_ws(' ',Children.Surname, Children.FirstName) AS ChildsFullName, Children.ChildrenGuid " _
         + " FROM  " _
         + " ((Families LEFT JOIN Classifications On Families.GuardiansSuburbGuid = Classifications.ClassificationsGUID)  Inner JOIN Children On Families.FamilyGUID = Children.FamilyGuid) " _
         + " Inner JOIN ReportSelection ON Families.FamilyGuid = ReportSelection.SelectedGuid  " _
         + " Where Children.Visible = True " _
         + " ORDER BY Families.GuardiansSurname, Families.GuardiansFirstName "

        gblDBConnector.FillDataTable(ds.dtCWAForm, strSQL)


        pgbFamilies.Value = 0
        ' The bar maximum is the child-row count, so the one-step increase per row ends exactly at
        ' the maximum.
        pgbFamilies.Maximum = ds.dtCWAForm.Rows.Count

        For Each drChildAndGuardianDetails As DataRow In ds.dtCWAForm.Rows
            pgbFamilies.Value = pgbFamilies.Value + 1 ' set progress bar settings on form
            lblDisplayFullFamilyName.Text = drChildAndGuardianDetails.Item("GuardiansFullName").ToString

            ' This lets the progress bar and name label repaint while the loop keeps the UI thread
            ' busy.
            Application.DoEvents()

            strChildrenGuid = drChildAndGuardianDetails.Item("ChildrenGuid")

            ' This child's sessions are sorted by type of care, then by day number, and that sort
            ' order decides which ten fill the booking slots.
            Dim strSQL2 As String = " SELECT        Children.Surname, Children.FirstName, " _
                + "               CCSEnrolmentSessions.sessionDay as DayOfWeekNo, CCSEnrolmentSessions.sessionType, " _
                + "               Sessions.Name AS SessionName, Sessions.Hours, Sessions.Cost, Sessions.Start, Sessions.Finish, Classifications.Name   AS ClassName, " _
                + "               CCSEnrolments.arrangementType, CCSEnrolments.noticeType, CCSEnrolments.sessionIndicator " _
                + " FROM          (((Children INNER JOIN CCSEnrolmentSessions ON Children.ChildrenGUID = CCSEnrolmentSessions.childGuid) INNER JOIN Sessions On CCSEnrolmentSessions.SessionsGuid = Sessions.SessionsGUID) INNER JOIN Classifications On Sessions.ClassGUID = Classifications.ClassificationsGUID) LEFT JOIN CCSEnrolments On CCSEnrolmentSessions.EnrolmentGuid = CCSEnrolments.CCSEnrolmentsGuid " _
                + " Where         Children.ChildrenGuid = '" & strChildrenGuid.Replace("'", "''") & "'" _
                + " Order By      Classifications.TypeOfCare,  CCSEnrolmentSessions.sessionDay  "


            ' Clearing removes the previous child's sessions before this child's are loaded into
            ' the same table.
            ds.dtBookings.Clear()
            gblDBConnector.FillDataTable(ds.dtBookings, strSQL2)
            ' ctrInc stays 0, so the slot suffix is ctr alone, running 1, 2, 3 and so on.
            Dim ctr As Integer = 1
            Dim ctrInc As Integer = 0
            Dim DayOfWeek As String = ""
            Dim strThisSession As String = ""
            Dim NewClass As String = ""
            Dim SessionName As String = ""
            Dim SessionStart As String = ""
            Dim SessionFinish As String = ""
            Dim SessionCost As String = ""

            For Each drChildBookings As DataRow In ds.dtBookings.Rows

                ' The per-session values are reset so that a session with no listed day, or with
                ' costs turned off, carries nothing over from the session before it.
                NewClass = ""
                DayOfWeek = ""
                SessionStart = ""
                SessionFinish = ""
                SessionCost = ""

                ' Day numbers 1 to 5 become Monday to Friday and "Any" stays "Any"; any other
                ' value leaves the day blank.
                Select Case dbNullCheck(drChildBookings.Item("DayOfWeekNo"))
                    Case 1
                        DayOfWeek = "Monday"
                    Case 2
                        DayOfWeek = "Tuesday"
                    Case 3
                        DayOfWeek = "Wednesday"
                    Case 4
                        DayOfWeek = "Thursday"
                    Case 5
                        DayOfWeek = "Friday"
                    Case "Any"
                        DayOfWeek = "Any"
                End Select

                ' The day is padded or cut to exactly 10 characters, so "Monday" gets four
                ' trailing spaces and "Wednesday" gets one, keeping the class text aligned after
                ' it.
                DayOfWeek = Mid(DayOfWeek & Space(10), 1, 10)


                If dbNullCheck(drChildBookings.Item("SessionType")) = "ROUTIN" Then
                ElseIf dbNullCheck(drChildBookings.Item("SessionType")) = "CASUAL" Then
                End If
                ' The indicator is read from the enrolment's left-joined row, so a session with no
                ' enrolment gives an empty label.
                Select Case dbNullCheck(drChildBookings.Item("sessionIndicator"))
                    Case "R" ' regular
                        strThisSession = "Regular"
                    Case "C" ' casual
                        strThisSession = "Casual"
                    Case "B" ' both
                        strThisSession = "Both Regular and/or Casual"
                    Case Else
                        strThisSession = ""
                End Select

                NewClass = Trim(drChildBookings.Item("ClassName").ToString)
                SessionName = Trim(drChildBookings.Item("SessionName").ToString)
                If chkIncludeSessionCost.Checked = True Then
                    ' Times and cost are filled only when costs are included; otherwise the
                    ' session text is just the name followed by four spaces.
                    SessionStart = "(" & Format(Convert.ToDateTime(drChildBookings.Item("Start")), "HH:mm")
                    SessionFinish = " - " & Format(Convert.ToDateTime(drChildBookings.Item("Finish")), "HH:mm") & ")"
                    SessionCost = String.Format("{0:C}", drChildBookings.Item("Cost"))
                    ' "{0:C}" uses the current culture's currency format, its "$" included. Only the
                    ' text up to two places after the first "." is kept. If there is no ".", only
                    ' the first two characters are kept.
                    SessionCost = SessionCost.Substring(0, SessionCost.IndexOf(".") + 3)
                End If

                ' Slot n sets the columns BookingsDayn, BookingsClassn and BookingsSessionn, for
                ' example "Long Day  (07:30 - 18:00)  $95.00".
                drChildAndGuardianDetails.Item("BookingsDay" & ctr + ctrInc) = DayOfWeek
                drChildAndGuardianDetails.Item("BookingsClass" & ctr + ctrInc) = NewClass
                drChildAndGuardianDetails.Item("BookingsSession" & ctr + ctrInc) = SessionName + "  " + SessionStart + SessionFinish + "  " + SessionCost
                ' This is written on every pass, so the label shown is the one from the child's
                ' last session. If the last session's indicator is "C", the label reads "Bookings
                ' (Casual)".
                drChildAndGuardianDetails.Item("BookingType") = "Bookings (" + strThisSession + ")"

                ctr = ctr + 1
                ' The check runs after the write, so slots 1 to 10 are filled and a child with 12
                ' sessions loses the last two in sort order.
                If ctr > 10 Then Exit For

            Next
        Next

        ' The condition selects the centre rows whose key sorts after the empty string.
        gblDBConnector.FillDataTable(ds.dtCentreDetails, "Select * From CentreDetails Where CentreDetailsGuid > '' ")

        ' When definitions are not wanted, their detail section is hidden instead of being taken
        ' out of the report.
        r.ReportDefinition.Sections("DetailSection2").SectionFormat.EnableSuppress = Not (chkIncludeDefinitions.Checked)
        ' Text formulas are set as quoted string literals; doubling each apostrophe stops text
        ' such as "Kid's Place" from ending the literal early.
        r.DataDefinition.FormulaFields("txtReportHeader").Text = "'" & txtReportHeading.Text.Replace("'", "''") & "'"
        r.DataDefinition.FormulaFields("txtReportFooter").Text = "'" & txtReportFootNote.Text.Replace("'", "''") & "'"

        r.DataDefinition.FormulaFields("CentreAddress").Text = "'" & (clsCentreDetails.Street & "  " + clsCentreDetails.Suburb & "  " + clsCentreDetails.State & "  " + clsCentreDetails.PostCode).Replace("'", "''") & "'"
        r.DataDefinition.FormulaFields("PhoneFaxEmail").Text = "' Ph: " & (clsCentreDetails.Phone & "    Fax: " & clsCentreDetails.Fax & "   Email: " & clsCentreDetails.EmailAddress).Replace("'", "''") & "'"
        r.DataDefinition.FormulaFields("CentreABN").Text = "'" & clsCentreDetails.CentreABN & "'"
        r.DataDefinition.FormulaFields("CWADate").Text = "'" & dtCWADate & "'"
        r.DataDefinition.FormulaFields("SessionCostsOnline").Text = "'" & strPricingOptions.Replace("'", "''") & "'"
        ' The font size goes in as a bare number with no quotes, so the report formula gets a
        ' numeric value.
        r.DataDefinition.FormulaFields("FontSize").Text = cmbFontSize.SelectedItem
        r.SetDataSource(ds)
        ' ShowDialog blocks until the viewer is closed, so the options below are saved only after
        ' the report has been seen.
        rv.ShowDialog()

        MyUserSettings.propUserOption1 = chkPrintDate.Checked
        MyUserSettings.propUserOption2 = chkIncludeSessionCost.Checked
        ' Only the first 50 characters of the pricing text are stored.
        MyUserSettings.propUserOption3 = Mid(dbNullCheck(txtPricingOptions.Text), 1, 50)
        MyUserSettings.propUserOption7 = txtReportHeading.Text
        MyUserSettings.propUserOption6 = txtReportFootNote.Text
        MyUserSettings.UpdateDefault()
    End Sub


    Private Sub FillReportSelectionTable()

    End Sub

    ''' <summary>
    ''' The grid is refilled on form load and whenever the no-booking option changes.
    ''' </summary>
    Private Sub LoadDataForGrid()

        cmbFontSize.Items.Clear()
        cmbFontSize.Items.Add("12")
        cmbFontSize.Items.Add("11")
        cmbFontSize.Items.Add("10")
        cmbFontSize.Items.Add("9")
        cmbFontSize.Items.Add("8")
        cmbFontSize.Text = "12"

        ' By default only families with a visible child who has at least one enrolment session are
        ' listed; DISTINCT keeps one grid row per family even when it has several children or
        ' sessions.
        Dim strSQL As String = " SELECT DISTINCT Families.GuardiansSurname, Families.GuardiansFirstName, Families.FamilyGuid " _
                    + " FROM  Families, Children,  CCSEnrolmentSessions " _
                    + " WHERE Families.FamilyGuid = Children.FamilyGuid And Children.ChildrenGuid = CCSEnrolmentSessions.ChildGuid And Families.Visible = True And Children.Visible = True " _
                    + " ORDER BY Families.GuardiansSurname, Families.GuardiansFirstName "

        ' With this option ticked, families are listed whether or not a child has any booking.
        If chkNoBooking.Checked = True Then
            strSQL = " SELECT DISTINCT Families.GuardiansSurname, Families.GuardiansFirstName, Families.FamilyGuid  " _
                    + " FROM  Families, Children " _
                    + " WHERE Families.FamilyGuid = Children.FamilyGuid  And Families.Visible = True And Children.Visible = True " _
                    + " ORDER BY Families.GuardiansSurname, Families.GuardiansFirstName "
        End If
        Dim dt As DataTable = gblDBConnector.GetDataTable(strSQL)
        If dt.Columns.Contains("GuardiansGuid") Then
            dt.Columns.Remove("GuardiansGuid")
        End If
        dgvFamilies.DataSource = dt
        ' Columns are made ahead of time, so turning off generation keeps the query's extra
        ' columns out of the grid.
        dgvFamilies.AutoGenerateColumns = False
    End Sub

    Private Sub chkActiveChildrenOnly_CheckedChanged(sender As Object, e As EventArgs)
        LoadDataForGrid()
    End Sub

    Private Sub chkNoBooking_CheckedChanged(sender As Object, e As EventArgs) Handles chkNoBooking.CheckedChanged
        LoadDataForGrid()

    End Sub

    ''' <summary>
    ''' The image file's bytes are stored in the given row field. If the file is missing or cannot
    ''' be read, the embedded nosig.jpg resource is stored in its place, and if that also fails the
    ''' field is left as it was.
    ''' </summary>
    Private Sub LoadImage(objDataRow As DataRow, strImageField As String, FilePath As String)
        Try
            If Not File.Exists(FilePath) Then
                ' Throwing here sends a missing file down the same fallback path as a read error.
                Throw New Exception("Image file not found:" & strImageField)
            End If

            Dim fileStream As FileStream = New FileStream(FilePath, _
                                                          FileMode.Open, _
                                                          FileAccess.Read)
            Dim imgByteArray As Byte() = Nothing
            ReDim imgByteArray(fileStream.Length)
            fileStream.Read(imgByteArray, 0, Convert.ToInt32(fileStream.Length))
            fileStream.Close()

            objDataRow(strImageField) = imgByteArray
        Catch ex As Exception
            Try

                Dim fileStream As Stream = Me.[GetType]().Assembly.GetManifestResourceStream("EVNEFEN.nosig.jpg")
                Dim imgByteArray As Byte() = Nothing
                ReDim imgByteArray(fileStream.Length)
                fileStream.Read(imgByteArray, 0, Convert.ToInt32(fileStream.Length))
                fileStream.Close()

                objDataRow(strImageField) = imgByteArray
            Catch ex2 As Exception
                'Do nothing
            End Try

        End Try

    End Sub


    Private Sub chkIncludeSessionCost_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncludeSessionCost.CheckedChanged

    End Sub


    Private Sub chkPrintDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintDate.CheckedChanged
        ' The date picker is shown only when a date will be printed, since its value is ignored
        ' otherwise.
        dtpCWADate.Visible = chkPrintDate.Checked
    End Sub

    Private Sub chkIncludeDefinitions_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncludeDefinitions.CheckedChanged
        ' The double-sided printing note is shown only while the definitions pages are included.
        lblSelectDoubleSided.Visible = chkIncludeDefinitions.Checked

    End Sub
End Class

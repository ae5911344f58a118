' Builds a written-agreement verification report for the families ticked in the grid, either as
' one previewed report or as one PDF per row emailed to that row's address. The print/email
' handler first writes the ticked family ids into the ReportSelection table, and the main query
' then joins on that table to pull guardian and child details. Each row is given its religion name
' and up to ten weekly booking-template entries in added columns. Centre details, a logo and text
' formula fields are then set on the report. The grid's contents depend on chkNoBooking through
' LoadDataForGrid.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports EVNEFEN.CCMSData
Imports KM.Common
Imports KM.Interfaces.Services.CCMS

Public Class frmVerifcationForm

    ''' <summary>
    ''' The email options stay hidden until butEmail is clicked. Heading and footnote get defaults
    ''' here, but the user can edit them because their text is only read when the report is built.
    ''' </summary>
    Private Sub frmVerifcationForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gbEmailOption.Visible = False
        LoadDataForGrid()
        txtReportHeading.Text = clsCentreDetails.CentreName
        txtReportFootNote.Text = "I declare the above information is true as at the date shown below."
    End Sub

    ''' <summary>
    ''' Serves both butPrint and butSendEmail. The email branch further down is chosen by the
    ''' sender's caption being "Email", so renaming that button changes which branch runs.
    ''' </summary>
    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click, butSendEmail.Click
        ' This must run before the query, because the INNER JOIN on ReportSelection limits rows to
        ' the ticked families. With nothing ticked, the report has no rows.
        FillReportSelectionTable()

        Dim rpt As New crtVerifcationForm
        Dim viewer As New frmReportsViewer(rpt, "CWA Verifcation Report")
        Dim ds As New dsReportsVerification
        Dim strReligion As String = ""
        Dim strChildID As String = ""
        Dim strBooking As String = ""
        Dim strDay As String = ""

        ' Returns one row per child of each selected family, and a family with no children gives a
        ' single row with null child columns. The guardian and partner suburb names are resolved
        ' through two aliases of Classifications.
        Dim strSQLAllFamilyChildDetails As String = " SELECT Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, Classifications.Name AS GuardiansSuburb, Families.GuardiansDOB, " &
            "        Families.GuardiansHomePhone, Families.GuardiansMobilePhone, Families.GuardiansEmployerName, Families.GuardiansEmployerPhone, Families.EMail, Families.EmergenceyContact1, " &
            "        Families.EmergenceyPhone1, Families.EmergenceyMobile1, Families.EmergenceyContact2, Families.EmergenceyPhone2, Families.EmergenceyMobile2, Families.EmergenceyContact3, " &
            "        Families.EmergenceyPhone3, Families.EmergenceyMobile3, Families.PartnersTitle, Families.PartnersFirstName, Families.PartnersSurname, Families.PartnersStreet, Classifications_1.Name AS PartnersSuburb, " &
            "        Families.PartnersHomePhone, Families.PartnersMobilePhone, Families.AmbulanceSubscriber, Families.PartnersEmployerName, Families.PartnersEmployerPhone, Families.DoctorsName, " &
            "        Families.DoctorsStreet, Families.DoctorsSuburbID, Families.DoctorsPhone, Families.Comments, Families.EziDebit, Families.MedicareNo, Families.HealthCareNo, Families.CRN AS GuardianCRN, " &
            "        Families.Visible, Families.Email2, Families.FamilyGuid, " &
            "        Children.FirstName, Children.Surname, Children.DOB, Children.CRN AS ChildCRN, Children.Visible AS ChildVisible, Children.Notes, " &
            "        Children.Medication, Children.Allergies, Children.ReligionGuid, Children.IndigenousStatus, " &
            "         concat_ws(' ', Families.GuardiansTitle, Families.GuardiansSurname, Families.GuardiansFirstName) as GuardiansFullName, " &
            "        concat_ws(' ', Families.PartnersTitle,  Families.PartnersSurname,  Families.PartnersFirstName)  as PartnersFullName, " &
            "        concat_ws(' ', Children.Surname, Children.FirstName)  as ChildsFullName, Children.ChildrenGUID " &
            " FROM(((Families INNER JOIN ReportSelection ON Families.FamilyGuid = ReportSelection.SelectedGuid) LEFT JOIN Children On Families.FamilyGUID = Children.FamilyGuid) LEFT JOIN Classifications On Families.GuardiansSuburbGuid = Classifications.ClassificationsGUID) LEFT JOIN Classifications As Classifications_1 On Families.PartnersSuburbGuid = Classifications_1.ClassificationsGUID " &
            " ORDER  BY Families.GuardiansSurname, Families.GuardiansFirstName "

        Dim fambers As DataTable
        fambers = gblDBConnector.GetDataTable(strSQLAllFamilyChildDetails)
        ' Ten BookingsDayN/BookingsN pairs plus Religion are filled per row below. They reach
        ' dtFamilyDetails later through ImportRow, which matches columns by name.
        fambers.Columns.Add("BookingsDay1")
        fambers.Columns.Add("BookingsDay2")
        fambers.Columns.Add("BookingsDay3")
        fambers.Columns.Add("BookingsDay4")
        fambers.Columns.Add("BookingsDay5")
        fambers.Columns.Add("BookingsDay6")
        fambers.Columns.Add("BookingsDay7")
        fambers.Columns.Add("BookingsDay8")
        fambers.Columns.Add("BookingsDay9")
        fambers.Columns.Add("BookingsDay10")
        fambers.Columns.Add("Religion")
        fambers.Columns.Add("Bookings1")
        fambers.Columns.Add("Bookings2")
        fambers.Columns.Add("Bookings3")
        fambers.Columns.Add("Bookings4")
        fambers.Columns.Add("Bookings5")
        fambers.Columns.Add("Bookings6")
        fambers.Columns.Add("Bookings7")
        fambers.Columns.Add("Bookings8")
        fambers.Columns.Add("Bookings9")
        fambers.Columns.Add("Bookings10")

        ' DoEvents inside the loop lets the progress bar repaint while the rows are being
        ' processed.
        pgbFamilies.Maximum = fambers.Rows.Count
        pgbFamilies.Value = 0
        For Each fam As DataRow In fambers.Rows
            pgbFamilies.Value = pgbFamilies.Value + 1
            Application.DoEvents()

            ' The lookup only runs when a religion guid is present, since any non-empty string
            ' compares greater than "".
            strReligion = dbNullCheck(fam("ReligionGuid"))
            If strReligion > "" Then fam("Religion") = GetData("Name", "Classifications", "ClassificationsGuid = '" & strReligion & "'")


            strChildID = fam.Item("ChildrenGuid")
            Dim sql_StartOfWeek As String = " Select BookingsTemplate.ChildGuid, Sessions.Name As SessionName, Classifications.Name As ClassName , DayOfWeekNo " & _
                   "FROM (BookingsTemplate INNER JOIN Sessions On BookingsTemplate.SessionGUID = Sessions.SessionsGUID) INNER JOIN Classifications On Sessions.ClassGUID = Classifications.ClassificationsGUID " & _
                   " WHERE BookingsTemplate.ChildGuid = '" & strChildID & "'"
            ' Cleared for each row so one child's template entries never carry into the next
            ' child's slots.
            ds.dtBookings.Clear()
            gblDBConnector.FillDataTable(ds.dtBookings, sql_StartOfWeek)
            ' Slots are numbered by template entry, not by weekday. A child with two template rows
            ' fills slots 1 and 2 whichever days they fall on, and entries past the tenth are
            ' dropped.
            Dim day As Integer = 1
            Dim ContainerNo As Integer = 0
            For Each rw As DataRow In ds.dtBookings.Rows
                strBooking = ""
                strDay = ""
                ' DayOfWeekNo values 1 to 5 map to Monday to Friday. Any other value leaves the
                ' day text blank, but the booking text is still written.
                Select Case NumCheck(rw("DayOfWeekNo"))
                    Case 1 : strDay = "Monday"
                    Case 2 : strDay = "Tuesday"
                    Case 3 : strDay = "Wednesday"
                    Case 4 : strDay = "Thursday"
                    Case 5 : strDay = "Friday"

                End Select
                strBooking = Trim(rw("ClassName").ToString) & "  " & Trim(rw("SessionName").ToString)

                ' In VB, + binds tighter than &, so the number is summed before it is appended.
                ' For example, day 3 with ContainerNo 0 gives "BookingsDay3".
                fam("BookingsDay" & day + ContainerNo) = strDay
                fam("Bookings" & day + ContainerNo) = strBooking
                day += 1
                If day > 10 Then Exit For
            Next
        Next

        ' At least one CentreDetails row with ID > 0 must exist, because Rows(0) is read next.
        gblDBConnector.FillDataTable(ds.dtCentreDetails, "Select * From CentreDetails Where ID > 0 ")

        ' Puts the statement logo's bytes into the DigitalLogo column. If the file can't be read,
        ' the embedded placeholder is used instead.
        LoadImage(ds.dtCentreDetails.Rows(0), "DigitalLogo", clsCentreDetails.StatementLogoPath)

        ' Crystal formula text must be a quoted string literal, so embedded apostrophes are
        ' doubled. For example, O'Brien becomes 'O''Brien', which keeps the literal from ending
        ' early.
        rpt.DataDefinition.FormulaFields("txtReportHeader").Text = "'" & txtReportHeading.Text.Replace("'", "''") & "'"
        rpt.DataDefinition.FormulaFields("txtCWAHeader").Text = "'Compliant Written Agreement Verification'"
        rpt.DataDefinition.FormulaFields("txtReportFooter").Text = "'" & txtReportFootNote.Text.Replace("'", "''") & "'"
        rpt.DataDefinition.FormulaFields("CentreAddress").Text = "'" & (clsCentreDetails.Street & "  " & clsCentreDetails.Suburb & "  " & clsCentreDetails.State & "  " & clsCentreDetails.PostCode).Replace("'", "''") & "'"
        rpt.DataDefinition.FormulaFields("PhoneFaxEmail").Text = "' Ph: " & (clsCentreDetails.Phone & "  Email: " & clsCentreDetails.EmailAddress).Replace("'", "''") & "'"
        rpt.DataDefinition.FormulaFields("txtNoteForChanges").Text = "'" & txtNoteForChanges.Text.Replace("'", "''") & "'"


        pgbFamilies.Maximum = fambers.Rows.Count
        pgbFamilies.Value = 0
        ' Email path: for each row, dtFamilyDetails is replaced by a fresh table holding only that
        ' row, so each PDF covers one family/child row.
        If sender.text = "Email" Then
            For Each gr In fambers.Rows
                ' The old table is removed first because DataSet.Tables.Add throws on a duplicate
                ' table name.
                If ds.Tables.Contains("dtFamilyDetails") Then
                    ds.Tables.Remove("dtFamilyDetails")
                End If
                Dim dtTemp As dsReportsVerification.dtFamilyDetailsDataTable
                dtTemp = New dsReportsVerification.dtFamilyDetailsDataTable
                dtTemp.ImportRow(gr)
                ds.Tables.Add(dtTemp)

                Dim Mailddress As String = dbNullCheck(gr("Email").ToString)
                Dim strSubject As String = txtSubject.Text
                Dim strBody As String = txtMessage.Text
                ' The name is built from today's date as yyyyMMdd, the guardian's surname and
                ' first name, and the child's first name, giving a name like
                ' yyyyMMdd_Surname_First_Child.pdf.
                Dim pdfFileName As String = $"{Date.Today:yyyyMMdd}_{gr("GuardiansSurname")}_{gr("GuardiansFirstname")}_{gr("Firstname")}.pdf"

                Dim diskOpts As DiskFileDestinationOptions = New DiskFileDestinationOptions()

                Dim PdfFormatOptions As New PdfRtfWordFormatOptions

                rpt.ExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
                ' The full path of the file from FileManager serves as both the export target and
                ' the email attachment.
                Dim fil = FileManager.Instance.CreateVerificationFile(pdfFileName)
                diskOpts.DiskFileName = fil.FullName

                With rpt.ExportOptions
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.PortableDocFormat
                    .DestinationOptions = diskOpts
                    .FormatOptions = PdfFormatOptions
                End With

                ' The data source is rebound on every pass so the export picks up the freshly
                ' swapped single-row table.
                rpt.SetDataSource(ds)
                rpt.Export()

                Dim strPDFPath As String
                strPDFPath = fil.FullName
                pgbFamilies.Value += 1
                lblDisplayFullFamilyName.Text = gr.Item("GuardiansFullName").ToString

                ' Sends from the centre's address with the one PDF attached and an empty second
                ' array. Single quotes are stripped from the subject and body.
                ModEmail.SendMail(clsCentreDetails.EmailAddress, Mailddress, strSubject.Replace("'", ""), strBody.Replace("'", ""), New String() {fil.FullName}, New String() {})
            Next
        Else
            ' Preview path: all rows go into the dataset's existing dtFamilyDetails table, and a
            ' single report is shown modally.
            For Each gr As DataRow In fambers.Rows
                ds.Tables("dtFamilyDetails").ImportRow(gr)
            Next
            rpt.SetDataSource(ds)
            viewer.ShowDialog()
            pgbFamilies.Maximum = fambers.Rows.Count
        End If

        ' The bar is forced to full after either branch, however many steps it actually advanced.
        pgbFamilies.Value = pgbFamilies.Maximum
        lblDisplayFullFamilyName.Text = "Process Complete "
    End Sub

    ''' <summary>
    ''' ReportSelection is emptied completely and then refilled with one row per ticked grid row,
    ''' each keyed by a new guid. The butPrint_Click query reads only this table to decide which
    ''' families to include.
    ''' </summary>
    Private Sub FillReportSelectionTable()
        Dim dtBookings As New dsReportsVerification.dtBookingsDataTable

        ' Clear the Temp table for report selection
        gblDBConnector.ExecuteNonQuery("Delete From ReportSelection")

        'for each selected element in the list build a row for merge
        For Each row As DataGridViewRow In dgvFamilies.Rows
            ' Only rows whose Selected cell equals True are written, so unticked or empty cells
            ' are skipped.
            If row.Cells("Selected").Value = True Then
                Dim NewID As String = System.Guid.NewGuid.ToString
                gblDBConnector.ExecuteNonQuery(String.Format("Insert into ReportSelection (ReportSelectionGuid, SelectedGuid) Values ('{0}','{1}')", NewID, row.Cells("FamilyGuid").Value))
            End If
        Next
    End Sub

    ''' <summary>
    ''' By default, lists families with a visible child that has at least one booking-template row.
    ''' With chkNoBooking ticked, the BookingsTemplate join is dropped so any family with a visible
    ''' child appears. DISTINCT collapses multiple children or bookings into one row per family.
    ''' </summary>
    Private Sub LoadDataForGrid()
        Dim ds As New DataSet
        Dim strSQL As String = " SELECT DISTINCT Families.GuardiansSurname, Families.GuardiansFirstName, Families.FamilyGUID " & _
               " FROM  Families, Children, BookingsTemplate " & _
               " WHERE Families.FamilyGUID = Children.FamilyGuid And Children.ChildrenGUID = BookingsTemplate.ChildGuid And Families.Visible = True And Children.Visible = True " & _
               " ORDER BY Families.GuardiansSurname, Families.GuardiansFirstName "
        If chkNoBooking.Checked Then
            strSQL = " SELECT DISTINCT Families.GuardiansSurname, Families.GuardiansFirstName, Families.FamilyGUID " & _
               " FROM  Families, Children " & _
               " WHERE Families.FamilyGUID = Children.FamilyGuid  And Families.Visible = True And Children.Visible = True " & _
               " ORDER BY Families.GuardiansSurname, Families.GuardiansFirstName "
        End If
        Dim dt As DataTable = gblDBConnector.GetDataTable(strSQL)
        dgvFamilies.DataSource = dt
        dgvFamilies.AutoGenerateColumns = False
    End Sub

    Private Sub chkActiveChildrenOnly_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        LoadDataForGrid()
    End Sub

    ''' <summary>
    ''' Reloads the grid so the family list follows the checkbox.
    ''' </summary>
    Private Sub chkNoBooking_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkNoBooking.CheckedChanged
        LoadDataForGrid()
    End Sub

    ''' <summary>
    ''' Reads the whole image file into the named column of the given row. On any failure it falls
    ''' back to the embedded nosig.jpg resource, and if that also fails the column is left as it
    ''' was.
    ''' </summary>
    Private Sub LoadImage(ByVal objDataRow As DataRow, ByVal strImageField As String, ByVal FilePath As String)
        ' Load the data.
        Try


            ' Throwing here sends a missing file down the same placeholder path as a read error.
            If Not System.IO.File.Exists(FilePath) Then Throw New Exception("Image file not found:" & strImageField)

            Dim fs As New IO.FileStream(FilePath, IO.FileMode.Open, IO.FileAccess.Read)
            Dim file() As Byte = Nothing
            ReDim file(fs.Length)                                     ' Byte array based on size of file
            fs.Read(file, 0, Convert.ToInt32(fs.Length))             ' Read file into array
            fs.Close()                                               ' Close file.

            objDataRow(strImageField) = file
        Catch ex As Exception
            Try
                '' No image successfully loaded, so load placeholder from the embedded resource.
                Dim streamLogo As IO.Stream
                streamLogo = Me.GetType.Assembly.GetManifestResourceStream("EVNEFEN.nosig.jpg")

                Dim file() As Byte = Nothing
                ReDim file(streamLogo.Length)                                 ' Byte array based on size of file
                streamLogo.Read(file, 0, Convert.ToInt32(streamLogo.Length))             ' Read file into array
                streamLogo.Close()                                   ' Close file.
                objDataRow(strImageField) = file
            Catch ex1 As Exception
                ' No image successfully loaded.
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Reveals the email options group, where the subject and message text used by the email path
    ''' are entered.
    ''' </summary>
    Private Sub butEmail_Click(sender As Object, e As EventArgs) Handles butEmail.Click
        gbEmailOption.Visible = True
    End Sub

    Private Sub butSendEmail_Click(sender As Object, e As EventArgs) Handles butSendEmail.Click

    End Sub

End Class

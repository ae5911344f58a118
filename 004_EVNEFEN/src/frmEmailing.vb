' Lets the user tick families and email each ticked family a subject, a message and an optional
' PDF, and can also send to the partner's address. Families are loaded once into dtFamilyList,
' which is the grid's data source. Its PrintStatement column is the shared selection flag: saved
' lists, activity queries, class/week/date filters and Select All all write it, and SendEmail
' reads it. SendEmail records each outcome in Message, which butRetryEmails uses to re-tick rows.
' butSetasDefault writes the current ticks back to the ListFamily table. Load runs InitFamilyTable
' before LoadList and attaches ListChanged last, because the handler walks the grid's bound rows.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Imports System.ComponentModel

Public Class frmEmailing

    Private dFromDate As Date
    Private dToDate As Date
    Private rpt As crtFamilyStatements
    Private conn As MySqlConnection
    ''' <summary>
    ''' Holds the attachment path chosen in butPDFs_Click, or the marker text "No Attachment
    ''' Required" once SendEmail has been told to send without a file.
    ''' </summary>
    Private strPDFfilePath As String
    ''' <summary>
    ''' LoadList adds the tables "List" and "ListFamily" to this set, and other methods look them up
    ''' by those names.
    ''' </summary>
    Private dsLists As New DataSet
    Private dtListTypes As New DataTable
    ''' <summary>
    ''' The same table object as dsLists.Tables("ListFamily"), so rows that butSetasDefault adds or
    ''' deletes through dsLists are the rows its adapter later saves.
    ''' </summary>
    Private dtSelectedFamilies As New DataTable
    ''' <summary>
    ''' One row per family, bound to the grid; PrintStatement marks who gets the email and Message
    ''' holds the send result.
    ''' </summary>
    Private dtFamilyList As DataTable

    Private Sub frmEmailing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtActivitySince.Visible = False
        lblSince.Visible = False
        butRefreshSelection.Visible = False
        Me.Top = 0
        Me.Width = 1150
        ' The height is taken from the parent form's client area minus 160 pixels, so the form
        ' needs a parent form when it loads.
        Me.Height = Me.ParentForm.ClientSize.Height - 160

        progbarUpdate.Visible = False
        ' Setting this text raises txtYearWeek_TextChanged, which fills lblDisplayDates for the
        ' current week.
        txtYearWeek.Text = clsYearWeekDates.GetYWFromDate(Today)
        dtpByDate.Value = Today.ToString("dd/MM/yyyy")
        dtpByDate.Visible = False
        cmbClasses.Visible = False
        butRefresh.Visible = False
        For Each rw As DataGridViewRow In DgvFamilies.Rows
            rw.Cells!PrintStatement.Value = False
        Next

        ' Uses an empty subject when the centre name is Nothing.
        txtSubject.Text = If(clsCentreDetails.CentreName, "")
        InitFamilyTable()
        LoadList()

        AddHandler cmbList.SelectedValueChanged, AddressOf ListChanged
    End Sub

    Private Sub InitFamilyTable()

        ' Returns one row per visible child, so a family with three visible children comes back
        ' three times and a family with no visible child is left out.
        Dim sql = "Select f.ID, f.FamilyGuid, f.GuardiansSurname, f.GuardiansFirstName, f.Email,  f.Email2, IncludeEmail2,
                                f.PrintStatement, concat_ws(' ',c.FirstName, c.Surname) as ChildName  
                                From Families as f
                                    Inner Join Children as c On f.FamilyGuid = c.FamilyGuid
                                Where c.Visible = True 
                            Order By f.GuardiansSurname, f.GuardiansFirstName "
        Dim dt As DataTable = Vars.gblDBConnector.GetDataTable(sql)

        ' Built by hand rather than from the query, because ListGuid, Message and the joined
        ' Children text do not come straight from the database.
        dtFamilyList = New DataTable
        dtFamilyList.Columns.Add("ID", GetType(Long))
        dtFamilyList.Columns.Add("ListGuid", GetType(String))
        dtFamilyList.Columns.Add("FamilyGuid", GetType(String))
        dtFamilyList.Columns.Add("GuardiansSurname", GetType(String))
        dtFamilyList.Columns.Add("GuardiansFirstName", GetType(String))
        dtFamilyList.Columns.Add("Email", GetType(String))
        dtFamilyList.Columns.Add("Email2", GetType(String))
        dtFamilyList.Columns.Add("IncludeEmail2", GetType(Boolean))
        dtFamilyList.Columns.Add("PrintStatement", GetType(Boolean))
        dtFamilyList.Columns.Add("Message", GetType(String))
        dtFamilyList.Columns.Add("Children", GetType(String))

        ' Collapses the child rows into one row per family, with groups in the order their first
        ' rows appear, so the surname sort survives. Example: rows for one FamilyGuid with
        ' children "Ann Lee" and "Tom Lee" become one row with Children "Ann Lee, Tom Lee".
        For Each g In dt.AsEnumerable().GroupBy(Function(r) r("FamilyGuid"))
            ' A group always has at least one row, so this never yields Nothing; the family fields
            ' are taken from its first child row.
            Dim row = g.FirstOrDefault()

            Dim nr As DataRow = dtFamilyList.NewRow
            nr!ID = row!ID
            nr!FamilyGuid = row("FamilyGuid")
            nr!ListGuid = ""
            nr!GuardiansSurname = row!GuardiansSurname
            nr!GuardiansFirstName = row!GuardiansFirstName
            nr!Email = row!Email
            nr!Email2 = row!Email2
            nr!IncludeEmail2 = row!IncludeEmail2
            ' Every family starts unticked, whatever the database column held.
            nr!PrintStatement = False

            nr!Children = String.Join(", ", g.Select(Function(r2) r2("ChildName")))

            dtFamilyList.Rows.Add(nr)
        Next

        ' The grid shows only its designer columns, and later code reads cells by name (ID,
        ' FamilyGuid, EMail, PrintStatement, Message), so those columns must exist.
        DgvFamilies.AutoGenerateColumns = False
        DgvFamilies.DataSource = dtFamilyList

    End Sub

    Private Sub butSelect_Click(sender As Object, e As EventArgs) Handles butSelect.Click

        Dim checked As Boolean
        ' The button caption itself stores the toggle state.
        If butSelect.Text = "Select All" Then
            butSelect.Text = "Deselect All"
            checked = True
        Else
            butSelect.Text = "Select All"
            checked = False
        End If
        For Each rw As DataGridViewRow In DgvFamilies.Rows
            If Not checked OrElse
               rw.Cells!EMail.Value > Nothing AndAlso
                rw.Cells!EMail.Value.ToString.IndexOf("@") > 0 AndAlso
                rw.Cells!EMail.Value.ToString.IndexOf(".") > 0 Then
                rw.Cells!PrintStatement.Value = checked
            End If
        Next
    End Sub

    Private Sub butPDFs_Click(sender As Object, e As EventArgs) Handles butPDFs.Click
        ' Let me user select the PDF's to attach 

        Dim fileDialog As OpenFileDialog

        fileDialog = New OpenFileDialog With {
            .Filter = "Pdf Files (*.pdf)|*.pdf",
            .CheckFileExists = True
        }
        ' Both statements after Then belong to the single-line If, so a cancelled dialog keeps the
        ' previous path and label.
        If fileDialog.ShowDialog() = DialogResult.OK Then strPDFfilePath = fileDialog.FileName : lblFile.Text = strPDFfilePath
        fileDialog.Dispose()

    End Sub

    ''' <summary>
    ''' Empties the report selection table, then inserts each ticked row's ID with today's date and
    ''' 0.
    ''' </summary>
    Private Sub FillReportSelectionTable()
        'Add the children selected to the temp table in the database
        FamiliesTableAdapter.DeleteReportSelection()

        ' Add Selected Families
        Dim rw As DataGridViewRow
        For Each rw In DgvFamilies.Rows
            If rw.Cells!PrintStatement.Value = True Then
                FamiliesTableAdapter.InsertIntoReportSelection(Now.Date, 0, rw.Cells!ID.Value)
            End If
        Next
    End Sub

    Private Sub butEmail_Click(sender As Object, e As EventArgs) Handles butEmail.Click
        SendEmail()
    End Sub

    Sub SendEmail()
        'create PDF file and email to parents
        Dim intRow As Int32
        Dim blnSentOK As Boolean = False

        ' Trim treats Nothing as "", so a form with no file chosen also prompts. Answering Yes
        ' stores the marker text, so later sends from this form skip the question.
        If Trim(strPDFfilePath) = "" Then
            If MsgBox("Are you sure you want to email without any attachment?", vbYesNo, "Warning") = MsgBoxResult.No Then
                Exit Sub
            Else
                strPDFfilePath = "No Attachment Required"
            End If
        End If

        ' The marker text skips the file check; any other non-blank path must exist on disk.
        If strPDFfilePath <> "No Attachment Required" AndAlso
            Trim(strPDFfilePath) <> "" AndAlso
            Not File.Exists(strPDFfilePath) Then
            MsgBox("Please attach a valid file to send")
            Exit Sub
        End If

        progbarUpdate.Visible = True
        progbarUpdate.Value = 0
        ' The bar counts every family row, ticked or not, because it is advanced once per loop
        ' pass.
        progbarUpdate.Maximum = dtFamilyList.Rows.Count
        For Each row As DataRow In dtFamilyList.Rows
            intRow += 1
            progbarUpdate.Increment(1)

            ' A DBNull flag is treated as unticked instead of being cast to Boolean.
            If Not IsDBNull(row!PrintStatement) AndAlso row!PrintStatement Then

                Dim sendOK As Boolean = False
                Dim toEmail As String = LCase(row!Email.ToString)
                If toEmail.Length > 0 Then
                    ' This only needs an "@" anywhere, which is looser than the Select All check.
                    ' Example: "x@y" passes here.
                    If InStr(toEmail, "@", CompareMethod.Text) <> 0 Then sendOK = True
                End If

                If sendOK Then
                    Dim _Port As Integer = If(clsCentreDetails.EmailOutgoingPort > 0, clsCentreDetails.EmailOutgoingPort, Nothing)

                    ' Always passes a one-element attachment array, holding either the file path
                    ' or the marker text.
                    SendMail(clsCentreDetails.EmailAddress, toEmail, txtSubject.Text, txtMessage.Text, {strPDFfilePath}, New String() {})
                    ' Set as soon as SendMail returns. butRetryEmails treats any other non-empty
                    ' Message as needing a retry.
                    row!Message = "Sent"
                End If

                ' The partner address is tried only when the checkbox is on and the family's
                ' IncludeEmail2 flag passes BoolCheck. A successful partner send overwrites
                ' Message with "Sent x2", even when the first address was skipped.
                If chkIncludePartnersEmail.Checked Then
                    sendOK = False
                    If BoolCheck(row!IncludeEmail2) Then
                        Dim toEmail2 As String = LCase(row!Email2.ToString)
                        If toEmail2.Length > 0 Then
                            If InStr(toEmail2, "@", CompareMethod.Text) <> 0 Then sendOK = True
                        End If

                        If sendOK Then
                            SendMail(clsCentreDetails.EmailAddress, toEmail2, txtSubject.Text, txtMessage.Text, {strPDFfilePath}, New String() {})
                            row!Message = "Sent x2"
                        End If
                    End If
                End If
            End If
        Next
        progbarUpdate.Visible = False
        If blnSentOK Then
            butRetryEmails.Visible = True
        Else
            butRetryEmails.Visible = False
        End If

        MsgBox("Thank you very much, its all over.")
    End Sub

    ''' <summary>
    ''' Prepends five spaces to descriptions of entry types 4 and 9, and renames a few of them first
    ''' so the Trim comparison sees the raw text. It then copies the first positive value among
    ''' HoursAfter, HoursBefore and HoursVac into Hours. Example: After 0, Before 3.5, Vac 2 gives
    ''' Hours 3.5, and a still-null Hours becomes 0.
    ''' </summary>
    Private Sub ProcessEnrolmentID(dt As dsReports.dtFamilyStatementLargeDataTable)
        'add two spaces to EntryType 4 and 9
        For Each row As dsReports.dtFamilyStatementLargeRow In dt.Rows
            If Not row.IsEntryTypeNull AndAlso row.EntryType = 4 Then
                If Trim(row.Description.ToString) = "Weekly CCB" Then row.Description = "Weekly Childcare Benefit"
                row.Description = "     " & row.Description
            ElseIf Not row.IsEntryTypeNull AndAlso row.EntryType = 9 Then
                If Trim(row.Description.ToString) = "Weekly CCR" OrElse Trim(row.Description.ToString) = "CCR Payment" Then row.Description = "Weekly Childcare Rebate"
                row.Description = "     " & row.Description
            End If
            If Not row.IsHoursAfterNull AndAlso row.HoursAfter > 0 Then
                row.Hours = row.HoursAfter
            ElseIf Not row.IsHoursBeforeNull AndAlso row.HoursBefore > 0 Then
                row.Hours = row.HoursBefore
            ElseIf Not row.IsHoursVacNull AndAlso row.HoursVac > 0 Then
                row.Hours = row.HoursVac
            End If
            If row.IsHoursNull Then row.Hours = 0
        Next
    End Sub

    Private Sub PrintReport(strPDFPath As String)

        Dim DiskOpts As New DiskFileDestinationOptions
        Dim FormatTypeOpts As New PdfRtfWordFormatOptions

        ' This folder is created whether or not strPDFPath lies inside it.
        If Not Directory.Exists("C:\KMReportOutput") Then
            Directory.CreateDirectory("C:\KMReportOutput")
        End If

        DiskOpts.DiskFileName = strPDFPath
        With rpt.ExportOptions
            .ExportDestinationType = ExportDestinationType.DiskFile
            .ExportFormatType = ExportFormatType.PortableDocFormat
            .DestinationOptions = DiskOpts
            .FormatOptions = FormatTypeOpts
        End With

        ' Export errors are shown and then swallowed, so the caller carries on.
        Try
            rpt.Export()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the table to the console as tab-separated text, with a header line of column names
    ''' followed by one line per row.
    ''' </summary>
    Private Sub PrintTable(ByVal tbl As DataTable)
        Dim buffer As String = ""

        For Each col As DataColumn In tbl.Columns
            buffer = buffer & col.ColumnName & vbTab
        Next
        Console.WriteLine(buffer)

        For Each row As DataRow In tbl.Rows
            buffer = ""
            For Each col As DataColumn In tbl.Columns : buffer = buffer & row.Item(col.Ordinal) & vbTab : Next
            Console.WriteLine(buffer)
        Next
    End Sub

    Private Sub LogEmail(FamName As String, email As String)
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        Dim strSql As String

        ' The \/ escapes write literal slashes whatever the culture's date separator is. The name
        ' and address are bound as parameters.
        strSql = "Insert into LogFile (LOGTYPE,LOGNAME,EMAILADDRESS,LOGDATE) values(2,@LogName,@EmailAddress,'" & Now.ToString("yyyy\/MM\/dd HH:mm:ss") & "')"
        Try
            cmd.Connection = cn
            cmd.CommandText = strSql
            cmd.Parameters.AddWithValue("@LogName", FamName)
            cmd.Parameters.AddWithValue("@EmailAddress", email)
            cn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        Finally
            cn.Close()
            cn.Dispose()
        End Try
    End Sub

    Private Sub LoadList()
        Using cn = New MySqlConnection(gblConnectionString)
            cn.Open()
            Using daListTypes As New MySqlDataAdapter("Select * From List Where Type = 3 ", cn)
                Using cb = New MySqlCommandBuilder(daListTypes)
                    ' FillSchema gives dtListTypes the List columns first, so the three built-in
                    ' entries can be added before Fill appends the stored Type 3 lists. The combo
                    ' then lists None, [Attended] and [Activity] ahead of the saved lists.
                    Dim tbl = daListTypes.FillSchema(dtListTypes, SchemaType.Mapped)
                    Dim r As DataRow

                    r = tbl.NewRow
                    ' Three-character keys mark the built-in entries. ListChanged and
                    ' butSetasDefault treat only keys longer than three characters as stored
                    ' lists.
                    r!ListGuid = "000"
                    r!Name = "None"
                    dtListTypes.Rows.Add(r)

                    r = tbl.NewRow
                    r!ListGuid = "111"
                    r!Name = "[Attended]"
                    dtListTypes.Rows.Add(r)

                    r = tbl.NewRow
                    r!ListGuid = "222"
                    r!Name = "[Activity]"
                    dtListTypes.Rows.Add(r)

                    daListTypes.Fill(dtListTypes)
                    dtListTypes.TableName = "List"
                    dsLists.Tables.Add(dtListTypes)
                End Using
            End Using

            ' All list memberships are read once here, so later membership lookups are in-memory
            ' and do not see database changes made after the form loaded.
            Using daList As New MySqlDataAdapter("Select * From ListFamily ", cn)
                Using cb = New MySqlCommandBuilder(daList)
                    dtSelectedFamilies.TableName = "ListFamily"
                    daList.Fill(dtSelectedFamilies)
                    dsLists.Tables.Add(dtSelectedFamilies)
                End Using
            End Using
        End Using
        ' Binding picks the first entry, None; ListChanged is not attached yet, so this selection
        ' does not run it.
        cmbList.DataSource = dsLists.Tables("List")
        cmbList.DisplayMember = "Name"
        cmbList.ValueMember = "ListGuid"

    End Sub

    Private Sub ListChangedx(sender As Object, e As EventArgs)

        butRetryEmails.Visible = False
        txtActivitySince.Visible = False
        lblSince.Visible = False
        butRefresh.Visible = False
        ' DataSource is dtFamilyList, reached by late binding, so these edits change the table
        ' behind the grid directly.
        For Each row As DataRow In DgvFamilies.DataSource.Rows
            row!PrintStatement = False
        Next

        If cmbList.SelectedItem IsNot Nothing Then
            Dim drv = CType(cmbList.SelectedItem, DataRowView)

            ' None
            If drv!ListGuid > "000" Then

                Dim ListGuid = drv!ListGuid.ToString
                ' Filters the cached ListFamily rows for the chosen list and compares their
                ' FamilyGuids as strings with each family row.
                Dim rows = dsLists.Tables("ListFamily").Select($"ListGuid = '{ListGuid}'")

                Dim members = rows.Select(Function(row) $"{row!FamilyGuid}").ToList()

                For Each row As DataRow In DgvFamilies.DataSource.Rows
                    row!PrintStatement = members.Contains(row!FamilyGuid)
                Next

            ElseIf drv!ListGuid = "111" Then

                Dim strActivitySinceYW = ""
                strActivitySinceYW = clsYearWeekDates.AddToYearWeek(clsCentreDetails.CentreYearWeek, -13)
                txtActivitySince.Text = strActivitySinceYW

                Dim rows = Vars.gblDBConnector.GetDataTable($"select distinct FamilyGuid from AccountTransactions where EntryType = 2 And yearweek yearweek >= '{strActivitySinceYW}'").AsEnumerable().Select(Function(row) $"{row!FamilyGuid}").ToList()
                For Each row As DataRow In DgvFamilies.DataSource.Rows
                    row!PrintStatement = rows.Contains(row!FamilyGuid)
                Next

            ElseIf drv!ListGuid = "222" Then

                Dim strActivitySinceYW = ""
                strActivitySinceYW = clsYearWeekDates.AddToYearWeek(clsCentreDetails.CentreYearWeek, -13)
                txtActivitySince.Text = strActivitySinceYW


            End If
        End If

        DgvFamilies.Refresh()


    End Sub

    ''' <summary>
    ''' Runs on every combo change. It clears all ticks first, so each choice starts from an empty
    ''' selection, then ticks families by the chosen entry.
    ''' </summary>
    Private Sub ListChanged(sender As Object, e As EventArgs)

        butRetryEmails.Visible = False
        For Each row As DataRow In DgvFamilies.DataSource.Rows
            row!PrintStatement = False
        Next

        If cmbList.SelectedItem IsNot Nothing Then
            Dim drv = CType(cmbList.SelectedItem, DataRowView)

            ' None
            If drv!ListGuid = "000" Then

                For Each row As DataRow In DgvFamilies.DataSource.Rows
                    row!PrintStatement = False
                Next

                ' Retrieve the Selected List
            ElseIf drv!ListGuid.ToString.Length > 3 Then

                Dim ListGuid = drv!ListGuid.ToString
                Dim rows = dsLists.Tables("ListFamily").Select($"ListGuid = '{ListGuid}'")

                Dim members = rows.Select(Function(row) $"{row!FamilyGuid}").ToList()

                For Each row As DataRow In DgvFamilies.DataSource.Rows
                    row!PrintStatement = members.Contains(row!FamilyGuid)
                Next

            ElseIf drv!ListGuid = "111" Then

                Dim strActivitySinceYW = ""
                ' The start week comes from passing the centre's current year-week and an offset
                ' of -13 to AddToYearWeek, and it is shown in txtActivitySince.
                strActivitySinceYW = clsYearWeekDates.AddToYearWeek(clsCentreDetails.CentreYearWeek, -13)
                txtActivitySince.Text = strActivitySinceYW

                ' [Attended] ticks families with an EntryType 2 transaction from the start week
                ' on; the week is placed in the SQL as a quoted literal.
                Dim rows = Vars.gblDBConnector.GetDataTable($"select distinct FamilyGuid from AccountTransactions where EntryType = 2 And yearweek >= '{strActivitySinceYW}'").AsEnumerable().Select(Function(row) $"{row!FamilyGuid}").ToList()
                For Each row As DataRow In DgvFamilies.DataSource.Rows
                    row!PrintStatement = rows.Contains(row!FamilyGuid)
                Next

            ElseIf drv!ListGuid = "222" Then
                'Activity Since

                Dim strActivitySinceYW = ""
                strActivitySinceYW = clsYearWeekDates.AddToYearWeek(clsCentreDetails.CentreYearWeek, -13)
                txtActivitySince.Text = strActivitySinceYW

                ' Only [Activity] shows the start-week box and butRefresh, so the user can rerun
                ' the query from another week.
                txtActivitySince.Visible = True
                butRefresh.Visible = True

                ' Unlike [Attended], any entry type counts here.
                Dim rows = Vars.gblDBConnector.GetDataTable($"select distinct FamilyGuid from AccountTransactions where yearweek >= '{strActivitySinceYW}' ").AsEnumerable().Select(Function(row) $"{row!FamilyGuid}").ToList()
                For Each row As DataRow In DgvFamilies.DataSource.Rows
                    row!PrintStatement = rows.Contains(row!FamilyGuid)
                Next
            End If
        End If

        ' Repaints the grid so the changed ticks show.
        DgvFamilies.Refresh()
    End Sub

    ''' <summary>
    ''' Saves the ticks as the membership of the chosen stored list; built-in entries
    ''' (three-character keys) are skipped. Example: the list holds A and B and the grid ticks B and
    ''' C, so A's rows are deleted, a row for C is added and B is left alone.
    ''' </summary>
    Private Sub butSetasDefault_Click(sender As Object, e As EventArgs) Handles butSetasDefault.Click

        progbarUpdate.Visible = True
        progbarUpdate.Value = 0
        progbarUpdate.Maximum = DgvFamilies.Rows.Count

        Dim ListGuid As String
        Try
            If cmbList.SelectedItem IsNot Nothing Then
                Dim drv As DataRowView = cmbList.SelectedItem
                ListGuid = drv!ListGuid
                If ListGuid.Length > 3 Then
                    With DgvFamilies
                        Dim id As Object
                        Dim dr As DataRowView
                        Dim rw As DataGridViewRow
                        For Each rw In .Rows
                            id = rw.Cells!FamilyGuid.Value
                            dr = rw.DataBoundItem
                            ' look for this in the data table 
                            If Not dr Is Nothing Then

                                ' Select skips rows already marked deleted, so a family removed
                                ' earlier in this loop is treated as absent.
                                Dim rows As DataRow() = dsLists.Tables("ListFamily").Select("FamilyGuid = '" & dr!FamilyGuid & "' and ListGuid = '" & ListGuid & "'")
                                If rows.Length > 0 Then
                                    If Not rw.Cells!PrintStatement.Value Then
                                        For Each row As DataRow In rows
                                            row.Delete()
                                        Next
                                    End If
                                Else
                                    ' not Found
                                    If rw.Cells!PrintStatement.Value Then
                                        Dim newrow As DataRow = dsLists.Tables("ListFamily").NewRow
                                        newrow!FamilyGuid = rw.Cells!FamilyGuid.Value.ToString
                                        newrow!ListGuid = ListGuid
                                        ' Each new membership row gets a fresh GUID as its
                                        ' ListFamilyGuid.
                                        newrow!ListFamilyGuid = Guid.NewGuid.ToString
                                        dsLists.Tables("ListFamily").Rows.Add(newrow)
                                    End If
                                End If
                            End If
                            progbarUpdate.Value += 1
                        Next
                    End With

                    ' Save the Changes to the List
                    Using cn = New MySqlConnection(gblConnectionString)
                        cn.Open()

                        Using daList As New MySqlDataAdapter("Select * From ListFamily", cn)
                            Using cb = New MySqlCommandBuilder(daList)
                                dtSelectedFamilies.TableName = "ListFamily"
                                ' Update sends only the added and deleted rows, using commands the
                                ' command builder derives from the ListFamily select.
                                daList.Update(dtSelectedFamilies)
                            End Using
                        End Using
                    End Using

                End If
            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
        ' Runs after both success and a caught error, so the bar is always hidden again.
        progbarUpdate.Visible = False
    End Sub

    Private Sub frmFamilyStatements_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' With a single combo entry, the list controls are hidden and the user is pointed to list
        ' management.
        If cmbList.Items.Count = 1 Then
            butSetasDefault.Visible = False
            cmbList.Visible = False
            MsgBox("You can select individuals each time or Create a list" & vbNewLine &
            "To Create a new List to go Setting - Manage Lists", vbOKOnly, "Save Time - Try Using a Set List")

        End If
    End Sub

    Private Sub btnPrintSelected_Click(sender As Object, e As EventArgs) Handles btnPrintSelected.Click
        Dim crt As New crtSelectedList
        Dim view As DataView = New DataView(dtFamilyList)

        ' Copies only the ticked families into a new table for the report.
        view.RowFilter = "PrintStatement = True"
        Dim dtSelected As DataTable = view.ToTable()

        crt.SetDataSource(dtSelected)
        ' The single quotes make the heading a string literal in the Crystal formula.
        crt.DataDefinition.FormulaFields.Item("ReportHeading").Text = "'Families Selected for Emailing'"

        Dim frmRep As New frmReportsViewer(crt, "Selected List")
        frmRep.Show()
    End Sub

    Private Sub butRetryEmails_Click(sender As Object, e As EventArgs) Handles butRetryEmails.Click
        For Each rw As DataGridViewRow In DgvFamilies.Rows
            If Not IsNothing(rw.Cells!Message.Value) Then
                ' Any non-empty message other than exactly "Sent" or "Sent x2" counts as
                ' needing a retry.
                If dbNullCheck(rw.Cells!Message.Value.ToString) > "" AndAlso rw.Cells!Message.Value <> "Sent" AndAlso rw.Cells!Message.Value <> "Sent x2" Then
                    rw.Cells(4).Value = True
                Else
                    rw.Cells(4).Value = False
                End If
            Else
                rw.Cells(4).Value = False
            End If
            ' Messages are cleared so the next SendEmail run records fresh results.
            rw.Cells!Message.Value = ""

        Next
        butRetryEmails.Visible = False
    End Sub

    Private Sub butRefresh_Click(sender As Object, e As EventArgs) Handles butRefresh.Click
        Dim strActivitySinceYW = ""

        ' A start that sorts below "1827" as text is replaced before validation. Example: "1750"
        ' becomes "1827", but "19" sorts above "1827" and is kept for ValidateYearWeek to judge.
        If txtActivitySince.Text < "1827" Then txtActivitySince.Text = "1827"
        strActivitySinceYW = txtActivitySince.Text
        If Not clsYearWeekDates.ValidateYearWeek(strActivitySinceYW) Then
            MsgBox("Not a Valid Week Number", vbOKOnly, "Week Number")
            Exit Sub
        End If
        For Each row As dsReports.FamiliesRow In DsReports.Families.Rows
            row.PrintStatement = False
        Next

        Dim dtActivity As New DataTable
        Using cn = New MySqlConnection(gblConnectionString)
            ' Unlike the combo queries, the start week is passed as a parameter.
            Using da As New MySqlDataAdapter("select distinct FamilyGuid from AccountTransactions where yearweek >= @YearWeek ", cn)
                da.SelectCommand.Parameters.AddWithValue("@YearWeek", strActivitySinceYW)
                da.Fill(dtActivity)
            End Using
        End Using
        Dim rows = dtActivity.AsEnumerable().Select(Function(row) $"{row!FamilyGuid}").ToList()
        For Each row As DataRow In DgvFamilies.DataSource.Rows
            ' Ticks families with any transaction from the chosen week on; other families are
            ' unticked.
            row!PrintStatement = rows.Contains(row!FamilyGuid)
        Next

    End Sub

    Private Sub chkByClass_CheckedChanged(sender As Object, e As EventArgs) Handles chkByClass.CheckedChanged
        butSelect.Visible = Not chkByClass.Checked
        butSetasDefault.Visible = Not chkByClass.Checked
        cmbList.Visible = Not chkByClass.Checked
        cmbClasses.Visible = chkByClass.Checked
        ' When a week or date option is already chosen, the list and Select All controls stay
        ' hidden whatever the checkbox says.
        If rbByWeek.Checked Or rbByDate.Checked Then
            butSelect.Visible = False
            butSetasDefault.Visible = False
            cmbList.Visible = False
        End If
        If chkByClass.Checked Then
            ' The classes are reloaded and rebound every time the box is checked.
            Dim sql As String = "Select ClassificationsGuid as ClassGuid, Name From Classifications Where TypeID = 1 and Visible = True Order by Name"
            Dim tblClasses As DataTable = Vars.gblDBConnector.GetDataTable(sql)

            cmbClasses.DataSource = tblClasses
            cmbClasses.DisplayMember = "Name"
            cmbClasses.ValueMember = "ClassGuid"
        End If
    End Sub
    Private Sub RefreshGrid()
        ' Put together where statement
        Dim strClassSelection As String = ""
        Dim strYearWeek As String = ""
        Dim strByDate As String = ""
        Dim strTransDate As String = ""
        Dim CGuid As Object
        ' CGuid stays Nothing when no class is chosen, and is then bound as DBNull.Value.
        If cmbClasses.SelectedIndex > -1 And chkByClass.Checked Then
            CGuid = cmbClasses.SelectedValue
            strClassSelection = " Classifications.ClassificationsGUID = @ClassGuid "
        End If

        If rbByWeek.Checked Then
            strYearWeek = " AccountTransactions.YearWeek = @YearWeek "
        End If

        If rbByDate.Checked Then
            Dim strSqlDate As String = SqlDate(dtpByDate.Value)
            ' In date mode, Transdate joins the select list, so DISTINCT also separates rows by
            ' date.
            strTransDate = " AccountTransactions.Transdate, "
            strByDate = String.Format(" AccountTransactions.Transdate = {0} ", strSqlDate)
        End If

        ' Concatenate strings as necessary
        If rbByWeek.Checked And strClassSelection.Length > 0 Then strYearWeek = " and " & strYearWeek
        If rbByDate.Checked And (strClassSelection.Length > 0 Or strYearWeek.Length > 0) Then strByDate = " and " & strByDate
        ' The trailing " and " goes on strYearWeek because that piece is placed last in the WHERE,
        ' right before the fixed EntryType test. Example: class plus week gives "class =
        ' @ClassGuid and YearWeek = @YearWeek and EntryType = 2"; date only gives "Transdate = ...
        ' and EntryType = 2".
        If (strByDate.Length + strClassSelection.Length + strYearWeek.Length) > 0 Then strYearWeek = strYearWeek & " and "

        ' Prepare the Sql Statement 
        Dim sqlAttendance As String = String.Format(" SELECT DISTINCT AccountTransactions.YearWeek, {0} AccountTransactions.FamilyGUID, AccountTransactions.EntryType, Classifications.Name, Classifications.ClassificationsGUID ", strTransDate) &
                                      " FROM ((Sessions INNER JOIN AccountTransactions On Sessions.SessionsGUID = AccountTransactions.EntryGuid) INNER JOIN Classifications On Sessions.ClassGUID = Classifications.ClassificationsGUID )
                                 Inner Join Children on AccountTransactions.ChildGuid  =  Children.ChildrenGuid " &
                                   String.Format(" WHERE {0} {1} {2}  AccountTransactions.EntryType = 2  and Children.Visible = True ", strClassSelection, strByDate, strYearWeek)

        ' Get the datatable of Selected Families
        Dim dtFamsbyClass As New DataTable
        Using cn = New MySqlConnection(gblConnectionString)
            Using da As New MySqlDataAdapter(sqlAttendance, cn)
                da.SelectCommand.Parameters.AddWithValue("@ClassGuid", If(CGuid, DBNull.Value))
                ' @YearWeek is always bound from txtYearWeek, even when the week filter is off.
                da.SelectCommand.Parameters.AddWithValue("@YearWeek", txtYearWeek.Text)
                da.Fill(dtFamsbyClass)
            End Using
        End Using

        Dim strTest As String = ""
        For Each r In dtFamsbyClass.Rows
            ' Builds a text list such as "'g1','g2'," that the next loop searches with Contains,
            ' so each grid FamilyGuid is matched as a substring.
            strTest &= "'" & r("FamilyGUID") & "',"
        Next

        For Each rw In DgvFamilies.Rows
            Try
                If Not IsNothing(rw.cells("FamilyGuid").Value) Then
                    rw.cells("PrintStatement").value = strTest.Contains(rw.cells("FamilyGuid").value)
                End If
            Catch ex As Exception
                ' An error on one row is shown, and the loop moves on to the next row.
                MsgBox(ex.Message)
            End Try
        Next

    End Sub

    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged
        ' Changing the week clears the class choice. When the week is valid, the label shows the
        ' Monday from GetMondayDateFromYW and the date six days later.
        cmbClasses.SelectedIndex = -1
        If clsYearWeekDates.ValidYearWeek(txtYearWeek.Text) Then
            Dim dMonday = GetMondayDateFromYW(txtYearWeek.Text)
            Dim dFriday As Date
            dFriday = DateAdd(DateInterval.Day, 6, dMonday)
            lblDisplayDates.Text = dMonday & " - " & dFriday
        End If

    End Sub
    Private Sub butRefreshSelection_Click(sender As Object, e As EventArgs) Handles butRefreshSelection.Click
        ' Class mode needs either a week or a date before the grid can be refreshed.
        If chkByClass.Checked AndAlso Not (rbByWeek.Checked Or rbByDate.Checked) Then
            MessageBox.Show("Week Number or Date Required")
            Exit Sub
        End If

        RefreshGrid()

    End Sub

    ''' <summary>
    ''' Handles both radio buttons. Week mode shows the week box and label, and any other state
    ''' shows the date picker; selection then comes from butRefreshSelection, so Select All is
    ''' hidden.
    ''' </summary>
    Private Sub rbByWeek_CheckedChanged(sender As Object, e As EventArgs) Handles rbByDate.CheckedChanged, rbByWeek.CheckedChanged
        txtYearWeek.Visible = rbByWeek.Checked
        lblDisplayDates.Visible = rbByWeek.Checked
        dtpByDate.Visible = Not rbByWeek.Checked
        butRefreshSelection.Visible = True
        butSelect.Visible = False
    End Sub

End Class

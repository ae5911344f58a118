' Builds a new Access .ACCDB file through DAO with four fixed tables, then copies MySQL rows for a
' chosen year-week range into the tables the user ticks. The create button makes the file, then
' calls CreateNewTable once per table and AddField once per column; each call opens the file
' exclusively and closes it again before returning. The export group is only made visible after
' that build succeeds, and each export pass sends a MySQL query plus an Access select to
' CopyRecords, which maps rows column by column. The field AccessDBLocation is set by the create
' step and read by every later step, so export writes into the file created earlier in the same
' session.
Imports System.Data.OleDb
Imports System.IO
Imports MySql.Data.MySqlClient

Public Class frmExportDataTables

    ''' <summary>
    ''' Full path of the database file; assigned only in butCreateDB_Click and then used by
    ''' CopyRecords, CreateNewTable and AddField.
    ''' </summary>
    Dim AccessDBLocation As String = ""

    ''' <summary>
    ''' Prefix for the OleDb connection; CopyRecords appends AccessDBLocation to it to form the full
    ''' connection string.
    ''' </summary>
    Dim AccessConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Persist Security Info=False;Data Source="
    Dim dblocation As String
    ''' <summary>
    ''' Set from the text boxes when export starts and used, escaped, in the MySQL filters.
    ''' </summary>
    Dim StartWeek As String
    Dim EndWeek As String
    Dim MySqlTransactions As DataTable

    ''' <summary>
    ''' Default output folder; replaced by whatever the folder dialog returns.
    ''' </summary>
    Dim SelectedFolder = ""
    ''' <summary>
    ''' ProgID passed to CreateObject so CreateNewTable and AddField get a late-bound DAO engine.
    ''' </summary>
    Dim EngineName = "DAO.DBEngine.120"

    Private Sub frmExportDataTables_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting Text raises TextChanged, so lblStartDate is filled as the form loads.
        txtStartYW.Text = "2327"
        ' End week defaults to the centre's current year week, which also fills lblEndDate through
        ' its TextChanged handler.
        txtEndYW.Text = clsCentreDetails.CentreYearWeek

        SelectedFolder = "C:\KMData"
        txtSelectedFolder.Text = CStr(SelectedFolder)
        ' Display-only list; it stays hidden until butDisplayClassifications is clicked.
        ListBoxClassifications.Items.AddRange({"1.  Class Type ", "2.  Religion", "3.  Payment", "4.  Surcharge",
                                              "5.  Booking Category", "6.  Subsidy", "7.  BankName", "8.  Absences",
                                              "9.  Schools", "10. Waiting List Priority", "11. Excursion", "12. Surcharge Credit",
                                              "13. Payment Refund", "14. Suburbs", "15. Immunisation", "16. Age Group", "17. Bond",
                                              "18. Bond Refund", "19. BusRun", "20. Reasons For Session Changes", "21. Additional Fee",
                                              "22. Employee Departments", "23. Child Groups", "24. State Funding"})
    End Sub

    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged
        If Not clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) Then
            ' The message waits until more than three characters are typed, so partial entries
            ' clear the label without a prompt on every keystroke.
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblStartDate.Text = ""
            Exit Sub
        End If
        ' Shows the Monday of the start week; adding zero days leaves it unchanged. CCSPayments
        ' export later reads this label back as a date.
        lblStartDate.Text = DateAdd(DateInterval.Day, 0, DateCheck(GetMondayDateFromYW(txtStartYW.Text)))
    End Sub

    Private Sub txtEndYW_TextChanged(sender As Object, e As EventArgs) Handles txtEndYW.TextChanged
        If Not clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblEndDate.Text = ""
            Exit Sub
        End If
        ' Monday plus six days is the last day of the end week, so the two labels span whole
        ' weeks; for example, a Monday start gives the following Sunday.
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))
    End Sub

    Private Sub butLocation_Click(sender As Object, e As EventArgs) Handles butLocation.Click
        FolderBrowserDialog1.SelectedPath = "C:\KMData"
        ' The dialog result is not checked, so whatever SelectedPath holds after the dialog closes
        ' becomes the output folder.
        FolderBrowserDialog1.ShowDialog()
        SelectedFolder = FolderBrowserDialog1.SelectedPath
        txtSelectedFolder.Text = SelectedFolder

    End Sub

    Private Sub butCreateDB_Click(sender As Object, e As EventArgs) Handles butCreateDB.Click
        If txtNewDBName.Text.Trim.Length = 0 Then
            MessageBox.Show("Filename required for database", "Missing Something?")
            Exit Sub
        End If

        ' The path is folder plus name plus extension; with C:\KMData and the name Export1, this
        ' gives C:\KMData\Export1.ACCDB. The name is not trimmed here, unlike the check above.
        AccessDBLocation = SelectedFolder & "\" & txtNewDBName.Text & ".ACCDB"
        If File.Exists(AccessDBLocation) Then
            Dim r = MessageBox.Show("Would you like to overwrite DB?", "File Exists.", MessageBoxButtons.YesNo)
            ' Any answer other than Yes leaves the existing file untouched and stops.
            If Not r = DialogResult.Yes Then Exit Sub

            My.Computer.FileSystem.DeleteFile(AccessDBLocation)
        End If
        Dim da As New Microsoft.Office.Interop.Access.Dao.DBEngine()
        Try
            ' CreateDatabase returns an open database, which is closed at once so the later
            ' exclusive opens in CreateNewTable and AddField can get the file.
            da.CreateDatabase(AccessDBLocation, ";LANGID=0x0409;CP=1252;COUNTRY=0", Microsoft.Office.Interop.Access.Dao.DatabaseTypeEnum.dbVersion120).Close()
        Catch ex As Exception
            ' A creation failure shows the exception and stops before any table is built.
            MessageBox.Show(ex.ToString())
            Console.Write(ex.Message)
            Console.ReadLine()
            Exit Sub
        End Try
        ' Disabled so the build cannot start twice; it is re-enabled only when the schema build
        ' fails.
        butCreateDB.Enabled = False
        Try
        ' CreateNewTable also adds the key column named after the table, here
        ' AccountTransactionsGuid; every AddField below then reopens the file to append one
        ' column.
        CreateNewTable("AccountTransactions")
        AddField("UserName", "AccountTransactions", ColType.VarChar, 50)
        AddField("ChildGUID", "AccountTransactions", ColType.VarChar, 50)
        AddField("FamilyGUID", "AccountTransactions", ColType.VarChar, 50)
        AddField("ThirdPartyGUID", "AccountTransactions", ColType.VarChar, 50)
        AddField("ThirdPartyAmount", "AccountTransactions", ColType.Currency, 8)
        AddField("CentreGUID", "AccountTransactions", ColType.VarChar, 50)
        AddField("YearWeek", "AccountTransactions", ColType.VarChar, 4)
        AddField("TransDate", "AccountTransactions", ColType.Date, 0)
        AddField("EntryType", "AccountTransactions", ColType.Long, 0)
        AddField("Amount", "AccountTransactions", ColType.Currency, 8)
        AddField("SignedTimeIn", "AccountTransactions", ColType.Date, 0)
        AddField("SignedTimeOut", "AccountTransactions", ColType.Date, 0)
        AddField("SignatureIn", "AccountTransactions", ColType.Memo, 0)
        AddField("SignatureOut", "AccountTransactions", ColType.Memo, 0)
        AddField("SessionHours", "AccountTransactions", ColType.Currency, 8)
        AddField("SessionTimeIN", "AccountTransactions", ColType.Date, 0)
        AddField("SessionTimeOut", "AccountTransactions", ColType.Date, 0)
        AddField("SessionType", "AccountTransactions", ColType.VarChar, 30)
        AddField("SessionName", "AccountTransactions", ColType.VarChar, 50)
        AddField("EligibleForFeeRelief", "AccountTransactions", ColType.Boolean, 0)
        AddField("KFundingScheme", "AccountTransactions", ColType.Boolean, 0)
        AddField("KFundingSchemeAmount", "AccountTransactions", ColType.Currency, 8)
        AddField("Absent", "AccountTransactions", ColType.Boolean, 0)
        AddField("AbsenceReason", "AccountTransactions", ColType.VarChar, 10)
        AddField("AbsenceDocumentHeld", "AccountTransactions", ColType.Boolean, 0)
        AddField("ExcursionGuid", "AccountTransactions", ColType.VarChar, 50)
        AddField("ExcursionCost", "AccountTransactions", ColType.Currency, 8)
        AddField("ExcursionFormReceivedOn", "AccountTransactions", ColType.Date, 8)
        AddField("ExcursionAllocation", "AccountTransactions", ColType.Integer, 0)
        AddField("ExcursionAllocationMax", "AccountTransactions", ColType.Integer, 0)
        AddField("ExcursionAppliedDate", "AccountTransactions", ColType.Date, 0)
        AddField("BookingFormReceivedOn", "AccountTransactions", ColType.Date, 8)
        AddField("BookingAllocation", "AccountTransactions", ColType.Integer, 0)
        AddField("BookingAllocationMax", "AccountTransactions", ColType.Integer, 0)
        AddField("Comments", "AccountTransactions", ColType.VarChar, 200)
        AddField("Description", "AccountTransactions", ColType.VarChar, 75)
        AddField("AutoGenerated", "AccountTransactions", ColType.Boolean, 0)
        AddField("CCSAmount", "AccountTransactions", ColType.Currency, 8)
        AddField("EZIPaymentReference", "AccountTransactions", ColType.VarChar, 100)
        AddField("PreSchool", "AccountTransactions", ColType.VarChar, 30)
        AddField("PreSchoolHours", "AccountTransactions", ColType.Currency, 8)
        AddField("PreSchoolIndicator", "AccountTransactions", ColType.VarChar, 30)
        AddField("FeeGenerated", "AccountTransactions", ColType.Boolean, 0)
        AddField("CreditNoteNo", "AccountTransactions", ColType.Long, 0)
        ' A size of 0 means AddField sets no Size, so this text column keeps DAO's default length.
        AddField("BusRunGuid", "AccountTransactions", ColType.VarChar, 0)
        AddField("EntryGuid", "AccountTransactions", ColType.VarChar, 50)
        AddField("SignInIdentifyName", "AccountTransactions", ColType.VarChar, 200)
        AddField("SignInIdentifyPhone", "AccountTransactions", ColType.VarChar, 50)
        AddField("SignOutIdentifyName", "AccountTransactions", ColType.VarChar, 200)
        AddField("SignOutIdentifyPhone", "AccountTransactions", ColType.VarChar, 50)
        AddField("SignAbsentSignature", "AccountTransactions", ColType.Memo, 0)
        AddField("SignAbsentIdentifyName", "AccountTransactions", ColType.VarChar, 200)
        AddField("SignAbsentIdentifyPhone", "AccountTransactions", ColType.VarChar, 50)
        AddField("KioskAttendanceStatus", "AccountTransactions", ColType.VarChar, 50)
        AddField("KioskBookingStatus", "AccountTransactions", ColType.VarChar, 50)
        AddField("KioskLock", "AccountTransactions", ColType.Boolean, 0)
        AddField("TypeOfCare", "AccountTransactions", ColType.Integer, 0)
        AddField("EnrolmentGuid", "AccountTransactions", ColType.VarChar, 50)
        AddField("LatestAttendanceUploadToGovDate", "AccountTransactions", ColType.Date, 0)
        AddField("LatestPaymentReceivedFromGovDate", "AccountTransactions", ColType.Date, 0)
        AddField("IsEstimatedFeeRelief", "AccountTransactions", ColType.Boolean, 0)
        AddField("GeneralReference", "AccountTransactions", ColType.VarChar, 200)
        AddField("ISCaseID", "AccountTransactions", ColType.VarChar, 30)
        AddField("ISCaseClaimId", "AccountTransactions", ColType.VarChar, 30)
        AddField("ISHours", "AccountTransactions", ColType.Currency, 8)
        AddField("ISEducatorId", "AccountTransactions", ColType.VarChar, 50)
        AddField("ISEducatorName", "AccountTransactions", ColType.VarChar, 100)
        AddField("ISHoursUploadedDate", "AccountTransactions", ColType.Date, 0)
        AddField("CCSAmountEstimated", "AccountTransactions", ColType.Currency, 8)
        AddField("AdditionalFeeGuid", "AccountTransactions", ColType.VarChar, 50)
        AddField("AdditionalFeeAmount", "AccountTransactions", ColType.Currency, 8)

        ' The first log line assigns instead of appending, clearing earlier log text; DoEvents
        ' lets the log repaint during the long build.
        txtLog.Text = "AccountTransactions Table Created" & vbCrLf
        Application.DoEvents()

        CreateNewTable("Bonds")
        AddField("BondsGUID", "Bonds", ColType.VarChar, 50)
        AddField("ChildGUID", "Bonds", ColType.VarChar, 50)
        AddField("FamilyGUID", "Bonds", ColType.VarChar, 50)
        AddField("EntryType", "Bonds", ColType.Long, 0)
        AddField("BondsDate", "Bonds", ColType.Date, 0)
        AddField("Bond", "Bonds", ColType.Currency, 8)
        AddField("Payments", "Bonds", ColType.Currency, 8)
        AddField("BondInvoiceNo", "Bonds", ColType.Long, 0)
        AddField("BondPaymentNo", "Bonds", ColType.Long, 0)
        AddField("BondRefundNo", "Bonds", ColType.Long, 0)
        AddField("Comments", "Bonds", ColType.VarChar, 50)
        AddField("UserName", "Bonds", ColType.VarChar, 50)
        AddField("Visible", "Bonds", ColType.Boolean, 0)

        txtLog.Text &= "Bonds Table Created" & vbCrLf
        Application.DoEvents()

        ' The key column here becomes ChildrenGuid, the same column name the export join reads
        ' from MySQL.
        CreateNewTable("Children")
        AddField("FamilyGuid", "Children", ColType.VarChar, 50)
        AddField("CentreGuid", "Children", ColType.VarChar, 50)
        AddField("CRN", "Children", ColType.VarChar, 20)
        AddField("FirstName", "Children", ColType.VarChar, 50)
        AddField("Surname", "Children", ColType.VarChar, 50)
        AddField("DOB", "Children", ColType.Date, 0)
        AddField("Gender", "Children", ColType.VarChar, 1)
        AddField("IsSchoolAge", "Children", ColType.Boolean, 0)
        AddField("IncludeOnStatement", "Children", ColType.Boolean, 0)
        AddField("PrintLabel", "Children", ColType.Boolean, 0)
        AddField("ReligionGuid", "Children", ColType.VarChar, 50)
        AddField("IndigenousStatus", "Children", ColType.VarChar, 30)
        AddField("Disabilities", "Children", ColType.VarChar, 30)
        AddField("NonEnglishBackground", "Children", ColType.VarChar, 30)
        AddField("ChildServiceClientID", "Children", ColType.VarChar, 20)
        AddField("EnrolmentLastUpdated", "Children", ColType.Date, 0)
        AddField("SchoolGuid", "Children", ColType.VarChar, 50)
        AddField("Visible", "Children", ColType.Boolean, 0)
        AddField("FirstDay", "Children", ColType.Date, 0)
        AddField("LastDay", "Children", ColType.Date, 0)
        AddField("Notes", "Children", ColType.Memo, 0)
        AddField("YTDAbsences", "Children", ColType.Integer, 0)
        AddField("FamilyID", "Children", ColType.Long, 0)
        AddField("ChildEstimatedPercentage", "Children", ColType.Currency, 8)
        AddField("ChildEstimatedHours", "Children", ColType.Currency, 8)
        AddField("IsEligibleForPreSchoolHours", "Children", ColType.Boolean, 0)
        AddField("AdditionalUserCode", "Children", ColType.VarChar, 50)
        AddField("DEComments", "Children", ColType.Memo, 0)

        txtLog.Text &= "Childrens Table Created" & vbCrLf
        Application.DoEvents()

        CreateNewTable("CCSPayments")
        AddField("ClearingDocumentNumber", "CCSPayments", ColType.VarChar, 50)
        AddField("ClearingDocumentDate", "CCSPayments", ColType.Date, 0)
        AddField("FiscalYear", "CCSPayments", ColType.VarChar, 4)
        AddField("AccountBSB", "CCSPayments", ColType.VarChar, 20)
        AddField("AccountNumber", "CCSPayments", ColType.VarChar, 20)
        AddField("AccountName", "CCSPayments", ColType.VarChar, 255)
        AddField("EnrolmentId", "CCSPayments", ColType.VarChar, 50)
        AddField("SessionStartDate", "CCSPayments", ColType.Date, 0)
        AddField("DocumentNumber", "CCSPayments", ColType.VarChar, 50)
        AddField("LineItemNumber", "CCSPayments", ColType.VarChar, 20)
        AddField("ReferenceNumber", "CCSPayments", ColType.VarChar, 70)
        AddField("DatePaid", "CCSPayments", ColType.Date, 0)
        AddField("MainTransactionCode", "CCSPayments", ColType.VarChar, 100)
        AddField("SubTransactionCode", "CCSPayments", ColType.VarChar, 100)
        AddField("GSTCode", "CCSPayments", ColType.VarChar, 100)
        AddField("Amount", "CCSPayments", ColType.Currency, 8)
        AddField("ChildGuid", "CCSPayments", ColType.VarChar, 50)
        AddField("IgnorePayment", "CCSPayments", ColType.Boolean, 0)
        AddField("ClearingReason", "CCSPayments", ColType.VarChar, 100)
        AddField("PaymentStatus", "CCSPayments", ColType.VarChar, 100)

        txtLog.Text &= "CCSPayments Table Created" & vbCrLf
        Application.DoEvents()
        Catch ex As Exception
            txtLog.Text &= ex.Message & vbCrLf
            butCreateDB.Enabled = True
            Exit Sub
        End Try
        butCreateDB.Text = "Complete"
        ' Export controls appear only after all four tables were built.
        GroupBoxUpdate.Visible = True
        ProgressBar1.Visible = True
        lblProgressCounter.Visible = True

    End Sub
    Private Sub butExport_Click(sender As Object, e As EventArgs) Handles butExport.Click
        StartWeek = txtStartYW.Text
        EndWeek = txtEndYW.Text

        txtLog.Clear()
        butExport.Enabled = False
        Dim sql, acsql, table As String
        ' The week strings are escaped before being placed inside quoted literals in the
        ' interpolated SQL.
        Dim safeStartWeek = MySqlHelper.EscapeString(StartWeek)
        Dim safeEndWeek = MySqlHelper.EscapeString(EndWeek)


        If chkTransactions.Checked Then
            table = "AccountTransactions"
            ' YearWeek is text, so BETWEEN compares strings; for four-digit values this matches
            ' numeric order. The Access select only supplies the target schema and any rows
            ' already there.
            sql = $"Select * From AccountTransactions Where YearWeek between '{safeStartWeek}' and '{safeEndWeek}'"
            acsql = "Select * From AccountTransactions "
            CopyRecords(table, acsql, sql)
        End If

        If chkBonds.Checked Then
            table = "Bonds"
            ' Bonds are copied in full, with no week filter.
            sql = "Select * From Bonds "
            acsql = "Select * From Bonds "
            CopyRecords(table, acsql, sql)
        End If

        If chkChildren.Checked Then
            table = "Children"
            ' A child joins to every one of its transactions in range, so DISTINCT keeps one row
            ' per child; a child with five transactions in range is copied once.
            sql = $"SELECT DISTINCT  Children.* FROM Children inner join AccountTransactions on Children.ChildrenGuid = AccountTransactions.ChildGuid 
                               Where            YearWeek between '{safeStartWeek}' and '{safeEndWeek}' 
                               Order by Surname, Firstname "
            acsql = "Select * From Children Order by Surname, Firstname  "
            CopyRecords(table, acsql, sql)
        End If
        If chkCCSPayment.Checked Then
            ' The payment range comes from the date labels, Monday of the start week through
            ' Sunday of the end week, not from the week numbers.
            Dim sd = SqlDate(DateFromStr(lblStartDate.Text))
            Dim ed = SqlDate(DateFromStr(lblEndDate.Text))

            table = "CCSPayments"
            sql = $"Select * From CCSPayments Where DatePaid between {sd} and {ed}"
            acsql = "Select * From CCSPayments"
            CopyRecords(table, acsql, sql)
        End If
        ' The export button stays disabled after the run, so a second export needs the form
        ' reopened.
        butExport.Text = "Complete"
        Application.DoEvents()
        MsgBox($"Export to   {AccessDBLocation}   Complete")
    End Sub
    ''' <summary>
    ''' Copies MySQL rows into the named Access table, matching them by Access column name and
    ''' saving through a command-builder adapter.
    ''' </summary>
    Private Sub CopyRecords(strDataTableName As String, strAccessSelect As String, strMySqlSelect As String)
        Dim dsYardSales As New DataSet

        ' The whole MySQL result is loaded into memory before any Access work starts.
        Dim MySqlDT = Vars.gblDBConnector.GetDataTable(strMySqlSelect)

        ProgressBar1.Value = 0

        Using AccessConnection As New OleDbConnection(AccessConnectionString & AccessDBLocation)
            AccessConnection.Open()
            Using AccessAdapter As New OleDbDataAdapter(strAccessSelect, AccessConnection)
                ' The command builder generates the INSERT that AccessAdapter.Update needs;
                ' without it, Update would have no command for added rows.
                Dim cb = New OleDbCommandBuilder(AccessAdapter)
                ' Fill loads the current Access rows and the table schema into a DataSet table
                ' with the same name, which NewRow then uses.
                AccessAdapter.Fill(dsYardSales, strDataTableName)
                Try
                    ProgressBar1.Minimum = 0
                    ' The maximum is one above the row count, so incrementing once per row never
                    ' exceeds it; with 250 rows, the maximum is 251 and the final value is 250.
                    ProgressBar1.Maximum = MySqlDT.Rows.Count + 1 'My Sql transactions
                    For Each mysqlRow In MySqlDT.Rows
                        ProgressBar1.Value += 1
                        Dim daRow As DataRow = dsYardSales.Tables(strDataTableName).NewRow
                        ' Only columns present in Access are copied, and extra MySQL columns are
                        ' ignored. An Access column missing from the MySQL row makes the Item
                        ' lookup throw, which ends this table's copy.
                        For Each col As DataColumn In dsYardSales.Tables(strDataTableName).Columns
                            daRow.Item(col.ColumnName) = mysqlRow.Item(col.ColumnName)

                        Next
                        dsYardSales.Tables(strDataTableName).Rows.Add(daRow)
                        ' Updating after each row writes it straight away, so rows saved before a
                        ' later failure stay in the file.
                        AccessAdapter.Update(dsYardSales.Tables($"{strDataTableName}"))
                        lblProgressCounter.Text = ProgressBar1.Value
                        Application.DoEvents()
                    Next
                    AccessAdapter.Update(dsYardSales.Tables($"{strDataTableName}"))
                Catch ex As Exception
                    ' An error stops the remaining rows of this table only; the Copied line below
                    ' is still logged.
                    txtLog.Text &= ex.Message & vbCrLf

                End Try

            End Using
        End Using
        txtLog.Text &= $"{strDataTableName} Copied" & vbCrLf
        Application.DoEvents()
    End Sub


    Private Sub CreateNewTable(ByVal tblName As String)
        Try

            ' Workspace 0 of the late-bound engine; the True argument opens the file exclusively.
            Dim da As DAO.Workspace = DirectCast(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)
            Dim db As DAO.Database = da.OpenDatabase(AccessDBLocation, True)
            Dim TDF As DAO.TableDef = Nothing
            Try
                With db
                    Try
                        ' Looking up a missing table throws; that is swallowed and leaves TDF as
                        ' Nothing, so an existing table is left unchanged.
                        TDF = db.TableDefs(tblName)
                    Catch ex As Exception

                    End Try

                    If TDF Is Nothing Then
                        TDF = db.CreateTableDef(tblName)
                        Dim fld As DAO.Field = Nothing
                        ' The key column name is the table name plus Guid; for example, Bonds
                        ' gives BondsGuid.
                        fld = TDF.CreateField($"{tblName}Guid", DAO.DataTypeEnum.dbText)
                        fld.Required = False
                        TDF.Fields.Append(fld)

                        Dim idx As DAO.Index = TDF.CreateIndex("PrimaryKey")
                        ' The index gets its own field object that refers to the key column by
                        ' name, and Primary makes it the table's primary key.
                        idx.Fields.Append(TDF.CreateField($"{tblName}Guid"))
                        idx.Primary = True
                        TDF.Indexes.Append(idx)
                        ' Appending to TableDefs is the step that saves the new table into the
                        ' file.
                        db.TableDefs.Append(TDF)
                    End If
                End With

            Catch ex As Exception
                ' The rethrow reaches the outer catch, so a failure shows two messages and the
                ' table is not created. The outer catch passes it on, which stops the create
                ' handler.
                MsgBox(ex.Message & vbCrLf & ex.InnerException?.ToString(), MsgBoxStyle.OkOnly, "")
                Throw
            Finally
                ' Closing here releases the exclusive lock, which the next AddField needs to open
                ' the file.
                db.Close()
                da.Close()
            End Try
        Catch ex As Exception
            ' This same message is shown for any failure, including ones rethrown from the inner
            ' catch.
            MsgBox("Database needs to be opened Exclusively ", MsgBoxStyle.OkOnly, "DB Error ")
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Adds one column of the mapped DAO type to an existing table, opening and closing the file
    ''' exclusively for each call.
    ''' </summary>
    Public Sub AddField(ByVal colName As String, tblName As String, ByVal vcolType As ColType, ByVal size As Integer)
        Dim da As DAO.Workspace = DirectCast(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)
        Dim db As DAO.Database = da.OpenDatabase(AccessDBLocation, True)
        Dim DAOType As DAO.DataTypeEnum



        Select Case vcolType
            Case ColType.VarChar
                DAOType = DAO.DataTypeEnum.dbText
            Case ColType.Currency
                DAOType = DAO.DataTypeEnum.dbCurrency
            Case ColType.Date
                DAOType = DAO.DataTypeEnum.dbDate
            Case ColType.GUID
                DAOType = DAO.DataTypeEnum.dbGUID
            Case ColType.Integer
                DAOType = DAO.DataTypeEnum.dbInteger
            Case ColType.Long
                DAOType = DAO.DataTypeEnum.dbLong
            Case ColType.Memo
                DAOType = DAO.DataTypeEnum.dbMemo
            Case ColType.Boolean
                DAOType = DAO.DataTypeEnum.dbBoolean
        End Select

        Dim tdef As DAO.TableDef = Nothing
        Try
            tdef = db.TableDefs(tblName)
        Catch ex As Exception
        End Try

        ' The database is closed before throwing so the file is not left locked for the caller's
        ' error handling.
        If tdef Is Nothing Then
            db.Close()
            da.Close()
            Throw New Exception("Table Not Found")
        End If


        Dim f As DAO.Field = Nothing
        Try
            ' An existing column is left as is, so repeating a call changes nothing, even when the
            ' type or size differs.
            f = tdef.Fields(colName)
        Catch ex As Exception
        End Try
        If f Is Nothing Then
            With tdef
                f = tdef.CreateField(colName, DAOType)
                If DAOType = DAO.DataTypeEnum.dbText OrElse
                   DAOType = DAO.DataTypeEnum.dbMemo Then
                    ' Text and memo columns allow zero-length strings, so empty MySQL strings can
                    ' be inserted during export.
                    f.AllowZeroLength = True
                ElseIf DAOType = DAO.DataTypeEnum.dbGUID Then
                    ' GUID columns default to a generated value, and Boolean columns default to
                    ' False.
                    f.DefaultValue = "GenGUID()"
                ElseIf DAOType = DAO.DataTypeEnum.dbBoolean Then
                    f.DefaultValue = "False"
                End If
                ' Size applies only when positive; for example, YearWeek with size 4 holds four
                ' characters, while 0 keeps the type's default.
                If size > 0 Then f.Size = size
                .Fields.Append(f)
            End With

        End If



        ' Closes the database so the next AddField or CreateNewTable call can reopen the file
        ' exclusively.
        db.Close()
        da.Close()
    End Sub

    Private Sub butDisplayClassifications_Click(sender As Object, e As EventArgs) Handles butDisplayClassifications.Click
        ' Shows the list that was filled in Load.
        ListBoxClassifications.Visible = True
    End Sub
End Class

''' <summary>
''' Seeds the Classifications table with built-in default rows for a set of categories, and checks
''' whether a single classification is still referenced by account transactions. Each category is a
''' TypeOfClassification value, and that value is stored in the TypeID column.
''' CreateDefaultClassications runs a fixed list of categories through SeedCategoryDefaults, which
''' wraps CheckClassificationDefaults so that one category's exception is recorded instead of
''' stopping the run. Each filled branch of CheckClassificationDefaults loads that category's rows
''' into a DataSet with a MySQL data adapter, adds DataRows stamped with a fresh ClassificationsGuid
''' and the shared clsCentreDetails.CentreGUID, and writes them back with adapter Update and a
''' command builder. Every branch, and ClassificationInUse, opens its own connection from
''' modPublicVars.gblConnectionString.
''' </summary>
Module modDefaultData

    ''' <summary>
    ''' Calls CheckClassificationDefaults once for each category listed. Each call opens its own
    ''' connection and touches only its own TypeID, so the calls do not depend on each other. A
    ''' category that throws does not stop the ones after it; the failures are reported together at
    ''' the end.
    ''' </summary>
    Public Sub CreateDefaultClassications()
        ' Make not if missing add them with default information specifed here.
        Dim failures As New System.Text.StringBuilder()

            ' Each category runs in its own Try. An exception from one category, such as a failed
            ' connection or a missing column, is recorded and the categories after it are still
            ' checked; all recorded failures are raised together at the end. Running this again
            ' adds nothing to a category that already has rows. StateFunding is the exception: it
            ' adds only the codes that are still missing.
            SeedCategoryDefaults(TypeOfClassification.AbsencesType, failures)

            ' AgeGroupType adds its eight codes only when the table holds no AgeGroupType rows at
            ' all. After a first successful run, an age list that has been edited or partly
            ' deleted is left exactly as it is, and nothing is put back.
            SeedCategoryDefaults(TypeOfClassification.AgeGroupType, failures)
            ' BankNameType adds nine bank rows on a first run. Its Update call sits outside the
            ' empty-table check, so it also runs on later calls. With no added rows the adapter
            ' has nothing to send, so those later calls write nothing.
            SeedCategoryDefaults(TypeOfClassification.BankNameType, failures)

            ' BondRefundType and BondType, like several others in this list, reach a Case with no
            ' body. Those calls open no connection, cannot throw and never add a line to failures.
            ' They only seed data once a body is written for that Case.
            SeedCategoryDefaults(TypeOfClassification.BondRefundType, failures)
            ' Empty branch, as above: no connection is opened and the database is not touched.
            SeedCategoryDefaults(TypeOfClassification.BondType, failures)

            ' BookingCategoryType also maps to an empty Case, so this call returns at once without
            ' reading the database.
            SeedCategoryDefaults(TypeOfClassification.BookingCategoryType, failures)
            ' EmployeeDepartments adds two rows, EDU and ADMIN, only when that TypeID has no rows
            ' yet.
            SeedCategoryDefaults(TypeOfClassification.EmployeeDepartments, failures)
            ' EmployeeQualifications adds four rows, FQ, WT, NR and NS, again only into an empty
            ' category.
            SeedCategoryDefaults(TypeOfClassification.EmployeeQualifications, failures)
            ' ClassType has no Case at all in CheckClassificationDefaults, so the Select Case
            ' matches nothing and the call ends without touching the database. Seeding this
            ' category needs a new Case there, not a change here.
            SeedCategoryDefaults(TypeOfClassification.ClassType, failures)

            ' ExcursionType adds two rows on a first run. Like BankNameType, it issues Update on
            ' every call, and that Update sends nothing when no rows were added.
            SeedCategoryDefaults(TypeOfClassification.ExcursionType, failures)
            ' ImmunisationType adds 42 rows in one batch. Its emptiness test counts only rows with
            ' Visible = True, unlike the other branches, which count every row of the TypeID.
            SeedCategoryDefaults(TypeOfClassification.ImmunisationType, failures)
            ' The refund codes CASH, CHQ, BTR and EFT reuse the payment codes. They do not clash
            ' because every branch filters its SELECT by its own TypeID, so each category sees
            ' only its own rows.
            SeedCategoryDefaults(TypeOfClassification.PaymentRefundType, failures)

            ' ***** ADD the default payment types *****  
            SeedCategoryDefaults(TypeOfClassification.PaymentType, failures)
            ' ReligionType adds fifteen rows when the category is empty.
            SeedCategoryDefaults(TypeOfClassification.ReligionType, failures)
            ' BusRunType has an empty Case, so this call does nothing.
            SeedCategoryDefaults(TypeOfClassification.BusRunType, failures)
            ' SubsidyType has an empty Case, so this call does nothing.
            SeedCategoryDefaults(TypeOfClassification.SubsidyType, failures)
            ' SuburbNamesType has an empty Case, so this call does nothing.
            SeedCategoryDefaults(TypeOfClassification.SuburbNamesType, failures)

            ' SurchargeCreditType has an empty Case, so this call does nothing.
            SeedCategoryDefaults(TypeOfClassification.SurchargeCreditType, failures)
            ' SurchargeType adds a single BF row when the category is empty.
            SeedCategoryDefaults(TypeOfClassification.SurchargeType, failures)

            ' WaitingListPriorityType adds fifteen priority rows on a first run.
            SeedCategoryDefaults(TypeOfClassification.WaitingListPriorityType, failures)

            ' StateFunding reads clsCentreDetails.State when the call is made, so the centre
            ' details must be loaded before this runs. A state other than QLD, NSW or VIC matches
            ' no branch and adds nothing. Because this branch has no empty-table check, a change
            ' of state on a later run adds that state's codes next to any rows already there.
            SeedCategoryDefaults(TypeOfClassification.StateFunding, failures)

        ' A non-empty builder means at least one category threw. SeedCategoryDefaults appends one
        ' line per failure, so the length is zero only when every call above returned normally.
        If failures.Length > 0 Then
            ' The categories that succeeded have already written their rows, because each category
            ' updates in its own connection. This exception reports the failures but does not undo
            ' the rows already written. Example text: a header line, then "BankNameType:
            ' <message>" for a bank failure.
            Throw New ApplicationException("Default classifications could not be created for:" & vbCrLf & failures.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Runs CheckClassificationDefaults for one category and turns any exception into a line of
    ''' text in the shared builder. The caller can then keep going and report all failures at the
    ''' end. The builder is owned by CreateDefaultClassications and grows by one line per failing
    ''' category.
    ''' </summary>
    Private Sub SeedCategoryDefaults(ByVal ct As TypeOfClassification, ByVal failures As System.Text.StringBuilder)
        ' The Try covers the whole call, so connection, fill and update errors of the selected
        ' branch all land in the Catch below.
        Try
            ' The return value of the work is the database side effect, so nothing is read back
            ' here. Success simply means no exception escaped.
            CheckClassificationDefaults(ct)
        Catch ex As Exception
            ' ct.ToString gives the enum member name for a defined value, for example
            ' "ReligionType: <message>". Only ex.Message is kept, so the stack trace and inner
            ' exceptions are dropped from the report.
            failures.AppendLine(ct.ToString & ": " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Makes sure built-in rows exist for one classification category. The Select Case picks a
    ''' branch by category. Each filled branch opens its own connection, loads only the rows whose
    ''' TypeID equals that category, appends missing default rows to the loaded DataTable, and saves
    ''' them through adapter Update. Most branches add rows only when the category has no rows at
    ''' all; StateFunding checks code by code instead. Categories with an empty Case, or with no
    ''' Case, return without touching the database.
    ''' </summary>
    Public Sub CheckClassificationDefaults(ByVal ct As TypeOfClassification)

        ' Using this sub we can be sure some basic classifications exist in the DB

        Select Case ct

            ' Age groups: the Code of each row is the upper month of the range in its Name. For
            ' example, "35" goes with "30 Months - 35 Months", and "999" serves as the open-ended
            ' top bucket named Older.
            Case TypeOfClassification.AgeGroupType
                ' Age Groups are related to the UIG key and updating thisdata will make breaks in the system.
                ' This data should only ever be created or updated by System Devloper, not created or updated 
                ' in any other fashion i.e new record or edt an existing record in the DB.
                ' If updates are made to this table the UIG key relationship will be broken.
                Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
                    ' The connection is opened explicitly, so the adapter uses it as is for both
                    ' Fill and Update and leaves it open until the Using block disposes it.
                    cn.Open()
                    ' The DataSet holds a single table named AgeGroups, which Fill creates from
                    ' the SELECT result. The table name strings used below must match that name
                    ' exactly.
                    Using ds As New DataSet()
                        ' The TypeID enum value is concatenated into the SQL as its numeric value,
                        ' and the SELECT * column list is what the command builder below uses to
                        ' generate the INSERT.
                        Using oDA As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications Where TypeID = " & TypeOfClassification.AgeGroupType, cn)
                            ' Fill creates the AgeGroups table with the Classifications columns,
                            ' so the row("Code") and similar assignments below rely on those
                            ' column names existing. A missing column throws an ArgumentException,
                            ' which SeedCategoryDefaults records.
                            oDA.Fill(ds, "AgeGroups")

                            ' All the age codes are added only into an empty category. Because the
                            ' table is empty here, each Select below can only find rows added
                            ' earlier in this same block, and all eight codes are distinct, so on
                            ' this path all eight rows are always added.
                            If ds.Tables("AgeGroups").Rows.Count = 0 Then

                                ' A single DataRow variable is reused for each new row. Each
                                ' NewRow call returns a fresh detached row that gets the table's
                                ' schema.
                                Dim row As DataRow
                                Dim rows() As DataRow

                                ' DataTable.Select runs on the in-memory table, not on the
                                ' database. It returns an empty array, not Nothing, when nothing
                                ' matches, so the Length test is the one that decides.
                                rows = ds.Tables("AgeGroups").Select("Code = '14'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    ' NewRow creates a detached row with the table's columns.
                                    ' Columns not assigned below keep their defaults until
                                    ' Rows.Add attaches the row with the Added state that Update
                                    ' turns into an INSERT.
                                    row = ds.Tables("AgeGroups").NewRow
                                    ' Codes are stored as strings, so the filter above quotes them
                                    ' as '14'; an unquoted numeric comparison would not be needed
                                    ' against a string column.
                                    row("Code") = "14"
                                    row("Name") = "00 Birth - 14 Months"
                                    row("TypeID") = TypeOfClassification.AgeGroupType
                                    ' Each row gets its own new GUID as text. ClassificationInUse
                                    ' later looks this value up as EntryGuid in
                                    ' AccountTransactions.
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    ' CentreGuid comes from the shared centre details, so the
                                    ' centre must be loaded before seeding, or every row gets
                                    ' whatever value is there at the time.
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    ' Visible = True makes the row part of the active list. Only
                                    ' the immunisation branch filters its query on this column.
                                    row("Visible") = True
                                    ' Rows.Add marks the row as Added. The single Update call at
                                    ' the end of the branch inserts all the rows added this way in
                                    ' one pass.
                                    ds.Tables("AgeGroups").Rows.Add(row)
                                End If

                                ' The next range starts at 15 months, one month after the previous
                                ' code's upper bound, so the bands do not overlap: 0-14, 15-23,
                                ' 24-29 and so on.
                                rows = ds.Tables("AgeGroups").Select("Code = '23'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("AgeGroups").NewRow
                                    row("Code") = "23"
                                    row("Name") = "15 Months - 23 Months"
                                    row("TypeID") = TypeOfClassification.AgeGroupType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("AgeGroups").Rows.Add(row)
                                End If

                                ' Codes 29, 35, 41 and 47 each cover six months, for example 24 to
                                ' 29, while 14 and 23 cover wider spans from birth.
                                rows = ds.Tables("AgeGroups").Select("Code = '29'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("AgeGroups").NewRow
                                    row("Code") = "29"
                                    row("Name") = "24 Months - 29 Months"
                                    row("TypeID") = TypeOfClassification.AgeGroupType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("AgeGroups").Rows.Add(row)
                                End If

                                rows = ds.Tables("AgeGroups").Select("Code = '35'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("AgeGroups").NewRow
                                    row("Code") = "35"
                                    row("Name") = "30 Months - 35 Months"
                                    row("TypeID") = TypeOfClassification.AgeGroupType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("AgeGroups").Rows.Add(row)
                                End If

                                rows = ds.Tables("AgeGroups").Select("Code = '41'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("AgeGroups").NewRow
                                    row("Code") = "41"
                                    row("Name") = "36 Months - 41 Months"
                                    row("TypeID") = TypeOfClassification.AgeGroupType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("AgeGroups").Rows.Add(row)
                                End If

                                rows = ds.Tables("AgeGroups").Select("Code = '47'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("AgeGroups").NewRow
                                    row("Code") = "47"
                                    row("Name") = "42 Months - 47 Months"
                                    row("TypeID") = TypeOfClassification.AgeGroupType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("AgeGroups").Rows.Add(row)
                                End If

                                ' The last bounded band, 48 to 56 months, is nine months wide;
                                ' anything beyond it falls to the 999 row.
                                rows = ds.Tables("AgeGroups").Select("Code = '56'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("AgeGroups").NewRow
                                    row("Code") = "56"
                                    row("Name") = "48 Months - 56 Months"
                                    row("TypeID") = TypeOfClassification.AgeGroupType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("AgeGroups").Rows.Add(row)
                                End If

                                ' 999 is not a month count in the sense of the others. It acts as
                                ' a catch-all upper bound above 56, and the Name "Older" says so.
                                rows = ds.Tables("AgeGroups").Select("Code = '999'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("AgeGroups").NewRow
                                    row("Code") = "999"
                                    row("Name") = "Older"
                                    row("TypeID") = TypeOfClassification.AgeGroupType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("AgeGroups").Rows.Add(row)
                                End If

                                ' Update the DB with the changes
                                Using CommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(oDA)
                                    ' Update sends one INSERT per Added row, using commands the
                                    ' builder generated from the SELECT. The builder must exist,
                                    ' as it does inside this Using, when Update runs, or the
                                    ' adapter has no InsertCommand.
                                    oDA.Update(ds, "AgeGroups")
                                End Using
                            End If


                        End Using
                    End Using
                End Using


            ' Employee departments: the two default rows are EDU and ADMIN. They are added only
            ' into an empty category.
            Case TypeOfClassification.EmployeeDepartments

                ' Add default values for the Employee Departments codes
                Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
                    cn.Open()
                    Using ds As New DataSet()
                        ' Same query shape as the other branches. Only the TypeID number and the
                        ' DataSet table name change.
                        Using oDA As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications Where TypeID = " & TypeOfClassification.EmployeeDepartments, cn)
                            ' The DataSet table is named EmployeeDepartmentsTypes, and every later
                            ' table lookup in this branch uses that exact string.
                            oDA.Fill(ds, "EmployeeDepartmentsTypes")

                            ' Guard: if any department row exists, visible or not, nothing is
                            ' added and no Update is issued.
                            If ds.Tables("EmployeeDepartmentsTypes").Rows.Count = 0 Then
                                ' ****** Aplly current default values to be set up for the workforce ******

                                Dim row As DataRow
                                Dim rows() As DataRow

                                ' Select matching in a DataTable is case-insensitive by default,
                                ' so 'EDU' would also match a stored 'edu'.
                                rows = ds.Tables("EmployeeDepartmentsTypes").Select("Code = 'EDU'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("EmployeeDepartmentsTypes").NewRow
                                    row("Code") = "EDU"
                                    row("Name") = "Educator"
                                    row("TypeID") = TypeOfClassification.EmployeeDepartments
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("EmployeeDepartmentsTypes").Rows.Add(row)
                                End If

                                ' With the table empty on entry, this check only ever sees the EDU
                                ' row added just above, which has a different code, so ADMIN is
                                ' always added here.
                                rows = ds.Tables("EmployeeDepartmentsTypes").Select("Code = 'ADMIN'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("EmployeeDepartmentsTypes").NewRow
                                    row("Code") = "ADMIN"
                                    row("Name") = "Administration"
                                    row("TypeID") = TypeOfClassification.EmployeeDepartments
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("EmployeeDepartmentsTypes").Rows.Add(row)
                                End If

                                ' Update the DB with the changes
                                Using CommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(oDA)
                                    ' Both rows go to the database in this single Update. A
                                    ' failure part way through leaves whatever the server accepted
                                    ' before the exception, since no transaction wraps the call.
                                    oDA.Update(ds, "EmployeeDepartmentsTypes")
                                End Using
                            End If


                        End Using
                    End Using
                End Using

                ' Employee Qualification Types
            Case TypeOfClassification.EmployeeQualifications

                ' A new connection is opened for this category alone, so a failure here does not
                ' affect the connection of any other branch.
                Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
                    cn.Open()
                    Using ds As New DataSet()
                        ' Qualifications load only the rows of their own TypeID; the department
                        ' codes above are not visible here.
                        Using oDA As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications Where TypeID = " & TypeOfClassification.EmployeeQualifications, cn)
                            ' Fill names the table EmployeeQualifications, the same name as the
                            ' enum member, and the lookups below use that string.
                            oDA.Fill(ds, "EmployeeQualifications")

                            ' The four qualification defaults are written only when the category
                            ' has no rows at all.
                            If ds.Tables("EmployeeQualifications").Rows.Count = 0 Then
                                ' ****** Aplly current default values to be set up for the workforce ******

                                Dim row As DataRow
                                Dim rows() As DataRow

                                ' FQ is the first of four codes: FQ, WT, NR and NS. Their Names
                                ' are fixed text that users see.
                                rows = ds.Tables("EmployeeQualifications").Select("Code = 'FQ'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("EmployeeQualifications").NewRow
                                    row("Code") = "FQ"
                                    row("Name") = "Fully Qualified"
                                    row("TypeID") = TypeOfClassification.EmployeeQualifications
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("EmployeeQualifications").Rows.Add(row)
                                End If

                                rows = ds.Tables("EmployeeQualifications").Select("Code = 'WT'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("EmployeeQualifications").NewRow
                                    row("Code") = "WT"
                                    row("Name") = "Working Towards"
                                    row("TypeID") = TypeOfClassification.EmployeeQualifications
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("EmployeeQualifications").Rows.Add(row)
                                End If

                                ' NR is stored with a longer descriptive Name. The Code, not the
                                ' Name, is what the Select checks compare.
                                rows = ds.Tables("EmployeeQualifications").Select("Code = 'NR'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("EmployeeQualifications").NewRow
                                    row("Code") = "NR"
                                    row("Name") = "Not Recognised ECT by ACECQA"
                                    row("TypeID") = TypeOfClassification.EmployeeQualifications
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("EmployeeQualifications").Rows.Add(row)
                                End If

                                ' NS, "Not Selected", is added as an ordinary row with Visible =
                                ' True, so it appears in the active list beside the real
                                ' qualifications.
                                rows = ds.Tables("EmployeeQualifications").Select("Code = 'NS'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("EmployeeQualifications").NewRow
                                    row("Code") = "NS"
                                    row("Name") = "Not Selected"
                                    row("TypeID") = TypeOfClassification.EmployeeQualifications
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("EmployeeQualifications").Rows.Add(row)
                                End If

                                ' Update the DB with the changes
                                Using CommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(oDA)
                                    ' All four qualification rows are inserted here in one Update
                                    ' call.
                                    oDA.Update(ds, "EmployeeQualifications")
                                End Using
                            End If


                        End Using
                    End Using
                End Using


                ' Payment Types
            Case TypeOfClassification.PaymentType

                ' Payment types: seven rows are added on a first run: CASH, CHQ, BTR, AUTOPAY,
                ' EFT, Bond and BONDTRS.
                Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
                    cn.Open()
                    Using ds As New DataSet()
                        ' The query filters on the PaymentType number, so refund rows that share
                        ' codes like CASH stay out of this table.
                        Using oDA As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications Where TypeID = " & TypeOfClassification.PaymentType, cn)
                            ' The table name PaymentTypes is used in every Select, NewRow and
                            ' Rows.Add call below, and in the final Update.
                            oDA.Fill(ds, "PaymentTypes")

                            ' On a database that already has any payment type row, none of the
                            ' seven defaults is added, even if some of these codes are missing.
                            If ds.Tables("PaymentTypes").Rows.Count = 0 Then

                                Dim row As DataRow
                                Dim rows() As DataRow

                                ' As elsewhere, Select returns an empty array when the code is
                                ' absent, so the block below runs on a first run.
                                rows = ds.Tables("PaymentTypes").Select("Code = 'CASH'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("PaymentTypes").NewRow
                                    row("Code") = "CASH"
                                    row("Name") = "Cash Payment"
                                    row("TypeID") = TypeOfClassification.PaymentType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("PaymentTypes").Rows.Add(row)
                                End If

                                rows = ds.Tables("PaymentTypes").Select("Code = 'CHQ'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("PaymentTypes").NewRow
                                    row("Code") = "CHQ"
                                    row("Name") = "Cheque Payment"
                                    row("TypeID") = TypeOfClassification.PaymentType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("PaymentTypes").Rows.Add(row)
                                End If

                                rows = ds.Tables("PaymentTypes").Select("Code = 'BTR'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("PaymentTypes").NewRow
                                    row("Code") = "BTR"
                                    row("Name") = "Bank Transfer"
                                    row("TypeID") = TypeOfClassification.PaymentType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("PaymentTypes").Rows.Add(row)
                                End If

                                ' AUTOPAY is the only code here longer than four letters apart
                                ' from BONDTRS. Code length is not checked anywhere in this
                                ' branch.
                                rows = ds.Tables("PaymentTypes").Select("Code = 'AUTOPAY'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("PaymentTypes").NewRow
                                    row("Code") = "AUTOPAY"
                                    row("Name") = "Auto Payment"
                                    row("TypeID") = TypeOfClassification.PaymentType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("PaymentTypes").Rows.Add(row)
                                End If

                                rows = ds.Tables("PaymentTypes").Select("Code = 'EFT'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("PaymentTypes").NewRow
                                    row("Code") = "EFT"
                                    row("Name") = "EFT POS"
                                    row("TypeID") = TypeOfClassification.PaymentType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("PaymentTypes").Rows.Add(row)
                                End If

                                ' 'Bond' and 'BONDTRS' are different strings, so the
                                ' case-insensitive Select does not treat them as one code, and
                                ' both rows are added.
                                rows = ds.Tables("PaymentTypes").Select("Code = 'Bond'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("PaymentTypes").NewRow
                                    row("Code") = "Bond"
                                    row("Name") = "Transferred from Bond"
                                    row("TypeID") = TypeOfClassification.PaymentType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("PaymentTypes").Rows.Add(row)
                                End If

                                ' BONDTRS is checked separately from Bond; each Select matches the
                                ' whole Code value, not a prefix.
                                rows = ds.Tables("PaymentTypes").Select("Code = 'BONDTRS'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("PaymentTypes").NewRow
                                    row("Code") = "BONDTRS"
                                    ' This Name differs from the Bond row's Name only in letter
                                    ' case and a trailing space, so the two rows can look alike in
                                    ' a list while keeping distinct codes.
                                    row("Name") = "Transferred From Bond "
                                    row("TypeID") = TypeOfClassification.PaymentType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("PaymentTypes").Rows.Add(row)
                                End If


                                ' Update the DB with the changes
                                Using CommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(oDA)
                                    ' The seven payment rows go to the database together in this
                                    ' Update.
                                    oDA.Update(ds, "PaymentTypes")
                                End Using
                            End If


                        End Using
                    End Using
                End Using

            ' Refund types: four rows, CASH, CHQ, BTR and EFT, each with its own refund Name and
            ' the PaymentRefundType TypeID.
            Case TypeOfClassification.PaymentRefundType

                Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
                    cn.Open()
                    Using ds As New DataSet()
                        ' Loads only refund-type rows, so the payment rows with the same codes are
                        ' not seen by the Select checks below.
                        Using oDA As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications Where TypeID = " & TypeOfClassification.PaymentRefundType, cn)
                            ' The table name PaymentRefundTypes ties together the Select, NewRow,
                            ' Rows.Add and Update calls of this branch.
                            oDA.Fill(ds, "PaymentRefundTypes")

                            ' Only an empty refund category gets the four defaults.
                            If ds.Tables("PaymentRefundTypes").Rows.Count = 0 Then

                                Dim row As DataRow
                                Dim rows() As DataRow

                                ' CASH exists under PaymentType as well, but this Select runs
                                ' against the refund table only, so that row does not block this
                                ' one.
                                rows = ds.Tables("PaymentRefundTypes").Select("Code = 'CASH'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("PaymentRefundTypes").NewRow
                                    row("Code") = "CASH"
                                    row("Name") = "Cash Refund"
                                    row("TypeID") = TypeOfClassification.PaymentRefundType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("PaymentRefundTypes").Rows.Add(row)
                                End If

                                rows = ds.Tables("PaymentRefundTypes").Select("Code = 'CHQ'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("PaymentRefundTypes").NewRow
                                    row("Code") = "CHQ"
                                    row("Name") = "Cheque Refund"
                                    row("TypeID") = TypeOfClassification.PaymentRefundType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("PaymentRefundTypes").Rows.Add(row)
                                End If

                                rows = ds.Tables("PaymentRefundTypes").Select("Code = 'BTR'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("PaymentRefundTypes").NewRow
                                    row("Code") = "BTR"
                                    ' The "(Refund)" suffix in Name separates this entry from the
                                    ' payment BTR row wherever both categories appear together.
                                    row("Name") = "Bank Transfer (Refund)"
                                    row("TypeID") = TypeOfClassification.PaymentRefundType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("PaymentRefundTypes").Rows.Add(row)
                                End If

                                rows = ds.Tables("PaymentRefundTypes").Select("Code = 'EFT'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("PaymentRefundTypes").NewRow
                                    row("Code") = "EFT"
                                    row("Name") = "EFT POS (Refund)"
                                    row("TypeID") = TypeOfClassification.PaymentRefundType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("PaymentRefundTypes").Rows.Add(row)
                                End If

                                ' Update the DB with the changes
                                Using CommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(oDA)
                                    ' Writes the four refund rows in one pass.
                                    oDA.Update(ds, "PaymentRefundTypes")
                                End Using
                            End If


                        End Using
                    End Using
                End Using


            ' Surcharge types: a single BF row, Bank Fee, added only when the category is empty.
            Case TypeOfClassification.SurchargeType

                Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
                    cn.Open()
                    Using ds As New DataSet()
                        Using oDA As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications Where TypeID = " & TypeOfClassification.SurchargeType, cn)
                            ' The table name SurchargeTypes is used by every step below.
                            oDA.Fill(ds, "SurchargeTypes")

                            If ds.Tables("SurchargeTypes").Rows.Count = 0 Then

                                Dim row As DataRow
                                Dim rows() As DataRow


                                ' The only code checked here is BF, and on the guarded path it is
                                ' never present, so the row is always added.
                                rows = ds.Tables("SurchargeTypes").Select("Code = 'BF'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("SurchargeTypes").NewRow
                                    ' The GUID fields are set before Code here, unlike the other
                                    ' branches. The order does not matter because nothing reaches
                                    ' the table until Rows.Add.
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID

                                    row("Code") = "BF"
                                    row("Name") = "Bank Fee"
                                    row("TypeID") = TypeOfClassification.SurchargeType
                                    row("Visible") = True
                                    ds.Tables("SurchargeTypes").Rows.Add(row)
                                End If

                                ' Update the DB with the changes
                                Using CommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(oDA)
                                    ' Inserts the single BF row.
                                    oDA.Update(ds, "SurchargeTypes")
                                End Using
                            End If


                        End Using
                    End Using
                End Using

            ' Banks: nine rows on a first run. The Update for this branch sits after the emptiness
            ' check rather than inside it.
            Case TypeOfClassification.BankNameType
                Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
                    cn.Open()
                    Using ds As New DataSet()
                        Using oDA As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications Where TypeID = " & TypeOfClassification.BankNameType, cn)
                            ' The table name Banks is used in all lookups below and in the final
                            ' Update.
                            oDA.Fill(ds, "Banks")

                            ' If any bank row exists, the whole block of nine checks is skipped.
                            ' Update still runs after the block but finds no Added rows.
                            If ds.Tables("Banks").Rows.Count = 0 Then

                                Dim row As DataRow
                                Dim rows() As DataRow

                                ' The first of nine three-letter or two-letter bank codes. Each
                                ' new row gets a fresh GUID and the centre's CentreGUID.
                                rows = ds.Tables("Banks").Select("Code = 'ANZ'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Banks").NewRow
                                    row("Code") = "ANZ"
                                    row("Name") = "ANZ Bank"
                                    row("TypeID") = TypeOfClassification.BankNameType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Banks").Rows.Add(row)
                                End If

                                rows = ds.Tables("Banks").Select("Code = 'CBA'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Banks").NewRow
                                    row("Code") = "CBA"
                                    row("Name") = "Commonwealth Bank"
                                    row("TypeID") = TypeOfClassification.BankNameType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Banks").Rows.Add(row)
                                End If

                                rows = ds.Tables("Banks").Select("Code = 'NAB'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Banks").NewRow
                                    row("Code") = "NAB"
                                    row("Name") = "National Australia Bank"
                                    row("TypeID") = TypeOfClassification.BankNameType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Banks").Rows.Add(row)
                                End If

                                ' WP is two letters long, while the other bank codes are three.
                                ' The Select compares the whole string, so length plays no part.
                                rows = ds.Tables("Banks").Select("Code = 'WP'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Banks").NewRow
                                    row("Code") = "WP"
                                    row("Name") = "WestPac Bank"
                                    row("TypeID") = TypeOfClassification.BankNameType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Banks").Rows.Add(row)
                                End If

                                ' DataTable.Select compares strings case-insensitively by default,
                                ' so 'Met' here matches a row whose Code is "MET", as set just
                                ' below.
                                rows = ds.Tables("Banks").Select("Code = 'Met'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Banks").NewRow
                                    row("Code") = "MET"
                                    row("Name") = "Metway Bank"
                                    row("TypeID") = TypeOfClassification.BankNameType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Banks").Rows.Add(row)
                                End If

                                ' On the guarded path the table holds only rows added earlier in
                                ' this block, and none of them is BEN, so this row is always
                                ' added.
                                rows = ds.Tables("Banks").Select("Code = 'BEN'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Banks").NewRow
                                    row("Code") = "BEN"
                                    row("Name") = "Bendigo Bank"
                                    row("TypeID") = TypeOfClassification.BankNameType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Banks").Rows.Add(row)
                                End If

                                rows = ds.Tables("Banks").Select("Code = 'HRT'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Banks").NewRow
                                    row("Code") = "HRT"
                                    row("Name") = "Heritage Bank"
                                    row("TypeID") = TypeOfClassification.BankNameType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Banks").Rows.Add(row)
                                End If

                                rows = ds.Tables("Banks").Select("Code = 'BWT'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Banks").NewRow
                                    row("Code") = "BWT"
                                    row("Name") = "Bankwest"
                                    row("TypeID") = TypeOfClassification.BankNameType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Banks").Rows.Add(row)
                                End If

                                ' STG is the ninth and last bank default.
                                rows = ds.Tables("Banks").Select("Code = 'STG'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Banks").NewRow
                                    row("Code") = "STG"
                                    row("Name") = "ST George"
                                    row("TypeID") = TypeOfClassification.BankNameType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Banks").Rows.Add(row)
                                End If
                            End If

                            ' Update the DB with the changes
                            Using CommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(oDA)
                                ' Runs on every call for this category, whether or not rows were
                                ' added. With no Added rows, Update issues no INSERT.
                                oDA.Update(ds, "Banks")
                            End Using
                        End Using
                    End Using
                End Using


            ' Immunisations: 42 rows are grouped by the age in months stored in Text1. The Code
            ' encodes that age and a position, as in M04-3, which is the fourth vaccine at 4
            ' months counting from 0.
            Case TypeOfClassification.ImmunisationType

                ' Immunisation Types.
                Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
                    cn.Open()
                    Using ds As New DataSet()
                        ' Unlike the other branches, the query keeps only rows with Visible =
                        ' True. If every immunisation row is hidden, the count below is 0 and the
                        ' full set of 42 rows is inserted again next to the hidden ones.
                        Dim oda As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications where TypeID =  " & TypeOfClassification.ImmunisationType & " and Visible = True ", cn)
                        ' The loaded table is named Class, and the Update at the end of this
                        ' branch uses the same name.
                        oda.Fill(ds, "Class")
                        ' The connection is closed before Update. The adapter opens a closed
                        ' connection for the Update and closes it again afterwards.
                        cn.Close()
                        ' The builder is attached to the adapter here and stays attached until
                        ' Update runs. Without it the adapter has no InsertCommand and Update
                        ' throws for Added rows.
                        Dim cmd As New MySql.Data.MySqlClient.MySqlCommandBuilder(oda)

                        ' Only a category with no visible rows gets the defaults. There are no
                        ' per-code Select checks in this branch, so all 42 rows are added in that
                        ' case.
                        If ds.Tables("Class").Rows.Count = 0 Then
                            Dim dt As DataTable = ds.Tables("Class")
                            Dim dr As DataRow = dt.NewRow
                            dr("Code") = "M00-0"
                            dr("Name") = "Hepatitis B"
                            ' Text1 holds the age in months as text, "0" for birth. The later
                            ' groups use "2", "4", "6", "12", "18" and "48".
                            dr("Text1") = "0"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            ' The 2-month group has eight rows, M02-0 to M02-7. The 4-month and
                            ' 6-month groups repeat the same eight vaccine Names in the same
                            ' order.
                            dr("Code") = "M02-0"
                            dr("Name") = "Diphtheria"
                            dr("Text1") = "2"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M02-1"
                            dr("Name") = "Tetanus"
                            dr("Text1") = "2"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M02-2"
                            dr("Name") = "Pertussis"
                            dr("Text1") = "2"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M02-3"
                            dr("Name") = "Polio"
                            dr("Text1") = "2"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M02-4"
                            dr("Name") = "Hib"
                            dr("Text1") = "2"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)


                            ' Hepatitis B appears at birth and again here. The rows differ by Code
                            ' and Text1, so each dose is a separate entry.
                            dr = dt.NewRow
                            dr("Code") = "M02-5"
                            dr("Name") = "Hepatitis B"
                            dr("Text1") = "2"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)


                            dr = dt.NewRow
                            dr("Code") = "M02-6"
                            dr("Name") = "Pneumococcal"
                            dr("Text1") = "2"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)


                            dr = dt.NewRow
                            dr("Code") = "M02-7"
                            dr("Name") = "Rotavirus"
                            dr("Text1") = "2"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            ' 4 Months
                            dr = dt.NewRow
                            ' The 4-month group starts again at suffix 0, so the suffix orders the
                            ' vaccines within an age, and the prefix, M04, carries the age.
                            dr("Code") = "M04-0"
                            dr("Name") = "Diphtheria"
                            dr("Text1") = "4"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M04-1"
                            dr("Name") = "Tetanus"
                            dr("Text1") = "4"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M04-2"
                            dr("Name") = "Pertussis"
                            dr("Text1") = "4"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M04-3"
                            dr("Name") = "Polio"
                            dr("Text1") = "4"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M04-4"
                            dr("Name") = "Hib"
                            dr("Text1") = "4"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)


                            dr = dt.NewRow
                            dr("Code") = "M04-5"
                            dr("Name") = "Hepatitis B"
                            dr("Text1") = "4"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)


                            dr = dt.NewRow
                            dr("Code") = "M04-6"
                            dr("Name") = "Pneumococcal"
                            dr("Text1") = "4"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString

                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M04-7"
                            dr("Name") = "Rotavirus"
                            dr("Text1") = "4"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            ' 6 Months
                            dr = dt.NewRow
                            dr("Code") = "M06-0"
                            dr("Name") = "Diphtheria"
                            dr("Text1") = "6"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M06-1"
                            dr("Name") = "Tetanus"
                            dr("Text1") = "6"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M06-2"
                            dr("Name") = "Pertussis"
                            dr("Text1") = "6"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M06-3"
                            dr("Name") = "Polio"
                            dr("Text1") = "6"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M06-4"
                            dr("Name") = "Hib"
                            dr("Text1") = "6"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)


                            dr = dt.NewRow
                            dr("Code") = "M06-5"
                            ' The 6-month Hepatitis B row and the 12-month one (M12-4) refer to
                            ' each other in their Names, as alternatives at 6 and 12 months. They
                            ' are still two separate rows.
                            dr("Name") = "Hepatitis B (or at 12Months)"
                            dr("Text1") = "6"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)


                            dr = dt.NewRow
                            dr("Code") = "M06-6"
                            dr("Name") = "Pneumococcal"
                            dr("Text1") = "6"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString

                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M06-7"
                            dr("Name") = "Rotavirus"
                            dr("Text1") = "6"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            ' 12 Months

                            dr = dt.NewRow
                            ' The 12-month group has six rows, M12-0 to M12-5, starting with the
                            ' three vaccines that recur at 18 months and at 4 years.
                            dr("Code") = "M12-0"
                            dr("Name") = "Measles"
                            dr("Text1") = "12"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M12-1"
                            dr("Name") = "Mumps"
                            dr("Text1") = "12"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M12-2"
                            dr("Name") = "Rubella"
                            dr("Text1") = "12"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)


                            dr = dt.NewRow
                            dr("Code") = "M12-3"
                            dr("Name") = "Hib"
                            dr("Text1") = "12"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)


                            dr = dt.NewRow
                            dr("Code") = "M12-4"
                            dr("Name") = "Hepatitis B (or at 6Months)"
                            dr("Text1") = "12"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)


                            dr = dt.NewRow
                            dr("Code") = "M12-5"
                            dr("Name") = "Meningococcal C"
                            dr("Text1") = "12"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            ' 18 Months

                            dr = dt.NewRow
                            ' The 18-month group has four rows, M18-0 to M18-3. Varicella appears
                            ' only in this group.
                            dr("Code") = "M18-0"
                            dr("Name") = "Measles"
                            dr("Text1") = "18"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M18-1"
                            dr("Name") = "Mumps"
                            dr("Text1") = "18"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M18-2"
                            dr("Name") = "Rubella"
                            dr("Text1") = "18"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "M18-3"
                            dr("Name") = "Varicella"
                            dr("Text1") = "18"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            ' 4 Years

                            dr = dt.NewRow
                            ' The 4-year group switches to a Y prefix, but Text1 stays in months:
                            ' 4 years × 12 = "48". So a sort or comparison on Text1 as a number
                            ' puts this group after the 18-month one.
                            dr("Code") = "Y4-0"
                            dr("Name") = "Diphtheria"
                            dr("Text1") = "48"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "Y4-1"
                            dr("Name") = "Tetanus"
                            dr("Text1") = "48"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "Y4-2"
                            dr("Name") = "Pertussis"
                            dr("Text1") = "48"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "Y4-3"
                            dr("Name") = "Polio"
                            dr("Text1") = "48"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "Y4-4"
                            dr("Name") = "Measles"
                            dr("Text1") = "48"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "Y4-5"
                            dr("Name") = "Mumps"
                            dr("Text1") = "48"
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            dr = dt.NewRow
                            dr("Code") = "Y4-6"
                            dr("Name") = "Rubella"
                            dr("Text1") = "48"
                            ' The TypeID is assigned after the GUIDs in this last row. As
                            ' elsewhere, the order of assignments has no effect before Rows.Add.
                            dr("ClassificationsGuid") = Guid.NewGuid.ToString
                            dr("CentreGuid") = clsCentreDetails.CentreGUID
                            dr("TypeID") = TypeOfClassification.ImmunisationType
                            dr("Visible") = True
                            dt.Rows.Add(dr)

                            ' Sends all 42 INSERTs through the builder created above, using the
                            ' connection the adapter reopens.
                            oda.Update(ds, "Class")
                        End If
                    End Using

                End Using
            ' Religions: fifteen rows added only into an empty category.
            Case TypeOfClassification.ReligionType

                ' Add default values for the Religion codes
                Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
                    cn.Open()
                    Using ds As New DataSet()
                        Using oDA As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications Where TypeID = " & TypeOfClassification.ReligionType, cn)
                            ' The table name Religions is used by every check and by the Update.
                            oDA.Fill(ds, "Religions")

                            ' When any religion row exists, including a hidden one, none of the
                            ' fifteen is added.
                            If ds.Tables("Religions").Rows.Count = 0 Then

                                Dim row As DataRow
                                Dim rows() As DataRow

                                ' Each code is three letters, and all fifteen are distinct, so on
                                ' this path every Select finds nothing and each row is added.
                                rows = ds.Tables("Religions").Select("Code = 'ANG'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "ANG"
                                    row("Name") = "Anglican"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                rows = ds.Tables("Religions").Select("Code = 'BAP'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "BAP"
                                    row("Name") = "Baptist"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                rows = ds.Tables("Religions").Select("Code = 'BUD'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "BUD"
                                    row("Name") = "Buddhist"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                rows = ds.Tables("Religions").Select("Code = 'COE'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "COE"
                                    row("Name") = "Church Of England"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                rows = ds.Tables("Religions").Select("Code = 'CAT'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "CAT"
                                    row("Name") = "Catholic"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                rows = ds.Tables("Religions").Select("Code = 'CHR'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "CHR"
                                    row("Name") = "Christain"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                rows = ds.Tables("Religions").Select("Code = 'ORT'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "ORT"
                                    ' Name is stored with a trailing space; the comparisons here
                                    ' use Code only, so the space has no effect on the checks.
                                    row("Name") = "Orthodox "
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                rows = ds.Tables("Religions").Select("Code = 'HIN'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "HIN"
                                    row("Name") = "Hindu"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                rows = ds.Tables("Religions").Select("Code = 'ISL'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "ISL"
                                    row("Name") = "Islamic"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                ' MUS and ISL are separate codes with separate rows. The Select
                                ' compares codes only, not Names.
                                rows = ds.Tables("Religions").Select("Code = 'MUS'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "MUS"
                                    row("Name") = "Muslim"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                rows = ds.Tables("Religions").Select("Code = 'JEW'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "JEW"
                                    row("Name") = "Jewish"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                rows = ds.Tables("Religions").Select("Code = 'UNT'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "UNT"
                                    row("Name") = "Uniting Church"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                rows = ds.Tables("Religions").Select("Code = 'PRS'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "PRS"
                                    row("Name") = "Presbyterian"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                rows = ds.Tables("Religions").Select("Code = 'LUT'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "LUT"
                                    row("Name") = "Lutheran"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                rows = ds.Tables("Religions").Select("Code = 'PEN'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Religions").NewRow
                                    row("Code") = "PEN"
                                    row("Name") = "Pentecostal"
                                    row("TypeID") = TypeOfClassification.ReligionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Religions").Rows.Add(row)
                                End If

                                ' Update the DB with the changes
                                Using CommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(oDA)
                                    ' The fifteen religion rows are written together.
                                    oDA.Update(ds, "Religions")
                                End Using
                            End If


                        End Using
                    End Using
                End Using


            ' Waiting-list priorities: fifteen rows in two families sharing suffixes, CRK-* and
            ' WTS-*, plus a final zOTHER row.
            Case TypeOfClassification.WaitingListPriorityType
                ' Set up the base list entries only once.
                Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
                    cn.Open()
                    Using ds As New DataSet()
                        Using oDA As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications Where TypeID = " & TypeOfClassification.WaitingListPriorityType, cn)
                            ' The table name WaitingList links the checks below to the Update at
                            ' the end.
                            oDA.Fill(ds, "WaitingList")

                            ' Only an empty priority category is seeded. Adding a new priority
                            ' code here does not reach databases that already have any priority
                            ' row.
                            If ds.Tables("WaitingList").Rows.Count = 0 Then

                                Dim row As DataRow
                                Dim rows() As DataRow

                                ' CRK is the base code, and the CRK-* codes extend it with a
                                ' suffix. Select matches the whole Code, so 'CRK' does not match
                                ' 'CRK-ATS'.
                                rows = ds.Tables("WaitingList").Select("Code = 'CRK'")

                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "CRK"
                                    row("Name") = "Child at Risk"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If

                                rows = ds.Tables("WaitingList").Select("Code = 'CRK-ATS'")


                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "CRK-ATS"
                                    row("Name") = "CRK - Aboriginal and Torres Strait Islander"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If

                                rows = ds.Tables("WaitingList").Select("Code = 'CRK-DA'")


                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "CRK-DA"
                                    row("Name") = "CRK - Family Includes a Disabled Person"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If

                                rows = ds.Tables("WaitingList").Select("Code = 'CRK-INC'")


                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "CRK-INC"
                                    row("Name") = "CRK - Income Lower than Threshold"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If

                                ' Mixed case in CRK-NonEng does not matter to the checks, because
                                ' DataTable.Select compares case-insensitively by default.
                                rows = ds.Tables("WaitingList").Select("Code = 'CRK-NonEng'")


                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "CRK-NonEng"
                                    row("Name") = "CRK - Non-English Speaking Family"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If

                                rows = ds.Tables("WaitingList").Select("Code = 'CRK-SP'")


                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "CRK-SP"
                                    row("Name") = "CRK - Single Parent Family"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If

                                rows = ds.Tables("WaitingList").Select("Code = 'CRK-SIF'")


                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "CRK-SIF"
                                    row("Name") = "CRK-Socially Isolated Family"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If


                                ' WTS starts the second family. Its suffixes, ATS, DA, INC,
                                ' NonEng, SIF and SP, mirror the CRK ones.
                                rows = ds.Tables("WaitingList").Select("Code = 'WTS'")


                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "WTS"
                                    row("Name") = "Parent Working, Training or Studing"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If

                                rows = ds.Tables("WaitingList").Select("Code = 'WTS-ATS'")


                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "WTS-ATS"
                                    row("Name") = "WTS Aboriginal and Torres Strait Islander"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If

                                rows = ds.Tables("WaitingList").Select("Code = 'WTS-DA'")


                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "WTS-DA"
                                    row("Name") = "WTS Family Includes a Disabled Person"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If

                                rows = ds.Tables("WaitingList").Select("Code = 'WTS-INC'")


                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "WTS-INC"
                                    row("Name") = "WTS Income Lower then Threshold"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If

                                rows = ds.Tables("WaitingList").Select("Code = 'WTS-NonEng'")

                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "WTS-NonEng"
                                    row("Name") = "WTS Non-English Speaking Family"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If

                                rows = ds.Tables("WaitingList").Select("Code = 'WTS-SIF'")


                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "WTS-SIF"
                                    row("Name") = "WTS Socially Isolated Family"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If

                                rows = ds.Tables("WaitingList").Select("Code = 'WTS-SP'")


                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "WTS-SP"
                                    row("Name") = "WTS Single Parent Family"
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If


                                ' zOTHER is the fifteenth and last code. Its Name is stored with a
                                ' trailing space.
                                rows = ds.Tables("WaitingList").Select("Code = 'zOTHER'")


                                ' No row for that code even inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("WaitingList").NewRow
                                    row("Code") = "zOTHER"
                                    row("Name") = "Other "
                                    row("TypeID") = TypeOfClassification.WaitingListPriorityType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("WaitingList").Rows.Add(row)
                                End If


                                ' Update the DB with the changes
                                Using CommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(oDA)
                                    ' Inserts all fifteen priority rows in one Update.
                                    oDA.Update(ds, "WaitingList")
                                End Using
                            End If


                        End Using
                    End Using
                End Using
            ' Excursions: two rows, MOV and BOWL. The Update sits outside the emptiness check, as
            ' in the bank branch.
            Case TypeOfClassification.ExcursionType

                Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
                    cn.Open()
                    Using ds As New DataSet()
                        Using oDA As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications Where TypeID = " & TypeOfClassification.ExcursionType, cn)
                            ' The table name Excursions is used below and in the Update.
                            oDA.Fill(ds, "Excursions")

                            ' If any excursion row exists, neither default is added, and the later
                            ' Update has nothing to send.
                            If ds.Tables("Excursions").Rows.Count = 0 Then
                                Dim row As DataRow
                                Dim rows() As DataRow
                                ' First search to see if code already exist if not add them.
                                rows = ds.Tables("Excursions").Select("Code = 'MOV'")

                                ' No row
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Excursions").NewRow
                                    row("Code") = "MOV"
                                    row("Name") = "Movies"
                                    row("TypeID") = TypeOfClassification.ExcursionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Excursions").Rows.Add(row)
                                End If

                                ' BOWL differs from MOV, so this check is always empty on the
                                ' guarded path, and the row is added.
                                rows = ds.Tables("Excursions").Select("Code = 'BOWL'")

                                ' No row for that code
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("Excursions").NewRow
                                    row("Code") = "BOWL"
                                    row("Name") = "Bowling"
                                    row("TypeID") = TypeOfClassification.ExcursionType
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("Excursions").Rows.Add(row)
                                End If
                            End If

                            ' Update the DB with the changes
                            Using CommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(oDA)
                                ' Runs on each call. It inserts rows only when the block above
                                ' added them.
                                oDA.Update(ds, "Excursions")
                            End Using
                        End Using
                    End Using
                End Using

            ' This category is not in the CreateDefaultClassications list, so its three rows are
            ' added only when something calls CheckClassificationDefaults with this value
            ' directly.
            Case TypeOfClassification.ReasonsForSessionChanges
                ' Add default values for Reasons for Session Changes

                Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
                    cn.Open()
                    Using ds As New DataSet()
                        Using oDA As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications Where TypeID = " & TypeOfClassification.ReasonsForSessionChanges, cn)
                            ' The table name SessionChanges is used by the checks, the adds and
                            ' the Update.
                            oDA.Fill(ds, "SessionChanges")

                            ' Only an empty category gets the three defaults, Staff-1, Staff-2 and
                            ' Internet-1.
                            If ds.Tables("SessionChanges").Rows.Count = 0 Then

                                Dim row As DataRow
                                Dim rows() As DataRow



                                ' The codes here mix letters, a hyphen and a digit. Quoting inside
                                ' the filter keeps them as string literals for Select.
                                rows = ds.Tables("SessionChanges").Select("Code = 'Staff-1'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("SessionChanges").NewRow
                                    row("Code") = "Staff-1"
                                    row("Name") = "Staff Away"
                                    ' The GUID column is set twice in each of these rows. Column
                                    ' lookup falls back to a case-insensitive match, so both names
                                    ' reach the same column, and the later string assignment is
                                    ' the value that is stored.
                                    row("ClassificationsGUID") = System.Guid.NewGuid
                                    ' These rows also fill Comments with a sample reason. The
                                    ' other branches leave that column at its default.
                                    row("Comments") = "Administration staff away due to illness."
                                    row("TypeID") = TypeOfClassification.ReasonsForSessionChanges
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("SessionChanges").Rows.Add(row)
                                End If


                                rows = ds.Tables("SessionChanges").Select("Code = 'Staff-2'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("SessionChanges").NewRow

                                    row("Code") = "Staff-2"
                                    row("Name") = "Staff Error"
                                    row("ClassificationsGUID") = System.Guid.NewGuid
                                    row("Comments") = "Communication breakdown as result of job sharing."
                                    row("TypeID") = TypeOfClassification.ReasonsForSessionChanges
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("SessionChanges").Rows.Add(row)
                                End If


                                rows = ds.Tables("SessionChanges").Select("Code = 'Internet-1'")

                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("SessionChanges").NewRow

                                    row("Code") = "Internet-1"
                                    row("Name") = "Internet Problems"
                                    row("ClassificationsGUID") = System.Guid.NewGuid
                                    row("Comments") = "Phone company unable to restore internet connection "
                                    row("TypeID") = TypeOfClassification.ReasonsForSessionChanges
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("SessionChanges").Rows.Add(row)
                                End If


                            End If

                            ' Update the DB with the changes
                            Using CommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(oDA)
                                ' Runs whether or not rows were added. With no Added rows it
                                ' writes nothing.
                                oDA.Update(ds, "SessionChanges")
                            End Using
                        End Using
                    End Using
                End Using
            ' State funding: the codes added depend on clsCentreDetails.State. Each code is
            ' checked against the rows already loaded, with no whole-category emptiness test.
            Case TypeOfClassification.StateFunding

                ' Add default values for State FUnding
                Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
                    cn.Open()
                    Using ds As New DataSet()
                        Using oDA As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications Where TypeID = " & TypeOfClassification.StateFunding, cn)
                            ' All existing state-funding rows are loaded, whatever state added
                            ' them, so a code added earlier for one state is still found by the
                            ' checks below.
                            oDA.Fill(ds, "StateFunding")


                            ' UCase makes the comparison ignore case, so a State of "qld" or "Qld"
                            ' also takes this branch. The three If blocks are separate, but only
                            ' one can match a given State value.
                            If UCase(clsCentreDetails.State) = "QLD" Then

                                Dim row As DataRow
                                Dim rows() As DataRow

                                ' Here the Select looks at rows loaded from the database, so a
                                ' QKFS-Free row that already exists, hidden or not, stops a second
                                ' one being added.
                                rows = ds.Tables("StateFunding").Select("Code = 'QKFS-Free'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("StateFunding").NewRow
                                    row("Code") = "QKFS-Free"
                                    row("Name") = "QLD Free Kindy"
                                    row("TypeID") = TypeOfClassification.StateFunding
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("StateFunding").Rows.Add(row)
                                End If

                            End If

                            ' NSW adds up to two codes. Example: with NSW_SS already stored and
                            ' NSW_CF absent, only the NSW_CF row is added, and the Update inserts
                            ' one row.
                            If UCase(clsCentreDetails.State) = "NSW" Then
                                Dim row As DataRow
                                Dim rows() As DataRow

                                rows = ds.Tables("StateFunding").Select("Code = 'NSW_SS'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("StateFunding").NewRow
                                    row("Code") = "NSW_SS"
                                    row("Name") = "NSW Start Strong"
                                    row("TypeID") = TypeOfClassification.StateFunding
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("StateFunding").Rows.Add(row)
                                End If

                                rows = ds.Tables("StateFunding").Select("Code = 'NSW_CF'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("StateFunding").NewRow
                                    row("Code") = "NSW_CF"
                                    row("Name") = "NSW Community Funding"
                                    row("TypeID") = TypeOfClassification.StateFunding
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("StateFunding").Rows.Add(row)
                                End If


                            End If

                            ' VIC adds one code, VIC_BS, when it is absent.
                            If UCase(clsCentreDetails.State) = "VIC" Then
                                Dim row As DataRow
                                Dim rows() As DataRow

                                rows = ds.Tables("StateFunding").Select("Code = 'VIC_BS'")


                                ' No row for that code exist wven inactive ones so add it
                                If IsNothing(rows) Or rows.Length = 0 Then
                                    row = ds.Tables("StateFunding").NewRow
                                    row("Code") = "VIC_BS"
                                    row("Name") = "Best Start"
                                    row("TypeID") = TypeOfClassification.StateFunding
                                    row("ClassificationsGuid") = Guid.NewGuid.ToString
                                    row("CentreGuid") = clsCentreDetails.CentreGUID
                                    row("Visible") = True
                                    ds.Tables("StateFunding").Rows.Add(row)
                                End If


                            End If


                            ' Update the DB with the changes
                            Using CommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(oDA)
                                ' Runs on every call. It inserts only the rows added by the state
                                ' block that matched, which is none for other states or when all
                                ' codes already exist.
                                oDA.Update(ds, "StateFunding")
                            End Using
                        End Using
                    End Using
                End Using


            ' Empty branches: for these categories the call returns without opening a connection,
            ' so no defaults are ever created and nothing can fail.
            Case TypeOfClassification.BookingCategoryType
            Case TypeOfClassification.SubsidyType
            Case TypeOfClassification.AbsencesType
            ' SchoolsType has an empty branch and is not in the CreateDefaultClassications list.
            Case TypeOfClassification.SchoolsType

            ' SurchargeCreditType is in the list above but maps to this empty branch, so the call
            ' does nothing.
            Case TypeOfClassification.SurchargeCreditType

            Case TypeOfClassification.SuburbNamesType
            Case TypeOfClassification.BondType
            Case TypeOfClassification.BondRefundType
            Case TypeOfClassification.BusRunType
            ' AdditionalFee and ChildGroups have empty branches and are not called from
            ' CreateDefaultClassications.
            Case TypeOfClassification.AdditionalFee
            Case TypeOfClassification.ChildGroups

        End Select
    End Sub


    ''' <summary>
    ''' Finds account transactions whose EntryGuid equals the ClassificationsGuid of the given row,
    ''' counting only transactions of visible children. The result is one of two strings: a message
    ''' listing the children and YearWeek values, which is also shown in a message box, or the
    ''' literal "Hide" when no such transaction exists. The category argument plays no part in the
    ''' query.
    ''' </summary>
    Public Function ClassificationInUse(ByVal ct As TypeOfClassification, ByVal dr As DataRow) As String
        ' CHECK IF CLASSIFICATION GUID IS USED IN THE ACCOUNT TRANSACTION TABLE ONLY AS YET.
        ClassificationInUse = ""

        ' The row must have a ClassificationsGuid value. Converting DBNull to String throws here,
        ' before any connection is opened.
        Dim current_ClassificationsGuid As String = dr("ClassificationsGuid")
        ' Opens its own connection from the same shared connection string the seeding branches
        ' use.
        Using cn As New MySql.Data.MySqlClient.MySqlConnection With {.ConnectionString = modPublicVars.gblConnectionString}
            cn.Open()
            Using ds As New DataSet()

                ' Joins transactions to children by ChildGuid and builds a full name with
                ' concat_ws, which skips NULL parts. The visible flag is text from
                ' Vars.gblDBConnector.GetBool placed into the SQL, while the GUID goes in as a
                ' parameter.
                Dim da As MySql.Data.MySqlClient.MySqlDataAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter(" Select  T.AccountTransactionsGuid, T.YearWeek, concat_ws(' ',Surname, Firstname) AS ChildFullName  FROM AccountTransactions as T " &
                            "INNER JOIN Children ON T.ChildGuid = Children.ChildrenGuid " & " Where Children.Visible = " & Vars.gblDBConnector.GetBool(True) & " and T.EntryGuid =  @EntryGuid", cn)
                ' The classification GUID is bound as @EntryGuid rather than concatenated, so its
                ' text is passed as a value and not as SQL.
                da.SelectCommand.Parameters.AddWithValue("@EntryGuid", current_ClassificationsGuid)

                ' Fill creates the SelectedClassification table with three columns,
                ' AccountTransactionsGuid, YearWeek and ChildFullName, one row per matching
                ' transaction.
                da.Fill(ds, "SelectedClassification")
                ' The connection is closed as soon as the data is in memory. Everything below
                ' works on the DataSet alone.
                cn.Close()

                ' Any matching transaction counts as in use. Children whose Visible value does not
                ' match the GetBool text are excluded by the query, so a classification used only
                ' by such children takes the "Hide" path.
                If ds.Tables("SelectedClassification").Rows.Count > 0 Then
                    Dim i As Integer = 0

                    ' This assignment replaces the initial empty string, so from here on the
                    ' result is the message, and the caller never receives "" after a query that
                    ' completes.
                    ClassificationInUse = "This category is still being used for " & vbCrLf

                    ' Each line holds the child's full name, two spaces and the YearWeek value,
                    ' converted with ToString so a NULL becomes an empty string.
                    For Each r As DataRow In ds.Tables("SelectedClassification").Rows
                        ClassificationInUse &= r("ChildFullName").ToString & "  " & r("YearWeek").ToString & vbCrLf
                        i += 1
                        ' The counter is raised after each line is appended, and the loop stops
                        ' once it exceeds 10. Example: the 11th row makes i equal 11, so at most
                        ' 11 lines are listed, however many transactions match.
                        If i > 10 Then Exit For
                    Next

                    ' The message box blocks until the user presses OK, and the same text is then
                    ' returned to the caller.
                    Windows.Forms.MessageBox.Show(ClassificationInUse, "Confirm", Windows.Forms.MessageBoxButtons.OK)

                Else
                    ' Returned when no visible child's transaction refers to the classification.
                    ' Callers can compare the result with this exact literal.
                    ClassificationInUse = "Hide"
                End If

            End Using
        End Using
    End Function
End Module

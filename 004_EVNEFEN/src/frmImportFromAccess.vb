' Copies rows from a chosen Access .accdb file into the MySQL tables of the same names in the
' configured database. Browse stores the file path in AccessDBLocation and fills the checklist
' with the MySQL table names. Import then walks the MySQL tables. For each checked one it reads
' the Access rows and builds new MySQL rows, column by column, from the MySQL column list. Import
' needs the path that Browse sets, and each table or column error goes to ListBox2 while the copy
' carries on.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Public Class frmImportFromAccess


    ''' <summary>
    ''' Stays empty until a file is picked in Browse, and Import refuses to run while it is empty.
    ''' </summary>
    Dim AccessDBLocation As String = ""
    ''' <summary>
    ''' Provider prefix for the ACE OLEDB driver; the chosen file path is appended to it to make a
    ''' full connection string.
    ''' </summary>
    Dim AccessConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Persist Security Info=False;Data Source="


    Private Sub butBrowse_Click(sender As Object, e As EventArgs) Handles butBrowse.Click


        OpenFileDialog1.InitialDirectory = "C:\KMData"
        OpenFileDialog1.Filter = "Access DB|*.accdb"
        OpenFileDialog1.DefaultExt = "*.accdb"

        OpenFileDialog1.FileName = ""

        ' On Cancel the earlier path is kept, but the table list below is still reloaded.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            AccessDBLocation = OpenFileDialog1.FileName
  
            txtDisplayFileLocation.Text = AccessDBLocation

        End If

        Dim AccessDB = AccessDBLocation

        Dim SQLDataBase As String = gblXMLDB.DatabaseName


        Dim AccessConnection As New OleDbConnection(AccessConnectionString & AccessDB)
        Dim myConnectionString As String = gblConnectionString

        ' The checklist comes from the MySQL schema, not from Access, so a checked name must also
        ' exist as a table in the Access file.
        Using Connection As New MySqlConnection(myConnectionString)
            Connection.Open()

            Dim TableStructure As DataTable = Connection.GetSchema("Tables")

            chkTableNames.Items.Clear()

            For Each dRow In TableStructure.Rows

                chkTableNames.Items.Add(dRow("Table_Name"))

            Next

        End Using

    End Sub

    Private Sub butImport_Click(sender As Object, e As EventArgs) Handles butImport.Click
        ' Guards against an empty path, which would otherwise produce an Access connection string
        ' with no data source.
        If AccessDBLocation = "" Then
            MsgBox("Choose an Access file first.", MsgBoxStyle.OkOnly, "Import")
            Exit Sub
        End If
        Dim AccessDB = AccessDBLocation

        Dim SQLDataBase As String = gblXMLDB.DatabaseName


        Dim AccessConnection As New OleDbConnection(AccessConnectionString & AccessDB)
        Dim myConnectionString As String = gblConnectionString

        AccessConnection.Open()

        Dim MySqlConnection1 As New MySqlConnection(myConnectionString)
        Try

        MySqlConnection1.Open()

        Dim TableName = ""


        Dim ColumnName = ""

        Dim DefaultCentreGuid As String

        ' The first CentreDetailsGuid in Access, taken without ordering, is used later to fill
        ' null CentreGuid values.
        DefaultCentreGuid = New OleDbCommand("Select Top 1 CentreDetailsGuid From CentreDetails ", AccessConnection).ExecuteScalar


        Dim TableStructure As DataTable = MySqlConnection1.GetSchema("Tables")

        ' Sized by the table count here, then reset per table to that table's Access row count.
        ProgressBar1.Maximum = TableStructure.Rows.Count
        ProgressBar1.Value = 0


        For Each dRow In TableStructure.Rows
            If MySqlConnection1.State = ConnectionState.Closed Then
                MySqlConnection1.Open()
            End If
            TableName = dRow("Table_Name")

            ' Only tables checked in the list are copied; unchecked ones fall through the empty
            ' branch.
            If TableNameSelected(TableName) = False Then

            Else

                ListBox1.Items.Add(TableName)
                Application.DoEvents()

                ' Any name containing MSys is only reported and never copied.
                If TableName.Contains("MSys") Then

                    ListBox2.Items.Add(TableName & " System Table")
                Else
                    Try

                        Dim OleDbDataSetCCS As New DataSet
                        Dim OleDbDataAdapterAccess As New OleDbDataAdapter(String.Format("Select * From [{0}]", TableName), AccessConnection)
                        OleDbDataAdapterAccess.Fill(OleDbDataSetCCS, TableName)

                        Dim OleDbDataSetAccess As New DataSet
                        ' Backticks inside the name are doubled so the quoted MySQL identifier
                        ' stays intact.
                        Dim MySqlDataAdapterCCS As New MySqlDataAdapter(String.Format("Select * From `{0}`", TableName.Replace("`", "``")), MySqlConnection1)

                        ' Filling from MySQL gives the target DataTable its real column types.
                        ' Rows already present stay unchanged, so Update only inserts the rows
                        ' added below.
                        MySqlDataAdapterCCS.Fill(OleDbDataSetAccess, TableName)

                        ' The builder supplies the insert command that MySqlDataAdapterCCS.Update
                        ' uses.
                        Dim CMB As New MySqlCommandBuilder(MySqlDataAdapterCCS)

                        Dim Reader As IDataReader

                        ' The copy is driven by the MySQL columns in the configured schema, so an
                        ' Access table lacking one of them raises a per-column error instead of
                        ' stopping the row.
                        Dim Command As New MySqlCommand("Select * From INFORMATION_SCHEMA.Columns Where Table_Name = @TableName and Table_Schema = @TableSchema", MySqlConnection1)
                        Command.Parameters.AddWithValue("@TableName", TableName)
                        Command.Parameters.AddWithValue("@TableSchema", SQLDataBase)

                        Reader = Command.ExecuteReader()

                        Dim ColumnStructureTable As New DataTable
                        ColumnStructureTable.Load(Reader)

                        Dim TableCounter As Integer = 0

                        ProgressBar1.Maximum = OleDbDataSetCCS.Tables(TableName).Rows.Count
                        ProgressBar1.Value = 0

                        For Each dRowAccess In OleDbDataSetCCS.Tables(TableName).Rows
                            ProgressBar1.Value += 1
                            TableCounter += 1

                            lblTableCounter.Text = TableCounter

                            ' The row takes the MySQL table's shape; any column not set below
                            ' keeps its default.
                            Dim NewRow As DataRow = OleDbDataSetAccess.Tables(TableName).NewRow

                            For Each dRowColumn In ColumnStructureTable.Rows

                                ' A failure here skips only this column; the row is still
                                ' inserted.
                                Try


                                    ' The trimmed name indexes both the Access row and the new
                                    ' row, so both tables must use the same column name.
                                    ColumnName = Trim(dRowColumn("Column_Name"))

                                    Dim UpperColumnName As String = UCase(ColumnName)

                                    If ColumnName = "CCSRSAPrivateKeyXML" Then
                                        ' This column is stored as the UTF-8 bytes of the Access
                                        ' text.
                                        NewRow(ColumnName) = System.Text.Encoding.UTF8.GetBytes(dRowAccess(ColumnName))

                                    ElseIf UpperColumnName = UCase("CentreGuid") AndAlso IsDBNull(dRowAccess(ColumnName)) Then
                                        ' A null CentreGuid takes the centre guid read from Access
                                        ' CentreDetails at the start.
                                        NewRow(ColumnName) = DefaultCentreGuid

                                    ElseIf UpperColumnName = UCase("AccountSummary") OrElse UpperColumnName = UCase("AccountSummaryGuid") OrElse UpperColumnName = UCase("BondsGuid") OrElse UpperColumnName = UCase("CCSEnrolmentSessionsGuid") OrElse UpperColumnName = UCase("CCSHourlyRateCapsGuid") OrElse UpperColumnName = UCase("CCSPaymentsGuid") OrElse UpperColumnName = UCase("CCSRemindersGuid") OrElse UpperColumnName = UCase("CCSSessionCareSummaryGuid") OrElse UpperColumnName = UCase("CCSSessionSubsidiesGuid") OrElse UpperColumnName = UCase("CentreSettingsGuid") OrElse UpperColumnName = UCase("Child_ImmunisationsGuid") OrElse UpperColumnName = UCase("CustomReportsGuid") OrElse UpperColumnName = UCase("DeletedReceiptsGuid") OrElse UpperColumnName = UCase("DeletedRefundsGuid") OrElse UpperColumnName = UCase("EziDebitTransactionsGuid") OrElse UpperColumnName = UCase("FamilyPaymentGatewayGuid") OrElse UpperColumnName = UCase("JobKeeperAllowanceGuid") OrElse UpperColumnName = UCase("ISCaseGuid") OrElse UpperColumnName = UCase("ISCaseClaimGuid") OrElse UpperColumnName = UCase("ISClaimHoursGuid") OrElse UpperColumnName = UCase("ISClaimPaymentTypeGuid") OrElse UpperColumnName = UCase("KMMessagesGuid") OrElse UpperColumnName = UCase("ListFamilyGuid") OrElse UpperColumnName = UCase("ListGuid") OrElse UpperColumnName = UCase("LogFileGuid") OrElse UpperColumnName = UCase("LogosFileGuid") OrElse UpperColumnName = UCase("MyChildDetailsGuid") OrElse UpperColumnName = UCase("MyChildDetailsGuid") OrElse UpperColumnName = UCase("MyChildFeeDetailsGuid") OrElse UpperColumnName = UCase("MyChildOperationalDetailsGuid") OrElse UpperColumnName = UCase("MyChildVacanciesGuid") OrElse UpperColumnName = UCase("PaymentGatewaySettingsGuid") OrElse UpperColumnName = UCase("ReportSelectionGuid") OrElse UpperColumnName = UCase("ReceiptGuid") OrElse UpperColumnName = UCase("UserDefaultsGuid") OrElse UpperColumnName = UCase("UserDetailsGuid") Then


                                        ' The listed guid columns are matched case-insensitively
                                        ' through UCase. A null value also gives "" from ToString,
                                        ' so both null and empty become a fresh Guid string.
                                        If dRowAccess(ColumnName).ToString = "" Then
                                            NewRow(ColumnName) = Guid.NewGuid.ToString
                                        Else
                                            NewRow(ColumnName) = dRowAccess(ColumnName)

                                        End If

                                    ElseIf TableName = "UserDetails" And ColumnName = "Visible" Then ' Visible Access is YesNO (converts to true false)
                                        ' Visible is always set True for UserDetails, whatever
                                        ' Access holds.
                                        NewRow(ColumnName) = True

                                    ElseIf TableName = "Bonds" And ColumnName = "Visible" Then ' Visible Access is YesNO (converts to true false)
                                        NewRow(ColumnName) = True


                                    ElseIf TableName = "AccountTransactions" And ColumnName = "FeeGenerated" Then ' Fee Access is YesNO (converts to true false)
                                        ' Access Yes/No true compares equal to -1, so -1 becomes
                                        ' True and 0 becomes False.
                                        NewRow(ColumnName) = dRowAccess(ColumnName) = -1


                                    ElseIf TableName = "CCSEnrolments" And ColumnName = "CCSEnrolmentsGuid" Then ' changes the guid frm accss to Mysql
                                        ' The MySQL CCSEnrolmentsGuid column is filled from the
                                        ' Access column EnrolmentGuid.
                                        NewRow("CCSEnrolmentsGuid") = dbNullCheck(dRowAccess("EnrolmentGuid"))
                                    ElseIf TableName = "Children" And ColumnName = "ChildGroupGuid" Then
                                    Else
                                        ' Every other column is copied by the same name;
                                        ' Children.ChildGroupGuid is left at its default by the
                                        ' empty branch above.
                                        NewRow(ColumnName) = dRowAccess(ColumnName)
                                    End If

                                Catch ex As Exception
                                    ListBox2.Items.Add(ex.Message)

                                End Try

                            Next
                            ' Lets the progress bar and counter repaint between rows.
                            Application.DoEvents()

                            OleDbDataSetAccess.Tables(TableName).Rows.Add(NewRow)

                            ' Each row is inserted as soon as it is added. A failed insert throws
                            ' to the table-level Catch, which ends the rest of that table.
                            MySqlDataAdapterCCS.Update(OleDbDataSetAccess, TableName)
                        Next

                        MySqlDataAdapterCCS.Update(OleDbDataSetAccess, TableName)
                        ProgressBar1.Value = 0


                    Catch ex As Exception
                        ' Table-level errors are logged and the loop moves on to the next table.
                        ListBox2.Items.Add(ex.Message)

                    End Try
                End If

            End If

        Next
        Finally
            ' Both connections are closed even when an exception escapes, though the completion
            ' message is then skipped.
            MySqlConnection1.Close()
            AccessConnection.Close()
        End Try
        MsgBox("Transfer Complete", MsgBoxStyle.OkOnly, "All Done")
    End Sub
    ''' <summary>
    ''' Returns the check state of the first list item equal to the name, or False when the name is
    ''' not listed.
    ''' </summary>
    Public Function TableNameSelected(inTableName As String) As Boolean
        For i As Integer = 0 To chkTableNames.Items.Count - 1
            If chkTableNames.Items.Item(i) = inTableName Then
                Return chkTableNames.GetItemChecked(i)

            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Flips each item's check state: checked items become unchecked and the rest become checked,
    ''' so the whole list ends up checked only when none was checked before.
    ''' </summary>
    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        For i As Integer = 0 To chkTableNames.Items.Count - 1
            chkTableNames.SetItemCheckState(i, If(chkTableNames.GetItemCheckState(i) = CheckState.Checked, CheckState.Unchecked, CheckState.Checked))

        Next

    End Sub
End Class

' Prepares per-family account summaries for a chosen year-week and sends them to a remote upload
' service. Refresh loads the visible families that allow credit checks into the grid. It then
' fills Fees and Payments for that week and a running Balance from CCBSummary, and the user ticks
' Collect where needed. Uploading validates each row's family, child and account data, colours the
' row green or red, and sends valid rows to UploadService in batches of twenty through UploadRows.
' After a full upload succeeds, the centre's last uploaded year-week moves forward, and later
' uploads may not skip past the week after it.
Imports MySql.Data.MySqlClient
Imports EVNEFEN.clsCentreDetails
Imports EVNEFEN.clsYearWeekDates
Imports EVNEFEN.modPublicVars
Imports EVNEFEN.Web_Upload_Referance

Public Class frmCreditChecker
    ''' <summary>
    ''' Scratch SQL text shared by Refresh, Upload and UploadRows; each method overwrites it before
    ''' use, so no value carries over between them.
    ''' </summary>
    Private strSQL As String = ""
    Private WR As New UploadService()

    ''' <summary>
    ''' Prefills the year-week box with the week after the last one recorded as uploaded. When
    ''' nothing is stored, or the Monday comes back as Nothing, the box is left as it is.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim intWeekNumber As Integer
        Dim intYearNumber As Integer
        Dim dteCurrDate As Date
        Dim dteMonday As Date
        Dim intDays As Integer
        Dim strNewYearWeek As String
        Dim objcmdInsChildenRec As New MySqlDataAdapter
        Dim tblChildren As New DataTable()

        strNewYearWeek = ""
        If Trim(clsCentreDetails.CCCALastUpdate) <> "" Then
            dteMonday = GetMondayDateFromYW(clsCentreDetails.CCCALastUpdate)
            If dteMonday <> Nothing Then
                ' The stored week is turned into its Monday, seven days are added, and that date
                ' is converted back, so the helper decides how the week rolls over into a new
                ' year.
                strNewYearWeek = getYearWeekNumber(dteMonday.AddDays(7), 0)
                txtYearWeek.Text = strNewYearWeek
            End If
        Else
            'no data entry into year week for a balance upload is sort of strait forward!!!
        End If
    End Sub

    ''' <summary>
    ''' Uploads every grid row, then records the entered week as the last uploaded one. The guard
    ''' below allows the expected next week or any earlier week to be sent again, but refuses a gap.
    ''' </summary>
    Private Sub btnUploadBalances_Click(sender As Object, e As EventArgs) Handles btnUploadBalances.Click
        Dim objConn As MySqlConnection
        Dim dteMonday As Date
        Dim strNextYearWeek As String

        If Trim(clsCentreDetails.CCCALastUpdate) <> "" Then
            dteMonday = GetMondayDateFromYW(clsCentreDetails.CCCALastUpdate)
            strNextYearWeek = ""
            If dteMonday <> Nothing Then
                strNextYearWeek = CStr(getYearWeekNumber(dteMonday.AddDays(7), 0))
            End If
            ' Both values are compared as numbers through Val. Example: a last update of 1810
            ' gives a next week of 1811. Entering 1812 is refused because 1811 < 1812, while 1811
            ' or 1805 is allowed.
            If Val(strNextYearWeek) < Val(txtYearWeek.Text) Then
                MsgBox("You need to upload week " & strNextYearWeek & " before uploading " & txtYearWeek.Text, MsgBoxStyle.OkOnly, "Year Week Error")
                Exit Sub
            End If
        End If

        ' The stored week changes only when Upload returns True, meaning no batch failed. It only
        ' ever moves forward, so sending an earlier week again leaves it unchanged.
        If Upload(DataGridViewFamilies.Rows) Then
            If Val(txtYearWeek.Text) > Val(clsCentreDetails.CCCALastUpdate) Then
                clsCentreDetails.CCCALastUpdate = txtYearWeek.Text
                objConn = New MySqlConnection(gblConnectionString)
                Try
                    objConn.Open()
                    ' The statement has no WHERE clause, so every centredetails row receives the
                    ' new week and the update day.
                    Dim objcmdCentre As New MySqlCommand("update centredetails set CCCALastUpdate = @YearWeek, CCCALastUpdateDate = @UpdateDate", objConn)
                    objcmdCentre.Parameters.AddWithValue("@YearWeek", txtYearWeek.Text)
                    ' The escaped slashes stay literal whatever the culture's date separator is,
                    ' giving a four-digit year, month and day joined by slashes.
                    objcmdCentre.Parameters.AddWithValue("@UpdateDate", Date.Today.ToString("yyyy\/MM\/dd"))
                    objcmdCentre.ExecuteNonQuery()
                    objConn.Close()
                    objConn = Nothing
                Catch ex As Exception
                    ' The Try also covers Open, so the connection may or may not be open here; it
                    ' is closed before the message is shown.
                    If objConn IsNot Nothing Then
                        objConn.Close()
                        objConn = Nothing
                    End If
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks one grid row for either its family fields or its account totals, depending on recType
    ''' ("Family" or "Accounts"; any other value passes). Each problem is added to lstBoxErrors. The
    ''' nested Ifs stop at the first missing field, so a row produces at most one message per call,
    ''' and the function returns False exactly when it added one.
    ''' </summary>
    Private Function ValidateFamilyRecord(currRow As DataGridViewRow, recType As String) As Boolean
        Dim boolGoodRec As Boolean
        Dim strName As String
        strName = ""
        boolGoodRec = True
        Select Case recType
            Case "Family"
                'check if names or address is missing and return error
                If IsDBNull(currRow.Cells("ParentSurname").Value) = True Then
                    lstBoxErrors.Items.Add("Guardians Surname is missing.")
                    boolGoodRec = False
                Else
                    If IsDBNull(currRow.Cells("GuardiansFirstName").Value) = True Then
                        strName = currRow.Cells("ParentSurname").Value
                        lstBoxErrors.Items.Add(strName & "-Guardians first name is missing.")
                        boolGoodRec = False
                    Else
                        strName = currRow.Cells("GuardiansFirstName").Value & " " & currRow.Cells("ParentSurname").Value
                        ' The CRN must be exactly ten characters long; a nine-character value gets
                        ' the same message as a missing one.
                        If IsDBNull(currRow.Cells("CRN").Value) = True Or currRow.Cells("CRN").Value.ToString.Length <> 10 Then
                            lstBoxErrors.Items.Add(strName & "- Parent CRN is missing or incorrect.")
                            boolGoodRec = False
                        Else
                            If IsDBNull(currRow.Cells("GuardiansDOB").Value) = True Then
                                lstBoxErrors.Items.Add(strName & "-Parent DOB is missing.")
                                boolGoodRec = False
                            Else
                                If IsDBNull(currRow.Cells("GuardiansStreet").Value) = True Then
                                    lstBoxErrors.Items.Add(strName & "-Parent Street is missing.")
                                    boolGoodRec = False
                                Else
                                    ' Name, Text1 and Text2 come from the Classifications row that
                                    ' Refresh left-joins on the suburb ID, and they are treated as
                                    ' suburb, state and postcode. A family with no matching
                                    ' classification therefore fails at the suburb check.
                                    If IsDBNull(currRow.Cells("Name").Value) = True Then
                                        lstBoxErrors.Items.Add(strName & "-Suburb is missing.")
                                        boolGoodRec = False
                                    Else
                                        If IsDBNull(currRow.Cells("Text1").Value) = True Then
                                            lstBoxErrors.Items.Add(strName & "-State is missing.")
                                            boolGoodRec = False
                                        Else
                                            If IsDBNull(currRow.Cells("Text2").Value) = True Then
                                                lstBoxErrors.Items.Add(strName & "-Post Code is missing.")
                                                boolGoodRec = False
                                            End If
                                        End If
                                    End If

                                End If
                            End If
                        End If
                    End If
                End If

            Case "Accounts"
                ' Fees, Payments and Balance are the columns Refresh adds. Refresh writes 0 rather
                ' than DBNull when CCBSummary has no rows, so rows it loads have all three set.
                strName = currRow.Cells("GuardiansFirstName").Value & " " & currRow.Cells("ParentSurname").Value
                If IsDBNull(currRow.Cells("Fees").Value) = True Then
                    lstBoxErrors.Items.Add(strName & "-Fees are missing or incorrect.")
                    boolGoodRec = False
                Else
                    If IsDBNull(currRow.Cells("Payments").Value) = True Then
                        lstBoxErrors.Items.Add(strName & "-Payments are missing.")
                        boolGoodRec = False
                    Else
                        If IsDBNull(currRow.Cells("Balance").Value) = True Then
                            lstBoxErrors.Items.Add(strName & "-Balance is missing.")
                            boolGoodRec = False
                        End If
                    End If
                End If
        End Select
        Return boolGoodRec
    End Function

    ''' <summary>
    ''' Checks the children Upload loaded for one family. It stops at the first faulty child with a
    ''' single message, so later children are not examined. An empty table returns True, so a family
    ''' with no visible children passes.
    ''' </summary>
    Private Function ValidateChildRecord(childdatatable As DataTable) As Boolean
        Dim childRow As DataRow
        Dim boolGoodRec As Boolean
        Dim strName As String
        strName = ""
        boolGoodRec = True
        For Each childRow In childdatatable.Rows
            If IsDBNull(childRow.Item("Surname")) = True Then
                lstBoxErrors.Items.Add("Child's Surname is missing.")
                boolGoodRec = False
                Exit For
            Else
                If IsDBNull(childRow.Item("FirstName")) = True Then
                    strName = childRow.Item("Surname").ToString
                    lstBoxErrors.Items.Add(strName & "-Child's first name is missing.")
                    boolGoodRec = False
                    Exit For
                Else
                    strName = childRow.Item("FirstName").ToString & " " & childRow.Item("Surname").ToString
                    ' The same ten-character CRN rule applies as for the guardian.
                    If IsDBNull(childRow.Item("CRN")) = True Or childRow.Item("CRN").ToString.Length <> 10 Then
                        lstBoxErrors.Items.Add(strName & "- Child's CRN is missing or incorrect.")
                        boolGoodRec = False
                        Exit For
                    Else
                        'check child DOB
                        If DateCheck(childRow.Item("DOB")) = Nothing Then
                            lstBoxErrors.Items.Add(strName & "- Child's DOB is missing or incorrect.")
                            boolGoodRec = False
                            Exit For
                        End If
                    End If
                End If
            End If
        Next
        Return boolGoodRec
    End Function

    ''' <summary>
    ''' Loads the grid for the entered year-week. Families are read together with their
    ''' classification columns, and four computed columns are appended. Each family then gets two
    ''' CCBSummary queries on one open connection: totals for exactly that week, and a balance over
    ''' all weeks up to it. The grid finally shows only the names, CRN, the three amounts and the
    ''' editable Collect tick.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Dim objcmdInsChildenRec As New MySqlDataAdapter
        Dim tblBalances As New DataTable()
        Dim objBalanceCmd As MySqlCommand
        Dim objBalanceReader As MySqlDataReader = Nothing
        Dim objConn As New MySqlConnection
        Dim lngcntr As Long = 0
        Dim datac As DataColumn
        Dim api As UploadService
        Dim rec As Centre

        ' Messages from the previous upload are cleared so the list reflects only the next run.
        lstBoxErrors.Items.Clear()

        ' This is a string comparison, which for four-character YYWW text follows numeric order.
        ' 0301 through 1852 pass, while 1853 or 0230 is refused. Text of another length compares
        ' character by character, so "5" sorts above "1852" and is refused.
        If txtYearWeek.Text < "0301" Or txtYearWeek.Text > "1852" Then
            MsgBox("Date Entered is Out of range", MsgBoxStyle.OkOnly, "Check Year Week")
            Exit Sub
        End If

        objConn.ConnectionString = gblConnectionString
        objConn.Open()
        Try

        ' The FamID and ParentSurname aliases keep the family's ID and surname addressable by
        ' distinct names, because the joined table brings its own ID column through the *.
        strSQL = "SELECT Families.GuardiansSurname as ParentSurname,Families.ID AS FamID, *"
        strSQL = strSQL & " FROM Families"
        strSQL = strSQL & " LEFT JOIN Classifications"
        strSQL = strSQL & " ON Families.GuardiansSuburbID = Classifications.ID"
        strSQL = strSQL & " WHERE Families.Visible = True and Families.AllowCreditCheck = True "
        strSQL = strSQL & " ORDER BY Families.GuardiansSurname, Families.GuardiansFirstName"

        Dim objcmdInsChildenRec2 As New MySqlDataAdapter(strSQL, gblConnectionString)
        ' Fill opens its own connection from the connection string; objConn serves only the
        ' per-family queries below.
        objcmdInsChildenRec2.Fill(tblBalances)

        'add four new columns for the $ values and the collect flag
        Dim feesCol = New DataColumn("Fees")
        Dim paymentsCol = New DataColumn("Payments")
        Dim balanceCol = New DataColumn("Balance")
        Dim collectCol = New DataColumn("Collect")

        ' Decimal is used for money and Boolean for the tick. Collect stays DBNull until the user
        ' ticks it, which is why UploadRows and Upload test it with IsDBNull.
        feesCol.DataType = Type.GetType("System.Decimal")
        paymentsCol.DataType = Type.GetType("System.Decimal")
        balanceCol.DataType = Type.GetType("System.Decimal")
        collectCol.DataType = Type.GetType("System.Boolean")
        tblBalances.Columns.Add(feesCol)
        tblBalances.Columns.Add(paymentsCol)
        tblBalances.Columns.Add(balanceCol)
        tblBalances.Columns.Add(collectCol)

        progBarLoad.Visible = True
        progBarLoad.Maximum = tblBalances.Rows.Count
        'Do a work-line totals for CCB
        For Each classRow As DataRow In tblBalances.Rows
            ' Keeps the form painting and the progress bar moving during the per-family round
            ' trips.
            Application.DoEvents()
            ' Week totals: only CCBSummary rows for this exact YearWeek are summed. With no
            ' matching rows SUM returns NULL, which is stored as 0.
            strSQL = "SELECT SUM(AmountDue) AS sumAmountDue,SUM(AmountPaid) AS sumAmountPaid"
            strSQL = strSQL & " FROM CCBSummary"
            strSQL = strSQL & " WHERE FamilyID = @FamID"
            strSQL = strSQL & " AND YearWeek = @YearWeek"
            objBalanceCmd = New MySqlCommand(strSQL, objConn)
            objBalanceCmd.Parameters.AddWithValue("@FamID", classRow.Item("FamID"))
            objBalanceCmd.Parameters.AddWithValue("@YearWeek", txtYearWeek.Text)
            ' An aggregate without GROUP BY returns one row even when nothing matches, so the
            ' result of Read is not checked.
            objBalanceReader = objBalanceCmd.ExecuteReader()
            objBalanceReader.Read()
            If IsDBNull(objBalanceReader.Item("sumAmountDue")) = False Then
                classRow.Item("Fees") = Math.Round(objBalanceReader.Item("sumAmountDue"), 2)
            Else
                classRow.Item("Fees") = 0
            End If
            If IsDBNull(objBalanceReader.Item("sumAmountPaid")) = False Then
                classRow.Item("Payments") = Math.Round(objBalanceReader.Item("sumAmountPaid"), 2)
            Else
                classRow.Item("Payments") = 0
            End If
            ' The reader is closed before the next command runs on the same connection, which
            ' allows only one open reader at a time.
            objBalanceReader.Close()
            objBalanceCmd.Dispose()
            'Get the balance
            strSQL = "SELECT SUM(AmountDue) - SUM(AmountPaid)"
            strSQL = strSQL & " FROM CCBSummary"
            strSQL = strSQL & " WHERE FamilyID = @FamID"
            strSQL = strSQL & " AND YearWeek <= @YearWeek"
            objBalanceCmd = New MySqlCommand(strSQL, objConn)
            objBalanceCmd.Parameters.AddWithValue("@FamID", classRow.Item("FamID"))
            objBalanceCmd.Parameters.AddWithValue("@YearWeek", txtYearWeek.Text)
            ' The scalar is fetched once for the DBNull test and again for the value, so this
            ' query runs twice per family.
            If IsDBNull(objBalanceCmd.ExecuteScalar) = False Then
                classRow.Item("Balance") = Math.Round(objBalanceCmd.ExecuteScalar, 2)
            Else
                classRow.Item("Balance") = 0
            End If
            objBalanceCmd.Dispose()
            lngcntr += 1
            progBarLoad.Value = lngcntr
        Next
        progBarLoad.Visible = False
        Finally
            ' Closes any reader an exception left open, along with the shared connection; on the
            ' normal path the reader is already closed.
            If objBalanceReader IsNot Nothing Then objBalanceReader.Close()
            objConn.Close()
            objConn.Dispose()
        End Try

        ' Binding replaces the previous table. All columns are hidden first because the SELECT *
        ' brings in many columns that validation and upload read from hidden cells.
        With DataGridViewFamilies
            .DataSource = tblBalances
            'hide all columns
            For intColumn As Integer = 0 To (.Columns.Count() - 1)
                .Columns(intColumn).Visible = False
            Next intColumn
            'Family Summary grid
            .Columns("GuardiansFirstName").Visible = True
            .Columns("GuardiansFirstName").HeaderText = "First Name"
            .Columns("GuardiansFirstName").MinimumWidth = 100
            .Columns("GuardiansFirstName").ReadOnly = True
            .Columns("ParentSurname").Visible = True
            .Columns("ParentSurname").HeaderText = "Surname"
            .Columns("ParentSurname").MinimumWidth = 100
            .Columns("ParentSurname").ReadOnly = True
            .Columns("CRN").Visible = True
            .Columns("CRN").MinimumWidth = 80
            .Columns("CRN").ReadOnly = True
            .Columns("Fees").Visible = True
            .Columns("Fees").MinimumWidth = 60
            .Columns("Fees").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("Fees").DefaultCellStyle.Format = "C2"
            .Columns("Fees").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("Fees").ReadOnly = True
            .Columns("Payments").Visible = True
            .Columns("Payments").MinimumWidth = 60
            .Columns("Payments").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("Payments").DefaultCellStyle.Format = "C2"
            .Columns("Payments").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("Payments").ReadOnly = True
            .Columns("Balance").MinimumWidth = 60
            .Columns("Balance").Visible = True
            .Columns("Balance").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("Balance").DefaultCellStyle.Format = "C2"
            .Columns("Balance").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("Balance").ReadOnly = True
            ' Collect is the only editable column; its tick becomes the collection request in
            ' UploadRows.
            .Columns("Collect").MinimumWidth = 60
            .Columns("Collect").Visible = True
            .Columns("Collect").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("Collect").ReadOnly = False
            .Columns("Collect").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub

    ''' <summary>
    ''' Attaches the typed username and password to the given service proxy. Upload refuses to start
    ''' when either box is blank.
    ''' </summary>
    Private Sub SetCredential(ByVal webservice As Web_Upload_Referance.UploadService)
        ' Create a new network credential with a Username and Password.
        Dim credential = New System.Net.NetworkCredential(
            txtUser.Text,
            txtPassword.Text)

        webservice.Credentials = credential
    End Sub

    ''' <summary>
    ''' Uploads only the highlighted rows. Unlike the balances button, it does not check the week
    ''' order and does not record the week as uploaded.
    ''' </summary>
    Private Sub btnUploadSingle_Click(sender As Object, e As EventArgs) Handles btnUploadSingle.Click
        Upload(DataGridViewFamilies.SelectedRows)
    End Sub

    ''' <summary>
    ''' Phone, email, Medicare, health care and licence numbers go through dbNullCheck. The other cells are
    ''' assigned directly; CRN, names, DOB, street, suburb, state and postcode are the fields the
    ''' validators require.
    ''' </summary>
    Private Sub SetParentDetails(parent As Parent, row As DataGridViewRow)
        parent.crn = row.Cells("CRN").Value
        parent.first_name = row.Cells("GuardiansFirstName").Value
        parent.last_name = row.Cells("ParentSurname").Value
        parent.home_phone = dbNullCheck(row.Cells("GuardiansHomePhone").Value)
        parent.mobile_phone = dbNullCheck(row.Cells("GuardiansMobilePhone").Value)
        parent.email = dbNullCheck(row.Cells("EMail").Value)
        parent.medicare_number = dbNullCheck(row.Cells("MedicareNo").Value)
        parent.health_care_number = dbNullCheck(row.Cells("HealthCareNo").Value)
        ' Format splits the DOB into zero-padded text (day 5 becomes "05"), and the year has four
        ' digits.
        parent.dob_day = Format(row.Cells("GuardiansDOB").Value, "dd")
        parent.dob_month = Format(row.Cells("GuardiansDOB").Value, "MM")
        parent.dob_year = Format(row.Cells("GuardiansDOB").Value, "yyyy")
        parent.licence = dbNullCheck(row.Cells("LicenceNo").Value)
        parent.address_line_1 = row.Cells("GuardiansStreet").Value
        parent.suburb = row.Cells("Name").Value
        parent.state = row.Cells("Text1").Value
        parent.postcode = row.Cells("Text2").Value
    End Sub

    ''' <summary>
    ''' Builds one Centre message from rows Upload has already validated and sends it in a single
    ''' service call. Each row becomes a Parent holding its visible children and one Account for the
    ''' entered week. The returned status decides the result for the whole batch.
    ''' </summary>
    Private Function UploadRows(rows As ArrayList) As Boolean
        Dim row As DataGridViewRow
        Dim childRow As DataRow
        Dim recCntr As Long
        Dim chldCntr As Long
        Dim boolGoodRec As Boolean = True
        Dim dtaTable As New DataTable
        Dim dtaAdapter As MySqlDataAdapter
        Dim objBalanceCmd As MySqlCommand
        Dim objBalanceReader As MySqlDataReader
        Dim objConn As MySqlConnection
        Dim datac As DataColumn
        Dim dteDate As Date
        Dim bc As Boolean = False

        ' Create a policy
        Dim policy As New Microsoft.Web.Services3.Design.Policy()

        ' Add a username over transport assertion (not YET in WS-I BP)
        Dim usernameOverTransportAssertion As New _
          Microsoft.Web.Services3.Design.UsernameOverTransportAssertion()

        policy.Assertions.Add(usernameOverTransportAssertion)

        Dim returnStatus As ReturnStatus
        Dim api As UploadService
        Dim centre As Centre

        centre = New Centre

        api = New UploadService
        centre.centre_name = clsCentreDetails.CentreName
        centre.software = "DordaNia"

        SetCredential(api)

        'start off with an array of one parent record

        Dim parents As Parent() = New Parent(0) {}
        parents(0) = New Parent

        recCntr = 0
        For Each row In rows
            'build each Parent record
            ReDim Preserve parents(recCntr)
            parents(recCntr) = New Parent
            SetParentDetails(parents(recCntr), row)
            'at this stage determine if you collect
            bc = (Not IsDBNull(row.Cells("Collect").Value) AndAlso row.Cells("Collect").Value)
            'pass the child records
            Dim children As Child() = New Child(0) {}
            children(0) = New Child
            ' Children are read per family with a parameterised FamilyID, so each family costs one
            ' query.
            strSQL = "SELECT * FROM Children"
            strSQL = strSQL & " WHERE FamilyID = @FamID"
            strSQL = strSQL & " AND Visible = True"
            dtaAdapter = New MySqlDataAdapter(strSQL, gblConnectionString)
            dtaAdapter.SelectCommand.Parameters.AddWithValue("@FamID", row.Cells("FamID").Value)
            ' Fill appends to dtaTable rather than replacing its rows, so the table must be
            ' emptied before the next family is loaded.
            dtaAdapter.Fill(dtaTable)
            dtaAdapter.Dispose()
            chldCntr = 0

            For Each childRow In dtaTable.Rows
                'build each Child record
                ReDim Preserve children(chldCntr)
                children(chldCntr) = New Child
                ' CRN, names and DOB are copied straight from the row; ValidateChildRecord has
                ' already rejected families whose children lack them.
                children(chldCntr).crn = childRow.Item("CRN")
                children(chldCntr).first_name = childRow.Item("FirstName")
                children(chldCntr).last_name = childRow.Item("Surname")
                children(chldCntr).dob_day = Format(childRow.Item("DOB"), "dd")
                children(chldCntr).dob_month = Format(childRow.Item("DOB"), "MM")
                children(chldCntr).dob_year = Format(childRow.Item("DOB"), "yyyy")
                chldCntr += 1
            Next
            'clear the child datatable ready for reloading
            dtaTable.Clear()
            'end of child record loading
            Dim accounts As Account() = New Account(0) {}
            ' Each family carries exactly one Account, for the entered week.
            accounts(0) = New Account
            'get the year week sorted out
            accounts(0).week = txtYearWeek.Text.Substring(2, 2)
            ' The year-week text is read as YYWW. The last two characters are the week, and the
            ' first two, prefixed with "20", form the year. For "0712" the week is "12" and the
            ' year is "20" & "07".
            accounts(0).year = "20" + txtYearWeek.Text.Substring(0, 2)
            ' These amounts come from the columns Refresh filled, and rows reaching this point
            ' passed the Accounts check.
            accounts(0).fees = row.Cells("Fees").Value
            accounts(0).payments = row.Cells("Payments").Value
            accounts(0).balance = row.Cells("Balance").Value
            'Decide of they collect and flag if needed.
            If Not IsDBNull(row.Cells("Collect").Value) AndAlso row.Cells("Collect").Value Then
                accounts(0).collection_requested = True
            End If

            'put those children into this family
            parents(recCntr).children = children

            'Put the accounts into this family
            parents(recCntr).accounts = accounts

            If boolGoodRec Then
                recCntr = recCntr + 1
                ' Green marks a row included in this batch; it turns red again below if the
                ' service rejects the batch.
                row.DefaultCellStyle.BackColor = Color.LightGreen
            Else
                row.DefaultCellStyle.BackColor = Color.Red
            End If

            'clear the select flag
            row.Selected = False
            ' Lets the grid repaint its colours while the batch is still being built.
            Application.DoEvents()

        Next

        'adding code to destroy last record if one has an error
        dtaTable.Dispose()

        'close out the array if you have an error in the las record.
        If Not boolGoodRec Then
            ReDim Preserve parents(recCntr - 1)
        End If

        ' Add the parent records
        centre.parents = parents

        ' One call sends every parent in this batch, so the batch succeeds or fails as a whole.
        returnStatus = api.Upload(centre)

        If returnStatus.success Then
            UploadRows = True
        Else
            ' A rejected batch turns all its rows red, overriding the green set above, and shows
            ' the service's messages.
            For Each row In rows
                row.DefaultCellStyle.BackColor = Color.Red
            Next
            MsgBox("Upload failed. " & returnStatus.messages)
            UploadRows = False
        End If
    End Function

    ''' <summary>
    ''' Runs an upload over the given rows, either all grid rows or only the selected ones. Each row
    ''' is validated, and valid rows are collected and sent in batches of twenty through UploadRows.
    ''' The first failed or throwing batch stops the pass. Invalid rows are coloured red and listed,
    ''' but they do not make the result False; only a failed batch does.
    ''' </summary>
    Private Function Upload(rows As IList) As Boolean
        Dim row As DataGridViewRow
        Dim childRow As DataRow
        Dim recCntr As Long
        Dim chldCntr As Long
        Dim boolGoodRec As Boolean = True
        Dim dtaTable As New DataTable
        Dim dtaAdapter As MySqlDataAdapter
        Dim objBalanceCmd As MySqlCommand
        Dim objBalanceReader As MySqlDataReader
        Dim objConn As MySqlConnection
        Dim datac As DataColumn
        Dim dteDate As Date
        Dim bc As Boolean = False

        ' Example: 45 valid rows are sent as 20 and 20 inside the loop, then a final 5 in the
        ' flush below.
        Dim batchSize As Integer = 20
        Dim recCnt As Integer

        Dim returnStatus As ReturnStatus
        Dim api As UploadService
        Dim centre As Centre

        ' Checked before any row work, since SetCredential passes these values with every batch.
        If Trim(txtUser.Text) = "" OrElse Trim(txtPassword.Text) = "" Then
            MsgBox("You must supply the username and the password", MsgBoxStyle.OkOnly, "All Details not Completed")
            Return False
        End If

        ' Create a policy
        Dim policy As New Microsoft.Web.Services3.Design.Policy()

        ' Add a username over transport assertion (not YET in WS-I BP)
        Dim usernameOverTransportAssertion As New _
          Microsoft.Web.Services3.Design.UsernameOverTransportAssertion()

        policy.Assertions.Add(usernameOverTransportAssertion)

        centre = New Centre

        api = New UploadService
        centre.centre_name = clsCentreDetails.CentreName
        centre.software = "DordaNia"

        SetCredential(api)

        'start off with an array of one parent record

        Dim parents As Parent() = New Parent(0) {}
        parents(0) = New Parent

        recCntr = 0
        recCnt = 0

        Dim rowCollection = New ArrayList
        Dim totalRecs As Integer = rows.Count()
        Dim cntr As Integer = 0

        For Each row In rows
            ' cntr counts every row visited, valid or not, so the progress label shows the
            ' position in the whole list.
            cntr += 1
            'build each Parent record
            boolGoodRec = True

            ' Validate the family level data.
            If ValidateFamilyRecord(row, "Family") Then

                'pass the child records
                dtaTable.Clear()
                ' Children are loaded only for families whose own fields passed, and the table is
                ' emptied first so each family's children are checked alone.
                strSQL = "SELECT * FROM Children"
                strSQL = strSQL & " WHERE FamilyID = @FamID"
                strSQL = strSQL & " AND Visible = True"
                dtaAdapter = New MySqlDataAdapter(strSQL, gblConnectionString)
                dtaAdapter.SelectCommand.Parameters.AddWithValue("@FamID", row.Cells("FamID").Value)
                dtaAdapter.Fill(dtaTable)
                dtaAdapter.Dispose()
                ' Validate the child record
                If ValidateChildRecord(dtaTable) Then
                    'End of child record validation
                    'formerly the load of accounts and fees.... but no longer needed.
                    'validate the account level data
                    If ValidateFamilyRecord(row, "Accounts") Then rowCollection.Add(row) Else boolGoodRec = False
                Else
                    boolGoodRec = False
                End If
            Else
                boolGoodRec = False
            End If

            'deal with the ok and not ok rows
            If boolGoodRec Then
                recCntr += 1
                row.DefaultCellStyle.BackColor = Color.LightGreen
            Else
                row.DefaultCellStyle.BackColor = Color.Red
            End If

            'clear the select flag
            row.Selected = False

            Application.DoEvents()
            ' A batch is sent as soon as twenty rows are waiting. The collection is cleared after
            ' each send, so no row is sent twice in one pass.
            If rowCollection.Count >= batchSize Then
                'We have enough rows, send the current batch to the service
                lblMsg.Text = "Uploading rec " & cntr & "/" & totalRecs
                lblMsg.Update()
                ' An exception from the service here is reported and ends the loop like a
                ' failed batch.
                Try
                    ' bc holds failure: it is True when UploadRows reports a rejected batch or
                    ' throws.
                    bc = Not UploadRows(rowCollection)
                Catch ex As Exception
                    bc = True
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
                End Try
                rowCollection.Clear()
                If bc Then
                    ' On failure the loop ends; rows not yet reached keep their colour and are not
                    ' sent.
                    Exit For
                End If
            End If
        Next

        'flush out any extra rows
        If rowCollection.Count > 0 Then
            ' Sends the last partial batch. After an early exit the collection has already been
            ' cleared, so nothing more is sent.
            lblMsg.Text = "Uploading rec " & cntr & "/" & totalRecs
            lblMsg.Update()
            Try
                bc = Not UploadRows(rowCollection)
            Catch ex As Exception
                bc = True
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
            End Try
            rowCollection.Clear()
        End If

        ' bc is set only by batch sends, so the result reflects service failures alone.
        If Not bc Then
            MsgBox("Upload successful.")
            Return True
        Else
            lblMsg.Text = ""
            Return False
        End If
    End Function

    ''' <summary>
    ''' Shows the terms form modally and disposes of it once it closes.
    ''' </summary>
    Private Sub lblTerms_Click(sender As Object, e As EventArgs)
        Dim x As New frmCCCATerms
        x.ShowDialog()
        x.Dispose()
    End Sub

End Class

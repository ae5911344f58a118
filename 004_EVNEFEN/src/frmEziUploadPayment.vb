' Loads each visible Ezidebit-enabled family's visible children into a grid, works out what each
' child owes and how much to upload within the family's maximum, and sends the ticked amounts to
' Ezidebit one family at a time. OnLoad starts LoadData on a background thread; LoadData fills the
' Children table, runs CalculateBalance and then marshals SetDataSource back to the UI thread, and
' only SetDataSource enables the upload button. An upload first records each child payment in
' EziPayment as UPLOADING inside a transaction, then calls the Ezidebit payment API, and finally
' marks the rows UPLOADED or deletes them. Saved family lists can tick a predefined set of
' families, and the ticked rows can be printed as a Crystal report.
Imports System.Data.OleDb
Imports System.IO.IsolatedStorage
Imports MySql.Data.MySqlClient
Imports Ezidebit
Imports CrystalDecisions.CrystalReports.Engine
Imports EVNEFEN.dsReportsTableAdapters

Public Class frmEziUploadPayment

    ''' <summary>
    ''' Holds the "Children" table, which is filled on the background thread and bound to the grid;
    ''' every method here reads or edits its rows.
    ''' </summary>
    Private data As New DataSet
    ''' <summary>
    ''' Used with Invoke so that SetProgress and SetDataSource run on the UI thread rather than the
    ''' loading thread.
    ''' </summary>
    Private Delegate Sub setDataDelegate()
    ''' <summary>
    ''' Number of child rows CalculateBalance has processed so far; SetProgress turns it into a
    ''' count of dots.
    ''' </summary>
    Private mProgressCount As Integer = 0
    ''' <summary>
    ''' Set once the form has closed, so that the background load stops its loop and skips message
    ''' boxes and the final Invoke.
    ''' </summary>
    Private mClosed As Boolean
    ''' <summary>
    ''' Holds the List and ListFamily tables that back the saved family lists in cmbList.
    ''' </summary>
    Private mDsReports As New dsReports


    ''' <summary>
    ''' Runs the base close first, then raises the flag that CalculateBalance and LoadData check on
    ''' the worker thread.
    ''' </summary>
    Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)
        MyBase.OnClosed(e)
        mClosed = True
    End Sub
    ''' <summary>
    ''' Runs on the loading thread. Rows arrive ordered by Families.ID, so a family's children are
    ''' consecutive. The family limit is loaded at each family's first child and is then used up by
    ''' each child in turn. Example: limit 100, child A owes 60 and child B owes 70. A uploads 60,
    ''' leaving 40; B uploads 40, leaving 0; any later child uploads 0. A limit of 0 means no cap.
    ''' </summary>
    Private Sub CalculateBalance()
        ' Holds the Families.ID of the previous row, not a child ID; it is compared with each row
        ' to detect the start of a new family.
        Dim CurrentChild As Integer = -1
        Dim FamilyLimit As Decimal
        Dim NoLimit As Boolean
        Dim rowCount As Integer

        For Each row As DataRow In data.Tables("Children").Rows
            ' The counter advances before the closed check, so progress dots keep moving for every
            ' row reached.
            mProgressCount += 1
            If mClosed Then Exit For
            Try
                ' Any error from marshalling the progress update, for example while the form is
                ' closing, is ignored so the balance loop carries on.
                If Me.InvokeRequired Then Me.Invoke(New setDataDelegate(AddressOf SetProgress))
            Catch ex As Exception

            End Try
            ' A family whose EziDebit flag is null or false is marked Inactive, which the grid
            ' shows in red.
            If IsDBNull(row("EziDebit")) OrElse Not row("EziDebit") Then
                row("Status") = "Inactive"
            End If

            ' The balance comes from Calc_OB_FromSummary for this child, up to the week typed in
            ' txtEndingWeek.
            row("Balance") = Calc_OB_FromSummary(row("CHILDID"), txtEndingWeek.Text)


            Dim totEziUploaded As Decimal
            totEziUploaded = CalcEziUploaded(row("CHILDID"))
            ' Amounts already uploaded are subtracted, and the result is clamped at zero so that a
            ' credit never becomes a negative upload. Example: owing 50 with 80 already uploaded
            ' gives 0.
            row("Balance") = Math.Max(row("Balance") - totEziUploaded, 0)


            ' A change of family ID marks a family's first child, which is where its limit is
            ' reset.
            If row("ID") <> CurrentChild Then
                FamilyLimit = DecCheck(row("EziDebitMaxAmount"))
                ' A maximum of 0, or a null value after DecCheck, is treated as no limit at all.
                NoLimit = (FamilyLimit = 0)
                CurrentChild = row("ID")
            End If
            ' With no limit the whole balance is uploaded. FamilyLimit may then go negative, but
            ' that has no effect because NoLimit stays True for the rest of the family.
            If NoLimit OrElse FamilyLimit >= row("Balance") Then
                row("UploadAmount") = row("Balance")
                FamilyLimit = FamilyLimit - row("UploadAmount")
            Else
                ' Only what is left of the family limit is uploaded, and the limit is then used
                ' up, so the family's later children get 0.
                row("UploadAmount") = FamilyLimit
                FamilyLimit = 0
            End If
            ' Non-Ezidebit families still show a balance, but their upload amount is forced to 0.
            If IsDBNull(row("EziDebit")) OrElse Not row("EziDebit") Then
                row("UploadAmount") = 0
            End If
            ' Keeps the computed amount so that Select All and list selection can restore it after
            ' a user edits UploadAmount.
            row("OriginalUploadAmount") = row("UploadAmount")
        Next
        ' Marks the computed values as unchanged, so they do not appear as pending edits in the
        ' DataSet.
        data.AcceptChanges()
    End Sub

    ''' <summary>
    ''' The form is sized to the parent form's client height less 240 pixels. Loading runs on a
    ''' worker thread so the form shows at once, and the upload button stays disabled until
    ''' SetDataSource binds the data.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.StartPosition = FormStartPosition.Manual
        Me.Height = Me.ParentForm.ClientSize.Height - 240
        btnUpload.Enabled = False
        Dim t As New Threading.Thread(AddressOf LoadData)
        t.Start()
        ' For these three specific approval IDs the upload button is hidden entirely.
        If clsCentreDetails.ServiceCCBApprovalIDLDC = "1-1D7G1Y" _
        Or clsCentreDetails.ServiceCCBApprovalIDLDC = "1-631-245" _
        Or clsCentreDetails.ServiceCCBApprovalIDLDC = "1-Q8RENL" Then
            btnUpload.Visible = False ''26/8/2025

        End If


    End Sub


    ''' <summary>
    ''' Column 5 is always white. Every other cell is coloured by its row's Status: UPLOADED in any
    ''' case is green, blank is yellow, and anything else is red, such as Inactive, an Ezidebit
    ''' response or a database error.
    ''' </summary>
    Private Sub FamiliesDataGridView_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles FamiliesDataGridView.CellFormatting
        Try
            If e.ColumnIndex = 5 Then
                e.CellStyle.BackColor = Color.White
            ElseIf TypeOf FamiliesDataGridView.Rows(e.RowIndex).DataBoundItem Is DataRowView Then
                Dim dv As DataRowView = FamiliesDataGridView.Rows(e.RowIndex).DataBoundItem
                If dv IsNot Nothing Then
                    ' The comparison ignores case because UploadFamilyPaymentsV3_5 writes
                    ' "Uploaded" while UploadFamilyPayments writes "UPLOADED".
                    If UCase(Trim(dv("Status").ToString)) = "UPLOADED" Then
                        e.CellStyle.BackColor = Color.LightGreen
                    ElseIf Trim(dv("Status").ToString) = "" Then
                        e.CellStyle.BackColor = Color.LightYellow
                    Else
                        e.CellStyle.BackColor = Color.Red
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the row's Status as a tooltip on whichever cell the mouse enters, so that long
    ''' Ezidebit or database messages can be read in full.
    ''' </summary>
    Private Sub FamiliesDataGridView_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles FamiliesDataGridView.CellMouseEnter
        Try
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 _
            AndAlso FamiliesDataGridView.Rows(e.RowIndex) IsNot Nothing _
            AndAlso FamiliesDataGridView.Rows(e.RowIndex).DataBoundItem IsNot Nothing Then
                FamiliesDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = CType(FamiliesDataGridView.Rows(e.RowIndex).DataBoundItem, DataRowView)("Status").ToString
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both buttons start the same V3_5 upload.
    ''' </summary>
    Private Sub btnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpload.Click, Button1.Click
        UpLoadAmountsOwingV3_5()
    End Sub


    ''' <summary>
    ''' Commits any pending grid edit first, then groups the ticked rows by Families.ID. Each family
    ''' is sent when the ID changes, and the last family is sent after the loop. An error here
    ''' stops the upload and is shown instead of "Upload Complete".
    ''' </summary>
    Private Sub UpLoadAmountsOwingV3_5()
        ' Commits any value still being typed into UploadAmount before it is validated and read.
        FamiliesDataGridView.EndEdit()
        Dim conn As New MySqlConnection
        conn.ConnectionString = gblConnectionString

        ' Every row is checked, ticked or not, and a single row uploading more than its balance
        ' stops the upload before anything is sent.
        For Each row As DataRow In data.Tables("Children").Rows
            If row("UploadAmount") > row("Balance") Then
                MsgBox("You cannot upload amount greater than owing")
                Exit Sub
            End If
        Next
        ' This method does not enable the button again, so the same amounts cannot be sent twice
        ' from one opening of the form.
        btnUpload.Enabled = False
        Try
            conn.Open()
            ' Family grouping depends on the table rows staying in the Families.ID order set by
            ' LoadData. The grid's ParentName sort works on a view and does not reorder these
            ' rows.
            Dim currentFamilyID As Long = 0
            Dim currentFamilySurname As String = ""
            Dim currentFamilyFirstName As String = ""
            Dim currentFamilyRef As String = ""
            Dim ezirefKM As String = ""
            Dim familyColl As ArrayList = Nothing
            Dim TotalAmount As Decimal = 0.0
            Dim pcount As Integer = 0
            Dim ChildPayment As ChildPayment
            For Each row As DataRow In data.Tables("Children").Rows

                If currentFamilyID <> row("ID") Then
                    ' A finished family is sent only if it has an EZIReference and at least one
                    ' ticked child with a positive amount.
                    If Trim(currentFamilyRef) <> "" AndAlso currentFamilyID > 0 AndAlso Not familyColl Is Nothing AndAlso familyColl.Count > 0 Then
                        ' The payment reference is cut to its first 50 characters before it is
                        ' stored and sent.
                        ezirefKM = Mid(ezirefKM, 1, 50)
                        Dim ll As Integer = ezirefKM.Length
                        UploadFamilyPaymentsV3_5(currentFamilyID, familyColl, currentFamilyRef, TotalAmount, ezirefKM, conn)
                    End If

                    ' Starts a fresh collection and totals for the new family. The reference
                    ' prefix is rebuilt at that family's first included child.
                    familyColl = New ArrayList
                    currentFamilyID = row("ID")
                    currentFamilySurname = row("GuardiansSurname").ToString
                    currentFamilyFirstName = row("GuardiansFirstName").ToString
                    currentFamilyRef = Trim(row("EZIReference").ToString)
                    pcount = 0
                    TotalAmount = 0
                End If
                ' A child is included only if its amount is positive, its row is ticked and its
                ' family has a non-blank EZIReference.
                If row("UploadAmount") > 0 _
                   AndAlso Not IsDBNull(row("Selected")) AndAlso row("Selected") _
                   AndAlso Trim(row("EZIReference").ToString) <> "" Then
                    If pcount = 0 Then

                        ' The prefix is the last two characters of the login ID followed by the
                        ' upload time. "HH" is the 24-hour clock, so uploads made twelve hours
                        ' apart in the same minute get different prefixes.
                        ezirefKM = Mid(clsCentreDetails.CCMSLoginID, Len(clsCentreDetails.CCMSLoginID) - 1, 2)
                        ezirefKM = ezirefKM & Now.ToString("yyMMddHHmm")
                    End If
                    pcount += 1
                    ' Each included child appends "C", its position, "=", its child ID, "$" and
                    ' the amount to two decimals. Example: the two login characters, a ten-digit
                    ' timestamp, then "C1=123$45.50" and "C2=124$30.00". After the cut to 50
                    ' characters, later children may be partly or fully missing from the
                    ' reference.
                    ezirefKM = ezirefKM & "C" & pcount & "=" & row("ChildID").ToString & "$" & Format(row("UploadAmount"), "N2")

                    ' The payment keeps its DataRow so that the upload can write the result status
                    ' straight back into the grid row.
                    ChildPayment = New ChildPayment()
                    ChildPayment.ChildID = row("CHILDID")
                    ChildPayment.FamilyID = row("ID")
                    ChildPayment.UploadAmount = row("UploadAmount")
                    ChildPayment.Row = row
                    ' The family total is what goes to Ezidebit; each child's own amount goes only
                    ' to its EziPayment row.
                    TotalAmount = TotalAmount + row("UploadAmount")
                    familyColl.Add(ChildPayment)
                End If
            Next

            ' Sends the last family, which the loop never reaches through an ID change.
            If Trim(currentFamilyRef) <> "" AndAlso currentFamilyID > 0 AndAlso Not familyColl Is Nothing AndAlso familyColl.Count > 0 Then
                ezirefKM = Mid(ezirefKM, 1, 50)
                UploadFamilyPaymentsV3_5(currentFamilyID, familyColl, currentFamilyRef, TotalAmount, ezirefKM, conn)
            End If
        Catch ex As Exception
            MsgBox("Upload stopped: " & ex.Message)
            FamiliesDataGridView.Refresh()
            Exit Sub
        Finally
            ' The shared connection is closed here on success, and also after the error path's
            ' Exit Sub.
            conn.Close()
        End Try
        MsgBox("Upload Complete")
        FamiliesDataGridView.Refresh()
    End Sub

    ''' <summary>
    ''' Saves one EziPayment row per child as UPLOADING in a single transaction and commits it. It
    ''' then submits the family total to Ezidebit under the combined reference. If the result is
    ''' "Uploaded", the rows become UPLOADED; otherwise they are deleted. In both cases each child's
    ''' grid Status receives the outcome.
    ''' </summary>
    Private Sub UploadFamilyPaymentsV3_5(ByVal FamilyID As Long, ByVal Payments As ArrayList, ByVal FamilyRef As String, ByVal TotalAmt As Decimal, ByVal EziPaymentReference As String, ByVal conn As IDbConnection)

        ' Despite its name, this holds the logged-in user's first and last names joined by two
        ' spaces and cut to 50 characters. It is stored as UserName and also passed to the API.
        Dim FamilyName As String = Mid(clsCentreDetails.KMLoginFirstName & "  " & clsCentreDetails.KMLoginLastName, 1, 50)
        If FamilyID > 0 Then
            Try

                Dim trans As MySqlTransaction = Nothing
                Dim EziCustomerDetails As String = ""
                Try
                    ' The transaction means either every child row of the family is saved or none
                    ' is.
                    trans = conn.BeginTransaction
                    For Each ChildPayment As ChildPayment In Payments
                        Dim cmd As New MySqlCommand
                        cmd.Transaction = trans
                        cmd.Connection = conn
                        cmd.CommandText = "insert into EziPayment (EziPaymentReference,EziUploadDate,EziPaymentAmount,EziKMStatus,FamilyReference,FamilyID,ChildID,  UserName ) Values (@PaymentReference,@UploadDate,@PaymentAmount,'UPLOADING',@FamilyReference,@FamilyID,@ChildID,@UserName)" ''30-06-2020
                        cmd.Parameters.AddWithValue("@PaymentReference", EziPaymentReference)
                        ' The backslash-escaped slashes stay literal, so the date text does not
                        ' take the culture's date separator.
                        cmd.Parameters.AddWithValue("@UploadDate", Now.ToString("yyyy\/MM\/dd HH:mm:ss"))
                        cmd.Parameters.AddWithValue("@PaymentAmount", ChildPayment.UploadAmount)
                        cmd.Parameters.AddWithValue("@FamilyReference", FamilyRef)
                        cmd.Parameters.AddWithValue("@FamilyID", FamilyID)
                        cmd.Parameters.AddWithValue("@ChildID", ChildPayment.ChildID)
                        cmd.Parameters.AddWithValue("@UserName", FamilyName)
                        cmd.ExecuteNonQuery()
                    Next
                    ' The rows are committed before Ezidebit is called. Trans is then cleared so
                    ' that the catch below cannot roll back an already committed transaction.
                    trans.Commit()
                    trans = Nothing
                    Try
                        ' The total is multiplied by 100, so children of 45.50 and 30.00 are sent
                        ' as 7550.
                        EziCustomerDetails = EziAddPaymentV3_5(FamilyRef, Today(), TotalAmt * 100, EziPaymentReference, FamilyName) ''30-06-2020
                    Catch ex As Exception
                        ' weirdly this returns an error - the error is 404 not found - unable to find the object - but then checks show that tha payments are made
                        If EziGetPaymentDetailsV3_5(EziPaymentReference).Rows.Count = 0 Then
                            ' If the reference cannot be found at Ezidebit, EziCustomerDetails
                            ' stays empty. The UPLOADING rows are then deleted below, and the grid
                            ' rows get a blank status and show yellow.
                            Dim FamilySurname As String = Vars.gblDBConnector.GetSQLValue("Select GuardiansSurname From Families Where ID = " & FamilyID)
                            MsgBox("No Response from Ezidebit for " & FamilySurname, , "Upload Failed")

                            '' Reinstated 18 Nov as the upload cannot be found message was still being reported

                            '' The change in November was to not set the status to uploaded if there is a transaction number other tha none returned
                            '' However this means that the download never finds members with a status of uploading - and doesnt update the EziKMStatus field in the payment table
                            '' so repeated reporting on the missing payments.
                        Else

                            ' Finding the reference at Ezidebit counts as success even though the
                            ' add call itself failed.
                            EziCustomerDetails = "Uploaded"
                        End If
                    End Try

                    ' This status update runs outside the committed transaction and covers every
                    ' row sharing the reference.
                    If EziCustomerDetails = "Uploaded" Then
                        Dim cmd As New MySqlCommand
                        cmd.Connection = conn
                        cmd.CommandText = "update EziPayment Set EziKMStatus = 'UPLOADED' where EziPaymentReference = @PaymentReference"
                        cmd.Parameters.AddWithValue("@PaymentReference", EziPaymentReference)
                        cmd.ExecuteNonQuery()

                    Else
                        ' Any other response text is shown together with the family's surname
                        ' looked up by ID.
                        Dim FamilySurname As String = Vars.gblDBConnector.GetSQLValue("Select GuardiansSurname From Families Where ID = " & FamilyID)
                        MsgBox("Response from Ezidebit is   (" & EziCustomerDetails & ")   For " & FamilySurname, , "No Response")
                    End If

                    ' Every child in the family gets the same status text; "Uploaded" shows green
                    ' and any other non-blank text shows red.
                    For Each ChildPayment As ChildPayment In Payments
                        ChildPayment.Row("Status") = EziCustomerDetails
                    Next
                    If EziCustomerDetails <> "Uploaded" Then
                        MsgBox(EziCustomerDetails, , "Return Message From EziDebit") ''26/4/2018
                        Dim cmd As New MySqlCommand
                        cmd.Connection = conn
                        ' Only rows still UPLOADING under this reference are removed, so rows
                        ' already marked UPLOADED are kept.
                        cmd.CommandText = "Delete from EziPayment Where EziPaymentReference = @PaymentReference and EziKMStatus = 'UPLOADING'"
                        cmd.Parameters.AddWithValue("@PaymentReference", EziPaymentReference)
                        cmd.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' A rollback happens only if the failure came before the commit. Once Ezidebit
                    ' has accepted the payment, the grid status is not overwritten, even if a
                    ' later database step fails.
                    If trans IsNot Nothing Then trans.Rollback()
                    If EziCustomerDetails <> "Uploaded" Then
                        For Each ChildPayment As ChildPayment In Payments
                            ChildPayment.Row("Status") = "ERROR SAVING TO DATABASE " & ex.Message
                        Next
                    End If
                End Try
            Catch ex As Exception
                ' Catches errors raised inside the inner handler, such as a failed rollback, and
                ' shows that message on each child row.
                For Each ChildPayment As ChildPayment In Payments
                    ChildPayment.Row("Status") = ex.Message
                Next
            End Try

        End If
    End Sub


    ''' <summary>
    ''' Records one family's payments in EziPayment under a reference from GetNewPaymentReference
    ''' and marks them UPLOADED locally. Unlike UploadFamilyPaymentsV3_5, it makes no Ezidebit call
    ''' and writes no UserName.
    ''' </summary>
    Private Sub UploadFamilyPayments(ByVal FamilyID As Long, ByVal FamilySurname As String, ByVal FamilyFName As String, ByVal Payments As ArrayList, ByVal FamilyRef As String, ByVal TotalAmt As Decimal, ByVal conn As IDbConnection)
        If FamilyID > 0 Then
            ' The reference is obtained outside the Try, so an error from it goes back to the
            ' caller rather than into the rows' Status.
            Dim RefNo As String = GetNewPaymentReference(FamilyID, FamilySurname, FamilyFName)
            Try

                Dim trans As MySqlTransaction = Nothing
                Dim UniqueConflict As Boolean = False
                Try
                    trans = conn.BeginTransaction
                    For Each ChildPayment As ChildPayment In Payments
                        Dim cmd As New MySqlCommand
                        cmd.Transaction = trans
                        cmd.Connection = conn
                        cmd.CommandText = "insert into EziPayment (EziPaymentReference,EziUploadDate,EziPaymentAmount,EziKMStatus,FamilyReference,FamilyID,ChildID) values (@PaymentReference,@UploadDate,@PaymentAmount,'UPLOADING',@FamilyReference,@FamilyID,@ChildID)"
                        cmd.Parameters.AddWithValue("@PaymentReference", RefNo)
                        cmd.Parameters.AddWithValue("@UploadDate", Now.ToString("yyyy\/MM\/dd HH:mm:ss"))
                        cmd.Parameters.AddWithValue("@PaymentAmount", ChildPayment.UploadAmount)
                        cmd.Parameters.AddWithValue("@FamilyReference", FamilyRef)
                        cmd.Parameters.AddWithValue("@FamilyID", FamilyID)
                        cmd.Parameters.AddWithValue("@ChildID", ChildPayment.ChildID)
                        cmd.ExecuteNonQuery()
                    Next
                    ' After the commit, trans is cleared so that a later failure does not try to
                    ' roll back committed rows.
                    trans.Commit()
                    trans = Nothing
                    Try
                        If Not UniqueConflict Then
                            Dim cmd As New MySqlCommand
                            cmd.Connection = conn
                            cmd.CommandText = "update EziPayment Set EziKMStatus = 'UPLOADED' where EziPaymentReference = @PaymentReference"
                            cmd.Parameters.AddWithValue("@PaymentReference", RefNo)
                            cmd.ExecuteNonQuery()
                            For Each ChildPayment As ChildPayment In Payments
                                ChildPayment.Row("Status") = "UPLOADED"
                            Next

                        Else
                            For Each ChildPayment As ChildPayment In Payments
                                ChildPayment.Row("Status") = "Upload Failed"
                            Next
                        End If
                    Catch ex As Exception
                        For Each ChildPayment As ChildPayment In Payments
                            ' The status prefix depends on the conflict flag, so the message says
                            ' whether uploading or updating the database failed.
                            ChildPayment.Row("Status") = If(UniqueConflict, "ERROR UPLOADING ", "ERROR UPDATING DATABASE ") & ex.Message
                        Next
                    End Try
                    ' On a conflict, only the rows still UPLOADING under this reference are
                    ' deleted.
                    If UniqueConflict Then
                        Dim cmd As New MySqlCommand
                        cmd.Connection = conn
                        cmd.CommandText = "Delete from EziPayment Where EziPaymentReference = @PaymentReference and EziKMStatus = 'UPLOADING'"
                        cmd.Parameters.AddWithValue("@PaymentReference", RefNo)
                        cmd.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    If trans IsNot Nothing Then trans.Rollback()
                    If Not UniqueConflict Then
                        For Each ChildPayment As ChildPayment In Payments
                            ChildPayment.Row("Status") = "ERROR SAVING TO DATABASE " & ex.Message
                        Next
                    End If
                End Try
            Catch ex As Exception
                For Each ChildPayment As ChildPayment In Payments
                    ChildPayment.Row("Status") = ex.Message
                Next
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Writes only the bank return code to the console; no records are changed.
    ''' </summary>
    Private Sub DishonourPayment(ByVal row As DataRow)
        Console.WriteLine(row("BankReturnCode").ToString)
    End Sub
    ''' <summary>
    ''' Reconciles today's Ezidebit payments with the local EziPayment rows, matched by payment
    ''' reference. If Ezidebit received more than was recorded locally, an UNALLOC row is added.
    ''' Otherwise the local rows become DOWNLOADED and, for settled successful payments, a
    ''' transaction is created or updated for each child row.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ds As DataTable

        Dim Conn As MySqlConnection = Nothing
        Try
            ds = GetPaymentsSince(Today, Today)
            For Each row As DataRow In ds.Rows
                DishonourPayment(row)
                'UPDATE AND ADDS PAYMENTS OBTAINED FROM DAILY 
                ' EZIDEBIT DOWNLOADS.
                Conn = New MySqlConnection
                Conn.ConnectionString = gblConnectionString
                ' A new connection is opened for each downloaded payment.
                Conn.Open()
                'INITIAL CHECKS

                If Trim(row("PaymentReference").ToString) <> "" Then
                    'RETRIEVES THE KM PAYMENTS FROM THE CCMS' PAYMENTS TABLE.
                    Dim Da1 As New MySqlDataAdapter
                    Dim ds1 As New DataTable
                    Dim cmx As New MySqlCommand
                    cmx.Connection = Conn
                    cmx.CommandText = "select * from EziPayment where EziPaymentReference = ?"
                    cmx.Parameters.Add("EziPaymentReference", OleDbType.VarChar, 100).Value = row("PaymentReference").ToString

                    Da1.SelectCommand = cmx
                    Da1.Fill(ds1)

                    'TALLY KM PAYMENTS.
                    Dim mAmntPaid As Decimal = 0
                    ' Every child row of one family upload shares the reference, so this sums the
                    ' family's locally recorded amount.
                    For Each row1 As DataRow In ds1.Rows
                        mAmntPaid = mAmntPaid + DecCheck(row1("EziPaymentAmount"))
                    Next

                    'IF RECEIVED AMOUNT IS > KINDY'S EZIPAYMENTS THEN SEND THIS TO EXCEPTIONS.
                    'AS THIS MAY BE AN EZI ON-LINE PAYMENT BY PARENTS OR AN ALLOCATION ERROR.
                    If DecCheck(row("PaymentAmount")) - mAmntPaid > 0 Then
                        cmx = New MySqlCommand
                        cmx.Connection = Conn
                        cmx.CommandText = "insert into EziPayment (EziKMStatus,EziPaymentAmount,EziDebitDate,EziPaymentID,EziPaymentMethod,EziCustomerAmount,EziSetupFee,EziTranFeeClient,EziTranFeeCust,EziSettlementDate, EziInvoiceID,EziPaymentStatus,EziBankReturnCode,EziBankFailedReason,EziPaymentReference) Values('UNALLOC',?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

                        cmx.Parameters.Clear()
                        cmx.Parameters.Add("EziPaymentAmount", OleDbType.Currency, 0).Value = row("PaymentAmount")
                        cmx.Parameters.Add("EziDebitDate", OleDbType.Date, 0).Value = row("DebitDate")
                        cmx.Parameters.Add("EziPaymentID", OleDbType.VarChar, 100).Value = row("PaymentID")
                        cmx.Parameters.Add("EziPaymentMethod", OleDbType.VarChar, 5).Value = row("PaymentMethod")
                        cmx.Parameters.Add("EziCustomerAmount", OleDbType.Currency, 0).Value = row("PaymentAmount")
                        cmx.Parameters.Add("EziSetupFee", OleDbType.Currency, 0).Value = row("SetupFee")
                        cmx.Parameters.Add("EziTranFeeClient", OleDbType.Currency, 0).Value = row("TransactionFeeClient")
                        cmx.Parameters.Add("EziTranFeeCust", OleDbType.Currency, 0).Value = row("TransactionFeeCustomer")
                        cmx.Parameters.Add("EziSettlementDate", OleDbType.Date, 0).Value = row("SettlementDate")
                        cmx.Parameters.Add("EziInvoiceID", OleDbType.VarChar, 50).Value = row("InvoiceID")
                        cmx.Parameters.Add("EziPaymentStatus", OleDbType.VarChar, 2).Value = row("PaymentStatus")
                        cmx.Parameters.Add("EziBankReturnCode", OleDbType.Integer, 0).Value = row("BankReturnCode")
                        cmx.Parameters.Add("EziBankFailedReason", OleDbType.VarChar, 100).Value = row("BankFailedReason")
                        cmx.Parameters.Add("EziPaymentReference", OleDbType.VarChar, 100).Value = row("PaymentReference")
                        cmx.ExecuteNonQuery()
                    Else
                        'INSERT DETAILS FROM EZI PAYMENT RECORD INTO KMDB AND
                        'UPDATE THE INVOICE DATABASE.
                        cmx = New MySqlCommand
                        cmx.Connection = Conn
                        ' Updates every local row with this reference in one statement, copying
                        ' Ezidebit's dates, fees and status onto each.
                        cmx.CommandText = "update EziPayment Set EziKMStatus = 'DOWNLOADED' , EziDebitDate = ? , EziPaymentID = ? , EziPaymentMethod = ? , EziCustomerAmount = ? , EziSetupFee = ? , EziTranFeeClient = ? , EziTranFeeCust = ? , EziSettlementDate = ? , EziInvoiceID = ? , EziPaymentStatus = ? , EziBankReturnCode = ? , EziBankFailedReason = ?  where EziPaymentReference = ?"

                        cmx.Parameters.Add("EziDebitDate", OleDbType.Date, 0).Value = row("DebitDate")
                        cmx.Parameters.Add("EziPaymentID", OleDbType.VarChar, 100).Value = row("PaymentID")
                        cmx.Parameters.Add("EziPaymentMethod", OleDbType.VarChar, 5).Value = row("PaymentMethod")
                        cmx.Parameters.Add("EziCustomerAmount", OleDbType.Currency, 0).Value = row("PaymentAmount")
                        cmx.Parameters.Add("EziSetupFee", OleDbType.Currency, 0).Value = row("SetupFee")
                        cmx.Parameters.Add("EziTranFeeClient", OleDbType.Currency, 0).Value = row("TransactionFeeClient")
                        cmx.Parameters.Add("EziTranFeeCust", OleDbType.Currency, 0).Value = row("TransactionFeeCustomer")
                        cmx.Parameters.Add("EziSettlementDate", OleDbType.Date, 0).Value = row("SettlementDate")
                        cmx.Parameters.Add("EziInvoiceID", OleDbType.VarChar, 50).Value = row("InvoiceID")
                        cmx.Parameters.Add("EziPaymentStatus", OleDbType.VarChar, 2).Value = row("PaymentStatus")
                        cmx.Parameters.Add("EziBankReturnCode", OleDbType.Integer, 0).Value = row("BankReturnCode")
                        cmx.Parameters.Add("EziBankFailedReason", OleDbType.VarChar, 100).Value = row("BankFailedReason")
                        cmx.Parameters.Add("EziPaymentReference", OleDbType.VarChar, 100).Value = row("PaymentReference").ToString

                        cmx.ExecuteNonQuery()
                        ' The connection is closed here, and the next payment opens its own.
                        Conn.Close()
                        Conn = Nothing

                        'UPDATE THE TRANSACTIONS TABLE WITH THIS PAYMENT.
                        '-------------------------------------------------------
                        Dim TrnsID As Integer = 0
                        Dim TrnsCNo As Integer = 0
                        Dim TrnsTrm As String = ""

                        ' Only settled payments reach the transactions table. The term is the
                        ' year-week number of the settlement date.
                        If Not IsDBNull(row("SettlementDate")) Then 'IF THIS PAYMENT HAS BEEN SETTLED CC_ = FULL RECORD
                            TrnsTrm = clsYearWeekDates.getYearWeekNumber(row("SettlementDate"), 0)

                            ' Ds1 was read before the update, so these are the pre-update rows.
                            ' Rows without both child and family IDs, and UNALLOC rows, are
                            ' skipped.
                            For Each row1 As DataRow In ds1.Rows()
                                If NumCheck(row1("ChildID")) > 0 AndAlso NumCheck(row1("FamilyID")) > 0 _
                                And row1("EziKMStatus").ToString <> "UNALLOC" Then
                                    ' Only status "S" creates a transaction; "D" and "F" are
                                    ' matched but nothing is done for them.
                                    Select Case Trim(UCase(row("PaymentStatus").ToString))
                                        'ONCE PAYMENT IS SUCCESFUL... WE SEND A TRNAS RECORD
                                        Case "S"
                                            ' Called once per child row with that row's amount and
                                            ' reference and the payment's settlement date.
                                            CreateOrUpdateTransaction(row1("ID"), NumCheck(row1("TransactionID")), TrnsCNo, TrnsID, NumCheck(row1("ChildID")), NumCheck(row1("FamilyID")), TrnsTrm, row1("EziPaymentAmount"), row1("EziPaymentReference"), row("SettlementDate"))
                                        Case "D" 'DISHONORED, 
                                        Case "F" 'FAILED

                                    End Select
                                End If
                            Next
                        End If
                    End If
                    '----------------------------------------------------
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If Conn IsNot Nothing Then Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. The query returns one row per visible child of each visible
    ''' family that has Ezidebit enabled and a non-empty EZIReference. The rows are ordered by
    ''' Families.ID, which the limit logic and the upload grouping rely on.
    ''' </summary>
    Private Sub LoadData()
        Dim da As New MySqlDataAdapter
        Dim SQL As String = " SELECT Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.EziDebitMaxAmount, Families.EziDebit, " _
                                & " Families.GuardiansSurname & ' ' & Families.GuardiansFirstName & ' ' & Children.Surname & ' ' & Children.FirstName as ParentName, " _
                                & " Families.EziYourSystemReference, Families.EZIReference,  " _
                                & " Children.Surname & ' ' & Children.FirstName AS ChildsName, Children.ID AS CHILDID, Children.FamilyID " _
                                & " FROM            (Families INNER JOIN " _
                                & " Children ON Children.FamilyID = Families.ID) Where EZIReference <> '" _
                                & "' and EZIReference  is not null and Families.EziDebit = True and Families.Visible = True and Children.Visible = True" _
                                & " Order by Families.ID "
        Try
            ' The connection is passed unopened; the adapter's Fill opens it and closes it again.
            da.SelectCommand = New MySqlCommand(SQL, New MySqlConnection(gblConnectionString))
            da.Fill(data, "Children")
            ' These five columns are computed locally, so they are added after Fill and start as
            ' null until CalculateBalance fills them.
            data.Tables("Children").Columns.Add("Balance", GetType(Decimal))
            data.Tables("Children").Columns.Add("UploadAmount", GetType(Decimal))
            data.Tables("Children").Columns.Add("OriginalUploadAmount", GetType(Decimal))
            data.Tables("Children").Columns.Add("Status", GetType(String))
            data.Tables("Children").Columns.Add("Selected", GetType(Boolean))
            CalculateBalance()
        Catch ex As Exception
            ' On a load error the grid stays unbound and the upload button stays disabled. The
            ' message is skipped if the form has already closed.
            If Not mClosed Then MsgBox("Error loading data: " & ex.Message)
            Exit Sub
        End Try
        If Not mClosed Then
            Try
                ' Binding must happen on the UI thread. An error here, such as the form being
                ' disposed after the closed check, is ignored.
                Me.Invoke(New setDataDelegate(AddressOf SetDataSource))
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' AutoGenerateColumns is off, so only the designer's grid columns appear. The list handler is
    ''' attached only after LoadList has bound cmbList, so binding the list does not trigger
    ''' ListChanged.
    ''' </summary>
    Private Sub SetDataSource()
        FamiliesDataGridView.AutoGenerateColumns = False
        FamiliesDataGridView.DataSource = data
        FamiliesDataGridView.DataMember = "Children"
        FamiliesDataGridView.Sort(ParentName, System.ComponentModel.ListSortDirection.Ascending)
        lblFormCaption.Text = "Upload Outstanding Amounts to Ezidebit"

        btnUpload.Enabled = True
        LoadList()
        AddHandler cmbList.SelectedValueChanged, AddressOf ListChanged
    End Sub
    Private Sub SetProgress()
        lblFormCaption.Text = "Loading Data Please Wait "
        ' Gives one to five dots. Example: a count of 7 gives 7 Mod 5 = 2, plus 1, so three dots.
        Dim i As Integer = mProgressCount Mod 5
        i = i + 1
        For x As Integer = 0 To i - 1
            lblFormCaption.Text = lblFormCaption.Text & "."
        Next
    End Sub

    Private Sub LoadList()
        Dim da As New MySqlDataAdapter
        Dim lstRow As dsReports.ListRow
        ' A "None" entry with ID 0 goes in first. It exists only in memory, and because its ID is
        ' not above 0 it never enables the Save button.
        lstRow = mDsReports.List.NewListRow
        lstRow.Name = "None"
        lstRow.ID = 0
        mDsReports.List.AddListRow(lstRow)
        ' Accepting the row marks it unchanged before the database lists of Type 2 are appended
        ' after it.
        mDsReports.List.AcceptChanges()
        da.SelectCommand = New MySqlCommand("select * from List where Type = 2 ", New MySqlConnection(gblConnectionString))
        da.Fill(mDsReports.List)
        Dim da1 As New ListFamilyTableAdapter
        da1.Connection = New MySqlConnection(gblConnectionString)
        ' All family-to-list links are loaded at once so that ListChanged and butSaveList_Click
        ' can filter them in memory.
        da1.Fill(mDsReports.ListFamily)
        cmbList.DataSource = mDsReports.List
        cmbList.DisplayMember = "Name"
        cmbList.ValueMember = "ID"

    End Sub

    ''' <summary>
    ''' Toggles on the button's caption. Selecting restores each computed upload amount and ticks
    ''' every row; deselecting only unticks the rows and leaves any edited amounts in place.
    ''' </summary>
    Private Sub SelectAll()
        If butSelect.Text = "Select All" Then
            For Each row As DataRow In data.Tables("Children").Rows
                row("UploadAmount") = row("OriginalUploadAmount")
                row("Selected") = True
            Next
            butSelect.Text = "Deselect All"
        Else
            For Each row As DataRow In data.Tables("Children").Rows
                row("Selected") = False
            Next
            butSelect.Text = "Select All"
        End If
    End Sub
    ''' <summary>
    ''' Makes the chosen list's ListFamily links match the grid ticks. An unticked row removes its
    ''' family's link, and a ticked row adds a missing one. Each child row is checked in turn, so a
    ''' later child of the same family can undo an earlier child's change.
    ''' </summary>
    Private Sub butSaveList_Click(sender As Object, e As EventArgs) Handles butSaveList.Click, Button2.Click
        Try
            If Not cmbList.SelectedItem Is Nothing Then
                Dim DR As DataRowView = cmbList.SelectedItem
                Dim currentID As Integer = DR("ID")
                If currentID > 0 Then
                    With FamiliesDataGridView
                        For Each row As DataGridViewRow In .Rows
                            DR = row.DataBoundItem
                            If Not DR Is Nothing Then
                                ' The filter is built from the numeric family and list IDs, which
                                ' match the in-memory rows, including ones added earlier in this
                                ' loop.
                                Dim fndRows() As DataRow = mDsReports.ListFamily.Select("FamilyID = " & DR("ID") & " and ListID = " & currentID)
                                If fndRows.Length > 0 Then
                                    If Not CBool(row.Cells("Selected").Value) Then
                                        For Each delRow As DataRow In fndRows
                                            delRow.Delete()
                                        Next
                                    End If
                                Else
                                    If CBool(row.Cells("Selected").Value) Then
                                        Dim lstRow As dsReports.ListFamilyRow
                                        lstRow = mDsReports.ListFamily.NewListFamilyRow
                                        lstRow.FamilyID = DR("ID")
                                        lstRow.ListID = currentID
                                        mDsReports.ListFamily.AddListFamilyRow(lstRow)
                                    End If
                                End If
                            End If
                        Next
                    End With
                    Dim da1 As New ListFamilyTableAdapter
                    da1.Connection = New MySqlConnection(gblConnectionString)
                    ' Writes the added and deleted links to the database, and then accepts them
                    ' locally so they are not sent again.
                    da1.Update(mDsReports.ListFamily)
                    mDsReports.ListFamily.AcceptChanges()
                End If
            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Save is enabled only for stored lists with an ID above 0. An entry with ID -1 named "All"
    ''' ticks every child. Any other choice unticks everything, then ticks each child whose family
    ''' belongs to the list and restores that child's computed amount.
    ''' </summary>
    Private Sub ListChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not cmbList.SelectedItem Is Nothing Then
            Dim DR As DataRowView = cmbList.SelectedItem
            butSaveList.Enabled = DR("ID") > 0
            If DR("ID") = -1 AndAlso DR("Name") = "All" Then
                For Each row As DataRow In data.Tables("Children").Rows
                    row("UploadAmount") = row("OriginalUploadAmount")
                    row("Selected") = True
                Next
            Else
                Dim fndRows() As DataRow = mDsReports.ListFamily.Select("ListID = " & DR("ID"))
                For Each row As DataRow In data.Tables("Children").Rows
                    row("Selected") = False
                Next
                For Each lstRow As dsReports.ListFamilyRow In fndRows
                    ' Commits any grid edit before rows are changed underneath it.
                    FamiliesDataGridView.EndEdit()
                    Dim currentFamilyId As Long = 0
                    For Each row As DataRow In data.Tables("Children").Rows
                        currentFamilyId = row("ID")
                        ' A link with a null FamilyID matches no child.
                        If Not lstRow("FamilyID") Is DBNull.Value AndAlso currentFamilyId = CInt(lstRow("FamilyID")) Then
                            row("UploadAmount") = row("OriginalUploadAmount")
                            row("Selected") = True
                        End If
                    Next
                Next
            End If
            FamiliesDataGridView.Refresh()

        End If

    End Sub
    Private Sub butSelect_Click(sender As Object, e As EventArgs) Handles butSelect.Click
        SelectAll()
    End Sub

    ''' <summary>
    ''' Report rows are read from grid cells, so they follow the grid's current sort, and only
    ''' ticked rows are included. The cell names are the grid's column names, not the table's column
    ''' names.
    ''' </summary>
    Private Sub btnPrintSelected_Click(sender As Object, e As EventArgs) Handles btnPrintSelected.Click
        Dim ds As New dsEziPayments
        Dim row1 As dsEziPayments.EziCustomersReportRow
        With FamiliesDataGridView
            For Each row As DataGridViewRow In .Rows
                If Not IsDBNull(row.Cells("Selected").Value) AndAlso CBool(row.Cells("Selected").Value) Then
                    row1 = ds.EziCustomersReport.NewEziCustomersReportRow

                    row1.ChildName = row.Cells("ChildsName").Value
                    row1.Balance = row.Cells("Balance").Value
                    row1.GuardiansFirstName = row.Cells("GuardianFirstName").Value
                    row1.GuardiansSurname = row.Cells("GuardianLastName").Value
                    row1.UploadAmount = row.Cells("UploadAmount").Value
                    ds.EziCustomersReport.AddEziCustomersReportRow(row1)
                End If
            Next
        End With
        Dim crt As New EVNEFEN.crtEziSelectedList
        crt.SetDataSource(ds)
        If Not cmbList.SelectedItem Is Nothing AndAlso cmbList.Text <> "None" Then
            ' The list name is wrapped as a quoted formula string with each single quote doubled,
            ' so Kid's Club becomes 'Kid''s Club'. It is set only when a list other than "None" is
            ' chosen.
            crt.DataDefinition.FormulaFields.Item("SelectedList").Text = "'" & Replace(cmbList.Text, "'", "''") & "'"
        End If
        crt.DataDefinition.FormulaFields.Item("CentreName").Text = "'" & Replace(clsCentreDetails.CentreName, "'", "''") & "'"
        Dim frm As New frmReportsViewer(crt, "Ezi Debit Customers Upload List")
        frm.ShowDialog()
        ' The viewer is disposed once its modal dialog closes.
        frm.Dispose()
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
    End Sub

    Private Sub frmEziUploadPayment_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class

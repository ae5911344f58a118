' A Windows Forms dialog for upgrading the database schema in place, with a read-only message box
' for progress and error text and a row of buttons. Its helpers all go through the shared
' gblDBConnector: they register one trigger per table keyed on that table's Guid column, widen
' Guid columns in the waiting-list tables to VarChar(50), rebuild EziDebitTransactions so
' UploadedAmount becomes Currency, move legacy mail settings to "MailService:Smtp", and reset the
' IsSchoolAge flag from the centre type. ExecuteStep wraps a step so a failure asks the user to
' retry or move on. The shared clsCentreDetails is both read and updated here.
Imports KM7.Models.Extensions

Imports System.Windows.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUpdateDataStructure
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents control fields stay Nothing until
    ''' it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block lets the base Form release its resources even if disposing the
        ' component container throws; components is only touched when disposing is True, which is
        ' the path where managed objects are still valid.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtUpdateMessage = New System.Windows.Forms.TextBox()
        Me.butUpdateNow = New System.Windows.Forms.Button()
        Me.butClose = New System.Windows.Forms.Button()
        Me.butCreateNew = New System.Windows.Forms.Button()
        Me.butQKFSTables = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtUpdateMessage
        '
        Me.txtUpdateMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpdateMessage.Location = New System.Drawing.Point(12, 12)
        Me.txtUpdateMessage.Multiline = True
        Me.txtUpdateMessage.Name = "txtUpdateMessage"
        Me.txtUpdateMessage.ReadOnly = True
        Me.txtUpdateMessage.Size = New System.Drawing.Size(344, 463)
        Me.txtUpdateMessage.TabIndex = 0
        '
        'butUpdateNow
        '
        Me.butUpdateNow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butUpdateNow.Location = New System.Drawing.Point(109, 481)
        Me.butUpdateNow.Name = "butUpdateNow"
        Me.butUpdateNow.Size = New System.Drawing.Size(56, 43)
        Me.butUpdateNow.TabIndex = 1
        Me.butUpdateNow.Text = "Update Now"
        Me.butUpdateNow.UseVisualStyleBackColor = True
        Me.butUpdateNow.Visible = False
        '
        'butClose
        '
        Me.butClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butClose.Location = New System.Drawing.Point(12, 481)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(91, 43)
        Me.butClose.TabIndex = 2
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'butCreateNew
        '
        Me.butCreateNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butCreateNew.Location = New System.Drawing.Point(268, 481)
        Me.butCreateNew.Name = "butCreateNew"
        Me.butCreateNew.Size = New System.Drawing.Size(88, 42)
        Me.butCreateNew.TabIndex = 3
        Me.butCreateNew.Text = "Create New Tables"
        Me.butCreateNew.UseVisualStyleBackColor = True
        '
        'butQKFSTables
        '
        Me.butQKFSTables.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butQKFSTables.Location = New System.Drawing.Point(171, 481)
        Me.butQKFSTables.Name = "butQKFSTables"
        Me.butQKFSTables.Size = New System.Drawing.Size(91, 43)
        Me.butQKFSTables.TabIndex = 4
        Me.butQKFSTables.Text = "Add QKFS Table"
        Me.butQKFSTables.UseVisualStyleBackColor = True
        '
        'frmUpdateDataStructure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(368, 536)
        Me.Controls.Add(Me.butQKFSTables)
        Me.Controls.Add(Me.butCreateNew)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.butUpdateNow)
        Me.Controls.Add(Me.txtUpdateMessage)
        Me.Name = "frmUpdateDataStructure"
        Me.Text = "Update Database"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' Declared WithEvents so that handlers with Handles clauses, such as butClose_Click, are wired
    ''' as soon as InitializeComponent assigns these controls.
    ''' </summary>
    Friend WithEvents txtUpdateMessage As TextBox
    Friend WithEvents butUpdateNow As Button
    Friend WithEvents butClose As Button
    Friend WithEvents butCreateNew As Button
    Friend WithEvents butQKFSTables As Button

    ''' <summary>
    ''' Need this to update Creatine UI to avoid UI freeing
    ''' </summary>
    ''' <remarks></remarks>
    Dim uiDispatcher As Dispatcher

    ''' <summary>
    ''' Runs on the thread that shows the form, so the dispatcher captured here belongs to the UI
    ''' thread and can be used later to marshal updates back to it.
    ''' </summary>
    Private Sub frmUpdateDataStructure_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        uiDispatcher = Dispatcher.CurrentDispatcher

        ' The Close button is hidden at load, so the user cannot close through it until other code
        ' makes it visible again.
        Me.butClose.Visible = False
    End Sub

    ''' <summary>
    ''' Runs one upgrade step and returns True when it finishes. If it throws, the user chooses
    ''' Retry to run the same action again or Cancel to go on. Cancel also yields True, so a caller
    ''' moves on to its next step either way.
    ''' </summary>
    Private Function ExecuteStep(ByVal action As Action, ByVal stepName As String) As Boolean
        Dim result As Boolean = True
        Try
            action.Invoke
        Catch ex As Exception
            ' Placeholder {2} is the newline. For step "Triggers" and error "X", the text reads
            ' "Opps, fail to execute the step Triggers.", a blank line, "Error Message:", then
            ' "X".
            Dim errorMessage = String.Format("Opps, fail to execute the step {0}.{2}{2}Error Message:{2}{1}", stepName, ex.Message, Environment.NewLine)
            Dim dresult = MessageBox.Show(Me, errorMessage, "Error message", MessageBoxButtons.RetryCancel)

            If (dresult = System.Windows.Forms.DialogResult.Retry) Then
                ' Each Retry is a nested recursive call, and the innermost call's result becomes
                ' the returned value. Many retries in a row add one stack frame each.
                result = ExecuteStep(action, stepName)
            Else
                result = True
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Calls CreateTrigger once for each listed table, passing the table name and its Guid key
    ''' column. There is no error handling here, so the first call that throws stops the rest. A
    ''' retry through ExecuteStep would rerun the list from the first table.
    ''' </summary>
    Public Sub CreateTriggerTriggers()
        gblDBConnector.CreateTrigger("AccountSummary", "AccountSummaryGuid")
        gblDBConnector.CreateTrigger("AccountTransactions", "AccountTransactionsGuid")
        gblDBConnector.CreateTrigger("JobKeeperAllowance", "JobKeeperAllowanceGuid")
        gblDBConnector.CreateTrigger("Bonds", "BondsGuid")
        gblDBConnector.CreateTrigger("BookingsTemplate", "BookingsTemplateGuid")
        gblDBConnector.CreateTrigger("CCSHourlyRateCaps", "CCSHourlyRateCapsGuid")
        gblDBConnector.CreateTrigger("CCSEnrolments", "CCSEnrolmentsGuid")
        gblDBConnector.CreateTrigger("CCSEnrolmentSessions", "CCSEnrolmentSessionsGuid")
        gblDBConnector.CreateTrigger("CCSPayments", "CCSPaymentsGuid")
        gblDBConnector.CreateTrigger("CCSReminders", "CCSRemindersGuid")
        gblDBConnector.CreateTrigger("CCSSessionSubsidies", "CCSSessionSubsidiesGuid")
        gblDBConnector.CreateTrigger("CCSSessionCareSummary", "CCSSessionCareSummaryGuid")
        gblDBConnector.CreateTrigger("CentreSettings", "CentreSettingsGuid")
        gblDBConnector.CreateTrigger("CentreDetails", "CentreDetailsGuid")
        gblDBConnector.CreateTrigger("CentreEmployees", "CentreEmployeesGuid")
        gblDBConnector.CreateTrigger("Children", "ChildrenGuid")
        gblDBConnector.CreateTrigger("Classifications", "ClassificationsGuid")
        gblDBConnector.CreateTrigger("CustomReports", "CustomReportsGuid")
        gblDBConnector.CreateTrigger("Child_Immunisations", "Child_ImmunisationsGuid")
        gblDBConnector.CreateTrigger("DeletedReceipts", "DeletedReceiptsGuid")
        gblDBConnector.CreateTrigger("DeletedRefunds", "DeletedRefundsGuid")
        gblDBConnector.CreateTrigger("EziPayment", "EziPaymentGuid")
        gblDBConnector.CreateTrigger("EziDebitTransactions", "EziDebitTransactionsGuid")
        ' Column names are passed exactly as the database has them, so they do not always match
        ' the table name plus "Guid". Families uses FamilyGuid, and ThirdParties uses lowercase
        ' thirdPartiesGuid.
        gblDBConnector.CreateTrigger("Families", "FamilyGuid")
        gblDBConnector.CreateTrigger("FamilyPaymentGateway", "FamilyPaymentGatewayGuid")
        gblDBConnector.CreateTrigger("ImmunisationLog", "ImmunisationLogGuid")
        gblDBConnector.CreateTrigger("PaymentGatewaySettings", "PaymentGatewaySettingsGuid")
        gblDBConnector.CreateTrigger("ISCase", "ISCaseGuid")
        gblDBConnector.CreateTrigger("ISCaseClaim", "ISCaseClaimGuid")
        gblDBConnector.CreateTrigger("ISCaseHours", "ISCaseHoursGuid")
        gblDBConnector.CreateTrigger("ISCasePaymentType", "ISCasePaymentTypeGuid")
        gblDBConnector.CreateTrigger("ISCarers", "ISCarersGuid")
        gblDBConnector.CreateTrigger("List", "ListGuid")
        gblDBConnector.CreateTrigger("ListFamily", "ListFamilyGuid")

        gblDBConnector.CreateTrigger("KMOasisAttendances", "KMOasisAttendancesGuid")
        gblDBConnector.CreateTrigger("KMOasisKioskBooking", "KMOasisKioskBookingGuid")
        gblDBConnector.CreateTrigger("KMOasisChildrensDetails", "KMOasisChildrensDetailsGuid")
        gblDBConnector.CreateTrigger("KMOasisImported", "KMOasisImportedGuid")
        gblDBConnector.CreateTrigger("KMMessages", "KMMessagesGuid")
        gblDBConnector.CreateTrigger("LogFile", "LogFileGuid")
        gblDBConnector.CreateTrigger("Logos", "LogosGuid")
        gblDBConnector.CreateTrigger("Receipt", "ReceiptGuid")
        gblDBConnector.CreateTrigger("Refunds", "RefundsGuid")
        gblDBConnector.CreateTrigger("Reminders", "RemindersGuid")
        gblDBConnector.CreateTrigger("ReportSelection", "ReportSelectionGuid")
        gblDBConnector.CreateTrigger("SchoolTransport", "SchoolTransportGuid")
        gblDBConnector.CreateTrigger("Sessions", "SessionsGuid")
        gblDBConnector.CreateTrigger("Sustainability", "SustainabilityGuid")
        gblDBConnector.CreateTrigger("Transactions", "TransactionsGuid")
        gblDBConnector.CreateTrigger("ThirdParties", "thirdPartiesGuid")
        gblDBConnector.CreateTrigger("UserDetails", "UserDetailsGuid")
        gblDBConnector.CreateTrigger("UserDefaults", "UserDefaultsGuid")
        gblDBConnector.CreateTrigger("WaitingListDays", "WaitingListDaysGuid")
        gblDBConnector.CreateTrigger("WaitingListPendingChildren", "WaitingListPendingChildrenGuid")
        gblDBConnector.CreateTrigger("WaitingListPendingFamilies", "WaitingListPendingFamiliesGuid")
        gblDBConnector.CreateTrigger("MyChildVacancies", "MyChildVacanciesGuid")
        gblDBConnector.CreateTrigger("MyChildDetails", "MyChildDetailsGuid")
        gblDBConnector.CreateTrigger("MyChildOperationalDetails", "MyChildOperationalDetailsGuid")
        gblDBConnector.CreateTrigger("MyChildFeeDetails", "MyChildFeeDetailsGuid")

    End Sub

    ''' <summary>
    ''' Widens Guid columns of the pending waiting-list tables to VarChar(50) when their reported
    ''' length is shorter. Each table has its own Try, so a failure is logged to the text box and
    ''' the method moves on.
    ''' </summary>
    Private Sub UpdatePendingWaitingListColumns()
        If gblDBConnector.TableExists("WaitingListPendingFamilies") Then
            Try
                ' LIMIT 1 is only there to fetch the column schema; an empty table still returns
                ' its columns.
                Dim table = gblDBConnector.GetDataTable("Select * from WaitingListPendingFamilies  LIMIT 1")
                ' DataColumn.MaxLength is -1 when no length is known, which also counts as below
                ' 50 and triggers the ALTER. If a named column is absent, Columns returns Nothing
                ' and the property access throws, which the Catch turns into a logged message.
                If table.Columns("WaitingListPendingFamiliesGuid").MaxLength < 50 Then
                    gblDBConnector.ExecuteNonQuery("Alter Table WaitingListPendingFamilies Alter Column WaitingListPendingFamiliesGuid VarChar(50)")
                End If
                If table.Columns("ParentSuburbGuid").MaxLength < 50 Then
                    gblDBConnector.ExecuteNonQuery("Alter Table WaitingListPendingFamilies Alter Column ParentSuburbGuid VarChar(50)")
                End If
            Catch ex As Exception
                ' Errors are appended to the message box instead of rethrown, so the upgrade
                ' carries on after a failed column change.
                txtUpdateMessage.Text = txtUpdateMessage.Text & vbCrLf & ex.Message
                txtUpdateMessage.Text = txtUpdateMessage.Text & vbCrLf & "Fail to update Column ParentSuburbGuid in WaitingListPendingFamilies... skipping.."
            End Try

            ' This check is nested inside the WaitingListPendingFamilies check, so the children
            ' table is only examined when the families table exists.
            If gblDBConnector.TableExists("WaitingListPendingChildren") Then
                Try
                    Dim table = gblDBConnector.GetDataTable("Select * from WaitingListPendingChildren  LIMIT 1")
                    If table.Columns("WaitingListPendingChildrenGuid").MaxLength < 50 Then
                        gblDBConnector.ExecuteNonQuery("Alter Table WaitingListPendingChildren Alter Column WaitingListPendingChildrenGuid VarChar(50)")
                    End If
                    If table.Columns("PendingFamilyGuid").MaxLength < 50 Then
                        gblDBConnector.ExecuteNonQuery("Alter Table WaitingListPendingChildren Alter Column PendingFamilyGuid VarChar(50)")
                    End If
                    If table.Columns("PriorityGuid").MaxLength < 50 Then
                        gblDBConnector.ExecuteNonQuery("Alter Table WaitingListPendingChildren Alter Column PriorityGuid VarChar(50)")
                    End If
                Catch ex As Exception
                    txtUpdateMessage.Text = txtUpdateMessage.Text & vbCrLf & ex.Message
                    txtUpdateMessage.Text = txtUpdateMessage.Text & vbCrLf & "Fail to update Columns ParentSuburbGuid in WaitingListPendingChildren... skipping.."
                End Try
            End If

        End If
    End Sub

    ''' <summary>
    ''' Changes UploadedAmount from text to Currency by copying the rows out to
    ''' EziDebitTransactions_tmp, dropping and recreating the table with the same column list,
    ''' copying back, and dropping the temporary table. Any failure is shown through
    ''' ShowErrorMessage.
    ''' </summary>
    Private Sub RecreateEziDebitTransactions()
        If gblDBConnector.TableExists("EziDebitTransactions") Then
            Try
                Dim table = gblDBConnector.GetDataTable("Select * from EziDebitTransactions  LIMIT 1")
                ' This type test makes the rebuild run at most once. After it succeeds,
                ' UploadedAmount is no longer String and later runs skip it.
                If table.Columns("UploadedAmount").DataType = GetType(String) Then
                    gblDBConnector.ExecuteNonQuery("CREATE TABLE EziDebitTransactions_tmp (
	                        ID Long NOT NULL IDENTITY(1,1) PRIMARY KEY, 
	                        ModifiedOn DateTime, 
	                        ModifiedBy VarChar(50), 
	                        ChildGuid VarChar(50), 
	                        FamilyGuid VarChar(50), 
	                        FamilyEziReference VarChar(50), 
	                        KMStatus VarChar(50), 
	                        UploadedAmount Currency, 
	                        UploadedDate DateTime, 
	                        EziKmReference VarChar(50), 
	                        EziDebitDate DateTime, 
	                        EziSettlementDate DateTime, 
	                        EziPaymentStatus VarChar(50), 
	                        EziPaymentMethod VarChar(50), 
	                        EziPaymentId VarChar(50), 
	                        EziInvoiceId VarChar(50), 
	                        EziBankFailedReason VarChar(100), 
	                        EziBankReceiptId VarChar(50), 
	                        EziBankReturnCode VarChar(50), 
	                        EziScheduledAmount Currency, 
	                        EziPaymentAmount Currency, 
	                        KMReceiptId VarChar(50)
                        )")
                    ' Insert ... Select * matches columns by position, so the temporary table must
                    ' keep the same column order as the existing table for the values to land in
                    ' the right columns.
                    gblDBConnector.ExecuteNonQuery("Insert Into EziDebitTransactions_tmp Select * From EziDebitTransactions")
                    ' From here until the copy back at the insert into EziDebitTransactions, the
                    ' rows exist only in the temporary table. If a later statement fails, they
                    ' stay there, and a leftover EziDebitTransactions_tmp makes the first CREATE
                    ' fail on the next run.
                    gblDBConnector.ExecuteNonQuery("DROP TABLE EziDebitTransactions")
                    gblDBConnector.ExecuteNonQuery("CREATE TABLE EziDebitTransactions (
	                    ID Long NOT NULL IDENTITY(1,1) PRIMARY KEY, 
	                    ModifiedOn DateTime, 
	                    ModifiedBy VarChar(50), 
	                    ChildGuid VarChar(50), 
	                    FamilyGuid VarChar(50), 
	                    FamilyEziReference VarChar(50), 
	                    KMStatus VarChar(50), 
	                    UploadedAmount Currency, 
	                    UploadedDate DateTime, 
	                    EziKmReference VarChar(50), 
	                    EziDebitDate DateTime, 
	                    EziSettlementDate DateTime, 
	                    EziPaymentStatus VarChar(50), 
	                    EziPaymentMethod VarChar(50), 
	                    EziPaymentId VarChar(50), 
	                    EziInvoiceId VarChar(50), 
	                    EziBankFailedReason VarChar(100), 
	                    EziBankReceiptId VarChar(50), 
	                    EziBankReturnCode VarChar(50), 
	                    EziScheduledAmount Currency, 
	                    EziPaymentAmount Currency, 
	                    KMReceiptId VarChar(50)
                    )")
                    gblDBConnector.ExecuteNonQuery("Insert Into EziDebitTransactions Select * From EziDebitTransactions_tmp")
                    gblDBConnector.ExecuteNonQuery("DROP TABLE EziDebitTransactions_tmp")
                End If
            Catch ex As Exception
                Me.ShowErrorMessage(ex, "Unsuccessful")
            End Try

        End If

    End Sub

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moves the centre's mail setting, and user defaults that hold the same value, to
    ''' "MailService:Smtp" when the stored value is empty or one of the three legacy names. Any
    ''' other value is left alone, so running this again changes nothing.
    ''' </summary>
    Private Sub UpdateDefaultMailType()
        Dim validEmailSettings = New List(Of String) From {"UseCentre", "UseMailJet", "UseSendGrid"}
        ' Wrapping the result in an interpolated string turns Nothing or DBNull into "", so a
        ' missing row and a null column both take the empty branch.
        Dim emailSettings = $"{gblDBConnector.GetSQLValue("Select EmailDefaultSettings From CentreDetails  LIMIT 1")}"

        If String.IsNullOrEmpty(emailSettings) OrElse validEmailSettings.Contains(emailSettings) Then
            ' Only user rows whose UserCurrentLocation equals the old setting are changed. For
            ' "UseSendGrid", rows holding 'UseSendGrid' become 'MailService:Smtp'; when the
            ' setting was empty, rows holding '' are the ones updated.
            gblDBConnector.ExecuteNonQuery($"Update UserDefaults Set UserCurrentLocation = '{"MailService:Smtp"}' Where UserCurrentLocation = '{emailSettings}'")
            gblDBConnector.ExecuteNonQuery($"Update CentreDetails Set EmailDefaultSettings = '{"MailService:Smtp"}'")
            ' Keeps the in-memory centre settings in step with the database, so code reading
            ' clsCentreDetails sees the new value without reloading.
            clsCentreDetails.EmailDefaultSettings = "MailService:Smtp"
        End If
    End Sub
    Private Sub UpdateDefaultSchoolAge()
        ' The Boolean comparison is interpolated as text, giving "Update Children Set IsSchoolAge
        ' = True" for an OSHC centre and "= False" otherwise. Every child row is overwritten with
        ' that one value.
        gblDBConnector.ExecuteNonQuery($"Update Children Set IsSchoolAge = {clsCentreDetails.CentreType = TypeOfCentre.OSHC} ")
    End Sub
End Class

' Clears stored records from the database and reissues identifiers, driven by two buttons. The
' clear button hands a fixed list of table names to gblDBConnector.DeleteTable, then shows
' frmUpdateDataStructure modally, then reports completion. The GUID button gives the CentreDetails
' row a fresh GUID and stamps it across several tables. It then walks families, children, sessions
' and classifications, giving each row a fresh GUID and rewriting every column listed here that
' held the old value. Tables such as Families, Children, Sessions, Classifications, CentreDetails,
' BookingsTemplate and FamilyPaymentGateway are not in the clear list, and they are the ones
' ResetGuids rewrites.
Imports MySql.Data.MySqlClient

Public Class frmNewOwner
    Private Sub frmNewOwner_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub butClearData_Click(sender As Object, e As EventArgs) Handles butClearData.Click

        ' Disabled first so a second click cannot start the sequence again while it runs. Nothing
        ' in this handler enables it again, so it stays disabled for the life of this form.
        butClearData.Enabled = False

        ' Each call passes one table name and ignores any result, so the calls run strictly in
        ' order and a later call runs whatever an earlier one did.
        gblDBConnector.DeleteTable("AccountSummary")
        gblDBConnector.DeleteTable("AccountTransactions")
        gblDBConnector.DeleteTable("Bonds")
        gblDBConnector.DeleteTable("CCSEnrolments")
        gblDBConnector.DeleteTable("CCSEnrolmentSessions")
        gblDBConnector.DeleteTable("CCSPayments")
        gblDBConnector.DeleteTable("CCSReminders")
        gblDBConnector.DeleteTable("CCSSessionCareSummary")
        gblDBConnector.DeleteTable("CCSSessionSubsidies")
        gblDBConnector.DeleteTable("DeletedReceipts")
        gblDBConnector.DeleteTable("DeletedRefunds")
        gblDBConnector.DeleteTable("EziDebitTransactions")
        gblDBConnector.DeleteTable("EziPayment")

        gblDBConnector.DeleteTable("ISCase")
        gblDBConnector.DeleteTable("ISCaseClaim")
        gblDBConnector.DeleteTable("ISCaseHours")
        gblDBConnector.DeleteTable("ISCasePaymentType")

        gblDBConnector.DeleteTable("KMMessages")
        gblDBConnector.DeleteTable("KMOasisAttendances")
        gblDBConnector.DeleteTable("KMOasisChildrensDetails")

        gblDBConnector.DeleteTable("JobKeeperAllowance")

        gblDBConnector.DeleteTable("ListFamily")
        gblDBConnector.DeleteTable("LogFile")

        gblDBConnector.DeleteTable("MyChildDetails")
        gblDBConnector.DeleteTable("MyChildFeeDetails")
        gblDBConnector.DeleteTable("MyChildOperationalDetails")
        gblDBConnector.DeleteTable("MyChildVacancies")

        gblDBConnector.DeleteTable("Receipt")
        gblDBConnector.DeleteTable("Refunds")
        gblDBConnector.DeleteTable("Reminders")
        gblDBConnector.DeleteTable("ReportSelection")
        gblDBConnector.DeleteTable("Sustainability")
        gblDBConnector.DeleteTable("UserDetails")
        gblDBConnector.DeleteTable("Transactions")

        ' ShowDialog blocks until frmUpdateDataStructure closes, so the completion message only
        ' appears afterwards. Disposing the default instance means the next reference to
        ' frmUpdateDataStructure creates a fresh form.
        frmUpdateDataStructure.ShowDialog()
        frmUpdateDataStructure.Dispose()

        MsgBox("Update Complete")


    End Sub

    ''' <summary>
    ''' Replaces identifiers in place. The stored key of each family, child, session and
    ''' classification row is swapped for a newly generated GUID, and matching columns in the tables
    ''' named below are updated to the new value so links between rows still resolve.
    ''' </summary>
    Private Sub ResetGuids()

        Dim strGuid As String
        Dim tmpMySqlConnection As MySqlConnection
        Dim tmpMySqlCommand As MySqlCommand


        Dim dtFamilies As DataTable
        Dim dtChildren As DataTable
        Dim dtSessions As DataTable
        Dim dtClassifications As DataTable

        Dim I As Object
        Dim X As Object
        Dim sql As String
        Dim NewGuid As Guid

        ' This first GUID is shared by every row that stores the centre's identifier.
        NewGuid = Guid.NewGuid()
        strGuid = NewGuid.ToString

        tmpMySqlCommand = New MySqlCommand
        tmpMySqlConnection = New MySqlConnection(gblConnectionString)
        ' One open connection and one command object are reused for every statement. Parameters
        ' are cleared and re-added before each group so that @NewGuid and @OldGuid always belong
        ' to the row being processed.
        tmpMySqlConnection.Open()
        tmpMySqlCommand.Connection = tmpMySqlConnection

        I = gblDBConnector.GetSQLValue("Select CentreDetailsGUID From CentreDetails ")

        tmpMySqlCommand.Parameters.Clear()
        tmpMySqlCommand.Parameters.AddWithValue("@NewGuid", strGuid)

        ' There is no Where clause, so every CentreDetails row receives the same value. The next
        ' line keeps the in-memory clsCentreDetails.CentreGUID in step with the database.
        tmpMySqlCommand.CommandText = "Update CentreDetails Set CentreDetailsGUID = @NewGuid"
        tmpMySqlCommand.ExecuteNonQuery()
        clsCentreDetails.CentreGUID = strGuid

        ' These updates also have no filter, so every row in each of these tables gets the centre
        ' GUID regardless of its previous value.
        tmpMySqlCommand.CommandText = "Update Families Set CentreGuid = @NewGuid"
        tmpMySqlCommand.ExecuteNonQuery()

        tmpMySqlCommand.CommandText = "Update Children Set CentreGuid = @NewGuid"
        tmpMySqlCommand.ExecuteNonQuery()

        tmpMySqlCommand.CommandText = "Update Classifications Set CentreGuid = @NewGuid"
        tmpMySqlCommand.ExecuteNonQuery()

        tmpMySqlCommand.CommandText = "Update Sessions Set CentreGuid = @NewGuid"
        tmpMySqlCommand.ExecuteNonQuery()

        tmpMySqlCommand.CommandText = "Update AccountSummary Set CentreGuid = @NewGuid"
        tmpMySqlCommand.ExecuteNonQuery()

        tmpMySqlCommand.CommandText = "Update AccountTransactions Set CentreGuid = @NewGuid"
        tmpMySqlCommand.ExecuteNonQuery()

        tmpMySqlCommand.CommandText = "Update CCSEnrolments Set CentreGuid = @NewGuid"
        tmpMySqlCommand.ExecuteNonQuery()

        ' The key list is read into a DataTable before any update, so the loop works from the old
        ' values even though it rewrites Families.FamilyGUID as it goes.
        dtFamilies = gblDBConnector.GetDataTable("Select FamilyGUID From Families ")

        For Each dr As DataRow In dtFamilies.Rows
            X = dr("FamilyGUID")

            NewGuid = Guid.NewGuid()
            strGuid = NewGuid.ToString

            tmpMySqlCommand.Parameters.Clear()
            tmpMySqlCommand.Parameters.AddWithValue("@NewGuid", strGuid)
            tmpMySqlCommand.Parameters.AddWithValue("@OldGuid", X)

            ' Each statement matches on the old key within its own table, so these updates do not
            ' depend on one another. For example, if family A becomes B, children, account rows,
            ' receipts, refunds and gateway rows with FamilyGuid A become B, and rows pointing to
            ' a GUID no family holds are left untouched.
            tmpMySqlCommand.CommandText = "Update Children Set FamilyGuid = @NewGuid  Where FamilyGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update AccountSummary Set FamilyGuid = @NewGuid  Where FamilyGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update AccountTransactions Set FamilyGuid = @NewGuid  Where FamilyGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update Receipt Set FamilyGuid = @NewGuid  Where FamilyGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update Refunds Set FamilyGuid = @NewGuid  Where FamilyGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update EziDebitTransactions Set FamilyGuid = @NewGuid  Where FamilyGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update FamilyPaymentGateway Set FamilyGuid = @NewGuid  Where FamilyGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            ' The Families row itself is renamed last, after every table that refers to it.
            tmpMySqlCommand.CommandText = "Update Families Set FamilyGuid = @NewGuid  Where FamilyGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
        Next

        ' Read after the family loop, which only changed FamilyGuid in Children, so ChildrenGUID
        ' values here are still the originals.
        dtChildren = gblDBConnector.GetDataTable("Select ChildrenGUID From Children ")

        For Each dr As DataRow In dtChildren.Rows
            X = dr("ChildrenGUID")

            NewGuid = Guid.NewGuid()
            strGuid = NewGuid.ToString

            tmpMySqlCommand.Parameters.Clear()
            tmpMySqlCommand.Parameters.AddWithValue("@NewGuid", strGuid)
            tmpMySqlCommand.Parameters.AddWithValue("@OldGuid", X)

            tmpMySqlCommand.CommandText = "Update CCSEnrolments Set ChildGuid = @NewGuid  Where ChildGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update CCSEnrolmentSessions Set ChildGuid = @NewGuid  Where ChildGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update AccountSummary Set ChildGuid = @NewGuid  Where ChildGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update AccountTransactions Set ChildGuid = @NewGuid  Where ChildGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update BookingsTemplate Set ChildGuid = @NewGuid  Where ChildGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update EziDebitTransactions Set ChildGuid = @NewGuid  Where ChildGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            ' The child's own key changes only after its enrolments, account rows, bookings and
            ' debit transactions have been moved to the new GUID.
            tmpMySqlCommand.CommandText = "Update Children Set ChildrenGUID = @NewGuid  Where ChildrenGUID = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
        Next

        dtSessions = gblDBConnector.GetDataTable("Select SessionsGUID From Sessions ")

        For Each dr As DataRow In dtSessions.Rows
            X = dr("SessionsGUID")

            NewGuid = Guid.NewGuid()
            strGuid = NewGuid.ToString

            tmpMySqlCommand.Parameters.Clear()
            tmpMySqlCommand.Parameters.AddWithValue("@NewGuid", strGuid)
            tmpMySqlCommand.Parameters.AddWithValue("@OldGuid", X)

            ' A session GUID is also matched against AccountTransactions.EntryGuid, so
            ' transactions whose entry refers to a session follow the session to its new key.
            tmpMySqlCommand.CommandText = "Update AccountTransactions Set EntryGuid = @NewGuid  Where EntryGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()

            tmpMySqlCommand.CommandText = "Update BookingsTemplate Set SessionGUID = @NewGuid  Where SessionGUID = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update CCSEnrolmentSessions Set SessionsGUID = @NewGuid  Where SessionsGUID = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()

            ' The session key is replaced last, after the bookings, enrolment sessions and
            ' transactions that refer to it.
            tmpMySqlCommand.CommandText = "Update Sessions Set SessionsGuid = @NewGuid  Where SessionsGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()

        Next

        ' Runs after the session loop, so the Sessions rows already carry new session keys. Only
        ' their ClassGUID column is rewritten below.
        dtClassifications = gblDBConnector.GetDataTable("Select ClassificationsGuid From Classifications ")

        For Each dr As DataRow In dtClassifications.Rows
            Dim Y = dr("ClassificationsGUID")

            NewGuid = Guid.NewGuid()
            strGuid = NewGuid.ToString

            tmpMySqlCommand.Parameters.Clear()
            tmpMySqlCommand.Parameters.AddWithValue("@NewGuid", strGuid)
            tmpMySqlCommand.Parameters.AddWithValue("@OldGuid", Y)

            ' A classification GUID is replaced in Sessions.ClassGUID,
            ' AccountTransactions.EntryGuid, both Families suburb columns and
            ' CentreDetails.SuburbGuid. EntryGuid values that matched a session were already
            ' changed to freshly generated GUIDs, which in practice will not match a
            ' classification.
            tmpMySqlCommand.CommandText = "Update Sessions Set ClassGUID = @NewGuid  Where ClassGUID = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update AccountTransactions Set EntryGuid = @NewGuid  Where EntryGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update Families Set GuardiansSuburbGuid = @NewGuid  Where GuardiansSuburbGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update Families Set PartnersSuburbGuid = @NewGuid  Where PartnersSuburbGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            tmpMySqlCommand.CommandText = "Update CentreDetails Set SuburbGuid = @NewGuid  Where SuburbGuid = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
            ' Each classification row takes its new key only after all the referencing columns
            ' above are updated.
            tmpMySqlCommand.CommandText = "Update Classifications Set ClassificationsGUID = @NewGuid  Where ClassificationsGUID = @OldGuid"
            tmpMySqlCommand.ExecuteNonQuery()
        Next

        tmpMySqlConnection.Close()

    End Sub

    Private Sub ResetChildren()


    End Sub

    Private Sub ResetClassifications()

    End Sub
    Private Sub ResetSessions()

    End Sub

    ''' <summary>
    ''' Runs the whole reassignment directly. The button is not disabled and no message follows, so
    ''' completion is not signalled to the user.
    ''' </summary>
    Private Sub butResetGuids_Click(sender As Object, e As EventArgs) Handles butResetGuids.Click
        ResetGuids()

    End Sub
End Class

' Finds CCS payment transactions whose general reference starts with a minus sign, deletes them
' and re-summarises each affected account. Progress is reported through a callback supplied by the
' caller, and MaintenanceStatusUpdate carries each report's message and counts. The query runs on
' the calling thread, while the delete and summarise loop runs in a Task.Run task. The callback is
' therefore invoked from both threads and must marshal any UI work itself.
Imports System.Data.Common
Imports MySql.Data.MySqlClient

Public Structure MaintenanceStatusUpdate
    Public Property Message As String
    Public Property ItemsProcessed As Integer
    Public Property TotalItems As Integer

    ''' <summary>
    ''' Counts default to zero, which callers use for plain messages without progress figures.
    ''' </summary>
    Public Shared Function Create(message As String, Optional itemsProcessed As Integer = 0, Optional totalItems As Integer = 0) As MaintenanceStatusUpdate

        Dim statUpdate As New MaintenanceStatusUpdate

        statUpdate.Message = message
        statUpdate.ItemsProcessed = itemsProcessed
        statUpdate.TotalItems = totalItems

        Return statUpdate

    End Function

End Structure

Public Class MaintenanceRoutines

    Public Shared Async Function FixInvalidCCSPaymentsRecords(statusUpdate As Action(Of MaintenanceStatusUpdate)) As Task
        statusUpdate.Invoke(MaintenanceStatusUpdate.Create("Checking for invalid CCS Payment records."))
        Dim dt As DataTable = Vars.gblDBConnector.GetDataTable("Select ChildGuid, FamilyGuid, YearWeek, GeneralReference From AccountTransactions 
Where GeneralReference like '-%'
And EntryType = 4")

        ' With no matches the routine reports once and returns before starting any background
        ' work.
        If dt.Rows.Count = 0 Then
            statusUpdate.Invoke(MaintenanceStatusUpdate.Create("No Invalid record found"))
            Exit Function
        End If

        Dim totalItems As Integer = dt.Rows.Count
        statusUpdate.Invoke(MaintenanceStatusUpdate.Create($"Found {totalItems} records.", totalItems:=totalItems))
        Await Task.Run(
            Sub()
                ' One AccountFeeGenerator instance is reused for every row.
                Dim accountSummariser As New AccountFeeGenerator
                statusUpdate.Invoke(MaintenanceStatusUpdate.Create("Processing..."))
                Dim processedItems As Integer = 0
                For Each row As DataRow In dt.Rows
                    ' This report comes before the row is processed, so the first reads
                    ' "Processing row 0 of N" and the report after that row reads "row 1 of N".
                    statusUpdate.Invoke(MaintenanceStatusUpdate.Create($"Processing row {processedItems} of {totalItems}", processedItems, totalItems))
                    Dim childGuid As String = $"{row("ChildGuid")}"
                    Dim familyGuid As String = $"{row("FamilyGuid")}"
                    Dim yearWeek = $"{row("YearWeek")}"
                    ' The delete matches on GeneralReference alone, so every transaction sharing
                    ' that reference is removed at once. Later rows with the same reference find
                    ' nothing to delete, but their account is still summarised again.
                    Vars.gblDBConnector.ExecuteNonQuery($"Delete From AccountTransactions Where GeneralReference = '{MySqlHelper.EscapeString($"{row("GeneralReference")}")}'")
                    accountSummariser.SummariseAccount(childGuid, familyGuid, yearWeek)
                    processedItems += 1
                    statusUpdate.Invoke(MaintenanceStatusUpdate.Create($"Processing row {processedItems} of {totalItems}", processedItems, totalItems))
                Next
                statusUpdate.Invoke(MaintenanceStatusUpdate.Create($"Records deletes and accounts summarised.", processedItems, totalItems))
            End Sub)

    End Function

End Class

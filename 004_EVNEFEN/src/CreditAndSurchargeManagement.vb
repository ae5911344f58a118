' Checks and writes rows in the AccountTransactions table for one child. The two eligibility
' functions build a count query from an escaped child GUID and a date formatted as yyyy-MM-dd,
' then convert the single value with NumCheck. AddSurchargeRecord fills a parameterised insert
' from a SurchargeItem and runs it on its own connection. The calls share no state beyond the
' global connector and centre details, so they can run in any order.
Imports MySql.Data.MySqlClient

Public MustInherit Class CreditAndSurchargeManagement

    ''' <summary>
    ''' Returns True only when at least one EntryType 2 row already exists for the child on that
    ''' calendar date. The format drops the time part of surchargeDate. A Nothing childGuid is
    ''' escaped as an empty string.
    ''' </summary>
    Public Shared Function CanAddSurchargeWithCCSEligibility(childGuid As String,
                                                    surchargeDate As DateTime) As Boolean
        Dim query = String.Format("Select Count(*) From AccountTransactions Where EntryType = 2 And ChildGuid = '{0}' And TransDate = '{1:yyyy-MM-dd}'",
                                  MySqlHelper.EscapeString(If(childGuid, "")), surchargeDate)
        Return NumCheck(gblDBConnector.GetSQLValue(query)) > 0
    End Function

    ''' <summary>
    ''' Runs the same EntryType 2 count as the surcharge check, so both functions give the same
    ''' answer for the same child and date.
    ''' </summary>
    Public Shared Function CanAddCreditWithCCSEligibility(childGuid As String,
                                                    creditDate As DateTime) As Boolean
        Dim query = String.Format("Select Count(*) From AccountTransactions Where EntryType = 2 And ChildGuid = '{0}' And TransDate = '{1:yyyy-MM-dd}'",
                                  MySqlHelper.EscapeString(If(childGuid, "")), creditDate)
        Return NumCheck(gblDBConnector.GetSQLValue(query)) > 0
    End Function

    ''' <summary>
    ''' Inserts one row of type 6 with FeeGenerated set and a fresh AccountTransactionsGuid, so
    ''' repeated calls add separate rows rather than updating one. YearWeek is derived from
    ''' item.TransDate, so the two columns agree.
    ''' </summary>
    Public Shared Sub AddSurchargeRecord(item As SurchargeItem)
        Dim query = "Insert Into AccountTransactions (
                            AccountTransactionsGuid, ChildGuid, FamilyGuid,
                            CentreGuid, YearWeek, TransDate, EntryType, Amount, Description,
                            FeeGenerated, EntryGuid, Comments)
                            Values
                            (@AccountTransactionsGuid, @ChildGuid, @FamilyGuid, @CentreGuid, @YearWeek, @TransDate,
                                @EntryType, @Amount, @Description, @FeeGenerated, @EntryGuid, @Comments)"

        Dim yearWeek = clsYearWeekDates.GetYWFromDate(item.TransDate)
        Dim entryType As Integer = 6
        Dim conn = New MySqlConnection(gblDBConnector.GetConnectionString)
        Dim cmd = conn.CreateCommand()
        cmd.CommandText = query
        With cmd.Parameters
            .AddWithValue("@AccountTransactionsGuid", Guid.NewGuid.ToString())
            .AddWithValue("@ChildGuid", item.ChildGuid)
            .AddWithValue("@FamilyGuid", item.FamilyGuid)
            .AddWithValue("@CentreGuid", clsCentreDetails.CentreGUID)
            .AddWithValue("@YearWeek", yearWeek)
            .AddWithValue("@TransDate", item.TransDate)
            .AddWithValue("@EntryType", entryType)
            .AddWithValue("@Amount", item.Amount)
            ' A Nothing description is sent as DBNull, so the column gets NULL.
            .AddWithValue("@Description", If(item.Description Is Nothing, DBNull.Value, CType(item.Description, Object)))
            .AddWithValue("@FeeGenerated", True)
            .AddWithValue("@EntryGuid", item.EntryGuid)
            .AddWithValue("@Comments", If(item.Comments Is Nothing, DBNull.Value, CType(item.Comments, Object)))
        End With
        Try
            conn.Open()
            ' Zero affected rows is raised as an exception, and the Finally block still closes the
            ' connection.
            If cmd.ExecuteNonQuery() = 0 Then
                Throw New InvalidOperationException("The surcharge record could not be added")
            End If
        Finally
            conn.Close()
        End Try
    End Sub

End Class

Public Class SurchargeItem
    Public Property ChildGuid As String
    Public Property FamilyGuid As String
    Public Property TransDate As DateTime
    Public Property Amount As Decimal
    Public Property EntryGuid As String
    Public Property Description As String
    Public Property Comments As String
End Class

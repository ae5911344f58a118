' Static helpers over a MySQL administration database. Each method opens its own connection or
' adapter, fills a DataTable, and disposes of everything before it returns a row, table, string or
' count. Lookups by centre GUID return a row only when exactly one record matches, and username
' lookups compare upper-cased values. GetParentPortEnrolments reads the current centre from
' clsCentreDetails rather than a parameter and adds a computed DaysRequired column.
Imports System.Data.OleDb

Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Class clsAdminManager
	''' <summary>
	''' Every MySQL method in the class uses this connection string. The convert zero datetime
	''' option makes the connector return DateTime.MinValue for zero dates instead of failing.
	''' </summary>
	Public Shared AdminManagerConnectionString = "Server=db1.example;Database=administration;Uid=<user>;Pwd=<password>; convert zero datetime=True "

	Public Shared SQLConnectionString = "Server=tcp:sqlserver.example,1433;Initial Catalog=KMAdmin_Dev;Persist Security Info=False;User ID=<user>;Password=<password>;MultipleActiveResultSets=False;Encrypt=True;TrustServerCertificate=False;Connection Timeout=30;MultipleActiveResultSets=True"

	Public Shared KM_SQLConnectionString = "Server=tcp:sqlserver.example,1433;Initial Catalog=KMAdmin;Persist Security Info=False;User ID=<user>;Password=<password>;MultipleActiveResultSets=False;Encrypt=True;TrustServerCertificate=False;Connection Timeout=30;MultipleActiveResultSets=True"

	''' <summary>
	''' Returns Nothing both when no row matches and when several do, so callers cannot tell a
	''' missing centre from a duplicated GUID.
	''' </summary>
	Public Shared Function GetCentreDetails(CentreGuid As String) As DataRow
		Dim rReturn As DataRow = Nothing
		Dim d As New DataTable
		Using Sql As New MySqlConnection(AdminManagerConnectionString)
			Using da As New MySqlDataAdapter("Select * from Enrolment_CentrePortal Where CentreGuid = @CentreGuid ", Sql)
				da.SelectCommand.Parameters.AddWithValue("@CentreGuid", CentreGuid)
				da.Fill(d)
				If d.Rows.Count = 1 Then
					rReturn = d.Rows(0)
				End If
			End Using
		End Using

		Return rReturn
	End Function
	''' <summary>
	''' Follows the same exactly-one-row rule as GetCentreDetails, but reads the CentreDetails
	''' table.
	''' </summary>
	Public Shared Function GetCentreDetailsFromAdministrationDataTable(CentreGuid As String) As DataRow
		Dim rReturn As DataRow = Nothing
		Dim d As New DataTable
		Using Sql As New MySqlConnection(AdminManagerConnectionString)
			Using da As New MySqlDataAdapter("Select * from CentreDetails Where CentreGuid = @CentreGuid ", Sql)
				da.SelectCommand.Parameters.AddWithValue("@CentreGuid", CentreGuid)
				da.Fill(d)
				If d.Rows.Count = 1 Then
					rReturn = d.Rows(0)
				End If
			End Using
		End Using

		Return rReturn
	End Function

	''' <summary>
	''' The centre's own GUID is excluded, so re-saving a centre with its current login id returns
	''' OK. The stored id is upper-cased in SQL, while WebCentreID is bound exactly as passed in.
	''' </summary>
	Public Shared Function ValidCentreWebLoginID(CentreGuid As String, WebCentreID As String) As String
		Dim rReturn As String = ""
		Dim d As New DataTable
		Using Sql As New MySqlConnection(AdminManagerConnectionString)
			Using da As New MySqlDataAdapter("Select * from CentreDetails Where upper(CentreWebLoginID) = @WebCentreID and CentreGuid <> @CentreGuid ", Sql)
				da.SelectCommand.Parameters.AddWithValue("@WebCentreID", WebCentreID)
				da.SelectCommand.Parameters.AddWithValue("@CentreGuid", CentreGuid)
				da.Fill(d)
				If d.Rows.Count > 0 Then
					rReturn = "Centre ID Already Taken"
				Else
					rReturn = "OK"
				End If
			End Using
		End Using
		Return rReturn
	End Function

	''' <summary>
	''' Loads this centre's enrolments with status Received or On Waiting List and labels each one
	''' with its guardian and child names. It then writes a readable list of child 1's booked days
	''' into DaysRequired.
	''' </summary>
	Public Shared Function GetParentPortEnrolments() As DataTable
		Dim d As New DataTable
		Dim ds As New DataSet
		Using Sql As New MySqlConnection(AdminManagerConnectionString)
			Using da As New MySqlDataAdapter("Select concat_ws(' ',GuardiansFirstname,GuardiansSurname) as GuardiansName, concat_ws(' ',Child1Firstname,Child1Surname) as Childsname , Enrolment_Details.*   from Enrolment_Details Where CentreGuid = @CentreGuid and (EnrolmentStatus  = 'Received' or EnrolmentStatus = 'On Waiting List') ", Sql)
				da.SelectCommand.Parameters.AddWithValue("@CentreGuid", clsCentreDetails.CentreGUID)
				Using cb As New MySqlCommandBuilder(da)
					da.Fill(d)
					d.TableName = "EnrolmentDetails"
					ds.Tables.Add(d)
					' The column is added after Fill because it is not part of the query; the loop
					' below fills it for each row.
					ds.Tables("EnrolmentDetails").Columns.Add("DaysRequired", GetType(String))
					' When there are no rows, the table comes back with the DaysRequired column
					' present but unused.
					If ds.Tables("EnrolmentDetails").Rows.Count = 0 Then
						Return d
					End If
					' For each care type, one four-character token is appended for each weekday
					' column holding "1". For example, LDC Monday and Wednesday give " Mo  We ".
					For Each Dr In ds.Tables("EnrolmentDetails").Rows
						Dim Child1LDCFromEnrol As String = ""
						Dim Child1ASCFromEnrol As String = ""
						Dim Child1BSCFromEnrol As String = ""
						Dim Child1VACFromEnrol As String = ""
						If Dr("Child1LDCMon") = "1" Then
							Child1LDCFromEnrol += " Mo "
						End If
						If Dr("Child1LDCTue") = "1" Then
							Child1LDCFromEnrol += " Tu "
						End If
						If Dr("Child1LDCWed") = "1" Then
							Child1LDCFromEnrol += " We "
						End If
						If Dr("Child1LDCThu") = "1" Then
							Child1LDCFromEnrol += " Th "
						End If
						If Dr("Child1LDCFri") = "1" Then
							Child1LDCFromEnrol += " Fr "
						End If
						' Every token is four characters, so a length above 1 simply means at
						' least one day was added. An empty list gets no "(LDC)" prefix.
						If Child1LDCFromEnrol.Length > 1 Then
							Child1LDCFromEnrol = "(LDC) " & Child1LDCFromEnrol
						End If

						If Dr("Child1ASCMon") = "1" Then
							Child1ASCFromEnrol += " Mo "
						End If
						If Dr("Child1ASCTue") = "1" Then
							Child1ASCFromEnrol += " Tu "
						End If
						If Dr("Child1ASCWed") = "1" Then
							Child1ASCFromEnrol += " We "
						End If
						If Dr("Child1ASCThu") = "1" Then
							Child1ASCFromEnrol += " Th "
						End If
						If Dr("Child1ASCFri") = "1" Then
							Child1ASCFromEnrol += " Fr "
						End If
						If Child1ASCFromEnrol.Length > 1 Then
							' The ASC, BSC and VAC labels start with a space so they separate from
							' the section before them; LDC always comes first and has no leading
							' space.
							Child1ASCFromEnrol = " (ASC) " & Child1ASCFromEnrol
						End If

						If Dr("Child1BSCMon") = "1" Then
							Child1BSCFromEnrol += " Mo "
						End If
						If Dr("Child1BSCTue") = "1" Then
							Child1BSCFromEnrol += " Tu "
						End If
						If Dr("Child1BSCWed") = "1" Then
							Child1BSCFromEnrol += " We "
						End If
						If Dr("Child1BSCThu") = "1" Then
							Child1BSCFromEnrol += " Th "
						End If
						If Dr("Child1BSCFri") = "1" Then
							Child1BSCFromEnrol += " Fr "
						End If
						If Child1BSCFromEnrol.Length > 1 Then
							Child1BSCFromEnrol = " (BSC) " & Child1BSCFromEnrol
						End If

						If Dr("Child1VACMon") = "1" Then
							Child1VACFromEnrol += " Mo "
						End If
						If Dr("Child1VACTue") = "1" Then
							Child1VACFromEnrol += " Tu "
						End If
						If Dr("Child1VACWed") = "1" Then
							Child1VACFromEnrol += " We "
						End If
						If Dr("Child1VACThu") = "1" Then
							Child1VACFromEnrol += " Th "
						End If
						If Dr("Child1VACFri") = "1" Then
							Child1VACFromEnrol += " Fr "
						End If
						If Child1VACFromEnrol.Length > 1 Then
							Child1VACFromEnrol = " (VAC) " & Child1VACFromEnrol
						End If
						' The sections join in the fixed order LDC, ASC, BSC, VAC. For example,
						' LDC Monday plus ASC Friday yields "(LDC)  Mo  (ASC)  Fr ".
						Dr("DaysRequired") = Child1LDCFromEnrol & Child1ASCFromEnrol & Child1BSCFromEnrol & Child1VACFromEnrol
					Next
				End Using
			End Using
		End Using
		Return d
	End Function
	''' <summary>
	''' Runs the caller's SQL text with no parameters. The adapter opens and closes the connection
	''' itself during Fill.
	''' </summary>
	Public Shared Function OnLineEnrol_GetDataTable(sql As String) As DataTable

		Using dbDataAdapter As New MySqlDataAdapter(sql, CStr(AdminManagerConnectionString))
			Dim dbDataSet As New DataTable()
			dbDataAdapter.Fill(dbDataSet)
			Return dbDataSet
		End Using
	End Function
	''' <summary>
	''' Returns the number of affected rows. The bare Throw rethrows the original exception with its
	''' stack intact, after Finally has closed the connection.
	''' </summary>
	Public Shared Function ExecuteNonQuery_Admin(ByVal qry As String) As Integer

		Using objConnmsSql As New MySqlConnection(AdminManagerConnectionString)
			Dim rowsAffected As Integer = 0
			Dim mcmd As MySqlCommand
			Try
				objConnmsSql.Open()
				mcmd = New MySqlCommand(qry, objConnmsSql)
				rowsAffected = mcmd.ExecuteNonQuery()
			Catch ex As Exception

				Throw

			Finally
				objConnmsSql.Close()
			End Try

			Return rowsAffected
		End Using

	End Function
	''' <summary>
	''' Both sides are upper-cased, so the match ignores case. If several users share the name, the
	''' first row in table order is returned; if none match, Nothing is returned.
	''' </summary>
	Public Shared Function CheckUserDetailsEmailAddress(EmailAddress As String) As DataRow
		Dim d As New DataTable
		Using Sql As New MySqlConnection(AdminManagerConnectionString)
			Using da As New MySqlDataAdapter("Select * from UserDetails Where upper(Username) = @Username  ", Sql)
				da.SelectCommand.Parameters.AddWithValue("@Username", UCase(EmailAddress))
				da.Fill(d)
				If d.Rows.Count > 0 Then
					Return d.Select().FirstOrDefault
				End If
			End Using
		End Using

		Return Nothing
	End Function
	''' <summary>
	''' Uses the same case-insensitive lookup as CheckUserDetailsEmailAddress. It returns the
	''' UserPassword value of the first match, or an empty string when no user matches. CStr throws
	''' if that column holds DBNull.
	''' </summary>
	Public Shared Function GetParentPortalPin(EmailAddress As String) As String
		Dim rReturn As String = ""
		Dim d As New DataTable
		Using Sql As New MySqlConnection(AdminManagerConnectionString)
			Using da As New MySqlDataAdapter("Select * from UserDetails Where upper(Username) = @Username  ", Sql)
				da.SelectCommand.Parameters.AddWithValue("@Username", UCase(EmailAddress))
				da.Fill(d)
				If d.Rows.Count > 0 Then
					rReturn = CStr(d.Select().FirstOrDefault()("UserPassword"))
				End If
			End Using
		End Using
		Return rReturn
	End Function

End Class

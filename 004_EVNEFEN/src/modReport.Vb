Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Module modReport
	Public Sub ShowBookingsReport(ByVal yw As String, ByVal toc As Integer)
		Dim Age As Integer
		Dim ds As New DataSet("BookingsReport")
		Dim dt = New DataTable("Bookings")
		ds.Tables.Add(dt)
		dt.Columns.Add("AgeGroup", GetType(String))
		dt.Columns.Add("SessionID", GetType(Int32))
		dt.Columns.Add("SessionName", GetType(String))
		dt.Columns.Add("Monday", GetType(Int32))
		dt.Columns.Add("Tuesday", GetType(Int32))
		dt.Columns.Add("Wednesday", GetType(Int32))
		dt.Columns.Add("Thursday", GetType(Int32))
		dt.Columns.Add("Friday", GetType(Int32))
		Dim Conn1 As New MySqlConnection(gblConnectionString)
		Dim cmd As New MySqlCommand
		cmd.CommandText = "Select Transactions.ID,Transactions.DayOfWeekNo, Children.ID as ChildID, Children.DOB,Children.SchoolAge ,Sessions.ID as SessionID, Sessions.Name as SessionName,Classifications.Name as " & "ClassName " & "From   Transactions,Children,Sessions,Classifications  where Transactions.ChildID = Children.ID and Transactions.EntryID = Sessions.ID and Sessions.ClassID = Classifications.ID " & " and Transactions.YearWeek = @yw and Transactions.TOC = @toc order by Classifications.Name, Sessions.Name"
		cmd.Parameters.AddWithValue("@yw", yw)
		cmd.Parameters.AddWithValue("@toc", toc)
		cmd.Connection = Conn1
		Try
			Dim oRd As MySqlDataReader
			Conn1.Open()
			oRd = cmd.ExecuteReader()
			Dim tempht As New Hashtable
			Dim Counter As Integer = 0
			Dim whereClauseAge As String
			Dim whereClauseSession As String
			Dim whereClauseDays As String
			Do While oRd.Read()
				If BoolCheck(oRd("SchoolAge")) = True Then
					whereClauseAge = "School Age"
				Else
					If IsDBNull(oRd("DOB")) = False Then
						Age = Today.Year - CDate(oRd("DOB")).Year
						If Today.Month < CDate(oRd("DOB")).Month Then
							Age -= 1
						ElseIf Today.Month = CDate(oRd("DOB")).Month Then
							If Today.Day < CDate(oRd("DOB")).Day Then
								Age -= 1
							End If
						End If
					End If
					Select Case Age
						Case 0 To 1
							whereClauseAge = "0-24"
						Case = 2
							whereClauseAge = "25-36"
						Case Else
							whereClauseAge = "36+"
					End Select
				End If
				'--------------------------
				whereClauseDays = ""
				Select Case oRd("DayOfWeekNo").ToString
					Case 2
						whereClauseDays = "Monday"
					Case 3
						whereClauseDays = "Tuesday"
					Case 4
						whereClauseDays = "Wednesday"
					Case 5
						whereClauseDays = "Thursday"
					Case 6
						whereClauseDays = "Friday"
				End Select
				If whereClauseDays <> "" Then
					whereClauseSession = oRd("ClassName").ToString & " - " & oRd("SessionName").ToString
					Dim drow As DataRow
					If tempht.ContainsKey(whereClauseAge & oRd("SessionID").ToString) Then
						drow = tempht(whereClauseAge & oRd("SessionID").ToString)
					Else
						drow = dt.NewRow
						drow("AgeGroup") = whereClauseAge
						drow("SessionID") = oRd("SessionID").ToString
						drow("SessionName") = whereClauseSession
						drow("Monday") = 0
						drow("Tuesday") = 0
						drow("Wednesday") = 0
						drow("Thursday") = 0
						drow("Friday") = 0
						dt.Rows.Add(drow)
						tempht.Add(whereClauseAge & oRd("SessionID").ToString, drow)
					End If
					drow(whereClauseDays) += 1
					Counter += 1
				End If
			Loop
		Catch ex As Exception
			Throw
		Finally
			Conn1.Close()
		End Try
		Exit Sub
	End Sub
End Module

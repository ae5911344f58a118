' Downloads attendance claims for one approval ID and batch from the remote attendance SOAP
' service, one page at a time. Each claim is stored in or refreshed in the local MySQL
' CCMSAttendance table. The claim's attendance ID, CCB percentage and part-time loading are then
' written into the CCBSummary row for that child and week. Finally, matching rows of the caller's
' dsAttendances are flagged as synchronised, or given an error message. A failure on one claim is
' recorded against its rows and the loop moves on, but a failure of the service call itself
' reaches the caller.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Web.Services.Protocols
Imports System.ServiceModel
Imports EVNEFEN.CCMSAttendanceInterface
Imports EVNEFEN.CCMSWithholdingPaymentNotification
Imports EVNEFEN.CCMSChildCareSubsidy
Imports EVNEFEN.CCMSEnrolmentInterface

Imports Microsoft.Web.Services3
Imports Microsoft.Web.Services3.Security
Imports Microsoft.Web.Services3.Security.Tokens
Imports Microsoft.Web.Services3.Security.Utility
Imports Microsoft.Web.Services3.Design
Imports System.Data.SqlTypes
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient

Module modCCMS

	''' <summary>
	''' Refilled for each claim with that claim's CCMSAttendance rows, so after a run it holds only
	''' the last claim processed.
	''' </summary>
	Public dtAttendanceQuery As DataTable

	''' <summary>
	''' Returns "" once the last page has been handled, or the service's message when a page does
	''' not come back "OK". CCBApprovalID is sent to the service and also chooses which CCBSummary
	''' columns are updated.
	''' </summary>
	Public Function Attendances_Synchronize(ds As dsAttendances, BatchNumber As String, CCBApprovalID As String) As String

		'----- Description	When returning the results from CCMS QueryAttendance, the system
		'			will match the returned transactions to centre’s outstanding transactions.
		'			The information captured in the designated matching fields will be updated.
		'----- Inputs	    SourceSystemCode, TransactionID, CCBApprovalId, BatchNumber, PageSize, PageNumber
		'------------------------------------------------------------------------

		Dim Policy1 As Policy = New Policy
		' The username-over-transport assertion sends the token from the next lines in the SOAP
		' security header; SetClientCredential and SetPolicy below attach both to the proxy before
		' any request.
		Dim Assertion As PolicyAssertion = New UsernameOverTransportAssertion

		Policy1.Assertions.Add(Assertion)

		Dim FACS As FaCSIAAttendanceInterface = New EVNEFEN.CCMSAttendanceInterface.FaCSIAAttendanceInterface()
		Dim Inputs As New QueryAttendances_Input()
		Dim Ouputs As New QueryAttendances_Output()
		' The centre's login is carried in the token as plain text, as the transport assertion
		' expects.
		Dim UserNameToken As UsernameToken = New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)

		Dim dt As New DataTable
		Dim sqlString As String = ""

		' Lets the form repaint and handle input while the network calls block.
		Application.DoEvents()

		FACS.Url = gblFaCSIA_URL
		FACS.SetClientCredential(UserNameToken)
		FACS.SetPolicy(Policy1)

		SetProxy(FACS)

		' Set once, before the page loop, so every page request in this run carries the same
		' TransactionId.
		Inputs.TransactionId = Guid.NewGuid.ToString
		Inputs.SourceSystemCode = gblSourceSystemCode
		Inputs.CCBApprovalId = CCBApprovalID
		Inputs.ServiceProviderAttendanceBatchNumber = BatchNumber
		' Asks for pages of up to 50 claims, page 1 first. Both values are sent as three-digit
		' strings.
		Inputs.PageSize = "050"
		' Starts at 0 and is incremented before use, so the first request asks for "001"; page 12
		' would be sent as "012".
		Dim PageNumber As Integer = 0

		Do
			PageNumber += 1
			Inputs.PageNumber = PageNumber.ToString("000")

			' A SOAP or network exception here is not caught and ends the whole run.
			Ouputs = FACS.QueryAttendances(Inputs)

			If Ouputs.ReturnMessage = "OK" Then

				For i = 0 To Ouputs.ListOfAttendances.Length - 1

					Dim DR As Attendance = Ouputs.ListOfAttendances(i)
					' Display rows whose TransactionID equals the claim's reference; there may be
					' none, in which case nothing in ds is flagged for this claim.
					Dim dr1 As DataRow() = ds.DispAttendences.Select("TransactionID = '" & DR.ServiceProviderAttendanceReference & "'")

					Using sqlConn As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
						' Looks up the claim by its FaCSIAAttendanceId; the command builder
						' derives the insert and update commands from this select, so da.Update
						' can write rows back.
						Using da As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * from CCMSAttendance Where FaCSIAAttendanceId =  @FaCSIAAttendanceId", sqlConn)
							da.SelectCommand.Parameters.AddWithValue("@FaCSIAAttendanceId", DR.FaCSIAAttendanceId)
							Dim MySqlCB As New MySql.Data.MySqlClient.MySqlCommandBuilder(da)
							Using ds1 As New DataSet("tblAttendances")
								Try
									sqlConn.Open()

									' Gives the table its key and column constraints before the
									' rows are loaded, so a new row built below matches the
									' database table.
									da.FillSchema(ds1, SchemaType.Source, "tblAttendances")
									da.Fill(ds1, "tblAttendances")

									dtAttendanceQuery = ds1.Tables("tblAttendances")

									Try

										Application.DoEvents()

										' Reset to 0 for each claim; both are later written into
										' CCBSummary.
										Dim pCCBPercent As Decimal = 0
										Dim pLDCPartTimeLoading As Decimal = 0

										' No local row means the claim is new, so every returned
										' field is stored; an existing row only gets its status
										' fields and processed date refreshed.
										If dtAttendanceQuery.Rows.Count = 0 Then
											Dim newRow As DataRow = dtAttendanceQuery.NewRow
											newRow.Item("CCBApprovalId") = dbNullCheck(DR.CCBApprovalId)
											newRow.Item("FaCSIAEnrolmentID") = dbNullCheck(DR.FaCSIAEnrolmentId)
											newRow.Item("FaCSIAAttendanceID") = dbNullCheck(DR.FaCSIAAttendanceId)
											newRow.Item("ServiceProviderAttendanceReference") = DR.ServiceProviderAttendanceReference
											newRow.Item("ServiceProviderAttendanceBatchNumber") = DR.ServiceProviderAttendanceBatchNumber
											newRow.Item("WeekEnding") = DateCheck(DR.WeekEnding)

											newRow.Item("FeeForChargedStandardHours") = DecCheck(DR.FeeForChargedStandardHours)
											newRow.Item("FeeForChargedNonStandardHours") = DecCheck(DR.FeeForChargedNonStandardHours)

											newRow.Item("FeeForChargedAllStandardHours") = DecCheck(DR.FeeForAllChargedHours)

											newRow.Item("TotalFee") = DecCheck(DR.TotalFee)
											newRow.Item("ChargedStandardHours") = dbNullCheck(DR.ChargedStandardHours)
											newRow.Item("ChargedNonStandardHours") = dbNullCheck(DR.ChargedNonStandardHours)
											newRow.Item("IncreaseEntitlementReason") = dbNullCheck(DR.IncreaseEntitlementReason)
											newRow.Item("IncreaseHoursReason") = dbNullCheck(DR.IncreaseHoursReason)
											newRow.Item("NumberofAbsences") = NumCheck(DR.NumberofAbsences)
											newRow.Item("ClaimedPeriodsOf24HourCare") = NumCheck(DR.ClaimedPeriodsOf24HourCare)
											newRow.Item("ChargedJFAStandardHours") = dbNullCheck(DR.ChargedJFAStandardHours)
											newRow.Item("ChargedJFANonStandardHours") = dbNullCheck(DR.ChargedJFANonStandardHours)

											newRow.Item("FeeForChargedJFAStandardHours") = DecCheck(DR.FeeForChargedJFAStandardHours)
											newRow.Item("FeeForChargedJFANonStandardHours") = DecCheck(DR.FeeForChargedJFANonStandardHours)
											newRow.Item("FeeForAllChargedJFAHours") = DecCheck(DR.FeeForAllChargedJFAHours)

											newRow.Item("CCBSchoolChild") = dbNullCheck(DR.CCBSchoolChild)
											newRow.Item("ClaimedMultipleChildCount") = DR.ClaimedMultipleChildCount
											newRow.Item("NominatedHours") = dbNullCheck(DR.NominatedHours)
											newRow.Item("AttendanceStatus") = dbNullCheck(DR.AttendanceStatus)
											newRow.Item("CCBPaymentStatus") = dbNullCheck(DR.CCBPaymentStatus)
											newRow.Item("JFAPaymentStatus") = dbNullCheck(DR.JFAPaymentStatus)
											newRow.Item("CentrelinkInterfaceStatus") = dbNullCheck(DR.CentrelinkInterfaceStatus)

											newRow.Item("CCBTotalFeeReduction") = DecCheck(DR.CCBTotalFeeReduction)
											newRow.Item("CCBAdjustments") = DecCheck(DR.CCBAdjustments)
											newRow.Item("CCBPayToService") = DecCheck(DR.CCBPayToService)
											newRow.Item("JFATotalEntitlement") = DecCheck(DR.JFATotalEntitlement)
											newRow.Item("JFAAdjustments") = DecCheck(DR.JFAAdjustments)
											newRow.Item("JFAPayToService") = DecCheck(DR.JFAPayToService)
											newRow.Item("CCBTotalHours") = dbNullCheck(DR.CCBTotalHours)
											newRow.Item("JFATotalHours") = dbNullCheck(DR.JFATotalHours)
											newRow.Item("CCBType") = dbNullCheck(DR.CCBType)
											newRow.Item("CCBMethod") = dbNullCheck(DR.CCBMethod)
											newRow.Item("CCBPercentage") = DecCheck(DR.CCBPercentage)
											' Kept apart from the row because it is also needed
											' for the CCBSummary update; the same applies to the
											' part-time rate two blocks down.
											pCCBPercent = DecCheck(Ouputs.ListOfAttendances(i).CCBPercentage)
											newRow.Item("CCBStandardHoursFeeReduction") = DecCheck(DR.CCBStandardHoursFeeReduction)
											newRow.Item("CCBNonStandardHoursFeeReduction") = DecCheck(DR.CCBNonStandardHoursFeeReduction)
											newRow.Item("CCBStandardHours") = DecCheck(DR.CCBStandardHours)
											newRow.Item("CCBNonStandardHours") = dbNullCheck(DR.CCBNonStandardHours)
											newRow.Item("CCBCalculationDetails") = dbNullCheck(DR.CCBCalculationDetails)
											newRow.Item("CCBIneligible") = dbNullCheck(DR.CCBIneligible)
											newRow.Item("CCBIneligibleReason") = dbNullCheck(DR.CCBIneligibleReason)
											newRow.Item("CCBLDCPartTimeRate") = DecCheck(DR.CCBLDCPartTimeRate)
											pLDCPartTimeLoading = DecCheck(Ouputs.ListOfAttendances(i).CCBLDCPartTimeRate)
											newRow.Item("CCBNumberofAbsencesPaid") = NumCheck(DR.CCBNumberofAbsencesPaid)
											newRow.Item("CCBPeriodof24HourCarePaid") = NumCheck(DR.CCBPeriodof24HourCarePaid)
											newRow.Item("CCBMultipleChildCount") = NumCheck(DR.CCBMultipleChildCount)
											newRow.Item("JFAStandardHoursEntitlement") = DecCheck(DR.JFAStandardHoursEntitlement)
											newRow.Item("JFANonStandardHoursEntitlement") = DecCheck(DR.JFANonStandardHoursEntitlement)
											newRow.Item("JFAStandardHours") = dbNullCheck(DR.JFAStandardHours)
											newRow.Item("JFANonStandardHours") = dbNullCheck(DR.JFANonStandardHours)
											newRow.Item("JFACalculationDetails") = dbNullCheck(DR.JFACalculationDetails)
											newRow.Item("JFAIneligible") = dbNullCheck(DR.JFAIneligible)
											newRow.Item("JFAIneligibleReason") = dbNullCheck(DR.JFAIneligibleReason)
											newRow.Item("YTDAbsences") = NumCheck(DR.YTDAbsences)
											newRow.Item("CentrelinkProcessedDate") = DateCheck(DR.CentrelinkProcessedDate)
											newRow.Item("CCBRecovery") = dbNullCheck(DR.CCBRecovery)

											dtAttendanceQuery.Rows.Add(newRow)
											' Runs the generated INSERT at once, before the child
											' lookup below, which joins on this row.
											da.Update(ds1, "tblAttendances")
											ds1.Tables("tblAttendances").AcceptChanges()
										Else
											' Fees, hours and entitlements saved when the claim
											' was first inserted are left as they were.
											With dtAttendanceQuery.Rows(0)

												!AttendanceStatus = dbNullCheck(DR.AttendanceStatus)
												!CCBPaymentStatus = dbNullCheck(DR.CCBPaymentStatus)
												!CentrelinkInterfaceStatus = dbNullCheck(DR.CentrelinkInterfaceStatus)
												!CentrelinkProcessedDate = dbNullCheck(DR.CentrelinkProcessedDate)


												da.Update(ds1, "tblAttendances")
												ds1.Tables("tblAttendances").AcceptChanges()

												' Taken from the service even when the row already
												' existed, so CCBSummary always gets the latest
												' values.
												pCCBPercent = DecCheck(Ouputs.ListOfAttendances(i).CCBPercentage)
												pLDCPartTimeLoading = DecCheck(Ouputs.ListOfAttendances(i).CCBLDCPartTimeRate)

											End With
										End If

										Dim CCBApprovalIDStatus = dbNullCheck(DR.AttendanceStatus)
										' Year-week key that matches CCBSummary.YearWeek for the
										' claim's week-ending date.
										Dim pYearWeek As String = clsYearWeekDates.GetYWFromDate(DateCheck(DR.WeekEnding))
										Dim pAttendanceID As String

										' The attendance ID is only linked while the claim is
										' Processed, Processing or Submitted; any other status
										' writes an empty string, which clears the link in
										' CCBSummary.
										If CCBApprovalIDStatus = "Processed" Or CCBApprovalIDStatus = "Processing" Or CCBApprovalIDStatus = "Submitted" Then
											pAttendanceID = dbNullCheck(DR.FaCSIAAttendanceId)
										Else
											pAttendanceID = ""
										End If

										' Finds the child through enrolment, on the still-open
										' connection. With no matching row ExecuteScalar returns
										' Nothing, which converts to 0, so the update would then
										' target ChildID 0.
										sqlString = "SELECT CCMSEnrolments.ChildID FROM (CCMSAttendance INNER JOIN CCMSEnrolments ON CCMSAttendance.FaCSIAEnrolmentID = CCMSEnrolments.FaCSIAEnrolmentID) INNER JOIN Children ON CCMSEnrolments.ChildID = Children.ID  Where CCMSAttendance.FaCSIAAttendanceID = @AttendanceID "
										Dim mySqlCmd As MySqlCommand = New MySqlCommand(sqlString, sqlConn)
										mySqlCmd.CommandType = CommandType.Text
										mySqlCmd.CommandText = sqlString
										mySqlCmd.Parameters.AddWithValue("@AttendanceID", dbNullCheck(DR.FaCSIAAttendanceId))
										Dim pChildID As Long = mySqlCmd.ExecuteScalar()

										mySqlCmd.Dispose()

										Application.DoEvents()

										Dim pColName As String = ""
										' Template whose {0} becomes the column suffix for the
										' service type. For example, 85.5 and 1 give ",
										' CCBPercent{0} = 85.5, PartTimeLoading = 1", and BSC
										' turns that into ", CCBPercentBefore = 85.5,
										' PartTimeLoading = 1". PartTimeLoading has no suffix, so
										' every type writes the same column.
										pColName = ", CCBPercent{0} = " & pCCBPercent & ", PartTimeLoading = " & pLDCPartTimeLoading

										' LDC and OCC share the unsuffixed columns; BSC, ASC and
										' VAC each have their own AttendanceID and CCBPercent
										' columns.
										Select Case CCBApprovalID

											Case clsCentreDetails.ServiceCCBApprovalIDLDC, clsCentreDetails.ServiceCCBApprovalIDOCC

												pColName = String.Format(pColName, "")
												sqlString = "Update CCBSummary Set AttendanceID = @AttendanceID" & pColName & " Where YearWeek  = @YearWeek and ChildID = @ChildID"

											Case clsCentreDetails.ServiceCCBApprovalIDBSC

												pColName = String.Format(pColName, "Before")
												sqlString = "Update CCBSummary Set AttendanceIDBefore = @AttendanceID" & pColName & " Where YearWeek  = @YearWeek and ChildID = @ChildID"

											Case clsCentreDetails.ServiceCCBApprovalIDASC

												pColName = String.Format(pColName, "After")
												sqlString = "Update CCBSummary Set AttendanceIDAfter =  @AttendanceID" & pColName & " Where YearWeek  = @YearWeek and ChildID = @ChildID"

											Case clsCentreDetails.ServiceCCBApprovalIDVAC

												pColName = String.Format(pColName, "Vac")
												sqlString = "Update CCBSummary Set AttendanceIDVAC =    @AttendanceID" & pColName & " Where YearWeek  = @YearWeek and ChildID = @ChildID"

											Case Else
												' Clearing the parameter skips the CCBSummary
												' update, and it stays empty for every later claim
												' and page in this run.
												CCBApprovalID = ""

										End Select

										' True for any non-empty string.
										If CCBApprovalID > "" Then
											Try
												' Uses its own connection, separate from sqlConn,
												' which is still open.
												Using cmdConn As New MySqlConnection(gblConnectionString)
												Dim cmd As New MySqlCommand(sqlString, cmdConn)
												cmd.Connection.Open()

												cmd.CommandType = CommandType.Text
												cmd.CommandText = sqlString
												cmd.Parameters.AddWithValue("@AttendanceID", pAttendanceID)
												cmd.Parameters.AddWithValue("@YearWeek", pYearWeek)
												cmd.Parameters.AddWithValue("@ChildID", pChildID)

												cmd.ExecuteNonQuery()

												Application.DoEvents()

												cmd.Connection.Dispose()
												cmd.Dispose()
												End Using

											Catch ex As Exception
												' Passes up to the outer handler, which flags the
												' display rows. The CCMSAttendance row written above
												' stays saved even so.
												Throw
											End Try
										End If

										' Reached only when the save, child lookup and summary
										' update all succeeded; each matching row gets the
										' service's attendance ID.
										For Each dr2 As dsAttendances.DispAttendencesRow In dr1
											dr2.BeginEdit()
											dr2.Synchronized = True
											dr2.AttendanceID = dbNullCheck(DR.FaCSIAAttendanceId)
											dr2.EndEdit()
										Next

									Catch ex As Exception
										Throw
									End Try

								Catch ex As Exception
									' Any failure for this claim ends up here: the message
									' replaces the rows' Errors text, Synchronized is left as it
									' was, and the next claim is processed.
									For Each dr2 As dsAttendances.DispAttendencesRow In dr1
										dr2.BeginEdit()
										dr2.Errors = "Synchronization error - " & ex.Message
										dr2.EndEdit()
									Next

								End Try
							End Using

						End Using
					End Using

				Next


				' The next page is asked for only while the service says this one is not the last.
				If Ouputs.LastPage <> "false" Then Return ("")

			ElseIf Not (Ouputs Is Nothing) Then

				' Claims from earlier pages have already been saved and flagged by this point.
				Return (Ouputs.ReturnMessage)

			Else

				Return ("")

			End If
		Loop

	End Function


End Module

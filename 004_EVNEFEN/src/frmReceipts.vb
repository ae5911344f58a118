''' <summary>
''' Lets the user print receipts or refunds for a range set by year-week, by date or by receipt or
''' refund number, limited to a span of families. On load, two identically queried family tables
''' fill the start and end combos, and both range boxes default to the previous year-week. Any radio
''' button change runs sortOrderChanged, which relabels the boxes, refills their defaults for the
''' chosen mode and renames the print button. The print handler checks the range for the selected
''' mode, then passes a report name, both range texts and both family display names to
''' PrintAccountReceipts or PrintReceipts, choosing between them by a cutoff.
''' </summary>
Public Class frmReceipts

	Dim ds As New dsPaymentsReport
	''' <summary>
	''' Each family combo gets its own table because combos bound to one table share a currency
	''' position, so picking a start family would also move the end family.
	''' </summary>
	Dim dtFamiliesStart As DataTable
	Dim dtFamiliesEnd As DataTable

	Private Sub frmReceipts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		dtFamiliesStart = New DataTable
		dtFamiliesEnd = New DataTable
		' fill Families combo
		gblDBConnector.FillDataTable(dtFamiliesStart, "select GuardiansSurname," _
									   & "GuardiansFirstName," _
									   & "concat_ws(' ',GuardiansSurname, GuardiansFirstName) as Family" _
									   & " from Families where Visible = " & gblDBConnector.GetBool(True) _
									   & " order by GuardiansSurname,GuardiansFirstName")

		' Make copy so we can use separate DataSources for each ComboBox.
		gblDBConnector.FillDataTable(dtFamiliesEnd, "select  GuardiansSurname," _
									   & "GuardiansFirstName," _
									   & "concat_ws(' ',GuardiansSurname, GuardiansFirstName) as Family" _
									   & " from Families where Visible = " & gblDBConnector.GetBool(True) _
									   & " order by GuardiansSurname,GuardiansFirstName")

		cmbStartFamily.DisplayMember = "Family"
		cmbStartFamily.DataSource = dtFamiliesStart

		cmbEndFamily.DisplayMember = "Family"
		cmbEndFamily.DataSource = dtFamiliesEnd
		' The default family span covers every visible family, from the first row to the last, in
		' surname then first-name order.
		cmbStartFamily.SelectedIndex = 0
		cmbEndFamily.SelectedIndex = dtFamiliesEnd.Rows.Count - 1
		txtStart.Text = GetPreviousYW(clsCentreDetails.CentreYearWeek)
		txtEnd.Text = txtStart.Text
	End Sub

	''' <summary>
	''' This handler also runs for the pay and refund buttons, so switching between receipts and
	''' refunds refreshes the defaults and the button caption.
	''' </summary>
	Private Sub rdoWeek_CheckedChanged(sender As Object, e As EventArgs) Handles rdoWeek.CheckedChanged, rdoDate.CheckedChanged, rdoReceipt.CheckedChanged, rdoPay.CheckedChanged, rdoRefund.CheckedChanged
		sortOrderChanged()
	End Sub
	Private Sub sortOrderChanged()
		If rdoWeek.Checked Then
			lblStart.Text = "Start Week"
			lblEnd.Text = "End   Week"
			txtStart.Text = GetPreviousYW(clsCentreDetails.CentreYearWeek)
			txtEnd.Text = txtStart.Text
		ElseIf rdoDate.Checked Then
			lblStart.Text = "Start Date"
			lblEnd.Text = "End   Date"
			' The default date range is the Monday-to-Sunday week that holds today. DayOfWeek
			' counts Sunday as 0, so on a Wednesday (3) the start is today minus 2 days and the
			' end is today plus 4. On a Sunday the start is six days back and the end is today.
			If Today.DayOfWeek <> DayOfWeek.Sunday Then
				txtStart.Text = Today.AddDays(((Today.DayOfWeek - 1) * -1))
			Else
				txtStart.Text = Today.AddDays(-6)
			End If
			If Today.DayOfWeek <> DayOfWeek.Sunday Then
				txtEnd.Text = Today.AddDays((7 - Today.DayOfWeek))
			Else
				txtEnd.Text = Today
			End If
		ElseIf rdoReceipt.Checked Then
			Dim dt As DataTable
			If rdoPay.Checked Then
				lblStart.Text = "Start Receipt No"
				lblEnd.Text = "End   Receipt No"
				' The start defaults to the lowest number issued in the centre's current
				' year-week, while the end below takes the highest number ever issued.
				dt = gblDBConnector.GetDataTable("select MIN(receiptno) from Receipt where YearWeek = '" _
											  & clsCentreDetails.CentreYearWeek & "'")
			Else
				lblStart.Text = "Start Refund No"
				lblEnd.Text = "End   Refund No"
				dt = gblDBConnector.GetDataTable("select MIN(Refundno) from Refunds where YearWeek = '" _
											  & clsCentreDetails.CentreYearWeek & "'")
			End If
			If dt.Rows.Count > 0 Then
				If IsDBNull(dt.Rows(0)(0)) Then
					' When no number was issued this week, the start copies whatever the end box
					' still holds from the previous mode, before the end is overwritten below.
					txtStart.Text = txtEnd.Text
				Else
					txtStart.Text = dt.Rows(0)(0).ToString
				End If
			Else
				txtStart.Text = 0
			End If
			If rdoPay.Checked Then
				dt = gblDBConnector.GetDataTable("select max(Receiptno) from Receipt")
			Else
				dt = gblDBConnector.GetDataTable("select max(Refundno) from Refunds")
			End If
			If dt.Rows.Count > 0 Then
				txtEnd.Text = dt.Rows(0)(0).ToString
			Else
				txtEnd.Text = 0
			End If
		End If
		If rdoPay.Checked Then
			butPrintReceipts.Text = "Print Receipts"
		Else
			butPrintReceipts.Text = "Print Refunds"
		End If

	End Sub
	Private Sub butPrintReceipts_Click(sender As Object, e As EventArgs) Handles butPrintReceipts.Click
		If rdoWeek.Checked Then
			If Not clsYearWeekDates.ValidateYearWeek(txtEnd.Text) Or Not clsYearWeekDates.ValidateYearWeek(txtStart.Text) Then
				MsgBox("Year Week Not Valid ", , "Invalid Entry")
				Exit Sub
			Else
				' Both year-weeks have passed validation by this point, and they are compared as
				' strings, not as numbers.
				If txtStart.Text > txtEnd.Text Then
					MsgBox("Starting Week > Ending Week ", , "Invalid Entry")
					Exit Sub
				Else
					If rdoPay.Checked Then
						PrintAccountReceipts("ReceiptByWeek", txtStart.Text, txtEnd.Text, cmbStartFamily.Text, cmbEndFamily.Text, "Print")
					Else
						PrintAccountReceipts("RefundByWeek", txtStart.Text, txtEnd.Text, cmbStartFamily.Text, cmbEndFamily.Text, "Print")
					End If
				End If
			End If

		ElseIf rdoDate.Checked Then
			' A DateCheck result equal to the default Date value (midnight, 1 January 0001) is
			' treated as an unparseable entry.
			If DateCheck(txtStart.Text) = #12:00:00 AM# Then
				MsgBox("Starting Date Not Valid ", , "Invalid Entry")
				Exit Sub
			End If
			If DateCheck(txtEnd.Text) = #12:00:00 AM# Then
				MsgBox("Ending Date Not Valid ", , "Invalid Entry")
				Exit Sub
			End If
			If DateCheck(txtStart.Text) > DateCheck(txtEnd.Text) Then
				MsgBox("Starting Date > Ending Date ", , "Invalid Entry")
				Exit Sub
			End If
			' A start after 1 July 2018 at a centre that is not PreSchool uses the account layout.
			' Otherwise the older layout is used, but only if the end is also on or before 1 July
			' 2018. For example, a start of 25 June 2018 with an end of 8 July 2018 is refused.
			If DateCheck(txtStart.Text) > New Date(2018, 7, 1) And Not clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
				If rdoPay.Checked Then
					PrintAccountReceipts("ReceiptByDate", txtStart.Text, txtEnd.Text, cmbStartFamily.Text, cmbEndFamily.Text, "Print")
				Else
					PrintAccountReceipts("RefundByDate", txtStart.Text, txtEnd.Text, cmbStartFamily.Text, cmbEndFamily.Text, "Print")
				End If
			Else
				If DateCheck(txtEnd.Text) > New Date(2018, 7, 1) Then
					MsgBox("End Date must be earlier than 2nd July 2018 ", , "Invalid Entry")
					Exit Sub
				Else
					If rdoPay.Checked Then
						PrintReceipts("ReceiptByDate", txtStart.Text, txtEnd.Text, cmbStartFamily.Text, cmbEndFamily.Text)
					Else
						PrintReceipts("RefundByDate", txtStart.Text, txtEnd.Text, cmbStartFamily.Text, cmbEndFamily.Text)
					End If
				End If
			End If
		ElseIf rdoReceipt.Checked Then
			' A NumCheck result of 0 counts as invalid, so a receipt number of zero is rejected
			' too.
			If NumCheck(txtStart.Text) = 0 Then
				MsgBox("Starting Receipt Number Not Valid ", , "Invalid Entry")
				Exit Sub
			End If
			If NumCheck(txtEnd.Text) = 0 Then
				MsgBox("Ending Receipt Number Not Valid ", , "Invalid Entry")
				Exit Sub
			End If
			Dim Rno As Long = NumCheck(txtStart.Text)
			' The year-week of the starting receipt or refund alone picks the layout for the whole
			' range. It is compared as text against "1826".
			If dbNullCheck(gblDBConnector.GetSQLValue(If(rdoPay.Checked, "Select YearWeek From Receipt Where ReceiptNo = ", "Select YearWeek From Refunds Where RefundNo = ") & Rno)) > "1826" And Not clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
				If rdoPay.Checked Then
					PrintAccountReceipts("ReceiptByReceipt", txtStart.Text, txtEnd.Text, cmbStartFamily.Text, cmbEndFamily.Text, "Print")
				Else
					PrintAccountReceipts("RefundByRefund", txtStart.Text, txtEnd.Text, cmbStartFamily.Text, cmbEndFamily.Text, "Print")
				End If
			Else
				' The older layout is used here, and it is also the only layout for PreSchool
				' centres.
				If rdoPay.Checked Then
					PrintReceipts("ReceiptByReceipt", txtStart.Text, txtEnd.Text, cmbStartFamily.Text, cmbEndFamily.Text)
				Else
					PrintReceipts("RefundByRefund", txtStart.Text, txtEnd.Text, cmbStartFamily.Text, cmbEndFamily.Text)
				End If
			End If
		End If
	End Sub
End Class

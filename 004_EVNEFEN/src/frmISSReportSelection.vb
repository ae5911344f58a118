''' <summary>
''' Builds the ISS case payment report for one year-week and, for OSHC centres, one care type.
''' OnLoad decides whether the care-type list is shown and fills it. The show handler checks the
''' payee credentials, turns the year-week into a week-ending date and picks the CCB approval ID by
''' centre type. It then fetches the claim payments, downloads each distinct clearing number's
''' remittance into one payment table, and shows the report in a modal viewer. The text-changed
''' handler keeps the week-ending label in step with the year-week box, and that label's text
''' becomes part of the report heading.
''' </summary>
Public Class frmISSReportSelection
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' The care-type list is filled whether or not it is shown. Only the OSHC branch in
        ' btnShow_Click reads its text.
        cmbTypeOfCare.Visible = clsCentreDetails.CentreType = TypeOfCentre.OSHC
        lblTypeOfCare.Visible = cmbTypeOfCare.Visible
        ' An option is added only when its approval ID is non-blank after trimming, so an OSHC
        ' centre with no such IDs gets an empty list and the show handler stops at "Invalid type
        ' of care".
        If Trim(clsCentreDetails.ServiceCCBApprovalIDBSC) <> "" Then
            cmbTypeOfCare.Items.Add("Before")
        End If

        If Trim(clsCentreDetails.ServiceCCBApprovalIDASC) <> "" Then
            cmbTypeOfCare.Items.Add("After")
        End If

        If Trim(clsCentreDetails.ServiceCCBApprovalIDVAC) <> "" Then
            cmbTypeOfCare.Items.Add("Vacational")
        End If
    End Sub

    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click

        ' The two credential checks run before the year-week is validated, and both Nothing and
        ' empty strings end the click with a message.
        If clsCentreDetails.CCMSPayeeUsername Is Nothing OrElse clsCentreDetails.CCMSPayeeUsername.Length = 0 Then
            MsgBox("No Payee Username Found", Title:="Payee required Required")
            Exit Sub
        End If
        If clsCentreDetails.CCMSPayeePassword Is Nothing OrElse clsCentreDetails.CCMSPayeePassword.Length = 0 Then
            MsgBox("No User Password", Title:="Password Required")
            Exit Sub
        End If
        If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) = True Then

            ' so its a valid Year Week number
            Dim WeekendingDate As Date = clsYearWeekDates.GetMondayDateFromYW(txtYearWeek.Text)
            ' The week-ending date is six days after the date returned for the year-week, so the
            ' range covers seven days.
            WeekendingDate = WeekendingDate.AddDays(6)
            Dim CCBapprovalIDForSelection = ""
            ' reportType stays empty for non-OSHC centres, so the TypeOfCare formula becomes ''. A
            ' centre type not listed here leaves the approval ID empty, and the fetch still runs.
            Dim reportType = ""
            Select Case clsCentreDetails.CentreType
                Case TypeOfCentre.LongDayCare
                    CCBapprovalIDForSelection = clsCentreDetails.ServiceCCBApprovalIDLDC
                Case TypeOfCentre.Occasional

                    CCBapprovalIDForSelection = clsCentreDetails.ServiceCCBApprovalIDOCC
                Case TypeOfCentre.OSHC
                    Select Case cmbTypeOfCare.Text
                        Case "Before"
                            CCBapprovalIDForSelection = clsCentreDetails.ServiceCCBApprovalIDBSC
                            reportType = "Before School Care"
                        Case "After"
                            CCBapprovalIDForSelection = clsCentreDetails.ServiceCCBApprovalIDASC
                            reportType = "After School Care"
                        Case "Vacational"
                            CCBapprovalIDForSelection = clsCentreDetails.ServiceCCBApprovalIDVAC
                            reportType = "Vacational Care"
                        Case Else
                            MsgBox("Invalid type of care")
                            Exit Sub
                    End Select
                Case TypeOfCentre.PreSchool
                    CCBapprovalIDForSelection = clsCentreDetails.ServiceCCBApprovalIDPS
            End Select
            lblProcessing.Visible = True
            ' DoEvents lets the processing label paint before the blocking fetch and downloads.
            Application.DoEvents()
            Dim ClearingNumber = ""

            Dim ISSPayments = GetISSClaimPayments(CCBapprovalIDForSelection, ClearingNumber, WeekendingDate)
            Dim ISPaymentDataTable = modCCMS.GetISPaymentDataTable
            Dim clearingsNumberCollected As New ArrayList
            For Each dtr As DataRow In ISSPayments.Rows
                Dim clearingnumber1 = dtr("ClearingNumber").ToString

                ' Rows sharing a clearing number download its remittance once, and blank numbers
                ' are skipped. Example: A, A, "", B gives two downloads, A and B.
                If clearingsNumberCollected.Contains(clearingnumber1) = False AndAlso clearingnumber1.Length > 0 Then
                    DownloadISSRemitance(clearingnumber1, ISPaymentDataTable)
                    clearingsNumberCollected.Add(clearingnumber1)
                End If
            Next
            ' now populate the reports

            Dim crtISCasePayment = New crtISCasePayment
            crtISCasePayment.SetDataSource(ISPaymentDataTable)
            ' Single quotes are doubled so the name stays a valid Crystal string literal, e.g.
            ' Kid's Place becomes 'Kid''s Place'.
            crtISCasePayment.DataDefinition.FormulaFields.Item("CenterName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
            ' The label text is whatever txtYearWeek_TextChanged last set, not a value recomputed
            ' from WeekendingDate.
            crtISCasePayment.DataDefinition.FormulaFields.Item("WeekNumber").Text = "'" & txtYearWeek.Text & "   (" & lblWeekEndingDate.Text & ")'"
            crtISCasePayment.DataDefinition.FormulaFields.Item("TypeOfCare").Text = "'" & reportType & "'"
            Dim frm As New frmReportsViewer(crtISCasePayment, "ISS Case Payment Report")
            ' ShowDialog blocks until the viewer closes, so Dispose runs only after the user is
            ' done with the report.
            frm.ShowDialog()

            frm.Dispose()
        Else
            MsgBox("Invalid year week")
        End If
    End Sub

    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged
        Try
            ' Only four-character text is checked. Any other length clears the label, while an
            ' invalid four-character entry or an exception leaves the earlier label unchanged.
            If txtYearWeek.Text.Length = 4 Then
                If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) = True Then
                    ' so its a valid Year Week number
                    lblWeekEndingDate.Text =
                clsYearWeekDates.GetMondayDateFromYW(txtYearWeek.Text).AddDays(6)

                End If

            Else
                lblWeekEndingDate.Text = ""
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class

' Builds Crystal payment reports from the CCMSPayments table in one of three modes: by payment
' week, by clearing number, or by child over an optional week range. The Report button turns the
' OSHC care-type choice into an approval id and caption, then calls the print routine for the
' checked mode. Each print routine fills a typed dataset through a table adapter on a new MySQL
' connection, rewrites the rows with processPaymentsTable, sets the formula fields and opens a
' viewer. The clearing-number and child lists are loaded the first time their radio button is
' checked and are kept in two DataSet fields.
Imports MySql.Data.MySqlClient
Imports EVNEFEN.dsCCMSPaymentsTableAdapters
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmCCMSPayments

    ''' <summary>
    ''' Stays Nothing until clearing-number mode is first checked. Once filled it is never reloaded,
    ''' so clearing numbers added later do not appear in the list while this form is open.
    ''' </summary>
    Private dsPay As DataSet ' For Clearing Number and children tables
    Private dsChildren As DataSet

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The message only appears once more than three characters are typed, so a half-typed week
    ''' does not trigger it. PrintByWeekNumber copies lblDates into the report header, so this label
    ''' must stay in step with the text box.
    ''' </summary>
    Private Sub txtWeekNumber_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged
        If Not clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then
            If txtYearWeek.Text.Length > 3 Then MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            lblDates.Text = ""
            Exit Sub
        End If
        ' The range runs from Monday to Monday plus six days. For example, a week whose Monday
        ' falls on the 3rd shows an end date of the 9th.
        lblDates.Text = DateCheck(modDateRoutines.GetMondayDateFromYW(txtYearWeek.Text)) & " - " & DateAdd(DateInterval.Day, 6, DateCheck(modDateRoutines.GetMondayDateFromYW(txtYearWeek.Text)))
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        Me.lblDates.Text = ""
        ' Each care type is added only when the centre has a non-blank approval id for it, so a
        ' choice can never filter on an empty id.
        cmbTypeOfCare.Visible = clsCentreDetails.CentreType = TypeOfCentre.OSHC ' Only show for School Centres
        lblTypeOfCare.Visible = cmbTypeOfCare.Visible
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

    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
        ' An empty approval id means no filter, and each print routine then uses the unfiltered
        ' adapter query. Centres that are not OSHC always take this path. So does any care-type
        ' text that matches none of the cases.
        Dim vApprovalId = ""
        Dim vForText = "All"
        If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
            Select Case cmbTypeOfCare.Text
                Case "All"
                Case "Before"
                    vApprovalId = clsCentreDetails.ServiceCCBApprovalIDBSC
                    vForText = "Before School Care"
                Case "After"
                    vApprovalId = clsCentreDetails.ServiceCCBApprovalIDASC
                    vForText = "After School Care"
                Case "Vacational"
                    vApprovalId = clsCentreDetails.ServiceCCBApprovalIDVAC
                    vForText = "Vacational Care"
            End Select
        End If
        ' If no radio button is checked, the click does nothing.
        If rdoWeekNumber.Checked Then
            PrintByWeekNumber(vApprovalId, vForText)
        ElseIf rdoClearingNumber.Checked Then
            PrintByClearingNumber()
        ElseIf rdoChild.Checked Then
            PrintByChild(vApprovalId, vForText)
        End If
    End Sub

    Private Sub PrintByWeekNumber(vApprovalId As String, vForText As String)
        Dim dsPayments As New dsCCMSPayments
        Using conn = New MySqlConnection(gblConnectionString)
            Dim cmd As New EVNEFEN.dsCCMSPaymentsTableAdapters.CCMSPaymentsTableAdapter()
            cmd.Connection = conn
            ' Only the unfiltered fill is inside Try. If it fails, the message is shown and the
            ' report still opens on an empty table.
            If vApprovalId = "" Then
                Try
                    cmd.FillByPaymentWeek(dsPayments.CCMSPayments, DateCheck(modDateRoutines.GetMondayDateFromYW(txtYearWeek.Text)), DateAdd(DateInterval.Day, 6, DateCheck(modDateRoutines.GetMondayDateFromYW(txtYearWeek.Text))))
                Catch ex As Exception
                    MsgBox(ex.Message, vbOKOnly, "Non Critical Error")
                End Try
            Else
                cmd.FillByPaymentWeekByApproval(dsPayments.CCMSPayments, DateCheck(modDateRoutines.GetMondayDateFromYW(txtYearWeek.Text)), DateAdd(DateInterval.Day, 6, DateCheck(modDateRoutines.GetMondayDateFromYW(txtYearWeek.Text))), vApprovalId)
            End If
        End Using
        ' Must run before SetDataSource so the report sees the prefixed payment types and the
        ' split payment and refund amounts.
        processPaymentsTable(dsPayments.CCMSPayments)
        Dim report As New crtCCMSPaymentsByWeek
        report.SetDataSource(dsPayments)
        ' Formula text is a quoted string literal, so each apostrophe in the centre name is
        ' doubled to keep the literal closed.
        report.DataDefinition.FormulaFields("CenterName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        report.DataDefinition.FormulaFields("WeekNumber").Text = "'" & txtYearWeek.Text & "   (" & Me.lblDates.Text & ")'"
        report.DataDefinition.FormulaFields("TypeOfCare").Text = "'" & vForText & "'"
        Dim x As New frmReportsViewer(report, "CCMS Payments By Week")
        x.Show()
    End Sub

    Private Sub PrintByClearingNumber()
        Dim dsPayments As New dsCCMSPayments
        Using conn = New MySqlConnection(gblConnectionString)
            Dim cmd As New EVNEFEN.dsCCMSPaymentsTableAdapters.CCMSPaymentsTableAdapter()
            cmd.Connection = conn
            ' Filters on the text of the combo, which shows the ClearingNumber column of the
            ' cached list.
            cmd.FillByClearingNumber(dsPayments.CCMSPayments, cmbClearingNumbers.Text)
        End Using

        processPaymentsTable(dsPayments.CCMSPayments)
        Dim report As New crtCCMSPaymentsByClearing
        report.SetDataSource(dsPayments)
        report.DataDefinition.FormulaFields("CenterName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        report.DataDefinition.FormulaFields("ClearingNumber").Text = "'" & cmbClearingNumbers.Text & "'"
        Dim x As New frmReportsViewer(report, "CCMS Payments By Clearing Number")
        x.Show()
    End Sub

    Private Sub PrintByChild(vApprovalId As String, vForText As String)
        Dim dsPayments As New dsCCMSPayments
        ' The MinValue and MaxValue bounds leave that end of the range open. With both boxes
        ' blank, every payment for the child is returned.
        Dim dFromWeek As Date = Date.MinValue
        Dim dToWeek As Date = Date.MaxValue
        If Trim(txtFromWeek.Text) <> "" Then
            If clsYearWeekDates.ValidateYearWeek(txtFromWeek.Text) Then
                dFromWeek = DateCheck(modDateRoutines.GetMondayDateFromYW(txtFromWeek.Text))
            Else
                MsgBox("Invalid Week Number", vbExclamation, "Error")
                txtFromWeek.SelectAll()
                Exit Sub
            End If
        End If
        If Trim(txtToWeek.Text) <> "" Then
            If clsYearWeekDates.ValidateYearWeek(txtToWeek.Text) Then
                ' Moves the upper bound to Monday plus six days so the whole final week is
                ' included.
                dToWeek = DateAdd(DateInterval.Day, 6, DateCheck(modDateRoutines.GetMondayDateFromYW(txtToWeek.Text)))
            Else
                MsgBox("Invalid Week Number", vbExclamation, "Error")
                txtToWeek.SelectAll()
                Exit Sub
            End If
        End If
        Using conn = New MySqlConnection(gblConnectionString)
            Dim cmd As New EVNEFEN.dsCCMSPaymentsTableAdapters.CCMSPaymentsTableAdapter()
            cmd.Connection = conn
            If vApprovalId = "" Then
                ' SelectedValue is the child ID, because rdoChild_CheckedChanged sets ID as the
                ' combo's ValueMember.
                cmd.FillByChildID(dsPayments.CCMSPayments, CInt(cmbChild.SelectedValue), dFromWeek, dToWeek)
            Else
                cmd.FillByChildIDByApproval(dsPayments.CCMSPayments, CInt(cmbChild.SelectedValue), dFromWeek, dToWeek, vApprovalId)
            End If
        End Using

        processPaymentsTable(dsPayments.CCMSPayments)
        Dim report As New crtCCMSPaymentsByChild
        report.SetDataSource(dsPayments)
        report.DataDefinition.FormulaFields("CenterName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        Dim strWeek As String = ""
        ' For example, A in the from box and B in the to box give "A to B", only A gives "From A",
        ' and both blank leave the header empty.
        If Trim(txtFromWeek.Text) <> "" And Trim(txtToWeek.Text) <> "" Then
            strWeek = txtFromWeek.Text & " to " & txtToWeek.Text
        ElseIf Trim(txtFromWeek.Text) <> "" Then
            strWeek = "From " & txtFromWeek.Text
        ElseIf Trim(txtToWeek.Text) <> "" Then
            strWeek = "To " & txtToWeek.Text
        End If
        report.DataDefinition.FormulaFields("WeekNumber").Text = "'" & strWeek & "'"
        report.DataDefinition.FormulaFields("TypeOfCare").Text = "'" & vForText & "'"
        report.DataDefinition.FormulaFields("ChildName").Text = "'" & cmbChild.Text.Replace("'", "''") & "'"
        Dim x As New frmReportsViewer(report, "CCMS Payments By Child")
        x.Show()
    End Sub

    ''' <summary>
    ''' Rewrites each row in place before it is shown in a report. For OSHC centres, the payment
    ''' type gets a care prefix taken from the first matching approval id, checked in the order BSC,
    ''' ASC, VAC. WeekNumber is worked out from WeekEnding, or left blank when WeekEnding is null.
    ''' The GST-exclusive amount goes into exactly one of the two amount columns.
    ''' </summary>
    Private Sub processPaymentsTable(payDataTable As dsCCMSPayments.CCMSPaymentsDataTable)
        For Each payTableRow As dsCCMSPayments.CCMSPaymentsRow In payDataTable
            If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
                If payTableRow.CCBApprovalId = clsCentreDetails.ServiceCCBApprovalIDBSC Then
                    payTableRow.PaymentType = "BSC - " & payTableRow.PaymentType
                ElseIf payTableRow.CCBApprovalId = clsCentreDetails.ServiceCCBApprovalIDASC Then
                    payTableRow.PaymentType = "ASC - " & payTableRow.PaymentType
                ElseIf payTableRow.CCBApprovalId = clsCentreDetails.ServiceCCBApprovalIDVAC Then
                    payTableRow.PaymentType = "VAC - " & payTableRow.PaymentType
                End If
            End If
            If payTableRow.IsWeekEndingNull = False Then
                payTableRow.WeekNumber = clsYearWeekDates.GetYWFromDate(payTableRow.WeekEnding)
            Else
                payTableRow.WeekNumber = ""
            End If
            ' The test ignores case, so "Payment" and "payment" both count as payments. Any other
            ' value, including a blank one, goes to RefundAmt.
            If UCase(payTableRow.PaymentOrRefund) = "PAYMENT" Then
                payTableRow.PaymentAmt = payTableRow.GSTExclusiveAmount
            Else
                payTableRow.RefundAmt = payTableRow.GSTExclusiveAmount
            End If
        Next
    End Sub

    Private Sub rdoClearingNumber_CheckedChanged(sender As Object, e As EventArgs) Handles rdoClearingNumber.CheckedChanged
        toggleBoxes()
        ' Clearing-number mode hides the care-type filter because PrintByClearingNumber takes no
        ' approval id.
        cmbTypeOfCare.Visible = clsCentreDetails.CentreType = TypeOfCentre.OSHC AndAlso rdoClearingNumber.Checked = False ' Only show for School Centres
        lblTypeOfCare.Visible = cmbTypeOfCare.Visible
        ' Loads only on the first check. Later toggles reuse the cached list.
        If rdoClearingNumber.Checked = True AndAlso IsNothing(dsPay) Then
            Try
                ' Returns distinct date and number pairs, newest first, with null and empty
                ' numbers left out. A clearing number paid on two dates therefore appears twice.
                Dim sqlStatement = " SELECT distinct DatePaid, CCMSPayments.ClearingNumber FROM CCMSPayments where ClearingNumber is not null and ClearingNumber <> '' Order By  DatePaid desc, ClearingNumber desc"
                ' The adapter opens and closes the connection itself during Fill.
                Using daPay As New MySqlDataAdapter(sqlStatement, New MySqlConnection(gblConnectionString))
                    dsPay = New DataSet("ClearingNumber")
                    Dim dtPay As New DataTable("ClearingNumbers")
                    dsPay.Tables.Add(dtPay)
                    daPay.Fill(dsPay, "ClearingNumbers")
                End Using
                cmbClearingNumbers.DataSource = dsPay.Tables("ClearingNumbers")
                cmbClearingNumbers.DisplayMember = "ClearingNumber"

            Catch ex As Exception
                MsgBox(ex.Message, vbOKOnly, "Error Reading From Payments Table")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Enables only the input for the current mode. The from and to week boxes and their labels are
    ''' shown only in child mode.
    ''' </summary>
    Private Sub toggleBoxes()
        txtYearWeek.Enabled = rdoWeekNumber.Checked
        cmbClearingNumbers.Enabled = rdoClearingNumber.Checked
        cmbChild.Enabled = rdoChild.Checked
        lblWeekRange.Visible = rdoChild.Checked
        txtFromWeek.Visible = rdoChild.Checked
        txtToWeek.Visible = rdoChild.Checked
        lblTo.Visible = rdoChild.Checked
    End Sub

    Private Sub rdoChild_CheckedChanged(sender As Object, e As EventArgs) Handles rdoChild.CheckedChanged
        toggleBoxes()
        ' Uses the same rule as the clearing handler. Checking child clears the clearing radio, so
        ' the care-type filter shows again for OSHC centres.
        cmbTypeOfCare.Visible = clsCentreDetails.CentreType = TypeOfCentre.OSHC AndAlso rdoClearingNumber.Checked = False ' Only show for School Centres
        lblTypeOfCare.Visible = cmbTypeOfCare.Visible
        If rdoChild.Checked = True AndAlso IsNothing(dsChildren) Then
            Try
                ' Lists only visible children as "Surname FirstName". concat_ws skips a null part
                ' instead of making the whole name null.
                Dim sqlStatement = " SELECT ID, concat_ws(' ',Children.Surname, Children.FirstName)  as ChildFullName  FROM Children Where Visible = True Order By  Surname,FirstName "
                Using daChildren As New MySqlDataAdapter(sqlStatement, New MySqlConnection(gblConnectionString))
                    dsChildren = New DataSet("Children")
                    Dim dtChildren As New DataTable("ChildrenTable")
                    dsChildren.Tables.Add(dtChildren)
                    daChildren.Fill(dsChildren, "ChildrenTable")
                End Using
                ' ID becomes the value that PrintByChild converts with CInt, and ChildFullName is
                ' the text copied into the report's ChildName field.
                cmbChild.DataSource = dsChildren.Tables("ChildrenTable")
                cmbChild.DisplayMember = "ChildFullName"
                cmbChild.ValueMember = "ID"

            Catch ex As Exception
                MsgBox(ex.Message, vbOKOnly, "Error Reading From Children Table")
            End Try
        End If
    End Sub
End Class

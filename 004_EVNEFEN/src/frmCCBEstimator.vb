''' <summary>
''' Estimates per-day childcare subsidy, gap-fee and parent fee for a five-row grid of hours and
''' centre fees, with one row for each weekday from Monday to Friday. On load the form shows the
''' centre details, seeds the default limits and lays out its controls. butCalculate_Click reads the
''' eligible-hour limits, CCB percentage, hourly rate and checkboxes, then for each row calls
''' GetPartTimeLoading and CalculateCCB and writes the results back into the row's cells.
''' btnPrint_Click reads those cells into report formula fields, so Calculate must run first for the
''' result columns to hold values. AutoFill builds rows from row 0, and the two CCR checkboxes
''' switch each other off.
''' </summary>
Public Class frmCCBEstimator
    ''' <summary>
    ''' After a calculation these public fields hold the limits and percentage entered, plus the
    ''' hours, fee and CCB amount of the last grid row processed. Each row overwrites them in turn.
    ''' </summary>
    Public dMaximumEligibleHours, dMaximumEligibleJetHours, dCCBPercentage, dSchoolAgePercentage, dHours, dCentreFee, dPartTimeLoading, dCCBAmount, dJetAmount, dParentFee As Decimal

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Creates the five weekday rows that btnPrint_Click later reads by index 0 to 4. Printing
        ' fails if fewer rows exist.
        dgvMain.Rows.Add(5)

        txtCentreName.Text = clsCentreDetails.CentreName
        txtPhone.Text = clsCentreDetails.Phone
        txtState.Text = clsCentreDetails.Suburb
        txtStreet.Text = clsCentreDetails.Street
        txtMaximumEligibleHours.Text = 50         'Sets Initial Value for Max Hours - Only V.Rare Their Should be Any Other Value
        txtCCBPercentage.Text = 100               'Sets CCB Percentage to 100 To Begin With


        'Set CCB1 Screen for OSHC as Required
        If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
            ' For an OSHC centre both boxes start checked. Calculate then uses the 85% school-age
            ' factor and a flat 100% part-time loading.
            chkSchoolAge.Checked = True
            chkOSHC.Checked = True
        Else
            chkSchoolAge.Checked = False
            chkOSHC.Checked = False

        End If

        ' Fixed pixel positions keep the input boxes, the centre-detail labels and the matching
        ' text boxes in aligned columns on an 820-pixel-wide form.
        Dim LeftColOffset As Integer = 250
        Dim LeftColOffsetInfoText As Integer = 470
        Dim LeftColOffsetInfoHeading As Integer = 345
        Dim iTextBoxWidth As Integer = 330

        Me.Width = 820

        txtSHR.Left = LeftColOffset
        txtMaximumEligibleHours.Left = LeftColOffset
        txtMaximumEligibleJetHours.Left = LeftColOffset
        txtCCBPercentage.Left = LeftColOffset
        

        'Set The Offset For Info Beside Each TextBox to Keep it all Lined Up
        lblCentreName.Left = LeftColOffsetInfoHeading
        lblStreet.Left = LeftColOffsetInfoHeading
        lblSuburb.Left = LeftColOffsetInfoHeading
        lblPhone.Left = LeftColOffsetInfoHeading
        lblCCR.Left = LeftColOffsetInfoHeading

        txtCentreName.Left = LeftColOffsetInfoText
        txtStreet.Left = LeftColOffsetInfoText
        txtState.Left = LeftColOffsetInfoText
        txtPhone.Left = LeftColOffsetInfoText

        txtCentreName.Width = iTextBoxWidth
        txtStreet.Width = iTextBoxWidth
        txtState.Width = iTextBoxWidth
        txtPhone.Width = iTextBoxWidth

        ' The CCR controls, buttons, grid and comment box get hard-coded positions and widths that
        ' fit the widened form.
        chkCCR.Left = 470

        lblOr.Left = 510
        lblCCRLess15.Left = 570
        chkCCRLess15.Left = 780

        butCalculate.Left = 630
        butAutoFill.Left = 390
        butClear.Left = 230

        butCalculate.Width = 150
        butAutoFill.Width = 150
        butClear.Width = 150

        dgvMain.Width = 770
        chkSchoolAge.Left = 310
        chkOSHC.Left = 310
        txtComments.Width = 770
        llbSampleComment.Left = 700

        'Load Managment SHR WHen Bringing In Childcare
        If clsCentreDetails.StandardHourlyRate = Nothing Then clsCentreDetails.StandardHourlyRate = 4.3D
        txtSHR.Text = clsCentreDetails.StandardHourlyRate.ToString


    End Sub


    Private Sub UploadToServer()
        Try
            If Trim(txtCentreName.Text) = "" Then Exit Try
            Dim sSQL As String

            sSQL = "UPDATE tblCCBCalc SET UsedOn=GETDATE(),Street='{1}',SuburbStatePcode='{2}',Phone='{3}' WHERE CentreName='{0}'" & _
                "IF @@ROWCOUNT=0INSERT INTO tblCCBCalc (CentreName,UsedOn,Street,SuburbStatePcode,Phone) VALUES ('{0}',GETDATE(),'{1}','{2}','{3}')"

            sSQL = String.Format(sSQL, txtCentreName.Text.Replace("'", "''"), txtStreet.Text.Replace("'", "''"), txtState.Text.Replace("'", "''"), txtPhone.Text.Replace("'", "''"))
            Dim serviceProxy As New WS_Messages.Service
            serviceProxy.RunQuery(sSQL)

        Catch ex As Exception

        End Try


    End Sub


    Private Sub butCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCalculate.Click

        'Catch Empty or Zero Hours Starting Point
        If DecCheck(txtMaximumEligibleHours.Text) = 0 Then
            MsgBox("Maximum Eligible Hours Looks a Bit Odd " & vbCr & "Want to Try That Again Do We", , "Maximum Eligible Hours")
            Exit Sub
        Else
            dMaximumEligibleHours = DecCheck(txtMaximumEligibleHours.Text)
        End If

        'Catch Jet Eligible Hours Higher Than The Others
        If DecCheck(txtMaximumEligibleJetHours.Text) > dMaximumEligibleHours Then
            MsgBox("Maximum Eligible JetHours Looks a Bit Odd " & vbCr & "Want to Try That Again Do We", , "Maximum Jet Eligible Hours")
            Exit Sub
        Else
            dMaximumEligibleJetHours = DecCheck(txtMaximumEligibleJetHours.Text)
        End If


        'Calculate and store CCB Percentage
        dCCBPercentage = DecCheck(txtCCBPercentage.Text)

        'Calculate and Store SHR Hourly Rate
        Dim dSHR As Decimal = DecCheck(txtSHR.Text)

        'Set School Age Percentage and Percentage Modifier as Required
        Dim dSchoolAgePercentage As Decimal
        ' Checking school age scales every CCB amount to 85%. It also forces the part-time loading
        ' to 100 whenever OSHC is not checked.
        If chkSchoolAge.Checked Then
            dSchoolAgePercentage = 85
        Else
            dSchoolAgePercentage = 100
        End If

        Dim dPartTimePercentage, dCCBStandard, dCCBJET As Decimal
        Dim dJet As Decimal
        Dim jetAmount As Decimal
        Dim dCCR, dParentFee As Decimal

        'Cycle Through Rows and their Values
        For Each r As DataGridViewRow In dgvMain.Rows

            'Set Inbound Hourly Rates and Centre Fees For Each Row
            dHours = DecCheck(r.Cells("colHours").Value)
            dCentreFee = DecCheck(r.Cells("colCentreFee").Value)

            'Derive Standard Hours Operating Minimum of Eligible Hours and Hours
            dCCBStandard = If(dHours > dMaximumEligibleHours, dMaximumEligibleHours, dHours)
            dPartTimePercentage = 0

            'Derive Part Time Percentage for Each Row
            If chkOSHC.Checked Then
                dPartTimePercentage = 100
            Else
                ' Without OSHC or school age, the loading comes from the row's actual hours, not
                ' the capped ones. For example, 35.5 hours gives 106.
                dPartTimePercentage = If(dSchoolAgePercentage = 85, 100, GetPartTimeLoading(dHours))
            End If

            'Calculate CCB Amount for Each Applicable Row
            dCCBAmount = CalculateCCB(dCCBStandard, dPartTimePercentage, dCCBPercentage, dSchoolAgePercentage, dSHR)

            'Derive Jet Hours Operating Minimum of Jet Hours and Standard Hours
            dCCBJET = If(dHours > dMaximumEligibleJetHours, dMaximumEligibleJetHours, dHours)
            jetAmount = CalculateCCB(dCCBJET, dPartTimePercentage, dCCBPercentage, dSchoolAgePercentage, dSHR)

            'Calculate JET Amount
            'Subtract Jet from CCB - Only Required when 3 and 4 Year Olds are covered by JETCCB
            dJet = 0
            ' This guard avoids dividing by zero hours and leaves dJet at 0 for rows with no fee.
            ' Example: a fee of 100 over 10 hours, 8 Jet hours and a Jet CCB of 37.84 gives
            ' (10×8−37.84)−8 = 34.16.
            If dCentreFee > 0 And dHours > 0 Then
                dJet = (((dCentreFee / dHours) * dCCBJET) - jetAmount) - dCCBJET         'Set Jet Amount
            End If

            'Calculate Parent Fee and CCR if Required
            dParentFee = (dCentreFee - dCCBAmount) - dJet
            If chkCCRLess15.Checked Then
                ' The reduced CCR is half the parent fee less 15% of that half, and it is not
                ' rounded. For example, 18.54 gives 9.27 − 1.3905 = 7.8795, leaving 10.6605.
                dCCR = dParentFee / 2 - ((dParentFee / 2) * 0.15)
                dParentFee -= dCCR
            End If
            If chkCCR.Checked Then
                ' The full CCR takes the rounded half from the parent fee and keeps the other half
                ' as CCR. For example, 18.54 gives a CCR of 9.27 and a parent fee of 9.27.
                dCCR = dParentFee - Math.Round(dParentFee / 2, 2)
                dParentFee -= dCCR
            End If

            'Set Values for Hourly Rates and All Calculated Values
            r.Cells("colPartTimePercentage").Value = dPartTimePercentage
            r.Cells("colCCBAmount").Value = dCCBAmount
            r.Cells("colJetAmount").Value = dJet
            r.Cells("colCCRAmount").Value = dCCR
            r.Cells("colParentFee").Value = dParentFee

        Next

    End Sub

    ''' <summary>
    ''' Multiplies the hourly rate by the hours and by each percentage taken as a fraction, then
    ''' rounds to cents. For example, 4.30×10×1.10×0.85×1.00 = 40.205 becomes 40.20, because
    ''' Math.Round on a Decimal rounds midpoints to even.
    ''' </summary>
    Private Function CalculateCCB(ByVal inHours As Decimal, ByVal inPartTimePercentage As Decimal, ByVal inCCBPercentage As Decimal, ByVal inSchoolAgePercentage As Decimal, ByVal inSHR As Decimal) As Decimal

        Dim dAmount As Decimal = If(inCCBPercentage <= 0, 0D, inSHR * inHours * (inPartTimePercentage / 100) * (inCCBPercentage / 100) * (inSchoolAgePercentage / 100))
        Return Math.Round(dAmount, 2)

    End Function

    Private Function CalculateJet(ByVal inHours As Decimal, ByVal inPartTimePercentage As Decimal, ByVal inCCBPercentage As Decimal, ByVal inSchoolAgePercentage As Decimal) As Decimal
        Dim dAmount As Decimal = If(inCCBPercentage <= 0, 0D, DecCheck(clsCentreDetails.StandardHourlyRate) * inHours * (inPartTimePercentage / 100) * (inCCBPercentage / 100) * (inSchoolAgePercentage / 100))

        Return dAmount
    End Function

    ''' <summary>
    ''' Clearing removes the rows and rebuilds the five weekday rows, because printing reads rows 0
    ''' to 4 by index.
    ''' </summary>
    Private Sub butClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClear.Click
        dgvMain.Rows.Clear()
        dgvMain.Rows.Add(5)
    End Sub

    ''' <summary>
    ''' Fills every row with row 0's hours and fee times the row's position. For example, 5 hours
    ''' and a fee of 40 become 5/10/15/20/25 hours and 40/80/120/160/200 in fees.
    ''' </summary>
    Private Sub butAutoFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAutoFill.Click
        Dim dHours, dCentreFee As Decimal
        With dgvMain
            ' An empty cell converts to 0 here, so an empty row 0 sets every row's hours or fee to
            ' 0.
            dHours = .Rows(0).Cells("colHours").Value
            dCentreFee = .Rows(0).Cells("colCentreFee").Value

            Dim iRowIndex As Integer
            For Each r As DataGridViewRow In .Rows
                iRowIndex = dgvMain.Rows.IndexOf(r) + 1

                r.Cells("colHours").Value = dHours * iRowIndex
                r.Cells("colCentreFee").Value = dCentreFee * iRowIndex
                ' Only the part-time and CCB cells are reset. The Jet, CCR and parent-fee cells
                ' keep their earlier values until Calculate runs again.
                r.Cells("colPartTimePercentage").Value = 0
                r.Cells("colCCBAmount").Value = 0
            Next
        End With
    End Sub

    ''' <summary>
    ''' The cases are checked from the highest threshold down, so the first match wins. For example,
    ''' 36.5 hours gives 104, and anything under 34 hours, including 0, gives 110.
    ''' </summary>
    Function GetPartTimeLoading(ByVal inHours As Decimal) As Object

        Select Case inHours
            Case Is >= 38
                Return 100
            Case Is >= 37
                Return 102
            Case Is >= 36
                Return 104
            Case Is >= 35
                Return 106
            Case Is >= 34
                Return 108
            Case Else
                Return 110
        End Select
    End Function


    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        'Load Dataset
        Dim dsSet As New dsCentreDetails
        ' Fills a CentreDetails dataset from the database before the report is built.
        gblDBConnector.FillDataTable(dsSet.CentreDetails, "select * from CentreDetails")

        Dim crv As New crtCCBEstimator
        ' Each value is wrapped in single quotes as a string literal in the formula. Quotes inside
        ' the text are doubled so the literal does not end early.
        crv.DataDefinition.FormulaFields("CentreName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "''") + "'"
        crv.DataDefinition.FormulaFields("AddressLine1").Text = "'" + clsCentreDetails.Street.Replace("'", "''") + "'"
        crv.DataDefinition.FormulaFields("AddressLine2").Text = "'" + clsCentreDetails.Suburb.ToString.Replace("'", "''") + "'"
        crv.DataDefinition.FormulaFields("PhoneNumber").Text = "'" + clsCentreDetails.Phone.ToString.Replace("'", "''") + "'"

        'Update Formula Fields
        crv.DataDefinition.FormulaFields("HoursMon").Text = "'" & If(IsNothing(dgvMain.Rows(0).Cells("colHours").Value), " ", dgvMain.Rows(0).Cells("colHours").Value) & "'"
        crv.DataDefinition.FormulaFields("HoursTue").Text = "'" & If(IsNothing(dgvMain.Rows(1).Cells("colHours").Value), " ", dgvMain.Rows(1).Cells("colHours").Value) & "'"
        crv.DataDefinition.FormulaFields("HoursWed").Text = "'" & If(IsNothing(dgvMain.Rows(2).Cells("colHours").Value), " ", dgvMain.Rows(2).Cells("colHours").Value) & "'"
        crv.DataDefinition.FormulaFields("HoursThu").Text = "'" & If(IsNothing(dgvMain.Rows(3).Cells("colHours").Value), " ", dgvMain.Rows(3).Cells("colHours").Value) & "'"
        crv.DataDefinition.FormulaFields("HoursFri").Text = "'" & If(IsNothing(dgvMain.Rows(4).Cells("colHours").Value), " ", dgvMain.Rows(4).Cells("colHours").Value) & "'"

        crv.DataDefinition.FormulaFields("CentreFeeMon").Text = "'" & If(IsNothing(dgvMain.Rows(0).Cells("colCentreFee").Value), " ", dgvMain.Rows(0).Cells("colCentreFee").Value) & "'"
        crv.DataDefinition.FormulaFields("CentreFeeTue").Text = "'" & If(IsNothing(dgvMain.Rows(1).Cells("colCentreFee").Value), " ", dgvMain.Rows(1).Cells("colCentreFee").Value) & "'"
        crv.DataDefinition.FormulaFields("CentreFeeWed").Text = "'" & If(IsNothing(dgvMain.Rows(2).Cells("colCentreFee").Value), " ", dgvMain.Rows(2).Cells("colCentreFee").Value) & "'"
        crv.DataDefinition.FormulaFields("CentreFeeThu").Text = "'" & If(IsNothing(dgvMain.Rows(3).Cells("colCentreFee").Value), " ", dgvMain.Rows(3).Cells("colCentreFee").Value) & "'"
        crv.DataDefinition.FormulaFields("CentreFeeFri").Text = "'" & If(IsNothing(dgvMain.Rows(4).Cells("colCentreFee").Value), " ", dgvMain.Rows(4).Cells("colCentreFee").Value) & "'"

        crv.DataDefinition.FormulaFields("PartTimeMon").Text = "'" & dgvMain.Rows(0).Cells("colPartTimePercentage").Value & "'"
        crv.DataDefinition.FormulaFields("PartTimeTue").Text = "'" & dgvMain.Rows(1).Cells("colPartTimePercentage").Value & "'"
        crv.DataDefinition.FormulaFields("PartTimeWed").Text = "'" & dgvMain.Rows(2).Cells("colPartTimePercentage").Value & "'"
        crv.DataDefinition.FormulaFields("PartTimeThu").Text = "'" & dgvMain.Rows(3).Cells("colPartTimePercentage").Value & "'"
        crv.DataDefinition.FormulaFields("PartTimeFri").Text = "'" & Format(dgvMain.Rows(4).Cells("colPartTimePercentage").Value, "N0") & "'"

        ' The "#00.00" format keeps at least two integer digits and two decimals. For example, 5.5
        ' prints as 05.50.
        crv.DataDefinition.FormulaFields("CCBMon").Text = "'" & Format(dgvMain.Rows(0).Cells("colCCBAmount").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("CCBTue").Text = "'" & Format(dgvMain.Rows(1).Cells("colCCBAmount").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("CCBWed").Text = "'" & Format(dgvMain.Rows(2).Cells("colCCBAmount").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("CCBThu").Text = "'" & Format(dgvMain.Rows(3).Cells("colCCBAmount").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("CCBFri").Text = "'" & Format(dgvMain.Rows(4).Cells("colCCBAmount").Value, "#00.00") & "'"

        crv.DataDefinition.FormulaFields("JETMon").Text = "'" & Format(dgvMain.Rows(0).Cells("colJetAmount").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("JETTue").Text = "'" & Format(dgvMain.Rows(1).Cells("colJetAmount").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("JETWed").Text = "'" & Format(dgvMain.Rows(2).Cells("colJetAmount").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("JETThu").Text = "'" & Format(dgvMain.Rows(3).Cells("colJetAmount").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("JETFri").Text = "'" & Format(dgvMain.Rows(4).Cells("colJetAmount").Value, "#00.00") & "'"

        crv.DataDefinition.FormulaFields("CCRMon").Text = "'" & Format(dgvMain.Rows(0).Cells("colCCRAmount").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("CCRTue").Text = "'" & Format(dgvMain.Rows(1).Cells("colCCRAmount").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("CCRWed").Text = "'" & Format(dgvMain.Rows(2).Cells("colCCRAmount").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("CCRThu").Text = "'" & Format(dgvMain.Rows(3).Cells("colCCRAmount").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("CCRFri").Text = "'" & Format(dgvMain.Rows(4).Cells("colCCRAmount").Value, "#00.00") & "'"

        crv.DataDefinition.FormulaFields("ParentFeeMon").Text = "'" & Format(dgvMain.Rows(0).Cells("colParentFee").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("ParentFeeTue").Text = "'" & Format(dgvMain.Rows(1).Cells("colParentFee").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("ParentFeeWed").Text = "'" & Format(dgvMain.Rows(2).Cells("colParentFee").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("ParentFeeThu").Text = "'" & Format(dgvMain.Rows(3).Cells("colParentFee").Value, "#00.00") & "'"
        crv.DataDefinition.FormulaFields("ParentFeeFri").Text = "'" & Format(dgvMain.Rows(4).Cells("colParentFee").Value, "#00.00") & "'"

        ' The limits and percentage are printed as typed in the text boxes, so they can differ
        ' from the values last used by Calculate if they were edited afterwards.
        crv.DataDefinition.FormulaFields("EligibleHours").Text = "'" & txtMaximumEligibleHours.Text & "'"
        crv.DataDefinition.FormulaFields("JETHours").Text = "'" & txtMaximumEligibleJetHours.Text & "'"
        crv.DataDefinition.FormulaFields("CCBPercentage").Text = "'" & txtCCBPercentage.Text & "'"

        crv.DataDefinition.FormulaFields("SchoolAge").Text = "'" & If(chkSchoolAge.Checked = True, "Yes", "No") & "'"

        Dim commentdoublequotes As String = txtComments.Text.Replace("'", "''")             'Fix Apostrophe Bug in Crystal Reports
        crv.DataDefinition.FormulaFields("Comments").Text = "'" + commentdoublequotes + "'"

        Dim viewer As New frmReportsViewer(crv, "CCB Estimation")
        ' The viewer is disposed explicitly, because a form shown with ShowDialog is not disposed
        ' when it closes.
        viewer.ShowDialog()
        viewer.Dispose()

    End Sub

    Private Sub llbSampleComment_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbSampleComment.LinkClicked
        ' Replaces any existing comment text with a fixed estimate disclaimer, which is then
        ' printed through the Comments formula field.
        txtComments.Text = "What you see here is only an ESTIMATE. -  Calculations are based on the assumption that the family CCB Percentage / Eligible Hours and other benefits shown here are still in line with Government entitlements at the time of calculation. Only after the hours have been submitted and the Fee Relief has been returned from CentreLink can the actual amount be realised.  Privacy laws don’t allow CentreLink to forward any details to the employees of this Childcare Centre. If your childcare benefits are different to what you believe to be correct, you may need to contact CentreLink to have the difference explained. "
    End Sub

    Private Sub chkCCR_CheckStateChanged(sender As Object, e As EventArgs) Handles chkCCR.CheckStateChanged
        ' Checking one CCR option clears the other, so the two are mutually exclusive. The handler
        ' raised for the box being cleared finds it unchecked and does nothing, so the two
        ' handlers do not loop.
        If chkCCR.Checked = True Then chkCCRLess15.Checked = False
    End Sub

    Private Sub chkCCRless15_CheckStateChanged(sender As Object, e As EventArgs) Handles chkCCRLess15.CheckStateChanged
        ' This is the mirror of chkCCR_CheckStateChanged, so at most one CCR reduction is applied
        ' in Calculate.
        If chkCCRLess15.Checked = True Then chkCCR.Checked = False
    End Sub
End Class

' Handles the control events of the children form: it tracks unsaved edits, moves between
' children, shows age and immunisation data, and opens related dialogs and reports. Most edit
' handlers set the shared FormStatus string to "Changed" unless it is "Loading". The grid's
' SelectionChanged handler reads that status to offer a save through ValidateRecord and SaveToDB
' before SelectRow shows the newly picked child. The shared row dr and gblChildGuid identify the
' current child for the immunisation tab, printing, bonds and copy actions. NameAlreadyExists
' checks the Children table for a visible duplicate name, and SyncWithChildID selects the grid row
' matching gblChildGuid and locks CRN and DOB when enrolments exist.
Option Explicit On

Imports Janus.Windows.GridEX
Imports VALLANOR.CCS.Client
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmChildren
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when at least one visible Children row has the same trimmed first name and
    ''' surname. A non-empty ChildGUID is excluded, so a child being edited does not match itself.
    ''' </summary>
    Public Function NameAlreadyExists(ByVal ChildGUID As String, ByVal FirstName As String, ByVal LastName As String) As Boolean
        Dim dt As DataTable
        Dim strSQL As String
        Dim strFirstName As String
        Dim strLastName As String

        Try

            strFirstName = Trim(FirstName)

            ' An empty name is written into the query as the bare word NULL rather than a quoted
            ' string. For example, " O'Brien " trims to O'Brien and becomes 'O''Brien'.
            If Len(strFirstName) = 0 Then
                strFirstName = "NULL"
            Else
                'Replace " with ''
                strFirstName = Replace(strFirstName, Chr(34), "''")
                'Replace ' with ''
                strFirstName = Replace(strFirstName, Chr(39), "''")
                'put ' ' around value
                strFirstName = Chr(39) & strFirstName & Chr(39)
            End If

            strLastName = Trim(LastName)

            If Len(strLastName) = 0 Then
                strLastName = "NULL"
            Else
                'Replace " with ''
                strLastName = Replace(strLastName, Chr(34), "''")
                'Replace ' with ''
                strLastName = Replace(strLastName, Chr(39), "''")
                'put ' ' around value
                strLastName = Chr(39) & strLastName & Chr(39)
            End If


            strSQL = "SELECT ChildrenGuid FROM Children WHERE FirstName = " & strFirstName & " AND Surname = " & strLastName & " "

            If ChildGUID <> "" Then
                ' Single quotes in the GUID are doubled in the same way as the names before it is
                ' embedded.
                strSQL = strSQL & "AND ChildrenGuid <> '" & Replace(ChildGUID, Chr(39), "''") & "' "

            End If
            strSQL &= " AND Visible = True"

            dt = Vars.gblDBConnector.GetDataTable(strSQL)
            dt.TableName = "NameCheck"


            ' Only the row count matters; the returned ChildrenGuid values are not read.
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' Any failure, including a failed query, is shown to the user and then reads as "no duplicate found".
            MsgBox(ex.Message, MsgBoxStyle.Information, "Unexpected Error")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Works only on the in-memory Child_immunisations table. Rows are marked Deleted rather than
    ''' removed, so a later update can find and delete them by state.
    ''' </summary>
    Private Sub butClearImm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClearImm.Click
        ' Delete all the the Immunisation information for the Child in the ds.Tables("Child_immunisations")

        Dim strxMsg As String = " Are you sure you wish to remove  " & vbNewLine &
                                " All Immunisation Details for this Child"

        Dim dr As DataRow

        If MsgBox(strxMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete?") = MsgBoxResult.Yes Then

            If ds.Tables.Contains("Child_immunisations") Then
                Try
                    ' Select() returns an array copy of the current rows, so marking rows deleted
                    ' inside the loop does not disturb the enumeration.
                    For Each dr In ds.Tables("Child_immunisations").Select()
                        If dr("ChildGuid") = gblChildGuid.ToString Then
                            dr.Delete()  ' mark it for deletion, so Update doesn't have to use a select statement
                        End If
                    Next
                Catch ex As Exception
                    ' .... No Child_immunisations table
                End Try

            End If
        End If

    End Sub

    ''' <summary>
    ''' Counts calendar-month boundaries between inDate and today and ignores the day of the month.
    ''' For example, 31 Jan 2020 to 1 Mar 2021 gives 12 + 2 = 14, and 31 Jan to 1 Feb counts as 1.
    ''' </summary>
    Private Function CalculatedNoOfMonths(ByVal inDate As Date) As Integer
        Dim dtstart As Date
        Dim dtend As Date
        Dim TotalMonths As Integer

        ' Rebuilding from year, month and day drops any time part of the date.
        dtstart = New Date(inDate.Year, inDate.Month, inDate.Day)
        dtend = New Date(Today.Year, Today.Month, Today.Day)

        TotalMonths = (dtend.Year - dtstart.Year) * 12
        TotalMonths += dtend.Month - dtstart.Month

        ' Math.Abs makes a date in the future give a positive count as well.
        Return Math.Abs(TotalMonths)

    End Function

    ''' <summary>
    ''' Converts a short heading into months. Worked cases: "18M" gives 18, "3Y" takes the one-digit
    ''' branch and gives 36, "10Y" gives 120 and "5" gives 5. A two-digit heading is multiplied only
    ''' when the trimmed rest is exactly "Y", while a one-digit heading looks only at the next
    ''' character.
    ''' </summary>
    Private Function CalcHeadingAgeInMonths(ByVal inHeading As String) As Integer
        ' The inHeading is short and can be like 18M or 3Y etc.

        Dim strHeading As String = Trim(inHeading)
        Dim intMonth As Integer

        If Integer.TryParse(Mid(strHeading, 1, 2), intMonth) Then
            ' could have been two digits
            If Mid(Trim(Mid(strHeading, 3)), 1, 3) = "Y" Then
                intMonth = intMonth * 12
            End If
        ElseIf Integer.TryParse(Mid(strHeading, 1, 1), intMonth) Then
            ' could have been one digit
            If Mid(Trim(Mid(strHeading, 2)), 1, 1) = "Y" Then
                intMonth = intMonth * 12
            End If
        Else
            ' Any heading that does not start with a digit gives 0 months.
            intMonth = 0
        End If


        Return intMonth

    End Function


    ''' <summary>
    ''' Opening the immunisation tab loads the current child's immunisation data along with the
    ''' child's age in months. Leaving the tab only clears the display flag.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        Dim intAgeMonth As Integer
        Dim m_ChildGuid As Guid

        If TabControl1.SelectedTab Is TabImm Then

            ' User has clicked on the immunisation tab
            blnDisplayImmunisation = True

            ' A null DOB, or one on or before 1/1/1900, is treated as age 0 months.
            If dr.IsNull("DOB") = False AndAlso CDate(dr("DOB")) > #1/1/1900# Then
                intAgeMonth = CalculatedNoOfMonths(CDate(dr("DOB")))
            Else
                intAgeMonth = 0
            End If
            If String.IsNullOrEmpty(String.Format("{0}", dr("ChildrenGuid"))) = False Then
                ' If the stored value does not parse, TryParse leaves m_ChildGuid as Guid.Empty,
                ' and that value is what gets passed on.
                Guid.TryParse(CStr(dr("ChildrenGuid")), m_ChildGuid)
            End If
            Call LoadImmunisationData(m_ChildGuid, intAgeMonth)

        Else
            blnDisplayImmunisation = False
        End If

    End Sub

    Private Sub butToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butToday.Click

        ' Writing the text triggers TextBoxes_TextChanged, which marks the form "Changed" unless
        ' it is loading.
        txtEnrolmentLastUpdated.Text = CStr(Today)

    End Sub

    ''' <summary>
    ''' Finds the grid row whose ChildrenGuid text equals gblChildGuid, selects and scrolls to it,
    ''' and shows it through SelectRow. If that child has any CCSEnrolments row, the CRN and DOB
    ''' boxes are disabled. If there is no match, or gblChildGuid is empty, both boxes stay enabled.
    ''' </summary>
    Public Sub SyncWithChildID()

        ' The caller form can select a child in the child form
        ' and asks the Children form to 
        ' Since we have multiple tables, we need to find the Bool within
        ' the Children data table and set that one also.

        Dim blnEnrolment As Boolean = False
        Dim dr As DataRow = Nothing

        If gblChildGuid <> Guid.Empty Then

            If DataGridView1.SelectedRows.Count > 0 Then
                ' Clears the old selection first so that only the matched row ends up selected.
                ' Changing the selection also raises DataGridView1_SelectionChanged.
                DataGridView1.SelectedRows(0).Selected = False
            End If

            For Each ro As DataGridViewRow In DataGridView1.Rows
                Dim dv As DataRowView
                dv = CType(ro.DataBoundItem, DataRowView)
                dr = dv.Row
                ' Null keys are skipped before the text comparison, which stops at the first
                ' matching row.
                If Not IsDBNull(dv("ChildrenGuid")) Then
                    If dv("ChildrenGuid") = gblChildGuid.ToString Then
                        ro.Selected = True
                        SelectRow(dr)
                        DataGridView1.FirstDisplayedScrollingRowIndex = ro.Index
                        ' The enrolment count is fetched only for the matched row, so blnEnrolment
                        ' stays False when no row matches.
                        blnEnrolment = Vars.gblDBConnector.GetSQLValue(String.Format(" Select Count(ID) From CCSEnrolments Where ChildGuid = '{0}' ", gblChildGuid)) > 0
                        Exit For   'exit the for loop once we've found the row
                    End If
                End If


            Next

        End If

        txtCRN.Enabled = (Not blnEnrolment)
        txtDOB.Enabled = (Not blnEnrolment)

        ' A login password matching this fixed value re-enables both fields even when enrolments
        ' exist.
        If UCase(clsCentreDetails.KMLoginPassword) = "<SUPPORT_PASSWORD>" Then
            txtCRN.Enabled = True
            txtDOB.Enabled = True
        End If

        ' Lets pending selection and paint messages run before the grid takes focus.
        System.Windows.Forms.Application.DoEvents()

        DataGridView1.Focus()

    End Sub

    Private Sub frmChildren_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave

    End Sub

    Private Sub butBond_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBond.Click

        Dim strName As String = txtChildSurname.Text & " " & txtChildFirstname.Text
        ' The name is passed as "Surname Firstname". A form shown with ShowDialog is not disposed
        ' on close, so it is disposed explicitly.
        Dim frmBonds1 As New frmBonds(gblChildGuid, strName)

        frmBonds1.ShowDialog()
        frmBonds1.Dispose()

    End Sub

    Private Sub btnBookingDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBookingDelete.Click

        ' GetRow returns the grid's current row. The bound DataRow is only marked for deletion in
        ' the dataset, and group or empty rows with no DataRow are ignored.
        Dim row = grdBookings.GetRow()
        If row IsNot Nothing Then
            If row.DataRow IsNot Nothing Then
                CType(row.DataRow, DataRowView).Row.Delete()

            End If
        End If

    End Sub

    Private Sub dtpWaitingListApplied_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpWaitingListApplied.ValueChanged
        ' Setting the text raises TextBoxes_TextChanged, so picking a date marks the form
        ' "Changed". The same applies to the required-date picker below.
        txtDateApplied.Text = dtpWaitingListApplied.Value.ToShortDateString

    End Sub

    Private Sub dtpWaitingListRequired_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpWaitingListRequired.ValueChanged
        txtDateRequired.Text = dtpWaitingListRequired.Value.ToShortDateString

    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged

        Dim dr As DataRow = Nothing
        ' Save any changes
        If FormStatus <> "Saving" Then
            If FormStatus = "Changed" Then
                If MsgBox("Do you want to save the changes?", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
                    ' "Validating" is set while ValidateRecord runs, so this handler neither
                    ' prompts nor moves the details until the outcome is known.
                    FormStatus = "Validating"
                    If ValidateRecord() Then
                        FormStatus = "Saving"
                        SaveToDB()
                        FormStatus = "Unchanged"
                    Else
                        FormStatus = "Changed"
                    End If
                End If
            End If
        End If

        ' Change selection to new row
        Dim intCount As Integer = DataGridView1.SelectedRows.Count
        ' Details move to the new row only when status is "Unchanged" or "Loaded". If the save
        ' prompt is declined, status stays "Changed". If validation fails, it returns to "Changed".
        ' In both cases the details panel keeps the previous child while the grid shows another
        ' row.
        If (FormStatus = "Unchanged" Or FormStatus = "Loaded") And intCount > 0 Then
            ' The new details come from the first selected grid row's underlying DataRow.
            dr = DirectCast(DirectCast(DataGridView1.SelectedRows(0).DataBoundItem, DataRowView).Row, DataRow)
            If dr IsNot Nothing Then
                SelectRow(dr)
            End If
        End If


    End Sub

    Private Sub TextBoxes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            txtChildFirstname.TextChanged, txtChildSurname.TextChanged, txtDateApplied.TextChanged, txtAllergies.TextChanged, _
            txtMedication.TextChanged, txtWaitListComments.TextChanged, _
            txtDateRequired.TextChanged, txtEnrolmentLastUpdated.TextChanged, txtImmNotes.TextChanged, txtImmWarning.TextChanged, _
            txtEstimatedHours.TextChanged, txtEstimatedPercentage.TextChanged, txtNotes.TextChanged

        ' Programmatic filling during "Loading" does not count as a user edit. The edit handlers
        ' that follow use the same guard.
        If FormStatus <> "Loading" Then
            FormStatus = "Changed"
        End If

    End Sub

    Private Sub DropDowns_Changes(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmbFamily.SelectedIndexChanged, _
                                            cmbReligion.SelectedIndexChanged, cmbNonEnglish.SelectedIndexChanged, _
        cmbIndigenous.SelectedIndexChanged, cmbDisabilities.SelectedIndexChanged, cmbSchool.SelectedIndexChanged, cmbChildGroups.SelectedIndexChanged, cmbPriority.SelectedIndexChanged

        If FormStatus <> "Loading" Then
            FormStatus = "Changed"
        End If

    End Sub

    Private Sub RadioButton_Changes(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMale.CheckedChanged,
        rdoFemale.CheckedChanged, rdoNotStated.CheckedChanged, rdoNonBinary.CheckedChanged
        If FormStatus <> "Loading" Then
            FormStatus = "Changed"
        End If

    End Sub

    ''' <summary>
    ''' FormattingRow fires whenever the bookings grid formats a row, including on redraw. Outside
    ''' "Loading", only a row whose bound data has pending changes marks the form as changed.
    ''' </summary>
    Private Sub gdxImmunisations_FormattingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles grdBookings.FormattingRow
        ' Skipping the check once the form is already "Changed" avoids reassigning the status on
        ' every redraw.
        If FormStatus <> "Loading" And FormStatus <> "Changed" AndAlso TypeOf e.Row.DataRow Is DataRowView AndAlso CType(e.Row.DataRow, DataRowView).Row.RowState <> DataRowState.Unchanged Then
            FormStatus = "Changed"
        End If
    End Sub

    ''' <summary>
    ''' Opening the immunisation grid's drop-down counts as an edit even when no value is then
    ''' chosen.
    ''' </summary>
    Private Sub grid_Changes(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gdxImmunisations.DropDown, grdBookings.CellValueChanged

        If FormStatus <> "Loading" Then
            FormStatus = "Changed"
        End If

    End Sub

    Private Sub checkBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkIsEligibleForPreSchoolHours.CheckedChanged, chkIsSchoolAge.CheckedChanged, chkNotEstimateFeeRelief.CheckedChanged

        If FormStatus <> "Loading" Then
            FormStatus = "Changed"
        End If
    End Sub

    ''' <summary>
    ''' Any mouse click on the immunisation grid marks the form changed, including a click that
    ''' edits nothing.
    ''' </summary>
    Private Sub gdxImmunisations_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdxImmunisations.MouseClick
        If FormStatus <> "Loading" Then
            FormStatus = "Changed"
        End If

    End Sub

    Private Sub gdxImmunisations_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gdxImmunisations.TextChanged

        If FormStatus <> "Loading" Then
            FormStatus = "Changed"
        End If

    End Sub

    Private Sub txtCRN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCRN.TextChanged
        Try

            ' The tick or cross is recomputed on every keystroke from CRNCheck on the trimmed
            ' text. If CRNCheck throws, the message is shown and the status line is skipped.
            If CRNCheck(Trim(txtCRN.Text)) Then
                ' Wingdings tick
                lblCRNTick.Text = Chr(252)
            Else
                ' Wingdings X
                lblCRNTick.Text = Chr(251)
            End If
            If FormStatus <> "Loading" Then
                FormStatus = "Changed"
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Unexpected Error")
        End Try

    End Sub

    Private Sub txtDOB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDOB.TextChanged
        Try

            ' Calculate Child's Age
            Dim strAge As String = Nothing
            ' Empty or unparsable text leaves strAge as Nothing, which hides both age labels.
            If Len(Trim(txtDOB.Text)) > 0 AndAlso IsDate(txtDOB.Text) Then
                ' The comparison uses Now, so a DOB of today at midnight already counts as born.
                If CDate(txtDOB.Text) < Now Then
                    ' The same age string fills both the details label and the immunisation tab
                    ' label.
                    strAge = GetAge(CDate(txtDOB.Text), "YearMonthDay", #1/1/1980#)
                Else
                    strAge = "Not born yet"
                End If
            End If
            If Len(strAge) > 0 Then
                lblChildsAge.Text = strAge
                lblChildsAge.Visible = True
                lblImmunisationCurrentAge.Text = "Current age: " & strAge
                lblImmunisationCurrentAge.Visible = True
            Else
                lblChildsAge.Text = Nothing
                lblChildsAge.Visible = False
                lblImmunisationCurrentAge.Text = Nothing
                lblImmunisationCurrentAge.Visible = False
            End If


            If FormStatus <> "Loading" Then
                FormStatus = "Changed"
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Unexpected Error")
        End Try

    End Sub

    Private Sub grdEnrolments_DoubleClick(sender As Object, e As EventArgs)
        Dim row = grdEnrolments.GetRow()
    End Sub

    Private Sub butPrintImmRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrintImmRecord.Click
        ' Print Immunisation Record Click

        Dim ChildGuid As String

        ' A child must be shown in the shared row dr; if its key is null, the dialog does not
        ' open.
        If IsDBNull(dr("ChildrenGuid")) = False Then
            ChildGuid = CStr(dr("ChildrenGuid"))
        Else
            MsgBox("No Child Selected", MsgBoxStyle.OkOnly, "Child not Found")
            Exit Sub
        End If

        ' Uses the default instance of the options form. Its family, child and name properties
        ' must be set before ShowDialog.
        With frmChildrenImmPrintOptions
            .SingleFamilyGuid = txtFamilyGuid.Text.ToString
            .SingleChildGuid = gblChildGuid.ToString
            ' Interpolation turns a null ChildName into an empty string instead of throwing.
            .ChildsFullName = $"{dr("ChildName")}"

            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then

                ' After an OK result, the email log is reloaded so any records just sent appear.
                Call LoadImmunisationEmailLog(gblChildGuid.ToString)

            End If
        End With
    End Sub

    Private Sub butPrintImmLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrintImmLog.Click
        Dim strSQL As String
        ' Joins the log to the child and family rows for gblChildGuid only, and lists the newest
        ' sends first within each child.
        strSQL = " SELECT   Children.Surname, Children.FirstName, Children.ChildrenGuid, " &
        " ImmunisationLog.DateTimeSent," &
         " ImmunisationLog.EmailAddress1, ImmunisationLog.EmailAddress2, ImmunisationLog.Subject," &
         " ImmunisationLog.Message, ImmunisationLog.UserName, " &
         " Families.GuardiansSurname, Families.GuardiansFirstName " &
        " FROM     (ImmunisationLog INNER JOIN Children ON (ImmunisationLog.ChildrenGuid = Children.ChildrenGUID) And (ImmunisationLog.ChildrenGuid = Children.ChildrenGUID) ) INNER JOIN Families ON Children.FamilyGuid = Families.FamilyGUID " &
        String.Format(" Where Children.ChildrenGuid = '{0}'", gblChildGuid.ToString) &
         " ORDER BY Children.Surname, Children.FirstName, ImmunisationLog.DateTimeSent Desc "

        Dim objReportDataTable As dsReportListings.ImmunisationLogDataTable
        objReportDataTable = New dsReportListings.ImmunisationLogDataTable

        ' Filling the typed table gives the report the column schema it was designed against, and
        ' the table is wrapped in a DataSet for SetDataSource.
        Vars.gblDBConnector.FillDataTable(objReportDataTable, strSQL)

        Dim objDataSet As DataSet
        objDataSet = New DataSet
        objDataSet.Tables.Add(objReportDataTable)
        Dim myReportClass As ReportDocument
        myReportClass = New crtImmunisationLog

        ' set the DataSet as the datasource of the report so it can bind
        myReportClass.SetDataSource(objDataSet)

        'Override Record Selection criteria
        myReportClass.ReportDefinition.ReportObjects("txtReportRange").ObjectFormat.EnableSuppress = True

        'Formula Fields
        myReportClass.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"

        Dim frmReportsViewer1 As frmReportsViewer
        frmReportsViewer1 = New frmReportsViewer(myReportClass, "Immunisation Log")

        frmReportsViewer1.ShowDialog()
        ' The report viewer is shown modally and disposed once it closes.
        frmReportsViewer1.Dispose()

    End Sub

    Private Sub butCopyChildGuid_Click(sender As Object, e As EventArgs) Handles butCopyChildGuid.Click

        ' Clipboard.SetText throws on an empty string, so nothing is copied when no GUID is shown.
        If Not String.IsNullOrEmpty(lblDisplayChildGuid.Text) Then
            Clipboard.SetText(lblDisplayChildGuid.Text)
        End If

    End Sub

    Private Sub butCopyToNewCentre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCopyToNewCentre.Click
        ' This is the Copy Child's details Button
        ' The Purpose of this button is to de-duplicate children
        ' found on 2 or more centre databases.
        ' This is being done as the primary key for children is an Access counter.
        ' ... During a copy to another centre.. only details for child are exported

        Dim ChildGuid As String = ""

        ' The copy is refused when the current row has no ChildrenGuid.
        If IsDBNull(dr("ChildrenGuid")) = False Then
            ChildGuid = CStr(dr("ChildrenGuid"))
        Else
            MsgBox("No Child Selected", MsgBoxStyle.OkOnly, "Child not Found")
            Exit Sub
        End If

        ' The GUID is handed to the copy form's default instance through a property before it is
        ' shown modally.
        frmCopyToNewCentre.ChildGuidToBeCopied = ChildGuid
        frmCopyToNewCentre.ShowDialog()

    End Sub

    Private Sub chkQKFS_VisaHolder_CheckedChanged(sender As Object, e As EventArgs) Handles chkQKFS_RefugeeOrHumanitarianVisa.CheckedChanged
        ' The two visa checkboxes exclude each other. Checking refugee hides the
        ' temporary-resident checkbox, clears it and shows only the refugee combo. Unchecking
        ' refugee shows the temporary checkbox again.
        cboQKFS_TemporaryResidentVisa.Visible = False
        cboQKFS_RefugeeOrHumanitarianVisa.Visible = chkQKFS_RefugeeOrHumanitarianVisa.Checked
        chkQKFS_TemporaryResidentVisa.Visible = Not chkQKFS_RefugeeOrHumanitarianVisa.Checked
        chkQKFS_TemporaryResidentVisa.Checked = False
    End Sub

    Private Sub chkQKFS_VisaTemporary_CheckedChanged(sender As Object, e As EventArgs) Handles chkQKFS_TemporaryResidentVisa.CheckedChanged
        ' This mirrors the refugee handler for the temporary-resident option. Clearing the other
        ' box raises its handler only when its value actually changes.
        cboQKFS_TemporaryResidentVisa.Visible = chkQKFS_TemporaryResidentVisa.Checked
        cboQKFS_RefugeeOrHumanitarianVisa.Visible = False
        chkQKFS_RefugeeOrHumanitarianVisa.Visible = Not chkQKFS_TemporaryResidentVisa.Checked
        chkQKFS_RefugeeOrHumanitarianVisa.Checked = False
    End Sub

    Private Sub chkChildHealthCareCard_CheckedChanged(sender As Object, e As EventArgs) Handles chkChildHealthCareCard.CheckedChanged
        ' The start-date label and box appear only while the card is ticked. Unticking hides them
        ' but keeps any text already typed. The handlers below follow the same pattern.
        lblchildHealthCareCardStartDate.Visible = chkChildHealthCareCard.Checked
        txtChildHealthCareCardStartDate.Visible = chkChildHealthCareCard.Checked
    End Sub

    Private Sub chkQKFS_KinshipCare_CheckedChanged(sender As Object, e As EventArgs) Handles chkQKFS_KinshipCare.CheckedChanged
        lblchildKinshipCareStartDate.Visible = chkQKFS_KinshipCare.Checked
        txtchildKinshipCareStartDate.Visible = chkQKFS_KinshipCare.Checked
    End Sub

    Private Sub chkQKFS_Discretionary_CheckedChanged(sender As Object, e As EventArgs) Handles chkQKFS_Discretionary.CheckedChanged
        lblchildDiscretionaryStartDate.Visible = chkQKFS_Discretionary.Checked
        txtchildDiscretionaryStartDate.Visible = chkQKFS_Discretionary.Checked
    End Sub

    Private Sub chkChildDeptVeteranAffairsCard_CheckedChanged(sender As Object, e As EventArgs) Handles chkChildDeptVeteranAffairsCard.CheckedChanged
        lblchildDeptVeteranAffairsCardStartDate.Visible = chkChildDeptVeteranAffairsCard.Checked
        txtchildDeptVeteranAffairsCardStartDate.Visible = chkChildDeptVeteranAffairsCard.Checked
    End Sub

    Private Sub chkQKFSACCS_CheckedChanged(sender As Object, e As EventArgs) Handles chkQKFSACCS.CheckedChanged
        ' Ticking ACCS also reveals the parent gap-fee label and the daily amount field.
        lblParentGapFeeIfAny.Visible = chkQKFSACCS.Checked
        lblQKFSDailyAmount.Visible = chkQKFSACCS.Checked
        txtQKFSDailyAmount.Visible = chkQKFSACCS.Checked
        lblChildAccsStartDate.Visible = chkQKFSACCS.Checked
        txtChildAccsStartDate.Visible = chkQKFSACCS.Checked
    End Sub

    Private Sub chkQKFS_childFormalProtectionCare_CheckedChanged(sender As Object, e As EventArgs) Handles chkQKFS_childFormalProtectionCare.CheckedChanged
        lblchildFormalProtectionCareStartDate.Visible = chkQKFS_childFormalProtectionCare.Checked
        txtchildFormalProtectionCareStartDate.Visible = chkQKFS_childFormalProtectionCare.Checked
    End Sub

    Private Sub butLookup_Click(sender As Object, e As EventArgs) Handles butLookup.Click
        ' Shows the default lookup instance as a non-modal MDI child, so repeated clicks reuse the
        ' same form.
        frmGlobalLookup.MdiParent = frmMDIParent
        frmGlobalLookup.Show()

    End Sub


End Class

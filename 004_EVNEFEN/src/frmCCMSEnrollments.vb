' Builds a filtered enrolment report and opens it in a report viewer. OnLoad fills the care-type
' list from the centre settings in clsCentreDetails. The report button turns the chosen care type
' into an approval ID and a caption, then print picks a table-adapter query from the type, status,
' approval ID and not-enrolled checkbox. Each report routine follows the same order: fill the
' dataset, run processEnrollmentssTable on its rows, bind the dataset to crtCCMSEnrollments, set
' the CenterName and ForType formulas, and show frmReportsViewer.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared

Public Class frmCCMSEnrollments
    Private dsEnrollment As DataSet

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' The care-type selector and its label appear only for OSHC centres; other centre types
        ' never get an approval-ID filter from the click handler.
        cmbTypeOfCare.Visible = clsCentreDetails.CentreType = TypeOfCentre.OSHC
        lblTypeOfCare.Visible = cmbTypeOfCare.Visible
        ' A care type is offered only when its approval ID is non-blank after trimming, so a
        ' centre with just BSC and ASC IDs gets "Before" and "After" added.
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
        Dim vApprovalID As String = ""
        Dim vForText As String = ""
        ' The approval ID and caption stay empty when the centre is not OSHC, when "All" is
        ' chosen, or when the text matches no case; downstream an empty ID means no approval
        ' filter.
        If clsCentreDetails.CentreType = TypeOfCentre.OSHC AndAlso cmbTypeOfCare.Text <> "All" Then  'Service and Out of School Care
            Select Case cmbTypeOfCare.Text
                Case "Before"
                    vApprovalID = clsCentreDetails.ServiceCCBApprovalIDBSC
                    vForText = "Type Of Care: Before School Care"
                Case "After"
                    vApprovalID = clsCentreDetails.ServiceCCBApprovalIDASC
                    vForText = "Type Of Care: After School Care"
                Case "Vacational"
                    vApprovalID = clsCentreDetails.ServiceCCBApprovalIDVAC
                    vForText = "Type Of Care: Vacational Care"
            End Select
        End If
        print(vApprovalID, vForText)
    End Sub

    ''' <summary>
    ''' Blank or "All" (trimmed, case-sensitive) counts as no filter for type and status. The
    ''' checkbox comes first, then the all-unset case, then each combination. Example: type "All",
    ''' status "Active", approval "X" fails the tests at 52, 54 and 57 and reaches
    ''' FillByStatusByApproval at 60.
    ''' </summary>
    Private Sub print(vApprovalId As String, vForText As String)
        Dim ds As New dsCCMSEnrollments
        ' The connection only covers the fills; the filled dataset is used after the Using block
        ' disposes it.
        Using conn As New MySqlConnection(gblConnectionString)
            Dim ta As New dsCCMSEnrollmentsTableAdapters.CCMSEnrolmentsTableAdapter
            ta.Connection = conn
            ' The not-enrolled query ignores type, status and approval, and leaves the caption as
            ' the caller passed it.
            If chkNotEnrolled.Checked Then
                ta.FillByNotEnroled(ds.CCMSEnrolments)
            ElseIf (Trim(cmbType.Text) = "" OrElse Trim(cmbType.Text) = "All") AndAlso (Trim(cmbStatus.Text) = "" OrElse Trim(cmbStatus.Text) = "All") AndAlso vApprovalId = "" Then 'print all 
                ta.Fill(ds.CCMSEnrolments)
            Else
                ' Reaching this branch with both type and status unset means vApprovalId is
                ' non-empty, so only the approval filter applies.
                If (Trim(cmbType.Text) = "" OrElse Trim(cmbType.Text) = "All") AndAlso ((Trim(cmbStatus.Text) = "" OrElse Trim(cmbStatus.Text) = "All")) Then
                    ta.FillByApprovalID(ds.CCMSEnrolments, vApprovalId)
                ElseIf (Trim(cmbType.Text) = "" OrElse Trim(cmbType.Text) = "All") AndAlso vApprovalId = "" Then   'print by status
                    ta.FillByStatus(ds.CCMSEnrolments, cmbStatus.Text)
                    ' Captions put the active filter first, then the care-type text, separated by
                    ' runs of spaces.
                    vForText = "Status: " & cmbStatus.Text & "       " & vForText
                ElseIf (Trim(cmbStatus.Text) = "" OrElse Trim(cmbStatus.Text) = "All") AndAlso vApprovalId = "" Then   'print by type
                    ta.FillByType(ds.CCMSEnrolments, cmbType.Text)
                    vForText = "Type: " & cmbType.Text & "       " & vForText
                ElseIf (Trim(cmbType.Text) = "" OrElse Trim(cmbType.Text) = "All") Then   'print By Status and ApprovalId only
                    ta.FillByStatusByApproval(ds.CCMSEnrolments, cmbStatus.Text, vApprovalId)
                    vForText = "Status: " & cmbStatus.Text & "       " & vForText
                ElseIf (Trim(cmbStatus.Text) = "" OrElse Trim(cmbStatus.Text) = "All") Then   'print By Type and and ApprovalId only
                    ta.FillByTypeByApproval(ds.CCMSEnrolments, cmbType.Text, vApprovalId)
                    vForText = "Type: " & cmbType.Text & "       " & vForText
                Else
                    If vApprovalId = "" Then
                        ta.FillByTypeAndStatus(ds.CCMSEnrolments, cmbType.Text, cmbStatus.Text)
                        vForText = "Type: " & cmbType.Text & "       Status: " & cmbStatus.Text & "       " & vForText
                    Else
                        ta.FillByTypeAndStatusAndApproval(ds.CCMSEnrolments, cmbType.Text, cmbStatus.Text, vApprovalId)
                        vForText = "Type: " & cmbType.Text & "       Status: " & cmbStatus.Text & "       " & vForText
                    End If
                End If
            End If
        End Using
        ' Rows must be post-processed before SetDataSource so the report sees the derived
        ' TypeOfCare, CCBType and full-name values.
        processEnrollmentssTable(ds.CCMSEnrolments)
        Dim rpt As New crtCCMSEnrollments
        rpt.SetDataSource(ds)
        ' Crystal formula text is a single-quoted string literal, so embedded quotes in the centre
        ' name are doubled.
        rpt.DataDefinition.FormulaFields("CenterName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        rpt.DataDefinition.FormulaFields("ForType").Text = "'" & vForText & "'"
        Dim frm As New frmReportsViewer(rpt, "CCMS Enrolments Government Details")
        frm.Show()
    End Sub

    ''' <summary>
    ''' Type is the only filter besides approval here, and UCase makes "all" in any casing count as
    ''' no filter; the caption always starts with the type.
    ''' </summary>
    Private Sub PrintByType(vApprovalId As String, vForText As String)
        Dim ds As New dsCCMSEnrollments
        Dim vType As String = cmbType.Text
        Using conn As New MySqlConnection(gblConnectionString)
            Dim ta As New dsCCMSEnrollmentsTableAdapters.CCMSEnrolmentsTableAdapter
            ta.Connection = conn
            If UCase(vType) = "ALL" OrElse vType = "" Then
                If vApprovalId = "" Then
                    ta.Fill(ds.CCMSEnrolments)
                Else
                    ta.FillByApprovalID(ds.CCMSEnrolments, vApprovalId)
                End If
                vForText = "Type: All         Type Of Care: " & vForText
            Else
                If vApprovalId = "" Then
                    ta.FillByType(ds.CCMSEnrolments, vType)
                Else
                    ta.FillByTypeByApproval(ds.CCMSEnrolments, vType, vApprovalId)
                End If
                vForText = "Type: " & vType & "         Type Of Care: " & vForText
            End If

        End Using
        processEnrollmentssTable(ds.CCMSEnrolments)
        Dim rpt As New crtCCMSEnrollments
        rpt.SetDataSource(ds)
        rpt.DataDefinition.FormulaFields("CenterName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        rpt.DataDefinition.FormulaFields("ForType").Text = "'" & vForText & "'"
        Dim frm As New frmReportsViewer(rpt, "CCMS Enrolments By Type")
        frm.Show()
    End Sub

    ''' <summary>
    ''' Same as PrintByType but filters on status, treating "all" in any casing or blank as no
    ''' filter.
    ''' </summary>
    Private Sub PrintByStatus(vApprovalId As String, vForText As String)
        Dim ds As New dsCCMSEnrollments
        Dim vStatus As String = cmbStatus.Text
        Using conn As New MySqlConnection(gblConnectionString)
            Dim ta As New dsCCMSEnrollmentsTableAdapters.CCMSEnrolmentsTableAdapter
            ta.Connection = conn
            If UCase(vStatus) = "ALL" OrElse vStatus = "" Then
                If vApprovalId = "" Then
                    ta.Fill(ds.CCMSEnrolments)
                Else
                    ta.FillByApprovalID(ds.CCMSEnrolments, vApprovalId)
                End If
                vForText = "Status: All         Type Of Care: " & vForText
            Else
                If vApprovalId = "" Then
                    ta.FillByStatus(ds.CCMSEnrolments, vStatus)
                Else
                    ta.FillByStatusByApproval(ds.CCMSEnrolments, vStatus, vApprovalId)
                End If
                vForText = "Status: " & vStatus & vForText & "         Type Of Care: " & vForText
            End If
        End Using
        processEnrollmentssTable(ds.CCMSEnrolments)
        Dim rpt As New crtCCMSEnrollments
        rpt.SetDataSource(ds)
        rpt.DataDefinition.FormulaFields("CenterName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        rpt.DataDefinition.FormulaFields("ForType").Text = "'" & vForText & "'"
        Dim frm As New frmReportsViewer(rpt, "CCMS Enrolments By Status")
        frm.Show()
    End Sub

    ''' <summary>
    ''' Each row gets derived display values. For OSHC centres, TypeOfCare is set from the matching
    ''' service approval ID, and unmatched rows keep their stored value. The ccbType suffix selects
    ''' per-type columns, for example "ExtendedHoursReasonASC".
    ''' </summary>
    Private Sub processEnrollmentssTable(enrollDataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable)
        For Each enrollTableRow As dsCCMSEnrollments.CCMSEnrolmentsRow In enrollDataTable
            If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
                If Not enrollTableRow.IsCCBApprovalIDNull Then
                    ' Matching is first-wins in BSC, ASC, VAC order, so if two service IDs were
                    ' equal the earlier care type would be chosen.
                    If enrollTableRow.CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDBSC Then
                        enrollTableRow.TypeOfCare = "BSC"
                    ElseIf enrollTableRow.CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDASC Then
                        enrollTableRow.TypeOfCare = "ASC"
                    ElseIf enrollTableRow.CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDVAC Then
                        enrollTableRow.TypeOfCare = "VAC"
                    End If
                End If
            End If
            ' This second match runs for every centre type and adds LDC and OCC, because it only
            ' picks column names and does not set TypeOfCare.
            Dim ccbType As String = ""
            If Not enrollTableRow.IsCCBApprovalIDNull Then
                If enrollTableRow.CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDBSC Then
                    ccbType = "BSC"
                ElseIf enrollTableRow.CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDASC Then
                    ccbType = "ASC"
                ElseIf enrollTableRow.CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDVAC Then
                    ccbType = "VAC"
                ElseIf enrollTableRow.CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDLDC Then
                    ccbType = "LDC"
                ElseIf enrollTableRow.CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDOCC Then
                    ccbType = "OCC"
                End If
                Dim ccbSpecial As String = ""
                If ccbType <> "" Then
                    ' A null CCBType is set to empty first so the suffix can be appended.
                    If enrollTableRow.IsCCBTypeNull Then enrollTableRow.CCBType = ""
                    If Not enrollTableRow.IsNull("ExtendedHoursReason" & ccbType) AndAlso enrollTableRow.Item("ExtendedHoursReason" & ccbType) > 0 Then
                        ccbSpecial = " (EXC)"
                    End If
                    ' The special-reason check comes after the extended-hours check, so when both
                    ' reasons are above zero "(SCCB)" replaces "(EXC)". Example: ASC row with
                    ' ExtendedHoursReasonASC 2 and CCBSpecialReasonASC 1 ends with " (SCCB)".
                    If Not enrollTableRow.IsNull("CCBSpecialReason" & ccbType) AndAlso enrollTableRow.Item("CCBSpecialReason" & ccbType) > 0 Then
                        ccbSpecial = " (SCCB)"
                    End If
                    enrollTableRow.CCBType &= ccbSpecial
                End If
            End If
            ' Full names are rebuilt on every row as first name, one space, surname.
            enrollTableRow.ChildFullName = enrollTableRow.Child_FirstName & " " & enrollTableRow.Child_Surname
            enrollTableRow.GuardianFullName = enrollTableRow.Families_GuardiansFirstname & " " & enrollTableRow.Families_GuardiansSurname
        Next
    End Sub

    ''' <summary>
    ''' The three selectors are disabled while the checkbox is ticked because print ignores them in
    ''' that case.
    ''' </summary>
    Private Sub chkNotEnrolled_CheckedChanged(sender As Object, e As EventArgs) Handles chkNotEnrolled.CheckedChanged
        cmbType.Enabled = Not chkNotEnrolled.Checked
        cmbStatus.Enabled = Not chkNotEnrolled.Checked
        cmbTypeOfCare.Enabled = Not chkNotEnrolled.Checked
    End Sub

    ''' <summary>
    ''' This handler runs inside MyBase.OnLoad, so it fires before the care-type setup in the OnLoad
    ''' override.
    ''' </summary>
    Private Sub frmCCMSEnrollments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class

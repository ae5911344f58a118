''' <summary>
''' Lets the user type a year-week code, shows the seven days that week spans, and on Start opens a
''' form for each checked report as a child of frmMDIParent. SelectedWeek is the shared state: only
''' the text-change handler sets it and butStart_Click reads it, so any short or rejected entry
''' leaves it empty for the forms that receive it.
''' </summary>
Public Class frmAutoReports
    Private SelectedWeek As String
    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        Dim OutputDate As Date
        ' Cleared first so that a rejected or unfinished entry leaves no earlier week in place.
        SelectedWeek = ""
        ' Entries of three characters or fewer are not checked and raise no message.
        If txtWeekNo.Text.Length > 3 Then
            If clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) = False Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If
            OutputDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
            ' The label runs from the start date to six days after it, a seven-day span.
            lblWeekEndingDate.Text = OutputDate & " - " & DateAdd(DateInterval.Day, 6, OutputDate)
            SelectedWeek = txtWeekNo.Text
        End If
    End Sub

    Private Sub butStart_Click(sender As Object, e As EventArgs) Handles butStart.Click
        If chkBookingReport.Checked Then
            Dim RollSelection As New frmRollReportSelection(True, SelectedWeek, "Bookings")
            RollSelection.MdiParent = frmMDIParent
            RollSelection.Show()
            ' DoEvents lets the bookings form handle pending messages before the next form is
            ' created.
            System.Windows.Forms.Application.DoEvents()
        End If
        If chkTeachersRoll.Checked Then
            Dim RollSelection As New frmRollReportSelection(True, SelectedWeek, "TeachersRoll")
            RollSelection.MdiParent = frmMDIParent
            RollSelection.Show()
        End If
        If chkBirthdayReportByAge.Checked Then
            ' This form gets no week, so it opens the same way whether or not a week was accepted.
            Dim BirthdayReport As New FrmBirthdayListSelection()
            BirthdayReport.MdiParent = frmMDIParent
            BirthdayReport.Show()
        End If
        If chkChildandGuardian.Checked Then
            Dim ChildandGuardian As New frmChildrenAndGuardian(True, SelectedWeek)
            ChildandGuardian.MdiParent = frmMDIParent
            ChildandGuardian.Show()
        End If
        If chkEmergencyList.Checked Then
            Dim EmergencyList As New frmEmergencyReport(True, SelectedWeek)
            EmergencyList.MdiParent = frmMDIParent
            EmergencyList.Show()
        End If
    End Sub

    Private Sub frmAutoReports_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class

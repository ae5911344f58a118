Public Class frmISSViewer
    Private Sub frmISSViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both detail tables are loaded whole here; selecting a case only filters them in memory,
        ' so new data needs a refill.
        Me.ISCasePaymentTypeViewerTableAdapter.Fill(Me.DsISS.ISCasePaymentTypeViewer)
        Me.ISCaseDaysViewerTableAdapter.Fill(Me.DsISS.ISCaseDaysViewer)
        dgvCaseDetails.AutoGenerateColumns = False ' May be required to prevent double up 

        Me.ISCaseViewerTableAdapter.Fill(Me.DsISS.ISCaseViewer)
        ' Set after the fill, so the first approved case becomes the current row read below.
        BindingSourceCaseID.Filter = "Status = 'Approved' " 'Show only approved cases

        ' CurrentRow is Nothing when no approved case exists, and FilterCaseDetails then empties both
        ' detail grids rather than showing rows for every case.
        FilterCaseDetails()

        'Format datagridview
        dgvCaseHours.Width = 350
        dgvSupportHours.Width = 500
    End Sub

    Private Sub butAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAll.Click
        ' The caption doubles as the toggle state, so both captions must match these literals
        ' exactly.
        If butAll.Text = "Show All" Then
            BindingSourceCaseID.Filter = "" 'Show all cases 
            butAll.Text = "Approved Only"
        Else
            BindingSourceCaseID.Filter = "Status = 'Approved' " 'Show only approved cases
            butAll.Text = "Show All"
        End If
        FilterCaseDetails()
    End Sub

    Private Sub dgvCaseDetails_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvCaseDetails.CurrentCellChanged
        FilterCaseDetails()
    End Sub

    Private Sub FilterCaseDetails()
        Try
            Dim CaseID As String = dgvCaseDetails.CurrentRow.Cells("ISCaseID").Value
            Dim EnrolmentID As String = dgvCaseDetails.CurrentRow.Cells("EnrolmentID").Value

            ISCaseDaysViewerBindingSource.Filter = "ISCaseID = '" & CaseID & "' and FACSIAEnrolmentID = '" & EnrolmentID & "'"
            ISCasePaymentTypeViewerBindingSource.Filter = "ISCaseID = '" & CaseID & "' and FACSIAEnrolmentID = '" & EnrolmentID & "'"
        Catch ex As Exception
            ISCaseDaysViewerBindingSource.Filter = "1 = 0"
            ISCasePaymentTypeViewerBindingSource.Filter = "1 = 0"
        End Try
    End Sub

    Private Sub dgvCases_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCaseDetails.CellContentClick
        Dim CaseID As String = dgvCaseDetails.CurrentRow.Cells("ISCaseID").Value
        Dim EnrolmentID As String = dgvCaseDetails.CurrentRow.Cells("EnrolmentID").Value

        ' Both grids must use the same case and enrolment pair to stay in step.
        ISCaseDaysViewerBindingSource.Filter = "ISCaseID = '" & CaseID & "' and FACSIAEnrolmentID = '" & EnrolmentID & "'" 'Show cases based on CaseID and FACSIA Enrolment ID from dgvCases
        ISCasePaymentTypeViewerBindingSource.Filter = "ISCaseID = '" & CaseID & "' and FACSIAEnrolmentID = '" & EnrolmentID & "'" 'Show cases based on CaseID and FACSIA Enrolment ID from dgvCases

    End Sub

    Private Sub FillByToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.ISCaseViewerTableAdapter.Fill(Me.DsISS.ISCaseViewer)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub
End Class

''' <summary>
''' Uploads one child's bookings of one week to the kiosk server, as frmKioskUpload does for the
''' whole week.
''' </summary>
Public Class frmKioskSingleUpdate

    Private Sub frmKioskSingleUpdate_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboChild.DisplayMember = "ChildName"
        cboChild.ValueMember = "ChildrenGuid"
        cboChild.DataSource = gblDBConnector.GetDataTable("Select ChildrenGuid, concat(Surname, ', ', FirstName) as ChildName From Children Where Visible = True Order By Surname, FirstName")
        txtYearWeek.Text = clsCentreDetails.CentreYearWeek
    End Sub

    Private Async Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        If cboChild.SelectedValue Is Nothing OrElse Not clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then
            Me.ShowErrorMessage("Please choose a child and a valid week (YYWW).", "Single Update")
            Exit Sub
        End If
        btnUpload.Enabled = False
        lstLog.Items.Clear()
        Try
            Await frmKioskUpload.UploadWeekAsync(frmKioskUpload.NewKioskClient(), txtYearWeek.Text, $"{cboChild.SelectedValue}", Sub(message) lstLog.Items.Add(message))
        Catch ex As Exception
            lstLog.Items.Add($"Upload failed: {ex.Message}")
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            btnUpload.Enabled = True
        End Try
    End Sub
End Class

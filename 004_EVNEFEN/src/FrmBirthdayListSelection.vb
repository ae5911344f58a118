''' <summary>
''' Collects birthday-list options, hands them to a BirthdayListReport, and then shows the result in
''' a report viewer or exports it. OnLoad fills the class list from the Classifications table. The
''' radio-button handlers enable or clear the class list, week number and page-break controls to
''' suit the chosen mode. One click handler serves both the print and export buttons and checks the
''' inputs for the chosen mode before building the report.
''' </summary>
Public Class FrmBirthdayListSelection
    Dim ds As New DataSet
    ''' <summary>
    ''' Reset on each click from the caption of the button that raised it; True sends the report to
    ''' CreateReport(True) instead of the viewer.
    ''' </summary>
    Dim ExportToExcelSpreadsheet = False

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' The export button appears only when the uppercased login password equals this fixed
        ' value; any other login can only print.
        butExport.Visible = UCase(clsCentreDetails.KMLoginPassword) = "EXPORT_PASSWORD_PLACEHOLDER"
        ' Only class-type classifications are loaded, sorted by name so the list box shows them
        ' alphabetically.
        Dim DT As DataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.ClassType & "  order by Name")
        DT.TableName = "Class"

        ds.Tables.Add(DT)

        lbClasses.DataSource = DT
        lbClasses.DisplayMember = "Name"
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click, butExport.Click
        ' Both buttons share this handler; a sender captioned "Export" exports, and any other
        ' caption prints.
        ExportToExcelSpreadsheet = sender.text = "Export"
        Dim RPT As New BirthdayListReport

        lblPrintingReport.Visible = True
        ' Lets the label repaint before report building blocks the UI thread.
        Application.DoEvents()

        RPT.PrintByClass = rdoBookedWeek.Checked
        RPT.PrintByAgeGroup = rdoAgeGroup.Checked
        RPT.PrintAllChildren = rdoAllChildren.Checked

        If rdoBookedWeek.Checked = True Then

            For Each item As DataRowView In lbClasses.SelectedItems
                RPT.SelectedClasses.Add(item("ClassificationsGuid"))
            Next
            RPT.SelectedWeekNo = txtWeekNo.Text


            ' The trimmed week number must be exactly four characters, so "2315" passes and "315"
            ' fails; the label is hidden again before leaving.
            If Trim(txtWeekNo.Text).Length <> 4 Then
                MsgBox("Must select a valid week no")
                Me.lblPrintingReport.Visible = False
                Exit Sub
            End If


            If RPT.SelectedClasses.Count = 0 Then
                MsgBox("Must select at least 1 class")
                Me.lblPrintingReport.Visible = False
                Exit Sub
            End If

        End If

        RPT.ActiveOnly = True
        RPT.ChildBirthdayWithinWeek = chkChildrenBooked.Checked
        RPT.PageBreak = chkPageBreak.Checked
        If rdoAge.Checked Then
            RPT.OrderBy = ReportOrderByEnum.Age
        Else
            RPT.OrderBy = ReportOrderByEnum.Name
        End If

        If rdoAgeGroup.Checked Then
            RPT.PrintByAgeGroup = True
            RPT.SelectedWeekNo = txtWeekNo.Text
            If Trim(txtWeekNo.Text).Length <> 4 Then
                MsgBox("Must select a valid week no")
                Me.lblPrintingReport.Visible = False
                Exit Sub
            End If
        End If

        ' The as-at date is used only when the box is ticked and the picker holds a date later
        ' than the default Date value.
        If Me.chkPrintAgeAsAt.Checked And Me.dtpAsAt.Value > CDate(Nothing) Then
            RPT.AsAtDate = dtpAsAt.Value
            RPT.chkAsAt = True
        End If

        If ExportToExcelSpreadsheet Then
            ' Export leaves the label showing "Export Complete" and skips the viewer.
            RPT.CreateReport(True)
            lblPrintingReport.Text = "Export Complete"
            Exit Sub
        Else
            Try
                RPT.CreateReport(False)
                Dim FRM As frmReportsViewer = New frmReportsViewer(RPT.Rpt, "Birthday List")
                FRM.ShowDialog()
                FRM.Dispose()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

        Me.lblPrintingReport.Visible = False

    End Sub

    Private Sub rdoAllChildren_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAllChildren.CheckedChanged
        lbClasses.Enabled = Not rdoAllChildren.Checked
        lblClasses.Enabled = Not rdoAllChildren.Checked
        ' Any change of this radio clears the booked-children filter; the week text is blanked
        ' only when all children is selected.
        chkChildrenBooked.Checked = False
        txtWeekNo.Text = IIf(rdoAllChildren.Checked, "", txtWeekNo.Text)
        chkChildrenBooked.Enabled = Not rdoAllChildren.Checked
        txtWeekNo.Enabled = Not rdoAllChildren.Checked
        chkPageBreak.Enabled = False
    End Sub


    Private Sub rdoBookedWeek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoBookedWeek.CheckedChanged

        lblWeekNo.Enabled = Not rdoAllChildren.Checked
        chkPageBreak.Enabled = True

    End Sub

    Private Sub rdoAgeGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAgeGroup.CheckedChanged
        lblWeekNo.Enabled = rdoAgeGroup.Checked
        txtWeekNo.Enabled = Not rdoAllChildren.Checked
        ' Age-group mode uses a week number but no classes, so the class list is disabled.
        lbClasses.Enabled = Not rdoAgeGroup.Checked
        lblClasses.Enabled = Not rdoAgeGroup.Checked
        chkPageBreak.Enabled = True
    End Sub

    Private Sub chkPrintAgeAsAt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrintAgeAsAt.CheckedChanged
        dtpAsAt.Visible = chkPrintAgeAsAt.Checked
    End Sub
End Class

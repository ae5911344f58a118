''' <summary>
''' Lists children whose last enrolment update matches the form's filters and prints the listed
''' rows. The refresh handler joins three string fragments, strips the trailing " and", and appends
''' the result to a query over visible Children rows. The no-date checkbox changes one fragment and
''' re-runs refresh, so the filter fields are state shared between handlers. Printing copies
''' whatever the grid shows into a report table.
''' </summary>
Public Class frmEnrolmentsLastUpdated


    Dim ActiveFilter As String = " "
    Dim DateFilter As String = " "
    ''' <summary>
    ''' Each fragment is either a single space or ends in " and", so the joined fragments need
    ''' exactly that trailing " and" removed.
    ''' </summary>
    Dim NoDateFilter As String = " Not EnrolmentLastUpdated IS Null and"
    Dim NewFilter As String = " Not EnrolmentLastUpdated IS Null"
    Private dtChildrenDisplay As DataTable

    Private Sub frmVerificationList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub chkActiveOnly_CheckedChanged(sender As Object, e As EventArgs)
        ActiveFilter = " Visible = True and"
        NewFilter = RTrim(ActiveFilter & DateFilter & NoDateFilter)
        'get rid of extra AND at the end
        If Len(NewFilter) > 3 Then
            NewFilter = Mid(NewFilter, 1, Len(NewFilter) - 4)
        End If
        ChildrenDisplayBindingSource.Filter = NewFilter

    End Sub

    Private Sub butRefresh_Click(sender As Object, e As EventArgs) Handles butRefresh.Click
        If DateCheck(txtStartDate.Text) > DateTime.MinValue And DateCheck(txtStartDate.Text) < DateTime.MaxValue Then
            DateFilter = " EnrolmentLastUpdated < " & SqlDate(DateCheck(txtStartDate.Text)) & " and"
            ' A usable date hides the no-date option, while any other entry shows it and drops the
            ' date condition.
            chkNoDate.Visible = False
        Else
            chkNoDate.Visible = True
            DateFilter = " "
        End If

        NewFilter = RTrim(ActiveFilter & DateFilter & NoDateFilter)
        'get rid of extra AND at the end
        If Len(NewFilter) > 3 Then
            NewFilter = Mid(NewFilter, 1, Len(NewFilter) - 4)
        End If

        ' An empty filter adds nothing, so only the Visible condition applies.
        dtChildrenDisplay = GblDBConnector.GetDatatable(String.Format("SELECT Children.ID, Children.Surname, Children.FirstName, Children.Visible, Children.DOB, Children.EnrolmentLastUpdated, Children.childrenguid
                                                         FROM Children 
                                                         WHERE Children.Visible = True 
                                                         {0}", If(NewFilter = "", "", "and " & NewFilter)))
        DataGridView1.DataSource = dtChildrenDisplay

    End Sub

    Private Sub chkNoDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkNoDate.CheckedChanged
        If chkNoDate.Checked Then
            NoDateFilter = " "
        Else
            NoDateFilter = " Not EnrolmentLastUpdated IS Null and"
        End If
        ' Rebuilds the filter from the changed fragment and reloads the grid.
        butRefresh_Click(sender, e)

    End Sub

    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click
        Dim ReportDoc As New crtEnrolmentsLastUpdated
        Dim ReportChildren As New dsReportListings.ChildrenDisplayDataTable
        Dim tempRow As dsReportListings.ChildrenDisplayRow
        Dim TempDataset As New DataSet
        Dim rowView As DataRowView

        ' Copies the four printed columns of each shown row into a fresh typed table.
        For Each row As DataGridViewRow In DataGridView1.Rows
            rowView = DirectCast(row.DataBoundItem, DataRowView)

            tempRow = CType(ReportChildren.NewRow, dsReportListings.ChildrenDisplayRow)

            tempRow.Item("FirstName") = rowView.Item("Firstname")
            tempRow.Item("Surname") = rowView.Item("Surname")
            tempRow.Item("DOB") = rowView.Item("DOB")
            tempRow.Item("EnrolmentLastUpdated") = rowView.Item("EnrolmentLastUpdated")
            ReportChildren.Rows.Add(tempRow)
        Next

        TempDataset.Tables.Add(ReportChildren)

        ReportDoc.SetDataSource(TempDataset)

        Dim viewer As New frmReportsViewer(ReportDoc, "Verification Listing")
        viewer.Show()
    End Sub

End Class

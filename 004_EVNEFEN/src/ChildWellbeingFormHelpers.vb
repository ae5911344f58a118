''' <summary>
''' Helpers for picking a child that has a CWA or PEA enrolment: one query builds the lookup table,
''' and a dialog shows it and passes the chosen row to a callback. The table from
''' LoadChildrenLookupTableWithEnrolmentId is meant for ShowChildrenLookupDialog, whose extra grid
''' columns bind to its Firstname, EnrolmentId and arrangementType fields.
''' </summary>
Public MustInherit Class ChildWellbeingFormHelpers

    Public Shared Function LoadChildrenLookupTableWithEnrolmentId() As DataTable

        Dim strfind As DataTable

        Dim strSelect As String

        ' Keeps visible children with an active CWA or PEA enrolment that can be identified either
        ' by a CRN plus date of birth or by a non-empty EnrolmentId. A child with several such
        ' enrolments appears once per enrolment.
        strSelect = "Select concat_ws(' ',c.Surname, c.FirstName) as ChildName, c.Surname, c.Firstname, c.CRN, c.DOB, c.ChildrenGuid " &
                    ", e.EnrolmentId, e.arrangementType, e.arrangementStartDate, e.latestStatus
                        From Children as c 
	                        Inner Join CCSEnrolments as e On c.ChildrenGuid = e.ChildGuid
                        Where c.Visible = True 
                                And e.arrangementType In ('CWA', 'PEA')
                                And e.IsInactiveInKm = False
                                And (
                                       (IF(c.CRN is null, 0, length(c.CRN)) > 0 And c.DOB is not null)
                                        Or IF(e.EnrolmentId is null, 0, length(e.EnrolmentId)) > 0
                                    )
                        Order by c.Surname, c.FirstName"

        strfind = gblDBConnector.GetDataTable(strSelect)

        Return strfind
    End Function

    Public Shared Sub ShowChildrenLookupDialog(ByVal dtChildren As DataTable, callback As Action(Of DataRow))

        ' When either argument is missing, no dialog is shown and the callback is never called.
        If (dtChildren Is Nothing Or callback Is Nothing) Then
            Return
        End If

        Using frm = New frmLookupSingle("Children Lookup", dtChildren, "Surname", "Surname", "ChildrenGuid", gblChildGuid)

            ' These columns are added by hand and bound through DataPropertyName to fields of the
            ' lookup query, so renaming those query aliases would leave the columns empty.
            frm.DataGridView1.Columns.Add("Firstname", "Firstname")
            frm.DataGridView1.Columns.Add("EnrolmentId", "EnrolmentId")
            frm.DataGridView1.Columns.Add("arrangementType", "Enrolment Type")

            frm.DataGridView1.Columns("Firstname").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            frm.DataGridView1.Columns("Firstname").DataPropertyName = "Firstname"
            frm.DataGridView1.Columns("EnrolmentId").DataPropertyName = "EnrolmentId"
            frm.DataGridView1.Columns("arrangementType").DataPropertyName = "arrangementType"

            ' The callback runs on Closed, before ShowDialog returns and before the Using block
            ' disposes the form, so it receives whatever SelectedRow holds however the dialog was
            ' closed.
            AddHandler frm.Closed, Sub(sender As Object, args As EventArgs)
                                       callback(frm.SelectedRow)
                                   End Sub
            frm.ShowDialog()
        End Using
    End Sub
End Class

Imports EVNEFEN

Public Class GridTests
    ' The grid stand-in draws through a DataGridView: editing one of its cells is the user's edit.
    Private Shared Function ViewOf(grid As Control) As DataGridView
        Return grid.Controls.OfType(Of DataGridView)().Single()
    End Function

    <Fact>
    Public Sub EditingTheFormTimeOfASavedBookingWritesTheRowAndMarksItForUpdate()
        Using form As New frmExcursionsByChild()
            Dim bookings As New DataTable("ExistingBookingsTable")
            bookings.Columns.Add("ID", GetType(Integer))
            bookings.Columns.Add("BookingFormReceivedOnTime", GetType(Date))
            bookings.Columns.Add("RowStatus", GetType(String))
            bookings.Rows.Add(7, #8:00:00 AM#, "Existing")
            bookings.Rows.Add(0, #8:00:00 AM#, "New")
            form.gridexBookings.DataSource = bookings

            Dim view = ViewOf(form.gridexBookings)
            Assert.Equal(2, form.gridexBookings.RowCount)
            Assert.Equal("Existing", form.gridexBookings.GetRow(0).Cells("RowStatus").Text)
            Assert.Equal("RowStatus", view.Columns(2).HeaderText)

            Dim changed As New List(Of String)
            AddHandler form.gridexBookings.CellValueChanged, Sub(s, e) changed.Add(e.Column.Key)
            For Each i In {0, 1}
                view.CurrentCell = view(1, i)
                view.CurrentCell.Value = #9:30:00 AM#
            Next

            Assert.Equal({"BookingFormReceivedOnTime", "BookingFormReceivedOnTime"}, changed)
            Assert.Equal(#9:30:00 AM#, bookings.Rows(0)("BookingFormReceivedOnTime"))
            ' Only the row already saved (ID above 0) is marked for update by the form.
            Assert.Equal("Existing-Update", bookings.Rows(0)("RowStatus"))
            Assert.Equal("New", bookings.Rows(1)("RowStatus"))
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingACaseShowsOnlyItsCareHours()
        Using form As New frmISCasesViewer()
            Dim ds As New DataSet()
            Dim cases = ds.Tables.Add("ISCases")
            cases.Columns.Add("ISCaseId", GetType(String))
            cases.Rows.Add("C1")
            cases.Rows.Add("C2")
            Dim hours = ds.Tables.Add("ISCareHours")
            hours.Columns.Add("ISCaseId", GetType(String))
            hours.Columns.Add("Hours", GetType(Decimal))
            hours.Rows.Add("C1", 3D)
            hours.Rows.Add("C2", 4D)
            hours.Rows.Add("C2", 5D)
            ds.Tables.Add("ISCasePayments").Columns.Add("ISCaseId", GetType(String))
            form.grdCareHours.SetDataBinding(ds, "ISCareHours")
            form.grdSupportHours.SetDataBinding(ds, "ISCasePayments")
            Assert.Equal(3, form.grdCareHours.RowCount)

            ' Binding the cases makes the first one current; the user then picks the second.
            form.grdCases.SetDataBinding(ds, "ISCases")
            Assert.Equal({3D}, form.grdCareHours.GetRows().Select(Function(r) CDec(r.Cells("Hours").Value)))
            form.grdCases.Row = 1

            Assert.Equal({4D, 5D}, form.grdCareHours.GetRows().Select(Function(r) CDec(r.Cells("Hours").Value)))
            Assert.Equal(2, ViewOf(form.grdCareHours).RowCount)
        End Using
    End Sub
End Class

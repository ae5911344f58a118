' A dialog that has the user give a reason for each listed session before accepting. The caller
' must pass the list through SetDataSource before the form loads, because Load binds that same
' list to the grid. Edits are written into those item objects, so after OK the caller reads
' SelectedReason from its own list. OK closes the form only when every item has a non-blank
' reason.
Imports Janus.Windows.GridEX

Public Class frmCCSAttendancesReasonForLateChangeSelector
    Public Class ReasonForLateChangeItem
        Public Property EnrolmentId As String
        Public Property YearWeek As String
        Public Property SessionStartDate As Date
        Public Property ChildName As String
        Public Property TotalAmount As Decimal
        Public Property SelectedReason As String
    End Class

    Private Sub frmCCSAttendancesReasonForLateChangeSelector_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        grdSessions.DataSource = CurrentDataSource
    End Sub

    Private CurrentDataSource As List(Of ReasonForLateChangeItem)
    Public Sub SetDataSource(items As List(Of ReasonForLateChangeItem))
        CurrentDataSource = items
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Commits any cell still being edited into the bound items, so a reason typed in the
        ' active cell counts in the check below.
        grdSessions.UpdateData()

        ' An empty list passes, since All is true when there are no items.
        If CurrentDataSource.All(Function(i) Not String.IsNullOrWhiteSpace(i.SelectedReason)) Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
            Return
        End If

        MessageBox.Show("Some sessions does not have the reason for change.", "Validation error",
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnApplyToSelection_Click(sender As Object, e As EventArgs) Handles btnApplyToSelection.Click
        For Each item As GridEXSelectedItem In grdSessions.SelectedItems
            ' Group headers and other non-record rows have no bound item to cast, so they are
            ' skipped.
            If item.RowType = RowType.Record Then
                Dim dataRow = DirectCast(item.GetRow.DataRow, ReasonForLateChangeItem)
                dataRow.SelectedReason = txtReason.Text
            End If
        Next
        ' Redraws the grid so the values written straight to the objects appear.
        grdSessions.Refetch()
    End Sub

    Private Sub btnToggleSelection_Click(sender As Object, e As EventArgs) Handles btnToggleSelection.Click
        ' Tag holds the next action: True selects every data row, False only clears the selection,
        ' and it flips after each click. CBool of an unset Tag gives False, so then the first
        ' click only clears.
        Dim isSelecting As Boolean = CBool(btnToggleSelection.Tag)

        grdSessions.SelectedItems.Clear()
        If isSelecting Then
            For Each row As GridEXRow In grdSessions.GetDataRows()
                grdSessions.SelectedItems.Add(row.Position)
            Next
        End If
        btnToggleSelection.Tag = Not isSelecting
    End Sub
End Class

' A modal dialog in which the user picks a reason for change for each listed session before
' confirming. The caller passes the rows through SetDataSource before the form loads, and Load
' binds the grid to that same list. Grid edits and the apply button both write SelectedReason
' straight onto those item objects. OK closes the dialog only once every row has a non-blank
' reason.
Imports System.Collections.Generic

Public Class frmCCSAttendancesReasonForChangeSelector

    Public Class ReasonForChangeItem
        Public Property EnrolmentId As String
        Public Property YearWeek As String
        Public Property SessionStartDate As Date
        Public Property ChildName As String
        Public Property TotalAmount As Decimal
        Public Property SelectedReason As String
    End Class

    ''' <summary>
    ''' Must be set before Load and before OK, since both use it without a null check.
    ''' </summary>
    Private CurrentDataSource As List(Of ReasonForChangeItem)

    Private Sub frmCCSAttendancesReasonForChangeSelector_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitUI()
        LoadGrid()
    End Sub


#Region "Methods"

    Private Sub InitUI()
        ' Setup reason for change dropdown list
        Dim _dt As DataTable = VALLANOR.CCS.Client.Constants.CCSConstants.SessionReport.ReasonsForChange.AllSelectable.ToDataTable()

        ' The grid's reason dropdown and the combo box share one table of selectable reasons.
        Me.grdSessions.DropDowns("ddReasons").DataSource = _dt

        With Me.cbxReasons
            .ValueMember = "Key"
            .DisplayMember = "Value"
            .DataSource = _dt
        End With
    End Sub


    Private Sub LoadGrid()
        Me.grdSessions.DataSource = CurrentDataSource
    End Sub

    Public Sub SetDataSource(ByVal items As List(Of ReasonForChangeItem))
        CurrentDataSource = items
    End Sub

#End Region

#Region "Event handlers"

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Commits any pending cell edit to its bound item so the check below sees the latest
        ' reason.
        Me.grdSessions.UpdateData()

        ' Whitespace-only reasons count as missing; an empty list passes, since All returns True.
        If CurrentDataSource.All(Function(i) (Not String.IsNullOrWhiteSpace(i.SelectedReason))) Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show("Some sessions does not have the reason for change.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnApplyToSelection_Click(sender As Object, e As EventArgs) Handles btnApplyToSelection.Click

        For Each sItem As Janus.Windows.GridEX.GridEXSelectedItem In Me.grdSessions.SelectedItems
            ' Only record rows are changed; other row types are skipped.
            If sItem.RowType = Janus.Windows.GridEX.RowType.Record Then
                CType(sItem.GetRow.DataRow, ReasonForChangeItem).SelectedReason = CStr(Me.cbxReasons.SelectedValue)
            End If
        Next
        Me.grdSessions.Refetch()
    End Sub

    Private Sub btnToggleSelection_Click(sender As Object, e As EventArgs) Handles btnToggleSelection.Click
        ' Tag holds the toggle state: True selects every data row, False only clears, and it flips
        ' each click. An unset Tag gives False, so the first click just clears.
        Dim isSelect As Boolean = CBool(btnToggleSelection.Tag)
        Me.grdSessions.SelectedItems.Clear()
        If isSelect Then
            For Each _grdRow As Janus.Windows.GridEX.GridEXRow In Me.grdSessions.GetDataRows
                Me.grdSessions.SelectedItems.Add(_grdRow.Position)
            Next
        End If
        btnToggleSelection.Tag = Not isSelect
    End Sub

#End Region

End Class

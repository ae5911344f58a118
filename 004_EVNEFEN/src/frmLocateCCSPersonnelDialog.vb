' Lets the user choose a CCS personnel record to link. On load, the CCS client is resolved from
' the service provider, and once the form is shown, personnel with their roles are fetched on a
' background thread. The records are grouped by person into grid rows, with control updates sent
' back through Invoke. Double-clicking a row and confirming sets SelectedPersonnel from the
' fetched list and closes the dialog with OK.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.AccountManagement.Personnel
Imports Microsoft.Extensions.DependencyInjection
Imports System.Windows.Threading
Public Class frmLocateCCSPersonnelDialog
    Private loadFormDispatcher As DispatcherTimer

    Private _ccsClient As ICCSClient
    ''' <summary>
    ''' Set only through its backing field on a confirmed double-click, and left as Nothing if the
    ''' dialog closes any other way.
    ''' </summary>
    Public ReadOnly Property SelectedPersonnel As CCSPersonnel

    ''' <summary>
    ''' Replaced by the fetch and searched by the double-click handler to find the chosen person.
    ''' </summary>
    Private allPersonnels As New List(Of CCSPersonnel)

    Private Sub frmLocateCCSPersonnelDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()


        Me.RunOnLoaded(
            Sub()
                ' The fetch runs off the UI thread, which is why LoadCCSUsers changes controls
                ' only through Invoke.
                Task.Run(Sub() LoadCCSUsers())
            End Sub)
    End Sub

    Private Function CreateUsersTableFromPersonnelResponse(personnels As List(Of CCSPersonnel)) As DataTable
        Dim usersTable As New DataTable()

        usersTable.Columns.Add("Name")
        usersTable.Columns.Add("PersonnelId")
        usersTable.Columns.Add("Roles")

        ' Two records with the same PersonId and roles A and B give one row with Roles "A,B", with
        ' the name taken from the first record.
        For Each personGroup In personnels.GroupBy(Function(item) item.PersonId)
            Dim person = personGroup.FirstOrDefault()
            Dim newRow = usersTable.NewRow()
            newRow("Name") = $"{person.LastName}, {person.FirstName}"

            newRow("PersonnelId") = person.PersonId
            newRow("Roles") = String.Join(",", personGroup.SelectMany(Function(t) t.Roles).Select(Function(t) t.Type))

            usersTable.Rows.Add(newRow)
        Next

        Return usersTable
    End Function

    Private Sub dgvUsers_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) _
        Handles dgvUsers.CellMouseDoubleClick

        ' Clicks on the header row arrive with a RowIndex of -1.
        If e.RowIndex < 0 Then Exit Sub

        Dim selectedItem = CType(dgvUsers.Rows(e.RowIndex).DataBoundItem, DataRowView)
        Dim fullName = selectedItem("Name")
        Dim personnelId = $"{selectedItem("PersonnelId")}"

        If MessageBox.Show($"Do you with to link the personnel {fullName}, id {personnelId} to the DordaNia user?",
                           "Confirmation",
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Set before Close so the caller receives OK.
            Me.DialogResult = DialogResult.OK

            _selectedPersonnel = allPersonnels.FirstOrDefault(Function(d) d.PersonId = personnelId)

            Me.Close()
        End If
    End Sub

    Private Async Sub LoadCCSUsers()
        Me.Invoke(New MethodInvoker(
            Sub()
                dgvUsers.Enabled = False
                Me.UseWaitCursor = True
            End Sub))

        Try
            Dim options = FluentExpandOptions.Create()
            ' Roles are expanded so that each record comes back with the roles that fill the Roles
            ' column.
            options.To("Roles")

            allPersonnels = (Await _ccsClient.
                AccountManagement.
                GetPersonnelAsync(options)).
                ToList()

            ' An empty result shows a message and closes the dialog without a selection.
            If allPersonnels.Count = 0 Then
                MessageBox.Show("There isn't any record for this provider/service.")
                Me.Invoke(New MethodInvoker(Sub() Me.Close()))
                Exit Sub
            End If

            Dim userTable = CreateUsersTableFromPersonnelResponse(allPersonnels)
            Me.Invoke(New MethodInvoker(
                Sub()
                    ' Only the columns already defined on the grid are shown, not one for every
                    ' column of the table.
                    dgvUsers.AutoGenerateColumns = False
                    dgvUsers.DataSource = userTable

                    dgvUsers.Enabled = True
                    Me.UseWaitCursor = False
                End Sub
            ))
        Catch ex As Exception
            ' On any failure the error is shown and the dialog closes, leaving SelectedPersonnel
            ' unset.
            Me.ShowErrorMessage(ex, "Unsuccessful")
            Me.Invoke(New MethodInvoker(
                Sub()
                    Me.Close()
                End Sub))
        End Try
    End Sub
End Class

''' <summary>
''' Lists visible families in a grid, ordered by guardian first name then surname, with a joined
''' guardian name column, and puts a placeholder "add new" row at the top.
''' </summary>
Public Class frmFamiliesList

    Dim ds As New DataSet

    Dim dt As DataTable
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        LoadData()

    End Sub

    Private Sub LoadData()
        ' Clearing first lets LoadData run again without adding a second table named Families to
        ' ds.
        ds.Tables.Clear()

        ' MySQL concat_ws skips null name parts, so a missing first name leaves no stray space.
        dt = gblDBConnector.GetDataTable("select concat_ws(' ', GuardiansSurname, GuardiansFirstName) as GuardianName, Families.* from Families where Visible = " & gblDBConnector.GetBool(True) & " order by GuardiansFirstName,GuardiansSurname")

        dt.TableName = "Families"
        ds.Tables.Add(dt)
        ' The placeholder gets a null ID because it is not a saved family, and InsertAt(0) keeps
        ' it above the sorted rows.
        Dim dr As DataRow = dt.NewRow
        dr("ID") = DBNull.Value
        dr("GuardianName") = "<<<<<<< ADD NEW >>>>>>>"
        dt.Rows.InsertAt(dr, 0)
        DataGridView1.AutoGenerateColumns = False
        DataGridView1.DataSource = dt
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick

        If DataGridView1.SelectedRows.Count > 0 Then
            Dim dr As DataRow = DirectCast(DataGridView1.SelectedRows(0).DataBoundItem, DataRowView).Row

        End If
    End Sub
End Class

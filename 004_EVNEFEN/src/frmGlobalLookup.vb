Imports MySql.Data.MySqlClient

''' <summary>
''' Finds a child by any part of the child's or a parent's name, or by CRN, across all current
''' children, and brings the children screen to the child picked.
''' </summary>
Public Class frmGlobalLookup

    Private Sub butSearch_Click(sender As Object, e As EventArgs) Handles butSearch.Click
        Dim dt As New DataTable
        Dim sql As String = "Select Children.ChildrenGuid, Children.Surname, Children.Firstname, Children.DOB, " &
            "concat_ws(' ', Families.GuardiansFirstName, Families.GuardiansSurname) as Guardian, " &
            "concat_ws(' ', Families.PartnersFirstName, Families.PartnersSurname) as Partner " &
            "From Children Left Join Families On Children.FamilyGuid = Families.FamilyGuid " &
            "Where Children.Visible = True And (Children.Surname Like @text Or Children.Firstname Like @text Or Children.CRN Like @text " &
            "Or Families.GuardiansSurname Like @text Or Families.GuardiansFirstName Like @text " &
            "Or Families.PartnersSurname Like @text Or Families.PartnersFirstName Like @text) " &
            "Order By Children.Surname, Children.Firstname"
        Using da As New MySqlDataAdapter(sql, gblConnectionString)
            da.SelectCommand.Parameters.AddWithValue("@text", "%" & txtSearch.Text.Trim & "%")
            da.Fill(dt)
        End Using
        DataGridView1.DataSource = dt
    End Sub

    Private Sub butSelect_Click(sender As Object, e As EventArgs) Handles butSelect.Click
        GoToChild()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then GoToChild()
    End Sub

    ''' <summary>
    ''' Sets the global child and asks the open children screen to show that child, as the family
    ''' screen's child buttons do.
    ''' </summary>
    Private Sub GoToChild()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim row As DataRow = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
        Guid.TryParse(row("ChildrenGuid").ToString, gblChildGuid)
        Application.OpenForms.OfType(Of frmChildren)().FirstOrDefault()?.SyncWithChildID()
        Me.Close()
    End Sub
End Class

Imports System.Runtime.CompilerServices

Module BindingSourceRelations
    ''' <summary>
    ''' Points the grids at the child rows, through the given relation, of the row now current in the
    ''' binding source. Mono keeps a grid bound to a binding source and one of its relations on the
    ''' child rows of the row that was current when it was bound, so the forms call this whenever the
    ''' binding source moves.
    ''' </summary>
    <Extension>
    Public Sub ShowChildRows(source As BindingSource, relation As String, ParamArray grids As DataGridView())
        Dim current = TryCast(source.Current, DataRowView)
        If current Is Nothing OrElse Not current.Row.Table.ChildRelations.Contains(relation) Then Return
        For Each grid In grids
            grid.DataSource = Nothing
            grid.DataMember = ""
            grid.DataSource = current.CreateChildView(relation)
        Next
    End Sub
End Module

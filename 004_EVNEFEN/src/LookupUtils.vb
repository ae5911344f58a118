Imports System.ComponentModel

Public MustInherit Class LookupUtils

    ''' <summary>
    ''' Shows a lookup to select a child.
    ''' The dialog will show the Surname and Firstname
    ''' The selected row is passed to the callback when the dialog closes
    ''' </summary>
    ''' <param name="dtChildren">DataTable holding children</param>
    ''' <param name="callback">Action receiving the selected row</param>
    Public Shared Sub ShowChildrenLookupDialog(dtChildren As DataTable, callback As Action(Of DataRow))
        ' A null table or callback returns without showing the dialog, so the callback is never
        ' called.
        If dtChildren Is Nothing OrElse callback Is Nothing Then Return
        Using dgLookup = New frmLookupSingle("Children Lookup", dtChildren, "Surname", "Surname", "ChildrenGuid", gblChildGuid)
            ' Extra grid column bound by name, so the table must have a Firstname column.
            dgLookup.DataGridView1.Columns.Add("Firstname", "Firstname")
            dgLookup.DataGridView1.Columns("Firstname").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            dgLookup.DataGridView1.Columns("Firstname").DataPropertyName = "Firstname"
            AddHandler dgLookup.Closed, Sub()
                                            ' Runs while the form is closing, before the Using
                                            ' block disposes it, so SelectedRow is still readable.
                                            callback(dgLookup.SelectedRow)
                                            ' Clears any filter left on the table's DefaultView so
                                            ' later users of the same table see every row.
                                            CType(dtChildren.DefaultView, IBindingListView).RemoveFilter()
                                        End Sub
            dgLookup.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Show children data grid as a lookup list, the selected row
    ''' is passed to the callback when the dialog closes
    ''' </summary>
    ''' <param name="dtChildren">DataTable holding children</param>
    ''' <param name="columns">Array of columns to show</param>
    ''' <param name="CallBack">Action receiving the selected row</param>
    Public Shared Sub ShowChildrenLookupDialogWithColumns(dtChildren As DataTable, columns() As String, CallBack As Action(Of DataRow))
        If dtChildren Is Nothing OrElse CallBack Is Nothing Then Return
        ' Uses ChildGuid as the key column when the table has no ChildrenGuid column.
        Using dgLookup = New frmLookupSingle("Children Lookup", dtChildren, "Surname", "Surname", If(dtChildren.Columns.Contains("ChildrenGuid"), "ChildrenGuid", "ChildGuid"), gblChildGuid)
            dgLookup.DataGridView1.Columns.Add("Firstname", "Firstname")
            dgLookup.DataGridView1.Columns("Firstname").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            dgLookup.DataGridView1.Columns("Firstname").DataPropertyName = "Firstname"
            For Each item In columns.ToListSafe
                ' Each name is the header and the bound table column, so every name must exist in
                ' the table.
                dgLookup.DataGridView1.Columns.Add(item, item)
                dgLookup.DataGridView1.Columns(item).DataPropertyName = item
            Next
            AddHandler dgLookup.Closed, Sub()
                                            CallBack(dgLookup.SelectedRow)
                                            CType(dtChildren.DefaultView, IBindingListView).RemoveFilter()
                                        End Sub
            dgLookup.ShowDialog()
        End Using
    End Sub

End Class

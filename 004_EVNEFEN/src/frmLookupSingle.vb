''' <summary>
''' Picks one row of a table the caller already holds. Typing narrows the list to rows whose search
''' column starts with the text; the row picked is read from SelectedRow in the caller's Closed
''' handler, and is Nothing when the lookup is cancelled.
''' </summary>
Public Class frmLookupSingle

    Private ReadOnly searchField As String
    Private ReadOnly keyField As String
    Private ReadOnly currentKey As Object
    ' A filter the caller set on BindingSource1 before showing (e.g. "Visible = True") stays part of
    ' every search.
    Private callerFilter As String

    Public Property SelectedRow As DataRow

    ''' <summary>
    ''' The grid starts with one column, the search column; callers add the others. The list is
    ''' sorted by sortField and opens on the row whose keyField equals currentKey.
    ''' </summary>
    Public Sub New(caption As String, table As DataTable, sortField As String, searchField As String, keyField As String, currentKey As Object)
        InitializeComponent()
        Me.Text = caption
        Me.searchField = searchField
        Me.keyField = keyField
        Me.currentKey = currentKey
        lblSearch.Text = searchField

        DataGridView1.Columns.Add(searchField, searchField)
        DataGridView1.Columns(searchField).DataPropertyName = searchField
        DataGridView1.Columns(searchField).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        BindingSource1.DataSource = table
        BindingSource1.Sort = sortField
        DataGridView1.DataSource = BindingSource1
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        callerFilter = BindingSource1.Filter
        If currentKey IsNot Nothing Then
            Dim position As Integer = BindingSource1.Find(keyField, currentKey.ToString)
            If position >= 0 Then BindingSource1.Position = position
        End If
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        Dim filter As String = ""
        If txtSearch.Text <> "" Then
            ' Brackets keep the wildcard characters * and % literal; a quote is doubled.
            Dim text As String = txtSearch.Text.Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]").Replace("'", "''")
            filter = String.Format("[{0}] Like '{1}*'", searchField, text)
        End If
        If Not String.IsNullOrEmpty(callerFilter) Then
            filter = If(filter = "", callerFilter, "(" & callerFilter & ") And " & filter)
        End If
        BindingSource1.Filter = filter
    End Sub

    ''' <summary>
    ''' Up and Down move through the list while the cursor stays in the search box.
    ''' </summary>
    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Down AndAlso BindingSource1.Position < BindingSource1.Count - 1 Then
            BindingSource1.Position += 1
            e.Handled = True
        ElseIf e.KeyCode = Keys.Up AndAlso BindingSource1.Position > 0 Then
            BindingSource1.Position -= 1
            e.Handled = True
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        PickCurrent()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then PickCurrent()
    End Sub

    Private Sub PickCurrent()
        Dim view As DataRowView = TryCast(BindingSource1.Current, DataRowView)
        SelectedRow = view?.Row
        Me.DialogResult = If(SelectedRow Is Nothing, DialogResult.Cancel, DialogResult.OK)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        SelectedRow = Nothing
        Me.Close()
    End Sub
End Class

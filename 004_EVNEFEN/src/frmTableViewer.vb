' Shows a DataTable in a grid by making it the grid's data source when the form is built; clicking
' cell content runs an empty handler.
Imports System.Windows.Forms

Public Class frmTableViewer

    Sub New(ByVal dt As DataTable)

        ' This call is required by the designer.
        InitializeComponent()
        DataGridView1.DataSource = dt
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles DataGridView1.CellContentClick

    End Sub

End Class

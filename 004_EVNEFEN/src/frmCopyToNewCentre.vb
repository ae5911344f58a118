Imports MySql.Data.MySqlClient

''' <summary>
''' Copies one child's details, and the child's family when the new centre lacks it, into another
''' centre's database (the connection string kept in the user default "CentreConnectionString").
''' Rows keep their Guids, so a child already copied is found and not copied again; accounts and
''' bookings are not copied.
''' </summary>
Public Class frmCopyToNewCentre

    Private _childGuid As String = ""

    ''' <summary>
    ''' Set before each ShowDialog: it shows the child's name and the new centre's database afresh.
    ''' </summary>
    Public Property ChildGuidToBeCopied As String
        Get
            Return _childGuid
        End Get
        Set(value As String)
            _childGuid = value
            Dim child As DataTable = ReadRows(gblConnectionString, "Children", "ChildrenGuid", value)
            lblChild.Text = If(child.Rows.Count = 0, "", String.Format("{0} {1}", child.Rows(0)("Firstname"), child.Rows(0)("Surname")))
            txtConnection.Text = New clsUserDefaults("CentreConnectionString").propUserOption1
            lblResult.Text = ""
        End Set
    End Property

    Private Sub butCopy_Click(sender As Object, e As EventArgs) Handles butCopy.Click
        Try
            Dim child As DataTable = ReadRows(gblConnectionString, "Children", "ChildrenGuid", _childGuid)
            If child.Rows.Count = 0 Then
                lblResult.Text = "Child not found"
                Exit Sub
            End If
            Using dest As New MySqlConnection(txtConnection.Text)
                dest.Open()
                Dim centreGuid As Object
                Using cmd As New MySqlCommand("Select CentreDetailsGuid From CentreDetails Limit 1", dest)
                    centreGuid = cmd.ExecuteScalar()
                End Using
                CopyRow(dest, "Families", "FamilyGuid", child.Rows(0)("FamilyGuid").ToString, centreGuid)
                If CopyRow(dest, "Children", "ChildrenGuid", _childGuid, centreGuid) Then
                    lblResult.Text = "Child copied to the new centre"
                Else
                    lblResult.Text = "Child already exists at the new centre"
                End If
            End Using
        Catch ex As Exception
            lblResult.Text = ex.Message
        End Try
    End Sub

    Private Shared Function ReadRows(connection As String, table As String, keyField As String, key As String) As DataTable
        Dim dt As New DataTable
        Using da As New MySqlDataAdapter(String.Format("Select * From {0} Where {1} = @key", table, keyField), connection)
            da.SelectCommand.Parameters.AddWithValue("@key", key)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Inserts the source row into the new centre's table when no row there has its key. Every
    ''' column both tables hold is copied but the ID counter, and the row joins the new centre.
    ''' Returns False when the row is there already.
    ''' </summary>
    Private Shared Function CopyRow(dest As MySqlConnection, table As String, keyField As String, key As String, centreGuid As Object) As Boolean
        Dim source As DataTable = ReadRows(gblConnectionString, table, keyField, key)
        Using da As New MySqlDataAdapter(String.Format("Select * From {0} Where {1} = @key", table, keyField), dest)
            da.SelectCommand.Parameters.AddWithValue("@key", key)
            Using cb As New MySqlCommandBuilder(da)
                Dim target As New DataTable
                da.Fill(target)
                If target.Rows.Count > 0 OrElse source.Rows.Count = 0 Then Return False
                Dim row As DataRow = target.NewRow
                For Each col As DataColumn In target.Columns
                    If col.ColumnName <> "ID" AndAlso source.Columns.Contains(col.ColumnName) Then
                        row(col.ColumnName) = source.Rows(0)(col.ColumnName)
                    End If
                Next
                If centreGuid IsNot Nothing AndAlso target.Columns.Contains("CentreGuid") Then row("CentreGuid") = centreGuid
                target.Rows.Add(row)
                da.Update(target)
                Return True
            End Using
        End Using
    End Function
End Class

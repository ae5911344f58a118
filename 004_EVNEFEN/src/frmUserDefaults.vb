' Loads all UserDefaults rows into the grid, ordered by location, and saves grid edits back to
' that table; Load must run before Save so the shared table exists.
Imports VALLANOR.CCS.Client

Public Class frmUserDefaults

    ''' <summary>
    ''' Filled on Load and bound to the grid, so edits in the grid change this table and Save sends
    ''' them.
    ''' </summary>
    Private dtUserDefaults As DataTable


    Private Sub frmUserDefaults_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dtUserDefaults = gblDBConnector.GetDataTable("Select UserDefaultsGuid, UserCurrentLocation, UserOption1,UserOption2,UserOption3,UserOption4,UserOption5,UserOption6,UserOption7,UserOption8 
                                                          From UserDefaults
                                                          Order By UserCurrentLocation ")
        DataGridView1.DataSource = dtUserDefaults


    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click

        'this will update udatabase for me
        'source tbl, target tbl

        DatabaseUtils.UpdateTableData(dtUserDefaults, "UserDefaults", Nothing)

    End Sub

    Private Sub butCreate_Click(sender As Object, e As EventArgs) Handles butCreate.Click

    End Sub
End Class

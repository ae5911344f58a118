''' <summary>
''' Creates or edits one employee-qualification row in the DataSet's "Classifications" table, then
''' writes the DataSet back to the database. If a row is passed to the constructor, Init copies its
''' Code and Name into the text boxes. Save checks the name first, makes a new row only if none
''' exists, copies the text boxes into the row, and then calls SaveToDB.
''' </summary>
Public Class frmStaffQualifications
    Dim ds As DataSet
    Dim selectedRow As DataRow
    Sub New(ds As DataSet)
        Me.New(ds, Nothing)
    End Sub

    Sub New(ds As DataSet, dr As DataRow)
        InitializeComponent()
        Me.ds = ds
        selectedRow = dr
        Init()
    End Sub

    Private Sub Init()
        If selectedRow IsNot Nothing Then
            txtShortCode.Text = selectedRow("Code").ToString
            txtStaffOption.Text = selectedRow("Name").ToString
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim tblServices As DataTable = ds.Tables("Classifications")
        ' Len of an empty text is 0, so a blank name is rejected; "abc" (3) fails and "abcd" (4)
        ' passes.
        If Len(txtStaffOption.Text) < 4 Then
            MsgBox("Please enter a valid name greater than 4 characters")
            Exit Sub
        End If
        ' The new row joins the table only after the name check passes.
        If selectedRow Is Nothing Then
            ' A later Save click reuses this row through selectedRow, so it edits the same row and
            ' adds no second one.
            selectedRow = tblServices.NewRow
            selectedRow("ClassificationsGuid") = Guid.NewGuid.ToString
            selectedRow("CentreGuid") = clsCentreDetails.CentreGUID
            selectedRow("Visible") = True
            tblServices.Rows.Add(selectedRow)
        End If

        selectedRow("Code") = txtShortCode.Text
        selectedRow("Name") = txtStaffOption.Text
        selectedRow("TypeID") = TypeOfClassification.EmployeeQualifications

        SaveToDB()

    End Sub

    Private Sub SaveToDB()
        gblDBConnector.GetDataAdapter()
        Dim gblDataConnection As IDbConnection = gblDBConnector.GetDBConnection()

        Dim da As System.Data.Common.DbDataAdapter = gblDBConnector.BuildDataAdapter(gblDataConnection, "select * from Classifications", "Classifications")
        ' DialogResult becomes OK only if Update returns without throwing.
        da.Update(ds)
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Cancel does not undo rows that an earlier Save already wrote.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class

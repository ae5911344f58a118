''' <summary>
''' Adds or edits one age group (TypeID 16). Code is the last month of the range and
''' Text1 holds the children per staff member shown in the codes grid.
''' </summary>
Public Class frmAgeGroups
    Dim ds As DataSet
    Dim selectedRow As DataRow

    Sub New(ds As DataSet)
        Me.New(ds, Nothing)
    End Sub

    ''' <summary>
    ''' Without a row Save adds a code to the caller's Classifications table; with one it edits that
    ''' row in place, so the caller's grid shows the change.
    ''' </summary>
    Sub New(ds As DataSet, dr As DataRow)
        InitializeComponent()
        Me.ds = ds
        selectedRow = dr
        If selectedRow IsNot Nothing Then
            txtShortCode.Text = selectedRow("Code").ToString
            txtDescription.Text = selectedRow("Name").ToString
            txtChildrenPer1Staff.Text = selectedRow("Text1").ToString
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Len(txtDescription.Text) < 4 Then
            MsgBox("Please enter a valid name greater than 4 characters")
            Exit Sub
        End If
        Dim dt As DataTable = ds.Tables("Classifications")
        If selectedRow Is Nothing Then
            selectedRow = dt.NewRow
            selectedRow("ClassificationsGuid") = Guid.NewGuid.ToString
            selectedRow("CentreGuid") = clsCentreDetails.CentreGUID
            selectedRow("Visible") = True
            dt.Rows.Add(selectedRow)
        End If
        selectedRow("Code") = txtShortCode.Text
        selectedRow("Name") = txtDescription.Text
        selectedRow("Text1") = txtChildrenPer1Staff.Text
        selectedRow("TypeID") = TypeOfClassification.AgeGroupType
        SaveToDB()
    End Sub

    Private Sub SaveToDB()
        Dim conn As IDbConnection = gblDBConnector.GetDBConnection()
        Dim da As System.Data.Common.DbDataAdapter = gblDBConnector.BuildDataAdapter(conn, "select * from Classifications", "Classifications")
        ' Update writes every pending change in the caller's DataSet; it is reached only when the
        ' name check passed, and a failed write leaves the dialog open.
        da.Update(ds)
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class

' Edits or creates one row for a reason for session changes in the caller's Classifications table
' and saves it. The flow matches the excursion form: an optional row is loaded into the fields,
' and save creates the row if needed, copies the fields back, then updates the database. Only
' code, name, comments and TypeID are written on each save.
Imports System.Data.Common

Public Class frmReasonsForSessionChanges
    Dim ds As DataSet
    ''' <summary>
    ''' Nothing means create mode. After the first save this holds the new row, so later saves edit
    ''' it instead of adding another.
    ''' </summary>
    Dim selectedRow As DataRow

    Sub New(ByVal ds As DataSet, ByVal dr As DataRow)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ds = ds
        selectedRow = dr
        Init()

    End Sub

    Sub New(ByVal ds As DataSet)
        ' Passing Nothing makes the form create a new row on save.
        Me.New(ds, Nothing)

    End Sub

    Private Sub Init()
        If Not selectedRow Is Nothing Then
            txtShortCode.Text = selectedRow.Item("Code").ToString
            txtDescription.Text = selectedRow.Item("Name").ToString
            txtComments.Text = selectedRow.Item("Comments").ToString
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim dt As DataTable = ds.Tables("Classifications")
        If Len(txtDescription.Text) < 4 Then
            MsgBox("Please enter a valid name greater than 4 characters")
            Exit Sub
        End If
        ' The key, centre and visibility are set once, only for a new row, and the row is added to
        ' the table before its fields are filled.
        If selectedRow Is Nothing Then
            selectedRow = dt.NewRow
            selectedRow.Item("ClassificationsGuid") = System.Guid.NewGuid.ToString
            selectedRow.Item("CentreGuid") = clsCentreDetails.CentreGUID
            selectedRow.Item("Visible") = True
            dt.Rows.Add(selectedRow)
        End If
        selectedRow.Item("Code") = txtShortCode.Text
        selectedRow.Item("Name") = txtDescription.Text
        selectedRow.Item("Comments") = txtComments.Text
        ' TypeID marks this row as a reason for session changes within the shared Classifications
        ' table.
        selectedRow.Item("TypeID") = TypeOfClassification.ReasonsForSessionChanges
        SaveToDB()


    End Sub

    Private Sub SaveToDB()
        Vars.gblDBConnector.GetDataAdapter()
        Dim con As IDbConnection = Vars.gblDBConnector.GetDBConnection()
        Dim da As DbDataAdapter = Vars.gblDBConnector.BuildDataAdapter(con, "select * from Classifications", "Classifications")

        ' An exception here skips the OK result, so the form stays open.
        da.Update(ds)

        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Closing a modally shown form leaves the caller with a Cancel result.
        Me.Close()
    End Sub
End Class

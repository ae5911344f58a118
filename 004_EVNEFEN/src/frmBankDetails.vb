' Lets the user create or edit one bank-name row in the shared "Classifications" table and write
' it to the MySQL database. When the caller supplies a row, its Code and Name are loaded into the
' text boxes. Save rejects short names and adds a new row only when none was supplied. It then
' sets the fields and the bank-name TypeID, and SaveToDB pushes the DataSet through a
' MySqlDataAdapter before setting DialogResult to OK.
Imports MySql.Data.MySqlClient

Public Class frmBankDetails

    Private ds As DataSet
    Private selectedRow As DataRow

    ''' <summary>
    ''' A non-null row means edit mode, and Save then writes into that row.
    ''' </summary>
    Public Sub New(ds As DataSet, dr As DataRow)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ds = ds
        Me.selectedRow = dr
        Me.Init()
    End Sub

    Public Sub New(ds As DataSet)

        Me.New(ds, Nothing)

    End Sub
    Private Sub Init()
        If Not selectedRow Is Nothing Then
            txtShortCode.Text = Me.selectedRow.Item("Code").ToString()
            txtDescription.Text = Me.selectedRow.Item("Name").ToString()
        End If
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Dim dt As DataTable = ds.Tables("Classifications")

        ' Len returns 0 for an empty box, so a name with fewer than four characters stops the save
        ' before any row is created.
        If Len(txtDescription.Text) < 4 Then
            MsgBox("Please enter a valid name greater than 4 characters")
            Exit Sub
        End If

        ' New rows get a fresh GUID, the current centre and Visible set to True. Reusing
        ' selectedRow afterwards keeps a repeated Save from adding duplicates.
        If selectedRow Is Nothing Then
            Me.selectedRow = dt.NewRow
            Me.selectedRow.Item("ClassificationsGuid") = Guid.NewGuid.ToString
            Me.selectedRow.Item("CentreGuid") = clsCentreDetails.CentreGUID
            Me.selectedRow.Item("Visible") = True
            dt.Rows.Add(Me.selectedRow)
        End If
        Me.selectedRow.Item("Code") = txtShortCode.Text
        Me.selectedRow.Item("Name") = txtDescription.Text
        Me.selectedRow.Item("TypeID") = TypeOfClassification.BankNameType
        SaveToDB()
    End Sub
    Private Sub SaveToDB()
        Dim da As MySqlDataAdapter
        Dim conn As IDbConnection
        gblDBConnector.GetDataAdapter()
        conn = gblDBConnector.GetDBConnection()
        da = gblDBConnector.BuildDataAdapter(conn, "select * from Classifications", "Classifications")
        ' Update sends every pending insert or change in ds through an adapter built on the
        ' Classifications table.
        da.Update(ds)
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Cancel closes the dialog without writing anything.
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class

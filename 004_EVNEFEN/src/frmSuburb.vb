''' <summary>
''' Edits one suburb entry, kept as a row in the "Classifications" table of a shared DataSet, with
''' the state and post code held in the generic Text1 and Text2 columns. The constructor that takes
''' a row has Init copy that row into the text boxes. The one-argument constructor passes Nothing,
''' so saving adds a new row instead. Save checks the name, writes the fields back, tags the row as
''' a suburb, pushes the DataSet through a data adapter and closes with OK. Close returns Cancel
''' without touching the row.
''' </summary>
Public Class frmSuburb
    Dim ds As DataSet
    Dim selectedRow As DataRow

    Sub New(ds As DataSet, dr As DataRow)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ds = ds
        Me.selectedRow = dr
        Init()

    End Sub
    Sub New(ds As DataSet)

        Me.New(ds, Nothing)

    End Sub

    Private Sub Init()

        If Not IsNothing(Me.selectedRow) Then
            With Me.selectedRow
                txtSuburb.Text = .Item("Name").ToString
                txtState.Text = .Item("Text1").ToString
                txtPostCode.Text = .Item("Text2").ToString

            End With
        End If

    End Sub


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim tbl = ds.Tables("Classifications")
        If Len(txtSuburb.Text) < 4 Then
            MsgBox("Please enter a valid name greater than 4 characters")
            Exit Sub
        Else
            ' A new row gets its own GUID, the current centre and Visible set to True, and is
            ' added to the table before any fields are filled in.
            If selectedRow Is Nothing Then
                selectedRow = tbl.NewRow
                selectedRow("ClassificationsGuid") = System.Guid.NewGuid.ToString
                selectedRow("CentreGuid") = clsCentreDetails.CentreGUID
                selectedRow("Visible") = True
                tbl.Rows.Add(selectedRow)
            End If
            selectedRow("Name") = txtSuburb.Text
        End If
        selectedRow("Text1") = txtState.Text
        selectedRow("Text2") = txtPostCode.Text
        selectedRow("TypeID") = TypeOfClassification.SuburbNamesType

        SaveToDB()

    End Sub

    Private Sub SaveToDB()
        gblDBConnector.GetDataAdapter()
        Dim cn As IDbConnection = gblDBConnector.GetDBConnection()
        Dim da As System.Data.Common.DbDataAdapter = gblDBConnector.BuildDataAdapter(cn, "select * from Classifications", "Classifications")
        da.Update(ds)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class

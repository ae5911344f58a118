' Edits or creates one waiting-list priority entry in the Classifications table of a DataSet the
' caller passes in, then writes the DataSet to MySQL. The caller passes an existing row to edit
' it, or no row to add one. Save checks the input, builds the row only when needed, copies the
' text boxes into it and calls SaveToDB.
Imports MySql.Data.MySqlClient

Public Class frmWaitingListPriority
    Private ds As DataSet
    Private selectedRow As DataRow

    ''' <summary>
    ''' dr may be Nothing, in which case the text boxes start empty and saving adds a new row.
    ''' </summary>
    Public Sub New(ByVal ds As DataSet, dr As DataRow)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ds = ds
        selectedRow = dr

        Init()
    End Sub

    Public Sub New(ByVal ds As DataSet)
        Me.New(ds, Nothing)
    End Sub

    Private Sub Init()
        If selectedRow IsNot Nothing Then
            txtShortCode.Text = selectedRow("Code").ToString
            txtDescription.Text = selectedRow("Name").ToString
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        ' Create new row for table if it is new
        Dim tblWaitListPriority As DataTable = ds.Tables("Classifications")

        ' Validate the input
        Dim sErr As String = Nothing
        ' Len(Nothing) is 0, so sErr stays empty when both checks pass; both messages can appear
        ' in one box.
        If Len(Trim(txtShortCode.Text)) = 0 Then sErr = sErr + "Please enter a priority number. e.g. 20, 30, 40" + ControlChars.NewLine


        ' Length is untrimmed: "abc" fails but four spaces pass.
        If Len(txtDescription.Text) < 4 Then sErr = sErr + "Please enter a description for this waiting list priority"
        If Len(sErr) > 0 Then
            MsgBox(sErr)
            Return
        End If

        ' The new row is added only after validation passes.
        If selectedRow Is Nothing Then
            ' After the first save selectedRow is set, so saving again updates this row instead of
            ' adding another.
            selectedRow = tblWaitListPriority.NewRow
            selectedRow("ClassificationsGuid") = Guid.NewGuid.ToString
            selectedRow("CentreGuid") = clsCentreDetails.CentreGUID
            selectedRow("Visible") = True
            tblWaitListPriority.Rows.Add(selectedRow)
        End If

        ' Save the values
        selectedRow("Code") = txtShortCode.Text
        selectedRow("Name") = txtDescription.Text
        ' TypeID separates priority rows from other Classifications rows.
        selectedRow("TypeID") = TypeOfClassification.WaitingListPriorityType

        ' Update the dataset
        Call SaveToDB()
    End Sub

    Private Sub SaveToDB()

        Dim dbadp As MySqlDataAdapter
        gblDBConnector.GetDataAdapter()
        Dim oConnection As MySqlConnection = gblDBConnector.GetDBConnection
        Dim sSql As String = "select * from Classifications"

        ' Get the adapter and then update
        dbadp = gblDBConnector.BuildDataAdapter(oConnection, sSql, "Classifications")
        dbadp.Update(ds)

        ' OK is only reached if Update returns without throwing; a modal caller then sees the
        ' dialog close.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class

' Edits one school entry in the shared DataSet's Classifications table. Text boxes are filled from
' the passed row, or left empty for a new entry. On save the name is checked, a new row is created
' if needed, and the fields are written back. The DataSet then goes to the database and the form's
' DialogResult is set to OK.
Imports System.Data.Common
Imports MySql.Data.MySqlClient
Imports KM.Common

Public Class frmSchools
    Dim ds As DataSet
    Dim selectedRow As DataRow

    Public Sub New(ByVal ds As DataSet, ByVal dr As DataRow)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ds = ds
        selectedRow = dr
        Init()
    End Sub
    Public Sub New(ByVal ds As DataSet)
        ' Passing Nothing leaves the fields blank and makes a later save create a new row.
        Me.New(ds, Nothing)
    End Sub

    Private Sub Init()
        If (selectedRow IsNot Nothing) Then
            txtShortCode.Text = selectedRow("Code").ToString()
            txtDescription.Text = selectedRow("Name").ToString()
            txtReportComment.Text = selectedRow("Text1").ToString()
            txtAMTime.Text = selectedRow("Text2").ToString()
            txtPMTime.Text = selectedRow("Text3").ToString()

        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim dt As DataTable = ds.Tables("Classifications")
        ' Len counts characters, so "Abcd" (4) passes and "Abc" (3) is rejected.
        If (Len(txtDescription.Text) < 4) Then
            MsgBox("Please enter a valid name greater than 4 characters")
            Exit Sub
        End If


        ' The new row joins the table only after the name check passes.
        If (selectedRow Is Nothing) Then
            selectedRow = dt.NewRow()
            selectedRow("ClassificationsGuid") = Guid.NewGuid().ToString()
            selectedRow("CentreGuid") = clsCentreDetails.CentreGUID
            selectedRow("Visible") = True
            ' From here the row is in the shared table even if the database write below fails.
            dt.Rows.Add(selectedRow)
        End If

        selectedRow("Code") = txtShortCode.Text
        selectedRow("Name") = txtDescription.Text
        selectedRow("TypeID") = TypeOfClassification.SchoolsType
        selectedRow("Text1") = txtReportComment.Text
        selectedRow("Text2") = txtAMTime.Text
        selectedRow("Text3") = txtPMTime.Text

        SaveToDB()

    End Sub
    Private Sub SaveToDB()
        Dim da = Vars.gblDBConnector.GetDataAdapter()
        Dim con = Vars.gblDBConnector.GetDBConnection()
        Dim oDA As DbDataAdapter = Vars.gblDBConnector.BuildDataAdapter(con, "select * from Classifications", "Classifications")
        ' Sends the DataSet's pending changes to the database. DialogResult is set only if this
        ' does not throw.
        oDA.Update(ds)
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub frmSchools_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class

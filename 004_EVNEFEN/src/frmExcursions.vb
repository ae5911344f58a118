' Edits or creates one excursion-type row in the caller's Classifications table and writes it to
' the database. The constructor stores the shared DataSet and an optional existing row, then Init
' copies that row into the fields. On save, a missing row is first created and added, then the
' fields are copied back. SaveToDB then pushes the DataSet's changes and sets DialogResult for the
' caller.
Imports System.Data.Common
Imports MySql.Data.MySqlClient

Public Class frmExcursions

    ''' <summary>
    ''' Holds the caller's own DataSet object, so rows added or changed here are visible to the
    ''' caller after the form closes.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Nothing means create mode. The first successful save fills this in, so a repeated save edits
    ''' that row instead of adding a second one.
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
        Me.New(ds, Nothing)


    End Sub

    Private Sub Init()
        If Not selectedRow Is Nothing Then
            txtShortCode.Text = selectedRow.Item("Code").ToString
            txtDescription.Text = selectedRow.Item("Name").ToString
            txtCost.Text = Vars.DBToDec(selectedRow.Item("SubsidyValue"))

            txtMax.Text = modLibrary.NumCheck(selectedRow.Item("Maximum"))

            chkIncludeGST.Checked = Vars.DBToBool(selectedRow.Item("IncludesGST"))
            chkCCBEligible.Checked = Vars.DBToBool(selectedRow.Item("CCSEligible"))
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim dt As DataTable = ds.Tables("Classifications")
        ' The check runs before any row is created, so a rejected name leaves the DataSet
        ' untouched.
        If Len(txtDescription.Text) < 4 Then
            MsgBox("Please enter a valid name greater than 4 characters")
            Exit Sub
        End If
        If selectedRow Is Nothing Then
            selectedRow = dt.NewRow
            ' A new key and the current centre are set only on new rows; edited rows keep theirs.
            selectedRow.Item("ClassificationsGuid") = System.Guid.NewGuid.ToString
            selectedRow.Item("CentreGuid") = clsCentreDetails.CentreGUID
            selectedRow.Item("Visible") = True
            dt.Rows.Add(selectedRow)
        End If
        selectedRow.Item("Code") = txtShortCode.Text
        selectedRow.Item("Name") = txtDescription.Text
        selectedRow.Item("SubsidyValue") = Vars.StringDecToDB(txtCost.Text)
        selectedRow.Item("Maximum") = NumCheck(txtMax.Text)
        selectedRow.Item("IncludesGST") = False
        selectedRow.Item("CCSEligible") = chkCCBEligible.Checked
        selectedRow.Item("Visible") = True
        ' Marks the row as an excursion, which separates it from the other classification kinds
        ' stored in the same table.
        selectedRow.Item("TypeID") = TypeOfClassification.ExcursionType
        SaveToDB()


    End Sub

    Private Sub SaveToDB()
        Vars.gblDBConnector.GetDataAdapter()
        Dim con As IDbConnection = Vars.gblDBConnector.GetDBConnection()
        Dim da As DbDataAdapter = Vars.gblDBConnector.BuildDataAdapter(con, "select * from Classifications", "Classifications")

        ' If the update throws, the DialogResult line below is never reached and the form stays
        ' open.
        da.Update(ds)

        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub frmExcursions_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This is a string comparison, so the label changes only when the week value sorts after
        ' this text character by character.
        If clsCentreDetails.CentreYearWeek > "1827" Then
            lblCCBEligible.Text = "CCS Eligible"
        End If
    End Sub
End Class

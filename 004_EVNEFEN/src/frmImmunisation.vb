' Adds or edits one immunisation entry in the Classifications table of a DataSet passed in by the
' caller. Code holds the display order, Text1 the age in months and Name the vaccine name. The
' constructors set EditMode from whether a row was passed. Init fills the text boxes and, for a
' new entry, counts the existing age groups. Saving validates the fields, checks the code against
' the database, then creates or updates the row and writes the whole DataSet back.
Imports System.Data.Common
Imports MySql.Data.MySqlClient

Public Class frmImmunisation

    ''' <summary>
    ''' Owned by the caller and expected to hold a Classifications table, which btnSave_Click adds
    ''' to and SaveToDB writes back.
    ''' </summary>
    Dim ds As DataSet
    Dim selectedRow As DataRow
    Dim EditMode As Boolean

    Public Sub New(ByVal ds As DataSet, ByVal dr As DataRow)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.ds = ds
        selectedRow = dr
        ' Passing a row means edit mode, which later lets a code that already exists pass the
        ' uniqueness check.
        EditMode = dr IsNot Nothing
        Init()
    End Sub


    Public Sub New(ByVal ds As DataSet)

        Me.New(ds, Nothing)
        EditMode = False

    End Sub

    Private Sub Init()
        If selectedRow IsNot Nothing Then
            txtShortCode.Text = selectedRow("Code").ToString
            txtAge.Text = selectedRow("Text1").ToString
            txtDescription.Text = selectedRow("Name").ToString
        End If

        If EditMode = False Then

            Dim myDBConnection As IDbConnection = Nothing
            Dim dr As IDataReader = Nothing


            Dim Count As Integer = 0
            Try
                myDBConnection = gblDBConnector.GetDBConnection
                Using myDBConnection
                    ' Each distinct Text1 of the immunisation type counts as one age group.
                    ' Reaching 12 (Count > 11) only shows a warning, and the form still opens.
                    dr = gblDBConnector.GetDataReader("SELECT Distinct Classifications.Text1 FROM Classifications WHERE Classifications.TypeID = " & TypeOfClassification.ImmunisationType, CType(myDBConnection, MySqlConnection))
                    Using dr
                        While dr.Read
                            Count = Count + 1
                        End While
                        If Count > 11 Then
                            MsgBox("Max Number (12) has been reached ", Title:="Immunisation Age Groups")
                        End If

                    End Using

                End Using
            Catch ex As Exception
                MsgBox("Failed when trying to open Classifications Table ", Title:="Classifications Check")
            End Try
        End If


    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Dim ClassesDT As DataTable = ds.Tables("Classifications")

        Dim ErrToReport As String = vbNullString

        ' Errors are collected into one message so the user sees every failed field at once.
        If Len(Trim(txtShortCode.Text)) = 0 Then
            ErrToReport = ErrToReport & "Please enter a display order. e.g. 20, 30, 40" & vbCrLf
        End If

        If Len(Trim(txtAge.Text)) = 0 Then
            ErrToReport = ErrToReport & "Please enter an age for this vaccine as the number of Months " & vbCrLf
        End If

        If Len(txtDescription.Text) < 3 Then
            ErrToReport = ErrToReport & "Please enter a valid vaccine name greater than 3 characters"
        End If

        If Len(ErrToReport) > 0 Then
            MsgBox(ErrToReport)
            Exit Sub
        End If

        Dim myDBConnection As IDbConnection = Nothing
        Dim UsedCodeExists As Boolean = False
        Dim IsVisible As Boolean = True

        Dim dr As IDataReader
        Try
            myDBConnection = gblDBConnector.GetDBConnection
            Using myDBConnection

                ' The match is case-insensitive on the trimmed code. It has no TypeID or Visible
                ' filter, so codes of other types and hidden rows are found too.
                dr = gblDBConnector.GetDataReader("Select * From Classifications Where UCase(Code) =  '" & MySqlHelper.EscapeString(UCase(Trim(txtShortCode.Text))) & "'", CType(myDBConnection, MySqlConnection))

                Using dr
                    If dr.Read Then
                        UsedCodeExists = True
                        IsVisible = CBool(dr("Visible"))
                    End If

                End Using
            End Using
        Catch ex As Exception
            MsgBox("Failed when checking for Unique Code", Title:="Immunisation Code Check")
            Exit Sub
        End Try

        ' Only new entries are stopped by an existing code. A hidden match sends the user to the
        ' recycle bin instead.
        If UsedCodeExists And EditMode = False Then
            If IsVisible = False Then
                MsgBox("This Code can be found in the Recycle Bin (KM Tools - Recycle Bin) ", Title:="Immunisation Code Check")
            Else
                MsgBox("The Code is Already in Use", Title:="Immunisation Code Check")
            End If
            Exit Sub
        End If

        ' The new row joins the table only after validation passes.
        If selectedRow Is Nothing Then
            ' A new row gets a fresh GUID and the current centre before it joins the table.
            selectedRow = ClassesDT.NewRow
            selectedRow("ClassificationsGuid") = Guid.NewGuid.ToString()
            selectedRow("CentreGuid") = clsCentreDetails.CentreGUID
            selectedRow("Visible") = True
            ClassesDT.Rows.Add(selectedRow)
        End If

        selectedRow("Code") = txtShortCode.Text
        selectedRow("Text1") = txtAge.Text
        selectedRow("Name") = txtDescription.Text
        selectedRow("TypeID") = TypeOfClassification.ImmunisationType
        selectedRow("Visible") = -1
        SaveToDB()
    End Sub


    Private Sub SaveToDB()
        Dim BookingAdapter As DbDataAdapter = gblDBConnector.GetDataAdapter
        Dim myDBConnection As System.Data.IDbConnection = gblDBConnector.GetDBConnection
        ' Update(ds) sends the pending changes through the adapter built for Classifications.
        ' Setting DialogResult afterwards closes the dialog.
        BookingAdapter = gblDBConnector.BuildDataAdapter(myDBConnection, "Select * From Classifications", "Classifications")
        BookingAdapter.Update(ds)
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Cancel closes the dialog without writing anything to the database.
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class

' Lists third-party records from the ThirdParties table in a grid and lets the user add, edit,
' save and delete them. Loading rebuilds a shared dataset and puts a blank placeholder row at the
' top. Selecting a grid row copies it into the text boxes and stores it in the form-level row
' field, which Save and Delete then act on. Save writes the boxes back into that row, pushes the
' dataset through a data adapter, then reloads and clears the boxes.
Imports KmCommon.Extensions
Imports KMBusinessFunctions
Imports KeyManagement
Imports KMDataAccess
Imports System.Data.SqlClient
Imports MTGCComboBox
Imports System.Data.Common
Imports MySql.Data.MySqlClient

Public Class frmThirdPartyDetails
    ''' <summary>
    ''' Holds only the ThirdParties table, and LoadThirdParties replaces it on each load.
    ''' </summary>
    Dim dsThirdParties As New DataSet
    ''' <summary>
    ''' The row shown in the text boxes, set by SelectRow; while it is Nothing, Save and Delete do
    ''' nothing.
    ''' </summary>
    Dim dr As DataRow = Nothing
    Private Sub frmThirdPartyDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadThirdParties()
        txtSuburb.AutoCompleteCustomSource = GetSuburbList()
    End Sub
    Private Sub LoadThirdParties()
        Try
            Dim sSQL As String = "select * from ThirdParties"
            Dim dt As DataTable = gblDBConnector.GetDataTable(sSQL)
            dt.TableName = "ThirdParties"
            dsThirdParties.Tables.Clear()
            dsThirdParties.Tables.Add(dt)

            ' The placeholder has an empty guid and sits at index 0, the row that Add New selects.
            ' AcceptChanges leaves it Unchanged, so an adapter update skips it unless Save marks
            ' it Added.
            Dim drNew As DataRow = dt.NewRow
            drNew("ID") = DBNull.Value
            drNew("ThirdPartiesGuid") = ""
            drNew("Organisation") = ""
            dt.Rows.InsertAt(drNew, 0)
            drNew.AcceptChanges()

            Dim bindingSource As BindingSource
            bindingSource = New BindingSource(dsThirdParties, "ThirdParties")
            grdThirdParties.AutoGenerateColumns = False
            ' The second assignment replaces the binding source, so the grid ends up bound to the
            ' table itself. Its columns come from the designer because auto-generation is off.
            grdThirdParties.DataSource = bindingSource
            grdThirdParties.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub txtSuburb_Leave(sender As Object, e As EventArgs) Handles txtSuburb.Leave
        UpdateStatePostCode(txtSuburb, txtState, txtPostCode)
    End Sub
    ''' <summary>
    ''' A known suburb fills state and postcode and locks them. An unknown suburb unlocks them for
    ''' manual entry. A blank suburb leaves all three boxes untouched.
    ''' </summary>
    Private Sub UpdateStatePostCode(ByRef txtSuburb As TextBox, ByRef txtState As TextBox, ByRef txtPostCode As TextBox)
        If Len(Trim(txtSuburb.Text)) > 0 Then
            ' The lookup uses the trimmed, upper-cased name, so " perth " is looked up as "PERTH".
            Dim drSuburb As DataRow = GetSuburbRowByName(UCase(Trim(txtSuburb.Text)))
            If drSuburb IsNot Nothing Then
                txtState.Text = drSuburb("Text1").ToString
                txtPostCode.Text = drSuburb("Text2").ToString
                txtState.ReadOnly = True
                txtPostCode.ReadOnly = True
            Else
                txtState.ReadOnly = False
                txtPostCode.ReadOnly = False
            End If
        End If
    End Sub
    Private Sub Save()
        Try
            If dr IsNot Nothing Then
                If String.IsNullOrEmpty(txtOrganisation.Text) Then
                    MsgBox("The Organisation is requeried")
                    Exit Sub
                End If
                ' Only the placeholder or a row without a guid gets here. It is Unchanged, so
                ' SetAdded makes the adapter insert it under a new guid instead of updating it.
                If String.IsNullOrEmpty(dr("thirdPartiesGuid").ToString) AndAlso dr.RowState <> DataRowState.Added Then
                    dr.SetAdded()
                    dr("thirdPartiesGuid") = Guid.NewGuid
                End If
                ' When the first name is blank, it takes the organisation name before being
                ' stored.
                If String.IsNullOrEmpty(txtFirstname.Text) Then
                    txtFirstname.Text = txtOrganisation.Text
                End If
                ' A blank suburb leaves the row's existing SuburbGuid unchanged.
                If Trim(txtSuburb.Text) <> "" Then dr("SuburbGuid") = GetSuburbGuid(UCase(Trim(txtSuburb.Text)), UCase(Trim(txtState.Text)), Trim(txtPostCode.Text))

                dr("Organisation") = txtOrganisation.Text
                dr("Email") = txtEmail.Text
                dr("FirstName") = txtFirstname.Text
                dr("MobilePhone") = txtMobilePhone.Text

                dr("Street") = txtStreet.Text
                dr("Surname") = txtSurname.Text
                dr("Title") = txtTitle.Text

                Dim adapter As DbDataAdapter = gblDBConnector.GetDataAdapter
                Dim conn As IDbConnection = gblDBConnector.GetDBConnection()
                ' The adapter is built over the same select, and Update sends an insert or update
                ' for each changed row in the dataset.
                Dim daThirdParties As MySqlDataAdapter = gblDBConnector.BuildDataAdapter(conn, "select * from ThirdParties", "ThirdParties")
                daThirdParties.Update(dsThirdParties)
                LoadThirdParties()
                CleanField()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CleanField()
        txtOrganisation.Text = ""
        txtEmail.Text = ""
        txtFirstname.Text = ""
        txtMobilePhone.Text = ""
        txtStreet.Text = ""
        txtSurname.Text = ""
        txtTitle.Text = ""
        txtPostCode.Text = ""
        txtSuburb.Text = ""
    End Sub
    Private Sub SelectRow(ByVal drT As DataRow)
        Try
            If drT IsNot Nothing Then
                dr = drT
                txtOrganisation.Text = dr("Organisation").ToString
                txtEmail.Text = dr("Email").ToString
                txtFirstname.Text = dr("FirstName").ToString
                txtMobilePhone.Text = dr("MobilePhone").ToString
                txtSurname.Text = dr("Surname").ToString
                txtTitle.Text = dr("Title").ToString
                txtStreet.Text = dr("Street").ToString
                ' The suburb fields are cleared first so a row without a suburb does not keep the
                ' previous record's values.
                txtPostCode.Clear()
                txtState.Clear()
                txtSuburb.Clear()
                ' String.Format turns DBNull into an empty string, so this is true only for a
                ' non-empty guid.
                If String.Format("{0}", dr("SuburbGuid")) > "" Then
                    Dim drT1 As DataRow = GetSuburbDetails(dr("SuburbGuid").ToString)
                    If drT1 IsNot Nothing Then
                        txtPostCode.Text = drT1("Text2").ToString
                        txtState.Text = drT1("Text1").ToString
                        txtSuburb.Text = drT1("Name").ToString
                    End If
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grdThirdParties_SelectionChanged(sender As Object, e As EventArgs) Handles grdThirdParties.SelectionChanged
        ' This local shadows the form field, which is set through SelectRow.
        Dim dr As DataRow = Nothing
        If grdThirdParties.SelectedRows.Count > 0 Then
            dr = DirectCast(grdThirdParties.SelectedRows(0).DataBoundItem, DataRowView).Row
        End If
        If dr IsNot Nothing Then SelectRow(dr)

    End Sub

    Private Sub btnAddNew_Click(sender As Object, e As EventArgs) Handles btnAddNew.Click
        Try
            CleanField()
            ' Selecting the placeholder row raises SelectionChanged, so it becomes the current row
            ' and the next Save inserts it. If there is no current row, the error is shown by the
            ' Catch.
            grdThirdParties.CurrentRow.Selected = False
            grdThirdParties.Rows(0).Selected = True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try


            ' Save shows its own errors, and anything else is ignored here.
            Save()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal,
        ' e.g. O'Brien becomes O''Brien.
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If dr IsNot Nothing Then
            ' The placeholder row has an empty guid, so Delete does nothing for it.
            If dr("ThirdPartiesGuid").ToString <> "" Then
                ' Deletion is refused while any AccountTransactions row refers to this guid.
                If NumCheck(gblDBConnector.GetSQLValue("select count(ThirdPartyGuid) from AccountTransactions where ThirdPartyGuid='" & SqlText(dr("ThirdPartiesGuid").ToString) & "' ")) = 0 Then
                    If MsgBox("Are you sure you want to delete " & dr("Organisation") & "?", vbYesNo, "Confirm") = MsgBoxResult.Yes Then
                        ' The delete runs straight against the database, and reloading brings the
                        ' grid back in line with it.
                        gblDBConnector.ExecuteNonQuery("delete from ThirdParties where ThirdPartiesGuid ='" & SqlText(dr("ThirdPartiesGuid").ToString) & "' ")
                        LoadThirdParties()
                    End If
                Else
                    MsgBox("The Third party can not be deleted, it is being used")
                End If

            End If
        End If
    End Sub
End Class

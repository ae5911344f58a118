' A WinForms form for viewing, adding, deleting and saving a child's third-party payment
' transactions. Load fills the child combo with visible children who have any transaction linked
' to a third party. Closing the child dropdown records the child GUID and lists only the third
' parties that child has transactions with. Closing the third-party dropdown then loads the
' child's third-party payment rows into the grid. Insert and Delete change the shared
' dsThirdPartyPayments table in memory only, and Save validates it and writes every pending change
' through a data adapter.
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

Public Class frmThirdPartyPayments

    Dim dsChildren As DataSet
    Dim dstp As DataSet
    ''' <summary>
    ''' Kept for the form's lifetime so Insert and Save can find the grid's table by name after each
    ''' reload.
    ''' </summary>
    Dim dsThirdPartyPayments As New DataSet
    Dim dtThirdPartyPayments As DataTable
    Dim SelectedChildGuid As String
    Dim SelectedFamilyGuid As String

    Private Sub frmThirdPartyPayments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Yields the surname upper-cased, then the first name, separated by a space, so "smith "
        ' and " John" give "SMITH John".
        Const ConcatFullName As String = "concat_ws(' ',Ucase(Trim(SurName)),Trim(FirstName))"
        ' The join returns one row per transaction, so DISTINCT is what reduces the list to one
        ' row per child.
        Dim sql As String = $" Select  DISTINCT Children.ChildrenGUID, Children.FirstName, {ConcatFullName} AS ChildFullName, Children.Surname, Children.FirstName, Children.FamilyGuid " +
                            " From    Children INNER Join AccountTransactions On Children.ChildrenGUID = AccountTransactions.ChildGUID " +
                            " Where   Children.Visible  = True And AccountTransactions.ThirdPartyGUID Is Not Null  " +
                            " Order By Children.Surname, Children.FirstName "

        Using da = New MySqlDataAdapter(sql, New MySqlConnection(modPublicVars.gblConnectionString))
            dsChildren = New DataSet("Children")
            Dim dt As New DataTable("ChildrenTable")
            dsChildren.Tables.Add(dt)
            da.Fill(dsChildren, "ChildrenTable")
        End Using

        ' With no qualifying children, the child combo stays unbound and the rest of the form is
        ' disabled.
        If dsChildren.Tables("ChildrenTable").Rows.Count = 0 Then
            lblNoChildrenOnFile.Visible = True
            cmbThirdParty.Enabled = False
            GridEX1.Enabled = False
        Else
            lblNoChildrenOnFile.Visible = False
            cmbThirdParty.Enabled = True
            GridEX1.Enabled = True
            ' A blank row at index 0 gives the list an empty first choice, whose DBNull value
            ' sends the dropdown handler down its clearing branch.
            Dim DR = dsChildren.Tables("ChildrenTable").NewRow
            dsChildren.Tables("ChildrenTable").Rows.InsertAt(DR, 0)

            cmbChild.DropDownStyle = ComboBoxStyle.DropDownList
            cmbChild.DataSource = dsChildren.Tables("ChildrenTable")
            cmbChild.DisplayMember = "ChildFullName"
            cmbChild.ValueMember = "ChildrenGUID"
        End If
    End Sub

    Private Sub cmbChild_DropDownClosed(sender As Object, e As EventArgs) Handles cmbChild.DropDownClosed
        Dim TPItems As String = ""
        ' Interpolation turns both Nothing and DBNull into "", so no selection and the blank first
        ' row are handled alike.
        If Not String.IsNullOrEmpty($"{cmbChild.SelectedValue}") Then
            SelectedChildGuid = cmbChild.SelectedValue.ToString
        Else
            SelectedChildGuid = ""
            cmbChild.Text = ""
            cmbThirdParty.Text = ""
            Return
        End If
        ' Collects each third party this child has transactions with, and each GUID is escaped
        ' before it is quoted into the list.
        Dim DT As DataTable = Vars.gblDBConnector.GetDataTable("Select DISTINCT ThirdPartyGUID From AccountTransactions Where  ChildGuid = '" + MySqlHelper.EscapeString(SelectedChildGuid.ToString) + "' and ThirdPartyGuid Is Not Null ")
        For Each dr As DataRow In DT.Rows
            TPItems += "'" & MySqlHelper.EscapeString(dr("ThirdPartyGuid").ToString) & "',"
        Next
        ' For GUIDs a and b the loop gives "'a','b',", so after trimming the clause reads " in
        ' ('a','b')".
        TPItems = "  in (" + TPItems.TrimEnd(","c) + ")"
        Dim sqlTP As String = " SELECT Organisation, Surname, FirstName, ThirdPartiesGuid " +
                                " FROM ThirdParties " +
                                " Where  ThirdPartiesGuid " + TPItems + " Order By Organisation"
        Using daTP = New MySqlDataAdapter(sqlTP, New MySqlConnection(modPublicVars.gblConnectionString))
            dstp = New DataSet("ThirdParty")
            Dim dtTP As New DataTable("ThirdPartyTable")
            dstp.Tables.Add(dtTP)
            daTP.Fill(dstp, "ThirdPartyTable")
        End Using

        ' A blank first entry again lets the user clear the third-party choice.
        Dim DRTP = dstp.Tables("ThirdPartyTable").NewRow
        dstp.Tables("ThirdPartyTable").Rows.InsertAt(DRTP, 0)

        cmbThirdParty.DataSource = dstp.Tables("ThirdPartyTable")
        cmbThirdParty.DisplayMember = "Organisation"
        cmbThirdParty.ValueMember = "ThirdPartiesGuid"

        ' Clears the previous child's rows until a third party is chosen.
        GridEX1.DataSource = Nothing

    End Sub

    Private Sub cmbThirdParty_DropDownClosed(sender As Object, e As EventArgs) Handles cmbThirdParty.DropDownClosed
        GridEX1.Enabled = True
        cmbThirdParty.DropDownStyle = ComboBoxStyle.DropDown
        If Not String.IsNullOrEmpty($"{cmbThirdParty.SelectedValue}") Then
            cmbThirdParty.SelectedValue.ToString()
            ' The grid query filters on SelectedChildGuid, not on this combo's value, so every
            ' third-party payment of the child is shown.
            LoadGridData()
        Else
            cmbThirdParty.Text = ""
            GridEX1.Enabled = False
        End If
    End Sub

    Private Sub LoadGridData()
        dtThirdPartyPayments = New DataTable
        dtThirdPartyPayments = Vars.gblDBConnector.GetDataTable("Select AccountTransactionsGuid, ID, ModifiedOn, ModifiedBy, CentreGuid, UserName, TransDate, YearWeek, EntryGuid, ChildGuid, FamilyGUID, ThirdPartyGUID, Amount, EntryType  From AccountTransactions Where ChildGuid = '" + MySqlHelper.EscapeString(If(SelectedChildGuid, "")) + "' and EntryType = " & EntryTypes.ThirdPartyPayment)
        dtThirdPartyPayments.TableName = "dtThirdPartyPayments"
        ' A DataSet rejects duplicate table names, so the old table and any unsaved edits in it
        ' are dropped before the fresh one is added.
        If dsThirdPartyPayments.Tables.Contains("dtThirdPartyPayments") Then
            dsThirdPartyPayments.Tables.Remove("dtThirdPartyPayments")
        End If
        dsThirdPartyPayments.Tables.Add(dtThirdPartyPayments)
        GridEX1.DataSource = dsThirdPartyPayments.Tables("dtThirdPartyPayments")
        ' The payment-type lookup feeds both the grid dropdown and the EntryGuid value list, so
        ' the grid shows names in place of GUIDs.
        Dim PayTypes = Vars.gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name as PayType FROM Classifications WHERE TypeID = " & TypeOfClassification.PaymentType & " ORDER BY Name")
        GridEX1.DropDowns("DropDownPayments").DataSource = PayTypes
        GridEX1.RootTable.Columns("EntryGuid").ValueList.PopulateValueList(PayTypes.DefaultView, "ClassificationsGuid", "PayType")   ' the layout's list, lost
    End Sub

    Private Sub butInsert_Click(sender As Object, e As EventArgs) Handles butInsert.Click
        ' Works only after the grid has been loaded. Amount and EntryGuid are left empty for the
        ' user, and Save refuses the row until both are filled.
        If SelectedChildGuid <> "" AndAlso dsThirdPartyPayments.Tables.Contains("dtThirdPartyPayments") Then
            Dim DR = dsThirdPartyPayments.Tables("dtThirdPartyPayments").NewRow
            DR.Item("ModifiedOn") = Date.Today
            DR.Item("ModifiedBy") = clsCentreDetails.KMLoginUserID
            DR.Item("UserName") = clsCentreDetails.KMLoginFullName
            DR.Item("CentreGuid") = clsCentreDetails.CentreGUID
            DR.Item("ChildGuid") = SelectedChildGuid
            DR.Item("FamilyGUID") = Vars.gblDBConnector.GetSQLValue("Select FamilyGuid From Children Where ChildrenGUID = '" + MySqlHelper.EscapeString(SelectedChildGuid) + "'")
            DR.Item("TransDate") = Date.Today
            DR.Item("ThirdPartyGUID") = cmbThirdParty.SelectedValue
            DR.Item("YearWeek") = clsYearWeekDates.GetYWFromDate(Date.Today)
            DR.Item("EntryType") = modPublicVars.EntryTypes.ThirdPartyPayment
            dsThirdPartyPayments.Tables("dtThirdPartyPayments").Rows.Add(DR)
        End If
    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        If dtThirdPartyPayments Is Nothing Then Exit Sub
        For Each row In dtThirdPartyPayments.Rows
            ' Reading a deleted row's fields throws, so deleted rows are skipped here and left for
            ' Update.
            If Not (row.RowState = DataRowState.Deleted) Then
                ' The first invalid row aborts the whole save, so nothing is written. An Amount of
                ' 0 or -5 is rejected.
                If Trim(row("EntryGuid").ToString) = "" Then
                    MessageBox.Show("Entry Needs a Payment Type", "Payment Not Saved")
                    Exit Sub
                End If
                If Trim(row("Amount").ToString) = "" OrElse CDec(row("Amount")) <= 0 Then
                    MessageBox.Show("Amount needs to be greater than 0", "Payment Not Saved")
                    Exit Sub
                End If
                ' Recomputed on every save because TransDate may have been edited in the grid.
                row("YearWeek") = clsYearWeekDates.GetYWFromDate(CDate(row("TransDate").ToString))
            End If
        Next
        Vars.gblDBConnector.GetDataAdapter()
        Dim conn As IDbConnection = Vars.gblDBConnector.GetDBConnection
        ' The table name given here matches the DataSet table, so Update writes that table's
        ' pending inserts, edits and deletes.
        Dim daThirdParty = Vars.gblDBConnector.BuildDataAdapter(conn, " Select AccountTransactionsGuid, ID, ModifiedOn, ModifiedBy, CentreGuid, UserName, TransDate, YearWeek, EntryGuid, ChildGuid, FamilyGUID, ThirdPartyGUID, Amount, EntryType from AccountTransactions", "dtThirdPartyPayments")
        Try
            daThirdParty.Update(dsThirdPartyPayments)
        Finally
            ' Runs even if Update throws; AcceptChanges is then skipped, so the rows keep their
            ' pending state for another try.
            conn.Close()
        End Try
        ' Marks all rows unchanged and drops the deleted ones, so the next Save does not resend
        ' them.
        dsThirdPartyPayments.AcceptChanges()
    End Sub

    Private Sub butDelete_Click(sender As Object, e As EventArgs) Handles butDelete.Click
        If MessageBox.Show(Me, "Confirm You Wish to Premittley Delete this Payment? ", "Confirm", MessageBoxButtons.OKCancel) = DialogResult.OK Then
            Dim CT = GridEX1.GetRow
            ' Deletes only when a current row exists and its RowType is 0. The row is only marked,
            ' and it is removed from the database on Save.
            If Not CT Is Nothing AndAlso CT.RowType = 0 Then
                CT.DataRow.Delete()
            End If
        End If

    End Sub
End Class

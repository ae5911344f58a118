' Lists hidden families, which form the bin, in a grid with a tick column and lets the user either
' make the ticked families visible again or remove them for good. OnLoad fills the grid once. The
' Restore button and the bin-emptying path each walk every grid row, act on rows whose Selected
' cell is True using the FamilyGuid cell as the key, and colour each row they handle. Emptying
' goes through a separate confirmation form: its Closed event stores that form's response in
' UserEmptyBinResponse and then calls EmptyFamilyBin, which does nothing unless the response is
' "REMOVE". The select-all button and the filter combo only change the Selected cells and the
' button text.
Imports MySql.Data.MySqlClient
Public Class frmGlobalRestoreFamilies
    ''' <summary>
    ''' Holds the single table named "Families" read in OnLoad; the grid rows are copied from it.
    ''' </summary>
    Dim FamiliesDs As DataSet

    ''' <summary>
    ''' The open confirmation form, if any. A second click brings this form forward instead of
    ''' opening another, and ConfirmClosed resets the field to Nothing.
    ''' </summary>
    Private _EmptyBinConfirmation As frmEmptyBinConfirmation

    ''' <summary>
    ''' Copied from the confirmation form when it closes; EmptyFamilyBin changes nothing unless it
    ''' equals "REMOVE".
    ''' </summary>
    Private UserEmptyBinResponse As String

    Private Sub frmGlobalRestoreFamilies_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Protected Overrides Sub OnLoad(e As EventArgs)

        Dim DataRow As DataRow
        MyBase.OnLoad(e)
        '=========================================================
        '   Get All Families Whose Visible = 0 and thus in the Bin
        ' Where NOT NULL
        FamiliesDs = New DataSet
        ' A family is kept when Visible matches the connector's False value and FamilyGuid is
        ' neither null nor empty; the IF gives null a length of 0, so it fails the "> 0" test.
        ' Rows come back sorted by surname and then first name, and the grid shows them in that
        ' order.
        Dim RestoreTable As DataTable = gblDBConnector.GetDataTable("select GuardiansSurname, GuardiansFirstName , Families.ID, Families.FamilyGuid from Families Where Visible = " & gblDBConnector.GetBool(False) & " And IF(FamilyGuid Is null, 0, length(FamilyGuid)) > 0 Order by GuardiansSurname, GuardiansFirstName ")
        RestoreTable.TableName = "Families"
        FamiliesDs.Tables.Add(RestoreTable)

        ' Each data row adds one grid row with Selected set to False, so nothing is acted on until
        ' the user ticks it. FamilyGuid is stored because every later update matches on it.
        For Each DataRow In FamiliesDs.Tables("Families").Rows

            Me.GridEX1.AddItem()                                                            ' Add a row in the View
            ' AddItem appends at the end, so the new row is at RowCount - 1; for example, after a
            ' third AddItem RowCount is 3 and the new row is at index 2.
            With Me.GridEX1.GetRow(Me.GridEX1.RowCount - 1)                                 ' Get something to update
                .BeginEdit()
                .Cells("Selected").Value = False
                .Cells("GuardiansSurname").Value = DataRow("GuardiansSurname").ToString
                .Cells("GuardiansFirstName").Value = DataRow("GuardiansFirstName").ToString
                .Cells("FamilyID").Value = DataRow("ID")
                .Cells("FamilyGuid").Value = DataRow("FamilyGuid")
                .EndEdit()
            End With
        Next
        Me.GridEX1.Refresh()

    End Sub

    Private Sub butRestore_Click(sender As Object, e As EventArgs) Handles butRestore.Click
        Dim FamilyGuid As String
        Dim SelectedRows As Janus.Windows.GridEX.GridEXSelectedItemCollection
        Dim DeletedGridRowStyle As New Janus.Windows.GridEX.GridEXFormatStyle()

        ' Answering No leaves before any connection is opened.
        If MsgBox("This will Restore all selected Families", MsgBoxStyle.YesNo, "Are You Sure") = vbNo Then Exit Sub
        SelectedRows = Me.GridEX1.SelectedItems

        Dim CMD As String = ""
        ' One connection is opened and reused for every ticked row; the parameters are cleared on
        ' each pass so that only one @FamilyGuid is ever bound.
        Dim MyCommand As New MySqlCommand(CMD, New MySqlConnection(gblConnectionString))
        MyCommand.Connection.Open()
        MyCommand.CommandType = CommandType.Text

        For Each SelectedRow As Janus.Windows.GridEX.GridEXRow In Me.GridEX1.GetRows
            ' Acts on the Selected tick cell, not on the rows highlighted in the grid.
            If SelectedRow.Cells("Selected").Value = True Then
                FamilyGuid = Me.GridEX1.GetRow(SelectedRow.Position).Cells("FamilyGuid").Value
                MyCommand.Parameters.Clear()
                MyCommand.Parameters.AddWithValue("@FamilyGuid", FamilyGuid)
                ' Matches on guid, so every family row that shares the guid becomes visible.
                CMD = "Update Families Set Visible = " & gblDBConnector.GetBool(True) & "  Where FamilyGuid  = @FamilyGuid"
                MyCommand.CommandText = CMD
                MyCommand.ExecuteNonQuery()
                Application.DoEvents()                                                            ' Back to Windows for a bit for quiet time
                ' One style object is shared by all restored rows. Rows stay in the grid and turn
                ' green.
                DeletedGridRowStyle.BackColor = Color.Green
                Me.GridEX1.GetRow(SelectedRow.Position).RowStyle = DeletedGridRowStyle
            End If
        Next
        MyCommand.Connection.Dispose()
        MyCommand.Dispose()
    End Sub

    ''' <summary>
    ''' A new confirmation form is created, with its Closed handler attached once, only when none
    ''' exists or the old one is disposed; otherwise the existing form is brought forward.
    ''' </summary>
    Private Sub butEmptyRecycleBin_Click(sender As Object, e As EventArgs) Handles butEmptyRecycleBin.Click
        '==========================================================
        '   Get Confirmation from another Window
        '   After confirmation we execute routine to remove all
        '   Deleted Families, Children
        '

        If (_EmptyBinConfirmation Is Nothing) OrElse (_EmptyBinConfirmation.IsDisposed) Then
            _EmptyBinConfirmation = New frmEmptyBinConfirmation()
            _EmptyBinConfirmation.MdiParent = Me.MdiParent      ' Otherwise we have disappearing forms
            AddHandler _EmptyBinConfirmation.Closed, AddressOf ConfirmClosed           ' Setup the event driven routine 
            _EmptyBinConfirmation.Show()
        Else
            _EmptyBinConfirmation.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Runs when the confirmation form closes, however it was closed, and then always calls
    ''' EmptyFamilyBin, which checks the stored response itself.
    ''' </summary>
    Private Sub ConfirmClosed(sender As Object, e As EventArgs)
        '===============================================================================================
        '   Cleanup
        '
        Dim Box As frmEmptyBinConfirmation
        Box = DirectCast(sender, frmEmptyBinConfirmation)

        ' The response is read before Dispose so the value is taken from a live form; clearing the
        ' field lets the next click create a fresh form.
        UserEmptyBinResponse = Box.EmptyBinResponse
        _EmptyBinConfirmation = Nothing

        Box.Dispose()
        Box = Nothing

        Application.DoEvents()

        Call EmptyFamilyBin()
        '   End Of Window Cleanup 
    End Sub

    ''' <summary>
    ''' Each ticked family still in the bin has one of three outcomes, checked in this order: an
    ''' enrolled child restores it and marks the row red; otherwise any visible child restores it
    ''' and marks the row red; otherwise the family and its children are deleted and the row turns
    ''' green.
    ''' </summary>
    Private Sub EmptyFamilyBin()
        Dim FamilyGuid As String
        Dim SelectedRows As Janus.Windows.GridEX.GridEXSelectedItemCollection
        Dim DeletedGridRowStyle As New Janus.Windows.GridEX.GridEXFormatStyle()
        Dim ButNotDeletedGridRowStyle As New Janus.Windows.GridEX.GridEXFormatStyle()

        If UserEmptyBinResponse = "REMOVE" Then
            SelectedRows = Me.GridEX1.SelectedItems

            Dim CMD As String = ""
            Dim MyCommand As New MySqlCommand(CMD, New MySqlConnection(gblConnectionString))
            MyCommand.Connection.Open()
            MyCommand.CommandType = CommandType.Text

            For Each SelectedRow As Janus.Windows.GridEX.GridEXRow In Me.GridEX1.GetRows
                If SelectedRow.Cells("Selected").Value = True Then
                    FamilyGuid = Me.GridEX1.GetRow(SelectedRow.Position).Cells("FamilyGuid").Value
                    MyCommand.Parameters.Clear()
                    MyCommand.Parameters.AddWithValue("@FamilyGuid", FamilyGuid)
                    ' A family restored since the grid was filled is no longer in the bin and is
                    ' left as it is.
                    MyCommand.CommandText = "Select Count(*) From Families Where Visible = " & gblDBConnector.GetBool(False) & " And FamilyGuid = @FamilyGuid"
                    ' Count(*) comes back as a number, and CLng turns it into a Long. A count of 0
                    ' skips the row without colouring it.
                    If CLng(MyCommand.ExecuteScalar()) = 0 Then Continue For

                    ' If this check returns True, the family is made visible again instead of
                    ' deleted, and a note is added to the first-name cell.
                    If (clsRubishBinRoutines.CheckForChildrenWithActiveCCSEnrolments(FamilyGuid, "")) = True Then
                        CMD = "Update Families Set Visible = " & gblDBConnector.GetBool(True) & "  Where FamilyGuid  = @FamilyGuid"
                        MyCommand.CommandText = CMD
                        MyCommand.ExecuteNonQuery()
                        Application.DoEvents()                                                            ' Back to Windows for a bit for quiet time
                        ' This appends to the cell text. The family is then visible, so a later
                        ' run of the bin empty skips this row.
                        SelectedRow.Cells("GuardiansFirstName").Text = SelectedRow.Cells("GuardiansFirstName").Text & "   Child Found with Enrolment"
                        DeletedGridRowStyle.BackColor = Color.Red
                        Me.GridEX1.GetRow(SelectedRow.Position).RowStyle = DeletedGridRowStyle
                        System.Windows.Forms.Application.DoEvents()
                    ElseIf gblDBConnector.GetSQLValue("Select ID From Children Where Visible = True and FamilyGuid = '" & MySqlHelper.EscapeString(If(FamilyGuid, "")) & "'") IsNot Nothing Then
                        CMD = "Update Families Set Visible = " & gblDBConnector.GetBool(True) & "  Where FamilyGuid  = @FamilyGuid"
                        MyCommand.CommandText = CMD
                        MyCommand.ExecuteNonQuery()
                        Application.DoEvents()                                                            ' Back to Windows for a bit for quiet time
                        SelectedRow.Cells("GuardiansFirstName").Text = SelectedRow.Cells("GuardiansFirstName").Text & "   Child Found"
                        DeletedGridRowStyle.BackColor = Color.Red
                        Me.GridEX1.GetRow(SelectedRow.Position).RowStyle = DeletedGridRowStyle
                        Application.DoEvents()
                    Else
                        '   We can remove this Family. We actually remove from the database as we have no Child records
                        '   for this Family

                        CMD = "Delete from Families Where FamilyGuid  = @FamilyGuid"
                        MyCommand.CommandText = CMD
                        MyCommand.ExecuteNonQuery()
                        Application.DoEvents()                                                            ' Back to Windows for a bit for quiet time
                        ' Children are deleted after the family. Because the earlier branch
                        ' restores any family that has a visible child, only hidden children with
                        ' this guid can be left to delete here.
                        CMD = "Delete from Children Where FamilyGuid  = @FamilyGuid"
                        MyCommand.CommandText = CMD
                        MyCommand.ExecuteNonQuery()
                        Application.DoEvents()                                                            ' Back to Windows for a bit for quiet time
                        ' Deleted rows turn green and restored rows red; no row is removed from
                        ' the grid.
                        ButNotDeletedGridRowStyle.BackColor = Color.Green
                        Me.GridEX1.GetRow(SelectedRow.Position).RowStyle = ButNotDeletedGridRowStyle
                        Application.DoEvents()
                    End If
                End If
            Next
            MyCommand.Connection.Dispose()
            MyCommand.Dispose()
        End If
    End Sub

    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        ' The button text sets the direction: "Select All" ticks every row, and any other text
        ' clears every tick. The text then swaps so the next click does the opposite.
        Dim SelectButtonText As Boolean = True
        If butSelectAll.Text = "Select All" Then
            SelectButtonText = True
        Else
            SelectButtonText = False
        End If
        For Each GridRow As Janus.Windows.GridEX.GridEXRow In Me.GridEX1.GetRows()
            GridRow.BeginEdit()
            GridRow.Cells("Selected").Value = SelectButtonText
            GridRow.EndEdit()
        Next
        ' swap the text on button
        If butSelectAll.Text = "Select All" Then
            butSelectAll.Text = "Deselect All"
        Else
            butSelectAll.Text = "Select All"
        End If
    End Sub

    Private Sub cmbFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFilter.SelectedIndexChanged
        Dim ID As String = ""
        '   Get a list of recors that match the criteria. Count, FamilyGuids
        Dim dtFamiliesWithChildrenCount As DataTable
        ' The LEFT JOIN keeps families that have no children, and COUNT of a column ignores nulls,
        ' so such families get 0. The query covers all families, not only those in the bin.
        dtFamiliesWithChildrenCount = gblDBConnector.GetDataTable(" SELECT Families.FamilyGUID, Count(Children.ChildrenGuid) AS CountOfChildrenGuid
                                                       FROM Families Left JOIN Children ON Families.FamilyGUID = Children.FamilyGuid
                                                       GROUP BY Families.FamilyGUID")
        If cmbFilter.Text = "No Children" Then

            For Each GridRow As Janus.Windows.GridEX.GridEXRow In Me.GridEX1.GetRows()
                ID = Me.GridEX1.GetRow(GridRow.Position).Cells("FamilyGuid").Value

                ' Looks up the grid row's guid, quoted inside the filter expression. A grid row
                ' with no match is left as it is.
                Dim Matches() As DataRow = dtFamiliesWithChildrenCount.Select(String.Format(" FamilyGuid = '{0}'", ID))
                If Matches.Length > 0 Then
                ' Only a count of 0 ticks the row. Other rows keep their current tick, so a family
                ' with 2 children that was already ticked stays ticked.
                Select Case Matches(0)("CountOfChildrenGuid")
                    Case 0
                        GridRow.BeginEdit()
                        GridRow.Cells("Selected").Value = True
                        GridRow.EndEdit()
                End Select
                End If
            Next
        Else
            ' Any filter text other than "No Children" clears every tick.
            For Each GridRow As Janus.Windows.GridEX.GridEXRow In Me.GridEX1.GetRows()
                GridRow.BeginEdit()
                GridRow.Cells("Selected").Value = False
                GridRow.EndEdit()
            Next
        End If
        ' set the text on button to match the filter
        If cmbFilter.Text = "No Children" Then
            butSelectAll.Text = "Deselect All"
        Else
            butSelectAll.Text = "Select All"
        End If
    End Sub
End Class

' Lets a user tick visible families in a grid and hide them in bulk. On load, visible families are
' copied row by row into the grid with Selected unticked. The delete button walks the grid rows,
' hiding each ticked family and its children unless a child has an active CCS enrolment, and
' colours the row green or red. The select-all button toggles every Selected cell and its own
' caption.
Imports Janus.Windows.GridEX
Imports MySql.Data.MySqlClient

Public Class frmGlobalDeleteFamilies

    Private FamiliesDs As DataSet

    Private Sub frmGlobalDeleteFamilies_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)


        FamiliesDs = New DataSet

        ' Only rows with Visible true are read, ordered by surname then first name; the boolean
        ' literal comes from gblDBConnector.GetBool and is concatenated into the text.
        Dim FamiliesTbl As DataTable = gblDBConnector.GetDataTable("select GuardiansSurname, GuardiansFirstName , Families.ID, Families.FamilyGuid from Families Where Visible = " & gblDBConnector.GetBool(True) & " Order by GuardiansSurname, GuardiansFirstName ")
        FamiliesTbl.TableName = "Families"
        FamiliesDs.Tables.Add(FamiliesTbl)

        Dim FamilyRow As DataRow
        For Each FamilyRow In FamiliesDs.Tables("Families").Rows
            GridEX1.AddItem()
            ' AddItem appends at the end, so the new row sits at index RowCount - 1.
            With GridEX1.GetRow(GridEX1.RowCount - 1)
                .BeginEdit()
                .Cells("Selected").Value = False
                .Cells("GuardiansSurname").Value = FamilyRow("GuardiansSurname").ToString
                .Cells("GuardiansFirstName").Value = FamilyRow("GuardiansFirstName").ToString
                .Cells("FamilyID").Value = FamilyRow("ID")
                .Cells("FamilyGuid").Value = FamilyRow("FamilyGuid")
                .EndEdit()
            End With

        Next

        GridEX1.Refresh()

    End Sub

    Private Sub butDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butDelete.Click

        ' Answering No leaves before any connection is opened.
        If MsgBox("This will delete all selected Families", MsgBoxStyle.YesNo, "Are You Sure") = MsgBoxResult.No Then Exit Sub

        Dim li As GridEXSelectedItemCollection = GridEX1.SelectedItems

        ' Each style object is created once and shared by every row it colours.
        Dim Backcolor As New GridEXFormatStyle
        Dim DeleteDoneColor As New GridEXFormatStyle

        Dim FamilyGuid As String = ""

        Dim strSQLQuery As String = ""

        ' One connection is opened and reused for every statement; the command text starts empty
        ' and is replaced before each execution.
        Dim AccessCmd As New MySqlCommand(strSQLQuery, New MySqlConnection(gblConnectionString))
        AccessCmd.Connection.Open()
        AccessCmd.CommandType = CommandType.Text

        For Each Row As GridEXRow In GridEX1.GetRows()
            If Row.Cells("Selected").Value = True Then

                ' Row.Position fetches the same row again by index to read its guid.
                FamilyGuid = CStr(GridEX1.GetRows(Row.Position).Cells("FamilyGuid").Value)

                ' Families with a child in an active CCS enrolment are left unchanged and marked
                ' red below.
                If Not clsRubishBinRoutines.CheckForChildrenWithActiveCCSEnrolments(FamilyGuid, "") Then

                    ' Nothing is deleted: the family is hidden and EziDebit cleared. Parameters
                    ' are cleared first so only the current guid is bound.
                    strSQLQuery = "Update Families Set Visible = " & gblDBConnector.GetBool(False) & " , EziDebit = " & gblDBConnector.GetBool(False) & "  Where FamilyGuid  = @FamilyGuid"
                    AccessCmd.CommandText = strSQLQuery
                    AccessCmd.Parameters.Clear()
                    AccessCmd.Parameters.AddWithValue("@FamilyGuid", FamilyGuid)
                    AccessCmd.ExecuteNonQuery()

                    ' DoEvents lets the form repaint between statements.
                    Application.DoEvents()

                    ' Children are hidden by the same FamilyGuid key as the family update.
                    strSQLQuery = "Update Children Set Visible = " & gblDBConnector.GetBool(False) & " Where FamilyGuid = @FamilyGuid"
                    AccessCmd.CommandText = strSQLQuery
                    AccessCmd.Parameters.Clear()
                    AccessCmd.Parameters.AddWithValue("@FamilyGuid", FamilyGuid)
                    AccessCmd.ExecuteNonQuery()

                    Application.DoEvents()

                    DeleteDoneColor.BackColor = Color.Green
                    GridEX1.GetRow(Row.Position).RowStyle = DeleteDoneColor

                Else

                    Backcolor.BackColor = Color.Red
                    GridEX1.GetRow(Row.Position).RowStyle = Backcolor

                    Row.Cells("GuardiansFirstName").Text = Row.Cells("GuardiansFirstName").Text & "   Active Enrolment"

                    Application.DoEvents()

                End If


            End If

        Next

        AccessCmd.Connection.Dispose()
        AccessCmd.Dispose()


    End Sub

    Private Sub butSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butSelectAll.Click

        Dim CheckVal As Boolean = True

        ' The caption sets the direction: "Select All" ticks every row, any other caption unticks
        ' them. The swap below makes the next click reverse it.
        If butSelectAll.Text = "Select All" Then
            CheckVal = True
        Else
            CheckVal = False
        End If

        Dim i As Integer = 0

        For Each Row As GridEXRow In GridEX1.GetRows()
            With Row
                .BeginEdit()
                .Cells("Selected").Value = CheckVal
                .EndEdit()
                i += 1

            End With
        Next

        If butSelectAll.Text = "Select All" Then
            butSelectAll.Text = "Deselect All"
        Else
            butSelectAll.Text = "Select All"
        End If

    End Sub

End Class

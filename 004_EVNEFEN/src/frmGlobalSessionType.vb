' Lets staff change the session type and comments on many fee transactions for one date in a
' single pass. Load sets up the type-of-care choices for the centre type. Refresh fills the grid
' with matching fee transactions and adds an unticked Selected column. Select All ticks every row.
' Update writes the chosen session type and comments to each ticked row, matched by TransID.
' Changing the type of care empties the grid, so Refresh must run again before Update.
Imports MySql.Data.MySqlClient
Imports Janus.Windows.GridEX

Public Class frmGlobalSessionType
    ''' <summary>
    ''' Set only at the end of Load, so combo changes made while the form loads do not clear the
    ''' grid.
    ''' </summary>
    Private loadComplete As Boolean
    Dim mData As DataTable
    Private Sub cmbTypeOfCare_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTypeOfCare.SelectedIndexChanged
        ' Emptying the grid makes sure the rows on screen always belong to the type of care now
        ' chosen before any update runs.
        If loadComplete Then
            GridEX1.ClearItems()
        End If
    End Sub


    Private Sub frmGlobalSessionType_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        dtpSessionDate.Value = Today

        ' OSHC centres pick ASC, BSC or VAC with nothing preselected, so Refresh shows nothing
        ' until a choice is made. Other centres get a hidden combo preset to its first entry,
        ' which lets Refresh pass its -1 check.
        If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
            lblTypeOfCare.Visible = True
            cmbTypeOfCare.Visible = True
            cmbTypeOfCare.Items.Clear()
            cmbTypeOfCare.Items.AddRange(New Object() {"ASC", "BSC", "VAC"})
            cmbTypeOfCare.SelectedIndex = -1
        Else
            lblTypeOfCare.Visible = False
            cmbTypeOfCare.Visible = False
            cmbTypeOfCare.Items.AddRange(New Object() {"LDC", "FDC", "OCC", "PSC"})
            cmbTypeOfCare.SelectedIndex = 0
        End If
        loadComplete = True
    End Sub

    Private Sub btnUpdate_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdate.Click
        Dim mCommand As MySqlCommand
        Dim mConn As MySqlConnection

        ' A blank session type returns before the connection opens, so no row is ever set to an
        ' empty type.
        If Trim(cmbSessionType.Text) = "" Then Exit Sub

        mConn = gblDBConnector.GetDBConnection
        mConn.Open()

        mCommand = gblDBConnector.GetCommand
        mCommand.Connection = mConn
        Try
            ' Each ticked row runs its own UPDATE on the one open connection. An exception skips
            ' the remaining rows and shows its message, and Finally still closes the connection.
            For Each row As GridEXRow In GridEX1.GetRows

                If row.Cells("Selected").Value = True Then
                    mCommand.CommandText = "Update Transactions set SessionType = @SessionType, Comments = @Comments Where ID = @ID"
                    ' The command object is reused for every row, so old parameters must go before
                    ' the new ones are added.
                    mCommand.Parameters.Clear()
                    mCommand.Parameters.AddWithValue("@SessionType", cmbSessionType.Text)
                    mCommand.Parameters.AddWithValue("@Comments", txtComments.Text)
                    mCommand.Parameters.AddWithValue("@ID", row.Cells("TransID").Value)
                    gblDBConnector.ExecuteNonQuery(mCommand, mConn)
                End If

            Next
            MsgBox("Update Complete", vbOKOnly, "Globle Update")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            mConn.Close()
        End Try
    End Sub

    Private Sub butRefresh_Click(sender As System.Object, e As System.EventArgs) Handles butRefresh.Click
        Dim mSelect As String
        Dim mData As DataTable
        Dim mToc As String = ""


        If dtpSessionDate.Value = Nothing Then
            GridEX1.DataSource = Nothing
            Exit Sub
        End If

        If cmbTypeOfCare.SelectedIndex = -1 Then
            GridEX1.DataSource = Nothing
            Exit Sub
        End If

        clsYearWeekDates.GetYWFromDate(dtpSessionDate.Value)
        ' Only the three OSHC codes add a TOC filter. LDC, FDC, OCC and PSC leave mToc empty, so
        ' every fee transaction on that date is listed.
        Select Case cmbTypeOfCare.Text
            Case "ASC"
                mToc = " and Transactions.TOC = " & TypeOfCare.AfterSchoolCare
            Case "BSC"
                mToc = " and Transactions.TOC = " & TypeOfCare.BeforeSchoolCare
            Case "VAC"
                mToc = " and Transactions.TOC = " & TypeOfCare.VacationalCare
            Case "LDC"

            Case "FDC"

            Case "OCC"

            Case "PSC"

        End Select
        ' Only fee entries with FeeGenerated set on exactly the picked date are returned. The
        ' TransID alias is the key btnUpdate reads.
        mSelect = " SELECT Children.Surname, Children.FirstName, Transactions.ID as TransID, Transactions.TransDate, Transactions.AttendanceID, Transactions.EnrolmentID, Classifications.Code as ClassName, Transactions.SessionName, Transactions.TOC, Transactions.SessionType " & _
        " FROM ((Children INNER JOIN Transactions ON Children.ID = Transactions.ChildID)" & _
        " INNER JOIN Sessions ON Transactions.EntryID = Sessions.ID)" & _
        " INNER JOIN Classifications ON Sessions.ClassID = Classifications.ID " & _
        " WHERE Transactions.TransDate  = " & SqlDate(dtpSessionDate.Value) & mToc & " AND Transactions.EntryType = " & EntryTypes.Fees & " And Transactions.FeeGenerated " & _
        " ORDER BY Children.Surname, Children.FirstName "


        mData = gblDBConnector.GetDataTable(mSelect)
        ' Selected exists only in the client table. Setting each row to False starts every
        ' checkbox unticked rather than empty.
        mData.Columns.Add("Selected", GetType(Boolean))

        For Each dr As DataRow In mData.Rows
            dr("Selected") = False
        Next
        GridEX1.DataSource = mData
        GridEX1.ColumnAutoResize = True
    End Sub

    Private Sub butSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles butSelectAll.Click
        ' Ticks every listed row so the next Update applies to all of them.
        For Each row As GridEXRow In GridEX1.GetRows
            row.BeginEdit()
            row.Cells("Selected").Value = True
            row.EndEdit()
        Next
    End Sub

    Private Sub frmGlobalSessionType_LocationChanged(sender As System.Object, e As System.EventArgs) Handles Me.LocationChanged

    End Sub

    Private Sub cmbSessionType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbSessionType.SelectedIndexChanged

    End Sub
End Class

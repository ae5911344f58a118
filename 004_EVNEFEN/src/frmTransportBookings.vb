' Lets a user pick a school, view and edit each child's morning and afternoon transport bookings
' for it in a grid, and write changes back to the SchoolTransport table. The schools list and the
' children lookup load once when the form loads. Each change of school reloads the CurrentBookings
' table in mDataset and binds it to the grid. Inserts and grid clicks mark the form dirty, and
' switching school or closing offers to save through SaveToDB, which fills missing keys and then
' pushes the table through a data adapter. A separate import routine builds booking rows from the
' transport fields held on each visible child record.
Imports MySql.Data.MySqlClient
Public Class frmTransportBookings
    ''' <summary>
    ''' Holds only the schools table that feeds cmbSchools.
    ''' </summary>
    Dim DataSet_TransportBookings As New DataSet
    ''' <summary>
    ''' Holds both the children lookup table and the CurrentBookings table; SaveToDB passes this
    ''' whole dataset to the adapter built for CurrentBookings.
    ''' </summary>
    Dim mDataset As New DataSet
    ''' <summary>
    ''' Copied into each new booking row; it stays 0 until a school with a non-empty Guid is chosen.
    ''' </summary>
    Dim SelectedSchoolID As Long = 0
    Dim SelectedSchoolGuid As String = ""
    ''' <summary>
    ''' Set by row inserts and by any grid click, and cleared after each save; it is checked before
    ''' a school change or close to offer saving.
    ''' </summary>
    Dim mDirty As Boolean

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        ' The import button is shown only when the upper-cased login password equals a fixed
        ' value.
        butImport.Visible = UCase(clsCentreDetails.KMLoginPassword) = "YOUR_ADMIN_PASSWORD"

        Me.Top = 10
        Me.Left = 10

        LoadSchoolsCombo()

        LoadChildrenCombo()

    End Sub

    Private Sub LoadSchoolsCombo()
        Dim sSQL As String
        Dim ds As Data.DataTable
        Dim dr As DataRow

        ' Lists only classifications of the schools type, sorted by name.
        sSQL = "Select Name, ID, ClassificationsGuid from Classifications Where Classifications.TypeID = " & TypeOfClassification.SchoolsType & " Order by Name"
        ds = gblDBConnector.GetDataTable(sSQL)
        ds.TableName = "dtSchools"

        ' A blank row at index 0 lets the combo show no school; its empty Guid is skipped in
        ' cmbSchools_SelectedIndexChanged.
        dr = ds.NewRow
        ds.Rows.InsertAt(dr, 0)

        DataSet_TransportBookings.Tables.Add(ds)

        cmbSchools.DisplayMember = "Name"
        ' The Guid is the combo value used to filter bookings; the numeric ID is read from the
        ' selected row separately.
        cmbSchools.ValueMember = "ClassificationsGuid"
        cmbSchools.DataSource = DataSet_TransportBookings.Tables("dtSchools")

    End Sub

    Private Sub LoadChildrenCombo()
        Dim FieldList As String

        Dim ds As DataTable

        ' The display name is built in SQL as surname, a space, then first name.
        FieldList = " ChildrenGuid, concat(Surname, ' ',  FirstName) as lupChildsFullName "

        ds = gblDBConnector.GetDataTable("Select " & FieldList & " from Children where Visible = True Order By Surname, FirstName ")
        ds.TableName = "ChildrensTable"
        mDataset.Tables.Add(ds)
        ' One table feeds both the grid's child drop-down and the ChildGuid column's value list,
        ' which maps each stored Guid to a full name.
        grdBookings.DropDowns("DropDownChildren").SetDataBinding(mDataset, ds.TableName)
        grdBookings.DropDowns("DropDownChildren").AutoSizeColumns()
        grdBookings.RootTable.Columns("ChildGuid").ValueList.PopulateValueList(ds.DefaultView, "ChildrenGuid", "lupChildsFullName")   ' the layout's list, lost

    End Sub

    Private Sub RefreshGridData()
        Dim ds As DataTable

        ' The previous school's table is removed first so its name can be reused, and any unsaved
        ' edits in it are discarded.
        If mDataset.Tables.Contains("CurrentBookings") = True Then mDataset.Tables.Remove("CurrentBookings")
        ' The Guid is escaped before it is placed in the SQL text.
        ds = gblDBConnector.GetDataTable("Select * From SchoolTransport Where SchoolGuid = '" & MySqlHelper.EscapeString(SelectedSchoolGuid) & "'")
        ds.TableName = "CurrentBookings"
        mDataset.Tables.Add(ds)

        grdBookings.DataSource = ds


    End Sub

    Private Sub btnBookingInsert_Click(sender As System.Object, e As System.EventArgs) Handles btnBookingInsert.Click
        Dim dr As DataRow


        ' Nothing is added until a school has been chosen and the bookings table exists.
        If mDataset.Tables.Contains("CurrentBookings") = True Then

            dr = mDataset.Tables("CurrentBookings").NewRow

            ' The new row takes the current school's ID and Guid, and all ten session flags start
            ' as False so none are null; the child is picked afterwards in the grid.
            dr("SchoolID") = SelectedSchoolID
            dr("SchoolGuid") = SelectedSchoolGuid
            dr("AMMon") = False
            dr("AMTue") = False
            dr("AMWed") = False
            dr("AMThu") = False
            dr("AMFri") = False
            dr("PMMon") = False
            dr("PMTue") = False
            dr("PMWed") = False
            dr("PMThu") = False
            dr("PMFri") = False

            mDataset.Tables("CurrentBookings").Rows.Add(dr)
            mDirty = True
        End If

    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        SaveToDB()
    End Sub

    Private Sub SaveToDB()
        Dim sSQL As String
        Dim db As IDbConnection

        ' This first pass drops childless rows and gives each remaining row its keys before the
        ' adapter writes anything.
        For Each gr As Janus.Windows.GridEX.GridEXRow In grdBookings.GetRows()


            ' Rows with no child are removed instead of being saved. (The child's column led the
            ' designer's layout, which the grid no longer has: the first column is now the key.)
            If IsDBNull(gr.Cells("ChildGuid").Value) Then
                gr.Delete()
                Continue For
            End If


            Dim drv As System.Data.DataRowView = gr.DataRow
            ' Formatting with {0} turns DBNull into an empty string, so a row without a key is
            ' caught by IsNullOrEmpty.
            Dim sId As String = String.Format("{0}", drv("SchoolTransportGuid"))
            Dim sCentreGuid As String = String.Format("{0}", drv("CentreGuid"))

            If String.IsNullOrEmpty(sId) Then
                ' New rows get a fresh Guid as their key.
                drv("SchoolTransportGuid") = System.Guid.NewGuid.ToString()
            End If

            If String.IsNullOrEmpty(sCentreGuid) Then
                ' Rows without a centre are stamped with the current centre's Guid.
                drv("CentreGuid") = clsCentreDetails.CentreGUID
            End If

        Next

        If mDataset.Tables.Contains("CurrentBookings") Then

            gblDBConnector.GetDataAdapter()
            db = gblDBConnector.GetDBConnection()

            sSQL = "Select * from SchoolTransport"
            ' The adapter writes inserts, edits and deletions from CurrentBookings, and the
            ' connection is closed even if the update throws.
            Try
                gblDBConnector.BuildDataAdapter(db, sSQL, "CurrentBookings").Update(mDataset)
            Finally
                db.Close()
            End Try
        End If

        ' mDirty is cleared even when no bookings table existed.
        mDirty = False

    End Sub

    Private Sub btnBookingDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnBookingDelete.Click

        ' Only the grid's current row is affected.
        Dim gr As Janus.Windows.GridEX.GridEXRow = grdBookings.GetRow()

        If gr IsNot Nothing Then
            If gr.DataRow IsNot Nothing Then
                Dim drv As DataRowView = gr.DataRow

                ' A row already in the database is only marked deleted and is removed on the next
                ' save, while an unsaved new row is dropped at once; mDirty is not set here.
                drv.Row.Delete()

            End If
        End If

    End Sub

    Private Sub cmbSchools_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbSchools.SelectedIndexChanged

        ' Unsaved edits are offered for saving before the grid reloads; answering No loses them
        ' when RefreshGridData drops the table.
        If mDirty = True Then
            Dim result As MsgBoxResult
            result = MsgBox("Do you want to save changes?", vbYesNo, "Question")

            If result = MsgBoxResult.Yes Then
                SaveToDB()
            End If

        End If


        Dim sId As String = String.Format("{0}", cmbSchools.SelectedValue)
        ' Selecting the blank row leaves the previous school's Guid and ID in place, so the
        ' refresh below reloads that school's bookings.
        If Not String.IsNullOrEmpty(sId) Then
            SelectedSchoolGuid = cmbSchools.SelectedValue
            SelectedSchoolID = NumCheck(CType(cmbSchools.SelectedItem, DataRowView)("ID"))

        End If


        RefreshGridData()

    End Sub


    ''' <summary>
    ''' The prompt never cancels closing; it only offers a save.
    ''' </summary>
    Private Sub frmTransportBookings_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If mDirty = True Then
            Dim result As MsgBoxResult
            result = MsgBox("Do you want to save changes?", vbYesNo, "Question")

            If result = MsgBoxResult.Yes Then
                SaveToDB()
            End If
        End If
    End Sub

    Private Sub grdBookings_Click(sender As Object, e As System.EventArgs) Handles grdBookings.Click
        ' Any click counts as a change, even one that edits nothing.
        mDirty = True
    End Sub

    Private Sub butImport_Click(sender As System.Object, e As System.EventArgs) Handles butImport.Click
        Dim sSql As String
        Dim dtChildren As DataTable
        Dim dtBooking As DataTable
        Dim dr2 As DataRow
        Dim dr3 As DataRow
        Dim db As IDbConnection
        Dim BookedAM As Boolean = False
        Dim BookedPM As Boolean = False
        Dim dsBooking As New DataSet


        sSql = "Select * From Children Where Visible = True Order by Surname, Firstname"
        dtChildren = gblDBConnector.GetDataTable(sSql)
        ' All existing bookings are loaded so that new rows can be appended and written back
        ' through one adapter.
        dtBooking = gblDBConnector.GetDataTable("Select * From SchoolTransport ")
        dtBooking.TableName = "Bookings"
        dsBooking.Tables.Add(dtBooking)


        For Each dr As DataRow In dtChildren.Rows
            BookedAM = False
            BookedPM = False

            ' A session counts as booked only when the child has a transport school ID above zero
            ' and at least one weekday flag set.
            If NumCheck(dr("TransportAMID")) > 0 Then
                If BoolCheck(dr("MonAM")) _
                OrElse BoolCheck(dr("TueAM")) _
                OrElse BoolCheck(dr("WedAM")) _
                OrElse BoolCheck(dr("ThuAM")) _
                OrElse BoolCheck(dr("FriAM")) Then
                    BookedAM = True
                End If
            End If

            If NumCheck(dr("TransportPMID")) > 0 Then

                If BoolCheck(dr("MonPM")) _
                OrElse BoolCheck(dr("TuePM")) _
                OrElse BoolCheck(dr("WedPM")) _
                OrElse BoolCheck(dr("ThuPM")) _
                OrElse BoolCheck(dr("FriPM")) Then
                    BookedPM = True
                End If
            End If

            If BookedAM = True Then
                dr2 = dtBooking.NewRow

                dr2("SchoolID") = NumCheck(dr("TransportAMID"))

                dr2("AMMon") = BoolCheck(dr("MonAM"))
                dr2("AMTue") = BoolCheck(dr("TueAM"))
                dr2("AMWed") = BoolCheck(dr("WedAM"))
                dr2("AMThu") = BoolCheck(dr("ThuAM"))
                dr2("AMFri") = BoolCheck(dr("FriAM"))
                dr2("ChildID") = NumCheck(dr("ID"))
                ' Imported rows get only the numeric school and child IDs plus the child Guid;
                ' SchoolGuid, SchoolTransportGuid and CentreGuid are not set here.
                dr2("ChildGuid") = dr("ChildrenGuid")

                ' One row holds both sessions only when the AM and PM school IDs match. A child with
                ' different AM and PM schools gets a separate PM row below.
                If NumCheck(dr("TransportAMID")) = NumCheck(dr("TransportPMID")) Then
                    dr2("SchoolID") = NumCheck(dr("TransportPMID"))
                    dr2("PMMon") = BoolCheck(dr("MonPM"))
                    dr2("PMTue") = BoolCheck(dr("TuePM"))
                    dr2("PMWed") = BoolCheck(dr("WedPM"))
                    dr2("PMThu") = BoolCheck(dr("ThuPM"))
                    dr2("PMFri") = BoolCheck(dr("FriPM"))
                End If
                dtBooking.Rows.Add(dr2)

            End If
            ' This reverses the merge case above. With AM school 5 and PM school 5 both booked,
            ' one row holds both sessions. With AM 5 and PM 7, a second row is made for school 7.
            ' With only PM booked, this is the child's only row.
            If BookedPM = True AndAlso Not (BookedAM = True AndAlso NumCheck(dr("TransportAMID")) = NumCheck(dr("TransportPMID"))) Then

                dr3 = dtBooking.NewRow

                dr3("SchoolID") = NumCheck(dr("TransportPMID"))
                dr3("PMMon") = BoolCheck(dr("MonPM"))
                dr3("PMTue") = BoolCheck(dr("TuePM"))
                dr3("PMWed") = BoolCheck(dr("WedPM"))
                dr3("PMThu") = BoolCheck(dr("ThuPM"))
                dr3("PMFri") = BoolCheck(dr("FriPM"))
                dr3("ChildID") = NumCheck(dr("ID"))
                dr3("ChildGuid") = dr("ChildrenGuid")
                dtBooking.Rows.Add(dr3)

            End If
        Next
        gblDBConnector.GetDataAdapter()
        db = gblDBConnector.GetDBConnection()

        sSql = "Select * from SchoolTransport"
        Try
            ' The new rows are inserted in one adapter update; the rows loaded at the start are
            ' unchanged, so they are not written again.
            gblDBConnector.BuildDataAdapter(db, sSql, "Bookings").Update(dsBooking)
        Finally
            db.Close()
        End Try

    End Sub


End Class

' Loads and binds the data for the children form and decides whether the form may close. LoadData
' fills the shared DataSet ds with the children list and the lookup tables behind the combo boxes,
' each lookup with a blank first row. It then puts a blank child row at the top and loads the
' school transport bookings, plus the waiting list when gblChildGuid is set. The transport,
' immunisation and waiting-list loaders each drop their table from ds before adding a fresh one,
' so calling them again reloads the data. OnClosing works with FormStatus, ValidateRecord and
' SaveToDB to offer a save before the form closes.
Option Strict Off

Imports Janus.Windows.GridEX
Imports System
Imports System.ComponentModel

Partial Public Class frmChildren
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)

        ' Closing is refused by default, and only the paths below that clear Cancel let the form
        ' close; the base call raises the Closing event while Cancel is still True.
        e.Cancel = True

        MyBase.OnClosing(e)
        Try
            If FormStatus = "Changed" Then

                ' A value of -1 means the form may close; it is set to 0 only when validation
                ' fails.
                CancelRow = -1

                If MsgBox("Do you want to save the changes?", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then

                    FormStatus = "Validating"
                    If ValidateRecord() = True Then

                        FormStatus = "Saving"
                        SaveToDB()
                        FormStatus = "Saved"

                    End If

                End If

                ' Declining the save drops the changed state and lets the form close; a record that
                ' fails validation keeps its changes and the form stays open.
                If FormStatus = "Validating" Then
                    FormStatus = "Changed"
                    CancelRow = 0
                Else
                    FormStatus = "Unchanged"
                End If

                ' With CancelRow at -1, both a declined save and a completed save close the form.
                If CancelRow <> 0 Then
                    e.Cancel = False
                End If

            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            ' Any exception, including one from SaveToDB, lets the form close after its message is
            ' shown, even though the changes may not have been stored.
            e.Cancel = False
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LoadData()

        ' All tables are cleared so that repeated calls rebuild ds from scratch instead of adding
        ' tables with duplicate names.
        ds.Tables.Clear()


        dtChildren = gblDBConnector.GetDataTable("Select concat_ws(' ',Surname, FirstName) as ChildName, Children.* from Children Where Visible = True order by Surname,FirstName ")
        dtChildren.TableName = "Children"
        ds.Tables.Add(dtChildren)


        Dim dtFamily As DataTable = gblDBConnector.GetDataTable("select concat_ws(' ',GuardiansSurname, GuardiansFirstName)  as GuardianName, FamilyGuid, ID from Families where Visible = True Order by GuardiansSurname,GuardiansFirstName")

        dtFamily.TableName = "Families"
        ds.Tables.Add(dtFamily)

        ' A blank row is inserted at index 0 so the combo can show an empty choice. AcceptChanges
        ' marks the row unchanged, so it is not treated as a pending insert.
        Dim drFamily As DataRow = dtFamily.NewRow
        drFamily.Item("GuardianName") = ""
        dtFamily.Rows.InsertAt(drFamily, 0)
        drFamily.AcceptChanges()

        cmbFamily.DataSource = dtFamily
        cmbFamily.DisplayMember = "GuardianName"
        cmbFamily.ValueMember = "FamilyGUID"

        '---FUNDING PRIORITY---
        Dim dtPriority As DataTable = gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name as PriorityName FROM Classifications WHERE TypeID = " & TypeOfClassification.WaitingListPriorityType & " ORDER BY Code")
        dtPriority.TableName = "Priorities"
        ds.Tables.Add(dtPriority)

        Dim drPriority As DataRow = dtPriority.NewRow

        drPriority.Item("PriorityName") = ""
        dtPriority.Rows.InsertAt(drPriority, 0)

        drPriority.AcceptChanges()

        cmbPriority.DataSource = dtPriority
        cmbPriority.DisplayMember = "PriorityName"
        cmbPriority.ValueMember = "ClassificationsGuid"

        '--SCHOOLS--
        Dim dtSchools As DataTable = gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name FROM Classifications WHERE TypeID = " & TypeOfClassification.SchoolsType & " and Visible = True ORDER BY Name")
        dtSchools.TableName = "Schools"
        ds.Tables.Add(dtSchools)

        Dim drSchool As DataRow = dtSchools.NewRow
        drSchool.Item("Name") = ""
        dtSchools.Rows.InsertAt(drSchool, 0)
        drSchool.AcceptChanges()
        cmbSchool.DataSource = dtSchools
        cmbSchool.DisplayMember = "Name"
        cmbSchool.ValueMember = "ClassificationsGuid"

        ' The blank row counts toward Rows.Count, so the school controls show whenever at least
        ' one real school exists. For example, no schools gives a count of 1 and hides them, while
        ' one school gives a count of 2 and shows them.
        Me.blnDisplaySchools = (dtSchools.Rows.Count > 1)   'Multiple schools in DB
        cmbSchool.Visible = Me.blnDisplaySchools
        lblSchool.Visible = Me.blnDisplaySchools

        'School DropDown
        grdBookings.DropDowns("DropDownSchools").SetDataBinding(ds, dtSchools.TableName)
        ' The grid drop-down binds to the same Schools table in ds, so it includes the blank row
        ' as well.
        grdBookings.DropDowns("DropDownSchools").AutoSizeColumns()

        '-- Child Group ---------------
        Dim dtChildGroups As DataTable = gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name FROM Classifications WHERE TypeID = " & TypeOfClassification.ChildGroups & " and Visible = True ORDER BY Name")
        dtChildGroups.TableName = "ChildGroups"
        ds.Tables.Add(dtChildGroups)

        Dim drCG As DataRow = dtChildGroups.NewRow
        drCG.Item("Name") = ""
        dtChildGroups.Rows.InsertAt(drCG, 0)
        drCG.AcceptChanges()
        cmbChildGroups.DataSource = dtChildGroups
        cmbChildGroups.DisplayMember = "Name"
        cmbChildGroups.ValueMember = "ClassificationsGuid"

        '--RELIGION--
        Dim dtReligion As DataTable = gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name FROM Classifications WHERE TypeID = " & TypeOfClassification.ReligionType & " and Visible = True ORDER BY Name")
        dtReligion.TableName = "Religion"
        ds.Tables.Add(dtReligion)

        Dim drReligion As DataRow = dtReligion.NewRow
        drReligion.Item("Name") = ""
        dtReligion.Rows.InsertAt(drReligion, 0)
        drCG.AcceptChanges()
        cmbReligion.DataSource = dtReligion
        cmbReligion.DisplayMember = "Name"
        cmbReligion.ValueMember = "ClassificationsGuid"


        ' This runs before the blank child row is inserted, which is why that row needs its own
        ' AcceptChanges call below.
        ds.AcceptChanges()

        ' The placeholder child row at the top of the grid has no ID and is Visible. Because it is
        ' accepted, it does not count as an added record.
        dr = dtChildren.NewRow 'Create a new record
        dr.Item("ID") = System.DBNull.Value
        dr.Item("ChildName") = ""
        dr.Item("Visible") = True
        dtChildren.Rows.InsertAt(dr, 0) 'Add new record to table
        dr.AcceptChanges()

        DataGridView1.AutoGenerateColumns = False
        DataGridView1.DataSource = dtChildren
        DataGridView3.AutoGenerateColumns = False

        gdxImmunisations.RootTable.Columns("ImmunisationStatus").ValueList.Clear()
        gdxImmunisations.RootTable.Columns("ImmunisationStatus").ValueList.Add(" ", " ")
        gdxImmunisations.RootTable.Columns("ImmunisationStatus").ValueList.Add("Yes", "Yes")
        gdxImmunisations.RootTable.Columns("ImmunisationStatus").ValueList.Add("N/A", "N/A")

        ' These fields are filled from the blank placeholder row. Its estimate columns were never
        ' set, so DBNull formats as an empty string and the text boxes start empty.
        txtDisplayPercentage.Text = String.Format("{0}", dr?.Item("ChildEstimatedPercentage"))
        txtEstimatedPercentage.Text = String.Format("{0}", dr?.Item("ChildEstimatedPercentage"))
        txtEstimatedHours.Text = String.Format("{0}", dr?.Item("ChildEstimatedHours"))

        '--School Transport----
        LoadTransportGrid()

        '--Waiting List---
        If gblChildGuid <> System.Guid.Empty Then
            LoadWaitingListData()
        End If

    End Sub
    Private Sub LoadTransportGrid()


        ' Removing the old table first avoids a duplicate-name error in ds when the grid is
        ' reloaded for another child.
        If ds.Tables.Contains("SchoolTransport") = True Then
            ds.Tables.Remove("SchoolTransport")
        End If

        Dim dt As DataTable = gblDBConnector.GetDataTable("Select * From SchoolTransport Where ChildGuid = '" & gblChildGuid.ToString & "' ")
        dt.TableName = "SchoolTransport"
        ds.Tables.Add(dt)

        ' btnBookingInsert adds rows to this same table instance, so new bookings appear in
        ' grdBookings straight away.
        grdBookings.DataSource = dt

    End Sub
    Private Sub btnBookingInsert_Click(sender As Object, e As EventArgs) Handles btnBookingInsert.Click


        ' Nothing happens until LoadTransportGrid has added the SchoolTransport table.
        If ds.Tables.Contains("SchoolTransport") = True Then


            Dim dr As DataRow = ds.Tables("SchoolTransport").NewRow
            dr("ChildGuid") = gblChildGuid
            dr("CentreGuid") = clsCentreDetails.CentreGUID
            dr("SchoolTransportGuid") = System.Guid.NewGuid().ToString
            ' The child name and ModifiedBy are trimmed parts joined by a space and passed through
            ' SubStringToMaximumLength with a limit of 50.
            dr("Childsname") = SubStringToMaximumLength((Trim(txtChildSurname.Text) & " " & Trim(txtChildFirstname.Text)), 50)

            '--initialise to false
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


            dr("ModifiedOn") = Now()
            dr("ModifiedBy") = SubStringToMaximumLength((Trim(clsCentreDetails.KMLoginFirstName) & " " & Trim(clsCentreDetails.KMLoginLastName)), 50)


            ' The row stays in the Added state; it is only kept in ds here and is not written to
            ' the database.
            ds.Tables("SchoolTransport").Rows.Add(dr)

        End If


    End Sub
    Private Sub LoadImmunisationData(ByVal ChildGuid As Guid, _
                                            ByVal ChildAgeInMonths As Integer)



        Dim actualNumberOfimms As Integer = 0

        Dim readyToInsert As Boolean = False
        Dim strSQL As String
        'GET number of immunisations
        If ds.Tables.Contains("ImmunisationsList") = False Then


            Dim dtImmList As DataTable = gblDBConnector.GetDataTable("SELECT * FROM Classifications WHERE TypeID = " & TypeOfClassification.ImmunisationType & " and Visible = True ORDER BY Code")
            dtImmList.TableName = "ImmunisationsList"
            ds.Tables.Add(dtImmList)
        End If

        ' Only the child's records whose classification is still visible are returned, along with
        ' the name, age text and code from Classifications.
        strSQL = "  SELECT  CI.*, " & _
                "          C.Name, C.Visible, C.Text1 as Age, C.Code " & _
                "  FROM    Child_Immunisations As CI INNER JOIN Classifications As C ON CI.ClassificationGuid = C.ClassificationsGUID " & _
                String.Format(" WHERE  CI.ChildGuid = '{0}' And C.Visible=True ", ChildGuid.ToString)

        Dim dtImms As DataTable = gblDBConnector.GetDataTable(strSQL)
        dtImms.TableName = "Child_Immunisations"
        If ds.Tables.Contains("Child_Immunisations") = True Then
            ds.Tables.Remove("Child_Immunisations") 'Need to remove & Add again to make sure the datatable and dataset are in sync
        End If


        ds.Tables.Add(dtImms)
        actualNumberOfimms = dtImms.Rows.Count

        ' Every listed immunisation type the child has no record for gets a new row. For example,
        ' with 3 types and a record for 1, 2 rows are added. When the child has no records at all,
        ' every type is added without running Select.
        For Each dr As DataRow In ds.Tables("ImmunisationsList").Rows

            If actualNumberOfimms = 0 Then
                readyToInsert = True
            Else

                ' The match is a string comparison on ClassificationGuid against the type's
                ' ClassificationsGuid.
                Dim drr() As DataRow = dtImms.Select("ClassificationGuid = '" & dr("ClassificationsGuid") & "'")
                If drr.Length = 0 Then
                    readyToInsert = True
                Else
                    readyToInsert = False
                End If

            End If


            If readyToInsert = True Then

                Dim drImmunisationsList As DataRow = dtImms.NewRow
                drImmunisationsList("Child_ImmunisationsGuid") = Guid.NewGuid.ToString()
                drImmunisationsList("ChildGuid") = ChildGuid.ToString
                drImmunisationsList("ClassificationGuid") = dr("ClassificationsGuid")
                drImmunisationsList("Code") = dr("Code")
                drImmunisationsList("Name") = dr("Name")
                drImmunisationsList("Age") = dr("Text1")

                ' The new rows are left in the Added state, unlike the rows loaded from the query.
                dtImms.Rows.Add(drImmunisationsList)

            End If

        Next

        ' The grid shows existing records and filled-in blanks together, ordered as the query and
        ' insertions left them.
        gdxImmunisations.DataSource = dtImms
        txtImmWarning.Visible = False
        gdxImmunisations.Refresh()

        '--Child Immunisations Emails Log
        LoadImmunisationEmailLog(ChildGuid.ToString)


    End Sub
    Private Sub LoadImmunisationEmailLog(ByVal ChildGuid As String)

        'Load Immunisation send logs--
        Dim dtImmLog As DataTable = gblDBConnector.GetDataTable(String.Format("Select * From ImmunisationLog Where ChildrenGuid = '{0}' " & _
                                                                " Order By DateTimeSent", ChildGuid.ToString))


        dtImmLog.TableName = "dtImmLog"
        ' The log uses its own DataSet instead of ds, so reloading it never clashes with tables
        ' already in ds.
        Dim dsImmLog As New DataSet
        dsImmLog.Tables.Add(dtImmLog)

        gdxImmLog.DataMember = "dtImmLog"
        gdxImmLog.DataSource = dsImmLog.Tables("dtImmLog")

    End Sub
    ''' <summary>
    ''' Maps the given centre type to a TypeOfCentre value and passes it, with the same column, back
    ''' to LoadSessionTypeCombo. A type that is not listed does nothing.
    ''' </summary>
    Public Shared Sub LoadSessionTypeCombo(ByVal toc As TypeOfCentre, ByVal column As Janus.Windows.GridEX.GridEXColumn)

        Select Case toc
            Case TypeOfCentre.LongDayCare
                LoadSessionTypeCombo(TypeOfCentre.LongDayCare, column)
            Case TypeOfCentre.Occasional
                LoadSessionTypeCombo(TypeOfCentre.Nanny, column)
            Case TypeOfCentre.PreSchool
                LoadSessionTypeCombo(CType(7, TypeOfCentre), column)
            Case TypeOfCentre.OSHC
                LoadSessionTypeCombo(TypeOfCentre.OSHC, column)
            Case TypeOfCentre.FamilyDayCare
                LoadSessionTypeCombo(CType(8, TypeOfCentre), column)
        End Select

    End Sub
    Private Sub SetFieldSizes()
        ' Each limit caps how many characters the user can type into the matching text box.
        Me.txtChildSurname.MaxLength = 20
        Me.txtChildFirstname.MaxLength = 20
        Me.txtCRN.MaxLength = 20
        Me.txtDOB.MaxLength = 10
        Me.txtDateApplied.MaxLength = 10
        Me.txtDateRequired.MaxLength = 10
    End Sub

    Private Sub LoadWaitingListData()
        ' The old table is dropped so that a reload for another child replaces it instead of
        ' clashing by name.
        If ds.Tables.Contains("WaitingList") = True Then
            ds.Tables.Remove("WaitingList")
        End If

        Me.DataGridView3.AutoGenerateColumns = False

        ' The query keeps only waiting-list days marked ExistingChild for the current child whose
        ' session belongs to a Class-type classification, sorted by DayNumber.
        strSQL = "Select wld.WaitingListDaysGuid, " & _
                "wld.ChildGuid, " & _
                "wld.DayNumber, " & _
                "wld.SessionGuid, " & _
                "sess.Hours, " & _
                "sess.Cost, " & _
                "sess.Start, " & _
                "sess.Finish, " & _
                "concat(cl.Name, '/', sess.Name) AS ClassSessionName, " & _
                "cl.TypeOfCare " & _
                "FROM WaitingListDays wld, " & _
                "Sessions sess, " & _
                "Classifications cl " & _
                "WHERE wld.SessionGuid = sess.SessionsGuid " & _
                "AND sess.ClassGuid = cl.ClassificationsGuid " & _
                "AND cl.TypeID = " & TypeOfClassification.ClassType & " " & _
                "AND wld.ExistingChild = True " & _
                "AND wld.ChildGuid = '" & gblChildGuid.ToString & "' " & _
                "ORDER BY wld.DayNumber "

        dtWaitingList = gblDBConnector.GetDataTable(strSQL)

        dtWaitingList.TableName = "WaitingList"

        ' The two display columns are filled and the table added to ds only when the query
        ' returned a schema.
        If dtWaitingList.Columns.Count > 0 Then


            'Add a Calculated Field to the daily waiting list

            dtWaitingList.Columns.Add("DayName")
            dtWaitingList.Columns.Add("TOC")


            'Fill up the value of that calculated field
            For Each drWaitingList As DataRow In dtWaitingList.Rows

                Dim DayNumber As Long
                Dim TOC As Long

                ' DayNumber 0 to 6 maps to Sunday through Saturday; any other value leaves DayName
                ' blank.
                drWaitingList.BeginEdit()

                DayNumber = NumCheck(drWaitingList("DayNumber"))

                Select Case DayNumber

                    Case 0
                        drWaitingList("DayName") = "Sunday"
                    Case 1
                        drWaitingList("DayName") = "Monday"
                    Case 2
                        drWaitingList("DayName") = "Tuesday"
                    Case 3
                        drWaitingList("DayName") = "Wednesday"
                    Case 4
                        drWaitingList("DayName") = "Thursday"
                    Case 5
                        drWaitingList("DayName") = "Friday"
                    Case 6
                        drWaitingList("DayName") = "Saturday"
                    Case Else
                        drWaitingList("DayName") = ""

                End Select

                ' An empty TypeOfCare counts as LDC, and codes 0 to 3 map to LDC, BSC, ASC and VC.
                ' For example, DayNumber 2 with TypeOfCare 1 gives Tuesday and BSC.
                If Len("" & drWaitingList("TypeOfCare")) = 0 Then
                    drWaitingList("TOC") = "LDC"
                Else
                    TOC = NumCheck(drWaitingList("TypeOfCare"))
                    Select Case TOC
                        Case 0
                            drWaitingList("TOC") = "LDC"
                        Case 1
                            drWaitingList("TOC") = "BSC"
                        Case 2
                            drWaitingList("TOC") = "ASC"
                        Case 3
                            drWaitingList("TOC") = "VC"
                        Case Else
                            drWaitingList("TOC") = ""
                    End Select
                End If

                ' Accepting each row means the filled-in display columns do not leave the rows
                ' marked as modified.
                drWaitingList.AcceptChanges()

            Next

            ds.Tables.Add(dtWaitingList)

            Me.DataGridView3.AutoGenerateColumns = False
            ' The grid binds to the copy held in ds, which is the same table instance as
            ' dtWaitingList.
            Me.DataGridView3.DataSource = ds.Tables("WaitingList")


        End If

    End Sub

End Class

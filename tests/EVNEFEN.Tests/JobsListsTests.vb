Imports EVNEFEN

' Centre setup lists, database tools, recycle bin and global changes (JOBS.md J06-J08, J13, J14),
' through the screens, each on a centre of its own made by the program's setup.
<Collection("Program database")>
Public Class JobsListsTests
    Implements IDisposable

    Private Db As String

    ' A new centre as the first start makes it.
    Private Sub NewCentre(name As String, ParamArray rows As String())
        Db = "evnefen_jobslists_" & name
        SetUpCentre(Db)
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        If rows.Length > 0 Then Execute(gblConnectionString, rows)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DropCentre(Db)
    End Sub

    <Fact>
    Public Sub AThirdPartyEnteredHereCanBeDeleted()
        NewCentre("thirdparty", "INSERT INTO ThirdParties (thirdPartiesGuid, FirstName, Organisation) VALUES (UUID(), 'Kim', 'Dept of Education')")

        Using form As New frmThirdPartyDetails(), modal As New ModalHandler(AddressOf AnswerYes)
            form.Show()
            ' Row 0 is the blank row that stands for a new organisation.
            form.grdThirdParties.Rows(1).Selected = True
            form.btnDelete.PerformClick()
        End Using
        Assert.Equal(0L, Scalar("Select Count(*) From ThirdParties"))
    End Sub

    <Fact>
    Public Sub AFamilyListNamedInItsGridIsSavedAndShownAgain()
        NewCentre("familylist")

        Using form As New frmFamilyList(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            form.cmbListType.SelectedIndex = 0   ' Statement lists
            Dim grid = form.dgvList
            ' Two lists, each typed into the empty row for a new one and saved.
            For Each name In {"Term 1 families", "Term 2 families"}
                grid.CurrentCell = grid.Rows(grid.Rows.Count - 1).Cells(0)
                grid.BeginEdit(True)
                grid.EditingControl.Text = name
                grid.NotifyCurrentCellDirty(True)
                form.btnSave.PerformClick()
            Next
            ' Reloaded: the lists and the empty row for a new one; then the first one removed.
            Dim shown = grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) $"{r.Cells(0).Value}").ToList()
            Assert.Equal({"", "Term 1 families", "Term 2 families"}, shown.OrderBy(Function(n) n))
            grid.CurrentCell = grid.Rows(shown.IndexOf("Term 1 families")).Cells(0)
            modal.Dispose()
            Using yes As New ModalHandler(AddressOf AnswerYes)
                form.btnRemove.PerformClick()
            End Using
        End Using
        Assert.Equal("Term 2 families", Scalar("Select Group_Concat(IfNull(Name, '?')) From List"))
    End Sub

    <Fact>
    Public Sub TheFirstCustomRollSetupIsSavedOnANewDatabase()
        NewCentre("customroll")

        Using form As New frmCustomRollSetup()
            form.Show()
            form.txtH1.Text = "Nappy"
            form.txtW1.Text = "30"
            form.butSave.PerformClick()
        End Using
        Assert.Equal("Nappy|30.0000", Scalar("Select concat_ws('|', Heading1, Width1) From CustomReports Where Name = 'Custom Rolls Landscape'"))
    End Sub

    <Fact>
    Public Sub FileCleanupFindsAndDeletesAChildWhoseFamilyIsGone()
        Dim family = Guid.NewGuid().ToString(), minh = Guid.NewGuid().ToString(), ben = Guid.NewGuid().ToString()
        NewCentre("cleanup", $"INSERT INTO Families (FamilyGuid, GuardiansSurname, Visible) VALUES ('{family}', 'Nguyen', 1)",
                  $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('{minh}', '{family}', 'Minh', 'Tran', 1), ('{ben}', UUID(), 'Ben', 'Brown', 1)")

        Using form As New frmFileCleanup()
            form.Show()
            form.TabControl1.SelectedTab = form.tpOrphans
            form.butOrphanChildren.PerformClick()
            Assert.Equal(1, form.GridEX1.RowCount)
            Assert.Equal(ben, form.GridEX1.GetRow(0).Cells("PrimaryGuid").Value)
            form.GridEX1.GetRow(0).Cells("Selected").Value = True
            form.butDeleteChildren.PerformClick()
        End Using
        Assert.Equal(minh, Scalar("Select group_concat(ChildrenGuid) From Children"))
    End Sub

    ' The inclusion support check merges Mia's ISS session of Monday 5 October into her day
    ' session there, and leaves Leo, with no ISS session in that week, alone: no summary is made
    ' for him.
    <Fact>
    Public Sub FileCleanupMergesAnIssSessionForItsOwnChildAndWeekOnly()
        Dim family = Guid.NewGuid().ToString(), mia = "a" & Guid.NewGuid().ToString().Substring(1), leo = "b" & Guid.NewGuid().ToString().Substring(1)
        NewCentre("inclusion", "INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, YearWeek, TransDate, EntryType, Amount, SessionHours, SessionName, TypeOfCare) VALUES " &
                  $"(UUID(), '{mia}', '{family}', '2640', '2026-10-05', 2, 80, 8, 'Kindy Day', 0), (UUID(), '{mia}', '{family}', '2640', '2026-10-05', 2, 0, 3, 'Kindy ISS', 0), " &
                  $"(UUID(), '{leo}', '{family}', '2640', '2026-10-06', 2, 80, 8, 'Kindy Day', 0)")

        Using form As New frmFileCleanup()
            form.Show()
            GetType(frmFileCleanup).GetMethod("CheckInclusionSupport", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, Nothing)
        End Using
        Assert.Equal(3D, CDec(Scalar($"Select ISHours From AccountTransactions Where ChildGuid = '{mia}'")))
        Assert.Equal(0L, Scalar($"Select Count(*) From AccountSummary Where ChildGuid = '{leo}'"))
    End Sub

    <Fact>
    Public Sub ADeletedSessionCanBeTickedAndRestored()
        Dim babies = Guid.NewGuid().ToString()
        NewCentre("sessions", $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible) VALUES ('{babies}', 1, 'BAB', 'Babies', 1)",
                  $"INSERT INTO Sessions (SessionsGuid, ClassGuid, Name, Visible) VALUES (UUID(), '{babies}', 'Full Day', 1), (UUID(), '{babies}', 'Half Day', 0)")

        Using form As New frmRestoreDeletedSessions()
            form.Show()
            Assert.Equal(1, form.GridEX1.RowCount)
            ' The tick box the user restores by is there before anything is ticked.
            Assert.Contains("Selected", form.GridEX1.RootTable.Columns.Select(Function(c) c.Key))
            Assert.Equal(False, form.GridEX1.GetRow(0).Cells("Selected").Value)
            form.GridEX1.GetRow(0).Cells("Selected").Value = True
            form.butRestore.PerformClick()
            Assert.Equal(0, form.GridEX1.RowCount)
        End Using
        Assert.Equal(2L, Scalar("Select Count(*) From Sessions Where Visible = True"))
    End Sub

    <Fact>
    Public Sub ImmunisationResetRemovesEveryChildsDetails()
        NewCentre("immreset", "INSERT INTO Child_Immunisations (Child_ImmunisationsGuid, ChildGuid, ImmunisationStatus) VALUES (UUID(), UUID(), 'Yes'), (UUID(), UUID(), 'N/A')")

        Using form As New frmGlobalImmunisationReset(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            form.txtRemove.Text = "remove details"
            form.butRemoveDetails.PerformClick()
        End Using
        Assert.Equal(0L, Scalar("Select Count(*) From Child_Immunisations"))
    End Sub

    <Fact>
    Public Sub J06_AReligionAddedOnItsCodeFormIsInTheChildScreensReligionList()
        NewCentre("religion")
        ' The codes as frmClassificationCodes hands them to its code forms.
        Dim ds As New DataSet()
        ds.Tables.Add(gblDBConnector.GetDataTable("Select * from Classifications where TypeID = 2 and Visible = true order by Name"))
        ds.Tables(0).TableName = "Classifications"
        Using form As New frmReligion(ds)
            form.Show()
            form.txtShortCode.Text = "BUD"
            form.txtDescription.Text = "Buddhism"
            form.btnSave.PerformClick()
            Assert.Equal(DialogResult.OK, form.DialogResult)
        End Using
        ' The query the child screen fills its religion list with.
        Assert.Contains("Buddhism", gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name FROM Classifications WHERE TypeID = 2 and Visible = True ORDER BY Name").AsEnumerable().Select(Function(r) r("Name").ToString()))
    End Sub

    <Fact>
    Public Sub J06_ANameRefusedOnACodeFormLeavesNoBlankCodeToBeSavedLater()
        NewCentre("refusedname")
        Dim ds As New DataSet()
        ds.Tables.Add(gblDBConnector.GetDataTable("Select * from Classifications where TypeID = 25 and Visible = true order by Name"))
        ds.Tables(0).TableName = "Classifications"
        ' Too short a name on each form, refused; the dialogs are then closed.
        Using quals As New frmStaffQualifications(ds), funding As New frmStateFundingCodes(ds), modal As New ModalHandler(Sub(f) f.Close())
            quals.Show()
            quals.txtStaffOption.Text = "RN"
            quals.btnSave.PerformClick()
            funding.Show()
            funding.txtDescription.Text = "K"
            funding.btnSave.PerformClick()
        End Using
        ' The next code added on the same list.
        Using form As New frmStaffQualifications(ds)
            form.Show()
            form.txtStaffOption.Text = "Diploma"
            form.btnSave.PerformClick()
        End Using
        Assert.Equal(0L, Scalar("Select Count(*) From Classifications Where Name Is Null"))
    End Sub

    <Fact>
    Public Sub J07_TheClassListShowsTheSessionsOfTheClassAndDeletingAClassHidesItsSessions()
        Dim babies = Guid.NewGuid().ToString(), toddlers = Guid.NewGuid().ToString(), full = Guid.NewGuid().ToString()
        NewCentre("classes", $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible) VALUES ('{babies}', 1, 'BAB', 'Babies', 1), ('{toddlers}', 1, 'TOD', 'Toddlers', 1), (UUID(), 2, 'NONE', 'No religion', 1)",
                  $"INSERT INTO Sessions (SessionsGuid, ClassGuid, Name, Visible) VALUES (UUID(), '{babies}', 'Full Day', 1), (UUID(), '{babies}', 'Half Day', 1), ('{full}', '{toddlers}', 'Full Day', 1)")
        Using form As New frmClassList()
            form.Show()
            Assert.Equal(2, form.dgvClasses.Rows.Count)
            Assert.Equal(2, form.dgvSessions.Rows.Count)
            form.btnDeleteClass.PerformClick()
            Assert.Equal(1, form.dgvClasses.Rows.Count)
            Assert.Equal(1, form.dgvSessions.Rows.Count)
        End Using
        Assert.Equal(toddlers, Scalar("Select group_concat(ClassificationsGuid) From Classifications Where TypeID = 1 And Visible = True"))
        Assert.Equal(full, Scalar("Select group_concat(SessionsGuid) From Sessions Where Visible = True"))
    End Sub
End Class
